' Declares part of a Windows Forms form class: GrapeCity label and button controls, an IME
' component, constants and per-form state fields, plus the constructor and the Dispose override.
' The constructor calls InitializeComponent to build the controls, and Dispose releases the
' components container before the base form's cleanup.
Option Explicit On

Imports SKYS040_Main.SKYS040_Main
Imports SKYS041_Main.SKYS041_Main

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gcrB4リン As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB4ナトリウム As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB4灰分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB4炭水化物 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB4水分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb対象切替 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcf対象名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb画面印刷 As ItsV8Tools.FormPrintButtom
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme

    Private Const CstrPGNAME As String = "料理作成"          'facade起動時記録用
    Private Const CintTagErr_数値コード As Integer = -9
    Private Const CstrTagErr_文字列 As String = "エラー"
    Private Const Cint対象数 As Integer = 4
    Private Const Cstr未登録食品名 As String = "？？？？？？？？？？？？？？"


    Private PobjTopControl As Control
    Private PintMoveSelectRow As Integer
    Private Pobjヘッダー As ヘッダーInfo
    Private Pobj釜数関連 As 釜数Info
    ''' <summary>
    ''' VB array bounds give the upper index, so Cint対象数 - 1 = 3 yields four slots, indices 0 to 3.
    ''' </summary>
    Private Pobj対象() As 対象Info = New 対象Info(Cint対象数 - 1) {}
    Private Pint対象フラグ As Integer = 1
    Private Pint基準列 As Integer = 1    '基準列
    Private Pint栄養価表示方法 As Integer
    ''' <summary>
    ''' Sized the same way as Pobj対象, so both arrays hold four entries over the same index range.
    ''' </summary>
    Private Pobj成分() As 成分Info = New 成分Info(Cint対象数 - 1) {}
    ''' <summary>
    ''' Starts as an empty DataTable rather than Nothing.
    ''' </summary>
    Private PdttFDKOUTEI As DataTable = New DataTable
    Private Penm処理区分 As Enm処理区分
    Private FLG_New食品 As Boolean
    Private FLG_登録中断 As Boolean = False
    Private FLG_釜数入力 As Boolean
    Private FLG_Gridチェック済 As Boolean
    Private FLG_起動エラー As Boolean = False
    Private isF10_Processed As Boolean = False  '呼び出し子連携用

    Private FLG_GridBackInput As Boolean = False    '③行最後入力に於ける「行追加/行削除」判定フラグ

    Private _ProcessState As ProcessState

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso skips the Dispose call when components is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Declares a Windows Forms screen whose controls are GrapeCity labels and number editors arranged
' as sets with suffixes 1 to 6, alongside a body container and an IME component. Private fields
' hold the screen's working state: a control for manual focus, a button flag, the selected food
' code, the warning, default and required-field colours, the startup-error and checking flags, the
' processing mode and the F12 state. The constructor builds the controls, and Dispose releases the
' designer container before handing off to the base form.
Option Explicit On
Option Strict On
Imports ItsAppBase
Imports ItsAppBase.Program
Imports ItsLibrary.ITS_Const.MSG

''' <summary>
''' 学年別供給作成
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SKYS060_MainF0
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The trailing digits on these controls run from 1 to 6 and tie each label and editor to a
    ''' set, so code that reaches them by building a name from a number must keep this numbering.
    ''' </summary>
    Friend WithEvents gcrB供給量3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB供給量2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB供給量6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB学年1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB学年6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB学年5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB学年4 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' There are three groups of GcNumber editors (flour weight, food spec and count) with six
    ''' editors in each, so input is numeric rather than free text.
    ''' </summary>
    Friend WithEvents gcnB小麦粉重量1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccB学年3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB学年2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB小麦粉重量2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB小麦粉重量3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB小麦粉重量4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB小麦粉重量5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB小麦粉重量6 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB食品規格1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB食品規格6 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB食品規格5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB食品規格4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB食品規格3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB個数1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB食品規格2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB個数2 As GrapeCity.Win.Editors.GcNumber
    ''' <summary>
    ''' The body container is declared among the controls it may hold, but the declaration order has
    ''' no effect on layout.
    ''' </summary>
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcnB個数6 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB個数5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB個数4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB個数3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcfBリテラル2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfBリテラル1 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' GcIme is a GrapeCity component that controls the input method editor for the controls it is
    ''' attached to.
    ''' </summary>
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme

#Region "定数宣言"
    ''' <summary>
    ''' プログラムID
    ''' </summary>
    Private Const CstrPGNAME As String = "学年別供給作成"
#End Region

#Region "クラス内変数宣言"
    ''' <summary>
    ''' フォーカスセットを自身で行う場合に設定
    ''' </summary>
    Private PobjTopControl As Control
    ''' <summary>
    ''' ボタンフラグ
    ''' </summary>
    Private PintFODKENKY As Integer = 0
    ''' <summary>
    ''' 画面上を選択した食品コードオブジェクト
    ''' </summary>
    Private Pstr食品コード As String = String.Empty
    ''' <summary>
    ''' チェックOKだけど警告を表示するエラーの場合にエラー対象コントロールに適用する色
    ''' </summary>
    Private Color_Err_BackColor As Color = Color.Yellow '警告はBackColor
    ''' <summary>
    ''' チェックOKだけど警告を表示するエラーの場合にエラー対象コントロールに適用する色
    ''' </summary>
    Private Color_Err_ForeColor As Color = Color.Red '警告はForeColor
    ''' <summary>
    ''' デフォルトのBackColor
    ''' </summary>
    Private Color_Def_BackColor As Color = Color.White
    ''' <summary>
    ''' デフォルトのForeColor
    ''' </summary>
    Private Color_Def_ForeColor As Color = Color.Black
    ''' <summary>
    ''' 必須コントロール用の色(BackColor)
    ''' </summary>
    Private Color_Tag_BackColor As Color '必須はBackColor
    ''' <summary>
    ''' 必須コントロール用の色(ForeColor)
    ''' </summary>
    Private Color_Tag_ForeColor As Color
    ''' <summary>
    ''' 起動エラー
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' チェック中フラグ
    ''' </summary>
    Private FLG_チェック中 As Boolean = False
    ''' <summary>
    ''' 処理区分格納用 0:基本 1:一覧から
    ''' </summary>
    Private Penm処理区分 As Program.ExecuteMode

    ''' <summary>
    ''' ITSの機能でフォーカスがトップのコントロールに飛んでしまう現象を抑止するフラグ
    ''' </summary>
    ''' <remarks>一覧フォームでのF10キーコマンドによって画面を呼び出した時にtrue</remarks>
    Private isF10_Processed As Boolean = False

#End Region
#Region "列挙型宣言"
    ''' <summary>
    ''' F12の動作を決める
    ''' </summary>
    Private _ProcessState As ProcessState
#End Region

    ''' <summary>
    ''' VB runs the field initializers, such as the warning colours and the False flags, before this
    ''' body, so they are already set when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form dispose run even if releasing the components throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched then; components stays Nothing when the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form dispose releases the window handle and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

' Declares this form's designer fields and constants: three labels, error texts for missing codes,
' question-mark placeholder strings, tag error markers, backed-up colours, and the current
' processing mode.
Imports GrapeCity.Win.Editors
Imports ItsAppBase.DBAdapter
Imports ItsAppBase.Program
Imports ItsAppBase.Control

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that methods elsewhere in this partial class can handle these labels'
    ''' events with Handles clauses.
    ''' </summary>
    Friend WithEvents gccコメント3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccコメント4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccコメント1 As GrapeCity.Win.Buttons.GcLabel

#Region "定数定義"
    Private Const CstrPGNAME As String = "食品作成"

    ''' <summary>
    ''' 必須エラーメッセージ
    ''' </summary>
    Private Const CSTERR05 As String = "報告書コードなし "
    Private Const CSTERR06 As String = "仕入先コードなし "
    ''' <summary>
    ''' The trailing full-width and half-width spaces are part of the message text.
    ''' </summary>
    Private Const CSTERR51 As String = "発注数指示コードなし　 "

    ''' <summary>
    ''' Placeholder made of 12 full-width question marks; the next constant holds 15.
    ''' </summary>
    Private Const Cst名称表示エラー12 As String = "？？？？？？？？？？？？"
    Private Const Cst名称表示エラー15 As String = "？？？？？？？？？？？？？？？"

    ''' <summary>
    ''' タグ設定用エラー文字コード
    ''' </summary>
    Private Const CstrTagErr_文字コード As String = "エラー"
    ''' <summary>
    ''' タグ設定用エラー数値コード
    ''' </summary>
    Private Const CintTagErr_数値コード As Integer = -9

#End Region

#Region "パラメータ"
    '起動時入力コントロール
    Private PobjTopControl As System.Windows.Forms.Control

    '選択データを保持---------------------------

#End Region

#Region "色定義バックアップ"
    ''' <summary>
    ''' Back-up pair of background and foreground colours.
    ''' </summary>
    Private Color_Tag_BackColor As System.Drawing.Color
    Private Color_Tag_ForeColor As System.Drawing.Color


#End Region

    ''' <summary>
    ''' Current processing mode, kept alongside _ProcessState.
    ''' </summary>
    Private Penm処理区分 As ExecuteMode

    ''' <summary>
    ''' 画面状態を保持するenum
    ''' </summary>
    Private _ProcessState As ProcessState
End Class

' Designer-side half of the planned-menu-by-school form: it holds the title and list captions, the
' nutrient item count and page row count, and the state fields that the rest of the class reads
' and sets. The constructor builds the controls, and Dispose releases the designer's component
' container before the base form.
#Region "インポート"
Option Infer Off

Imports ItsAppBaseV30
Imports ItsControlsV30
Imports ItsEntity
Imports ItsPrintBaseV30
Imports ItsSearchV30
#End Region

''' <summary>
''' クラス概要:献立表(予定)学校別
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ELRENOR100F0
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' The components are released only on an explicit Dispose call, and only if the
            ' designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>タイトル</summary>
    Private Const CstrTitleText As String = "献立表(予定)学校別"
    ''' <summary>一覧タイトル</summary>
    Private Const CstrListTitle As String = "献立表(予定)"

    ''' <summary>栄養素項目数</summary>
    Public Const PintEiyousoSu As Integer = 39
    ''' <summary>ページ行数</summary>
    Private Const CintPageRowNum As Integer = 40

    Public Const PintKenky999 = 999
    Public Const PintHoknjo999 = 999

    ''' <summary>フォーカス処理用</summary>
    Private PobjTopControl As Control

    '税率
    Private Pdec税率 As Decimal = Nothing
    Private Pintパターン対象区分 As Decimal = Nothing

    '初期処理で使用
    Private FLG_起動エラー As Boolean = False

    ''' <summary>損耗率</summary>
    Private obj損耗率() As Object
    '''<remarks>カーソルがF10ボタン上にある際に、KeyPreviewでF10を２度拾わないために使用</remarks>
    Private isF10_Processed As Boolean = False


    ''' <summary>処理状態</summary>
    Private _ProcessState As ProcessState

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

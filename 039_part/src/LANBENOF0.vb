' Declares one part of a partial Windows Forms window class: its GrapeCity controls, report title
' constants, state fields, constructor and disposal. Every control is held in a Friend WithEvents
' field, so any Handles clauses in the class follow whatever object is currently assigned to that
' field. The constructor calls InitializeComponent. Dispose releases the components container
' first and then always lets the base Form clean up. The flag and counter fields start cleared on
' each new instance.
Option Explicit On

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the same assembly. With WithEvents,
    ''' assigning a new object to a field moves its Handles-bound handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents cntBody1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbEXCEL表 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc試案コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnスケジュールNo As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb印刷 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcbプレビュー As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc印刷ｾﾝﾀｰ名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc印刷学校名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc連番 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc印刷範囲 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' Each end of a date range is split over three GcNumber editors for year, month and day, so
    ''' one full date needs all three. For example, the From end of the 摘要 range is gcn摘要日年FR,
    ''' gcn摘要日月FR and gcn摘要日日FR.
    ''' </summary>
    Friend WithEvents gcn摘要日日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn摘要日月TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn摘要日年TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf文字4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc摘要範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn摘要日日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn摘要日月FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn摘要日年FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf文字1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn連番TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn連番FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn印刷範囲日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字8 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn印刷範囲日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf文字7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gct印刷ｾﾝﾀｰ名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gct印刷学校名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents cntBody2 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gccHead2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn食数計5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn食数計4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn食数計3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn食数計2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn食数計1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcTextBox2 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcn合計食数計 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn合計教員数 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn合計対象数 As GrapeCity.Win.Editors.GcNumber

#Region " 定数宣言 "
    ''' <summary>
    ''' レポート定義見出し
    ''' </summary>
    Private Const CstrTitleText As String = "献立使用材料表 作成"
    ''' <summary>
    ''' As Const values these are fixed at compile time. CstrListTitle is CstrTitleText without the
    ''' trailing 作成.
    ''' </summary>
    Private Const CstrListTitle As String = "献立使用材料表"
    Private Const CintPageRowNum As Integer = 41
#End Region

#Region " メンバー変数 "
    Private PobjTopControl As System.Windows.Forms.Control
    Private m_year1 As Integer
    Private m_month1 As Integer
    Private m_year2 As Integer
    Private m_month2 As Integer
    Private m_ptn_KBN As String
    Private m_税率 As Decimal

    ''' <summary>
    ''' Being Public Const, these can be read from outside the form without an instance, as
    ''' LANBENOF0.PstrShok90 or LANBENOF0.PintKenky999.
    ''' </summary>
    Public Const PstrShok90 As String = "90"

    Public Const PintKenky999 As Integer = 999
    Public Const PintHoknjo999 As Integer = 999

    ''' <summary>
    ''' These flags and bounds are set explicitly to False or 0, so every new form instance starts
    ''' with them cleared.
    ''' </summary>
    Private PblnKYOKYU As Boolean = False
    Private PintKYOKYU_STT As Integer = 0
    Private PintKYOKYU_END As Integer = 0
    Private FLG_終了確認不要 As Boolean = False
    Private isF10_Processed As Boolean = False
    Private _ProcessState As ProcessState
#End Region

    ''' <summary>
    ''' The control fields above have no initializers and hold Nothing until assigned, so any
    ''' constructor code that uses them belongs after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only when disposing is True, meaning the call came through
            ' Dispose() and not a finalizer, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Putting this in Finally means the base Form's cleanup still runs even if disposing
            ' the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Declares the designer-side half of a Windows Forms form: GrapeCity GcLabel fields for 米 and パン
' 比較値 and 充足率 figures, a guide label, text constants and a process-state field. The numbered 米
' labels cover every suffix from 0 to 25, which matches CintMaxIDX, and each series also has one
' unnumbered label. Because every label field is WithEvents, any Handles clause binds to whichever
' control is assigned to the field at that moment.
Imports GrapeCity.Win.Containers
Imports ItsAppBaseV30.BaseSub
Imports ItsAppBaseV30.CommonConstV30
Imports ItsAppBaseV30.FormSub
Imports ItsEntityV30
Imports ItsSearchV30
Imports ItsV8Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Only suffixes 22, 25 and 0, plus an unnumbered label, are declared for the パン series, so
    ''' code that loops over all indexes 0 to 25 cannot reach these by name.
    ''' </summary>
    Friend WithEvents gcfパン比較値22 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfパン比較値25 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfパン充足率0 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfパン比較値0 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfパン比較値 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' The 米充足率 series is declared out of numeric order, which has no effect at run time; together
    ''' these labels cover suffixes 0 through 25.
    ''' </summary>
    Friend WithEvents gcf米充足率 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率23 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率8 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率25 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率22 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率21 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率20 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率19 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率18 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率17 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率16 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率15 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率14 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率13 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率12 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率11 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率24 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率10 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' The 米比較値 labels also cover suffixes 0 through 25, so each index pairs one 比較値 label with one
    ''' 充足率 label.
    ''' </summary>
    Friend WithEvents gcf米比較値2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値23 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値8 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値24 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値10 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値11 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値12 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値13 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値14 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値15 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値16 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値17 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値18 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値19 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値20 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値21 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値22 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値25 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米充足率0 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値0 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf米比較値 As GrapeCity.Win.Buttons.GcLabel
    ''' <summary>
    ''' A single guide label with no numbered siblings.
    ''' </summary>
    Friend WithEvents gcfガイド As GrapeCity.Win.Buttons.GcLabel

    ''' <summary>
    ''' The bare program name; CstrTitleText wraps the same text in 【 】 brackets with spaces.
    ''' </summary>
    Private Const CstrPGNAME As String = "献立摂取量"
    Private Const CstrTitleText As String = "【 献立摂取量 】"
    ''' <summary>
    ''' 25 is the highest index, not a count: a zero-based array declared with this bound holds 26
    ''' entries, 0 to 25, one for each numbered 米 label.
    ''' </summary>
    Private Const CintMaxIDX As Integer = 25 '最大配列数

#Region " プロパティ "

#End Region

    ''' <summary>
    ''' Instance field, so each open form keeps its own process state.
    ''' </summary>
    Private _ProcessState As SKYD020_MainF2.ProcessState

End Class

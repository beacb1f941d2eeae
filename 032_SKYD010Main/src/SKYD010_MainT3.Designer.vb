<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYD010_MainT3
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc工程_S1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gct工程_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.Row.Cells.Add(Me.gct工程_S2)
        Me.Row.Height = 21
        Me.Row.Width = 700
        Me.columnHeaderSection1.Cells.Add(Me.chc工程_S1)
        Me.columnHeaderSection1.Height = 21
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        Me.columnHeaderSection1.Width = 700
        '
        'chc工程_S1
        '
        Me.chc工程_S1.Enabled = False
        Me.chc工程_S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc工程_S1.Location = New System.Drawing.Point(0, 0)
        Me.chc工程_S1.Name = "chc工程_S1"
        Me.chc工程_S1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc工程_S1.Size = New System.Drawing.Size(700, 21)
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc工程_S1.Style = CellStyle1
        Me.chc工程_S1.TabIndex = 0
        Me.chc工程_S1.TabStop = False
        Me.chc工程_S1.Value = "工　　程"
        '
        'gct工程_S2
        '
        Me.gct工程_S2.AutoConvert = False
        Me.gct工程_S2.ExitOnArrowKey = True
        Me.gct工程_S2.HighlightText = True
        Me.gct工程_S2.Location = New System.Drawing.Point(0, 0)
        Me.gct工程_S2.MaxLength = 80
        Me.gct工程_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct工程_S2.Name = "gct工程_S2"
        Me.gct工程_S2.Size = New System.Drawing.Size(700, 21)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct工程_S2.Style = CellStyle2
        Me.gct工程_S2.TabIndex = 0
        '
        'SKYD010_MainT3
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        Me.Height = 42
        Me.Width = 700

    End Sub
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc工程_S1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gct工程_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
End Class

Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports GrapeCity.Win.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Public Class SKYD100T0
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField3 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField4 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField5 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc名称 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc一人当り使用量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc1釜 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc2釜 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc3釜 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc4釜 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc合計 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc一人当り単位 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn1人数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn2人数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn3人数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn4人数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn人数合計 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.chc合計単位 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn1使用量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn一人当り使用量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct名称 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct一人当り単位 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn2使用量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn3使用量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn4使用量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn合計使用量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct合計単位 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn料理区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn既存行 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct名称)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn一人当り使用量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct一人当り単位)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn1使用量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn2使用量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn3使用量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn4使用量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn合計使用量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct合計単位)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理区分)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn既存行)
        Me.Row.Height = 24
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 828
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc名称)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc一人当り使用量)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc1釜)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc2釜)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc3釜)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc4釜)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc合計)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc一人当り単位)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn1人数)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn2人数)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn3人数)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn4人数)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn人数合計)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc合計単位)
        Me.columnHeaderSection1.Height = 48
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 828
        Me.chc名称.Enabled = False
        Me.chc名称.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc名称.Location = New System.Drawing.Point(0, 0)
        Me.chc名称.Name = "chc名称"
        Me.chc名称.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc名称.Size = New System.Drawing.Size(332, 48)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc名称.Style = CellStyle1
        Me.chc名称.TabIndex = 0
        Me.chc名称.TabStop = False
        Me.chc名称.Value = "料理名･食品名"
        Me.chc一人当り使用量.Enabled = False
        Me.chc一人当り使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc一人当り使用量.Location = New System.Drawing.Point(332, 0)
        Me.chc一人当り使用量.Name = "chc一人当り使用量"
        Me.chc一人当り使用量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc一人当り使用量.Size = New System.Drawing.Size(95, 48)
        Me.chc一人当り使用量.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle2.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc一人当り使用量.Style = CellStyle2
        Me.chc一人当り使用量.TabIndex = 1
        Me.chc一人当り使用量.TabStop = False
        Me.chc一人当り使用量.Value = "一人当り　使用量"
        Me.chc1釜.Enabled = False
        Me.chc1釜.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc1釜.Location = New System.Drawing.Point(427, 0)
        Me.chc1釜.Name = "chc1釜"
        Me.chc1釜.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc1釜.Size = New System.Drawing.Size(72, 24)
        Me.chc1釜.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc1釜.Style = CellStyle3
        Me.chc1釜.TabIndex = 7
        Me.chc1釜.TabStop = False
        Me.chc1釜.Value = "①の釜"
        Me.chc2釜.Enabled = False
        Me.chc2釜.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc2釜.Location = New System.Drawing.Point(499, 0)
        Me.chc2釜.Name = "chc2釜"
        Me.chc2釜.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc2釜.Size = New System.Drawing.Size(72, 24)
        Me.chc2釜.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc2釜.Style = CellStyle4
        Me.chc2釜.TabIndex = 10
        Me.chc2釜.TabStop = False
        Me.chc2釜.Value = "②の釜"
        Me.chc3釜.Enabled = False
        Me.chc3釜.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc3釜.Location = New System.Drawing.Point(571, 0)
        Me.chc3釜.Name = "chc3釜"
        Me.chc3釜.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc3釜.Size = New System.Drawing.Size(72, 24)
        Me.chc3釜.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc3釜.Style = CellStyle5
        Me.chc3釜.TabIndex = 13
        Me.chc3釜.TabStop = False
        Me.chc3釜.Value = "③の釜"
        Me.chc4釜.Enabled = False
        Me.chc4釜.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc4釜.Location = New System.Drawing.Point(643, 0)
        Me.chc4釜.Name = "chc4釜"
        Me.chc4釜.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc4釜.Size = New System.Drawing.Size(72, 24)
        Me.chc4釜.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc4釜.Style = CellStyle6
        Me.chc4釜.TabIndex = 16
        Me.chc4釜.TabStop = False
        Me.chc4釜.Value = "④の釜"
        Me.chc合計.Enabled = False
        Me.chc合計.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc合計.Location = New System.Drawing.Point(715, 0)
        Me.chc合計.Name = "chc合計"
        Me.chc合計.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc合計.Size = New System.Drawing.Size(113, 24)
        Me.chc合計.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc合計.Style = CellStyle7
        Me.chc合計.TabIndex = 19
        Me.chc合計.TabStop = False
        Me.chc合計.Value = "合計"
        Me.chc一人当り単位.Enabled = False
        Me.chc一人当り単位.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc一人当り単位.Location = New System.Drawing.Point(387, 24)
        Me.chc一人当り単位.Name = "chc一人当り単位"
        Me.chc一人当り単位.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc一人当り単位.Size = New System.Drawing.Size(40, 24)
        Me.chc一人当り単位.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc一人当り単位.Style = CellStyle8
        Me.chc一人当り単位.TabIndex = 3
        Me.chc一人当り単位.TabStop = False
        Me.chc一人当り単位.Value = "単位"
        Me.gcn1人数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        NumberIntegerPartDisplayField1.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {3, 0}
        NumberIntegerPartDisplayField1.MinDigits = 0
        NumberSignDisplayField1.NegativePattern = "人"
        NumberSignDisplayField1.PositivePattern = "人"
        Me.gcn1人数.DisplayFields.Add(NumberIntegerPartDisplayField1)
        Me.gcn1人数.DisplayFields.Add(NumberSignDisplayField1)
        Me.gcn1人数.DropDown.AllowDrop = False
        Me.gcn1人数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn1人数.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.gcn1人数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn1人数.Fields.IntegerPart.MaxDigits = 4
        Me.gcn1人数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn1人数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn1人数.HighlightText = True
        Me.gcn1人数.Location = New System.Drawing.Point(427, 24)
        Me.gcn1人数.Name = "gcn1人数"
        Me.gcn1人数.NegativeColor = System.Drawing.Color.Black
        Me.gcn1人数.PopUpCalculator.AllowPopUp = False
        Me.gcn1人数.Size = New System.Drawing.Size(72, 24)
        Me.gcn1人数.Spin.AllowSpin = False
        Me.gcn1人数.Spin.SpinOnKeys = False
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn1人数.Style = CellStyle9
        Me.gcn1人数.TabIndex = 0
        Me.gcn1人数.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn1人数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn2人数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        NumberIntegerPartDisplayField2.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {3, 0}
        NumberIntegerPartDisplayField2.MinDigits = 0
        NumberSignDisplayField2.NegativePattern = "人"
        NumberSignDisplayField2.PositivePattern = "人"
        Me.gcn2人数.DisplayFields.Add(NumberIntegerPartDisplayField2)
        Me.gcn2人数.DisplayFields.Add(NumberSignDisplayField2)
        Me.gcn2人数.DropDown.AllowDrop = False
        Me.gcn2人数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn2人数.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.gcn2人数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn2人数.Fields.IntegerPart.MaxDigits = 4
        Me.gcn2人数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn2人数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn2人数.HighlightText = True
        Me.gcn2人数.Location = New System.Drawing.Point(499, 24)
        Me.gcn2人数.Name = "gcn2人数"
        Me.gcn2人数.NegativeColor = System.Drawing.Color.Black
        Me.gcn2人数.PopUpCalculator.AllowPopUp = False
        Me.gcn2人数.Size = New System.Drawing.Size(72, 24)
        Me.gcn2人数.Spin.AllowSpin = False
        Me.gcn2人数.Spin.SpinOnKeys = False
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn2人数.Style = CellStyle10
        Me.gcn2人数.TabIndex = 1
        Me.gcn2人数.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn2人数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn3人数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        NumberIntegerPartDisplayField3.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {3, 0}
        NumberIntegerPartDisplayField3.MinDigits = 0
        NumberSignDisplayField3.NegativePattern = "人"
        NumberSignDisplayField3.PositivePattern = "人"
        Me.gcn3人数.DisplayFields.Add(NumberIntegerPartDisplayField3)
        Me.gcn3人数.DisplayFields.Add(NumberSignDisplayField3)
        Me.gcn3人数.DropDown.AllowDrop = False
        Me.gcn3人数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn3人数.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.gcn3人数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn3人数.Fields.IntegerPart.MaxDigits = 4
        Me.gcn3人数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn3人数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn3人数.HighlightText = True
        Me.gcn3人数.Location = New System.Drawing.Point(571, 24)
        Me.gcn3人数.Name = "gcn3人数"
        Me.gcn3人数.NegativeColor = System.Drawing.Color.Black
        Me.gcn3人数.PopUpCalculator.AllowPopUp = False
        Me.gcn3人数.Size = New System.Drawing.Size(72, 24)
        Me.gcn3人数.Spin.AllowSpin = False
        Me.gcn3人数.Spin.SpinOnKeys = False
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn3人数.Style = CellStyle11
        Me.gcn3人数.TabIndex = 2
        Me.gcn3人数.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn3人数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn4人数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        NumberIntegerPartDisplayField4.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        NumberIntegerPartDisplayField4.GroupSizes = New Integer() {3, 0}
        NumberIntegerPartDisplayField4.MinDigits = 0
        NumberSignDisplayField4.NegativePattern = "人"
        NumberSignDisplayField4.PositivePattern = "人"
        Me.gcn4人数.DisplayFields.Add(NumberIntegerPartDisplayField4)
        Me.gcn4人数.DisplayFields.Add(NumberSignDisplayField4)
        Me.gcn4人数.DropDown.AllowDrop = False
        Me.gcn4人数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn4人数.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.gcn4人数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn4人数.Fields.IntegerPart.MaxDigits = 4
        Me.gcn4人数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn4人数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn4人数.HighlightText = True
        Me.gcn4人数.Location = New System.Drawing.Point(643, 24)
        Me.gcn4人数.Name = "gcn4人数"
        Me.gcn4人数.NegativeColor = System.Drawing.Color.Black
        Me.gcn4人数.PopUpCalculator.AllowPopUp = False
        Me.gcn4人数.Size = New System.Drawing.Size(72, 24)
        Me.gcn4人数.Spin.AllowSpin = False
        Me.gcn4人数.Spin.SpinOnKeys = False
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn4人数.Style = CellStyle12
        Me.gcn4人数.TabIndex = 3
        Me.gcn4人数.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn4人数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn人数合計.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        NumberIntegerPartDisplayField5.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        NumberIntegerPartDisplayField5.GroupSizes = New Integer() {3, 0}
        NumberIntegerPartDisplayField5.MinDigits = 0
        NumberSignDisplayField5.NegativePattern = "人"
        NumberSignDisplayField5.PositivePattern = "人"
        Me.gcn人数合計.DisplayFields.Add(NumberIntegerPartDisplayField5)
        Me.gcn人数合計.DisplayFields.Add(NumberSignDisplayField5)
        Me.gcn人数合計.DropDown.AllowDrop = False
        Me.gcn人数合計.Fields.DecimalPart.MaxDigits = 0
        Me.gcn人数合計.Fields.IntegerPart.GroupSeparator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.gcn人数合計.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn人数合計.Fields.IntegerPart.MaxDigits = 9
        Me.gcn人数合計.Fields.SignPrefix.NegativePattern = ""
        Me.gcn人数合計.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn人数合計.HighlightText = True
        Me.gcn人数合計.Location = New System.Drawing.Point(715, 24)
        Me.gcn人数合計.Name = "gcn人数合計"
        Me.gcn人数合計.NegativeColor = System.Drawing.Color.Black
        Me.gcn人数合計.PopUpCalculator.AllowPopUp = False
        Me.gcn人数合計.ReadOnly = True
        Me.gcn人数合計.Size = New System.Drawing.Size(72, 24)
        Me.gcn人数合計.Spin.AllowSpin = False
        Me.gcn人数合計.Spin.SpinOnKeys = False
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn人数合計.Style = CellStyle13
        Me.gcn人数合計.TabIndex = 38
        Me.gcn人数合計.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn人数合計.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.chc合計単位.Enabled = False
        Me.chc合計単位.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc合計単位.Location = New System.Drawing.Point(787, 24)
        Me.chc合計単位.Name = "chc合計単位"
        Me.chc合計単位.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.CellSelect
        Me.chc合計単位.Size = New System.Drawing.Size(41, 24)
        Me.chc合計単位.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc合計単位.Style = CellStyle14
        Me.chc合計単位.TabIndex = 21
        Me.chc合計単位.TabStop = False
        Me.chc合計単位.Value = "単位"
        Me.gcn1使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn1使用量.AlternateText.DisplayZero.Text = " "
        Me.gcn1使用量.DataField = "使用量1"
        Me.gcn1使用量.DropDown.AllowDrop = False
        Me.gcn1使用量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn1使用量.Fields.DecimalPart.MinDigits = 2
        Me.gcn1使用量.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn1使用量.Fields.IntegerPart.MaxDigits = 9
        Me.gcn1使用量.Fields.IntegerPart.MinDigits = 1
        Me.gcn1使用量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn1使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn1使用量.HighlightText = True
        Me.gcn1使用量.Location = New System.Drawing.Point(427, 0)
        Me.gcn1使用量.Name = "gcn1使用量"
        Me.gcn1使用量.NegativeColor = System.Drawing.Color.Black
        Me.gcn1使用量.PopUpCalculator.AllowPopUp = False
        Me.gcn1使用量.ReadOnly = True
        Me.gcn1使用量.Size = New System.Drawing.Size(72, 24)
        Me.gcn1使用量.Spin.AllowSpin = False
        Me.gcn1使用量.Spin.SpinOnKeys = False
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn1使用量.Style = CellStyle15
        Me.gcn1使用量.TabIndex = 3
        Me.gcn1使用量.TabStop = False
        Me.gcn1使用量.Value = New Decimal(New Integer() {66, 0, 0, 131072})
        Me.gcn1使用量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn一人当り使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn一人当り使用量.AlternateText.DisplayZero.Text = " "
        Me.gcn一人当り使用量.DataField = "使用量"
        Me.gcn一人当り使用量.DropDown.AllowDrop = False
        Me.gcn一人当り使用量.EditMode = GrapeCity.Win.Editors.EditMode.Overwrite
        Me.gcn一人当り使用量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn一人当り使用量.Fields.DecimalPart.MinDigits = 2
        Me.gcn一人当り使用量.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn一人当り使用量.Fields.IntegerPart.MaxDigits = 3
        Me.gcn一人当り使用量.Fields.IntegerPart.MinDigits = 1
        Me.gcn一人当り使用量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn一人当り使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn一人当り使用量.HighlightText = True
        Me.gcn一人当り使用量.Location = New System.Drawing.Point(332, 0)
        Me.gcn一人当り使用量.Name = "gcn一人当り使用量"
        Me.gcn一人当り使用量.NegativeColor = System.Drawing.Color.Black
        Me.gcn一人当り使用量.PopUpCalculator.AllowPopUp = False
        Me.gcn一人当り使用量.Size = New System.Drawing.Size(56, 24)
        Me.gcn一人当り使用量.Spin.AllowSpin = False
        Me.gcn一人当り使用量.Spin.SpinOnKeys = False
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn一人当り使用量.Style = CellStyle16
        Me.gcn一人当り使用量.TabIndex = 1
        Me.gcn一人当り使用量.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn一人当り使用量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gct名称.AutoConvert = False
        Me.gct名称.DataField = "名称"
        Me.gct名称.DropDown.AllowDrop = False
        Me.gct名称.HighlightText = True
        Me.gct名称.Location = New System.Drawing.Point(0, 0)
        Me.gct名称.MaxLength = 80
        Me.gct名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct名称.Name = "gct名称"
        Me.gct名称.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.GrowAndShrink
        Me.gct名称.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct名称.Size = New System.Drawing.Size(332, 24)
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle17.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct名称.Style = CellStyle17
        Me.gct名称.TabIndex = 0
        Me.gct名称.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4xxxxxxxxx5xxxxxxxxx6xxxxxxxxx7xxxxxxxxx8"
        Me.gct一人当り単位.AutoConvert = False
        Me.gct一人当り単位.DataField = "単位名"
        Me.gct一人当り単位.DropDown.AllowDrop = False
        Me.gct一人当り単位.HighlightText = True
        Me.gct一人当り単位.Location = New System.Drawing.Point(388, 0)
        Me.gct一人当り単位.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct一人当り単位.Name = "gct一人当り単位"
        Me.gct一人当り単位.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.GrowAndShrink
        Me.gct一人当り単位.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct一人当り単位.Size = New System.Drawing.Size(39, 24)
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct一人当り単位.Style = CellStyle18
        Me.gct一人当り単位.TabIndex = 2
        Me.gct一人当り単位.Value = "選"
        Me.gcn2使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn2使用量.AlternateText.DisplayZero.Text = " "
        Me.gcn2使用量.DataField = "使用量2"
        Me.gcn2使用量.DropDown.AllowDrop = False
        Me.gcn2使用量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn2使用量.Fields.DecimalPart.MinDigits = 2
        Me.gcn2使用量.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn2使用量.Fields.IntegerPart.MaxDigits = 9
        Me.gcn2使用量.Fields.IntegerPart.MinDigits = 1
        Me.gcn2使用量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn2使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn2使用量.HighlightText = True
        Me.gcn2使用量.Location = New System.Drawing.Point(499, 0)
        Me.gcn2使用量.Name = "gcn2使用量"
        Me.gcn2使用量.NegativeColor = System.Drawing.Color.Black
        Me.gcn2使用量.PopUpCalculator.AllowPopUp = False
        Me.gcn2使用量.ReadOnly = True
        Me.gcn2使用量.Size = New System.Drawing.Size(72, 24)
        Me.gcn2使用量.Spin.AllowSpin = False
        Me.gcn2使用量.Spin.SpinOnKeys = False
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn2使用量.Style = CellStyle19
        Me.gcn2使用量.TabIndex = 4
        Me.gcn2使用量.TabStop = False
        Me.gcn2使用量.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn2使用量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn3使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn3使用量.AlternateText.DisplayZero.Text = " "
        Me.gcn3使用量.DataField = "使用量3"
        Me.gcn3使用量.DropDown.AllowDrop = False
        Me.gcn3使用量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn3使用量.Fields.DecimalPart.MinDigits = 2
        Me.gcn3使用量.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn3使用量.Fields.IntegerPart.MaxDigits = 9
        Me.gcn3使用量.Fields.IntegerPart.MinDigits = 1
        Me.gcn3使用量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn3使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn3使用量.HighlightText = True
        Me.gcn3使用量.Location = New System.Drawing.Point(571, 0)
        Me.gcn3使用量.Name = "gcn3使用量"
        Me.gcn3使用量.NegativeColor = System.Drawing.Color.Black
        Me.gcn3使用量.PopUpCalculator.AllowPopUp = False
        Me.gcn3使用量.ReadOnly = True
        Me.gcn3使用量.Size = New System.Drawing.Size(72, 24)
        Me.gcn3使用量.Spin.AllowSpin = False
        Me.gcn3使用量.Spin.SpinOnKeys = False
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn3使用量.Style = CellStyle20
        Me.gcn3使用量.TabIndex = 5
        Me.gcn3使用量.TabStop = False
        Me.gcn3使用量.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn3使用量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn4使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn4使用量.AlternateText.DisplayZero.Text = " "
        Me.gcn4使用量.DataField = "使用量4"
        Me.gcn4使用量.DropDown.AllowDrop = False
        Me.gcn4使用量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn4使用量.Fields.DecimalPart.MinDigits = 2
        Me.gcn4使用量.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn4使用量.Fields.IntegerPart.MaxDigits = 9
        Me.gcn4使用量.Fields.IntegerPart.MinDigits = 1
        Me.gcn4使用量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn4使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn4使用量.HighlightText = True
        Me.gcn4使用量.Location = New System.Drawing.Point(643, 0)
        Me.gcn4使用量.Name = "gcn4使用量"
        Me.gcn4使用量.NegativeColor = System.Drawing.Color.Black
        Me.gcn4使用量.PopUpCalculator.AllowPopUp = False
        Me.gcn4使用量.ReadOnly = True
        Me.gcn4使用量.Size = New System.Drawing.Size(72, 24)
        Me.gcn4使用量.Spin.AllowSpin = False
        Me.gcn4使用量.Spin.SpinOnKeys = False
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn4使用量.Style = CellStyle21
        Me.gcn4使用量.TabIndex = 6
        Me.gcn4使用量.TabStop = False
        Me.gcn4使用量.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn4使用量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn合計使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn合計使用量.AlternateText.DisplayZero.Text = " "
        Me.gcn合計使用量.DataField = "合計使用量"
        Me.gcn合計使用量.DropDown.AllowDrop = False
        Me.gcn合計使用量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn合計使用量.Fields.DecimalPart.MinDigits = 2
        Me.gcn合計使用量.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn合計使用量.Fields.IntegerPart.MaxDigits = 9
        Me.gcn合計使用量.Fields.IntegerPart.MinDigits = 1
        Me.gcn合計使用量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn合計使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn合計使用量.HighlightText = True
        Me.gcn合計使用量.Location = New System.Drawing.Point(715, 0)
        Me.gcn合計使用量.Name = "gcn合計使用量"
        Me.gcn合計使用量.NegativeColor = System.Drawing.Color.Black
        Me.gcn合計使用量.PopUpCalculator.AllowPopUp = False
        Me.gcn合計使用量.ReadOnly = True
        Me.gcn合計使用量.Size = New System.Drawing.Size(72, 24)
        Me.gcn合計使用量.Spin.AllowSpin = False
        Me.gcn合計使用量.Spin.SpinOnKeys = False
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn合計使用量.Style = CellStyle22
        Me.gcn合計使用量.TabIndex = 7
        Me.gcn合計使用量.TabStop = False
        Me.gcn合計使用量.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn合計使用量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gct合計単位.AutoConvert = False
        Me.gct合計単位.DataField = "合計単位名"
        Me.gct合計単位.DropDown.AllowDrop = False
        Me.gct合計単位.HighlightText = True
        Me.gct合計単位.Location = New System.Drawing.Point(787, 0)
        Me.gct合計単位.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct合計単位.Name = "gct合計単位"
        Me.gct合計単位.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.GrowAndShrink
        Me.gct合計単位.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct合計単位.Size = New System.Drawing.Size(41, 24)
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct合計単位.Style = CellStyle23
        Me.gct合計単位.TabIndex = 8
        Me.gct合計単位.Value = "選"
        Me.gcn料理区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn料理区分.DataField = "料理区分"
        Me.gcn料理区分.DropDown.AllowDrop = False
        Me.gcn料理区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn料理区分.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn料理区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn料理区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn料理区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理区分.HighlightText = True
        Me.gcn料理区分.Location = New System.Drawing.Point(828, 0)
        Me.gcn料理区分.Name = "gcn料理区分"
        Me.gcn料理区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理区分.PopUpCalculator.AllowPopUp = False
        Me.gcn料理区分.Size = New System.Drawing.Size(15, 24)
        Me.gcn料理区分.Spin.AllowSpin = False
        Me.gcn料理区分.Spin.SpinOnKeys = False
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle24.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理区分.Style = CellStyle24
        Me.gcn料理区分.TabIndex = 9
        Me.gcn料理区分.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn料理区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn料理区分.Visible = False
        Me.gcn既存行.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.NotSet
        Me.gcn既存行.DataField = "既存行"
        Me.gcn既存行.DropDown.AllowDrop = False
        Me.gcn既存行.Fields.DecimalPart.MaxDigits = 0
        Me.gcn既存行.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn既存行.Fields.IntegerPart.MaxDigits = 1
        Me.gcn既存行.Fields.SignPrefix.NegativePattern = ""
        Me.gcn既存行.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn既存行.HighlightText = True
        Me.gcn既存行.Location = New System.Drawing.Point(843, 0)
        Me.gcn既存行.Name = "gcn既存行"
        Me.gcn既存行.NegativeColor = System.Drawing.Color.Black
        Me.gcn既存行.PopUpCalculator.AllowPopUp = False
        Me.gcn既存行.Size = New System.Drawing.Size(15, 24)
        Me.gcn既存行.Spin.AllowSpin = False
        Me.gcn既存行.Spin.SpinOnKeys = False
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn既存行.Style = CellStyle25
        Me.gcn既存行.TabIndex = 10
        Me.gcn既存行.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn既存行.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Shared
        Me.gcn既存行.Visible = False
        CellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle26.Border = Border1
        CellStyle26.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle26.DisabledForeColor = System.Drawing.Color.White
        CellStyle26.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle26.EditingForeColor = System.Drawing.Color.White
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle26.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle26.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle26.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Double
        CellStyle26.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle26.MouseOverForeColor = System.Drawing.Color.White
        CellStyle26.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle26.SelectionForeColor = System.Drawing.Color.White
        CellStyle26.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowAndShrink
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle26.TextAngle = 0.0!
        CellStyle26.TextEffect = GrapeCity.Win.MultiRow.TextEffect.EngravedEmboss
        CellStyle26.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle26.TextIndent = 0
        CellStyle26.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle26.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle26.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle26
        CellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle27.Border = Border2
        CellStyle27.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle27.DisabledForeColor = System.Drawing.Color.White
        CellStyle27.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle27.EditingForeColor = System.Drawing.Color.White
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle27.ForeColor = System.Drawing.Color.White
        CellStyle27.Format = ""
        CellStyle27.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle27.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle27.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Double
        CellStyle27.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle27.MouseOverForeColor = System.Drawing.Color.White
        CellStyle27.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle27.SelectionForeColor = System.Drawing.Color.White
        CellStyle27.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowAndShrink
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle27.TextAngle = 0.0!
        CellStyle27.TextEffect = GrapeCity.Win.MultiRow.TextEffect.EngravedEmboss
        CellStyle27.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle27.TextIndent = 0
        CellStyle27.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle27.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle27.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle27
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle28.Border = Border3
        CellStyle28.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle28.DisabledForeColor = System.Drawing.Color.White
        CellStyle28.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle28.EditingForeColor = System.Drawing.Color.White
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle28.ForeColor = System.Drawing.Color.White
        CellStyle28.Format = ""
        CellStyle28.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle28.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle28.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Double
        CellStyle28.Margin = New System.Windows.Forms.Padding(0)
        CellStyle28.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle28.MouseOverForeColor = System.Drawing.Color.White
        CellStyle28.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle28.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle28.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle28.SelectionForeColor = System.Drawing.Color.White
        CellStyle28.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowAndShrink
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle28.TextAngle = 0.0!
        CellStyle28.TextEffect = GrapeCity.Win.MultiRow.TextEffect.EngravedEmboss
        CellStyle28.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle28.TextIndent = 0
        CellStyle28.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle28.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle28.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle28
        CellStyle29.BackColor = System.Drawing.Color.White
        CellStyle29.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Parallel, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle29.Border = Border4
        CellStyle29.DisabledBackColor = System.Drawing.Color.White
        CellStyle29.DisabledForeColor = System.Drawing.Color.Black
        CellStyle29.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Parallel, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        CellStyle29.EditingBackColor = System.Drawing.Color.White
        CellStyle29.EditingForeColor = System.Drawing.Color.Black
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle29.ForeColor = System.Drawing.Color.Black
        CellStyle29.Format = ""
        CellStyle29.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Horizontal
        CellStyle29.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Parallel
        CellStyle29.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle29.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle29.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Double
        CellStyle29.Margin = New System.Windows.Forms.Padding(0)
        CellStyle29.MouseOverBackColor = System.Drawing.Color.White
        CellStyle29.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle29.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Parallel, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        CellStyle29.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle29.Padding = New System.Windows.Forms.Padding(0)
        CellStyle29.PatternColor = System.Drawing.Color.Black
        CellStyle29.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle29.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle29.SelectionForeColor = System.Drawing.Color.Black
        CellStyle29.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Parallel, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        CellStyle29.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowAndShrink
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle29.TextAngle = 0.0!
        CellStyle29.TextEffect = GrapeCity.Win.MultiRow.TextEffect.EngravedEmboss
        CellStyle29.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle29.TextIndent = 0
        CellStyle29.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle29.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle29.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle29
        Me.Height = 72
        CellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle30.Border = Border5
        CellStyle30.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle30.DisabledForeColor = System.Drawing.Color.White
        CellStyle30.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle30.EditingForeColor = System.Drawing.Color.White
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle30.ForeColor = System.Drawing.Color.White
        CellStyle30.Format = ""
        CellStyle30.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle30.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle30.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Double
        CellStyle30.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle30.MouseOverForeColor = System.Drawing.Color.White
        CellStyle30.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle30.SelectionForeColor = System.Drawing.Color.White
        CellStyle30.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowAndShrink
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle30.TextAngle = 0.0!
        CellStyle30.TextEffect = GrapeCity.Win.MultiRow.TextEffect.EngravedEmboss
        CellStyle30.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle30.TextIndent = 0
        CellStyle30.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle30.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle30.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle30
        Me.Width = 828
    End Sub
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc名称 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc一人当り使用量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn1使用量 As InputMan.GcNumberCell
    Friend WithEvents gcn一人当り使用量 As InputMan.GcNumberCell
    Friend WithEvents chc一人当り単位 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc1釜 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc2釜 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc3釜 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc4釜 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc合計 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc合計単位 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn1人数 As InputMan.GcNumberCell
    Friend WithEvents gct名称 As InputMan.GcTextBoxCell
    Friend WithEvents gct一人当り単位 As InputMan.GcTextBoxCell
    Friend WithEvents gcn2人数 As InputMan.GcNumberCell
    Friend WithEvents gcn3人数 As InputMan.GcNumberCell
    Friend WithEvents gcn4人数 As InputMan.GcNumberCell
    Friend WithEvents gcn2使用量 As InputMan.GcNumberCell
    Friend WithEvents gcn3使用量 As InputMan.GcNumberCell
    Friend WithEvents gcn4使用量 As InputMan.GcNumberCell
    Friend WithEvents gcn合計使用量 As InputMan.GcNumberCell
    Friend WithEvents gct合計単位 As InputMan.GcTextBoxCell
    Friend WithEvents gcn人数合計 As InputMan.GcNumberCell
    Friend WithEvents gcn料理区分 As InputMan.GcNumberCell
    Friend WithEvents gcn既存行 As InputMan.GcNumberCell
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Public Class SKYD010_MainT0
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナで必要です。
    'コンポーネント デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border8 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border9 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border10 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.gcc重量 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcc対象名称1 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcn対象掛率1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcc対象名称2 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcn対象掛率2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcc対象名称3 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcn対象掛率3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcc対象名称4 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcn対象掛率4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc重量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc対象名称1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn対象掛率1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc対象名称2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn対象掛率2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc対象名称3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn対象掛率3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc対象名称4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn対象掛率4)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).DefaultCellStyle = CellStyle1
        Me.Row.Height = 22
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 604
        '
        'gcc重量
        '
        Me.gcc重量.Enabled = False
        Me.gcc重量.Location = New System.Drawing.Point(0, 0)
        Me.gcc重量.Name = "gcc重量"
        Me.gcc重量.Size = New System.Drawing.Size(48, 22)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle2.Border = Border1
        CellStyle2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle2.DisabledForeColor = System.Drawing.Color.White
        CellStyle2.ForeColor = System.Drawing.Color.White
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc重量.Style = CellStyle2
        Me.gcc重量.TabIndex = 7
        Me.gcc重量.Value = "重量"
        '
        'gcc対象名称1
        '
        Me.gcc対象名称1.Enabled = False
        Me.gcc対象名称1.Location = New System.Drawing.Point(48, 0)
        Me.gcc対象名称1.Name = "gcc対象名称1"
        Me.gcc対象名称1.Size = New System.Drawing.Size(76, 22)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle3.Border = Border2
        CellStyle3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle3.DisabledForeColor = System.Drawing.Color.White
        CellStyle3.ForeColor = System.Drawing.Color.White
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc対象名称1.Style = CellStyle3
        Me.gcc対象名称1.TabIndex = 8
        Me.gcc対象名称1.Value = "XXXE"
        '
        'gcn対象掛率1
        '
        Me.gcn対象掛率1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象掛率1.AllowDeleteToNull = True
        Me.gcn対象掛率1.AlternateText.DisplayZero.Text = " "
        Me.gcn対象掛率1.DropDown.AllowDrop = False
        Me.gcn対象掛率1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn対象掛率1.Fields.DecimalPart.MinDigits = 2
        Me.gcn対象掛率1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象掛率1.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象掛率1.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象掛率1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn対象掛率1.HighlightText = True
        Me.gcn対象掛率1.Location = New System.Drawing.Point(124, 0)
        Me.gcn対象掛率1.Name = "gcn対象掛率1"
        Me.gcn対象掛率1.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象掛率1.PopUpCalculator.AllowPopUp = False
        Me.gcn対象掛率1.Size = New System.Drawing.Size(63, 22)
        Me.gcn対象掛率1.Spin.AllowSpin = False
        Me.gcn対象掛率1.Spin.SpinOnKeys = False
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn対象掛率1.Style = CellStyle4
        Me.gcn対象掛率1.TabIndex = 9
        Me.gcn対象掛率1.TabStop = False
        Me.gcn対象掛率1.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn対象掛率1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc対象名称2
        '
        Me.gcc対象名称2.Enabled = False
        Me.gcc対象名称2.Location = New System.Drawing.Point(187, 0)
        Me.gcc対象名称2.Name = "gcc対象名称2"
        Me.gcc対象名称2.Size = New System.Drawing.Size(76, 22)
        CellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle5.Border = Border3
        CellStyle5.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle5.DisabledForeColor = System.Drawing.Color.White
        CellStyle5.ForeColor = System.Drawing.Color.White
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc対象名称2.Style = CellStyle5
        Me.gcc対象名称2.TabIndex = 10
        Me.gcc対象名称2.Value = "XXXE"
        '
        'gcn対象掛率2
        '
        Me.gcn対象掛率2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象掛率2.AllowDeleteToNull = True
        Me.gcn対象掛率2.AlternateText.DisplayZero.Text = " "
        Me.gcn対象掛率2.DropDown.AllowDrop = False
        Me.gcn対象掛率2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn対象掛率2.Fields.DecimalPart.MinDigits = 2
        Me.gcn対象掛率2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象掛率2.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象掛率2.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象掛率2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn対象掛率2.HighlightText = True
        Me.gcn対象掛率2.Location = New System.Drawing.Point(263, 0)
        Me.gcn対象掛率2.Name = "gcn対象掛率2"
        Me.gcn対象掛率2.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象掛率2.PopUpCalculator.AllowPopUp = False
        Me.gcn対象掛率2.Size = New System.Drawing.Size(63, 22)
        Me.gcn対象掛率2.Spin.AllowSpin = False
        Me.gcn対象掛率2.Spin.SpinOnKeys = False
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn対象掛率2.Style = CellStyle6
        Me.gcn対象掛率2.TabIndex = 11
        Me.gcn対象掛率2.TabStop = False
        Me.gcn対象掛率2.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn対象掛率2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc対象名称3
        '
        Me.gcc対象名称3.Enabled = False
        Me.gcc対象名称3.Location = New System.Drawing.Point(326, 0)
        Me.gcc対象名称3.Name = "gcc対象名称3"
        Me.gcc対象名称3.Size = New System.Drawing.Size(76, 22)
        CellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle7.Border = Border4
        CellStyle7.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle7.DisabledForeColor = System.Drawing.Color.White
        CellStyle7.ForeColor = System.Drawing.Color.White
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc対象名称3.Style = CellStyle7
        Me.gcc対象名称3.TabIndex = 12
        Me.gcc対象名称3.Value = "XXXE"
        '
        'gcn対象掛率3
        '
        Me.gcn対象掛率3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象掛率3.AllowDeleteToNull = True
        Me.gcn対象掛率3.AlternateText.DisplayZero.Text = " "
        Me.gcn対象掛率3.DropDown.AllowDrop = False
        Me.gcn対象掛率3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn対象掛率3.Fields.DecimalPart.MinDigits = 2
        Me.gcn対象掛率3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象掛率3.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象掛率3.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象掛率3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn対象掛率3.HighlightText = True
        Me.gcn対象掛率3.Location = New System.Drawing.Point(402, 0)
        Me.gcn対象掛率3.Name = "gcn対象掛率3"
        Me.gcn対象掛率3.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象掛率3.PopUpCalculator.AllowPopUp = False
        Me.gcn対象掛率3.Size = New System.Drawing.Size(63, 22)
        Me.gcn対象掛率3.Spin.AllowSpin = False
        Me.gcn対象掛率3.Spin.SpinOnKeys = False
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn対象掛率3.Style = CellStyle8
        Me.gcn対象掛率3.TabIndex = 13
        Me.gcn対象掛率3.TabStop = False
        Me.gcn対象掛率3.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn対象掛率3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc対象名称4
        '
        Me.gcc対象名称4.Enabled = False
        Me.gcc対象名称4.Location = New System.Drawing.Point(465, 0)
        Me.gcc対象名称4.Name = "gcc対象名称4"
        Me.gcc対象名称4.Size = New System.Drawing.Size(76, 22)
        CellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle9.Border = Border5
        CellStyle9.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle9.DisabledForeColor = System.Drawing.Color.White
        CellStyle9.ForeColor = System.Drawing.Color.White
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc対象名称4.Style = CellStyle9
        Me.gcc対象名称4.TabIndex = 14
        Me.gcc対象名称4.Value = "XXXE"
        '
        'gcn対象掛率4
        '
        Me.gcn対象掛率4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象掛率4.AllowDeleteToNull = True
        Me.gcn対象掛率4.AlternateText.DisplayZero.Text = " "
        Me.gcn対象掛率4.DropDown.AllowDrop = False
        Me.gcn対象掛率4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn対象掛率4.Fields.DecimalPart.MinDigits = 2
        Me.gcn対象掛率4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象掛率4.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象掛率4.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象掛率4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn対象掛率4.HighlightText = True
        Me.gcn対象掛率4.Location = New System.Drawing.Point(541, 0)
        Me.gcn対象掛率4.Name = "gcn対象掛率4"
        Me.gcn対象掛率4.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象掛率4.PopUpCalculator.AllowPopUp = False
        Me.gcn対象掛率4.Size = New System.Drawing.Size(63, 22)
        Me.gcn対象掛率4.Spin.AllowSpin = False
        Me.gcn対象掛率4.Spin.SpinOnKeys = False
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn対象掛率4.Style = CellStyle10
        Me.gcn対象掛率4.TabIndex = 15
        Me.gcn対象掛率4.TabStop = False
        Me.gcn対象掛率4.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn対象掛率4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'SKYD010_MainT0
        '
        CellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border6.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle11.Border = Border6
        CellStyle11.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.DisabledForeColor = System.Drawing.Color.White
        CellStyle11.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.EditingForeColor = System.Drawing.Color.White
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Halfwidth
        CellStyle11.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.AutoFit
        CellStyle11.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.MouseOverForeColor = System.Drawing.Color.White
        CellStyle11.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.SelectionForeColor = System.Drawing.Color.White
        CellStyle11.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoFit
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle11.TextAngle = 0!
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Embedded
        CellStyle11.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle11.TextIndent = 0
        CellStyle11.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle11.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle11.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle11
        CellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border7.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle12.Border = Border7
        CellStyle12.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.DisabledForeColor = System.Drawing.Color.White
        CellStyle12.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.EditingForeColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle12.ForeColor = System.Drawing.Color.White
        CellStyle12.Format = ""
        CellStyle12.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Halfwidth
        CellStyle12.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.AutoFit
        CellStyle12.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.MouseOverForeColor = System.Drawing.Color.White
        CellStyle12.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.SelectionForeColor = System.Drawing.Color.White
        CellStyle12.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoFit
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle12.TextAngle = 0!
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Embedded
        CellStyle12.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle12.TextIndent = 0
        CellStyle12.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle12
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border8.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle13.Border = Border8
        CellStyle13.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.DisabledForeColor = System.Drawing.Color.White
        CellStyle13.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.EditingForeColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle13.ForeColor = System.Drawing.Color.White
        CellStyle13.Format = ""
        CellStyle13.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle13.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Halfwidth
        CellStyle13.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.AutoFit
        CellStyle13.Margin = New System.Windows.Forms.Padding(0)
        CellStyle13.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.MouseOverForeColor = System.Drawing.Color.White
        CellStyle13.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle13.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.SelectionForeColor = System.Drawing.Color.White
        CellStyle13.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoFit
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.TextAngle = 0!
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Embedded
        CellStyle13.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle13.TextIndent = 0
        CellStyle13.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle13
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        Border9.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle14.Border = Border9
        CellStyle14.DisabledBackColor = System.Drawing.Color.White
        CellStyle14.DisabledForeColor = System.Drawing.Color.Black
        CellStyle14.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        CellStyle14.EditingBackColor = System.Drawing.Color.White
        CellStyle14.EditingForeColor = System.Drawing.Color.Black
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle14.ForeColor = System.Drawing.Color.Black
        CellStyle14.Format = ""
        CellStyle14.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.LeftToRight
        CellStyle14.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Solid
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Halfwidth
        CellStyle14.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.AutoFit
        CellStyle14.Margin = New System.Windows.Forms.Padding(0)
        CellStyle14.MouseOverBackColor = System.Drawing.Color.White
        CellStyle14.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle14.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        CellStyle14.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.Padding = New System.Windows.Forms.Padding(0)
        CellStyle14.PatternColor = System.Drawing.Color.Black
        CellStyle14.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle14.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle14.SelectionForeColor = System.Drawing.Color.Black
        CellStyle14.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        CellStyle14.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoFit
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.TextAngle = 0!
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Embedded
        CellStyle14.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle14.TextIndent = 0
        CellStyle14.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle14
        Me.Height = 22
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border10.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle15.Border = Border10
        CellStyle15.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.DisabledForeColor = System.Drawing.Color.White
        CellStyle15.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.EditingForeColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle15.ForeColor = System.Drawing.Color.White
        CellStyle15.Format = ""
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Halfwidth
        CellStyle15.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.AutoFit
        CellStyle15.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.MouseOverForeColor = System.Drawing.Color.White
        CellStyle15.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.SelectionForeColor = System.Drawing.Color.White
        CellStyle15.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoFit
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.TextAngle = 0!
        CellStyle15.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Embedded
        CellStyle15.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle15.TextIndent = 0
        CellStyle15.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle15.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle15
        Me.Width = 604

    End Sub

    Friend WithEvents gcc重量 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcc対象名称1 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcn対象掛率1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcc対象名称2 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcn対象掛率2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcc対象名称3 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcn対象掛率3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcc対象名称4 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcn対象掛率4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYS050_MainT0
    Inherits GrapeCity.Win.MultiRow.Template

    'Template overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc食品 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc配合率 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gctB食品コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcrB食品名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcnB配合率 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctB食品コード)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcrB食品名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcnB配合率)
        Me.Row.Height = 24
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 481
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc配合率)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 24
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 481
        Me.chc食品.Enabled = False
        Me.chc食品.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品.Location = New System.Drawing.Point(0, 0)
        Me.chc食品.Name = "chc食品"
        Me.chc食品.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品.Size = New System.Drawing.Size(411, 24)
        Me.chc食品.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品.Style = CellStyle1
        Me.chc食品.TabIndex = 1
        Me.chc食品.TabStop = False
        Me.chc食品.Value = "食　　品"
        Me.chc配合率.Enabled = False
        Me.chc配合率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc配合率.Location = New System.Drawing.Point(411, 0)
        Me.chc配合率.Name = "chc配合率"
        Me.chc配合率.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc配合率.Size = New System.Drawing.Size(70, 24)
        Me.chc配合率.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc配合率.Style = CellStyle2
        Me.chc配合率.TabIndex = 4
        Me.chc配合率.TabStop = False
        Me.chc配合率.Value = "配合率"
        Me.gctB食品コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gctB食品コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB食品コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB食品コード.AutoConvert = False
        Me.gctB食品コード.DataField = "BUNKOCODE"
        Me.gctB食品コード.DropDown.AllowDrop = False
        Me.gctB食品コード.ExitOnArrowKey = True
        Me.gctB食品コード.Format = "9A"
        Me.gctB食品コード.HighlightText = True
        Me.gctB食品コード.Location = New System.Drawing.Point(0, 0)
        Me.gctB食品コード.MaxLength = 7
        Me.gctB食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB食品コード.Name = "gctB食品コード"
        Me.gctB食品コード.Size = New System.Drawing.Size(82, 24)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctB食品コード.Style = CellStyle3
        Me.gctB食品コード.TabIndex = 0
        Me.gctB食品コード.Value = "123456E"
        Me.gcrB食品名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB食品名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB食品名.AutoConvert = False
        Me.gcrB食品名.DataField = "BUNNAME"
        Me.gcrB食品名.DropDown.AllowDrop = False
        Me.gcrB食品名.Enabled = False
        Me.gcrB食品名.ExitOnArrowKey = True
        Me.gcrB食品名.HighlightText = True
        Me.gcrB食品名.Location = New System.Drawing.Point(82, 0)
        Me.gcrB食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcrB食品名.Name = "gcrB食品名"
        Me.gcrB食品名.ReadOnly = True
        Me.gcrB食品名.Selectable = False
        Me.gcrB食品名.Size = New System.Drawing.Size(329, 24)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gcrB食品名.Style = CellStyle4
        Me.gcrB食品名.TabIndex = 1
        Me.gcrB食品名.TabStop = False
        Me.gcrB食品名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxxE"
        Me.gcnB配合率.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB配合率.AlternateText.DisplayZero.Text = " "
        Me.gcnB配合率.DataField = "BUNGANYUU"
        Me.gcnB配合率.DropDown.AllowDrop = False
        Me.gcnB配合率.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB配合率.Fields.DecimalPart.MinDigits = 2
        Me.gcnB配合率.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB配合率.Fields.IntegerPart.MaxDigits = 3
        Me.gcnB配合率.Fields.IntegerPart.MinDigits = 1
        Me.gcnB配合率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcnB配合率.HighlightText = True
        Me.gcnB配合率.Location = New System.Drawing.Point(411, 0)
        Me.gcnB配合率.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.gcnB配合率.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcnB配合率.Name = "gcnB配合率"
        Me.gcnB配合率.NegativeColor = System.Drawing.Color.Black
        Me.gcnB配合率.PopUpCalculator.AllowPopUp = False
        Me.gcnB配合率.Size = New System.Drawing.Size(70, 24)
        Me.gcnB配合率.Spin.AllowSpin = False
        Me.gcnB配合率.Spin.SpinOnKeys = False
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcnB配合率.Style = CellStyle5
        Me.gcnB配合率.TabIndex = 2
        Me.gcnB配合率.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcnB配合率.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        CellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle6.Border = Border1
        CellStyle6.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle6.DisabledForeColor = System.Drawing.Color.White
        CellStyle6.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle6.EditingForeColor = System.Drawing.Color.White
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle6.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle6.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle6.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Fill
        CellStyle6.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle6.MouseOverForeColor = System.Drawing.Color.White
        CellStyle6.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle6.SelectionForeColor = System.Drawing.Color.White
        CellStyle6.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Fill
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle6.TextAngle = 0!
        CellStyle6.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Moderate
        CellStyle6.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Automatic
        CellStyle6.TextIndent = 0
        CellStyle6.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle6.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle6.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle6
        CellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle7.Border = Border2
        CellStyle7.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle7.DisabledForeColor = System.Drawing.Color.White
        CellStyle7.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle7.EditingForeColor = System.Drawing.Color.White
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle7.ForeColor = System.Drawing.Color.White
        CellStyle7.Format = ""
        CellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle7.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle7.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Fill
        CellStyle7.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle7.MouseOverForeColor = System.Drawing.Color.White
        CellStyle7.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle7.SelectionForeColor = System.Drawing.Color.White
        CellStyle7.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Fill
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle7.TextAngle = 0!
        CellStyle7.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Moderate
        CellStyle7.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Automatic
        CellStyle7.TextIndent = 0
        CellStyle7.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle7.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle7.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle7
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle8.Border = Border3
        CellStyle8.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.DisabledForeColor = System.Drawing.Color.White
        CellStyle8.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.EditingForeColor = System.Drawing.Color.White
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle8.ForeColor = System.Drawing.Color.White
        CellStyle8.Format = ""
        CellStyle8.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle8.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle8.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Fill
        CellStyle8.Margin = New System.Windows.Forms.Padding(0)
        CellStyle8.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.MouseOverForeColor = System.Drawing.Color.White
        CellStyle8.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle8.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.SelectionForeColor = System.Drawing.Color.White
        CellStyle8.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Fill
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle8.TextAngle = 0!
        CellStyle8.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Moderate
        CellStyle8.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Automatic
        CellStyle8.TextIndent = 0
        CellStyle8.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle8.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle8.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle8
        CellStyle9.BackColor = System.Drawing.Color.White
        CellStyle9.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Bevel, GrapeCity.Win.MultiRow.GradientDirection.SlashLeft)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle9.Border = Border4
        CellStyle9.DisabledBackColor = System.Drawing.Color.White
        CellStyle9.DisabledForeColor = System.Drawing.Color.Black
        CellStyle9.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Bevel, GrapeCity.Win.MultiRow.GradientDirection.SlashLeft)
        CellStyle9.EditingBackColor = System.Drawing.Color.White
        CellStyle9.EditingForeColor = System.Drawing.Color.Black
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle9.ForeColor = System.Drawing.Color.Black
        CellStyle9.Format = ""
        CellStyle9.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.SlashLeft
        CellStyle9.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Bevel
        CellStyle9.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle9.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle9.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Fill
        CellStyle9.Margin = New System.Windows.Forms.Padding(0)
        CellStyle9.MouseOverBackColor = System.Drawing.Color.White
        CellStyle9.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle9.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Bevel, GrapeCity.Win.MultiRow.GradientDirection.SlashLeft)
        CellStyle9.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle9.Padding = New System.Windows.Forms.Padding(0)
        CellStyle9.PatternColor = System.Drawing.Color.Black
        CellStyle9.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle9.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle9.SelectionForeColor = System.Drawing.Color.Black
        CellStyle9.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Bevel, GrapeCity.Win.MultiRow.GradientDirection.SlashLeft)
        CellStyle9.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Fill
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle9.TextAngle = 0!
        CellStyle9.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Moderate
        CellStyle9.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Automatic
        CellStyle9.TextIndent = 0
        CellStyle9.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle9.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle9.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.DefaultCellStyle = CellStyle9
        Me.Height = 48
        CellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle10.Border = Border5
        CellStyle10.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.DisabledForeColor = System.Drawing.Color.White
        CellStyle10.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.EditingForeColor = System.Drawing.Color.White
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle10.ForeColor = System.Drawing.Color.White
        CellStyle10.Format = ""
        CellStyle10.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle10.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle10.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Fill
        CellStyle10.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.MouseOverForeColor = System.Drawing.Color.White
        CellStyle10.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.SelectionForeColor = System.Drawing.Color.White
        CellStyle10.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Fill
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle10.TextAngle = 0!
        CellStyle10.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Moderate
        CellStyle10.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Automatic
        CellStyle10.TextIndent = 0
        CellStyle10.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle10.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle10.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.RowsDefaultHeaderCellStyle = CellStyle10
        Me.Width = 481
    End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents gctB食品コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcrB食品名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc食品 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc配合率 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcnB配合率 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell

End Class

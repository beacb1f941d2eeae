<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYD010_MainT4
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc行No_S1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名_S1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc切り方_S1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn行No_S2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct食品名_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn切り方 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct下処理 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct作り方 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.chc下処理_S1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc作り方_S1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.Row.Cells.Add(Me.gcn行No_S2)
        Me.Row.Cells.Add(Me.gct食品名_S2)
        Me.Row.Cells.Add(Me.gcn切り方)
        Me.Row.Cells.Add(Me.gct下処理)
        Me.Row.Cells.Add(Me.gct作り方)
        Me.Row.Height = 21
        Me.Row.Width = 831
        Me.columnHeaderSection1.Cells.Add(Me.chc行No_S1)
        Me.columnHeaderSection1.Cells.Add(Me.chc食品名_S1)
        Me.columnHeaderSection1.Cells.Add(Me.chc切り方_S1)
        Me.columnHeaderSection1.Cells.Add(Me.chc下処理_S1)
        Me.columnHeaderSection1.Cells.Add(Me.chc作り方_S1)
        Me.columnHeaderSection1.Height = 21
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        Me.columnHeaderSection1.Width = 831
        '
        'chc行No_S1
        '
        Me.chc行No_S1.Enabled = False
        Me.chc行No_S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc行No_S1.Location = New System.Drawing.Point(0, 0)
        Me.chc行No_S1.Name = "chc行No_S1"
        Me.chc行No_S1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc行No_S1.Size = New System.Drawing.Size(24, 21)
        Me.chc行No_S1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc行No_S1.Style = CellStyle1
        Me.chc行No_S1.TabIndex = 0
        Me.chc行No_S1.TabStop = False
        Me.chc行No_S1.Value = "No"
        '
        'chc食品名_S1
        '
        Me.chc食品名_S1.Enabled = False
        Me.chc食品名_S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名_S1.Location = New System.Drawing.Point(24, 0)
        Me.chc食品名_S1.Name = "chc食品名_S1"
        Me.chc食品名_S1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品名_S1.Size = New System.Drawing.Size(200, 21)
        Me.chc食品名_S1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名_S1.Style = CellStyle2
        Me.chc食品名_S1.TabIndex = 2
        Me.chc食品名_S1.TabStop = False
        Me.chc食品名_S1.Value = "食　品　名"
        '
        'chc切り方_S1
        '
        Me.chc切り方_S1.Enabled = False
        Me.chc切り方_S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc切り方_S1.Location = New System.Drawing.Point(224, 0)
        Me.chc切り方_S1.Name = "chc切り方_S1"
        Me.chc切り方_S1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc切り方_S1.Size = New System.Drawing.Size(33, 21)
        Me.chc切り方_S1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc切り方_S1.Style = CellStyle3
        Me.chc切り方_S1.TabIndex = 6
        Me.chc切り方_S1.TabStop = False
        Me.chc切り方_S1.Value = "切方"
        '
        'gcn行No_S2
        '
        Me.gcn行No_S2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn行No_S2.DataField = "RYORSNO"
        Me.gcn行No_S2.DropDown.AllowDrop = False
        Me.gcn行No_S2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn行No_S2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn行No_S2.Fields.IntegerPart.MaxDigits = 2
        Me.gcn行No_S2.Fields.IntegerPart.MinDigits = 2
        Me.gcn行No_S2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn行No_S2.HighlightText = True
        Me.gcn行No_S2.Location = New System.Drawing.Point(0, 0)
        Me.gcn行No_S2.Name = "gcn行No_S2"
        Me.gcn行No_S2.NegativeColor = System.Drawing.Color.Black
        Me.gcn行No_S2.PopUpCalculator.AllowPopUp = False
        Me.gcn行No_S2.ReadOnly = True
        Me.gcn行No_S2.Size = New System.Drawing.Size(24, 21)
        Me.gcn行No_S2.Spin.AllowSpin = False
        Me.gcn行No_S2.Spin.SpinOnKeys = False
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn行No_S2.Style = CellStyle4
        Me.gcn行No_S2.TabIndex = 0
        Me.gcn行No_S2.TabStop = False
        Me.gcn行No_S2.Value = 12D
        Me.gcn行No_S2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct食品名_S2
        '
        Me.gct食品名_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名_S2.AutoConvert = False
        Me.gct食品名_S2.DataField = "FODNAME"
        Me.gct食品名_S2.DropDown.AllowDrop = False
        Me.gct食品名_S2.ExitOnArrowKey = True
        Me.gct食品名_S2.HighlightText = True
        Me.gct食品名_S2.Location = New System.Drawing.Point(24, 0)
        Me.gct食品名_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品名_S2.Name = "gct食品名_S2"
        Me.gct食品名_S2.ReadOnly = True
        Me.gct食品名_S2.Size = New System.Drawing.Size(200, 21)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名_S2.Style = CellStyle5
        Me.gct食品名_S2.TabIndex = 2
        Me.gct食品名_S2.TabStop = False
        Me.gct食品名_S2.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxxE"
        '
        'gcn切り方
        '
        Me.gcn切り方.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn切り方.AlternateText.DisplayZero.Text = " "
        Me.gcn切り方.DropDown.AllowDrop = False
        Me.gcn切り方.Fields.DecimalPart.MaxDigits = 0
        Me.gcn切り方.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn切り方.Fields.IntegerPart.MaxDigits = 3
        Me.gcn切り方.Fields.IntegerPart.MinDigits = 3
        Me.gcn切り方.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn切り方.HighlightText = True
        Me.gcn切り方.Location = New System.Drawing.Point(224, 0)
        Me.gcn切り方.Name = "gcn切り方"
        Me.gcn切り方.NegativeColor = System.Drawing.Color.Black
        Me.gcn切り方.PopUpCalculator.AllowPopUp = False
        Me.gcn切り方.Size = New System.Drawing.Size(33, 21)
        Me.gcn切り方.Spin.AllowSpin = False
        Me.gcn切り方.Spin.SpinOnKeys = False
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn切り方.Style = CellStyle6
        Me.gcn切り方.TabIndex = 6
        Me.gcn切り方.Value = 0D
        Me.gcn切り方.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct下処理
        '
        Me.gct下処理.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct下処理.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct下処理.AutoConvert = False
        Me.gct下処理.DataField = "RYOSITASYORI"
        Me.gct下処理.DropDown.AllowDrop = False
        Me.gct下処理.ExitOnArrowKey = True
        Me.gct下処理.HighlightText = True
        Me.gct下処理.Location = New System.Drawing.Point(257, 0)
        Me.gct下処理.MaxLength = 40
        Me.gct下処理.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct下処理.Name = "gct下処理"
        Me.gct下処理.Size = New System.Drawing.Size(287, 21)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct下処理.Style = CellStyle7
        Me.gct下処理.TabIndex = 7
        Me.gct下処理.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gct作り方
        '
        Me.gct作り方.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct作り方.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct作り方.AutoConvert = False
        Me.gct作り方.DataField = "RYOTUKURIKATA"
        Me.gct作り方.DropDown.AllowDrop = False
        Me.gct作り方.ExitOnArrowKey = True
        Me.gct作り方.HighlightText = True
        Me.gct作り方.Location = New System.Drawing.Point(544, 0)
        Me.gct作り方.MaxLength = 40
        Me.gct作り方.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct作り方.Name = "gct作り方"
        Me.gct作り方.Size = New System.Drawing.Size(287, 21)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct作り方.Style = CellStyle8
        Me.gct作り方.TabIndex = 8
        Me.gct作り方.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'chc下処理_S1
        '
        Me.chc下処理_S1.Enabled = False
        Me.chc下処理_S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc下処理_S1.Location = New System.Drawing.Point(257, 0)
        Me.chc下処理_S1.Name = "chc下処理_S1"
        Me.chc下処理_S1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc下処理_S1.Size = New System.Drawing.Size(287, 21)
        Me.chc下処理_S1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc下処理_S1.Style = CellStyle9
        Me.chc下処理_S1.TabIndex = 7
        Me.chc下処理_S1.TabStop = False
        Me.chc下処理_S1.Value = "下　処　理"
        '
        'chc作り方_S1
        '
        Me.chc作り方_S1.Enabled = False
        Me.chc作り方_S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc作り方_S1.Location = New System.Drawing.Point(544, 0)
        Me.chc作り方_S1.Name = "chc作り方_S1"
        Me.chc作り方_S1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc作り方_S1.Size = New System.Drawing.Size(287, 21)
        Me.chc作り方_S1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc作り方_S1.Style = CellStyle10
        Me.chc作り方_S1.TabIndex = 8
        Me.chc作り方_S1.TabStop = False
        Me.chc作り方_S1.Value = "作り方・調理方法"
        '
        'SKYD010_MainT4
        '
        CellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dot, System.Drawing.Color.White)
        CellStyle11.Border = Border1
        CellStyle11.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.DisabledForeColor = System.Drawing.Color.White
        CellStyle11.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.EditingForeColor = System.Drawing.Color.White
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle11.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Detail
        CellStyle11.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.MouseOverForeColor = System.Drawing.Color.White
        CellStyle11.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle11.SelectionForeColor = System.Drawing.Color.White
        CellStyle11.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoSize
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle11.TextAngle = 0!
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.AutoOffset
        CellStyle11.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle11.TextIndent = 0
        CellStyle11.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle11.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle11.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle11
        CellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dot, System.Drawing.Color.White)
        CellStyle12.Border = Border2
        CellStyle12.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.DisabledForeColor = System.Drawing.Color.White
        CellStyle12.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.EditingForeColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle12.ForeColor = System.Drawing.Color.White
        CellStyle12.Format = ""
        CellStyle12.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle12.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Detail
        CellStyle12.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.MouseOverForeColor = System.Drawing.Color.White
        CellStyle12.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.SelectionForeColor = System.Drawing.Color.White
        CellStyle12.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoSize
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle12.TextAngle = 0!
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.AutoOffset
        CellStyle12.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle12.TextIndent = 0
        CellStyle12.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle12
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dot, System.Drawing.Color.White)
        CellStyle13.Border = Border3
        CellStyle13.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.DisabledForeColor = System.Drawing.Color.White
        CellStyle13.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.EditingForeColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle13.ForeColor = System.Drawing.Color.White
        CellStyle13.Format = ""
        CellStyle13.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle13.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle13.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Detail
        CellStyle13.Margin = New System.Windows.Forms.Padding(0)
        CellStyle13.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.MouseOverForeColor = System.Drawing.Color.White
        CellStyle13.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle13.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.SelectionForeColor = System.Drawing.Color.White
        CellStyle13.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoSize
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.TextAngle = 0!
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.AutoOffset
        CellStyle13.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle13.TextIndent = 0
        CellStyle13.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle13
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.TopLeftToBottomRight)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dot, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle14.Border = Border4
        CellStyle14.DisabledBackColor = System.Drawing.Color.White
        CellStyle14.DisabledForeColor = System.Drawing.Color.Black
        CellStyle14.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.TopLeftToBottomRight)
        CellStyle14.EditingBackColor = System.Drawing.Color.White
        CellStyle14.EditingForeColor = System.Drawing.Color.Black
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle14.ForeColor = System.Drawing.Color.Black
        CellStyle14.Format = ""
        CellStyle14.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.TopLeftToBottomRight
        CellStyle14.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle14.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Detail
        CellStyle14.Margin = New System.Windows.Forms.Padding(0)
        CellStyle14.MouseOverBackColor = System.Drawing.Color.White
        CellStyle14.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle14.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.TopLeftToBottomRight)
        CellStyle14.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.Padding = New System.Windows.Forms.Padding(0)
        CellStyle14.PatternColor = System.Drawing.Color.Black
        CellStyle14.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle14.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle14.SelectionForeColor = System.Drawing.Color.Black
        CellStyle14.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.TopLeftToBottomRight)
        CellStyle14.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoSize
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.TextAngle = 0!
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.AutoOffset
        CellStyle14.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle14.TextIndent = 0
        CellStyle14.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle14
        Me.Height = 42
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dot, System.Drawing.Color.White)
        CellStyle15.Border = Border5
        CellStyle15.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.DisabledForeColor = System.Drawing.Color.White
        CellStyle15.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.EditingForeColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle15.ForeColor = System.Drawing.Color.White
        CellStyle15.Format = ""
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle15.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Detail
        CellStyle15.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.MouseOverForeColor = System.Drawing.Color.White
        CellStyle15.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.SelectionForeColor = System.Drawing.Color.White
        CellStyle15.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AutoSize
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.TextAngle = 0!
        CellStyle15.TextEffect = GrapeCity.Win.MultiRow.TextEffect.AutoOffset
        CellStyle15.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle15.TextIndent = 0
        CellStyle15.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle15.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle15
        Me.Width = 831

    End Sub
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc行No_S1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名_S1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc切り方_S1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn行No_S2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct食品名_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn切り方 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct下処理 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct作り方 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc下処理_S1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc作り方_S1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
End Class

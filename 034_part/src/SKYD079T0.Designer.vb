<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Partial Class SKYD079T0
    Inherits GrapeCity.Win.MultiRow.Template
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chcコード_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc名称_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc追加_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcタイトル_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gctコード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct名称 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chk追加 As GrapeCity.Win.MultiRow.CheckBoxCell

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chcコード_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc名称_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc追加_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcタイトル_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gctコード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct名称 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.chk追加 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctコード)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct名称)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chk追加)
        Me.Row.Height = 19
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 653
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcコード_S12)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc名称_S12)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc追加_S12)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcタイトル_S12)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 38
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 653
        Me.chcコード_S12.Enabled = False
        Me.chcコード_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcコード_S12.Location = New System.Drawing.Point(0, 20)
        Me.chcコード_S12.Name = "chcコード_S12"
        Me.chcコード_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcコード_S12.Size = New System.Drawing.Size(87, 18)
        Me.chcコード_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.NotSortable
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcコード_S12.Style = CellStyle1
        Me.chcコード_S12.TabIndex = 1
        Me.chcコード_S12.TabStop = False
        Me.chcコード_S12.Value = "コード"
        Me.chc名称_S12.Enabled = False
        Me.chc名称_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc名称_S12.Location = New System.Drawing.Point(87, 20)
        Me.chc名称_S12.Name = "chc名称_S12"
        Me.chc名称_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc名称_S12.Size = New System.Drawing.Size(539, 18)
        Me.chc名称_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.NotSortable
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc名称_S12.Style = CellStyle2
        Me.chc名称_S12.TabIndex = 2
        Me.chc名称_S12.TabStop = False
        Me.chc名称_S12.Value = "名称"
        Me.chc追加_S12.Enabled = False
        Me.chc追加_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc追加_S12.Location = New System.Drawing.Point(626, 0)
        Me.chc追加_S12.Name = "chc追加_S12"
        Me.chc追加_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc追加_S12.Size = New System.Drawing.Size(27, 38)
        Me.chc追加_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.NotSortable
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAngle = 0!
        CellStyle3.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle3.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc追加_S12.Style = CellStyle3
        Me.chc追加_S12.TabIndex = 3
        Me.chc追加_S12.TabStop = False
        Me.chc追加_S12.Value = "追加"
        Me.chcタイトル_S12.Enabled = False
        Me.chcタイトル_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcタイトル_S12.Location = New System.Drawing.Point(0, 0)
        Me.chcタイトル_S12.Name = "chcタイトル_S12"
        Me.chcタイトル_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcタイトル_S12.Size = New System.Drawing.Size(626, 20)
        Me.chcタイトル_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.NotSortable
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcタイトル_S12.Style = CellStyle4
        Me.chcタイトル_S12.TabIndex = 0
        Me.chcタイトル_S12.TabStop = False
        Me.chcタイトル_S12.Value = "タイトル"
        Me.gctコード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctコード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctコード.AutoConvert = False
        Me.gctコード.DataField = "コード"
        Me.gctコード.DropDown.AllowDrop = False
        Me.gctコード.Enabled = False
        Me.gctコード.ExitOnArrowKey = True
        Me.gctコード.HighlightText = True
        Me.gctコード.Location = New System.Drawing.Point(0, 0)
        Me.gctコード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gctコード.Name = "gctコード"
        Me.gctコード.ReadOnly = True
        Me.gctコード.Selectable = False
        Me.gctコード.Size = New System.Drawing.Size(87, 19)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctコード.Style = CellStyle5
        Me.gctコード.TabIndex = 0
        Me.gctコード.TabStop = False
        Me.gctコード.Value = "XXXXXX"
        Me.gct名称.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct名称.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct名称.AutoConvert = False
        Me.gct名称.DataField = "名称"
        Me.gct名称.DropDown.AllowDrop = False
        Me.gct名称.Enabled = False
        Me.gct名称.ExitOnArrowKey = True
        Me.gct名称.HighlightText = True
        Me.gct名称.Location = New System.Drawing.Point(87, 0)
        Me.gct名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct名称.Name = "gct名称"
        Me.gct名称.ReadOnly = True
        Me.gct名称.Selectable = False
        Me.gct名称.Size = New System.Drawing.Size(539, 19)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct名称.Style = CellStyle6
        Me.gct名称.TabIndex = 1
        Me.gct名称.TabStop = False
        Me.gct名称.Value = "XXXXXXXXX1XXXXXXXXX2XXXXXXXXX3XXXXXXXXX4"
        Me.chk追加.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk追加.FalseValue = "0"
        Me.chk追加.IndeterminateValue = "0"
        Me.chk追加.Location = New System.Drawing.Point(626, 0)
        Me.chk追加.Name = "chk追加"
        Me.chk追加.Size = New System.Drawing.Size(27, 19)
        Border1.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        Border1.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        Border1.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        Border1.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle7.Border = Border1
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.chk追加.Style = CellStyle7
        Me.chk追加.TabIndex = 2
        Me.chk追加.TrueValue = "1"
        Me.chk追加.Value = False
        CellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle8.Border = Border2
        CellStyle8.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.DisabledForeColor = System.Drawing.Color.White
        CellStyle8.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.EditingForeColor = System.Drawing.Color.White
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle8.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle8.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Disabled
        CellStyle8.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.MouseOverForeColor = System.Drawing.Color.White
        CellStyle8.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle8.SelectionForeColor = System.Drawing.Color.White
        CellStyle8.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.None
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle8.TextAngle = 0!
        CellStyle8.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle8.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle8.TextIndent = 0
        CellStyle8.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle8.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle8.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle8
        CellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle9.Border = Border3
        CellStyle9.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle9.DisabledForeColor = System.Drawing.Color.White
        CellStyle9.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle9.EditingForeColor = System.Drawing.Color.White
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle9.ForeColor = System.Drawing.Color.White
        CellStyle9.Format = ""
        CellStyle9.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle9.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle9.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Disabled
        CellStyle9.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle9.MouseOverForeColor = System.Drawing.Color.White
        CellStyle9.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle9.SelectionForeColor = System.Drawing.Color.White
        CellStyle9.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.None
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle9.TextAngle = 0!
        CellStyle9.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle9.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle9.TextIndent = 0
        CellStyle9.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle9.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle9.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle9
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle10.Border = Border4
        CellStyle10.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.DisabledForeColor = System.Drawing.Color.White
        CellStyle10.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.EditingForeColor = System.Drawing.Color.White
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle10.ForeColor = System.Drawing.Color.White
        CellStyle10.Format = ""
        CellStyle10.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle10.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle10.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Disabled
        CellStyle10.Margin = New System.Windows.Forms.Padding(0)
        CellStyle10.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.MouseOverForeColor = System.Drawing.Color.White
        CellStyle10.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle10.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle10.SelectionForeColor = System.Drawing.Color.White
        CellStyle10.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.None
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle10.TextAngle = 0!
        CellStyle10.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle10.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle10.TextIndent = 0
        CellStyle10.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle10.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle10.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle10
        CellStyle11.BackColor = System.Drawing.Color.White
        CellStyle11.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle11.Border = Border5
        CellStyle11.DisabledBackColor = System.Drawing.Color.White
        CellStyle11.DisabledForeColor = System.Drawing.Color.Black
        CellStyle11.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        CellStyle11.EditingBackColor = System.Drawing.Color.White
        CellStyle11.EditingForeColor = System.Drawing.Color.Black
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle11.ForeColor = System.Drawing.Color.Black
        CellStyle11.Format = ""
        CellStyle11.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal
        CellStyle11.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Vertical
        CellStyle11.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle11.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Disabled
        CellStyle11.Margin = New System.Windows.Forms.Padding(0)
        CellStyle11.MouseOverBackColor = System.Drawing.Color.White
        CellStyle11.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle11.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        CellStyle11.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle11.Padding = New System.Windows.Forms.Padding(0)
        CellStyle11.PatternColor = System.Drawing.Color.Black
        CellStyle11.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle11.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle11.SelectionForeColor = System.Drawing.Color.Black
        CellStyle11.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        CellStyle11.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.None
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle11.TextAngle = 0!
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle11.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle11.TextIndent = 0
        CellStyle11.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle11.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle11.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle11
        Me.Height = 57
        CellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border6.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle12.Border = Border6
        CellStyle12.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.DisabledForeColor = System.Drawing.Color.White
        CellStyle12.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.EditingForeColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle12.ForeColor = System.Drawing.Color.White
        CellStyle12.Format = ""
        CellStyle12.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.None
        CellStyle12.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Disabled
        CellStyle12.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.MouseOverForeColor = System.Drawing.Color.White
        CellStyle12.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.SelectionForeColor = System.Drawing.Color.White
        CellStyle12.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.None
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle12.TextAngle = 0!
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle12.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle12.TextIndent = 0
        CellStyle12.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle12
        Me.Width = 653
    End Sub
End Class

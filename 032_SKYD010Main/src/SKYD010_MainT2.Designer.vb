Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SKYD010_MainT2
    Inherits GrapeCity.Win.MultiRow.Template

    'Template は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、コンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.gcc合計 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcc空白 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcn料理価格1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理重量1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理価格2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理重量2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理価格3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理重量3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理価格4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn料理重量4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc合計)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc空白)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理価格1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理重量1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理価格2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理重量2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理価格3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理重量3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理価格4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理重量4)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).DefaultCellStyle = CellStyle1
        Me.Row.Height = 22
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 684
        '
        'gcc合計
        '
        Me.gcc合計.Enabled = False
        Me.gcc合計.Location = New System.Drawing.Point(0, 0)
        Me.gcc合計.Name = "gcc合計"
        Me.gcc合計.Size = New System.Drawing.Size(80, 22)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle2.Border = Border1
        CellStyle2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle2.DisabledForeColor = System.Drawing.Color.White
        CellStyle2.ForeColor = System.Drawing.Color.White
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc合計.Style = CellStyle2
        Me.gcc合計.TabIndex = 7
        Me.gcc合計.Value = "合計"
        '
        'gcc空白
        '
        Me.gcc空白.Enabled = False
        Me.gcc空白.Location = New System.Drawing.Point(80, 0)
        Me.gcc空白.Name = "gcc空白"
        Me.gcc空白.Size = New System.Drawing.Size(48, 22)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle3.Border = Border2
        CellStyle3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle3.DisabledForeColor = System.Drawing.Color.White
        CellStyle3.ForeColor = System.Drawing.Color.White
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc空白.Style = CellStyle3
        Me.gcc空白.TabIndex = 8
        '
        'gcn料理価格1
        '
        Me.gcn料理価格1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理価格1.AllowDeleteToNull = True
        Me.gcn料理価格1.AlternateText.DisplayZero.Text = " "
        Me.gcn料理価格1.DropDown.AllowDrop = False
        Me.gcn料理価格1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理価格1.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理価格1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理価格1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理価格1.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理価格1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理価格1.HighlightText = True
        Me.gcn料理価格1.Location = New System.Drawing.Point(128, 0)
        Me.gcn料理価格1.Name = "gcn料理価格1"
        Me.gcn料理価格1.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理価格1.PopUpCalculator.AllowPopUp = False
        Me.gcn料理価格1.ReadOnly = True
        Me.gcn料理価格1.Size = New System.Drawing.Size(76, 22)
        Me.gcn料理価格1.Spin.AllowSpin = False
        Me.gcn料理価格1.Spin.SpinOnKeys = False
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理価格1.Style = CellStyle4
        Me.gcn料理価格1.TabIndex = 9
        Me.gcn料理価格1.TabStop = False
        Me.gcn料理価格1.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理価格1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理重量1
        '
        Me.gcn料理重量1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理重量1.AllowDeleteToNull = True
        Me.gcn料理重量1.AlternateText.DisplayZero.Text = " "
        Me.gcn料理重量1.DropDown.AllowDrop = False
        Me.gcn料理重量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理重量1.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理重量1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理重量1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理重量1.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理重量1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理重量1.HighlightText = True
        Me.gcn料理重量1.Location = New System.Drawing.Point(204, 0)
        Me.gcn料理重量1.Name = "gcn料理重量1"
        Me.gcn料理重量1.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理重量1.PopUpCalculator.AllowPopUp = False
        Me.gcn料理重量1.ReadOnly = True
        Me.gcn料理重量1.Size = New System.Drawing.Size(63, 22)
        Me.gcn料理重量1.Spin.AllowSpin = False
        Me.gcn料理重量1.Spin.SpinOnKeys = False
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理重量1.Style = CellStyle5
        Me.gcn料理重量1.TabIndex = 10
        Me.gcn料理重量1.TabStop = False
        Me.gcn料理重量1.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理重量1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理価格2
        '
        Me.gcn料理価格2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理価格2.AllowDeleteToNull = True
        Me.gcn料理価格2.AlternateText.DisplayZero.Text = " "
        Me.gcn料理価格2.DropDown.AllowDrop = False
        Me.gcn料理価格2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理価格2.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理価格2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理価格2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理価格2.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理価格2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理価格2.HighlightText = True
        Me.gcn料理価格2.Location = New System.Drawing.Point(267, 0)
        Me.gcn料理価格2.Name = "gcn料理価格2"
        Me.gcn料理価格2.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理価格2.PopUpCalculator.AllowPopUp = False
        Me.gcn料理価格2.ReadOnly = True
        Me.gcn料理価格2.Size = New System.Drawing.Size(76, 22)
        Me.gcn料理価格2.Spin.AllowSpin = False
        Me.gcn料理価格2.Spin.SpinOnKeys = False
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理価格2.Style = CellStyle6
        Me.gcn料理価格2.TabIndex = 11
        Me.gcn料理価格2.TabStop = False
        Me.gcn料理価格2.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理価格2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理重量2
        '
        Me.gcn料理重量2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理重量2.AllowDeleteToNull = True
        Me.gcn料理重量2.AlternateText.DisplayZero.Text = " "
        Me.gcn料理重量2.DropDown.AllowDrop = False
        Me.gcn料理重量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理重量2.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理重量2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理重量2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理重量2.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理重量2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理重量2.HighlightText = True
        Me.gcn料理重量2.Location = New System.Drawing.Point(343, 0)
        Me.gcn料理重量2.Name = "gcn料理重量2"
        Me.gcn料理重量2.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理重量2.PopUpCalculator.AllowPopUp = False
        Me.gcn料理重量2.ReadOnly = True
        Me.gcn料理重量2.Size = New System.Drawing.Size(63, 22)
        Me.gcn料理重量2.Spin.AllowSpin = False
        Me.gcn料理重量2.Spin.SpinOnKeys = False
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理重量2.Style = CellStyle7
        Me.gcn料理重量2.TabIndex = 12
        Me.gcn料理重量2.TabStop = False
        Me.gcn料理重量2.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理重量2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理価格3
        '
        Me.gcn料理価格3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理価格3.AllowDeleteToNull = True
        Me.gcn料理価格3.AlternateText.DisplayZero.Text = " "
        Me.gcn料理価格3.DropDown.AllowDrop = False
        Me.gcn料理価格3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理価格3.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理価格3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理価格3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理価格3.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理価格3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理価格3.HighlightText = True
        Me.gcn料理価格3.Location = New System.Drawing.Point(406, 0)
        Me.gcn料理価格3.Name = "gcn料理価格3"
        Me.gcn料理価格3.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理価格3.PopUpCalculator.AllowPopUp = False
        Me.gcn料理価格3.ReadOnly = True
        Me.gcn料理価格3.Size = New System.Drawing.Size(76, 22)
        Me.gcn料理価格3.Spin.AllowSpin = False
        Me.gcn料理価格3.Spin.SpinOnKeys = False
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理価格3.Style = CellStyle8
        Me.gcn料理価格3.TabIndex = 13
        Me.gcn料理価格3.TabStop = False
        Me.gcn料理価格3.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理価格3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理重量3
        '
        Me.gcn料理重量3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理重量3.AllowDeleteToNull = True
        Me.gcn料理重量3.AlternateText.DisplayZero.Text = " "
        Me.gcn料理重量3.DropDown.AllowDrop = False
        Me.gcn料理重量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理重量3.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理重量3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理重量3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理重量3.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理重量3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理重量3.HighlightText = True
        Me.gcn料理重量3.Location = New System.Drawing.Point(482, 0)
        Me.gcn料理重量3.Name = "gcn料理重量3"
        Me.gcn料理重量3.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理重量3.PopUpCalculator.AllowPopUp = False
        Me.gcn料理重量3.ReadOnly = True
        Me.gcn料理重量3.Size = New System.Drawing.Size(63, 22)
        Me.gcn料理重量3.Spin.AllowSpin = False
        Me.gcn料理重量3.Spin.SpinOnKeys = False
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理重量3.Style = CellStyle9
        Me.gcn料理重量3.TabIndex = 14
        Me.gcn料理重量3.TabStop = False
        Me.gcn料理重量3.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理重量3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理価格4
        '
        Me.gcn料理価格4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理価格4.AllowDeleteToNull = True
        Me.gcn料理価格4.AlternateText.DisplayZero.Text = " "
        Me.gcn料理価格4.DropDown.AllowDrop = False
        Me.gcn料理価格4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理価格4.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理価格4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理価格4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理価格4.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理価格4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理価格4.HighlightText = True
        Me.gcn料理価格4.Location = New System.Drawing.Point(545, 0)
        Me.gcn料理価格4.Name = "gcn料理価格4"
        Me.gcn料理価格4.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理価格4.PopUpCalculator.AllowPopUp = False
        Me.gcn料理価格4.ReadOnly = True
        Me.gcn料理価格4.Size = New System.Drawing.Size(76, 22)
        Me.gcn料理価格4.Spin.AllowSpin = False
        Me.gcn料理価格4.Spin.SpinOnKeys = False
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理価格4.Style = CellStyle10
        Me.gcn料理価格4.TabIndex = 15
        Me.gcn料理価格4.TabStop = False
        Me.gcn料理価格4.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理価格4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn料理重量4
        '
        Me.gcn料理重量4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理重量4.AllowDeleteToNull = True
        Me.gcn料理重量4.AlternateText.DisplayZero.Text = " "
        Me.gcn料理重量4.DropDown.AllowDrop = False
        Me.gcn料理重量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn料理重量4.Fields.DecimalPart.MinDigits = 2
        Me.gcn料理重量4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理重量4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn料理重量4.Fields.IntegerPart.MinDigits = 1
        Me.gcn料理重量4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理重量4.HighlightText = True
        Me.gcn料理重量4.Location = New System.Drawing.Point(621, 0)
        Me.gcn料理重量4.Name = "gcn料理重量4"
        Me.gcn料理重量4.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理重量4.PopUpCalculator.AllowPopUp = False
        Me.gcn料理重量4.ReadOnly = True
        Me.gcn料理重量4.Size = New System.Drawing.Size(63, 22)
        Me.gcn料理重量4.Spin.AllowSpin = False
        Me.gcn料理重量4.Spin.SpinOnKeys = False
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn料理重量4.Style = CellStyle11
        Me.gcn料理重量4.TabIndex = 16
        Me.gcn料理重量4.TabStop = False
        Me.gcn料理重量4.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn料理重量4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'SKYD010_MainT2
        '
        CellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle12.Border = Border3
        CellStyle12.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.DisabledForeColor = System.Drawing.Color.White
        CellStyle12.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.EditingForeColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle12.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle12.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.MouseOverForeColor = System.Drawing.Color.White
        CellStyle12.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.SelectionForeColor = System.Drawing.Color.White
        CellStyle12.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle12.TextAngle = 0!
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle12.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle12.TextIndent = 0
        CellStyle12.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle12.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle12
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle13.Border = Border4
        CellStyle13.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.DisabledForeColor = System.Drawing.Color.White
        CellStyle13.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.EditingForeColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle13.ForeColor = System.Drawing.Color.White
        CellStyle13.Format = ""
        CellStyle13.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle13.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle13.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle13.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.MouseOverForeColor = System.Drawing.Color.White
        CellStyle13.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.SelectionForeColor = System.Drawing.Color.White
        CellStyle13.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.TextAngle = 0!
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle13.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle13.TextIndent = 0
        CellStyle13.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle13
        CellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle14.Border = Border5
        CellStyle14.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.DisabledForeColor = System.Drawing.Color.White
        CellStyle14.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.EditingForeColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle14.ForeColor = System.Drawing.Color.White
        CellStyle14.Format = ""
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle14.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle14.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle14.Margin = New System.Windows.Forms.Padding(0)
        CellStyle14.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.MouseOverForeColor = System.Drawing.Color.White
        CellStyle14.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle14.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.NotSet
        CellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.SelectionForeColor = System.Drawing.Color.White
        CellStyle14.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.TextAngle = 0!
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle14.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle14.TextIndent = 0
        CellStyle14.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle14
        CellStyle15.BackColor = System.Drawing.Color.White
        CellStyle15.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        Border6.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle15.Border = Border6
        CellStyle15.DisabledBackColor = System.Drawing.Color.White
        CellStyle15.DisabledForeColor = System.Drawing.Color.Black
        CellStyle15.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        CellStyle15.EditingBackColor = System.Drawing.Color.White
        CellStyle15.EditingForeColor = System.Drawing.Color.Black
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle15.ForeColor = System.Drawing.Color.Black
        CellStyle15.Format = ""
        CellStyle15.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Forward
        CellStyle15.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle15.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle15.Margin = New System.Windows.Forms.Padding(0)
        CellStyle15.MouseOverBackColor = System.Drawing.Color.White
        CellStyle15.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle15.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        CellStyle15.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.Padding = New System.Windows.Forms.Padding(0)
        CellStyle15.PatternColor = System.Drawing.Color.Black
        CellStyle15.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.NotSet
        CellStyle15.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle15.SelectionForeColor = System.Drawing.Color.Black
        CellStyle15.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        CellStyle15.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.TextAngle = 0!
        CellStyle15.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle15.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle15.TextIndent = 0
        CellStyle15.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle15.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle15
        Me.Height = 22
        CellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border7.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle16.Border = Border7
        CellStyle16.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle16.DisabledForeColor = System.Drawing.Color.White
        CellStyle16.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle16.EditingForeColor = System.Drawing.Color.White
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle16.ForeColor = System.Drawing.Color.White
        CellStyle16.Format = ""
        CellStyle16.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle16.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle16.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle16.MouseOverForeColor = System.Drawing.Color.White
        CellStyle16.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle16.SelectionForeColor = System.Drawing.Color.White
        CellStyle16.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle16.TextAngle = 0!
        CellStyle16.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle16.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle16.TextIndent = 0
        CellStyle16.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle16.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle16.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle16
        Me.Width = 684

    End Sub
    Friend WithEvents gcc合計 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcc空白 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcn料理価格1 As InputMan.GcNumberCell
    Friend WithEvents gcn料理重量1 As InputMan.GcNumberCell
    Friend WithEvents gcn料理価格2 As InputMan.GcNumberCell
    Friend WithEvents gcn料理重量2 As InputMan.GcNumberCell
    Friend WithEvents gcn料理価格3 As InputMan.GcNumberCell
    Friend WithEvents gcn料理重量3 As InputMan.GcNumberCell
    Friend WithEvents gcn料理価格4 As InputMan.GcNumberCell
    Friend WithEvents gcn料理重量4 As InputMan.GcNumberCell

End Class

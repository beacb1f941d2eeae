<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYD020_MainT2
    Inherits GrapeCity.Win.MultiRow.Template

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border8 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border9 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.gcc合計金額 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcc空白 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.gcn献立価格1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立重量1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立価格2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立重量2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立価格3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立重量3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立価格4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn献立重量4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcc合計重量 = New GrapeCity.Win.MultiRow.LabelCell()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc合計金額)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc空白)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立価格1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立重量1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立価格2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立重量2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立価格3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立重量3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立価格4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn献立重量4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcc合計重量)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).DefaultCellStyle = CellStyle1
        Me.Row.Height = 19
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 659
        '
        'gcc合計金額
        '
        Me.gcc合計金額.Enabled = False
        Me.gcc合計金額.Location = New System.Drawing.Point(0, 0)
        Me.gcc合計金額.Name = "gcc合計金額"
        Me.gcc合計金額.Size = New System.Drawing.Size(67, 19)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle2.Border = Border2
        CellStyle2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle2.DisabledForeColor = System.Drawing.Color.White
        CellStyle2.ForeColor = System.Drawing.Color.White
        CellStyle2.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc合計金額.Style = CellStyle2
        Me.gcc合計金額.TabIndex = 7
        Me.gcc合計金額.Value = "合計金額"
        '
        'gcc空白
        '
        Me.gcc空白.Enabled = False
        Me.gcc空白.Location = New System.Drawing.Point(135, 0)
        Me.gcc空白.Name = "gcc空白"
        Me.gcc空白.Size = New System.Drawing.Size(40, 19)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle3.Border = Border3
        CellStyle3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle3.DisabledForeColor = System.Drawing.Color.White
        CellStyle3.ForeColor = System.Drawing.Color.White
        CellStyle3.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc空白.Style = CellStyle3
        Me.gcc空白.TabIndex = 8
        '
        'gcn献立価格1
        '
        Me.gcn献立価格1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立価格1.AllowDeleteToNull = True
        Me.gcn献立価格1.AlternateText.DisplayZero.Text = " "
        Me.gcn献立価格1.DropDown.AllowDrop = False
        Me.gcn献立価格1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立価格1.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立価格1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立価格1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立価格1.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立価格1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立価格1.HighlightText = True
        Me.gcn献立価格1.Location = New System.Drawing.Point(175, 0)
        Me.gcn献立価格1.Name = "gcn献立価格1"
        Me.gcn献立価格1.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立価格1.PopUpCalculator.AllowPopUp = False
        Me.gcn献立価格1.ReadOnly = True
        Me.gcn献立価格1.Size = New System.Drawing.Size(68, 19)
        Me.gcn献立価格1.Spin.AllowSpin = False
        Me.gcn献立価格1.Spin.SpinOnKeys = False
        CellStyle4.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立価格1.Style = CellStyle4
        Me.gcn献立価格1.TabIndex = 9
        Me.gcn献立価格1.TabStop = False
        Me.gcn献立価格1.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立価格1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立重量1
        '
        Me.gcn献立重量1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立重量1.AllowDeleteToNull = True
        Me.gcn献立重量1.AlternateText.DisplayZero.Text = " "
        Me.gcn献立重量1.DropDown.AllowDrop = False
        Me.gcn献立重量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立重量1.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立重量1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立重量1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立重量1.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立重量1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立重量1.HighlightText = True
        Me.gcn献立重量1.Location = New System.Drawing.Point(243, 0)
        Me.gcn献立重量1.Name = "gcn献立重量1"
        Me.gcn献立重量1.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立重量1.PopUpCalculator.AllowPopUp = False
        Me.gcn献立重量1.ReadOnly = True
        Me.gcn献立重量1.Size = New System.Drawing.Size(53, 19)
        Me.gcn献立重量1.Spin.AllowSpin = False
        Me.gcn献立重量1.Spin.SpinOnKeys = False
        CellStyle5.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立重量1.Style = CellStyle5
        Me.gcn献立重量1.TabIndex = 10
        Me.gcn献立重量1.TabStop = False
        Me.gcn献立重量1.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立重量1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立価格2
        '
        Me.gcn献立価格2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立価格2.AllowDeleteToNull = True
        Me.gcn献立価格2.AlternateText.DisplayZero.Text = " "
        Me.gcn献立価格2.DropDown.AllowDrop = False
        Me.gcn献立価格2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立価格2.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立価格2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立価格2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立価格2.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立価格2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立価格2.HighlightText = True
        Me.gcn献立価格2.Location = New System.Drawing.Point(296, 0)
        Me.gcn献立価格2.Name = "gcn献立価格2"
        Me.gcn献立価格2.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立価格2.PopUpCalculator.AllowPopUp = False
        Me.gcn献立価格2.ReadOnly = True
        Me.gcn献立価格2.Size = New System.Drawing.Size(68, 19)
        Me.gcn献立価格2.Spin.AllowSpin = False
        Me.gcn献立価格2.Spin.SpinOnKeys = False
        CellStyle6.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立価格2.Style = CellStyle6
        Me.gcn献立価格2.TabIndex = 11
        Me.gcn献立価格2.TabStop = False
        Me.gcn献立価格2.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立価格2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立重量2
        '
        Me.gcn献立重量2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立重量2.AllowDeleteToNull = True
        Me.gcn献立重量2.AlternateText.DisplayZero.Text = " "
        Me.gcn献立重量2.DropDown.AllowDrop = False
        Me.gcn献立重量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立重量2.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立重量2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立重量2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立重量2.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立重量2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立重量2.HighlightText = True
        Me.gcn献立重量2.Location = New System.Drawing.Point(364, 0)
        Me.gcn献立重量2.Name = "gcn献立重量2"
        Me.gcn献立重量2.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立重量2.PopUpCalculator.AllowPopUp = False
        Me.gcn献立重量2.ReadOnly = True
        Me.gcn献立重量2.Size = New System.Drawing.Size(53, 19)
        Me.gcn献立重量2.Spin.AllowSpin = False
        Me.gcn献立重量2.Spin.SpinOnKeys = False
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立重量2.Style = CellStyle7
        Me.gcn献立重量2.TabIndex = 12
        Me.gcn献立重量2.TabStop = False
        Me.gcn献立重量2.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立重量2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立価格3
        '
        Me.gcn献立価格3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立価格3.AllowDeleteToNull = True
        Me.gcn献立価格3.AlternateText.DisplayZero.Text = " "
        Me.gcn献立価格3.DropDown.AllowDrop = False
        Me.gcn献立価格3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立価格3.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立価格3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立価格3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立価格3.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立価格3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立価格3.HighlightText = True
        Me.gcn献立価格3.Location = New System.Drawing.Point(417, 0)
        Me.gcn献立価格3.Name = "gcn献立価格3"
        Me.gcn献立価格3.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立価格3.PopUpCalculator.AllowPopUp = False
        Me.gcn献立価格3.ReadOnly = True
        Me.gcn献立価格3.Size = New System.Drawing.Size(68, 19)
        Me.gcn献立価格3.Spin.AllowSpin = False
        Me.gcn献立価格3.Spin.SpinOnKeys = False
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立価格3.Style = CellStyle8
        Me.gcn献立価格3.TabIndex = 13
        Me.gcn献立価格3.TabStop = False
        Me.gcn献立価格3.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立価格3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立重量3
        '
        Me.gcn献立重量3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立重量3.AllowDeleteToNull = True
        Me.gcn献立重量3.AlternateText.DisplayZero.Text = " "
        Me.gcn献立重量3.DropDown.AllowDrop = False
        Me.gcn献立重量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立重量3.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立重量3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立重量3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立重量3.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立重量3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立重量3.HighlightText = True
        Me.gcn献立重量3.Location = New System.Drawing.Point(485, 0)
        Me.gcn献立重量3.Name = "gcn献立重量3"
        Me.gcn献立重量3.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立重量3.PopUpCalculator.AllowPopUp = False
        Me.gcn献立重量3.ReadOnly = True
        Me.gcn献立重量3.Size = New System.Drawing.Size(53, 19)
        Me.gcn献立重量3.Spin.AllowSpin = False
        Me.gcn献立重量3.Spin.SpinOnKeys = False
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立重量3.Style = CellStyle9
        Me.gcn献立重量3.TabIndex = 14
        Me.gcn献立重量3.TabStop = False
        Me.gcn献立重量3.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立重量3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立価格4
        '
        Me.gcn献立価格4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立価格4.AllowDeleteToNull = True
        Me.gcn献立価格4.AlternateText.DisplayZero.Text = " "
        Me.gcn献立価格4.DropDown.AllowDrop = False
        Me.gcn献立価格4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立価格4.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立価格4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立価格4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立価格4.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立価格4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立価格4.HighlightText = True
        Me.gcn献立価格4.Location = New System.Drawing.Point(538, 0)
        Me.gcn献立価格4.Name = "gcn献立価格4"
        Me.gcn献立価格4.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立価格4.PopUpCalculator.AllowPopUp = False
        Me.gcn献立価格4.ReadOnly = True
        Me.gcn献立価格4.Size = New System.Drawing.Size(68, 19)
        Me.gcn献立価格4.Spin.AllowSpin = False
        Me.gcn献立価格4.Spin.SpinOnKeys = False
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立価格4.Style = CellStyle10
        Me.gcn献立価格4.TabIndex = 15
        Me.gcn献立価格4.TabStop = False
        Me.gcn献立価格4.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立価格4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立重量4
        '
        Me.gcn献立重量4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立重量4.AllowDeleteToNull = True
        Me.gcn献立重量4.AlternateText.DisplayZero.Text = " "
        Me.gcn献立重量4.DropDown.AllowDrop = False
        Me.gcn献立重量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn献立重量4.Fields.DecimalPart.MinDigits = 2
        Me.gcn献立重量4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立重量4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立重量4.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立重量4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn献立重量4.HighlightText = True
        Me.gcn献立重量4.Location = New System.Drawing.Point(606, 0)
        Me.gcn献立重量4.Name = "gcn献立重量4"
        Me.gcn献立重量4.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立重量4.PopUpCalculator.AllowPopUp = False
        Me.gcn献立重量4.ReadOnly = True
        Me.gcn献立重量4.Size = New System.Drawing.Size(53, 19)
        Me.gcn献立重量4.Spin.AllowSpin = False
        Me.gcn献立重量4.Spin.SpinOnKeys = False
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn献立重量4.Style = CellStyle11
        Me.gcn献立重量4.TabIndex = 16
        Me.gcn献立重量4.TabStop = False
        Me.gcn献立重量4.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn献立重量4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc合計重量
        '
        Me.gcc合計重量.Enabled = False
        Me.gcc合計重量.Location = New System.Drawing.Point(67, 0)
        Me.gcc合計重量.Name = "gcc合計重量"
        Me.gcc合計重量.Size = New System.Drawing.Size(68, 19)
        CellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle12.Border = Border1
        CellStyle12.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle12.DisabledForeColor = System.Drawing.Color.White
        CellStyle12.ForeColor = System.Drawing.Color.White
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Off
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcc合計重量.Style = CellStyle12
        Me.gcc合計重量.TabIndex = 17
        Me.gcc合計重量.Value = "合計重量"
        '
        'SKYD020_MainT2
        '
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle13.Border = Border4
        CellStyle13.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.DisabledForeColor = System.Drawing.Color.White
        CellStyle13.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.EditingForeColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle13.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disable
        CellStyle13.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle13.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.MouseOverForeColor = System.Drawing.Color.White
        CellStyle13.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.SelectionForeColor = System.Drawing.Color.White
        CellStyle13.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Character
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.TextAngle = 0.0!
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle13.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle13.TextIndent = 0
        CellStyle13.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle13.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle13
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
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disable
        CellStyle14.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle14.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.MouseOverForeColor = System.Drawing.Color.White
        CellStyle14.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.SelectionForeColor = System.Drawing.Color.White
        CellStyle14.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Character
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.TextAngle = 0.0!
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle14.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle14.TextIndent = 0
        CellStyle14.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle14.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle14
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border6.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle15.Border = Border6
        CellStyle15.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.DisabledForeColor = System.Drawing.Color.White
        CellStyle15.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.EditingForeColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle15.ForeColor = System.Drawing.Color.White
        CellStyle15.Format = ""
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle15.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disable
        CellStyle15.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle15.Margin = New System.Windows.Forms.Padding(0)
        CellStyle15.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.MouseOverForeColor = System.Drawing.Color.White
        CellStyle15.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle15.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.SelectionForeColor = System.Drawing.Color.White
        CellStyle15.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Character
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.TextAngle = 0.0!
        CellStyle15.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle15.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle15.TextIndent = 0
        CellStyle15.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle15.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle15
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        Border7.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle16.Border = Border7
        CellStyle16.DisabledBackColor = System.Drawing.Color.White
        CellStyle16.DisabledForeColor = System.Drawing.Color.Black
        CellStyle16.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        CellStyle16.EditingBackColor = System.Drawing.Color.White
        CellStyle16.EditingForeColor = System.Drawing.Color.Black
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle16.ForeColor = System.Drawing.Color.Black
        CellStyle16.Format = ""
        CellStyle16.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.LeftToRight
        CellStyle16.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Vertical
        CellStyle16.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disable
        CellStyle16.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle16.Margin = New System.Windows.Forms.Padding(0)
        CellStyle16.MouseOverBackColor = System.Drawing.Color.White
        CellStyle16.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle16.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        CellStyle16.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle16.Padding = New System.Windows.Forms.Padding(0)
        CellStyle16.PatternColor = System.Drawing.Color.Black
        CellStyle16.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle16.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle16.SelectionForeColor = System.Drawing.Color.Black
        CellStyle16.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Vertical, GrapeCity.Win.MultiRow.GradientDirection.LeftToRight)
        CellStyle16.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Character
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle16.TextAngle = 0.0!
        CellStyle16.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle16.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle16.TextIndent = 0
        CellStyle16.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle16.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle16.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.DefaultCellStyle = CellStyle16
        Me.Height = 19
        CellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border8.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle17.Border = Border8
        CellStyle17.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.DisabledForeColor = System.Drawing.Color.White
        CellStyle17.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.EditingForeColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle17.ForeColor = System.Drawing.Color.White
        CellStyle17.Format = ""
        CellStyle17.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle17.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disable
        CellStyle17.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle17.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.MouseOverForeColor = System.Drawing.Color.White
        CellStyle17.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.SelectionForeColor = System.Drawing.Color.White
        CellStyle17.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Character
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle17.TextAngle = 0.0!
        CellStyle17.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle17.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle17.TextIndent = 0
        CellStyle17.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle17.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle17.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.RowsDefaultHeaderCellStyle = CellStyle17
        Me.Width = 659

    End Sub

    Friend WithEvents gcc合計金額 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcc空白 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents gcn献立価格1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立重量1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立価格2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立重量2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立価格3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立重量3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立価格4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn献立重量4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcc合計重量 As GrapeCity.Win.MultiRow.LabelCell
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYNY030T0
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberSignDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border10 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border11 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border12 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border13 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border14 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc区 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcメーカー = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc数量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単位 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc応札単価 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc備考 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc番号 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn番号 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn数量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn応札単価 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct区 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct規格名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctメーカー = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct単位 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct備考 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn番号)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn数量)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn応札単価)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct区)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品名)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct規格名)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctメーカー)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct単位)
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct備考)
        Me.Row.Height = 16
        CType(Me.Row,GrapeCity.Win.MultiRow.Section).Width = 1062
        '
        'columnHeaderSection1
        '
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc区)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品名)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格名)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcメーカー)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc数量)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単位)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc応札単価)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc備考)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc番号)
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Height = 17
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1,GrapeCity.Win.MultiRow.Section).Width = 1062
        '
        'chc区
        '
        Me.chc区.Enabled = False
        CType(Me.chc区,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc区.Location = New System.Drawing.Point(42, 0)
        Me.chc区.Name = "chc区"
        Me.chc区.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc区.Size = New System.Drawing.Size(48, 17)
        Me.chc区.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc区.Style = CellStyle1
        Me.chc区.TabIndex = 1
        Me.chc区.TabStop = false
        CType(Me.chc区,GrapeCity.Win.MultiRow.HeaderCell).Value = "区"
        '
        'chc食品名
        '
        Me.chc食品名.Enabled = False
        CType(Me.chc食品名,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(90, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品名.Size = New System.Drawing.Size(189, 17)
        Me.chc食品名.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle2
        Me.chc食品名.TabIndex = 2
        Me.chc食品名.TabStop = false
        CType(Me.chc食品名,GrapeCity.Win.MultiRow.HeaderCell).Value = "食品名"
        '
        'chc規格名
        '
        Me.chc規格名.Enabled = False
        CType(Me.chc規格名,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格名.Location = New System.Drawing.Point(279, 0)
        Me.chc規格名.Name = "chc規格名"
        Me.chc規格名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格名.Size = New System.Drawing.Size(125, 17)
        Me.chc規格名.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名.Style = CellStyle3
        Me.chc規格名.TabIndex = 3
        Me.chc規格名.TabStop = false
        CType(Me.chc規格名,GrapeCity.Win.MultiRow.HeaderCell).Value = "規格名"
        '
        'chcメーカー
        '
        Me.chcメーカー.Enabled = False
        CType(Me.chcメーカー,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcメーカー.Location = New System.Drawing.Point(404, 0)
        Me.chcメーカー.Name = "chcメーカー"
        Me.chcメーカー.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcメーカー.Size = New System.Drawing.Size(189, 17)
        Me.chcメーカー.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcメーカー.Style = CellStyle4
        Me.chcメーカー.TabIndex = 4
        Me.chcメーカー.TabStop = false
        CType(Me.chcメーカー,GrapeCity.Win.MultiRow.HeaderCell).Value = "メーカー"
        '
        'chc数量
        '
        Me.chc数量.Enabled = False
        CType(Me.chc数量,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc数量.Location = New System.Drawing.Point(593, 0)
        Me.chc数量.Name = "chc数量"
        Me.chc数量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc数量.Size = New System.Drawing.Size(89, 17)
        Me.chc数量.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc数量.Style = CellStyle5
        Me.chc数量.TabIndex = 5
        Me.chc数量.TabStop = false
        CType(Me.chc数量,GrapeCity.Win.MultiRow.HeaderCell).Value = "数量"
        '
        'chc単位
        '
        Me.chc単位.Enabled = False
        CType(Me.chc単位,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位.Location = New System.Drawing.Point(682, 0)
        Me.chc単位.Name = "chc単位"
        Me.chc単位.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc単位.Size = New System.Drawing.Size(43, 17)
        Me.chc単位.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位.Style = CellStyle6
        Me.chc単位.TabIndex = 6
        Me.chc単位.TabStop = false
        CType(Me.chc単位,GrapeCity.Win.MultiRow.HeaderCell).Value = "単位"
        '
        'chc応札単価
        '
        Me.chc応札単価.Enabled = False
        CType(Me.chc応札単価,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc応札単価.Location = New System.Drawing.Point(725, 0)
        Me.chc応札単価.Name = "chc応札単価"
        Me.chc応札単価.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc応札単価.Size = New System.Drawing.Size(89, 17)
        Me.chc応札単価.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc応札単価.Style = CellStyle7
        Me.chc応札単価.TabIndex = 7
        Me.chc応札単価.TabStop = false
        CType(Me.chc応札単価,GrapeCity.Win.MultiRow.HeaderCell).Value = "応札単価"
        '
        'chc備考
        '
        Me.chc備考.Enabled = False
        CType(Me.chc備考,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc備考.Location = New System.Drawing.Point(814, 0)
        Me.chc備考.Name = "chc備考"
        Me.chc備考.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc備考.Size = New System.Drawing.Size(248, 17)
        Me.chc備考.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc備考.Style = CellStyle8
        Me.chc備考.TabIndex = 8
        Me.chc備考.TabStop = false
        CType(Me.chc備考,GrapeCity.Win.MultiRow.HeaderCell).Value = "備考"
        '
        'chc番号
        '
        Me.chc番号.Enabled = False
        CType(Me.chc番号,GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc番号.Location = New System.Drawing.Point(0, 0)
        Me.chc番号.Name = "chc番号"
        Me.chc番号.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc番号.Size = New System.Drawing.Size(42, 17)
        Me.chc番号.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc番号.Style = CellStyle9
        Me.chc番号.TabIndex = 0
        Me.chc番号.TabStop = false
        CType(Me.chc番号,GrapeCity.Win.MultiRow.HeaderCell).Value = "番号"
        '
        'gcn番号
        '
        Me.gcn番号.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn番号.DataField = "MITSEQNO"
        Me.gcn番号.DropDown.AllowDrop = false
        Me.gcn番号.Fields.DecimalPart.MaxDigits = 0
        Me.gcn番号.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn番号.Fields.IntegerPart.MaxDigits = 4
        Me.gcn番号.Fields.SignPrefix.NegativePattern = ""
        Me.gcn番号.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn番号.HighlightText = true
        Me.gcn番号.Location = New System.Drawing.Point(0, 0)
        Me.gcn番号.Name = "gcn番号"
        Me.gcn番号.NegativeColor = System.Drawing.Color.Black
        Me.gcn番号.PopUpCalculator.AllowPopUp = false
        Me.gcn番号.ReadOnly = true
        Me.gcn番号.Selectable = False
        Me.gcn番号.Size = New System.Drawing.Size(42, 16)
        Me.gcn番号.Spin.AllowSpin = false
        Me.gcn番号.Spin.SpinOnKeys = false
        CellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle10.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle10.DisabledForeColor = System.Drawing.Color.Black
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle10.ForeColor = System.Drawing.Color.Black
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn番号.Style = CellStyle10
        Me.gcn番号.TabIndex = 0
        Me.gcn番号.TabStop = false
        Me.gcn番号.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn番号.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn数量
        '
        Me.gcn数量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn数量.DataField = "MITSURYOU"
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {3, 3, 0}
        NumberDecimalPartDisplayField1.MaxDigits = 2
        NumberDecimalPartDisplayField1.MinDigits = 2
        Me.gcn数量.DisplayFields.Add(NumberIntegerPartDisplayField1)
        Me.gcn数量.DisplayFields.Add(NumberDecimalSeparatorDisplayField1)
        Me.gcn数量.DisplayFields.Add(NumberDecimalPartDisplayField1)
        Me.gcn数量.DropDown.AllowDrop = false
        Me.gcn数量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn数量.Fields.DecimalPart.MinDigits = 2
        Me.gcn数量.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn数量.Fields.IntegerPart.MaxDigits = 9
        Me.gcn数量.Fields.IntegerPart.MinDigits = 1
        Me.gcn数量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn数量.HighlightText = true
        Me.gcn数量.Location = New System.Drawing.Point(593, 0)
        Me.gcn数量.Name = "gcn数量"
        Me.gcn数量.NegativeColor = System.Drawing.Color.Black
        Me.gcn数量.PopUpCalculator.AllowPopUp = false
        Me.gcn数量.ReadOnly = true
        Me.gcn数量.Selectable = False
        Me.gcn数量.Size = New System.Drawing.Size(89, 16)
        Me.gcn数量.Spin.AllowSpin = false
        Me.gcn数量.Spin.SpinOnKeys = false
        CellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle11.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle11.DisabledForeColor = System.Drawing.Color.Black
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle11.ForeColor = System.Drawing.Color.Black
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn数量.Style = CellStyle11
        Me.gcn数量.TabIndex = 5
        Me.gcn数量.TabStop = false
        Me.gcn数量.Value = New Decimal(New Integer() {123456789, 0, 0, 0})
        Me.gcn数量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn応札単価
        '
        Me.gcn応札単価.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn応札単価.AlternateText.DisplayZero.Text = " "
        Me.gcn応札単価.AlternateText.Zero.Text = " "
        Me.gcn応札単価.DataField = "KAITANKA"
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {3, 0}
        NumberDecimalPartDisplayField2.MaxDigits = 2
        NumberDecimalPartDisplayField2.MinDigits = 2
        Me.gcn応札単価.DisplayFields.Add(NumberSignDisplayField1)
        Me.gcn応札単価.DisplayFields.Add(NumberIntegerPartDisplayField2)
        Me.gcn応札単価.DisplayFields.Add(NumberDecimalSeparatorDisplayField2)
        Me.gcn応札単価.DisplayFields.Add(NumberDecimalPartDisplayField2)
        Me.gcn応札単価.DropDown.AllowDrop = false
        Me.gcn応札単価.Fields.DecimalPart.MaxDigits = 2
        Me.gcn応札単価.Fields.DecimalPart.MinDigits = 2
        Me.gcn応札単価.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcn応札単価.Fields.IntegerPart.MaxDigits = 5
        Me.gcn応札単価.Fields.IntegerPart.MinDigits = 1
        Me.gcn応札単価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn応札単価.HighlightText = true
        Me.gcn応札単価.Location = New System.Drawing.Point(725, 0)
        Me.gcn応札単価.Name = "gcn応札単価"
        Me.gcn応札単価.NegativeColor = System.Drawing.Color.Black
        Me.gcn応札単価.PopUpCalculator.AllowPopUp = false
        Me.gcn応札単価.Size = New System.Drawing.Size(89, 16)
        Me.gcn応札単価.Spin.AllowSpin = false
        Me.gcn応札単価.Spin.SpinOnKeys = false
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn応札単価.Style = CellStyle12
        Me.gcn応札単価.TabIndex = 7
        Me.gcn応札単価.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        '
        'gct区
        '
        Me.gct区.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct区.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct区.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct区.AutoConvert = false
        Me.gct区.DataField = "MITNYUSATU"
        Me.gct区.DropDown.AllowDrop = false
        Me.gct区.Location = New System.Drawing.Point(42, 0)
        Me.gct区.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct区.Name = "gct区"
        Me.gct区.ReadOnly = true
        Me.gct区.Selectable = False
        Me.gct区.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct区.Size = New System.Drawing.Size(48, 16)
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle13.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle13.DisabledForeColor = System.Drawing.Color.Black
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle13.ForeColor = System.Drawing.Color.Black
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct区.Style = CellStyle13
        Me.gct区.TabIndex = 1
        Me.gct区.TabStop = false
        Me.gct区.Value = "----*-E"
        '
        'gct食品名
        '
        Me.gct食品名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct食品名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct食品名.AutoConvert = false
        Me.gct食品名.DataField = "FODNAME"
        Me.gct食品名.DropDown.AllowDrop = false
        Me.gct食品名.Location = New System.Drawing.Point(90, 0)
        Me.gct食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct食品名.Name = "gct食品名"
        Me.gct食品名.ReadOnly = true
        Me.gct食品名.Selectable = False
        Me.gct食品名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品名.Size = New System.Drawing.Size(189, 16)
        CellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle14.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle14.DisabledForeColor = System.Drawing.Color.Black
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle14.ForeColor = System.Drawing.Color.Black
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名.Style = CellStyle14
        Me.gct食品名.TabIndex = 2
        Me.gct食品名.TabStop = false
        Me.gct食品名.Value = "----*----1----*----2----*----3"
        '
        'gct規格名
        '
        Me.gct規格名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct規格名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct規格名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct規格名.AutoConvert = false
        Me.gct規格名.DataField = "MITKIKMEI"
        Me.gct規格名.DropDown.AllowDrop = false
        Me.gct規格名.Location = New System.Drawing.Point(279, 0)
        Me.gct規格名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct規格名.Name = "gct規格名"
        Me.gct規格名.ReadOnly = true
        Me.gct規格名.Selectable = False
        Me.gct規格名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名.Size = New System.Drawing.Size(125, 16)
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle15.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle15.DisabledForeColor = System.Drawing.Color.Black
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle15.ForeColor = System.Drawing.Color.Black
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名.Style = CellStyle15
        Me.gct規格名.TabIndex = 3
        Me.gct規格名.TabStop = false
        Me.gct規格名.Value = "----*----1----*----2"
        '
        'gctメーカー
        '
        Me.gctメーカー.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctメーカー.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gctメーカー.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gctメーカー.AutoConvert = false
        Me.gctメーカー.DataField = "MITMAKER"
        Me.gctメーカー.DropDown.AllowDrop = false
        Me.gctメーカー.Location = New System.Drawing.Point(404, 0)
        Me.gctメーカー.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gctメーカー.Name = "gctメーカー"
        Me.gctメーカー.ReadOnly = true
        Me.gctメーカー.Selectable = False
        Me.gctメーカー.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctメーカー.Size = New System.Drawing.Size(189, 16)
        CellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle16.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle16.DisabledForeColor = System.Drawing.Color.Black
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle16.ForeColor = System.Drawing.Color.Black
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctメーカー.Style = CellStyle16
        Me.gctメーカー.TabIndex = 4
        Me.gctメーカー.TabStop = false
        Me.gctメーカー.Value = "----*----1----*----2----*----3"
        '
        'gct単位
        '
        Me.gct単位.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct単位.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct単位.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct単位.AutoConvert = false
        Me.gct単位.DataField = "MITKIKTANIMEI"
        Me.gct単位.DropDown.AllowDrop = false
        Me.gct単位.Location = New System.Drawing.Point(682, 0)
        Me.gct単位.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct単位.Name = "gct単位"
        Me.gct単位.ReadOnly = true
        Me.gct単位.Selectable = False
        Me.gct単位.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct単位.Size = New System.Drawing.Size(43, 16)
        CellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle17.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        CellStyle17.DisabledForeColor = System.Drawing.Color.Black
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle17.ForeColor = System.Drawing.Color.Black
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位.Style = CellStyle17
        Me.gct単位.TabIndex = 6
        Me.gct単位.TabStop = false
        Me.gct単位.Value = "----*E"
        '
        'gct備考
        '
        Me.gct備考.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct備考.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct備考.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gct備考.AutoConvert = false
        Me.gct備考.DataField = "KAIBIKO"
        Me.gct備考.DropDown.AllowDrop = false
        Me.gct備考.HighlightText = true
        Me.gct備考.Location = New System.Drawing.Point(814, 0)
        Me.gct備考.MaxLength = 40
        Me.gct備考.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct備考.Name = "gct備考"
        Me.gct備考.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct備考.Size = New System.Drawing.Size(248, 16)
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        CellStyle18.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct備考.Style = CellStyle18
        Me.gct備考.TabIndex = 8
        Me.gct備考.Value = "----*----1----*----2----*----3----*----4"
        '
        'SKYNY030T0
        '
        CellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        Border10.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Inset, System.Drawing.Color.White)
        CellStyle19.Border = Border10
        CellStyle19.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle19.DisabledForeColor = System.Drawing.Color.White
        CellStyle19.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle19.EditingForeColor = System.Drawing.Color.White
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        CellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle19.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle19.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle19.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle19.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle19.MouseOverForeColor = System.Drawing.Color.White
        CellStyle19.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle19.SelectionForeColor = System.Drawing.Color.White
        CellStyle19.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AdjustCharacterDistance
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle19.TextAngle = 0!
        CellStyle19.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Auto
        CellStyle19.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle19.TextIndent = 0
        CellStyle19.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle19.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle19.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle19
        CellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        Border11.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Inset, System.Drawing.Color.White)
        CellStyle20.Border = Border11
        CellStyle20.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle20.DisabledForeColor = System.Drawing.Color.White
        CellStyle20.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle20.EditingForeColor = System.Drawing.Color.White
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        CellStyle20.ForeColor = System.Drawing.Color.White
        CellStyle20.Format = ""
        CellStyle20.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle20.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle20.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle20.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle20.MouseOverForeColor = System.Drawing.Color.White
        CellStyle20.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle20.SelectionForeColor = System.Drawing.Color.White
        CellStyle20.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AdjustCharacterDistance
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle20.TextAngle = 0!
        CellStyle20.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Auto
        CellStyle20.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle20.TextIndent = 0
        CellStyle20.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle20.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle20.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle20
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        Border12.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Inset, System.Drawing.Color.White)
        CellStyle21.Border = Border12
        CellStyle21.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle21.DisabledForeColor = System.Drawing.Color.White
        CellStyle21.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle21.EditingForeColor = System.Drawing.Color.White
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        CellStyle21.ForeColor = System.Drawing.Color.White
        CellStyle21.Format = ""
        CellStyle21.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle21.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle21.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle21.Margin = New System.Windows.Forms.Padding(0)
        CellStyle21.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle21.MouseOverForeColor = System.Drawing.Color.White
        CellStyle21.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle21.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle21.SelectionForeColor = System.Drawing.Color.White
        CellStyle21.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AdjustCharacterDistance
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle21.TextAngle = 0!
        CellStyle21.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Auto
        CellStyle21.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle21.TextIndent = 0
        CellStyle21.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle21.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle21.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle21
        CellStyle22.BackColor = System.Drawing.Color.White
        CellStyle22.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing,System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        Border13.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Inset, System.Drawing.Color.FromArgb(CType(CType(102,Byte),Integer), CType(CType(153,Byte),Integer), CType(CType(102,Byte),Integer)))
        CellStyle22.Border = Border13
        CellStyle22.DisabledBackColor = System.Drawing.Color.White
        CellStyle22.DisabledForeColor = System.Drawing.Color.Black
        CellStyle22.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing,System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        CellStyle22.EditingBackColor = System.Drawing.Color.White
        CellStyle22.EditingForeColor = System.Drawing.Color.Black
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        CellStyle22.ForeColor = System.Drawing.Color.Black
        CellStyle22.Format = ""
        CellStyle22.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Forward
        CellStyle22.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
        CellStyle22.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle22.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle22.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle22.Margin = New System.Windows.Forms.Padding(0)
        CellStyle22.MouseOverBackColor = System.Drawing.Color.White
        CellStyle22.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle22.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing,System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        CellStyle22.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle22.Padding = New System.Windows.Forms.Padding(0)
        CellStyle22.PatternColor = System.Drawing.Color.Black
        CellStyle22.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle22.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle22.SelectionForeColor = System.Drawing.Color.Black
        CellStyle22.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing,System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Forward)
        CellStyle22.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AdjustCharacterDistance
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle22.TextAngle = 0!
        CellStyle22.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Auto
        CellStyle22.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle22.TextIndent = 0
        CellStyle22.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle22.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle22.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle22
        Me.Height = 33
        CellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        Border14.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Inset, System.Drawing.Color.White)
        CellStyle23.Border = Border14
        CellStyle23.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle23.DisabledForeColor = System.Drawing.Color.White
        CellStyle23.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle23.EditingForeColor = System.Drawing.Color.White
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        CellStyle23.ForeColor = System.Drawing.Color.White
        CellStyle23.Format = ""
        CellStyle23.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle23.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle23.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle23.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Auto
        CellStyle23.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle23.MouseOverForeColor = System.Drawing.Color.White
        CellStyle23.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(51,Byte),Integer))
        CellStyle23.SelectionForeColor = System.Drawing.Color.White
        CellStyle23.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.AdjustCharacterDistance
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle23.TextAngle = 0!
        CellStyle23.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Auto
        CellStyle23.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle23.TextIndent = 0
        CellStyle23.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle23.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle23.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle23
        Me.Width = 1062

End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents gcn番号 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc区 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcメーカー As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc数量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単位 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc応札単価 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc備考 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn数量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn応札単価 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct区 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct食品名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct規格名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctメーカー As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct単位 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct備考 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc番号 As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.ComponentModel.ToolboxItem(True)>
Partial Class SKYX110T0
    Inherits GrapeCity.Win.MultiRow.Template

    'Template は、コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Windows コンポーネント デザイナーで必要です。
    'Windows コンポーネント デザイナーを使用して変更できます。  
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
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField2 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberSignDisplayField1 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DateYearDisplayField1 As GrapeCity.Win.MultiRow.InputMan.DateYearDisplayField = New GrapeCity.Win.MultiRow.InputMan.DateYearDisplayField()
        Dim DateLiteralDisplayField1 As GrapeCity.Win.MultiRow.InputMan.DateLiteralDisplayField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralDisplayField()
        Dim DateMonthDisplayField1 As GrapeCity.Win.MultiRow.InputMan.DateMonthDisplayField = New GrapeCity.Win.MultiRow.InputMan.DateMonthDisplayField()
        Dim DateLiteralDisplayField2 As GrapeCity.Win.MultiRow.InputMan.DateLiteralDisplayField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralDisplayField()
        Dim DateDayDisplayField1 As GrapeCity.Win.MultiRow.InputMan.DateDayDisplayField = New GrapeCity.Win.MultiRow.InputMan.DateDayDisplayField()
        Dim DateYearField1 As GrapeCity.Win.MultiRow.InputMan.DateYearField = New GrapeCity.Win.MultiRow.InputMan.DateYearField()
        Dim DateLiteralField1 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.MultiRow.InputMan.DateMonthField = New GrapeCity.Win.MultiRow.InputMan.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.MultiRow.InputMan.DateDayField = New GrapeCity.Win.MultiRow.InputMan.DateDayField()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim NumberIntegerPartDisplayField7 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField3 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField3 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc食品CD = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc入札区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格容量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc入数 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単価 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc業者CD = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc業者名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc有効期限 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc産地区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc産地 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcメーカー名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc摘要 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn規格容量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn単価 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct入札区分名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct規格名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct産地 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn入数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct業者名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcd有効期限 = New GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell(False)
        Me.gcn産地区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gctメーカー名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct摘要 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn業者CD = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn入札区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn一個容量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn規格容量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn単価)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct入札区分名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct規格名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct産地)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品コード)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn入数)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct業者名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcd有効期限)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn産地区分)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctメーカー名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct摘要)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn業者CD)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn入札区分)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn一個容量)
        Me.Row.Height = 19
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 1535
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品CD)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc入札区分)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格容量)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc入数)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単価)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc業者CD)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc業者名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc有効期限)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc産地区分)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc産地)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcメーカー名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc摘要)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 28
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 1535
        '
        'chc食品CD
        '
        Me.chc食品CD.Enabled = False
        CType(Me.chc食品CD, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品CD.Location = New System.Drawing.Point(59, 0)
        Me.chc食品CD.Name = "chc食品CD"
        Me.chc食品CD.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品CD.Size = New System.Drawing.Size(55, 28)
        Me.chc食品CD.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品CD.Style = CellStyle1
        Me.chc食品CD.TabIndex = 1
        Me.chc食品CD.TabStop = False
        CType(Me.chc食品CD, GrapeCity.Win.MultiRow.HeaderCell).Value = "食品ＣＤ"
        '
        'chc入札区分
        '
        Me.chc入札区分.Enabled = False
        CType(Me.chc入札区分, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc入札区分.Location = New System.Drawing.Point(0, 0)
        Me.chc入札区分.Name = "chc入札区分"
        Me.chc入札区分.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc入札区分.Size = New System.Drawing.Size(59, 28)
        Me.chc入札区分.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle2.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc入札区分.Style = CellStyle2
        Me.chc入札区分.TabIndex = 0
        Me.chc入札区分.TabStop = False
        CType(Me.chc入札区分, GrapeCity.Win.MultiRow.HeaderCell).Value = "入札" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "区分"
        '
        'chc食品名
        '
        Me.chc食品名.Enabled = False
        CType(Me.chc食品名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(114, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品名.Size = New System.Drawing.Size(186, 28)
        Me.chc食品名.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle3
        Me.chc食品名.TabIndex = 2
        Me.chc食品名.TabStop = False
        CType(Me.chc食品名, GrapeCity.Win.MultiRow.HeaderCell).Value = "食品名"
        '
        'chc規格容量
        '
        Me.chc規格容量.Enabled = False
        CType(Me.chc規格容量, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格容量.Location = New System.Drawing.Point(300, 0)
        Me.chc規格容量.Name = "chc規格容量"
        Me.chc規格容量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格容量.Size = New System.Drawing.Size(64, 28)
        Me.chc規格容量.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格容量.Style = CellStyle4
        Me.chc規格容量.TabIndex = 3
        Me.chc規格容量.TabStop = False
        CType(Me.chc規格容量, GrapeCity.Win.MultiRow.HeaderCell).Value = "規格容量"
        '
        'chc入数
        '
        Me.chc入数.Enabled = False
        CType(Me.chc入数, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc入数.Location = New System.Drawing.Point(364, 0)
        Me.chc入数.Name = "chc入数"
        Me.chc入数.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc入数.Size = New System.Drawing.Size(33, 28)
        Me.chc入数.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc入数.Style = CellStyle5
        Me.chc入数.TabIndex = 4
        Me.chc入数.TabStop = False
        CType(Me.chc入数, GrapeCity.Win.MultiRow.HeaderCell).Value = "入数"
        '
        'chc規格名
        '
        Me.chc規格名.Enabled = False
        CType(Me.chc規格名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格名.Location = New System.Drawing.Point(397, 0)
        Me.chc規格名.Name = "chc規格名"
        Me.chc規格名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格名.Size = New System.Drawing.Size(118, 28)
        Me.chc規格名.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名.Style = CellStyle6
        Me.chc規格名.TabIndex = 5
        Me.chc規格名.TabStop = False
        CType(Me.chc規格名, GrapeCity.Win.MultiRow.HeaderCell).Value = "規格名"
        '
        'chc単価
        '
        Me.chc単価.Enabled = False
        CType(Me.chc単価, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単価.Location = New System.Drawing.Point(515, 0)
        Me.chc単価.Name = "chc単価"
        Me.chc単価.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc単価.Size = New System.Drawing.Size(65, 28)
        Me.chc単価.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単価.Style = CellStyle7
        Me.chc単価.TabIndex = 6
        Me.chc単価.TabStop = False
        CType(Me.chc単価, GrapeCity.Win.MultiRow.HeaderCell).Value = "単価"
        '
        'chc業者CD
        '
        Me.chc業者CD.Enabled = False
        CType(Me.chc業者CD, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc業者CD.Location = New System.Drawing.Point(580, 0)
        Me.chc業者CD.Name = "chc業者CD"
        Me.chc業者CD.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc業者CD.Size = New System.Drawing.Size(48, 28)
        Me.chc業者CD.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc業者CD.Style = CellStyle8
        Me.chc業者CD.TabIndex = 7
        Me.chc業者CD.TabStop = False
        CType(Me.chc業者CD, GrapeCity.Win.MultiRow.HeaderCell).Value = "業者CD"
        '
        'chc業者名
        '
        Me.chc業者名.Enabled = False
        CType(Me.chc業者名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc業者名.Location = New System.Drawing.Point(628, 0)
        Me.chc業者名.Name = "chc業者名"
        Me.chc業者名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc業者名.Size = New System.Drawing.Size(95, 28)
        Me.chc業者名.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc業者名.Style = CellStyle9
        Me.chc業者名.TabIndex = 8
        Me.chc業者名.TabStop = False
        CType(Me.chc業者名, GrapeCity.Win.MultiRow.HeaderCell).Value = "業者名"
        '
        'chc有効期限
        '
        Me.chc有効期限.Enabled = False
        CType(Me.chc有効期限, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc有効期限.Location = New System.Drawing.Point(723, 0)
        Me.chc有効期限.Name = "chc有効期限"
        Me.chc有効期限.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc有効期限.Size = New System.Drawing.Size(69, 28)
        Me.chc有効期限.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc有効期限.Style = CellStyle10
        Me.chc有効期限.TabIndex = 9
        Me.chc有効期限.TabStop = False
        CType(Me.chc有効期限, GrapeCity.Win.MultiRow.HeaderCell).Value = "有効期限"
        '
        'chc産地区分
        '
        Me.chc産地区分.Enabled = False
        CType(Me.chc産地区分, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc産地区分.Location = New System.Drawing.Point(792, 0)
        Me.chc産地区分.Name = "chc産地区分"
        Me.chc産地区分.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc産地区分.Size = New System.Drawing.Size(63, 28)
        Me.chc産地区分.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc産地区分.Style = CellStyle11
        Me.chc産地区分.TabIndex = 10
        Me.chc産地区分.TabStop = False
        CType(Me.chc産地区分, GrapeCity.Win.MultiRow.HeaderCell).Value = "産地区分"
        '
        'chc産地
        '
        Me.chc産地.Enabled = False
        CType(Me.chc産地, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc産地.Location = New System.Drawing.Point(855, 0)
        Me.chc産地.Name = "chc産地"
        Me.chc産地.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc産地.Size = New System.Drawing.Size(189, 28)
        Me.chc産地.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc産地.Style = CellStyle12
        Me.chc産地.TabIndex = 11
        Me.chc産地.TabStop = False
        CType(Me.chc産地, GrapeCity.Win.MultiRow.HeaderCell).Value = "産地"
        '
        'chcメーカー名
        '
        Me.chcメーカー名.Enabled = False
        CType(Me.chcメーカー名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcメーカー名.Location = New System.Drawing.Point(1044, 0)
        Me.chcメーカー名.Name = "chcメーカー名"
        Me.chcメーカー名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcメーカー名.Size = New System.Drawing.Size(187, 28)
        Me.chcメーカー名.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcメーカー名.Style = CellStyle13
        Me.chcメーカー名.TabIndex = 12
        Me.chcメーカー名.TabStop = False
        CType(Me.chcメーカー名, GrapeCity.Win.MultiRow.HeaderCell).Value = "メーカー名"
        '
        'chc摘要
        '
        Me.chc摘要.Enabled = False
        CType(Me.chc摘要, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc摘要.Location = New System.Drawing.Point(1231, 0)
        Me.chc摘要.Name = "chc摘要"
        Me.chc摘要.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc摘要.Size = New System.Drawing.Size(304, 28)
        Me.chc摘要.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc摘要.Style = CellStyle14
        Me.chc摘要.TabIndex = 13
        Me.chc摘要.TabStop = False
        CType(Me.chc摘要, GrapeCity.Win.MultiRow.HeaderCell).Value = "摘要"
        '
        'gcn規格容量
        '
        Me.gcn規格容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn規格容量.DataField = "NTANYORYO"
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {3, 0}
        NumberDecimalPartDisplayField1.MaxDigits = 1
        NumberDecimalPartDisplayField1.MinDigits = 1
        Me.gcn規格容量.DisplayFields.Add(NumberIntegerPartDisplayField1)
        Me.gcn規格容量.DisplayFields.Add(NumberDecimalSeparatorDisplayField1)
        Me.gcn規格容量.DisplayFields.Add(NumberDecimalPartDisplayField1)
        Me.gcn規格容量.DropDown.AllowDrop = False
        Me.gcn規格容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcn規格容量.Fields.DecimalPart.MinDigits = 1
        Me.gcn規格容量.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcn規格容量.Fields.IntegerPart.MaxDigits = 6
        Me.gcn規格容量.Fields.IntegerPart.MinDigits = 1
        Me.gcn規格容量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn規格容量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn規格容量.HighlightText = True
        Me.gcn規格容量.Location = New System.Drawing.Point(300, 0)
        Me.gcn規格容量.Name = "gcn規格容量"
        Me.gcn規格容量.NegativeColor = System.Drawing.Color.Black
        Me.gcn規格容量.PopUpCalculator.AllowPopUp = False
        Me.gcn規格容量.ReadOnly = True
        Me.gcn規格容量.Selectable = False
        Me.gcn規格容量.Size = New System.Drawing.Size(64, 19)
        Me.gcn規格容量.Spin.AllowSpin = False
        Me.gcn規格容量.Spin.SpinOnKeys = False
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle15.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle15.DisabledForeColor = System.Drawing.Color.Black
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.ForeColor = System.Drawing.Color.Black
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn規格容量.Style = CellStyle15
        Me.gcn規格容量.TabIndex = 3
        Me.gcn規格容量.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn規格容量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn単価
        '
        Me.gcn単価.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn単価.AlternateText.DisplayZero.Text = " "
        Me.gcn単価.AlternateText.Zero.Text = " "
        Me.gcn単価.DataField = "NTANTANKA"
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberDecimalPartDisplayField2.MaxDigits = 2
        NumberDecimalPartDisplayField2.MinDigits = 2
        Me.gcn単価.DisplayFields.Add(NumberIntegerPartDisplayField2)
        Me.gcn単価.DisplayFields.Add(NumberDecimalSeparatorDisplayField2)
        Me.gcn単価.DisplayFields.Add(NumberDecimalPartDisplayField2)
        Me.gcn単価.DropDown.AllowDrop = False
        Me.gcn単価.Fields.DecimalPart.MaxDigits = 2
        Me.gcn単価.Fields.DecimalPart.MinDigits = 2
        Me.gcn単価.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn単価.Fields.IntegerPart.MaxDigits = 7
        Me.gcn単価.Fields.IntegerPart.MinDigits = 1
        Me.gcn単価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn単価.HighlightText = True
        Me.gcn単価.Location = New System.Drawing.Point(515, 0)
        Me.gcn単価.Name = "gcn単価"
        Me.gcn単価.NegativeColor = System.Drawing.Color.Black
        Me.gcn単価.PopUpCalculator.AllowPopUp = False
        Me.gcn単価.Size = New System.Drawing.Size(65, 19)
        Me.gcn単価.Spin.AllowSpin = False
        Me.gcn単価.Spin.SpinOnKeys = False
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn単価.Style = CellStyle16
        Me.gcn単価.TabIndex = 6
        Me.gcn単価.Value = New Decimal(New Integer() {123456789, 0, 0, 131072})
        Me.gcn単価.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct入札区分名
        '
        Me.gct入札区分名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct入札区分名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct入札区分名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct入札区分名.AutoConvert = False
        Me.gct入札区分名.DataField = "HOUNAME"
        Me.gct入札区分名.DropDown.AllowDrop = False
        Me.gct入札区分名.Location = New System.Drawing.Point(0, 0)
        Me.gct入札区分名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct入札区分名.Name = "gct入札区分名"
        Me.gct入札区分名.ReadOnly = True
        Me.gct入札区分名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct入札区分名.Size = New System.Drawing.Size(59, 19)
        CellStyle17.DisabledForeColor = System.Drawing.Color.Black
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.ForeColor = System.Drawing.Color.Black
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct入札区分名.Style = CellStyle17
        Me.gct入札区分名.TabIndex = 0
        Me.gct入札区分名.Value = "----*-E"
        '
        'gct食品名
        '
        Me.gct食品名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名.AutoConvert = False
        Me.gct食品名.DataField = "FODNAME"
        Me.gct食品名.DropDown.AllowDrop = False
        Me.gct食品名.Location = New System.Drawing.Point(114, 0)
        Me.gct食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品名.Name = "gct食品名"
        Me.gct食品名.ReadOnly = True
        Me.gct食品名.Selectable = False
        Me.gct食品名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品名.Size = New System.Drawing.Size(186, 19)
        CellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle18.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle18.DisabledForeColor = System.Drawing.Color.Black
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.ForeColor = System.Drawing.Color.Black
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名.Style = CellStyle18
        Me.gct食品名.TabIndex = 2
        Me.gct食品名.TabStop = False
        Me.gct食品名.Value = "----*----1----*----2----*----3"
        '
        'gct規格名
        '
        Me.gct規格名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct規格名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名.AutoConvert = False
        Me.gct規格名.DataField = "KIKMEISO"
        Me.gct規格名.DropDown.AllowDrop = False
        Me.gct規格名.Location = New System.Drawing.Point(397, 0)
        Me.gct規格名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct規格名.Name = "gct規格名"
        Me.gct規格名.ReadOnly = True
        Me.gct規格名.Selectable = False
        Me.gct規格名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名.Size = New System.Drawing.Size(118, 19)
        CellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle19.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle19.DisabledForeColor = System.Drawing.Color.Black
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.ForeColor = System.Drawing.Color.Black
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名.Style = CellStyle19
        Me.gct規格名.TabIndex = 5
        Me.gct規格名.TabStop = False
        Me.gct規格名.Value = "----*----1----*----2"
        '
        'gct産地
        '
        Me.gct産地.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct産地.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct産地.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct産地.AutoConvert = False
        Me.gct産地.DataField = "NTANSANTI"
        Me.gct産地.DropDown.AllowDrop = False
        Me.gct産地.Location = New System.Drawing.Point(855, 0)
        Me.gct産地.MaxLength = 30
        Me.gct産地.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct産地.Name = "gct産地"
        Me.gct産地.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct産地.Size = New System.Drawing.Size(189, 19)
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct産地.Style = CellStyle20
        Me.gct産地.TabIndex = 11
        Me.gct産地.Value = "----*----1----*----2----*----3"
        '
        'gct食品コード
        '
        Me.gct食品コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoConvert = False
        Me.gct食品コード.DataField = "NTANFCODE"
        Me.gct食品コード.DropDown.AllowDrop = False
        Me.gct食品コード.Location = New System.Drawing.Point(59, 0)
        Me.gct食品コード.MaxLength = 7
        Me.gct食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品コード.Name = "gct食品コード"
        Me.gct食品コード.ReadOnly = True
        Me.gct食品コード.Selectable = False
        Me.gct食品コード.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品コード.Size = New System.Drawing.Size(55, 19)
        CellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle21.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle21.DisabledForeColor = System.Drawing.Color.Black
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.ForeColor = System.Drawing.Color.Black
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品コード.Style = CellStyle21
        Me.gct食品コード.TabIndex = 1
        Me.gct食品コード.Value = "----*-E"
        '
        'gcn入数
        '
        Me.gcn入数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn入数.DataField = "KIKIRISU"
        NumberIntegerPartDisplayField3.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField3.MinDigits = 0
        Me.gcn入数.DisplayFields.Add(NumberSignDisplayField1)
        Me.gcn入数.DisplayFields.Add(NumberIntegerPartDisplayField3)
        Me.gcn入数.DropDown.AllowDrop = False
        Me.gcn入数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn入数.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn入数.Fields.IntegerPart.MaxDigits = 4
        Me.gcn入数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn入数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn入数.HighlightText = True
        Me.gcn入数.Location = New System.Drawing.Point(364, 0)
        Me.gcn入数.Name = "gcn入数"
        Me.gcn入数.NegativeColor = System.Drawing.Color.Black
        Me.gcn入数.PopUpCalculator.AllowPopUp = False
        Me.gcn入数.ReadOnly = True
        Me.gcn入数.Selectable = False
        Me.gcn入数.Size = New System.Drawing.Size(33, 19)
        Me.gcn入数.Spin.AllowSpin = False
        Me.gcn入数.Spin.SpinOnKeys = False
        CellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle22.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle22.DisabledForeColor = System.Drawing.Color.Black
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.ForeColor = System.Drawing.Color.Black
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn入数.Style = CellStyle22
        Me.gcn入数.TabIndex = 4
        Me.gcn入数.TabStop = False
        Me.gcn入数.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn入数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct業者名
        '
        Me.gct業者名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct業者名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct業者名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct業者名.AutoConvert = False
        Me.gct業者名.DataField = "NTANGNAME"
        Me.gct業者名.DropDown.AllowDrop = False
        Me.gct業者名.Location = New System.Drawing.Point(628, 0)
        Me.gct業者名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct業者名.Name = "gct業者名"
        Me.gct業者名.ReadOnly = True
        Me.gct業者名.Selectable = False
        Me.gct業者名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct業者名.Size = New System.Drawing.Size(95, 19)
        CellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle23.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle23.DisabledForeColor = System.Drawing.Color.Black
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.ForeColor = System.Drawing.Color.Black
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct業者名.Style = CellStyle23
        Me.gct業者名.TabIndex = 8
        Me.gct業者名.TabStop = False
        Me.gct業者名.Value = "----*----1----E"
        '
        'gcd有効期限
        '
        Me.gcd有効期限.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcd有効期限.DataField = "NTANYUKO"
        DateYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "/"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "/"
        DateDayDisplayField1.ShowLeadingZero = True
        Me.gcd有効期限.DisplayFields.Add(DateYearDisplayField1)
        Me.gcd有効期限.DisplayFields.Add(DateLiteralDisplayField1)
        Me.gcd有効期限.DisplayFields.Add(DateMonthDisplayField1)
        Me.gcd有効期限.DisplayFields.Add(DateLiteralDisplayField2)
        Me.gcd有効期限.DisplayFields.Add(DateDayDisplayField1)
        Me.gcd有効期限.DropDown.AllowDrop = False
        Me.gcd有効期限.DropDownPicker.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateYearField1.TwoDigitYearMax = 2049
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.gcd有効期限.Fields.Add(DateYearField1)
        Me.gcd有効期限.Fields.Add(DateLiteralField1)
        Me.gcd有効期限.Fields.Add(DateMonthField1)
        Me.gcd有効期限.Fields.Add(DateLiteralField2)
        Me.gcd有効期限.Fields.Add(DateDayField1)
        Me.gcd有効期限.Location = New System.Drawing.Point(723, -2)
        Me.gcd有効期限.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CurrentSection
        Me.gcd有効期限.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd有効期限.Name = "gcd有効期限"
        Me.gcd有効期限.Size = New System.Drawing.Size(69, 21)
        Me.gcd有効期限.Spin.AllowSpin = False
        Me.gcd有効期限.Spin.SpinOnKeys = False
        Me.gcd有効期限.Spin.SpinOnWheel = False
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcd有効期限.Style = CellStyle24
        Me.gcd有効期限.TabIndex = 9
        '
        'gcn産地区分
        '
        Me.gcn産地区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn産地区分.AlternateText.DisplayZero.Text = " "
        Me.gcn産地区分.AlternateText.Zero.Text = " "
        Me.gcn産地区分.DataField = "NTANYOBI1"
        NumberIntegerPartDisplayField4.GroupSizes = New Integer(0) {}
        Me.gcn産地区分.DisplayFields.Add(NumberIntegerPartDisplayField4)
        Me.gcn産地区分.DropDown.AllowDrop = False
        Me.gcn産地区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn産地区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn産地区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn産地区分.Fields.IntegerPart.MinDigits = 1
        Me.gcn産地区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn産地区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn産地区分.HighlightText = True
        Me.gcn産地区分.Location = New System.Drawing.Point(792, 0)
        Me.gcn産地区分.Name = "gcn産地区分"
        Me.gcn産地区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn産地区分.PopUpCalculator.AllowPopUp = False
        Me.gcn産地区分.Size = New System.Drawing.Size(63, 19)
        Me.gcn産地区分.Spin.AllowSpin = False
        Me.gcn産地区分.Spin.SpinOnKeys = False
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn産地区分.Style = CellStyle25
        Me.gcn産地区分.TabIndex = 10
        Me.gcn産地区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn産地区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gctメーカー名
        '
        Me.gctメーカー名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctメーカー名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctメーカー名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctメーカー名.AutoConvert = False
        Me.gctメーカー名.DataField = "NTANMAKER"
        Me.gctメーカー名.DropDown.AllowDrop = False
        Me.gctメーカー名.Location = New System.Drawing.Point(1044, 0)
        Me.gctメーカー名.MaxLength = 30
        Me.gctメーカー名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctメーカー名.Name = "gctメーカー名"
        Me.gctメーカー名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctメーカー名.Size = New System.Drawing.Size(187, 19)
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctメーカー名.Style = CellStyle26
        Me.gctメーカー名.TabIndex = 12
        Me.gctメーカー名.Value = "----*----1----*----2----*----3"
        '
        'gct摘要
        '
        Me.gct摘要.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct摘要.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct摘要.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct摘要.AutoConvert = False
        Me.gct摘要.DataField = "NTANTEKIYO"
        Me.gct摘要.DropDown.AllowDrop = False
        Me.gct摘要.Location = New System.Drawing.Point(1231, 0)
        Me.gct摘要.MaxLength = 50
        Me.gct摘要.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct摘要.Name = "gct摘要"
        Me.gct摘要.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct摘要.Size = New System.Drawing.Size(304, 19)
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct摘要.Style = CellStyle27
        Me.gct摘要.TabIndex = 13
        Me.gct摘要.Value = "----*----1----*----2----*----3----*----4----*----5"
        '
        'gcn業者CD
        '
        Me.gcn業者CD.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn業者CD.AlternateText.DisplayZero.Text = " "
        Me.gcn業者CD.AlternateText.Zero.Text = " "
        Me.gcn業者CD.DataField = "NTANGCODE"
        NumberIntegerPartDisplayField5.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField5.MinDigits = 7
        Me.gcn業者CD.DisplayFields.Add(NumberIntegerPartDisplayField5)
        Me.gcn業者CD.DropDown.AllowDrop = False
        Me.gcn業者CD.Fields.DecimalPart.MaxDigits = 0
        Me.gcn業者CD.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn業者CD.Fields.IntegerPart.MaxDigits = 7
        Me.gcn業者CD.Fields.IntegerPart.MinDigits = 7
        Me.gcn業者CD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn業者CD.HighlightText = True
        Me.gcn業者CD.Location = New System.Drawing.Point(580, 0)
        Me.gcn業者CD.Name = "gcn業者CD"
        Me.gcn業者CD.NegativeColor = System.Drawing.Color.Black
        Me.gcn業者CD.PopUpCalculator.AllowPopUp = False
        Me.gcn業者CD.Size = New System.Drawing.Size(48, 19)
        Me.gcn業者CD.Spin.AllowSpin = False
        Me.gcn業者CD.Spin.SpinOnKeys = False
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn業者CD.Style = CellStyle28
        Me.gcn業者CD.TabIndex = 7
        Me.gcn業者CD.Value = New Decimal(New Integer() {1234567, 0, 0, 0})
        Me.gcn業者CD.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn入札区分
        '
        Me.gcn入札区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn入札区分.AlternateText.DisplayZero.Text = " "
        Me.gcn入札区分.AlternateText.Zero.Text = " "
        Me.gcn入札区分.DataField = "NTANNYUSATU"
        NumberIntegerPartDisplayField6.GroupSizes = New Integer(0) {}
        Me.gcn入札区分.DisplayFields.Add(NumberIntegerPartDisplayField6)
        Me.gcn入札区分.DropDown.AllowDrop = False
        Me.gcn入札区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn入札区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn入札区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn入札区分.Fields.IntegerPart.MinDigits = 1
        Me.gcn入札区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn入札区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn入札区分.HighlightText = True
        Me.gcn入札区分.Location = New System.Drawing.Point(29, 0)
        Me.gcn入札区分.Name = "gcn入札区分"
        Me.gcn入札区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn入札区分.PopUpCalculator.AllowPopUp = False
        Me.gcn入札区分.Size = New System.Drawing.Size(30, 19)
        Me.gcn入札区分.Spin.AllowSpin = False
        Me.gcn入札区分.Spin.SpinOnKeys = False
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn入札区分.Style = CellStyle29
        Me.gcn入札区分.TabIndex = 14
        Me.gcn入札区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn入札区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.gcn入札区分.Visible = False
        '
        'gcn一個容量
        '
        Me.gcn一個容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn一個容量.DataField = "NTANIKOYORYO"
        NumberIntegerPartDisplayField7.GroupSizes = New Integer() {3, 0}
        NumberDecimalPartDisplayField3.MaxDigits = 1
        NumberDecimalPartDisplayField3.MinDigits = 1
        Me.gcn一個容量.DisplayFields.Add(NumberIntegerPartDisplayField7)
        Me.gcn一個容量.DisplayFields.Add(NumberDecimalSeparatorDisplayField3)
        Me.gcn一個容量.DisplayFields.Add(NumberDecimalPartDisplayField3)
        Me.gcn一個容量.DropDown.AllowDrop = False
        Me.gcn一個容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcn一個容量.Fields.DecimalPart.MinDigits = 1
        Me.gcn一個容量.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcn一個容量.Fields.IntegerPart.MaxDigits = 6
        Me.gcn一個容量.Fields.IntegerPart.MinDigits = 1
        Me.gcn一個容量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn一個容量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn一個容量.HighlightText = True
        Me.gcn一個容量.Location = New System.Drawing.Point(300, 0)
        Me.gcn一個容量.Name = "gcn一個容量"
        Me.gcn一個容量.NegativeColor = System.Drawing.Color.Black
        Me.gcn一個容量.PopUpCalculator.AllowPopUp = False
        Me.gcn一個容量.ReadOnly = True
        Me.gcn一個容量.Selectable = False
        Me.gcn一個容量.Size = New System.Drawing.Size(27, 19)
        Me.gcn一個容量.Spin.AllowSpin = False
        Me.gcn一個容量.Spin.SpinOnKeys = False
        CellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle30.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle30.DisabledForeColor = System.Drawing.Color.Black
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle30.ForeColor = System.Drawing.Color.Black
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn一個容量.Style = CellStyle30
        Me.gcn一個容量.TabIndex = 15
        Me.gcn一個容量.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn一個容量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.gcn一個容量.Visible = False
        '
        'SKYX110T0
        '
        CellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle31.Border = Border1
        CellStyle31.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle31.DisabledForeColor = System.Drawing.Color.White
        CellStyle31.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle31.EditingForeColor = System.Drawing.Color.White
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle31.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle31.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle31.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle31.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle31.MouseOverForeColor = System.Drawing.Color.White
        CellStyle31.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle31.SelectionForeColor = System.Drawing.Color.White
        CellStyle31.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowLeft
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle31.TextAngle = 0.0!
        CellStyle31.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Shadow
        CellStyle31.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle31.TextIndent = 0
        CellStyle31.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle31.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle31.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle31
        CellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle32.Border = Border2
        CellStyle32.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle32.DisabledForeColor = System.Drawing.Color.White
        CellStyle32.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle32.EditingForeColor = System.Drawing.Color.White
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle32.ForeColor = System.Drawing.Color.White
        CellStyle32.Format = ""
        CellStyle32.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle32.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle32.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle32.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle32.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle32.MouseOverForeColor = System.Drawing.Color.White
        CellStyle32.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle32.SelectionForeColor = System.Drawing.Color.White
        CellStyle32.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowLeft
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle32.TextAngle = 0.0!
        CellStyle32.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Shadow
        CellStyle32.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle32.TextIndent = 0
        CellStyle32.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle32.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle32.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle32
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle33.Border = Border3
        CellStyle33.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle33.DisabledForeColor = System.Drawing.Color.White
        CellStyle33.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle33.EditingForeColor = System.Drawing.Color.White
        CellStyle33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle33.ForeColor = System.Drawing.Color.White
        CellStyle33.Format = ""
        CellStyle33.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle33.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle33.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle33.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle33.Margin = New System.Windows.Forms.Padding(0)
        CellStyle33.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle33.MouseOverForeColor = System.Drawing.Color.White
        CellStyle33.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle33.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle33.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle33.SelectionForeColor = System.Drawing.Color.White
        CellStyle33.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowLeft
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle33.TextAngle = 0.0!
        CellStyle33.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Shadow
        CellStyle33.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle33.TextIndent = 0
        CellStyle33.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle33.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle33.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle33
        CellStyle34.BackColor = System.Drawing.Color.White
        CellStyle34.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle34.Border = Border4
        CellStyle34.DisabledBackColor = System.Drawing.Color.White
        CellStyle34.DisabledForeColor = System.Drawing.Color.Black
        CellStyle34.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        CellStyle34.EditingBackColor = System.Drawing.Color.White
        CellStyle34.EditingForeColor = System.Drawing.Color.Black
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle34.ForeColor = System.Drawing.Color.Black
        CellStyle34.Format = ""
        CellStyle34.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal
        CellStyle34.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
        CellStyle34.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle34.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle34.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle34.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle34.Margin = New System.Windows.Forms.Padding(0)
        CellStyle34.MouseOverBackColor = System.Drawing.Color.White
        CellStyle34.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle34.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        CellStyle34.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle34.Padding = New System.Windows.Forms.Padding(0)
        CellStyle34.PatternColor = System.Drawing.Color.Black
        CellStyle34.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle34.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle34.SelectionForeColor = System.Drawing.Color.Black
        CellStyle34.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.BackwardDiagonal)
        CellStyle34.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowLeft
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle34.TextAngle = 0.0!
        CellStyle34.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Shadow
        CellStyle34.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle34.TextIndent = 0
        CellStyle34.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle34.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle34.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle34
        Me.Height = 47
        CellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle35.Border = Border5
        CellStyle35.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle35.DisabledForeColor = System.Drawing.Color.White
        CellStyle35.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle35.EditingForeColor = System.Drawing.Color.White
        CellStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle35.ForeColor = System.Drawing.Color.White
        CellStyle35.Format = ""
        CellStyle35.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle35.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle35.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle35.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle35.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle35.MouseOverForeColor = System.Drawing.Color.White
        CellStyle35.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle35.SelectionForeColor = System.Drawing.Color.White
        CellStyle35.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GrowLeft
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle35.TextAngle = 0.0!
        CellStyle35.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Shadow
        CellStyle35.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle35.TextIndent = 0
        CellStyle35.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle35.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle35.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle35
        Me.Width = 1535
    End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc食品CD As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn規格容量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn単価 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct入札区分名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct食品名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct規格名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct産地 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc入札区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格容量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc入数 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単価 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc業者CD As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc業者名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc有効期限 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc産地区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc産地 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcメーカー名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc摘要 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gct食品コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn入数 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct業者名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcd有効期限 As GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell
    Friend WithEvents gcn産地区分 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gctメーカー名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct摘要 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn業者CD As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn入札区分 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn一個容量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
End Class

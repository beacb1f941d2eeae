<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYS041_MainT0
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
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
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc容量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc入数 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc一個あたり容量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc分類 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc終売 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格単価 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc発注主規格 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単位名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格名称 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc発注コード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gct規格名称 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn容量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn入数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcb一個あたり容量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct単位名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn規格単価 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct発注主規格 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct終売 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct発注コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn分類 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct規格名称)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn容量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn入数)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcb一個あたり容量)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct単位名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn規格単価)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct発注主規格)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct終売)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct発注コード)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn分類)
        Me.Row.Height = 24
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 901
        '
        'columnHeaderSection1
        '
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc容量)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc入数)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc一個あたり容量)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc分類)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc終売)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格単価)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc発注主規格)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単位名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格名称)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc発注コード)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 24
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 901
        '
        'chc容量
        '
        Me.chc容量.Enabled = False
        CType(Me.chc容量, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc容量.Location = New System.Drawing.Point(0, 0)
        Me.chc容量.Name = "chc容量"
        Me.chc容量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc容量.Size = New System.Drawing.Size(105, 24)
        Me.chc容量.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle1.BackColor = System.Drawing.Color.LightGray
        CellStyle1.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle1.DisabledForeColor = System.Drawing.Color.Black
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle1.ForeColor = System.Drawing.Color.Black
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc容量.Style = CellStyle1
        Me.chc容量.TabIndex = 4
        Me.chc容量.TabStop = False
        CType(Me.chc容量, GrapeCity.Win.MultiRow.HeaderCell).Value = "容  量"
        '
        'chc入数
        '
        Me.chc入数.Enabled = False
        CType(Me.chc入数, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc入数.Location = New System.Drawing.Point(105, 0)
        Me.chc入数.Name = "chc入数"
        Me.chc入数.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc入数.Size = New System.Drawing.Size(55, 24)
        Me.chc入数.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle2.BackColor = System.Drawing.Color.LightGray
        CellStyle2.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle2.DisabledForeColor = System.Drawing.Color.Black
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle2.ForeColor = System.Drawing.Color.Black
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc入数.Style = CellStyle2
        Me.chc入数.TabIndex = 6
        Me.chc入数.TabStop = False
        CType(Me.chc入数, GrapeCity.Win.MultiRow.HeaderCell).Value = "入数"
        '
        'chc一個あたり容量
        '
        Me.chc一個あたり容量.Enabled = False
        CType(Me.chc一個あたり容量, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc一個あたり容量.Location = New System.Drawing.Point(160, 0)
        Me.chc一個あたり容量.Name = "chc一個あたり容量"
        Me.chc一個あたり容量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc一個あたり容量.Size = New System.Drawing.Size(128, 24)
        Me.chc一個あたり容量.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle3.BackColor = System.Drawing.Color.LightGray
        CellStyle3.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle3.DisabledForeColor = System.Drawing.Color.Black
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle3.ForeColor = System.Drawing.Color.Black
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc一個あたり容量.Style = CellStyle3
        Me.chc一個あたり容量.TabIndex = 7
        Me.chc一個あたり容量.TabStop = False
        CType(Me.chc一個あたり容量, GrapeCity.Win.MultiRow.HeaderCell).Value = "一個あたり容量"
        '
        'chc分類
        '
        Me.chc分類.Enabled = False
        CType(Me.chc分類, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc分類.Location = New System.Drawing.Point(795, 0)
        Me.chc分類.Name = "chc分類"
        Me.chc分類.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc分類.Size = New System.Drawing.Size(55, 24)
        Me.chc分類.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle4.BackColor = System.Drawing.Color.LightGray
        CellStyle4.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle4.DisabledForeColor = System.Drawing.Color.Black
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle4.ForeColor = System.Drawing.Color.Black
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc分類.Style = CellStyle4
        Me.chc分類.TabIndex = 8
        Me.chc分類.TabStop = False
        CType(Me.chc分類, GrapeCity.Win.MultiRow.HeaderCell).Value = "分類"
        '
        'chc終売
        '
        Me.chc終売.Enabled = False
        CType(Me.chc終売, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc終売.Location = New System.Drawing.Point(850, 0)
        Me.chc終売.Name = "chc終売"
        Me.chc終売.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc終売.Size = New System.Drawing.Size(51, 24)
        Me.chc終売.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle5.BackColor = System.Drawing.Color.LightGray
        CellStyle5.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle5.DisabledForeColor = System.Drawing.Color.Black
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle5.ForeColor = System.Drawing.Color.Black
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc終売.Style = CellStyle5
        Me.chc終売.TabIndex = 9
        Me.chc終売.TabStop = False
        CType(Me.chc終売, GrapeCity.Win.MultiRow.HeaderCell).Value = "終売"
        '
        'chc規格単価
        '
        Me.chc規格単価.Enabled = False
        CType(Me.chc規格単価, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格単価.Location = New System.Drawing.Point(499, 0)
        Me.chc規格単価.Name = "chc規格単価"
        Me.chc規格単価.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格単価.Size = New System.Drawing.Size(93, 24)
        Me.chc規格単価.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle6.BackColor = System.Drawing.Color.LightGray
        CellStyle6.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle6.DisabledForeColor = System.Drawing.Color.Black
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle6.ForeColor = System.Drawing.Color.Black
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格単価.Style = CellStyle6
        Me.chc規格単価.TabIndex = 10
        Me.chc規格単価.TabStop = False
        CType(Me.chc規格単価, GrapeCity.Win.MultiRow.HeaderCell).Value = "規格単価"
        '
        'chc発注主規格
        '
        Me.chc発注主規格.Enabled = False
        CType(Me.chc発注主規格, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注主規格.Location = New System.Drawing.Point(592, 0)
        Me.chc発注主規格.Name = "chc発注主規格"
        Me.chc発注主規格.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc発注主規格.Size = New System.Drawing.Size(93, 24)
        Me.chc発注主規格.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle7.BackColor = System.Drawing.Color.LightGray
        CellStyle7.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle7.DisabledForeColor = System.Drawing.Color.Black
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle7.ForeColor = System.Drawing.Color.Black
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注主規格.Style = CellStyle7
        Me.chc発注主規格.TabIndex = 11
        Me.chc発注主規格.TabStop = False
        CType(Me.chc発注主規格, GrapeCity.Win.MultiRow.HeaderCell).Value = "発注主規格"
        '
        'chc単位名
        '
        Me.chc単位名.Enabled = False
        CType(Me.chc単位名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位名.Location = New System.Drawing.Point(414, 0)
        Me.chc単位名.Name = "chc単位名"
        Me.chc単位名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc単位名.Size = New System.Drawing.Size(85, 24)
        Me.chc単位名.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle8.BackColor = System.Drawing.Color.LightGray
        CellStyle8.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle8.DisabledForeColor = System.Drawing.Color.Black
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle8.ForeColor = System.Drawing.Color.Black
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位名.Style = CellStyle8
        Me.chc単位名.TabIndex = 12
        Me.chc単位名.TabStop = False
        CType(Me.chc単位名, GrapeCity.Win.MultiRow.HeaderCell).Value = "単位名"
        '
        'chc規格名称
        '
        Me.chc規格名称.Enabled = False
        CType(Me.chc規格名称, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格名称.Location = New System.Drawing.Point(288, 0)
        Me.chc規格名称.Name = "chc規格名称"
        Me.chc規格名称.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格名称.Size = New System.Drawing.Size(126, 24)
        Me.chc規格名称.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle9.BackColor = System.Drawing.Color.LightGray
        CellStyle9.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle9.DisabledForeColor = System.Drawing.Color.Black
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle9.ForeColor = System.Drawing.Color.Black
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名称.Style = CellStyle9
        Me.chc規格名称.TabIndex = 13
        Me.chc規格名称.TabStop = False
        CType(Me.chc規格名称, GrapeCity.Win.MultiRow.HeaderCell).Value = "規格名称"
        '
        'chc発注コード
        '
        Me.chc発注コード.Enabled = False
        CType(Me.chc発注コード, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注コード.Location = New System.Drawing.Point(685, 0)
        Me.chc発注コード.Name = "chc発注コード"
        Me.chc発注コード.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc発注コード.Size = New System.Drawing.Size(110, 24)
        Me.chc発注コード.SortMode = GrapeCity.Win.MultiRow.SortMode.None
        CellStyle10.BackColor = System.Drawing.Color.LightGray
        CellStyle10.DisabledBackColor = System.Drawing.Color.LightGray
        CellStyle10.DisabledForeColor = System.Drawing.Color.Black
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle10.ForeColor = System.Drawing.Color.Black
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注コード.Style = CellStyle10
        Me.chc発注コード.TabIndex = 14
        Me.chc発注コード.TabStop = False
        CType(Me.chc発注コード, GrapeCity.Win.MultiRow.HeaderCell).Value = "発注コード"
        '
        'gct規格名称
        '
        Me.gct規格名称.AutoConvert = False
        Me.gct規格名称.DataField = "KIKMEISO"
        Me.gct規格名称.DropDown.AllowDrop = False
        Me.gct規格名称.Location = New System.Drawing.Point(288, 0)
        Me.gct規格名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct規格名称.Name = "gct規格名称"
        Me.gct規格名称.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.gct規格名称.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名称.Size = New System.Drawing.Size(126, 24)
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名称.Style = CellStyle11
        Me.gct規格名称.TabIndex = 7
        Me.gct規格名称.TabStop = False
        Me.gct規格名称.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gcn容量
        '
        Me.gcn容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn容量.AlternateText.Zero.Text = " "
        Me.gcn容量.DataField = "KIKSURYO"
        Me.gcn容量.DropDown.AllowDrop = False
        Me.gcn容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcn容量.Fields.DecimalPart.MinDigits = 1
        Me.gcn容量.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn容量.Fields.IntegerPart.MaxDigits = 7
        Me.gcn容量.Fields.IntegerPart.MinDigits = 1
        Me.gcn容量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn容量.HighlightText = True
        Me.gcn容量.Location = New System.Drawing.Point(0, 0)
        Me.gcn容量.Name = "gcn容量"
        Me.gcn容量.NegativeColor = System.Drawing.Color.Black
        Me.gcn容量.PopUpCalculator.AllowPopUp = False
        Me.gcn容量.Size = New System.Drawing.Size(105, 24)
        Me.gcn容量.Spin.AllowSpin = False
        Me.gcn容量.Spin.SpinOnKeys = False
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn容量.Style = CellStyle12
        Me.gcn容量.TabIndex = 6
        Me.gcn容量.Value = New Decimal(New Integer() {12345678, 0, 0, -2147418112})
        '
        'gcn入数
        '
        Me.gcn入数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn入数.AlternateText.Zero.Text = " "
        Me.gcn入数.DataField = "KIKIRISU"
        Me.gcn入数.DropDown.AllowDrop = False
        Me.gcn入数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn入数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn入数.Fields.IntegerPart.MaxDigits = 5
        Me.gcn入数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn入数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn入数.HighlightText = True
        Me.gcn入数.Location = New System.Drawing.Point(105, 0)
        Me.gcn入数.Name = "gcn入数"
        Me.gcn入数.NegativeColor = System.Drawing.Color.Black
        Me.gcn入数.PopUpCalculator.AllowPopUp = False
        Me.gcn入数.Size = New System.Drawing.Size(55, 24)
        Me.gcn入数.Spin.AllowSpin = False
        Me.gcn入数.Spin.SpinOnKeys = False
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn入数.Style = CellStyle13
        Me.gcn入数.TabIndex = 9
        Me.gcn入数.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.gcn入数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcb一個あたり容量
        '
        Me.gcb一個あたり容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcb一個あたり容量.AlternateText.Zero.Text = " "
        Me.gcb一個あたり容量.DataField = "KIKIKOSURYO"
        Me.gcb一個あたり容量.DropDown.AllowDrop = False
        Me.gcb一個あたり容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcb一個あたり容量.Fields.DecimalPart.MinDigits = 1
        Me.gcb一個あたり容量.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcb一個あたり容量.Fields.IntegerPart.MaxDigits = 7
        Me.gcb一個あたり容量.Fields.IntegerPart.MinDigits = 1
        Me.gcb一個あたり容量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcb一個あたり容量.HighlightText = True
        Me.gcb一個あたり容量.Location = New System.Drawing.Point(160, 0)
        Me.gcb一個あたり容量.Name = "gcb一個あたり容量"
        Me.gcb一個あたり容量.NegativeColor = System.Drawing.Color.Black
        Me.gcb一個あたり容量.PopUpCalculator.AllowPopUp = False
        Me.gcb一個あたり容量.Size = New System.Drawing.Size(128, 24)
        Me.gcb一個あたり容量.Spin.AllowSpin = False
        Me.gcb一個あたり容量.Spin.SpinOnKeys = False
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcb一個あたり容量.Style = CellStyle14
        Me.gcb一個あたり容量.TabIndex = 10
        Me.gcb一個あたり容量.Value = New Decimal(New Integer() {12345678, 0, 0, -2147418112})
        '
        'gct単位名
        '
        Me.gct単位名.AutoConvert = False
        Me.gct単位名.DataField = "単位名"
        Me.gct単位名.DropDown.AllowDrop = False
        Me.gct単位名.Location = New System.Drawing.Point(414, 0)
        Me.gct単位名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct単位名.Name = "gct単位名"
        Me.gct単位名.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.gct単位名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct単位名.Size = New System.Drawing.Size(85, 24)
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位名.Style = CellStyle15
        Me.gct単位名.TabIndex = 11
        Me.gct単位名.TabStop = False
        Me.gct単位名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gcn規格単価
        '
        Me.gcn規格単価.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn規格単価.AlternateText.Zero.Text = " "
        Me.gcn規格単価.DataField = "KIKTANKA"
        Me.gcn規格単価.DropDown.AllowDrop = False
        Me.gcn規格単価.Fields.DecimalPart.MaxDigits = 2
        Me.gcn規格単価.Fields.DecimalPart.MinDigits = 2
        Me.gcn規格単価.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn規格単価.Fields.IntegerPart.MaxDigits = 5
        Me.gcn規格単価.Fields.IntegerPart.MinDigits = 1
        Me.gcn規格単価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn規格単価.HighlightText = True
        Me.gcn規格単価.Location = New System.Drawing.Point(499, 0)
        Me.gcn規格単価.Name = "gcn規格単価"
        Me.gcn規格単価.NegativeColor = System.Drawing.Color.Black
        Me.gcn規格単価.PopUpCalculator.AllowPopUp = False
        Me.gcn規格単価.Size = New System.Drawing.Size(93, 24)
        Me.gcn規格単価.Spin.AllowSpin = False
        Me.gcn規格単価.Spin.SpinOnKeys = False
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn規格単価.Style = CellStyle16
        Me.gcn規格単価.TabIndex = 12
        Me.gcn規格単価.Value = New Decimal(New Integer() {1234578, 0, 0, -2147352576})
        '
        'gct発注主規格
        '
        Me.gct発注主規格.AutoConvert = False
        Me.gct発注主規格.DataField = "発注主規格"
        Me.gct発注主規格.DropDown.AllowDrop = False
        Me.gct発注主規格.Location = New System.Drawing.Point(592, 0)
        Me.gct発注主規格.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct発注主規格.Name = "gct発注主規格"
        Me.gct発注主規格.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.gct発注主規格.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct発注主規格.Size = New System.Drawing.Size(93, 24)
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct発注主規格.Style = CellStyle17
        Me.gct発注主規格.TabIndex = 13
        Me.gct発注主規格.TabStop = False
        Me.gct発注主規格.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gct終売
        '
        Me.gct終売.AutoConvert = False
        Me.gct終売.DataField = "終売区分名"
        Me.gct終売.DropDown.AllowDrop = False
        Me.gct終売.Location = New System.Drawing.Point(850, 0)
        Me.gct終売.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct終売.Name = "gct終売"
        Me.gct終売.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.gct終売.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct終売.Size = New System.Drawing.Size(51, 24)
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct終売.Style = CellStyle18
        Me.gct終売.TabIndex = 14
        Me.gct終売.TabStop = False
        Me.gct終売.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gct発注コード
        '
        Me.gct発注コード.AutoConvert = False
        Me.gct発注コード.DataField = "KIKKYUFODCD"
        Me.gct発注コード.DropDown.AllowDrop = False
        Me.gct発注コード.Location = New System.Drawing.Point(685, 0)
        Me.gct発注コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct発注コード.Name = "gct発注コード"
        Me.gct発注コード.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.None
        Me.gct発注コード.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct発注コード.Size = New System.Drawing.Size(110, 24)
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct発注コード.Style = CellStyle19
        Me.gct発注コード.TabIndex = 15
        Me.gct発注コード.TabStop = False
        Me.gct発注コード.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gcn分類
        '
        Me.gcn分類.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn分類.AlternateText.Zero.Text = " "
        Me.gcn分類.DataField = "KIKKYUBUNRUI"
        Me.gcn分類.DropDown.AllowDrop = False
        Me.gcn分類.Fields.DecimalPart.MaxDigits = 0
        Me.gcn分類.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn分類.Fields.IntegerPart.MaxDigits = 5
        Me.gcn分類.Fields.SignPrefix.NegativePattern = ""
        Me.gcn分類.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn分類.HighlightText = True
        Me.gcn分類.Location = New System.Drawing.Point(795, 0)
        Me.gcn分類.Name = "gcn分類"
        Me.gcn分類.NegativeColor = System.Drawing.Color.Black
        Me.gcn分類.PopUpCalculator.AllowPopUp = False
        Me.gcn分類.Size = New System.Drawing.Size(55, 24)
        Me.gcn分類.Spin.AllowSpin = False
        Me.gcn分類.Spin.SpinOnKeys = False
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn分類.Style = CellStyle20
        Me.gcn分類.TabIndex = 16
        Me.gcn分類.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn分類.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'AlternatingRowsDefaultHeaderCellStyle
        '
        CellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle21.Border = Border1
        CellStyle21.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle21.DisabledForeColor = System.Drawing.Color.White
        CellStyle21.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle21.EditingForeColor = System.Drawing.Color.White
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle21.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle21.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle21.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Automatic
        CellStyle21.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.EnsureAscent
        CellStyle21.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle21.MouseOverForeColor = System.Drawing.Color.White
        CellStyle21.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle21.SelectionForeColor = System.Drawing.Color.White
        CellStyle21.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Default
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle21.TextAngle = 0.0!
        CellStyle21.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle21.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle21.TextIndent = 0
        CellStyle21.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle21.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle21.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle21
        '
        'ColumnFootersDefaultHeaderCellStyle
        '
        CellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle22.Border = Border2
        CellStyle22.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle22.DisabledForeColor = System.Drawing.Color.White
        CellStyle22.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle22.EditingForeColor = System.Drawing.Color.White
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle22.ForeColor = System.Drawing.Color.White
        CellStyle22.Format = ""
        CellStyle22.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle22.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Automatic
        CellStyle22.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.EnsureAscent
        CellStyle22.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle22.MouseOverForeColor = System.Drawing.Color.White
        CellStyle22.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle22.SelectionForeColor = System.Drawing.Color.White
        CellStyle22.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Default
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle22.TextAngle = 0.0!
        CellStyle22.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle22.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle22.TextIndent = 0
        CellStyle22.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle22.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle22.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle22
        '
        'ColumnHeaders
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        '
        'ColumnHeadersDefaultHeaderCellStyle
        '
        CellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle23.Border = Border3
        CellStyle23.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle23.DisabledForeColor = System.Drawing.Color.White
        CellStyle23.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle23.EditingForeColor = System.Drawing.Color.White
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle23.ForeColor = System.Drawing.Color.White
        CellStyle23.Format = ""
        CellStyle23.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle23.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Automatic
        CellStyle23.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.EnsureAscent
        CellStyle23.Margin = New System.Windows.Forms.Padding(0)
        CellStyle23.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle23.MouseOverForeColor = System.Drawing.Color.White
        CellStyle23.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle23.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.Solid
        CellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle23.SelectionForeColor = System.Drawing.Color.White
        CellStyle23.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Default
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle23.TextAngle = 0.0!
        CellStyle23.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle23.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle23.TextIndent = 0
        CellStyle23.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle23.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle23.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle23
        '
        'DefaultCellStyle
        '
        CellStyle24.BackColor = System.Drawing.Color.White
        CellStyle24.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Default)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle24.Border = Border4
        CellStyle24.DisabledBackColor = System.Drawing.Color.White
        CellStyle24.DisabledForeColor = System.Drawing.Color.Black
        CellStyle24.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Default)
        CellStyle24.EditingBackColor = System.Drawing.Color.White
        CellStyle24.EditingForeColor = System.Drawing.Color.Black
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle24.ForeColor = System.Drawing.Color.Black
        CellStyle24.Format = ""
        CellStyle24.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Default
        CellStyle24.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Solid
        CellStyle24.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle24.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle24.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Automatic
        CellStyle24.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.EnsureAscent
        CellStyle24.Margin = New System.Windows.Forms.Padding(0)
        CellStyle24.MouseOverBackColor = System.Drawing.Color.White
        CellStyle24.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle24.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Default)
        CellStyle24.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle24.Padding = New System.Windows.Forms.Padding(0)
        CellStyle24.PatternColor = System.Drawing.Color.Black
        CellStyle24.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.Solid
        CellStyle24.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle24.SelectionForeColor = System.Drawing.Color.Black
        CellStyle24.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Default)
        CellStyle24.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Default
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle24.TextAngle = 0.0!
        CellStyle24.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle24.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle24.TextIndent = 0
        CellStyle24.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle24.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle24.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.DefaultCellStyle = CellStyle24
        '
        'Height
        '
        Me.Height = 48
        '
        'RowsDefaultHeaderCellStyle
        '
        CellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle25.Border = Border5
        CellStyle25.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle25.DisabledForeColor = System.Drawing.Color.White
        CellStyle25.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle25.EditingForeColor = System.Drawing.Color.White
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle25.ForeColor = System.Drawing.Color.White
        CellStyle25.Format = ""
        CellStyle25.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle25.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Automatic
        CellStyle25.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.EnsureAscent
        CellStyle25.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle25.MouseOverForeColor = System.Drawing.Color.White
        CellStyle25.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle25.SelectionForeColor = System.Drawing.Color.White
        CellStyle25.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Default
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle25.TextAngle = 0.0!
        CellStyle25.TextEffect = GrapeCity.Win.MultiRow.TextEffect.None
        CellStyle25.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle25.TextIndent = 0
        CellStyle25.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.False
        CellStyle25.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.True
        CellStyle25.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.RowsDefaultHeaderCellStyle = CellStyle25
        '
        'Width
        '
        Me.Width = 901
    End Sub

    '''<summary>columnHeaderSection1</summary>
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    '''<summary>gct規格名称</summary>
    Friend WithEvents gct規格名称 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    '''<summary>gcn容量</summary>
    Friend WithEvents gcn容量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    '''<summary>chc容量</summary>
    Friend WithEvents chc容量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc入数</summary>
    Friend WithEvents chc入数 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc一個あたり容量</summary>
    Friend WithEvents chc一個あたり容量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc分類</summary>
    Friend WithEvents chc分類 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc終売</summary>
    Friend WithEvents chc終売 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc規格単価</summary>
    Friend WithEvents chc規格単価 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc発注主規格</summary>
    Friend WithEvents chc発注主規格 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc単位名</summary>
    Friend WithEvents chc単位名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>chc規格名称</summary>
    Friend WithEvents chc規格名称 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    '''<summary>gcn入数</summary>
    Friend WithEvents gcn入数 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    '''<summary>gcb一個あたり容量</summary>
    Friend WithEvents gcb一個あたり容量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    '''<summary>gct単位名</summary>
    Friend WithEvents gct単位名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    '''<summary>gcn規格単価</summary>
    Friend WithEvents gcn規格単価 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    '''<summary>gct発注主規格</summary>
    Friend WithEvents gct発注主規格 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    '''<summary>gct終売</summary>
    Friend WithEvents gct終売 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    '''<summary>gct発注コード</summary>
    Friend WithEvents gct発注コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    '''<summary>gcn分類</summary>
    Friend WithEvents gcn分類 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    '''<summary>chc発注コード</summary>
    Friend WithEvents chc発注コード As GrapeCity.Win.MultiRow.ColumnHeaderCell

End Class

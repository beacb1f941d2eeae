<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.ComponentModel.ToolboxItem(True)>
Partial Class SKYNY050TColTemp
    Inherits GrapeCity.Win.MultiRow.Template

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、コンポーネント デザイナで必要です。
    'コンポーネント デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim 標準状態 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim GcNumberDisplayField7 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim GcNumberDisplayField8 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim GcNumberDecimalSeparatorDisplayField3 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim GcNumberDisplayField9 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim 編集可_最大時 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 編集可_はい As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 読み取り専用_いいえ As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 読み取り専用_はい As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 標準状態9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 入力規則 As GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberSignDisplayField()
        Dim 入力規則8 As GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberIntegerPartDisplayField()
        Dim 入力規則Field As GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalSeparatorDisplayField()
        Dim 入力規則Field1 As GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField = New GrapeCity.Win.MultiRow.InputMan.NumberDecimalPartDisplayField()
        Dim 編集可_最大日 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 読み取り専用_はい1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 境界線 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim 標準状態10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 境界線1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim 読み取り専用_はい2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 境界線2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim 標準状態11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 境界線3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim 読み取り専用_はい3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim 境界線4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chcヘッダ01 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc選定理由 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc区 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcメーカー = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc番号 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chkチェック01 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.gcn単価01 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct選定理由 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn番号_S2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct区_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品名_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct規格名_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctメーカー_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn業者CD01 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chkチェック01)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn単価01)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct選定理由)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn番号_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct区_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品名_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct規格名_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctメーカー_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn業者CD01)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 741
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcヘッダ01)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc選定理由)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc区)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcメーカー)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc番号)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 27
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 741
        '
        'chcヘッダ01
        '
        Me.chcヘッダ01.Enabled = False
        CType(Me.chcヘッダ01, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcヘッダ01.Location = New System.Drawing.Point(642, 0)
        Me.chcヘッダ01.Name = "chcヘッダ01"
        Me.chcヘッダ01.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chcヘッダ01.Size = New System.Drawing.Size(99, 27)
        Me.chcヘッダ01.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        標準状態.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        標準状態.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chcヘッダ01.Style = 標準状態
        Me.chcヘッダ01.TabIndex = 6
        Me.chcヘッダ01.TabStop = False
        CType(Me.chcヘッダ01, GrapeCity.Win.MultiRow.HeaderCell).Value = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3"
        '
        'chc選定理由
        '
        Me.chc選定理由.Enabled = False
        CType(Me.chc選定理由, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc選定理由.Location = New System.Drawing.Point(576, 0)
        Me.chc選定理由.Name = "chc選定理由"
        Me.chc選定理由.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc選定理由.Size = New System.Drawing.Size(66, 27)
        Me.chc選定理由.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc選定理由.Style = 標準状態1
        Me.chc選定理由.TabIndex = 5
        Me.chc選定理由.TabStop = False
        CType(Me.chc選定理由, GrapeCity.Win.MultiRow.HeaderCell).Value = "選定理由"
        '
        'chc区
        '
        Me.chc区.Enabled = False
        CType(Me.chc区, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc区.Location = New System.Drawing.Point(42, 0)
        Me.chc区.Name = "chc区"
        Me.chc区.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc区.Size = New System.Drawing.Size(31, 27)
        Me.chc区.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc区.Style = 標準状態2
        Me.chc区.TabIndex = 1
        Me.chc区.TabStop = False
        CType(Me.chc区, GrapeCity.Win.MultiRow.HeaderCell).Value = "区"
        '
        'chc食品名
        '
        Me.chc食品名.Enabled = False
        CType(Me.chc食品名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(73, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc食品名.Size = New System.Drawing.Size(189, 27)
        Me.chc食品名.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = 標準状態3
        Me.chc食品名.TabIndex = 2
        Me.chc食品名.TabStop = False
        CType(Me.chc食品名, GrapeCity.Win.MultiRow.HeaderCell).Value = "食品名"
        '
        'chc規格名
        '
        Me.chc規格名.Enabled = False
        CType(Me.chc規格名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格名.Location = New System.Drawing.Point(262, 0)
        Me.chc規格名.Name = "chc規格名"
        Me.chc規格名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc規格名.Size = New System.Drawing.Size(125, 27)
        Me.chc規格名.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名.Style = 標準状態4
        Me.chc規格名.TabIndex = 3
        Me.chc規格名.TabStop = False
        CType(Me.chc規格名, GrapeCity.Win.MultiRow.HeaderCell).Value = "規格名"
        '
        'chcメーカー
        '
        Me.chcメーカー.Enabled = False
        CType(Me.chcメーカー, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcメーカー.Location = New System.Drawing.Point(387, 0)
        Me.chcメーカー.Name = "chcメーカー"
        Me.chcメーカー.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chcメーカー.Size = New System.Drawing.Size(189, 27)
        Me.chcメーカー.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcメーカー.Style = 標準状態5
        Me.chcメーカー.TabIndex = 4
        Me.chcメーカー.TabStop = False
        CType(Me.chcメーカー, GrapeCity.Win.MultiRow.HeaderCell).Value = "メーカー"
        '
        'chc番号
        '
        Me.chc番号.Enabled = False
        CType(Me.chc番号, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc番号.Location = New System.Drawing.Point(0, 0)
        Me.chc番号.Name = "chc番号"
        Me.chc番号.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc番号.Size = New System.Drawing.Size(42, 27)
        Me.chc番号.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        標準状態6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc番号.Style = 標準状態6
        Me.chc番号.TabIndex = 0
        Me.chc番号.TabStop = False
        CType(Me.chc番号, GrapeCity.Win.MultiRow.HeaderCell).Value = "番号"
        '
        'chkチェック01
        '
        Me.chkチェック01.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkチェック01.FalseValue = "0"
        Me.chkチェック01.Location = New System.Drawing.Point(642, 0)
        Me.chkチェック01.Name = "chkチェック01"
        Me.chkチェック01.Size = New System.Drawing.Size(30, 27)
        Me.chkチェック01.TabIndex = 6
        Me.chkチェック01.TrueValue = "1"
        '
        'gcn単価01
        '
        Me.gcn単価01.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn単価01.AllowDeleteToNull = True
        Me.gcn単価01.AlternateText.DisplayZero.Text = " "
        GcNumberDisplayField8.GroupSizes = New Integer() {3, 3, 0}
        GcNumberDisplayField9.MaxDigits = 2
        GcNumberDisplayField9.MinDigits = 2
        Me.gcn単価01.DisplayFields.Add(GcNumberDisplayField7)
        Me.gcn単価01.DisplayFields.Add(GcNumberDisplayField8)
        Me.gcn単価01.DisplayFields.Add(GcNumberDecimalSeparatorDisplayField3)
        Me.gcn単価01.DisplayFields.Add(GcNumberDisplayField9)
        Me.gcn単価01.DropDown.AllowDrop = False
        Me.gcn単価01.Fields.DecimalPart.MaxDigits = 2
        Me.gcn単価01.Fields.DecimalPart.MinDigits = 2
        Me.gcn単価01.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn単価01.Fields.IntegerPart.MaxDigits = 8
        Me.gcn単価01.Fields.IntegerPart.MinDigits = 1
        Me.gcn単価01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn単価01.HighlightText = True
        Me.gcn単価01.Location = New System.Drawing.Point(672, 0)
        Me.gcn単価01.Name = "gcn単価01"
        Me.gcn単価01.NegativeColor = System.Drawing.Color.Black
        Me.gcn単価01.PopUpCalculator.AllowPopUp = False
        Me.gcn単価01.ReadOnly = True
        Me.gcn単価01.Selectable = False
        Me.gcn単価01.Size = New System.Drawing.Size(69, 27)
        Me.gcn単価01.Spin.AllowSpin = False
        Me.gcn単価01.Spin.SpinOnKeys = False
        編集可_最大時.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        編集可_最大時.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        編集可_最大時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        編集可_最大時.ImeMode = System.Windows.Forms.ImeMode.Disable
        編集可_最大時.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn単価01.Style = 編集可_最大時
        Me.gcn単価01.TabIndex = 7
        Me.gcn単価01.TabStop = False
        Me.gcn単価01.Value = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'gct選定理由
        '
        Me.gct選定理由.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct選定理由.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct選定理由.AutoConvert = False
        Me.gct選定理由.DataField = "KAIRIYUU"
        Me.gct選定理由.DropDown.AllowDrop = False
        Me.gct選定理由.ExitOnArrowKey = True
        Me.gct選定理由.HighlightText = True
        Me.gct選定理由.Location = New System.Drawing.Point(576, 0)
        Me.gct選定理由.MaxLength = 40
        Me.gct選定理由.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct選定理由.Name = "gct選定理由"
        Me.gct選定理由.Size = New System.Drawing.Size(66, 27)
        編集可_はい.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        編集可_はい.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        編集可_はい.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        編集可_はい.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct選定理由.Style = 編集可_はい
        Me.gct選定理由.TabIndex = 5
        Me.gct選定理由.TabStop = False
        Me.gct選定理由.Value = "XXXX-XXXXEXXXX-XXXXE"
        Me.gct選定理由.WrapMode = CType(2, GrapeCity.Win.Editors.WrapMode)
        '
        'gcn番号_S2
        '
        Me.gcn番号_S2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn番号_S2.DataField = "MITSEQNO"
        Me.gcn番号_S2.DropDown.AllowDrop = False
        Me.gcn番号_S2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn番号_S2.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn番号_S2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn番号_S2.Fields.SignPrefix.NegativePattern = ""
        Me.gcn番号_S2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn番号_S2.HighlightText = True
        Me.gcn番号_S2.Location = New System.Drawing.Point(0, 0)
        Me.gcn番号_S2.Name = "gcn番号_S2"
        Me.gcn番号_S2.NegativeColor = System.Drawing.Color.Black
        Me.gcn番号_S2.PopUpCalculator.AllowPopUp = False
        Me.gcn番号_S2.ReadOnly = True
        Me.gcn番号_S2.Selectable = False
        Me.gcn番号_S2.Size = New System.Drawing.Size(42, 27)
        Me.gcn番号_S2.Spin.AllowSpin = False
        Me.gcn番号_S2.Spin.SpinOnKeys = False
        読み取り専用_いいえ.DisabledForeColor = System.Drawing.Color.Black
        読み取り専用_いいえ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        読み取り専用_いいえ.ForeColor = System.Drawing.Color.Black
        読み取り専用_いいえ.ImeMode = System.Windows.Forms.ImeMode.Disable
        読み取り専用_いいえ.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn番号_S2.Style = 読み取り専用_いいえ
        Me.gcn番号_S2.TabIndex = 0
        Me.gcn番号_S2.TabStop = False
        Me.gcn番号_S2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn番号_S2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct区_S2
        '
        Me.gct区_S2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct区_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct区_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct区_S2.AutoConvert = False
        Me.gct区_S2.DataField = "MITNYUSATU"
        Me.gct区_S2.DropDown.AllowDrop = False
        Me.gct区_S2.Location = New System.Drawing.Point(42, 0)
        Me.gct区_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct区_S2.Name = "gct区_S2"
        Me.gct区_S2.ReadOnly = True
        Me.gct区_S2.Selectable = False
        Me.gct区_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct区_S2.Size = New System.Drawing.Size(31, 27)
        読み取り専用_はい.DisabledForeColor = System.Drawing.Color.Black
        読み取り専用_はい.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        読み取り専用_はい.ForeColor = System.Drawing.Color.Black
        読み取り専用_はい.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct区_S2.Style = 読み取り専用_はい
        Me.gct区_S2.TabIndex = 1
        Me.gct区_S2.TabStop = False
        Me.gct区_S2.Value = "----*-E"
        '
        'gct食品名_S2
        '
        Me.gct食品名_S2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct食品名_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名_S2.AutoConvert = False
        Me.gct食品名_S2.DataField = "FODNAME"
        Me.gct食品名_S2.DropDown.AllowDrop = False
        Me.gct食品名_S2.Location = New System.Drawing.Point(73, 0)
        Me.gct食品名_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品名_S2.Name = "gct食品名_S2"
        Me.gct食品名_S2.ReadOnly = True
        Me.gct食品名_S2.Selectable = False
        Me.gct食品名_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品名_S2.Size = New System.Drawing.Size(189, 27)
        標準状態7.DisabledForeColor = System.Drawing.Color.Black
        標準状態7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態7.ForeColor = System.Drawing.Color.Black
        標準状態7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名_S2.Style = 標準状態7
        Me.gct食品名_S2.TabIndex = 2
        Me.gct食品名_S2.TabStop = False
        Me.gct食品名_S2.Value = "----*----1----*----2----*----3"
        '
        'gct規格名_S2
        '
        Me.gct規格名_S2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct規格名_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名_S2.AutoConvert = False
        Me.gct規格名_S2.DataField = "MITKIKMEI"
        Me.gct規格名_S2.DropDown.AllowDrop = False
        Me.gct規格名_S2.Location = New System.Drawing.Point(262, 0)
        Me.gct規格名_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct規格名_S2.Name = "gct規格名_S2"
        Me.gct規格名_S2.ReadOnly = True
        Me.gct規格名_S2.Selectable = False
        Me.gct規格名_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名_S2.Size = New System.Drawing.Size(125, 27)
        標準状態8.DisabledForeColor = System.Drawing.Color.Black
        標準状態8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態8.ForeColor = System.Drawing.Color.Black
        標準状態8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名_S2.Style = 標準状態8
        Me.gct規格名_S2.TabIndex = 3
        Me.gct規格名_S2.TabStop = False
        Me.gct規格名_S2.Value = "----*----1----*----2"
        '
        'gctメーカー_S2
        '
        Me.gctメーカー_S2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gctメーカー_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctメーカー_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctメーカー_S2.AutoConvert = False
        Me.gctメーカー_S2.DataField = "MITMAKER"
        Me.gctメーカー_S2.DropDown.AllowDrop = False
        Me.gctメーカー_S2.Location = New System.Drawing.Point(387, 0)
        Me.gctメーカー_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctメーカー_S2.Name = "gctメーカー_S2"
        Me.gctメーカー_S2.ReadOnly = True
        Me.gctメーカー_S2.Selectable = False
        Me.gctメーカー_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctメーカー_S2.Size = New System.Drawing.Size(189, 27)
        標準状態9.DisabledForeColor = System.Drawing.Color.Black
        標準状態9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        標準状態9.ForeColor = System.Drawing.Color.Black
        標準状態9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctメーカー_S2.Style = 標準状態9
        Me.gctメーカー_S2.TabIndex = 4
        Me.gctメーカー_S2.TabStop = False
        Me.gctメーカー_S2.Value = "----*----1----*----2----*----3"
        '
        'gcn業者CD01
        '
        Me.gcn業者CD01.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn業者CD01.AllowDeleteToNull = True
        Me.gcn業者CD01.AlternateText.DisplayZero.Text = " "
        入力規則8.GroupSizes = New Integer() {3, 3, 0}
        入力規則Field1.MaxDigits = 2
        入力規則Field1.MinDigits = 2
        Me.gcn業者CD01.DisplayFields.Add(入力規則)
        Me.gcn業者CD01.DisplayFields.Add(入力規則8)
        Me.gcn業者CD01.DisplayFields.Add(入力規則Field)
        Me.gcn業者CD01.DisplayFields.Add(入力規則Field1)
        Me.gcn業者CD01.DropDown.AllowDrop = False
        Me.gcn業者CD01.Enabled = False
        Me.gcn業者CD01.Fields.DecimalPart.MaxDigits = 2
        Me.gcn業者CD01.Fields.DecimalPart.MinDigits = 2
        Me.gcn業者CD01.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn業者CD01.Fields.IntegerPart.MaxDigits = 8
        Me.gcn業者CD01.Fields.IntegerPart.MinDigits = 1
        Me.gcn業者CD01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn業者CD01.HighlightText = True
        Me.gcn業者CD01.Location = New System.Drawing.Point(690, 0)
        Me.gcn業者CD01.Name = "gcn業者CD01"
        Me.gcn業者CD01.NegativeColor = System.Drawing.Color.Black
        Me.gcn業者CD01.PopUpCalculator.AllowPopUp = False
        Me.gcn業者CD01.ReadOnly = True
        Me.gcn業者CD01.Selectable = False
        Me.gcn業者CD01.Size = New System.Drawing.Size(51, 27)
        Me.gcn業者CD01.Spin.AllowSpin = False
        Me.gcn業者CD01.Spin.SpinOnKeys = False
        編集可_最大日.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        編集可_最大日.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        編集可_最大日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        編集可_最大日.ImeMode = System.Windows.Forms.ImeMode.Disable
        編集可_最大日.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn業者CD01.Style = 編集可_最大日
        Me.gcn業者CD01.TabIndex = 8
        Me.gcn業者CD01.TabStop = False
        Me.gcn業者CD01.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn業者CD01.Visible = False
        '
        'SKYNY050TColTemp
        '
        読み取り専用_はい1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        境界線.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        読み取り専用_はい1.Border = 境界線
        読み取り専用_はい1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい1.DisabledForeColor = System.Drawing.Color.White
        読み取り専用_はい1.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい1.EditingForeColor = System.Drawing.Color.White
        読み取り専用_はい1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        読み取り専用_はい1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい1.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        読み取り専用_はい1.ImeMode = System.Windows.Forms.ImeMode.Disable
        読み取り専用_はい1.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        読み取り専用_はい1.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        読み取り専用_はい1.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい1.MouseOverForeColor = System.Drawing.Color.White
        読み取り専用_はい1.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        読み取り専用_はい1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい1.SelectionForeColor = System.Drawing.Color.White
        読み取り専用_はい1.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        読み取り専用_はい1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        読み取り専用_はい1.TextAngle = 0.0!
        読み取り専用_はい1.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        読み取り専用_はい1.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        読み取り専用_はい1.TextIndent = 0
        読み取り専用_はい1.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        読み取り専用_はい1.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        読み取り専用_はい1.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = 読み取り専用_はい1
        標準状態10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        境界線1.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        標準状態10.Border = 境界線1
        標準状態10.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        標準状態10.DisabledForeColor = System.Drawing.Color.White
        標準状態10.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        標準状態10.EditingForeColor = System.Drawing.Color.White
        標準状態10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        標準状態10.ForeColor = System.Drawing.Color.White
        標準状態10.Format = ""
        標準状態10.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        標準状態10.ImeMode = System.Windows.Forms.ImeMode.Disable
        標準状態10.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        標準状態10.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        標準状態10.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        標準状態10.MouseOverForeColor = System.Drawing.Color.White
        標準状態10.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        標準状態10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        標準状態10.SelectionForeColor = System.Drawing.Color.White
        標準状態10.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        標準状態10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        標準状態10.TextAngle = 0.0!
        標準状態10.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        標準状態10.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        標準状態10.TextIndent = 0
        標準状態10.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        標準状態10.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        標準状態10.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = 標準状態10
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        読み取り専用_はい2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        境界線2.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        読み取り専用_はい2.Border = 境界線2
        読み取り専用_はい2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい2.DisabledForeColor = System.Drawing.Color.White
        読み取り専用_はい2.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい2.EditingForeColor = System.Drawing.Color.White
        読み取り専用_はい2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        読み取り専用_はい2.ForeColor = System.Drawing.Color.White
        読み取り専用_はい2.Format = ""
        読み取り専用_はい2.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        読み取り専用_はい2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        読み取り専用_はい2.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        読み取り専用_はい2.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        読み取り専用_はい2.Margin = New System.Windows.Forms.Padding(0)
        読み取り専用_はい2.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい2.MouseOverForeColor = System.Drawing.Color.White
        読み取り専用_はい2.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        読み取り専用_はい2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        読み取り専用_はい2.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        読み取り専用_はい2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい2.SelectionForeColor = System.Drawing.Color.White
        読み取り専用_はい2.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        読み取り専用_はい2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        読み取り専用_はい2.TextAngle = 0.0!
        読み取り専用_はい2.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        読み取り専用_はい2.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        読み取り専用_はい2.TextIndent = 0
        読み取り専用_はい2.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        読み取り専用_はい2.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        読み取り専用_はい2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = 読み取り専用_はい2
        標準状態11.BackColor = System.Drawing.Color.White
        標準状態11.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        境界線3.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        標準状態11.Border = 境界線3
        標準状態11.DisabledBackColor = System.Drawing.Color.White
        標準状態11.DisabledForeColor = System.Drawing.Color.Black
        標準状態11.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        標準状態11.EditingBackColor = System.Drawing.Color.White
        標準状態11.EditingForeColor = System.Drawing.Color.Black
        標準状態11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        標準状態11.ForeColor = System.Drawing.Color.Black
        標準状態11.Format = ""
        標準状態11.GradientDirection = CType(3, GrapeCity.Win.MultiRow.GradientDirection)
        標準状態11.GradientStyle = CType(1, GrapeCity.Win.MultiRow.GradientStyle)
        標準状態11.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        標準状態11.ImeMode = System.Windows.Forms.ImeMode.Disable
        標準状態11.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        標準状態11.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        標準状態11.Margin = New System.Windows.Forms.Padding(0)
        標準状態11.MouseOverBackColor = System.Drawing.Color.White
        標準状態11.MouseOverForeColor = System.Drawing.Color.Black
        標準状態11.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        標準状態11.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        標準状態11.Padding = New System.Windows.Forms.Padding(0)
        標準状態11.PatternColor = System.Drawing.Color.Black
        標準状態11.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        標準状態11.SelectionBackColor = System.Drawing.Color.Yellow
        標準状態11.SelectionForeColor = System.Drawing.Color.Black
        標準状態11.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        標準状態11.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        標準状態11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        標準状態11.TextAngle = 0.0!
        標準状態11.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        標準状態11.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        標準状態11.TextIndent = 0
        標準状態11.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        標準状態11.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        標準状態11.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = 標準状態11
        Me.Height = 54
        読み取り専用_はい3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        境界線4.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        読み取り専用_はい3.Border = 境界線4
        読み取り専用_はい3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい3.DisabledForeColor = System.Drawing.Color.White
        読み取り専用_はい3.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい3.EditingForeColor = System.Drawing.Color.White
        読み取り専用_はい3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        読み取り専用_はい3.ForeColor = System.Drawing.Color.White
        読み取り専用_はい3.Format = ""
        読み取り専用_はい3.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        読み取り専用_はい3.ImeMode = System.Windows.Forms.ImeMode.Disable
        読み取り専用_はい3.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        読み取り専用_はい3.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        読み取り専用_はい3.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい3.MouseOverForeColor = System.Drawing.Color.White
        読み取り専用_はい3.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        読み取り専用_はい3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        読み取り専用_はい3.SelectionForeColor = System.Drawing.Color.White
        読み取り専用_はい3.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        読み取り専用_はい3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        読み取り専用_はい3.TextAngle = 0.0!
        読み取り専用_はい3.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        読み取り専用_はい3.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        読み取り専用_はい3.TextIndent = 0
        読み取り専用_はい3.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        読み取り専用_はい3.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        読み取り専用_はい3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = 読み取り専用_はい3
        Me.Width = 741

    End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chcヘッダ01 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chkチェック01 As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents gcn単価01 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc選定理由 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc区 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcメーカー As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc番号 As GrapeCity.Win.MultiRow.ColumnHeaderCell

    Friend WithEvents gct選定理由 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn番号_S2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct区_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct食品名_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct規格名_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctメーカー_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn業者CD01 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
End Class

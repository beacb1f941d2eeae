<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.ComponentModel.ToolboxItem(True)>
Public Class SKYNY050T0
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub

    'テンプレートがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはデザイナーで必要です。
    'デザイナーを使用して変更できます。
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
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc選定理由 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc区 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcメーカー = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc番号 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gct選定理由 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn番号_S2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct区_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品名_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct規格名_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctメーカー_S2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct選定理由)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn番号_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct区_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品名_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct規格名_S2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctメーカー_S2)
        Me.Row.Height = 27
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 642
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc選定理由)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc区)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc規格名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcメーカー)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc番号)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 27
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 642
        Me.chc選定理由.Enabled = False
        CType(Me.chc選定理由, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc選定理由.Location = New System.Drawing.Point(576, 0)
        Me.chc選定理由.Name = "chc選定理由"
        Me.chc選定理由.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc選定理由.Size = New System.Drawing.Size(66, 27)
        Me.chc選定理由.SortMode = GrapeCity.Win.MultiRow.SortMode.Bidirectional
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc選定理由.Style = CellStyle1
        Me.chc選定理由.TabIndex = 5
        Me.chc選定理由.TabStop = False
        CType(Me.chc選定理由, GrapeCity.Win.MultiRow.HeaderCell).Value = "選定理由"
        Me.chc区.Enabled = False
        CType(Me.chc区, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc区.Location = New System.Drawing.Point(42, 0)
        Me.chc区.Name = "chc区"
        Me.chc区.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc区.Size = New System.Drawing.Size(31, 27)
        Me.chc区.SortMode = GrapeCity.Win.MultiRow.SortMode.Bidirectional
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc区.Style = CellStyle2
        Me.chc区.TabIndex = 1
        Me.chc区.TabStop = False
        CType(Me.chc区, GrapeCity.Win.MultiRow.HeaderCell).Value = "区"
        Me.chc食品名.Enabled = False
        CType(Me.chc食品名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(73, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品名.Size = New System.Drawing.Size(189, 27)
        Me.chc食品名.SortMode = GrapeCity.Win.MultiRow.SortMode.Bidirectional
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle3
        Me.chc食品名.TabIndex = 2
        Me.chc食品名.TabStop = False
        CType(Me.chc食品名, GrapeCity.Win.MultiRow.HeaderCell).Value = "食品名"
        Me.chc規格名.Enabled = False
        CType(Me.chc規格名, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格名.Location = New System.Drawing.Point(262, 0)
        Me.chc規格名.Name = "chc規格名"
        Me.chc規格名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格名.Size = New System.Drawing.Size(125, 27)
        Me.chc規格名.SortMode = GrapeCity.Win.MultiRow.SortMode.Bidirectional
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名.Style = CellStyle4
        Me.chc規格名.TabIndex = 3
        Me.chc規格名.TabStop = False
        CType(Me.chc規格名, GrapeCity.Win.MultiRow.HeaderCell).Value = "規格名"
        Me.chcメーカー.Enabled = False
        CType(Me.chcメーカー, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcメーカー.Location = New System.Drawing.Point(387, 0)
        Me.chcメーカー.Name = "chcメーカー"
        Me.chcメーカー.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcメーカー.Size = New System.Drawing.Size(189, 27)
        Me.chcメーカー.SortMode = GrapeCity.Win.MultiRow.SortMode.Bidirectional
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcメーカー.Style = CellStyle5
        Me.chcメーカー.TabIndex = 4
        Me.chcメーカー.TabStop = False
        CType(Me.chcメーカー, GrapeCity.Win.MultiRow.HeaderCell).Value = "メーカー"
        Me.chc番号.Enabled = False
        CType(Me.chc番号, GrapeCity.Win.MultiRow.HeaderCell).FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc番号.Location = New System.Drawing.Point(0, 0)
        Me.chc番号.Name = "chc番号"
        Me.chc番号.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc番号.Size = New System.Drawing.Size(42, 27)
        Me.chc番号.SortMode = GrapeCity.Win.MultiRow.SortMode.Bidirectional
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc番号.Style = CellStyle6
        Me.chc番号.TabIndex = 0
        Me.chc番号.TabStop = False
        CType(Me.chc番号, GrapeCity.Win.MultiRow.HeaderCell).Value = "番号"
        '
        'gct選定理由
        '
        Me.gct選定理由.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Insert
        Me.gct選定理由.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct選定理由.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct選定理由.AutoConvert = False
        Me.gct選定理由.DataField = "KAIRIYUU"
        Me.gct選定理由.DropDown.AllowDrop = False
        Me.gct選定理由.ExitOnArrowKey = True
        Me.gct選定理由.HighlightText = True
        Me.gct選定理由.Location = New System.Drawing.Point(576, 0)
        Me.gct選定理由.MaxLength = 40
        Me.gct選定理由.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct選定理由.Name = "gct選定理由"
        Me.gct選定理由.Size = New System.Drawing.Size(66, 27)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.[Hiragana]
        CellStyle7.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct選定理由.Style = CellStyle7
        Me.gct選定理由.TabIndex = 5
        Me.gct選定理由.TabStop = False
        Me.gct選定理由.Value = "XXXX-XXXXE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "XXXX-XXXXE"
        Me.gct選定理由.WrapMode = GrapeCity.Win.Editors.WrapMode.WordWrapOnLeadingWord
        '
        'gcn番号_S2
        '
        Me.gcn番号_S2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Insert
        Me.gcn番号_S2.DataField = "MITSEQNO"
        Me.gcn番号_S2.DropDown.AllowDrop = False
        Me.gcn番号_S2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn番号_S2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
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
        CellStyle8.DisabledForeColor = System.Drawing.Color.Black
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ForeColor = System.Drawing.Color.Black
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn番号_S2.Style = CellStyle8
        Me.gcn番号_S2.TabIndex = 0
        Me.gcn番号_S2.TabStop = False
        Me.gcn番号_S2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn番号_S2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct区_S2
        '
        Me.gct区_S2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Insert
        Me.gct区_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct区_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct区_S2.AutoConvert = False
        Me.gct区_S2.DataField = "MITNYUSATU"
        Me.gct区_S2.DropDown.AllowDrop = False
        Me.gct区_S2.Location = New System.Drawing.Point(42, 0)
        Me.gct区_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct区_S2.Name = "gct区_S2"
        Me.gct区_S2.ReadOnly = True
        Me.gct区_S2.Selectable = False
        Me.gct区_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct区_S2.Size = New System.Drawing.Size(31, 27)
        CellStyle9.DisabledForeColor = System.Drawing.Color.Black
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.ForeColor = System.Drawing.Color.Black
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct区_S2.Style = CellStyle9
        Me.gct区_S2.TabIndex = 1
        Me.gct区_S2.TabStop = False
        Me.gct区_S2.Value = "----*-E"
        '
        'gct食品名_S2
        '
        Me.gct食品名_S2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Insert
        Me.gct食品名_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名_S2.AutoConvert = False
        Me.gct食品名_S2.DataField = "FODNAME"
        Me.gct食品名_S2.DropDown.AllowDrop = False
        Me.gct食品名_S2.Location = New System.Drawing.Point(73, 0)
        Me.gct食品名_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct食品名_S2.Name = "gct食品名_S2"
        Me.gct食品名_S2.ReadOnly = True
        Me.gct食品名_S2.Selectable = False
        Me.gct食品名_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品名_S2.Size = New System.Drawing.Size(189, 27)
        CellStyle10.DisabledForeColor = System.Drawing.Color.Black
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.ForeColor = System.Drawing.Color.Black
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名_S2.Style = CellStyle10
        Me.gct食品名_S2.TabIndex = 2
        Me.gct食品名_S2.TabStop = False
        Me.gct食品名_S2.Value = "----*----1----*----2----*----3"
        '
        'gct規格名_S2
        '
        Me.gct規格名_S2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Insert
        Me.gct規格名_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名_S2.AutoConvert = False
        Me.gct規格名_S2.DataField = "MITKIKMEI"
        Me.gct規格名_S2.DropDown.AllowDrop = False
        Me.gct規格名_S2.Location = New System.Drawing.Point(262, 0)
        Me.gct規格名_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gct規格名_S2.Name = "gct規格名_S2"
        Me.gct規格名_S2.ReadOnly = True
        Me.gct規格名_S2.Selectable = False
        Me.gct規格名_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名_S2.Size = New System.Drawing.Size(125, 27)
        CellStyle11.DisabledForeColor = System.Drawing.Color.Black
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ForeColor = System.Drawing.Color.Black
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名_S2.Style = CellStyle11
        Me.gct規格名_S2.TabIndex = 3
        Me.gct規格名_S2.TabStop = False
        Me.gct規格名_S2.Value = "----*----1----*----2"
        '
        'gctメーカー_S2
        '
        Me.gctメーカー_S2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Insert
        Me.gctメーカー_S2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctメーカー_S2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctメーカー_S2.AutoConvert = False
        Me.gctメーカー_S2.DataField = "MITMAKER"
        Me.gctメーカー_S2.DropDown.AllowDrop = False
        Me.gctメーカー_S2.Location = New System.Drawing.Point(387, 0)
        Me.gctメーカー_S2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Character
        Me.gctメーカー_S2.Name = "gctメーカー_S2"
        Me.gctメーカー_S2.ReadOnly = True
        Me.gctメーカー_S2.Selectable = False
        Me.gctメーカー_S2.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctメーカー_S2.Size = New System.Drawing.Size(189, 27)
        CellStyle12.DisabledForeColor = System.Drawing.Color.Black
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.ForeColor = System.Drawing.Color.Black
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctメーカー_S2.Style = CellStyle12
        Me.gctメーカー_S2.TabIndex = 4
        Me.gctメーカー_S2.TabStop = False
        Me.gctメーカー_S2.Value = "----*----1----*----2----*----3"
        '
        'SKYNY050T0
        '
        CellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.White)
        CellStyle13.Border = Border1
        CellStyle13.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.DisabledForeColor = System.Drawing.Color.White
        CellStyle13.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.EditingForeColor = System.Drawing.Color.White
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle13.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[Object]
        CellStyle13.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.All
        CellStyle13.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.MouseOverForeColor = System.Drawing.Color.White
        CellStyle13.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle13.SelectionForeColor = System.Drawing.Color.White
        CellStyle13.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GlyphFitText
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle13.TextAngle = 0.0!
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.OutLine
        CellStyle13.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle13.TextIndent = 0
        CellStyle13.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle13.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle13.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle13
        CellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.White)
        CellStyle14.Border = Border2
        CellStyle14.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.DisabledForeColor = System.Drawing.Color.White
        CellStyle14.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.EditingForeColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle14.ForeColor = System.Drawing.Color.White
        CellStyle14.Format = ""
        CellStyle14.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle14.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[Object]
        CellStyle14.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.All
        CellStyle14.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.MouseOverForeColor = System.Drawing.Color.White
        CellStyle14.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle14.SelectionForeColor = System.Drawing.Color.White
        CellStyle14.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GlyphFitText
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle14.TextAngle = 0.0!
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.OutLine
        CellStyle14.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle14.TextIndent = 0
        CellStyle14.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle14.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle14
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.White)
        CellStyle15.Border = Border3
        CellStyle15.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.DisabledForeColor = System.Drawing.Color.White
        CellStyle15.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.EditingForeColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle15.ForeColor = System.Drawing.Color.White
        CellStyle15.Format = ""
        CellStyle15.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.ImeMode = System.Windows.Forms.ImeMode.[Hiragana]
        CellStyle15.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[Object]
        CellStyle15.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.All
        CellStyle15.Margin = New System.Windows.Forms.Padding(0)
        CellStyle15.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.MouseOverForeColor = System.Drawing.Color.White
        CellStyle15.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle15.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle15.SelectionForeColor = System.Drawing.Color.White
        CellStyle15.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GlyphFitText
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle15.TextAngle = 0.0!
        CellStyle15.TextEffect = GrapeCity.Win.MultiRow.TextEffect.OutLine
        CellStyle15.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle15.TextIndent = 0
        CellStyle15.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle15.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle15.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle15
        CellStyle16.BackColor = System.Drawing.Color.White
        CellStyle16.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.Opposite)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle16.Border = Border4
        CellStyle16.DisabledBackColor = System.Drawing.Color.White
        CellStyle16.DisabledForeColor = System.Drawing.Color.Black
        CellStyle16.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.Opposite)
        CellStyle16.EditingBackColor = System.Drawing.Color.White
        CellStyle16.EditingForeColor = System.Drawing.Color.Black
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle16.ForeColor = System.Drawing.Color.Black
        CellStyle16.Format = ""
        CellStyle16.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Opposite
        CellStyle16.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
        CellStyle16.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle16.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[Object]
        CellStyle16.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.All
        CellStyle16.Margin = New System.Windows.Forms.Padding(0)
        CellStyle16.MouseOverBackColor = System.Drawing.Color.White
        CellStyle16.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle16.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.Opposite)
        CellStyle16.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle16.Padding = New System.Windows.Forms.Padding(0)
        CellStyle16.PatternColor = System.Drawing.Color.Black
        CellStyle16.PatternStyle = GrapeCity.Win.MultiRow.MultiRowHatchStyle.None
        CellStyle16.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle16.SelectionForeColor = System.Drawing.Color.Black
        CellStyle16.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.Horizontal, GrapeCity.Win.MultiRow.GradientDirection.Opposite)
        CellStyle16.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GlyphFitText
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle16.TextAngle = 0.0!
        CellStyle16.TextEffect = GrapeCity.Win.MultiRow.TextEffect.OutLine
        CellStyle16.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle16.TextIndent = 0
        CellStyle16.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle16.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle16.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle16
        Me.Height = 54
        CellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.White)
        CellStyle17.Border = Border5
        CellStyle17.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.DisabledForeColor = System.Drawing.Color.White
        CellStyle17.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.EditingForeColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle17.ForeColor = System.Drawing.Color.White
        CellStyle17.Format = ""
        CellStyle17.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle17.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle17.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[Object]
        CellStyle17.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.All
        CellStyle17.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.MouseOverForeColor = System.Drawing.Color.White
        CellStyle17.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle17.SelectionForeColor = System.Drawing.Color.White
        CellStyle17.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.GlyphFitText
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle17.TextAngle = 0.0!
        CellStyle17.TextEffect = GrapeCity.Win.MultiRow.TextEffect.OutLine
        CellStyle17.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle17.TextIndent = 0
        CellStyle17.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle17.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle17.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle17
        Me.Width = 642

    End Sub
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc選定理由 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gct選定理由 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn番号_S2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct区_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct食品名_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct規格名_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctメーカー_S2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc区 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcメーカー As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc番号 As GrapeCity.Win.MultiRow.ColumnHeaderCell
End Class

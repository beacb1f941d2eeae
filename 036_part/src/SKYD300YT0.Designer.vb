<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Partial Class SKYD300YT0
    Inherits GrapeCity.Win.MultiRow.Template

    'テンプレートは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle37 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle39 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle40 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle41 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle42 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle43 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle44 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle45 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle46 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle47 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle48 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle49 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle50 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle51 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle52 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle53 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle54 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle55 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle56 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc除外F_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc料理コード_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc料理名_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc一人当配給_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc水F_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc残菜量_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc一人量_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc率_S5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn一人当配給量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn除外F = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct料理名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn残菜量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn水F = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn一人量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn率 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct料理コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.Row.Cells.Add(Me.gcn除外F)
        Me.Row.Cells.Add(Me.gct料理名)
        Me.Row.Cells.Add(Me.gcn一人当配給量)
        Me.Row.Cells.Add(Me.gcn水F)
        Me.Row.Cells.Add(Me.gcn残菜量)
        Me.Row.Cells.Add(Me.gcn一人量)
        Me.Row.Cells.Add(Me.gcn率)
        Me.Row.Cells.Add(Me.gct料理コード)
        Me.Row.Height = 20
        Me.Row.Width = 702
        '
        'columnHeaderSection1
        '
        Me.columnHeaderSection1.Cells.Add(Me.chc除外F_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc料理コード_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc料理名_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc一人当配給_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc水F_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc残菜量_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc一人量_S5)
        Me.columnHeaderSection1.Cells.Add(Me.chc率_S5)
        Me.columnHeaderSection1.Height = 20
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        Me.columnHeaderSection1.Width = 702
        '
        'chc除外F_S5
        '
        Me.chc除外F_S5.Enabled = False
        Me.chc除外F_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc除外F_S5.Location = New System.Drawing.Point(0, 0)
        Me.chc除外F_S5.Name = "chc除外F_S5"
        Me.chc除外F_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc除外F_S5.Size = New System.Drawing.Size(45, 20)
        CellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc除外F_S5.Style = CellStyle36
        Me.chc除外F_S5.TabIndex = 0
        Me.chc除外F_S5.TabStop = False
        Me.chc除外F_S5.Value = "*除外"
        '
        'chc料理コード_S5
        '
        Me.chc料理コード_S5.Enabled = False
        Me.chc料理コード_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc料理コード_S5.Location = New System.Drawing.Point(45, 0)
        Me.chc料理コード_S5.Name = "chc料理コード_S5"
        Me.chc料理コード_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc料理コード_S5.Size = New System.Drawing.Size(62, 20)
        Me.chc料理コード_S5.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle37.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc料理コード_S5.Style = CellStyle37
        Me.chc料理コード_S5.TabIndex = 1
        Me.chc料理コード_S5.TabStop = False
        Me.chc料理コード_S5.Value = "料理№"
        '
        'chc料理名_S5
        '
        Me.chc料理名_S5.Enabled = False
        Me.chc料理名_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc料理名_S5.Location = New System.Drawing.Point(107, 0)
        Me.chc料理名_S5.Name = "chc料理名_S5"
        Me.chc料理名_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc料理名_S5.Size = New System.Drawing.Size(295, 20)
        CellStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc料理名_S5.Style = CellStyle38
        Me.chc料理名_S5.TabIndex = 2
        Me.chc料理名_S5.TabStop = False
        Me.chc料理名_S5.Value = "料　理　名　称"
        '
        'chc一人当配給_S5
        '
        Me.chc一人当配給_S5.Enabled = False
        Me.chc一人当配給_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc一人当配給_S5.Location = New System.Drawing.Point(402, 0)
        Me.chc一人当配給_S5.Name = "chc一人当配給_S5"
        Me.chc一人当配給_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc一人当配給_S5.Size = New System.Drawing.Size(97, 20)
        Me.chc一人当配給_S5.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle39.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle39.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc一人当配給_S5.Style = CellStyle39
        Me.chc一人当配給_S5.TabIndex = 3
        Me.chc一人当配給_S5.TabStop = False
        Me.chc一人当配給_S5.Value = "一人当配給g"
        '
        'chc水F_S5
        '
        Me.chc水F_S5.Enabled = False
        Me.chc水F_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc水F_S5.Location = New System.Drawing.Point(499, 0)
        Me.chc水F_S5.Name = "chc水F_S5"
        Me.chc水F_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc水F_S5.Size = New System.Drawing.Size(30, 20)
        Me.chc水F_S5.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc水F_S5.Style = CellStyle40
        Me.chc水F_S5.TabIndex = 4
        Me.chc水F_S5.TabStop = False
        Me.chc水F_S5.Value = "*水"
        '
        'chc残菜量_S5
        '
        Me.chc残菜量_S5.Enabled = False
        Me.chc残菜量_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc残菜量_S5.Location = New System.Drawing.Point(529, 0)
        Me.chc残菜量_S5.Name = "chc残菜量_S5"
        Me.chc残菜量_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc残菜量_S5.Size = New System.Drawing.Size(67, 20)
        Me.chc残菜量_S5.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle41.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle41.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc残菜量_S5.Style = CellStyle41
        Me.chc残菜量_S5.TabIndex = 5
        Me.chc残菜量_S5.TabStop = False
        Me.chc残菜量_S5.Value = "残菜㎏"
        '
        'chc一人量_S5
        '
        Me.chc一人量_S5.Enabled = False
        Me.chc一人量_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc一人量_S5.Location = New System.Drawing.Point(596, 0)
        Me.chc一人量_S5.Name = "chc一人量_S5"
        Me.chc一人量_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc一人量_S5.Size = New System.Drawing.Size(53, 20)
        Me.chc一人量_S5.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle42.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle42.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc一人量_S5.Style = CellStyle42
        Me.chc一人量_S5.TabIndex = 6
        Me.chc一人量_S5.TabStop = False
        Me.chc一人量_S5.Value = "一人g"
        '
        'chc率_S5
        '
        Me.chc率_S5.Enabled = False
        Me.chc率_S5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc率_S5.Location = New System.Drawing.Point(649, 0)
        Me.chc率_S5.Name = "chc率_S5"
        Me.chc率_S5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc率_S5.Size = New System.Drawing.Size(53, 20)
        Me.chc率_S5.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle43.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle43.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc率_S5.Style = CellStyle43
        Me.chc率_S5.TabIndex = 7
        Me.chc率_S5.TabStop = False
        Me.chc率_S5.Value = "率％"
        '
        'gcn一人当配給量
        '
        Me.gcn一人当配給量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn一人当配給量.AlternateText.DisplayZero.Text = " "
        Me.gcn一人当配給量.DataField = "一人当配給量"
        Me.gcn一人当配給量.DropDown.AllowDrop = False
        Me.gcn一人当配給量.Enabled = False
        Me.gcn一人当配給量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn一人当配給量.Fields.DecimalPart.MinDigits = 2
        Me.gcn一人当配給量.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn一人当配給量.Fields.IntegerPart.MaxDigits = 5
        Me.gcn一人当配給量.Fields.IntegerPart.MinDigits = 1
        Me.gcn一人当配給量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn一人当配給量.HighlightText = True
        Me.gcn一人当配給量.Location = New System.Drawing.Point(402, 0)
        Me.gcn一人当配給量.Name = "gcn一人当配給量"
        Me.gcn一人当配給量.NegativeColor = System.Drawing.Color.Black
        Me.gcn一人当配給量.PopUpCalculator.AllowPopUp = False
        Me.gcn一人当配給量.Selectable = False
        Me.gcn一人当配給量.Size = New System.Drawing.Size(97, 20)
        Me.gcn一人当配給量.Spin.AllowSpin = False
        Me.gcn一人当配給量.Spin.SpinOnKeys = False
        CellStyle44.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle44.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle44.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn一人当配給量.Style = CellStyle44
        Me.gcn一人当配給量.TabIndex = 3
        Me.gcn一人当配給量.TabStop = False
        Me.gcn一人当配給量.Value = New Decimal(New Integer() {1234567, 0, 0, 131072})
        Me.gcn一人当配給量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn除外F
        '
        Me.gcn除外F.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn除外F.AlternateText.DisplayZero.Text = " "
        Me.gcn除外F.DataField = "除外F"
        Me.gcn除外F.DropDown.AllowDrop = False
        Me.gcn除外F.Fields.DecimalPart.MaxDigits = 0
        Me.gcn除外F.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn除外F.Fields.IntegerPart.MaxDigits = 1
        Me.gcn除外F.Fields.IntegerPart.MinDigits = 1
        Me.gcn除外F.Fields.SignPrefix.NegativePattern = ""
        Me.gcn除外F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn除外F.HighlightText = True
        Me.gcn除外F.Location = New System.Drawing.Point(0, 0)
        Me.gcn除外F.MaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn除外F.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn除外F.Name = "gcn除外F"
        Me.gcn除外F.NegativeColor = System.Drawing.Color.Black
        Me.gcn除外F.PopUpCalculator.AllowPopUp = False
        Me.gcn除外F.Size = New System.Drawing.Size(45, 20)
        Me.gcn除外F.Spin.AllowSpin = False
        Me.gcn除外F.Spin.SpinOnKeys = False
        CellStyle45.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle45.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle45.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn除外F.Style = CellStyle45
        Me.gcn除外F.TabIndex = 0
        Me.gcn除外F.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn除外F.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct料理名
        '
        Me.gct料理名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.gct料理名.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Filter
        Me.gct料理名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理名.AutoConvert = False
        Me.gct料理名.DataField = "料理名"
        Me.gct料理名.DropDown.AllowDrop = False
        Me.gct料理名.Enabled = False
        Me.gct料理名.ExitOnArrowKey = True
        Me.gct料理名.HighlightText = True
        Me.gct料理名.Location = New System.Drawing.Point(107, 0)
        Me.gct料理名.MaxLength = 40
        Me.gct料理名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.gct料理名.Name = "gct料理名"
        Me.gct料理名.Selectable = False
        Me.gct料理名.Size = New System.Drawing.Size(295, 20)
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle46.Border = Border1
        CellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle46.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle46.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct料理名.Style = CellStyle46
        Me.gct料理名.TabIndex = 2
        Me.gct料理名.TabStop = False
        Me.gct料理名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxx4"
        '
        'gcn残菜量
        '
        Me.gcn残菜量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn残菜量.AlternateText.DisplayZero.Text = " "
        Me.gcn残菜量.DataField = "残菜量"
        Me.gcn残菜量.DropDown.AllowDrop = False
        Me.gcn残菜量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn残菜量.Fields.DecimalPart.MinDigits = 2
        Me.gcn残菜量.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn残菜量.Fields.IntegerPart.MaxDigits = 4
        Me.gcn残菜量.Fields.IntegerPart.MinDigits = 1
        Me.gcn残菜量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn残菜量.HighlightText = True
        Me.gcn残菜量.Location = New System.Drawing.Point(529, 0)
        Me.gcn残菜量.Name = "gcn残菜量"
        Me.gcn残菜量.NegativeColor = System.Drawing.Color.Black
        Me.gcn残菜量.PopUpCalculator.AllowPopUp = False
        Me.gcn残菜量.Size = New System.Drawing.Size(67, 20)
        Me.gcn残菜量.Spin.AllowSpin = False
        Me.gcn残菜量.Spin.SpinOnKeys = False
        CellStyle47.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle47.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle47.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn残菜量.Style = CellStyle47
        Me.gcn残菜量.TabIndex = 5
        Me.gcn残菜量.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn残菜量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn水F
        '
        Me.gcn水F.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn水F.AlternateText.DisplayZero.Text = " "
        Me.gcn水F.DataField = "水F"
        Me.gcn水F.DropDown.AllowDrop = False
        Me.gcn水F.Fields.DecimalPart.MaxDigits = 0
        Me.gcn水F.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn水F.Fields.IntegerPart.MaxDigits = 1
        Me.gcn水F.Fields.IntegerPart.MinDigits = 1
        Me.gcn水F.Fields.SignPrefix.NegativePattern = ""
        Me.gcn水F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn水F.HighlightText = True
        Me.gcn水F.Location = New System.Drawing.Point(499, 0)
        Me.gcn水F.MaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn水F.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn水F.Name = "gcn水F"
        Me.gcn水F.NegativeColor = System.Drawing.Color.Black
        Me.gcn水F.PopUpCalculator.AllowPopUp = False
        Me.gcn水F.Size = New System.Drawing.Size(30, 20)
        Me.gcn水F.Spin.AllowSpin = False
        Me.gcn水F.Spin.SpinOnKeys = False
        CellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle48.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle48.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn水F.Style = CellStyle48
        Me.gcn水F.TabIndex = 4
        Me.gcn水F.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn水F.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn一人量
        '
        Me.gcn一人量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn一人量.AlternateText.DisplayZero.Text = " "
        Me.gcn一人量.DataField = "一人量"
        Me.gcn一人量.DropDown.AllowDrop = False
        Me.gcn一人量.Enabled = False
        Me.gcn一人量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn一人量.Fields.DecimalPart.MinDigits = 2
        Me.gcn一人量.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn一人量.Fields.IntegerPart.MaxDigits = 3
        Me.gcn一人量.Fields.IntegerPart.MinDigits = 1
        Me.gcn一人量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn一人量.HighlightText = True
        Me.gcn一人量.Location = New System.Drawing.Point(596, 0)
        Me.gcn一人量.Name = "gcn一人量"
        Me.gcn一人量.NegativeColor = System.Drawing.Color.Black
        Me.gcn一人量.PopUpCalculator.AllowPopUp = False
        Me.gcn一人量.Selectable = False
        Me.gcn一人量.Size = New System.Drawing.Size(53, 20)
        Me.gcn一人量.Spin.AllowSpin = False
        Me.gcn一人量.Spin.SpinOnKeys = False
        CellStyle49.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle49.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle49.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn一人量.Style = CellStyle49
        Me.gcn一人量.TabIndex = 6
        Me.gcn一人量.TabStop = False
        Me.gcn一人量.Value = New Decimal(New Integer() {12345, 0, 0, 131072})
        Me.gcn一人量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn率
        '
        Me.gcn率.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn率.AlternateText.DisplayZero.Text = " "
        Me.gcn率.DataField = "率"
        Me.gcn率.DropDown.AllowDrop = False
        Me.gcn率.Fields.DecimalPart.MaxDigits = 2
        Me.gcn率.Fields.DecimalPart.MinDigits = 2
        Me.gcn率.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn率.Fields.IntegerPart.MaxDigits = 3
        Me.gcn率.Fields.IntegerPart.MinDigits = 1
        Me.gcn率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn率.HighlightText = True
        Me.gcn率.Location = New System.Drawing.Point(649, 0)
        Me.gcn率.Name = "gcn率"
        Me.gcn率.NegativeColor = System.Drawing.Color.Black
        Me.gcn率.PopUpCalculator.AllowPopUp = False
        Me.gcn率.Size = New System.Drawing.Size(53, 20)
        Me.gcn率.Spin.AllowSpin = False
        Me.gcn率.Spin.SpinOnKeys = False
        CellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle50.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle50.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn率.Style = CellStyle50
        Me.gcn率.TabIndex = 7
        Me.gcn率.Value = New Decimal(New Integer() {99999, 0, 0, 131072})
        Me.gcn率.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct料理コード
        '
        Me.gct料理コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Filter
        Me.gct料理コード.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Filter
        Me.gct料理コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理コード.AutoConvert = False
        Me.gct料理コード.DataField = "料理コード"
        Me.gct料理コード.DropDown.AllowDrop = False
        Me.gct料理コード.Enabled = False
        Me.gct料理コード.ExitOnArrowKey = True
        Me.gct料理コード.HighlightText = True
        Me.gct料理コード.Location = New System.Drawing.Point(45, 0)
        Me.gct料理コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.gct料理コード.Name = "gct料理コード"
        Me.gct料理コード.Selectable = False
        Me.gct料理コード.Size = New System.Drawing.Size(62, 20)
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle51.Border = Border2
        CellStyle51.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        CellStyle51.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle51.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct料理コード.Style = CellStyle51
        Me.gct料理コード.TabIndex = 1
        Me.gct料理コード.TabStop = False
        Me.gct料理コード.Value = "xxxx-xExx1"
        CellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle52.Border = Border3
        CellStyle52.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle52.DisabledForeColor = System.Drawing.Color.White
        CellStyle52.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle52.EditingForeColor = System.Drawing.Color.White
        CellStyle52.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle52.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle52.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle52.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle52.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle52.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle52.MouseOverForeColor = System.Drawing.Color.White
        CellStyle52.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle52.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle52.SelectionForeColor = System.Drawing.Color.White
        CellStyle52.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle52.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle52.TextAngle = 0.0!
        CellStyle52.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle52.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle52.TextIndent = 0
        CellStyle52.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle52.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle52.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle52
        CellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle53.Border = Border4
        CellStyle53.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle53.DisabledForeColor = System.Drawing.Color.White
        CellStyle53.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle53.EditingForeColor = System.Drawing.Color.White
        CellStyle53.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle53.ForeColor = System.Drawing.Color.White
        CellStyle53.Format = ""
        CellStyle53.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle53.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle53.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle53.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle53.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle53.MouseOverForeColor = System.Drawing.Color.White
        CellStyle53.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle53.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle53.SelectionForeColor = System.Drawing.Color.White
        CellStyle53.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle53.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle53.TextAngle = 0.0!
        CellStyle53.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle53.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle53.TextIndent = 0
        CellStyle53.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle53.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle53.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle53
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle54.Border = Border5
        CellStyle54.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.DisabledForeColor = System.Drawing.Color.White
        CellStyle54.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.EditingForeColor = System.Drawing.Color.White
        CellStyle54.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle54.ForeColor = System.Drawing.Color.White
        CellStyle54.Format = ""
        CellStyle54.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle54.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle54.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle54.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle54.Margin = New System.Windows.Forms.Padding(0)
        CellStyle54.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.MouseOverForeColor = System.Drawing.Color.White
        CellStyle54.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle54.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle54.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle54.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.SelectionForeColor = System.Drawing.Color.White
        CellStyle54.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle54.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle54.TextAngle = 0.0!
        CellStyle54.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle54.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle54.TextIndent = 0
        CellStyle54.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle54.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle54.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle54
        CellStyle55.BackColor = System.Drawing.Color.White
        CellStyle55.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Center)
        Border6.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle55.Border = Border6
        CellStyle55.DisabledBackColor = System.Drawing.Color.White
        CellStyle55.DisabledForeColor = System.Drawing.Color.Black
        CellStyle55.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Center)
        CellStyle55.EditingBackColor = System.Drawing.Color.White
        CellStyle55.EditingForeColor = System.Drawing.Color.Black
        CellStyle55.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle55.ForeColor = System.Drawing.Color.Black
        CellStyle55.Format = ""
        CellStyle55.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Center
        CellStyle55.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.None
        CellStyle55.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle55.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle55.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle55.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle55.Margin = New System.Windows.Forms.Padding(0)
        CellStyle55.MouseOverBackColor = System.Drawing.Color.White
        CellStyle55.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle55.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Center)
        CellStyle55.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle55.Padding = New System.Windows.Forms.Padding(0)
        CellStyle55.PatternColor = System.Drawing.Color.Black
        CellStyle55.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle55.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle55.SelectionForeColor = System.Drawing.Color.Black
        CellStyle55.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.None, GrapeCity.Win.MultiRow.GradientDirection.Center)
        CellStyle55.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle55.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle55.TextAngle = 0.0!
        CellStyle55.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle55.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle55.TextIndent = 0
        CellStyle55.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle55.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle55.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle55
        Me.Height = 40
        CellStyle56.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border7.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle56.Border = Border7
        CellStyle56.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.DisabledForeColor = System.Drawing.Color.White
        CellStyle56.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.EditingForeColor = System.Drawing.Color.White
        CellStyle56.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle56.ForeColor = System.Drawing.Color.White
        CellStyle56.Format = ""
        CellStyle56.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle56.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle56.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Normal
        CellStyle56.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.None
        CellStyle56.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.MouseOverForeColor = System.Drawing.Color.White
        CellStyle56.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle56.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.SelectionForeColor = System.Drawing.Color.White
        CellStyle56.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Near
        CellStyle56.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle56.TextAngle = 0.0!
        CellStyle56.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle56.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle56.TextIndent = 0
        CellStyle56.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle56.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle56.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle56
        Me.Width = 702
    End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc料理名_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc料理コード_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc一人当配給_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc除外F_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc残菜量_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn一人当配給量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn除外F As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct料理名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn残菜量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn水F As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc水F_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn一人量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn率 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc一人量_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc率_S5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gct料理コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell

End Class

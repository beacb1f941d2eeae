<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYD079T1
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
        Dim cellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle15 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle16 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle17 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle18 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim cellStyle19 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle20 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle21 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim cellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim border8 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chcコード_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc名称_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc追加_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcタイトル_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc新コード_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc中止_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc置換_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcDBコード_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcDB名称_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc登録データ一覧_S12 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gctコード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct名称 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.chk追加 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.gct新コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.chk中止 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.chk置換 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.gctDBコード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctDB名称 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.Row.Cells.Add(Me.gctコード)
        Me.Row.Cells.Add(Me.gct名称)
        Me.Row.Cells.Add(Me.chk追加)
        Me.Row.Cells.Add(Me.gct新コード)
        Me.Row.Cells.Add(Me.chk中止)
        Me.Row.Cells.Add(Me.chk置換)
        Me.Row.Cells.Add(Me.gctDBコード)
        Me.Row.Cells.Add(Me.gctDB名称)
        Me.Row.Height = 19
        Me.Row.Width = 865
        '
        'columnHeaderSection1
        '
        Me.columnHeaderSection1.Cells.Add(Me.chcコード_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chc名称_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chc追加_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chcタイトル_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chc新コード_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chc中止_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chc置換_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chcDBコード_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chcDB名称_S12)
        Me.columnHeaderSection1.Cells.Add(Me.chc登録データ一覧_S12)
        Me.columnHeaderSection1.Height = 38
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        Me.columnHeaderSection1.Width = 865
        '
        'chcコード_S12
        '
        Me.chcコード_S12.Enabled = False
        Me.chcコード_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcコード_S12.Location = New System.Drawing.Point(0, 20)
        Me.chcコード_S12.Name = "chcコード_S12"
        Me.chcコード_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcコード_S12.Size = New System.Drawing.Size(72, 18)
        Me.chcコード_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcコード_S12.Style = cellStyle1
        Me.chcコード_S12.TabIndex = 1
        Me.chcコード_S12.TabStop = False
        Me.chcコード_S12.Value = "コード"
        '
        'chc名称_S12
        '
        Me.chc名称_S12.Enabled = False
        Me.chc名称_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc名称_S12.Location = New System.Drawing.Point(72, 20)
        Me.chc名称_S12.Name = "chc名称_S12"
        Me.chc名称_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc名称_S12.Size = New System.Drawing.Size(263, 18)
        Me.chc名称_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc名称_S12.Style = cellStyle2
        Me.chc名称_S12.TabIndex = 2
        Me.chc名称_S12.TabStop = False
        Me.chc名称_S12.Value = "名称"
        '
        'chc追加_S12
        '
        Me.chc追加_S12.Enabled = False
        Me.chc追加_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc追加_S12.Location = New System.Drawing.Point(335, 0)
        Me.chc追加_S12.Name = "chc追加_S12"
        Me.chc追加_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc追加_S12.Size = New System.Drawing.Size(27, 38)
        Me.chc追加_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle3.TextAngle = 0!
        cellStyle3.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle3.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc追加_S12.Style = cellStyle3
        Me.chc追加_S12.TabIndex = 3
        Me.chc追加_S12.TabStop = False
        Me.chc追加_S12.Value = "追加"
        '
        'chcタイトル_S12
        '
        Me.chcタイトル_S12.Enabled = False
        Me.chcタイトル_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcタイトル_S12.Location = New System.Drawing.Point(0, 0)
        Me.chcタイトル_S12.Name = "chcタイトル_S12"
        Me.chcタイトル_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcタイトル_S12.Size = New System.Drawing.Size(335, 20)
        Me.chcタイトル_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcタイトル_S12.Style = cellStyle4
        Me.chcタイトル_S12.TabIndex = 0
        Me.chcタイトル_S12.TabStop = False
        Me.chcタイトル_S12.Value = "取込データ一覧"
        '
        'chc新コード_S12
        '
        Me.chc新コード_S12.Enabled = False
        Me.chc新コード_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc新コード_S12.Location = New System.Drawing.Point(362, 0)
        Me.chc新コード_S12.Name = "chc新コード_S12"
        Me.chc新コード_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc新コード_S12.Size = New System.Drawing.Size(83, 38)
        Me.chc新コード_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc新コード_S12.Style = cellStyle5
        Me.chc新コード_S12.TabIndex = 4
        Me.chc新コード_S12.TabStop = False
        Me.chc新コード_S12.Value = "新コード"
        '
        'chc中止_S12
        '
        Me.chc中止_S12.Enabled = False
        Me.chc中止_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc中止_S12.Location = New System.Drawing.Point(445, 0)
        Me.chc中止_S12.Name = "chc中止_S12"
        Me.chc中止_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc中止_S12.Size = New System.Drawing.Size(27, 38)
        Me.chc中止_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle6.TextAngle = 0!
        cellStyle6.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle6.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle6.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc中止_S12.Style = cellStyle6
        Me.chc中止_S12.TabIndex = 5
        Me.chc中止_S12.TabStop = False
        Me.chc中止_S12.Value = "中止"
        '
        'chc置換_S12
        '
        Me.chc置換_S12.Enabled = False
        Me.chc置換_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc置換_S12.Location = New System.Drawing.Point(472, 0)
        Me.chc置換_S12.Name = "chc置換_S12"
        Me.chc置換_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc置換_S12.Size = New System.Drawing.Size(27, 38)
        Me.chc置換_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle7.TextAngle = 0!
        cellStyle7.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle7.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle7.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc置換_S12.Style = cellStyle7
        Me.chc置換_S12.TabIndex = 6
        Me.chc置換_S12.TabStop = False
        Me.chc置換_S12.Value = "置換"
        '
        'chcDBコード_S12
        '
        Me.chcDBコード_S12.Enabled = False
        Me.chcDBコード_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcDBコード_S12.Location = New System.Drawing.Point(499, 20)
        Me.chcDBコード_S12.Name = "chcDBコード_S12"
        Me.chcDBコード_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcDBコード_S12.Size = New System.Drawing.Size(72, 18)
        Me.chcDBコード_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcDBコード_S12.Style = cellStyle8
        Me.chcDBコード_S12.TabIndex = 7
        Me.chcDBコード_S12.TabStop = False
        Me.chcDBコード_S12.Value = "コード"
        '
        'chcDB名称_S12
        '
        Me.chcDB名称_S12.Enabled = False
        Me.chcDB名称_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcDB名称_S12.Location = New System.Drawing.Point(571, 20)
        Me.chcDB名称_S12.Name = "chcDB名称_S12"
        Me.chcDB名称_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcDB名称_S12.Size = New System.Drawing.Size(294, 18)
        Me.chcDB名称_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcDB名称_S12.Style = cellStyle9
        Me.chcDB名称_S12.TabIndex = 8
        Me.chcDB名称_S12.TabStop = False
        Me.chcDB名称_S12.Value = "名称"
        '
        'chc登録データ一覧_S12
        '
        Me.chc登録データ一覧_S12.Enabled = False
        Me.chc登録データ一覧_S12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc登録データ一覧_S12.Location = New System.Drawing.Point(499, 0)
        Me.chc登録データ一覧_S12.Name = "chc登録データ一覧_S12"
        Me.chc登録データ一覧_S12.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc登録データ一覧_S12.Size = New System.Drawing.Size(366, 20)
        Me.chc登録データ一覧_S12.SortMode = GrapeCity.Win.MultiRow.SortMode.Programmatic
        cellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc登録データ一覧_S12.Style = cellStyle10
        Me.chc登録データ一覧_S12.TabIndex = 9
        Me.chc登録データ一覧_S12.TabStop = False
        Me.chc登録データ一覧_S12.Value = "登録データ一覧"
        '
        'gctコード
        '
        Me.gctコード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctコード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctコード.AutoConvert = False
        Me.gctコード.DataField = "コード"
        Me.gctコード.DropDown.AllowDrop = False
        Me.gctコード.Enabled = False
        Me.gctコード.ExitOnArrowKey = True
        Me.gctコード.HighlightText = True
        Me.gctコード.Location = New System.Drawing.Point(0, 0)
        Me.gctコード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctコード.Name = "gctコード"
        Me.gctコード.ReadOnly = True
        Me.gctコード.Selectable = False
        Me.gctコード.Size = New System.Drawing.Size(72, 19)
        cellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctコード.Style = cellStyle11
        Me.gctコード.TabIndex = 0
        Me.gctコード.TabStop = False
        Me.gctコード.Value = "XXXXXX"
        '
        'gct名称
        '
        Me.gct名称.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct名称.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct名称.AutoConvert = False
        Me.gct名称.DataField = "名称"
        Me.gct名称.DropDown.AllowDrop = False
        Me.gct名称.Enabled = False
        Me.gct名称.ExitOnArrowKey = True
        Me.gct名称.HighlightText = True
        Me.gct名称.Location = New System.Drawing.Point(72, 0)
        Me.gct名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct名称.Name = "gct名称"
        Me.gct名称.ReadOnly = True
        Me.gct名称.Selectable = False
        Me.gct名称.Size = New System.Drawing.Size(263, 19)
        cellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct名称.Style = cellStyle12
        Me.gct名称.TabIndex = 1
        Me.gct名称.TabStop = False
        Me.gct名称.Value = "XXXXXXXXX1XXXXXXXXX2XXXXXXXXX3XXXXXXXXX4"
        '
        'chk追加
        '
        Me.chk追加.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk追加.FalseValue = "0"
        Me.chk追加.IndeterminateValue = "0"
        Me.chk追加.Location = New System.Drawing.Point(335, 0)
        Me.chk追加.Name = "chk追加"
        Me.chk追加.Size = New System.Drawing.Size(27, 19)
        border1.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border1.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border1.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border1.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        cellStyle13.Border = border1
        cellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.chk追加.Style = cellStyle13
        Me.chk追加.TabIndex = 2
        Me.chk追加.TrueValue = "1"
        Me.chk追加.Value = False
        '
        'gct新コード
        '
        Me.gct新コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Disable
        Me.gct新コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct新コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct新コード.AutoConvert = False
        Me.gct新コード.DataField = "新コード"
        Me.gct新コード.DropDown.AllowDrop = False
        Me.gct新コード.ExitOnArrowKey = True
        Me.gct新コード.Format = "A9"
        Me.gct新コード.HighlightText = True
        Me.gct新コード.Location = New System.Drawing.Point(362, 0)
        Me.gct新コード.MaxLength = 7
        Me.gct新コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct新コード.Name = "gct新コード"
        Me.gct新コード.Size = New System.Drawing.Size(83, 19)
        cellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct新コード.Style = cellStyle14
        Me.gct新コード.TabIndex = 3
        Me.gct新コード.TabStop = False
        Me.gct新コード.Value = "XXXXXXE"
        '
        'chk中止
        '
        Me.chk中止.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk中止.FalseValue = "0"
        Me.chk中止.IndeterminateValue = "0"
        Me.chk中止.Location = New System.Drawing.Point(445, 0)
        Me.chk中止.Name = "chk中止"
        Me.chk中止.Size = New System.Drawing.Size(27, 19)
        border2.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border2.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border2.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border2.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        cellStyle15.Border = border2
        cellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.chk中止.Style = cellStyle15
        Me.chk中止.TabIndex = 4
        Me.chk中止.TrueValue = "1"
        Me.chk中止.Value = False
        '
        'chk置換
        '
        Me.chk置換.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk置換.FalseValue = "0"
        Me.chk置換.IndeterminateValue = "0"
        Me.chk置換.Location = New System.Drawing.Point(472, 0)
        Me.chk置換.Name = "chk置換"
        Me.chk置換.Size = New System.Drawing.Size(27, 19)
        border3.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border3.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border3.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        border3.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        cellStyle16.Border = border3
        cellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.chk置換.Style = cellStyle16
        Me.chk置換.TabIndex = 5
        Me.chk置換.TrueValue = "1"
        Me.chk置換.Value = False
        '
        'gctDBコード
        '
        Me.gctDBコード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctDBコード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctDBコード.AutoConvert = False
        Me.gctDBコード.DataField = "DBコード"
        Me.gctDBコード.DropDown.AllowDrop = False
        Me.gctDBコード.Enabled = False
        Me.gctDBコード.ExitOnArrowKey = True
        Me.gctDBコード.HighlightText = True
        Me.gctDBコード.Location = New System.Drawing.Point(499, 0)
        Me.gctDBコード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctDBコード.Name = "gctDBコード"
        Me.gctDBコード.ReadOnly = True
        Me.gctDBコード.Selectable = False
        Me.gctDBコード.Size = New System.Drawing.Size(72, 19)
        cellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctDBコード.Style = cellStyle17
        Me.gctDBコード.TabIndex = 6
        Me.gctDBコード.TabStop = False
        Me.gctDBコード.Value = "XXXXXX"
        '
        'gctDB名称
        '
        Me.gctDB名称.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctDB名称.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctDB名称.AutoConvert = False
        Me.gctDB名称.DataField = "DB名称"
        Me.gctDB名称.DropDown.AllowDrop = False
        Me.gctDB名称.Enabled = False
        Me.gctDB名称.ExitOnArrowKey = True
        Me.gctDB名称.HighlightText = True
        Me.gctDB名称.Location = New System.Drawing.Point(571, 0)
        Me.gctDB名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctDB名称.Name = "gctDB名称"
        Me.gctDB名称.ReadOnly = True
        Me.gctDB名称.Selectable = False
        Me.gctDB名称.Size = New System.Drawing.Size(294, 19)
        cellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctDB名称.Style = cellStyle18
        Me.gctDB名称.TabIndex = 7
        Me.gctDB名称.TabStop = False
        Me.gctDB名称.Value = "XXXXXXXXX1XXXXXXXXX2XXXXXXXXX3XXXXXXXXX4"
        '
        'SKYD079T1
        '
        cellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        cellStyle19.Border = border4
        cellStyle19.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle19.DisabledForeColor = System.Drawing.Color.White
        cellStyle19.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle19.EditingForeColor = System.Drawing.Color.White
        cellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        cellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle19.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle19.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle19.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[False]
        cellStyle19.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Word
        cellStyle19.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle19.MouseOverForeColor = System.Drawing.Color.White
        cellStyle19.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle19.SelectionForeColor = System.Drawing.Color.White
        cellStyle19.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBreak
        cellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        cellStyle19.TextAngle = 0!
        cellStyle19.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        cellStyle19.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        cellStyle19.TextIndent = 0
        cellStyle19.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle19.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle19.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = cellStyle19
        cellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        cellStyle20.Border = border5
        cellStyle20.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle20.DisabledForeColor = System.Drawing.Color.White
        cellStyle20.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle20.EditingForeColor = System.Drawing.Color.White
        cellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        cellStyle20.ForeColor = System.Drawing.Color.White
        cellStyle20.Format = ""
        cellStyle20.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle20.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle20.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[False]
        cellStyle20.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Word
        cellStyle20.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle20.MouseOverForeColor = System.Drawing.Color.White
        cellStyle20.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle20.SelectionForeColor = System.Drawing.Color.White
        cellStyle20.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBreak
        cellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        cellStyle20.TextAngle = 0!
        cellStyle20.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        cellStyle20.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        cellStyle20.TextIndent = 0
        cellStyle20.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle20.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle20.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = cellStyle20
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        cellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        border6.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        cellStyle21.Border = border6
        cellStyle21.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle21.DisabledForeColor = System.Drawing.Color.White
        cellStyle21.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle21.EditingForeColor = System.Drawing.Color.White
        cellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        cellStyle21.ForeColor = System.Drawing.Color.White
        cellStyle21.Format = ""
        cellStyle21.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        cellStyle21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cellStyle21.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[False]
        cellStyle21.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Word
        cellStyle21.Margin = New System.Windows.Forms.Padding(0)
        cellStyle21.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle21.MouseOverForeColor = System.Drawing.Color.White
        cellStyle21.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        cellStyle21.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        cellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle21.SelectionForeColor = System.Drawing.Color.White
        cellStyle21.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBreak
        cellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        cellStyle21.TextAngle = 0!
        cellStyle21.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        cellStyle21.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        cellStyle21.TextIndent = 0
        cellStyle21.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle21.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle21.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = cellStyle21
        cellStyle22.BackColor = System.Drawing.Color.White
        cellStyle22.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.FromCenter, GrapeCity.Win.MultiRow.GradientDirection.LeftRight)
        border7.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        cellStyle22.Border = border7
        cellStyle22.DisabledBackColor = System.Drawing.Color.White
        cellStyle22.DisabledForeColor = System.Drawing.Color.Black
        cellStyle22.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.FromCenter, GrapeCity.Win.MultiRow.GradientDirection.LeftRight)
        cellStyle22.EditingBackColor = System.Drawing.Color.White
        cellStyle22.EditingForeColor = System.Drawing.Color.Black
        cellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        cellStyle22.ForeColor = System.Drawing.Color.Black
        cellStyle22.Format = ""
        cellStyle22.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.LeftRight
        cellStyle22.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.FromCenter
        cellStyle22.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle22.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle22.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[False]
        cellStyle22.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Word
        cellStyle22.Margin = New System.Windows.Forms.Padding(0)
        cellStyle22.MouseOverBackColor = System.Drawing.Color.White
        cellStyle22.MouseOverForeColor = System.Drawing.Color.Black
        cellStyle22.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.FromCenter, GrapeCity.Win.MultiRow.GradientDirection.LeftRight)
        cellStyle22.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle22.Padding = New System.Windows.Forms.Padding(0)
        cellStyle22.PatternColor = System.Drawing.Color.Black
        cellStyle22.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        cellStyle22.SelectionBackColor = System.Drawing.Color.Yellow
        cellStyle22.SelectionForeColor = System.Drawing.Color.Black
        cellStyle22.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(Nothing, GrapeCity.Win.MultiRow.GradientStyle.FromCenter, GrapeCity.Win.MultiRow.GradientDirection.LeftRight)
        cellStyle22.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBreak
        cellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        cellStyle22.TextAngle = 0!
        cellStyle22.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        cellStyle22.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        cellStyle22.TextIndent = 0
        cellStyle22.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle22.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle22.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = cellStyle22
        Me.Height = 57
        cellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        border8.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        cellStyle23.Border = border8
        cellStyle23.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle23.DisabledForeColor = System.Drawing.Color.White
        cellStyle23.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle23.EditingForeColor = System.Drawing.Color.White
        cellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        cellStyle23.ForeColor = System.Drawing.Color.White
        cellStyle23.Format = ""
        cellStyle23.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        cellStyle23.ImeMode = System.Windows.Forms.ImeMode.Disable
        cellStyle23.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[False]
        cellStyle23.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Word
        cellStyle23.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle23.MouseOverForeColor = System.Drawing.Color.White
        cellStyle23.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        cellStyle23.SelectionForeColor = System.Drawing.Color.White
        cellStyle23.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBreak
        cellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        cellStyle23.TextAngle = 0!
        cellStyle23.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        cellStyle23.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        cellStyle23.TextIndent = 0
        cellStyle23.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        cellStyle23.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        cellStyle23.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = cellStyle23
        Me.Width = 865

    End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chcコード_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc名称_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc追加_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcタイトル_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gctコード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct名称 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chk追加 As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents gct新コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chk中止 As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents chk置換 As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents gctDBコード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctDB名称 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc新コード_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc中止_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc置換_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcDBコード_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcDB名称_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc登録データ一覧_S12 As GrapeCity.Win.MultiRow.ColumnHeaderCell
End Class

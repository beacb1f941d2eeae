<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(True)> _
Partial Class SKYD020_MainT1
    Inherits GrapeCity.Win.MultiRow.Template

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim CellStyle22 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle23 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle24 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle25 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle26 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle27 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle28 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle29 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle30 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle31 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle33 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle35 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle37 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle39 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle40 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle41 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle42 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle43 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle44 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim ListItem1 As GrapeCity.Win.MultiRow.InputMan.ListItem = New GrapeCity.Win.MultiRow.InputMan.ListItem()
        Dim SubItem1 As GrapeCity.Win.MultiRow.InputMan.SubItem = New GrapeCity.Win.MultiRow.InputMan.SubItem()
        Dim ListItem2 As GrapeCity.Win.MultiRow.InputMan.ListItem = New GrapeCity.Win.MultiRow.InputMan.ListItem()
        Dim SubItem2 As GrapeCity.Win.MultiRow.InputMan.SubItem = New GrapeCity.Win.MultiRow.InputMan.SubItem()
        Dim ListItem3 As GrapeCity.Win.MultiRow.InputMan.ListItem = New GrapeCity.Win.MultiRow.InputMan.ListItem()
        Dim SubItem3 As GrapeCity.Win.MultiRow.InputMan.SubItem = New GrapeCity.Win.MultiRow.InputMan.SubItem()
        Dim DropDownButton1 As GrapeCity.Win.MultiRow.InputMan.DropDownButton = New GrapeCity.Win.MultiRow.InputMan.DropDownButton()
        Dim CellStyle45 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle46 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle47 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle48 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle49 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle50 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc行No = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcコード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc倍率 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc個数1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単位1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc使用量1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc個数2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単位2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc使用量2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc個数3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単位3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc使用量3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc個数4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単位4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc使用量4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc主食区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc調理形態 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc直送区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcn行No = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct食品コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct料理名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn倍率 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn個数1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct単位1 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn使用量1 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn個数2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct単位2 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn使用量2 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn個数3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct単位3 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn使用量3 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn個数4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct単位4 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn使用量4 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct料理区分名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn料理コード = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct食品名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctひらがな料理名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.chk主食マーク = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.gct空白 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn調理形態 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.chk直送区分 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        Me.cmb料理区分名 = New GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell(False)
        CType(Me.cmb料理区分名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn行No)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品コード)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct料理名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn倍率)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn個数1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct単位1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn使用量1)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn個数2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct単位2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn使用量2)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn個数3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct単位3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn使用量3)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn個数4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct単位4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn使用量4)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct料理区分名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn料理コード)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct食品名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gctひらがな料理名)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chk主食マーク)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gct空白)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.gcn調理形態)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chk直送区分)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.cmb料理区分名)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).DefaultCellStyle = CellStyle1
        Me.Row.Height = 57
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 977
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc行No)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chcコード)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc食品名)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc倍率)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc個数1)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単位1)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc使用量1)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc個数2)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単位2)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc使用量2)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc個数3)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単位3)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc使用量3)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc個数4)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc単位4)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc使用量4)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc区分)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc主食区分)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc調理形態)
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.chc直送区分)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).DefaultHeaderCellStyle = CellStyle2
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 19
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        CType(Me.columnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 977
        '
        'chc行No
        '
        Me.chc行No.Enabled = False
        Me.chc行No.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc行No.Location = New System.Drawing.Point(0, 0)
        Me.chc行No.Name = "chc行No"
        Me.chc行No.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc行No.Size = New System.Drawing.Size(25, 19)
        Me.chc行No.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc行No.Style = CellStyle3
        Me.chc行No.TabIndex = 0
        Me.chc行No.TabStop = False
        Me.chc行No.Value = "No"
        '
        'chcコード
        '
        Me.chcコード.Enabled = False
        Me.chcコード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcコード.Location = New System.Drawing.Point(77, 0)
        Me.chcコード.Name = "chcコード"
        Me.chcコード.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chcコード.Size = New System.Drawing.Size(62, 19)
        Me.chcコード.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chcコード.Style = CellStyle4
        Me.chcコード.TabIndex = 2
        Me.chcコード.TabStop = False
        Me.chcコード.Value = "コード"
        '
        'chc食品名
        '
        Me.chc食品名.Enabled = False
        Me.chc食品名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(139, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc食品名.Size = New System.Drawing.Size(246, 19)
        Me.chc食品名.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle5
        Me.chc食品名.TabIndex = 3
        Me.chc食品名.TabStop = False
        Me.chc食品名.Value = "食品名"
        '
        'chc倍率
        '
        Me.chc倍率.Enabled = False
        Me.chc倍率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc倍率.Location = New System.Drawing.Point(453, 0)
        Me.chc倍率.Name = "chc倍率"
        Me.chc倍率.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc倍率.Size = New System.Drawing.Size(40, 19)
        Me.chc倍率.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc倍率.Style = CellStyle6
        Me.chc倍率.TabIndex = 7
        Me.chc倍率.TabStop = False
        Me.chc倍率.Value = "倍率"
        '
        'chc個数1
        '
        Me.chc個数1.Enabled = False
        Me.chc個数1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数1.Location = New System.Drawing.Point(493, 0)
        Me.chc個数1.Name = "chc個数1"
        Me.chc個数1.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc個数1.Size = New System.Drawing.Size(50, 19)
        Me.chc個数1.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数1.Style = CellStyle7
        Me.chc個数1.TabIndex = 8
        Me.chc個数1.TabStop = False
        Me.chc個数1.Value = "個数"
        '
        'chc単位1
        '
        Me.chc単位1.Enabled = False
        Me.chc単位1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位1.Location = New System.Drawing.Point(543, 0)
        Me.chc単位1.Name = "chc単位1"
        Me.chc単位1.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc単位1.Size = New System.Drawing.Size(18, 19)
        Me.chc単位1.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位1.Style = CellStyle8
        Me.chc単位1.TabIndex = 9
        Me.chc単位1.TabStop = False
        Me.chc単位1.Value = "単"
        '
        'chc使用量1
        '
        Me.chc使用量1.Enabled = False
        Me.chc使用量1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量1.Location = New System.Drawing.Point(561, 0)
        Me.chc使用量1.Name = "chc使用量1"
        Me.chc使用量1.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc使用量1.Size = New System.Drawing.Size(53, 19)
        Me.chc使用量1.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量1.Style = CellStyle9
        Me.chc使用量1.TabIndex = 10
        Me.chc使用量1.TabStop = False
        Me.chc使用量1.Value = "使用量"
        '
        'chc個数2
        '
        Me.chc個数2.Enabled = False
        Me.chc個数2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数2.Location = New System.Drawing.Point(614, 0)
        Me.chc個数2.Name = "chc個数2"
        Me.chc個数2.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc個数2.Size = New System.Drawing.Size(50, 19)
        Me.chc個数2.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数2.Style = CellStyle10
        Me.chc個数2.TabIndex = 11
        Me.chc個数2.TabStop = False
        Me.chc個数2.Value = "個数"
        '
        'chc単位2
        '
        Me.chc単位2.Enabled = False
        Me.chc単位2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位2.Location = New System.Drawing.Point(664, 0)
        Me.chc単位2.Name = "chc単位2"
        Me.chc単位2.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc単位2.Size = New System.Drawing.Size(18, 19)
        Me.chc単位2.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位2.Style = CellStyle11
        Me.chc単位2.TabIndex = 12
        Me.chc単位2.TabStop = False
        Me.chc単位2.Value = "単"
        '
        'chc使用量2
        '
        Me.chc使用量2.Enabled = False
        Me.chc使用量2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量2.Location = New System.Drawing.Point(682, 0)
        Me.chc使用量2.Name = "chc使用量2"
        Me.chc使用量2.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc使用量2.Size = New System.Drawing.Size(53, 19)
        Me.chc使用量2.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量2.Style = CellStyle12
        Me.chc使用量2.TabIndex = 13
        Me.chc使用量2.TabStop = False
        Me.chc使用量2.Value = "使用量"
        '
        'chc個数3
        '
        Me.chc個数3.Enabled = False
        Me.chc個数3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数3.Location = New System.Drawing.Point(735, 0)
        Me.chc個数3.Name = "chc個数3"
        Me.chc個数3.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc個数3.Size = New System.Drawing.Size(50, 19)
        Me.chc個数3.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数3.Style = CellStyle13
        Me.chc個数3.TabIndex = 14
        Me.chc個数3.TabStop = False
        Me.chc個数3.Value = "個数"
        '
        'chc単位3
        '
        Me.chc単位3.Enabled = False
        Me.chc単位3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位3.Location = New System.Drawing.Point(785, 0)
        Me.chc単位3.Name = "chc単位3"
        Me.chc単位3.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc単位3.Size = New System.Drawing.Size(18, 19)
        Me.chc単位3.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位3.Style = CellStyle14
        Me.chc単位3.TabIndex = 15
        Me.chc単位3.TabStop = False
        Me.chc単位3.Value = "単"
        '
        'chc使用量3
        '
        Me.chc使用量3.Enabled = False
        Me.chc使用量3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量3.Location = New System.Drawing.Point(803, 0)
        Me.chc使用量3.Name = "chc使用量3"
        Me.chc使用量3.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc使用量3.Size = New System.Drawing.Size(53, 19)
        Me.chc使用量3.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量3.Style = CellStyle15
        Me.chc使用量3.TabIndex = 16
        Me.chc使用量3.TabStop = False
        Me.chc使用量3.Value = "使用量"
        '
        'chc個数4
        '
        Me.chc個数4.Enabled = False
        Me.chc個数4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数4.Location = New System.Drawing.Point(856, 0)
        Me.chc個数4.Name = "chc個数4"
        Me.chc個数4.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc個数4.Size = New System.Drawing.Size(50, 19)
        Me.chc個数4.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数4.Style = CellStyle16
        Me.chc個数4.TabIndex = 17
        Me.chc個数4.TabStop = False
        Me.chc個数4.Value = "個数"
        '
        'chc単位4
        '
        Me.chc単位4.Enabled = False
        Me.chc単位4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位4.Location = New System.Drawing.Point(906, 0)
        Me.chc単位4.Name = "chc単位4"
        Me.chc単位4.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc単位4.Size = New System.Drawing.Size(18, 19)
        Me.chc単位4.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位4.Style = CellStyle17
        Me.chc単位4.TabIndex = 18
        Me.chc単位4.TabStop = False
        Me.chc単位4.Value = "単"
        '
        'chc使用量4
        '
        Me.chc使用量4.Enabled = False
        Me.chc使用量4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量4.Location = New System.Drawing.Point(924, 0)
        Me.chc使用量4.Name = "chc使用量4"
        Me.chc使用量4.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc使用量4.Size = New System.Drawing.Size(53, 19)
        Me.chc使用量4.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量4.Style = CellStyle18
        Me.chc使用量4.TabIndex = 19
        Me.chc使用量4.TabStop = False
        Me.chc使用量4.Value = "使用量"
        '
        'chc区分
        '
        Me.chc区分.Enabled = False
        Me.chc区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc区分.Location = New System.Drawing.Point(25, 0)
        Me.chc区分.Name = "chc区分"
        Me.chc区分.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc区分.Size = New System.Drawing.Size(52, 19)
        Me.chc区分.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc区分.Style = CellStyle19
        Me.chc区分.TabIndex = 1
        Me.chc区分.TabStop = False
        Me.chc区分.Value = "区分"
        '
        'chc主食区分
        '
        Me.chc主食区分.Enabled = False
        Me.chc主食区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc主食区分.Location = New System.Drawing.Point(385, 0)
        Me.chc主食区分.Name = "chc主食区分"
        Me.chc主食区分.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc主食区分.Size = New System.Drawing.Size(18, 19)
        Me.chc主食区分.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc主食区分.Style = CellStyle20
        Me.chc主食区分.TabIndex = 4
        Me.chc主食区分.TabStop = False
        Me.chc主食区分.Value = "食"
        '
        'chc調理形態
        '
        Me.chc調理形態.Enabled = False
        Me.chc調理形態.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc調理形態.Location = New System.Drawing.Point(403, 0)
        Me.chc調理形態.Name = "chc調理形態"
        Me.chc調理形態.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc調理形態.Size = New System.Drawing.Size(32, 19)
        Me.chc調理形態.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc調理形態.Style = CellStyle21
        Me.chc調理形態.TabIndex = 5
        Me.chc調理形態.TabStop = False
        Me.chc調理形態.Value = "形態"
        '
        'chc直送区分
        '
        Me.chc直送区分.Enabled = False
        Me.chc直送区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc直送区分.Location = New System.Drawing.Point(435, 0)
        Me.chc直送区分.Name = "chc直送区分"
        Me.chc直送区分.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc直送区分.Size = New System.Drawing.Size(18, 19)
        Me.chc直送区分.SortMode = CType(2, GrapeCity.Win.MultiRow.SortMode)
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc直送区分.Style = CellStyle22
        Me.chc直送区分.TabIndex = 6
        Me.chc直送区分.TabStop = False
        Me.chc直送区分.Value = "送"
        '
        'gcn行No
        '
        Me.gcn行No.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn行No.DataField = "KONRSNO"
        Me.gcn行No.DropDown.AllowDrop = False
        Me.gcn行No.Fields.DecimalPart.MaxDigits = 0
        Me.gcn行No.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn行No.Fields.IntegerPart.MaxDigits = 2
        Me.gcn行No.Fields.IntegerPart.MinDigits = 2
        Me.gcn行No.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn行No.HighlightText = True
        Me.gcn行No.Location = New System.Drawing.Point(0, 0)
        Me.gcn行No.Name = "gcn行No"
        Me.gcn行No.NegativeColor = System.Drawing.Color.Black
        Me.gcn行No.PopUpCalculator.AllowPopUp = False
        Me.gcn行No.ReadOnly = True
        Me.gcn行No.Size = New System.Drawing.Size(25, 19)
        Me.gcn行No.Spin.AllowSpin = False
        Me.gcn行No.Spin.SpinOnKeys = False
        CellStyle23.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn行No.Style = CellStyle23
        Me.gcn行No.TabIndex = 0
        Me.gcn行No.TabStop = False
        Me.gcn行No.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn行No.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gct食品コード
        '
        Me.gct食品コード.AllowSpace = CType(0, GrapeCity.Win.Editors.AllowSpace)
        Me.gct食品コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoConvert = False
        Me.gct食品コード.DataField = "KONSCD"
        Me.gct食品コード.DropDown.AllowDrop = False
        Me.gct食品コード.ExitOnArrowKey = True
        Me.gct食品コード.Format = "A9"
        Me.gct食品コード.HighlightText = True
        Me.gct食品コード.Location = New System.Drawing.Point(77, 38)
        Me.gct食品コード.MaxLength = 7
        Me.gct食品コード.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct食品コード.Name = "gct食品コード"
        Me.gct食品コード.Size = New System.Drawing.Size(62, 19)
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品コード.Style = CellStyle24
        Me.gct食品コード.TabIndex = 4
        Me.gct食品コード.Value = "123456E"
        '
        'gct料理名
        '
        Me.gct料理名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理名.AutoConvert = False
        Me.gct料理名.DataField = "KONRYORIMEI"
        Me.gct料理名.DropDown.AllowDrop = False
        Me.gct料理名.ExitOnArrowKey = True
        Me.gct料理名.HighlightText = True
        Me.gct料理名.Location = New System.Drawing.Point(139, 0)
        Me.gct料理名.MaxLength = 40
        Me.gct料理名.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct料理名.Name = "gct料理名"
        Me.gct料理名.Size = New System.Drawing.Size(246, 19)
        CellStyle25.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct料理名.Style = CellStyle25
        Me.gct料理名.TabIndex = 5
        Me.gct料理名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxxE"
        '
        'gcn倍率
        '
        Me.gcn倍率.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn倍率.AlternateText.DisplayZero.Text = " "
        Me.gcn倍率.DataField = "KONBIRIT"
        Me.gcn倍率.DropDown.AllowDrop = False
        Me.gcn倍率.Fields.DecimalPart.MaxDigits = 1
        Me.gcn倍率.Fields.DecimalPart.MinDigits = 1
        Me.gcn倍率.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn倍率.Fields.IntegerPart.MaxDigits = 3
        Me.gcn倍率.Fields.IntegerPart.MinDigits = 1
        Me.gcn倍率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn倍率.HighlightText = True
        Me.gcn倍率.Location = New System.Drawing.Point(453, 0)
        Me.gcn倍率.Name = "gcn倍率"
        Me.gcn倍率.NegativeColor = System.Drawing.Color.Black
        Me.gcn倍率.PopUpCalculator.AllowPopUp = False
        Me.gcn倍率.Size = New System.Drawing.Size(40, 19)
        Me.gcn倍率.Spin.AllowSpin = False
        Me.gcn倍率.Spin.SpinOnKeys = False
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn倍率.Style = CellStyle26
        Me.gcn倍率.TabIndex = 12
        Me.gcn倍率.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn倍率.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn個数1
        '
        Me.gcn個数1.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn個数1.AlternateText.DisplayZero.Text = " "
        Me.gcn個数1.DataField = "KONKOSU1"
        Me.gcn個数1.DropDown.AllowDrop = False
        Me.gcn個数1.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn個数1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数1.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数1.HighlightText = True
        Me.gcn個数1.Location = New System.Drawing.Point(493, 0)
        Me.gcn個数1.Name = "gcn個数1"
        Me.gcn個数1.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数1.PopUpCalculator.AllowPopUp = False
        Me.gcn個数1.Size = New System.Drawing.Size(50, 19)
        Me.gcn個数1.Spin.AllowSpin = False
        Me.gcn個数1.Spin.SpinOnKeys = False
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数1.Style = CellStyle27
        Me.gcn個数1.TabIndex = 13
        Me.gcn個数1.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        '
        'gct単位1
        '
        Me.gct単位1.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位1.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位1.AutoConvert = False
        Me.gct単位1.DataField = "TANI1"
        Me.gct単位1.DropDown.AllowDrop = False
        Me.gct単位1.ExitOnArrowKey = True
        Me.gct単位1.HighlightText = True
        Me.gct単位1.Location = New System.Drawing.Point(543, 0)
        Me.gct単位1.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct単位1.Name = "gct単位1"
        Me.gct単位1.ReadOnly = True
        Me.gct単位1.Size = New System.Drawing.Size(18, 19)
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位1.Style = CellStyle28
        Me.gct単位1.TabIndex = 14
        Me.gct単位1.TabStop = False
        Me.gct単位1.Value = "XE"
        '
        'gcn使用量1
        '
        Me.gcn使用量1.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn使用量1.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量1.DataField = "KONGSUU1"
        Me.gcn使用量1.DropDown.AllowDrop = False
        Me.gcn使用量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量1.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn使用量1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn使用量1.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量1.HighlightText = True
        Me.gcn使用量1.Location = New System.Drawing.Point(561, 0)
        Me.gcn使用量1.Name = "gcn使用量1"
        Me.gcn使用量1.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量1.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量1.Size = New System.Drawing.Size(53, 19)
        Me.gcn使用量1.Spin.AllowSpin = False
        Me.gcn使用量1.Spin.SpinOnKeys = False
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量1.Style = CellStyle29
        Me.gcn使用量1.TabIndex = 15
        Me.gcn使用量1.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn使用量1.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn個数2
        '
        Me.gcn個数2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn個数2.AlternateText.DisplayZero.Text = " "
        Me.gcn個数2.DataField = "KONKOSU2"
        Me.gcn個数2.DropDown.AllowDrop = False
        Me.gcn個数2.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn個数2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数2.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数2.HighlightText = True
        Me.gcn個数2.Location = New System.Drawing.Point(614, 0)
        Me.gcn個数2.Name = "gcn個数2"
        Me.gcn個数2.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数2.PopUpCalculator.AllowPopUp = False
        Me.gcn個数2.Size = New System.Drawing.Size(50, 19)
        Me.gcn個数2.Spin.AllowSpin = False
        Me.gcn個数2.Spin.SpinOnKeys = False
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数2.Style = CellStyle30
        Me.gcn個数2.TabIndex = 16
        Me.gcn個数2.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        '
        'gct単位2
        '
        Me.gct単位2.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位2.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位2.AutoConvert = False
        Me.gct単位2.DataField = "TANI2"
        Me.gct単位2.DropDown.AllowDrop = False
        Me.gct単位2.ExitOnArrowKey = True
        Me.gct単位2.HighlightText = True
        Me.gct単位2.Location = New System.Drawing.Point(664, 0)
        Me.gct単位2.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct単位2.Name = "gct単位2"
        Me.gct単位2.ReadOnly = True
        Me.gct単位2.Size = New System.Drawing.Size(18, 19)
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位2.Style = CellStyle31
        Me.gct単位2.TabIndex = 17
        Me.gct単位2.TabStop = False
        Me.gct単位2.Value = "XE"
        '
        'gcn使用量2
        '
        Me.gcn使用量2.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn使用量2.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量2.DataField = "KONGSUU2"
        Me.gcn使用量2.DropDown.AllowDrop = False
        Me.gcn使用量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量2.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn使用量2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn使用量2.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量2.HighlightText = True
        Me.gcn使用量2.Location = New System.Drawing.Point(682, 0)
        Me.gcn使用量2.Name = "gcn使用量2"
        Me.gcn使用量2.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量2.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量2.Size = New System.Drawing.Size(53, 19)
        Me.gcn使用量2.Spin.AllowSpin = False
        Me.gcn使用量2.Spin.SpinOnKeys = False
        CellStyle32.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量2.Style = CellStyle32
        Me.gcn使用量2.TabIndex = 18
        Me.gcn使用量2.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn使用量2.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn個数3
        '
        Me.gcn個数3.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn個数3.AlternateText.DisplayZero.Text = " "
        Me.gcn個数3.DataField = "KONKOSU3"
        Me.gcn個数3.DropDown.AllowDrop = False
        Me.gcn個数3.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn個数3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数3.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数3.HighlightText = True
        Me.gcn個数3.Location = New System.Drawing.Point(735, 0)
        Me.gcn個数3.Name = "gcn個数3"
        Me.gcn個数3.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数3.PopUpCalculator.AllowPopUp = False
        Me.gcn個数3.Size = New System.Drawing.Size(50, 19)
        Me.gcn個数3.Spin.AllowSpin = False
        Me.gcn個数3.Spin.SpinOnKeys = False
        CellStyle33.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数3.Style = CellStyle33
        Me.gcn個数3.TabIndex = 19
        Me.gcn個数3.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        '
        'gct単位3
        '
        Me.gct単位3.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位3.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位3.AutoConvert = False
        Me.gct単位3.DataField = "TANI3"
        Me.gct単位3.DropDown.AllowDrop = False
        Me.gct単位3.ExitOnArrowKey = True
        Me.gct単位3.HighlightText = True
        Me.gct単位3.Location = New System.Drawing.Point(785, 0)
        Me.gct単位3.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct単位3.Name = "gct単位3"
        Me.gct単位3.ReadOnly = True
        Me.gct単位3.Size = New System.Drawing.Size(18, 19)
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位3.Style = CellStyle34
        Me.gct単位3.TabIndex = 20
        Me.gct単位3.TabStop = False
        Me.gct単位3.Value = "XE"
        '
        'gcn使用量3
        '
        Me.gcn使用量3.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn使用量3.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量3.DataField = "KONGSUU3"
        Me.gcn使用量3.DropDown.AllowDrop = False
        Me.gcn使用量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量3.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn使用量3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn使用量3.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量3.HighlightText = True
        Me.gcn使用量3.Location = New System.Drawing.Point(803, 0)
        Me.gcn使用量3.Name = "gcn使用量3"
        Me.gcn使用量3.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量3.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量3.Size = New System.Drawing.Size(53, 19)
        Me.gcn使用量3.Spin.AllowSpin = False
        Me.gcn使用量3.Spin.SpinOnKeys = False
        CellStyle35.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量3.Style = CellStyle35
        Me.gcn使用量3.TabIndex = 21
        Me.gcn使用量3.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn使用量3.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn個数4
        '
        Me.gcn個数4.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn個数4.AlternateText.DisplayZero.Text = " "
        Me.gcn個数4.DataField = "KONKOSU4"
        Me.gcn個数4.DropDown.AllowDrop = False
        Me.gcn個数4.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn個数4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数4.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数4.HighlightText = True
        Me.gcn個数4.Location = New System.Drawing.Point(856, 0)
        Me.gcn個数4.Name = "gcn個数4"
        Me.gcn個数4.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数4.PopUpCalculator.AllowPopUp = False
        Me.gcn個数4.Size = New System.Drawing.Size(50, 19)
        Me.gcn個数4.Spin.AllowSpin = False
        Me.gcn個数4.Spin.SpinOnKeys = False
        CellStyle36.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数4.Style = CellStyle36
        Me.gcn個数4.TabIndex = 22
        Me.gcn個数4.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        '
        'gct単位4
        '
        Me.gct単位4.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位4.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct単位4.AutoConvert = False
        Me.gct単位4.DataField = "TANI4"
        Me.gct単位4.DropDown.AllowDrop = False
        Me.gct単位4.ExitOnArrowKey = True
        Me.gct単位4.HighlightText = True
        Me.gct単位4.Location = New System.Drawing.Point(906, 0)
        Me.gct単位4.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct単位4.Name = "gct単位4"
        Me.gct単位4.ReadOnly = True
        Me.gct単位4.Size = New System.Drawing.Size(18, 19)
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位4.Style = CellStyle37
        Me.gct単位4.TabIndex = 23
        Me.gct単位4.TabStop = False
        Me.gct単位4.Value = "XE"
        '
        'gcn使用量4
        '
        Me.gcn使用量4.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn使用量4.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量4.DataField = "KONGSUU4"
        Me.gcn使用量4.DropDown.AllowDrop = False
        Me.gcn使用量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量4.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn使用量4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn使用量4.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量4.HighlightText = True
        Me.gcn使用量4.Location = New System.Drawing.Point(924, 0)
        Me.gcn使用量4.Name = "gcn使用量4"
        Me.gcn使用量4.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量4.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量4.Size = New System.Drawing.Size(53, 19)
        Me.gcn使用量4.Spin.AllowSpin = False
        Me.gcn使用量4.Spin.SpinOnKeys = False
        CellStyle38.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量4.Style = CellStyle38
        Me.gcn使用量4.TabIndex = 24
        Me.gcn使用量4.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn使用量4.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gct料理区分名
        '
        Me.gct料理区分名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理区分名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct料理区分名.AutoConvert = False
        Me.gct料理区分名.DataField = "KONRSKBNMEI"
        Me.gct料理区分名.DropDown.AllowDrop = False
        Me.gct料理区分名.ExitOnArrowKey = True
        Me.gct料理区分名.HighlightText = True
        Me.gct料理区分名.Location = New System.Drawing.Point(25, 0)
        Me.gct料理区分名.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct料理区分名.Name = "gct料理区分名"
        Me.gct料理区分名.ReadOnly = True
        Me.gct料理区分名.Size = New System.Drawing.Size(52, 19)
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct料理区分名.Style = CellStyle39
        Me.gct料理区分名.TabIndex = 1
        Me.gct料理区分名.TabStop = False
        Me.gct料理区分名.Value = "料理"
        '
        'gcn料理コード
        '
        Me.gcn料理コード.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn料理コード.DataField = "KONRCD"
        Me.gcn料理コード.DropDown.AllowDrop = False
        Me.gcn料理コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn料理コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn料理コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn料理コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn料理コード.HighlightText = True
        Me.gcn料理コード.Location = New System.Drawing.Point(77, 0)
        Me.gcn料理コード.Name = "gcn料理コード"
        Me.gcn料理コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理コード.PopUpCalculator.AllowPopUp = False
        Me.gcn料理コード.Size = New System.Drawing.Size(62, 19)
        Me.gcn料理コード.Spin.AllowSpin = False
        Me.gcn料理コード.Spin.SpinOnKeys = False
        CellStyle40.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gcn料理コード.Style = CellStyle40
        Me.gcn料理コード.TabIndex = 3
        Me.gcn料理コード.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn料理コード.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gct食品名
        '
        Me.gct食品名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名.AutoConvert = False
        Me.gct食品名.DataField = "FODNAME"
        Me.gct食品名.DropDown.AllowDrop = False
        Me.gct食品名.ExitOnArrowKey = True
        Me.gct食品名.HighlightText = True
        Me.gct食品名.Location = New System.Drawing.Point(139, 38)
        Me.gct食品名.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct食品名.Name = "gct食品名"
        Me.gct食品名.ReadOnly = True
        Me.gct食品名.Size = New System.Drawing.Size(246, 19)
        CellStyle41.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名.Style = CellStyle41
        Me.gct食品名.TabIndex = 7
        Me.gct食品名.TabStop = False
        Me.gct食品名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxxE"
        '
        'gctひらがな料理名
        '
        Me.gctひらがな料理名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctひらがな料理名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctひらがな料理名.AutoConvert = False
        Me.gctひらがな料理名.DataField = "KONRYORIHIRAGANA"
        Me.gctひらがな料理名.DropDown.AllowDrop = False
        Me.gctひらがな料理名.ExitOnArrowKey = True
        Me.gctひらがな料理名.HighlightText = True
        Me.gctひらがな料理名.Location = New System.Drawing.Point(139, 19)
        Me.gctひらがな料理名.MaxLength = 40
        Me.gctひらがな料理名.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gctひらがな料理名.Name = "gctひらがな料理名"
        Me.gctひらがな料理名.Size = New System.Drawing.Size(246, 19)
        CellStyle42.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle42.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctひらがな料理名.Style = CellStyle42
        Me.gctひらがな料理名.TabIndex = 6
        Me.gctひらがな料理名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxxE"
        '
        'chk主食マーク
        '
        Me.chk主食マーク.DataField = "KONSHUSKMARK"
        Me.chk主食マーク.Location = New System.Drawing.Point(385, 0)
        Me.chk主食マーク.Name = "chk主食マーク"
        Me.chk主食マーク.Size = New System.Drawing.Size(18, 19)
        Me.chk主食マーク.TabIndex = 8
        '
        'gct空白
        '
        Me.gct空白.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct空白.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct空白.AutoConvert = False
        Me.gct空白.DropDown.AllowDrop = False
        Me.gct空白.ExitOnArrowKey = True
        Me.gct空白.HighlightText = True
        Me.gct空白.Location = New System.Drawing.Point(385, 38)
        Me.gct空白.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct空白.Name = "gct空白"
        Me.gct空白.ReadOnly = True
        Me.gct空白.Size = New System.Drawing.Size(18, 19)
        CellStyle43.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct空白.Style = CellStyle43
        Me.gct空白.TabIndex = 9
        Me.gct空白.TabStop = False
        '
        'gcn調理形態
        '
        Me.gcn調理形態.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn調理形態.DataField = "KONCYORI"
        Me.gcn調理形態.DropDown.AllowDrop = False
        Me.gcn調理形態.Fields.DecimalPart.MaxDigits = 0
        Me.gcn調理形態.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn調理形態.Fields.IntegerPart.MaxDigits = 3
        Me.gcn調理形態.Fields.IntegerPart.MinDigits = 3
        Me.gcn調理形態.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn調理形態.HighlightText = True
        Me.gcn調理形態.Location = New System.Drawing.Point(403, 0)
        Me.gcn調理形態.Name = "gcn調理形態"
        Me.gcn調理形態.NegativeColor = System.Drawing.Color.Black
        Me.gcn調理形態.PopUpCalculator.AllowPopUp = False
        Me.gcn調理形態.Size = New System.Drawing.Size(32, 19)
        Me.gcn調理形態.Spin.AllowSpin = False
        Me.gcn調理形態.Spin.SpinOnKeys = False
        CellStyle44.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle44.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn調理形態.Style = CellStyle44
        Me.gcn調理形態.TabIndex = 10
        Me.gcn調理形態.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn調理形態.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'chk直送区分
        '
        Me.chk直送区分.DataField = "KONCHOKB"
        Me.chk直送区分.Location = New System.Drawing.Point(435, 0)
        Me.chk直送区分.Name = "chk直送区分"
        Me.chk直送区分.Size = New System.Drawing.Size(18, 19)
        Me.chk直送区分.TabIndex = 11
        '
        'cmb料理区分名
        '
        Me.cmb料理区分名.DropDown.AllowResize = False
        Me.cmb料理区分名.HighlightText = True
        SubItem1.ContentAlignment = CType(System.Drawing.ContentAlignment.MiddleLeft, System.Nullable(Of System.Drawing.ContentAlignment))
        SubItem1.Value = "料理"
        ListItem1.SubItems.AddRange(New Object() {SubItem1})
        SubItem2.ContentAlignment = CType(System.Drawing.ContentAlignment.MiddleLeft, System.Nullable(Of System.Drawing.ContentAlignment))
        SubItem2.Value = "食品"
        ListItem2.SubItems.AddRange(New Object() {SubItem2})
        SubItem3.ContentAlignment = CType(System.Drawing.ContentAlignment.MiddleLeft, System.Nullable(Of System.Drawing.ContentAlignment))
        SubItem3.Value = "↑"
        ListItem3.SubItems.AddRange(New Object() {SubItem3})
        Me.cmb料理区分名.Items.Add(ListItem1)
        Me.cmb料理区分名.Items.Add(ListItem2)
        Me.cmb料理区分名.Items.Add(ListItem3)
        Me.cmb料理区分名.ListHeaderPane.Visible = False
        Me.cmb料理区分名.Location = New System.Drawing.Point(25, 19)
        Me.cmb料理区分名.Name = "cmb料理区分名"
        Me.cmb料理区分名.SideButtons.Add(DropDownButton1)
        Me.cmb料理区分名.Size = New System.Drawing.Size(52, 19)
        CellStyle45.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle45.SelectionForeColor = System.Drawing.Color.Black
        CellStyle45.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.cmb料理区分名.Style = CellStyle45
        Me.cmb料理区分名.TabIndex = 2
        Me.cmb料理区分名.UseCompatibleDrawing = True
        Me.cmb料理区分名.Value = "料理"
        '
        'AlternatingRowsDefaultHeaderCellStyle
        '
        CellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle46.Border = Border1
        CellStyle46.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.DisabledForeColor = System.Drawing.Color.White
        CellStyle46.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.EditingForeColor = System.Drawing.Color.White
        CellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle46.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle46.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle46.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle46.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.MouseOverForeColor = System.Drawing.Color.White
        CellStyle46.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle46.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.SelectionForeColor = System.Drawing.Color.White
        CellStyle46.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle46.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle46.TextAngle = 0!
        CellStyle46.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle46.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle46.TextIndent = 0
        CellStyle46.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle46.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle46.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle46
        '
        'ColumnFootersDefaultHeaderCellStyle
        '
        CellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle47.Border = Border2
        CellStyle47.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.DisabledForeColor = System.Drawing.Color.White
        CellStyle47.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.EditingForeColor = System.Drawing.Color.White
        CellStyle47.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle47.ForeColor = System.Drawing.Color.White
        CellStyle47.Format = ""
        CellStyle47.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle47.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle47.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle47.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle47.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.MouseOverForeColor = System.Drawing.Color.White
        CellStyle47.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle47.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.SelectionForeColor = System.Drawing.Color.White
        CellStyle47.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle47.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle47.TextAngle = 0!
        CellStyle47.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle47.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle47.TextIndent = 0
        CellStyle47.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle47.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle47.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle47
        '
        'ColumnHeaders
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        '
        'ColumnHeadersDefaultHeaderCellStyle
        '
        CellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle48.Border = Border3
        CellStyle48.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.DisabledForeColor = System.Drawing.Color.White
        CellStyle48.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.EditingForeColor = System.Drawing.Color.White
        CellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle48.ForeColor = System.Drawing.Color.White
        CellStyle48.Format = ""
        CellStyle48.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle48.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle48.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle48.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle48.Margin = New System.Windows.Forms.Padding(0)
        CellStyle48.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.MouseOverForeColor = System.Drawing.Color.White
        CellStyle48.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle48.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle48.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle48.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.SelectionForeColor = System.Drawing.Color.White
        CellStyle48.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle48.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle48.TextAngle = 0!
        CellStyle48.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle48.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle48.TextIndent = 0
        CellStyle48.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle48.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle48.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle48
        '
        'DefaultCellStyle
        '
        CellStyle49.BackColor = System.Drawing.Color.White
        CellStyle49.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle49.Border = Border4
        CellStyle49.DisabledBackColor = System.Drawing.Color.White
        CellStyle49.DisabledForeColor = System.Drawing.Color.Black
        CellStyle49.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        CellStyle49.EditingBackColor = System.Drawing.Color.White
        CellStyle49.EditingForeColor = System.Drawing.Color.Black
        CellStyle49.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle49.ForeColor = System.Drawing.Color.Black
        CellStyle49.Format = ""
        CellStyle49.GradientDirection = CType(3, GrapeCity.Win.MultiRow.GradientDirection)
        CellStyle49.GradientStyle = CType(1, GrapeCity.Win.MultiRow.GradientStyle)
        CellStyle49.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle49.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle49.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle49.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle49.Margin = New System.Windows.Forms.Padding(0)
        CellStyle49.MouseOverBackColor = System.Drawing.Color.White
        CellStyle49.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle49.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        CellStyle49.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle49.Padding = New System.Windows.Forms.Padding(0)
        CellStyle49.PatternColor = System.Drawing.Color.Black
        CellStyle49.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle49.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle49.SelectionForeColor = System.Drawing.Color.Black
        CellStyle49.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        CellStyle49.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle49.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle49.TextAngle = 0!
        CellStyle49.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle49.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle49.TextIndent = 0
        CellStyle49.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle49.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle49.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle49
        '
        'Height
        '
        Me.Height = 76
        '
        'RowsDefaultHeaderCellStyle
        '
        CellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle50.Border = Border5
        CellStyle50.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.DisabledForeColor = System.Drawing.Color.White
        CellStyle50.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.EditingForeColor = System.Drawing.Color.White
        CellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle50.ForeColor = System.Drawing.Color.White
        CellStyle50.Format = ""
        CellStyle50.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle50.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle50.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle50.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle50.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.MouseOverForeColor = System.Drawing.Color.White
        CellStyle50.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle50.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.SelectionForeColor = System.Drawing.Color.White
        CellStyle50.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle50.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle50.TextAngle = 0!
        CellStyle50.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle50.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle50.TextIndent = 0
        CellStyle50.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle50.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle50.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle50
        '
        'Width
        '
        Me.Width = 977
        CType(Me.cmb料理区分名, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc行No As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcコード As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc倍率 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc個数1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単位1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc使用量1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn行No As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct食品コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct料理名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn倍率 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn個数1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct単位1 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn使用量1 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn個数2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct単位2 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn使用量2 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn個数3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct単位3 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn使用量3 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn個数4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct単位4 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn使用量4 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc個数2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単位2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc使用量2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc個数3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単位3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc使用量3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc個数4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単位4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc使用量4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gct料理区分名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn料理コード As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct食品名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctひらがな料理名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chk主食マーク As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents gct空白 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn調理形態 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chk直送区分 As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents chc主食区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc調理形態 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc直送区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents cmb料理区分名 As GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYD010_MainT1
    Inherits GrapeCity.Win.MultiRow.Template

    'Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim CellStyle45 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle46 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border20 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle47 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border21 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle48 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border22 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle49 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border23 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle50 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border24 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc行No = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品コード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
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
        Me.gcn行No = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct食品コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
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
        Me.Row.Cells.Add(Me.gcn行No)
        Me.Row.Cells.Add(Me.gct食品コード)
        Me.Row.Cells.Add(Me.gct食品名)
        Me.Row.Cells.Add(Me.gcn倍率)
        Me.Row.Cells.Add(Me.gcn個数1)
        Me.Row.Cells.Add(Me.gct単位1)
        Me.Row.Cells.Add(Me.gcn使用量1)
        Me.Row.Cells.Add(Me.gcn個数2)
        Me.Row.Cells.Add(Me.gct単位2)
        Me.Row.Cells.Add(Me.gcn使用量2)
        Me.Row.Cells.Add(Me.gcn個数3)
        Me.Row.Cells.Add(Me.gct単位3)
        Me.Row.Cells.Add(Me.gcn使用量3)
        Me.Row.Cells.Add(Me.gcn個数4)
        Me.Row.Cells.Add(Me.gct単位4)
        Me.Row.Cells.Add(Me.gcn使用量4)
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row.DefaultCellStyle = CellStyle13
        Me.Row.Height = 21
        Me.Row.Width = 977
        Me.columnHeaderSection1.Cells.Add(Me.chc行No)
        Me.columnHeaderSection1.Cells.Add(Me.chc食品コード)
        Me.columnHeaderSection1.Cells.Add(Me.chc食品名)
        Me.columnHeaderSection1.Cells.Add(Me.chc倍率)
        Me.columnHeaderSection1.Cells.Add(Me.chc個数1)
        Me.columnHeaderSection1.Cells.Add(Me.chc単位1)
        Me.columnHeaderSection1.Cells.Add(Me.chc使用量1)
        Me.columnHeaderSection1.Cells.Add(Me.chc個数2)
        Me.columnHeaderSection1.Cells.Add(Me.chc単位2)
        Me.columnHeaderSection1.Cells.Add(Me.chc使用量2)
        Me.columnHeaderSection1.Cells.Add(Me.chc個数3)
        Me.columnHeaderSection1.Cells.Add(Me.chc単位3)
        Me.columnHeaderSection1.Cells.Add(Me.chc使用量3)
        Me.columnHeaderSection1.Cells.Add(Me.chc個数4)
        Me.columnHeaderSection1.Cells.Add(Me.chc単位4)
        Me.columnHeaderSection1.Cells.Add(Me.chc使用量4)
        Me.columnHeaderSection1.Height = 21
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        Me.columnHeaderSection1.Width = 977
        '
        'chc行No
        '
        Me.chc行No.Enabled = False
        Me.chc行No.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc行No.Location = New System.Drawing.Point(0, 0)
        Me.chc行No.Name = "chc行No"
        Me.chc行No.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc行No.Size = New System.Drawing.Size(40, 21)
        Me.chc行No.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc行No.Style = CellStyle14
        Me.chc行No.TabIndex = 0
        Me.chc行No.TabStop = False
        Me.chc行No.Value = "No"
        '
        'chc食品コード
        '
        Me.chc食品コード.Enabled = False
        Me.chc食品コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品コード.Location = New System.Drawing.Point(40, 0)
        Me.chc食品コード.Name = "chc食品コード"
        Me.chc食品コード.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc食品コード.Size = New System.Drawing.Size(80, 21)
        Me.chc食品コード.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品コード.Style = CellStyle15
        Me.chc食品コード.TabIndex = 1
        Me.chc食品コード.TabStop = False
        Me.chc食品コード.Value = "食品ｺｰﾄﾞ"
        '
        'chc食品名
        '
        Me.chc食品名.Enabled = False
        Me.chc食品名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(120, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc食品名.Size = New System.Drawing.Size(253, 21)
        Me.chc食品名.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle16
        Me.chc食品名.TabIndex = 2
        Me.chc食品名.TabStop = False
        Me.chc食品名.Value = "食品名"
        '
        'chc倍率
        '
        Me.chc倍率.Enabled = False
        Me.chc倍率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc倍率.Location = New System.Drawing.Point(373, 0)
        Me.chc倍率.Name = "chc倍率"
        Me.chc倍率.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc倍率.Size = New System.Drawing.Size(48, 21)
        Me.chc倍率.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc倍率.Style = CellStyle17
        Me.chc倍率.TabIndex = 3
        Me.chc倍率.TabStop = False
        Me.chc倍率.Value = "倍率"
        '
        'chc個数1
        '
        Me.chc個数1.Enabled = False
        Me.chc個数1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数1.Location = New System.Drawing.Point(421, 0)
        Me.chc個数1.Name = "chc個数1"
        Me.chc個数1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc個数1.Size = New System.Drawing.Size(54, 21)
        Me.chc個数1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数1.Style = CellStyle18
        Me.chc個数1.TabIndex = 4
        Me.chc個数1.TabStop = False
        Me.chc個数1.Value = "個数"
        '
        'chc単位1
        '
        Me.chc単位1.Enabled = False
        Me.chc単位1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位1.Location = New System.Drawing.Point(475, 0)
        Me.chc単位1.Name = "chc単位1"
        Me.chc単位1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc単位1.Size = New System.Drawing.Size(22, 21)
        Me.chc単位1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位1.Style = CellStyle19
        Me.chc単位1.TabIndex = 5
        Me.chc単位1.TabStop = False
        Me.chc単位1.Value = "単"
        '
        'chc使用量1
        '
        Me.chc使用量1.Enabled = False
        Me.chc使用量1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量1.Location = New System.Drawing.Point(497, 0)
        Me.chc使用量1.Name = "chc使用量1"
        Me.chc使用量1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc使用量1.Size = New System.Drawing.Size(63, 21)
        Me.chc使用量1.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量1.Style = CellStyle20
        Me.chc使用量1.TabIndex = 6
        Me.chc使用量1.TabStop = False
        Me.chc使用量1.Value = "使用量"
        '
        'chc個数2
        '
        Me.chc個数2.Enabled = False
        Me.chc個数2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数2.Location = New System.Drawing.Point(560, 0)
        Me.chc個数2.Name = "chc個数2"
        Me.chc個数2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc個数2.Size = New System.Drawing.Size(54, 21)
        Me.chc個数2.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数2.Style = CellStyle21
        Me.chc個数2.TabIndex = 7
        Me.chc個数2.TabStop = False
        Me.chc個数2.Value = "個数"
        '
        'chc単位2
        '
        Me.chc単位2.Enabled = False
        Me.chc単位2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位2.Location = New System.Drawing.Point(614, 0)
        Me.chc単位2.Name = "chc単位2"
        Me.chc単位2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc単位2.Size = New System.Drawing.Size(22, 21)
        Me.chc単位2.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位2.Style = CellStyle22
        Me.chc単位2.TabIndex = 8
        Me.chc単位2.TabStop = False
        Me.chc単位2.Value = "単"
        '
        'chc使用量2
        '
        Me.chc使用量2.Enabled = False
        Me.chc使用量2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量2.Location = New System.Drawing.Point(636, 0)
        Me.chc使用量2.Name = "chc使用量2"
        Me.chc使用量2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc使用量2.Size = New System.Drawing.Size(63, 21)
        Me.chc使用量2.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量2.Style = CellStyle23
        Me.chc使用量2.TabIndex = 9
        Me.chc使用量2.TabStop = False
        Me.chc使用量2.Value = "使用量"
        '
        'chc個数3
        '
        Me.chc個数3.Enabled = False
        Me.chc個数3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数3.Location = New System.Drawing.Point(699, 0)
        Me.chc個数3.Name = "chc個数3"
        Me.chc個数3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc個数3.Size = New System.Drawing.Size(54, 21)
        Me.chc個数3.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数3.Style = CellStyle24
        Me.chc個数3.TabIndex = 10
        Me.chc個数3.TabStop = False
        Me.chc個数3.Value = "個数"
        '
        'chc単位3
        '
        Me.chc単位3.Enabled = False
        Me.chc単位3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位3.Location = New System.Drawing.Point(753, 0)
        Me.chc単位3.Name = "chc単位3"
        Me.chc単位3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc単位3.Size = New System.Drawing.Size(22, 21)
        Me.chc単位3.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle25.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位3.Style = CellStyle25
        Me.chc単位3.TabIndex = 11
        Me.chc単位3.TabStop = False
        Me.chc単位3.Value = "単"
        '
        'chc使用量3
        '
        Me.chc使用量3.Enabled = False
        Me.chc使用量3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量3.Location = New System.Drawing.Point(775, 0)
        Me.chc使用量3.Name = "chc使用量3"
        Me.chc使用量3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc使用量3.Size = New System.Drawing.Size(63, 21)
        Me.chc使用量3.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量3.Style = CellStyle26
        Me.chc使用量3.TabIndex = 12
        Me.chc使用量3.TabStop = False
        Me.chc使用量3.Value = "使用量"
        '
        'chc個数4
        '
        Me.chc個数4.Enabled = False
        Me.chc個数4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数4.Location = New System.Drawing.Point(838, 0)
        Me.chc個数4.Name = "chc個数4"
        Me.chc個数4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc個数4.Size = New System.Drawing.Size(54, 21)
        Me.chc個数4.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数4.Style = CellStyle27
        Me.chc個数4.TabIndex = 13
        Me.chc個数4.TabStop = False
        Me.chc個数4.Value = "個数"
        '
        'chc単位4
        '
        Me.chc単位4.Enabled = False
        Me.chc単位4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単位4.Location = New System.Drawing.Point(892, 0)
        Me.chc単位4.Name = "chc単位4"
        Me.chc単位4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc単位4.Size = New System.Drawing.Size(22, 21)
        Me.chc単位4.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc単位4.Style = CellStyle28
        Me.chc単位4.TabIndex = 14
        Me.chc単位4.TabStop = False
        Me.chc単位4.Value = "単"
        '
        'chc使用量4
        '
        Me.chc使用量4.Enabled = False
        Me.chc使用量4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用量4.Location = New System.Drawing.Point(914, 0)
        Me.chc使用量4.Name = "chc使用量4"
        Me.chc使用量4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.EntireCell
        Me.chc使用量4.Size = New System.Drawing.Size(63, 21)
        Me.chc使用量4.SortMode = GrapeCity.Win.MultiRow.SortMode.Automatic
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用量4.Style = CellStyle29
        Me.chc使用量4.TabIndex = 15
        Me.chc使用量4.TabStop = False
        Me.chc使用量4.Value = "使用量"
        '
        'gcn行No
        '
        Me.gcn行No.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn行No.DataField = "RYORSNO"
        Me.gcn行No.DropDown.AllowDrop = False
        Me.gcn行No.Fields.DecimalPart.MaxDigits = 0
        Me.gcn行No.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn行No.Fields.IntegerPart.MaxDigits = 2
        Me.gcn行No.Fields.IntegerPart.MinDigits = 2
        Me.gcn行No.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn行No.HighlightText = True
        Me.gcn行No.Location = New System.Drawing.Point(0, 0)
        Me.gcn行No.Name = "gcn行No"
        Me.gcn行No.NegativeColor = System.Drawing.Color.Black
        Me.gcn行No.PopUpCalculator.AllowPopUp = False
        Me.gcn行No.ReadOnly = True
        Me.gcn行No.Size = New System.Drawing.Size(40, 21)
        Me.gcn行No.Spin.AllowSpin = False
        Me.gcn行No.Spin.SpinOnKeys = False
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcn行No.Style = CellStyle30
        Me.gcn行No.TabIndex = 0
        Me.gcn行No.TabStop = False
        Me.gcn行No.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn行No.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'gct食品コード
        '
        Me.gct食品コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gct食品コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoConvert = False
        Me.gct食品コード.DataField = "RYOSCODE"
        Me.gct食品コード.DropDown.AllowDrop = False
        Me.gct食品コード.ExitOnArrowKey = True
        Me.gct食品コード.Format = "A9"
        Me.gct食品コード.HighlightText = True
        Me.gct食品コード.Location = New System.Drawing.Point(40, 0)
        Me.gct食品コード.MaxLength = 7
        Me.gct食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品コード.Name = "gct食品コード"
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品コード.Style = CellStyle31
        Me.gct食品コード.TabIndex = 1
        Me.gct食品コード.Value = "123456E"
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
        Me.gct食品名.Location = New System.Drawing.Point(120, 0)
        Me.gct食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品名.Name = "gct食品名"
        Me.gct食品名.ReadOnly = True
        Me.gct食品名.Size = New System.Drawing.Size(253, 21)
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名.Style = CellStyle32
        Me.gct食品名.TabIndex = 2
        Me.gct食品名.TabStop = False
        Me.gct食品名.Value = "xxxxxxxxx1xxxxxxxxx2xxxxxxxxx3xxxxxxxxxE"
        '
        'gcn倍率
        '
        Me.gcn倍率.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn倍率.AlternateText.DisplayZero.Text = " "
        Me.gcn倍率.DataField = "RYOBIRIT"
        Me.gcn倍率.DropDown.AllowDrop = False
        Me.gcn倍率.Fields.DecimalPart.MaxDigits = 1
        Me.gcn倍率.Fields.DecimalPart.MinDigits = 1
        Me.gcn倍率.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn倍率.Fields.IntegerPart.MaxDigits = 3
        Me.gcn倍率.Fields.IntegerPart.MinDigits = 1
        Me.gcn倍率.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn倍率.HighlightText = True
        Me.gcn倍率.Location = New System.Drawing.Point(373, 0)
        Me.gcn倍率.Name = "gcn倍率"
        Me.gcn倍率.NegativeColor = System.Drawing.Color.Black
        Me.gcn倍率.PopUpCalculator.AllowPopUp = False
        Me.gcn倍率.Size = New System.Drawing.Size(48, 21)
        Me.gcn倍率.Spin.AllowSpin = False
        Me.gcn倍率.Spin.SpinOnKeys = False
        CellStyle33.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn倍率.Style = CellStyle33
        Me.gcn倍率.TabIndex = 3
        Me.gcn倍率.TabStop = False
        Me.gcn倍率.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn倍率.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'gcn個数1
        '
        Me.gcn個数1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn個数1.AlternateText.DisplayZero.Text = " "
        Me.gcn個数1.DataField = "RYOKOSUU1"
        Me.gcn個数1.DropDown.AllowDrop = False
        Me.gcn個数1.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数1.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn個数1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数1.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数1.HighlightText = True
        Me.gcn個数1.Location = New System.Drawing.Point(421, 0)
        Me.gcn個数1.Name = "gcn個数1"
        Me.gcn個数1.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数1.PopUpCalculator.AllowPopUp = False
        Me.gcn個数1.Size = New System.Drawing.Size(54, 21)
        Me.gcn個数1.Spin.AllowSpin = False
        Me.gcn個数1.Spin.SpinOnKeys = False
        CellStyle34.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数1.Style = CellStyle34
        Me.gcn個数1.TabIndex = 4
        Me.gcn個数1.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcn個数1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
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
        Me.gct単位1.Location = New System.Drawing.Point(475, 0)
        Me.gct単位1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct単位1.Name = "gct単位1"
        Me.gct単位1.ReadOnly = True
        Me.gct単位1.Size = New System.Drawing.Size(22, 21)
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位1.Style = CellStyle35
        Me.gct単位1.TabIndex = 5
        Me.gct単位1.TabStop = False
        Me.gct単位1.Value = "XE"
        '
        'gcn使用量1
        '
        Me.gcn使用量1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn使用量1.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量1.DataField = "RYOGRSUU1"
        Me.gcn使用量1.DropDown.AllowDrop = False
        Me.gcn使用量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量1.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量1.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn使用量1.Fields.IntegerPart.MaxDigits = 3
        Me.gcn使用量1.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量1.HighlightText = True
        Me.gcn使用量1.Location = New System.Drawing.Point(497, 0)
        Me.gcn使用量1.Name = "gcn使用量1"
        Me.gcn使用量1.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量1.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量1.Size = New System.Drawing.Size(63, 21)
        Me.gcn使用量1.Spin.AllowSpin = False
        Me.gcn使用量1.Spin.SpinOnKeys = False
        CellStyle36.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量1.Style = CellStyle36
        Me.gcn使用量1.TabIndex = 6
        Me.gcn使用量1.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn使用量1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'gcn個数2
        '
        Me.gcn個数2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn個数2.AlternateText.DisplayZero.Text = " "
        Me.gcn個数2.DataField = "RYOKOSUU2"
        Me.gcn個数2.DropDown.AllowDrop = False
        Me.gcn個数2.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数2.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn個数2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数2.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数2.HighlightText = True
        Me.gcn個数2.Location = New System.Drawing.Point(560, 0)
        Me.gcn個数2.Name = "gcn個数2"
        Me.gcn個数2.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数2.PopUpCalculator.AllowPopUp = False
        Me.gcn個数2.Size = New System.Drawing.Size(54, 21)
        Me.gcn個数2.Spin.AllowSpin = False
        Me.gcn個数2.Spin.SpinOnKeys = False
        CellStyle37.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数2.Style = CellStyle37
        Me.gcn個数2.TabIndex = 7
        Me.gcn個数2.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcn個数2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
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
        Me.gct単位2.Location = New System.Drawing.Point(614, 0)
        Me.gct単位2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct単位2.Name = "gct単位2"
        Me.gct単位2.ReadOnly = True
        Me.gct単位2.Size = New System.Drawing.Size(22, 21)
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位2.Style = CellStyle38
        Me.gct単位2.TabIndex = 8
        Me.gct単位2.TabStop = False
        Me.gct単位2.Value = "XE"
        '
        'gcn使用量2
        '
        Me.gcn使用量2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn使用量2.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量2.DataField = "RYOGRSUU2"
        Me.gcn使用量2.DropDown.AllowDrop = False
        Me.gcn使用量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量2.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量2.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn使用量2.Fields.IntegerPart.MaxDigits = 3
        Me.gcn使用量2.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量2.HighlightText = True
        Me.gcn使用量2.Location = New System.Drawing.Point(636, 0)
        Me.gcn使用量2.Name = "gcn使用量2"
        Me.gcn使用量2.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量2.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量2.Size = New System.Drawing.Size(63, 21)
        Me.gcn使用量2.Spin.AllowSpin = False
        Me.gcn使用量2.Spin.SpinOnKeys = False
        CellStyle39.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量2.Style = CellStyle39
        Me.gcn使用量2.TabIndex = 9
        Me.gcn使用量2.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn使用量2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'gcn個数3
        '
        Me.gcn個数3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn個数3.AlternateText.DisplayZero.Text = " "
        Me.gcn個数3.DataField = "RYOKOSUU3"
        Me.gcn個数3.DropDown.AllowDrop = False
        Me.gcn個数3.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数3.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn個数3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数3.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数3.HighlightText = True
        Me.gcn個数3.Location = New System.Drawing.Point(699, 0)
        Me.gcn個数3.Name = "gcn個数3"
        Me.gcn個数3.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数3.PopUpCalculator.AllowPopUp = False
        Me.gcn個数3.Size = New System.Drawing.Size(54, 21)
        Me.gcn個数3.Spin.AllowSpin = False
        Me.gcn個数3.Spin.SpinOnKeys = False
        CellStyle40.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数3.Style = CellStyle40
        Me.gcn個数3.TabIndex = 10
        Me.gcn個数3.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcn個数3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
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
        Me.gct単位3.Location = New System.Drawing.Point(753, 0)
        Me.gct単位3.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct単位3.Name = "gct単位3"
        Me.gct単位3.ReadOnly = True
        Me.gct単位3.Size = New System.Drawing.Size(22, 21)
        CellStyle41.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位3.Style = CellStyle41
        Me.gct単位3.TabIndex = 11
        Me.gct単位3.TabStop = False
        Me.gct単位3.Value = "XE"
        '
        'gcn使用量3
        '
        Me.gcn使用量3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn使用量3.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量3.DataField = "RYOGRSUU3"
        Me.gcn使用量3.DropDown.AllowDrop = False
        Me.gcn使用量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量3.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量3.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn使用量3.Fields.IntegerPart.MaxDigits = 3
        Me.gcn使用量3.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量3.HighlightText = True
        Me.gcn使用量3.Location = New System.Drawing.Point(775, 0)
        Me.gcn使用量3.Name = "gcn使用量3"
        Me.gcn使用量3.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量3.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量3.Size = New System.Drawing.Size(63, 21)
        Me.gcn使用量3.Spin.AllowSpin = False
        Me.gcn使用量3.Spin.SpinOnKeys = False
        CellStyle42.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle42.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量3.Style = CellStyle42
        Me.gcn使用量3.TabIndex = 12
        Me.gcn使用量3.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn使用量3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'gcn個数4
        '
        Me.gcn個数4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn個数4.AlternateText.DisplayZero.Text = " "
        Me.gcn個数4.DataField = "RYOKOSUU4"
        Me.gcn個数4.DropDown.AllowDrop = False
        Me.gcn個数4.Fields.DecimalPart.MaxDigits = 14
        Me.gcn個数4.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn個数4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn個数4.Fields.IntegerPart.MinDigits = 1
        Me.gcn個数4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数4.HighlightText = True
        Me.gcn個数4.Location = New System.Drawing.Point(838, 0)
        Me.gcn個数4.Name = "gcn個数4"
        Me.gcn個数4.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数4.PopUpCalculator.AllowPopUp = False
        Me.gcn個数4.Size = New System.Drawing.Size(54, 21)
        Me.gcn個数4.Spin.AllowSpin = False
        Me.gcn個数4.Spin.SpinOnKeys = False
        CellStyle43.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle43.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数4.Style = CellStyle43
        Me.gcn個数4.TabIndex = 13
        Me.gcn個数4.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcn個数4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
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
        Me.gct単位4.Location = New System.Drawing.Point(892, 0)
        Me.gct単位4.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct単位4.Name = "gct単位4"
        Me.gct単位4.ReadOnly = True
        Me.gct単位4.Size = New System.Drawing.Size(22, 21)
        CellStyle44.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gct単位4.Style = CellStyle44
        Me.gct単位4.TabIndex = 14
        Me.gct単位4.TabStop = False
        Me.gct単位4.Value = "XE"
        '
        'gcn使用量4
        '
        Me.gcn使用量4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn使用量4.AlternateText.DisplayZero.Text = " "
        Me.gcn使用量4.DataField = "RYOGRSUU4"
        Me.gcn使用量4.DropDown.AllowDrop = False
        Me.gcn使用量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn使用量4.Fields.DecimalPart.MinDigits = 2
        Me.gcn使用量4.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn使用量4.Fields.IntegerPart.MaxDigits = 3
        Me.gcn使用量4.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用量4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn使用量4.HighlightText = True
        Me.gcn使用量4.Location = New System.Drawing.Point(914, 0)
        Me.gcn使用量4.Name = "gcn使用量4"
        Me.gcn使用量4.NegativeColor = System.Drawing.Color.Black
        Me.gcn使用量4.PopUpCalculator.AllowPopUp = False
        Me.gcn使用量4.Size = New System.Drawing.Size(63, 21)
        Me.gcn使用量4.Spin.AllowSpin = False
        Me.gcn使用量4.Spin.SpinOnKeys = False
        CellStyle45.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle45.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn使用量4.Style = CellStyle45
        Me.gcn使用量4.TabIndex = 15
        Me.gcn使用量4.Value = New Decimal(New Integer() {999, 0, 0, 0})
        Me.gcn使用量4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Minus
        '
        'SKYD010_MainT1
        '
        CellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border20.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle46.Border = Border20
        CellStyle46.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.DisabledForeColor = System.Drawing.Color.White
        CellStyle46.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.EditingForeColor = System.Drawing.Color.White
        CellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle46.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle46.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[On]
        CellStyle46.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.[True]
        CellStyle46.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.MouseOverForeColor = System.Drawing.Color.White
        CellStyle46.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle46.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle46.SelectionForeColor = System.Drawing.Color.White
        CellStyle46.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Auto
        CellStyle46.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle46.TextAngle = 0!
        CellStyle46.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle46.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle46.TextIndent = 0
        CellStyle46.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle46.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle46.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle46
        CellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border21.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle47.Border = Border21
        CellStyle47.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.DisabledForeColor = System.Drawing.Color.White
        CellStyle47.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.EditingForeColor = System.Drawing.Color.White
        CellStyle47.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle47.ForeColor = System.Drawing.Color.White
        CellStyle47.Format = ""
        CellStyle47.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle47.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle47.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[On]
        CellStyle47.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.[True]
        CellStyle47.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.MouseOverForeColor = System.Drawing.Color.White
        CellStyle47.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle47.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle47.SelectionForeColor = System.Drawing.Color.White
        CellStyle47.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Auto
        CellStyle47.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle47.TextAngle = 0!
        CellStyle47.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle47.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle47.TextIndent = 0
        CellStyle47.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle47.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle47.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle47
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border22.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle48.Border = Border22
        CellStyle48.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.DisabledForeColor = System.Drawing.Color.White
        CellStyle48.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.EditingForeColor = System.Drawing.Color.White
        CellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle48.ForeColor = System.Drawing.Color.White
        CellStyle48.Format = ""
        CellStyle48.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle48.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle48.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[On]
        CellStyle48.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.[True]
        CellStyle48.Margin = New System.Windows.Forms.Padding(0)
        CellStyle48.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.MouseOverForeColor = System.Drawing.Color.White
        CellStyle48.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle48.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle48.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle48.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle48.SelectionForeColor = System.Drawing.Color.White
        CellStyle48.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Auto
        CellStyle48.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle48.TextAngle = 0!
        CellStyle48.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle48.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle48.TextIndent = 0
        CellStyle48.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle48.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle48.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle48
        CellStyle49.BackColor = System.Drawing.Color.White
        CellStyle49.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Gradient, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        Border23.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle49.Border = Border23
        CellStyle49.DisabledBackColor = System.Drawing.Color.White
        CellStyle49.DisabledForeColor = System.Drawing.Color.Black
        CellStyle49.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Gradient, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        CellStyle49.EditingBackColor = System.Drawing.Color.White
        CellStyle49.EditingForeColor = System.Drawing.Color.Black
        CellStyle49.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle49.ForeColor = System.Drawing.Color.Black
        CellStyle49.Format = ""
        CellStyle49.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Horizontal
        CellStyle49.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Gradient
        CellStyle49.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle49.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle49.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[On]
        CellStyle49.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.[True]
        CellStyle49.Margin = New System.Windows.Forms.Padding(0)
        CellStyle49.MouseOverBackColor = System.Drawing.Color.White
        CellStyle49.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle49.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Gradient, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        CellStyle49.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle49.Padding = New System.Windows.Forms.Padding(0)
        CellStyle49.PatternColor = System.Drawing.Color.Black
        CellStyle49.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle49.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle49.SelectionForeColor = System.Drawing.Color.Black
        CellStyle49.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Gradient, GrapeCity.Win.MultiRow.GradientDirection.Horizontal)
        CellStyle49.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Auto
        CellStyle49.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle49.TextAngle = 0!
        CellStyle49.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle49.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle49.TextIndent = 0
        CellStyle49.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle49.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle49.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.DefaultCellStyle = CellStyle49
        Me.Height = 42
        CellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border24.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.White)
        CellStyle50.Border = Border24
        CellStyle50.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.DisabledForeColor = System.Drawing.Color.White
        CellStyle50.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.EditingForeColor = System.Drawing.Color.White
        CellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle50.ForeColor = System.Drawing.Color.White
        CellStyle50.Format = ""
        CellStyle50.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle50.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle50.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.[On]
        CellStyle50.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.[True]
        CellStyle50.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.MouseOverForeColor = System.Drawing.Color.White
        CellStyle50.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle50.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle50.SelectionForeColor = System.Drawing.Color.White
        CellStyle50.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.Auto
        CellStyle50.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle50.TextAngle = 0!
        CellStyle50.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Normal
        CellStyle50.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle50.TextIndent = 0
        CellStyle50.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle50.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle50.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.RowsDefaultHeaderCellStyle = CellStyle50
        Me.Width = 977

    End Sub

    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc行No As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品コード As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc倍率 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc個数1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単位1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc使用量1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn行No As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct食品コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct食品名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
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

End Class

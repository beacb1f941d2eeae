<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYW012YT2
    Inherits GrapeCity.Win.MultiRow.Template

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Component Designer で必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Component Designer で必要です。
    'Component Designer を使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle32 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle34 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle36 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle38 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle88 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle90 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle40 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle42 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle44 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle46 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle48 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle50 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle52 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle54 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle56 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle58 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle60 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle70 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle72 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle74 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle76 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle92 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle94 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle96 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DateYearField1 As GrapeCity.Win.MultiRow.InputMan.DateYearField = New GrapeCity.Win.MultiRow.InputMan.DateYearField()
        Dim DateLiteralField1 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.MultiRow.InputMan.DateMonthField = New GrapeCity.Win.MultiRow.InputMan.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.MultiRow.InputMan.DateDayField = New GrapeCity.Win.MultiRow.InputMan.DateDayField()
        Dim CellStyle78 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle80 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle82 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle100 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle98 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle102 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle104 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle106 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle108 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle110 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle112 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle114 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle116 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle118 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle62 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle64 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle66 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DateYearField2 As GrapeCity.Win.MultiRow.InputMan.DateYearField = New GrapeCity.Win.MultiRow.InputMan.DateYearField()
        Dim DateLiteralField3 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.MultiRow.InputMan.DateMonthField = New GrapeCity.Win.MultiRow.InputMan.DateMonthField()
        Dim DateLiteralField4 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.MultiRow.InputMan.DateDayField = New GrapeCity.Win.MultiRow.InputMan.DateDayField()
        Dim CellStyle120 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DateHourField3 As GrapeCity.Win.MultiRow.InputMan.DateHourField = New GrapeCity.Win.MultiRow.InputMan.DateHourField()
        Dim DateLiteralField6 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMinuteField3 As GrapeCity.Win.MultiRow.InputMan.DateMinuteField = New GrapeCity.Win.MultiRow.InputMan.DateMinuteField()
        Dim CellStyle122 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle68 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle124 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle126 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle128 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle130 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle132 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle134 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle136 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle138 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle140 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle142 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle144 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle146 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle148 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle150 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.columnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.chc使用日 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品コード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc食品名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格容量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc入数 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc規格名称 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc総使用量 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc発注数 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc初期発注差 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc単価区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc発注単価 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc消費税区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc仕入先コード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc仕入先名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc発注群コード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc個数規格 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc直送区分 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc納入日 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc納入時間 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc納入先名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc納入先コード = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc備考 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chcオンライン状態名 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.chc発注累計kg = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.gcd使用日 = New GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell(False)
        Me.gct食品コード = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct食品名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn単価区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn規格容量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn入数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct規格名称 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct総使用量 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn発注数量 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn初期発注差 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn発注単価 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn消費税区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn仕入先コード = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct仕入先名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn発注群コード = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn個数規格 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn直送区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcd納入日 = New GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell(False)
        Me.gcd納入時間 = New GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell(False)
        Me.gcn納入先コード = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct納入先名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctご用命事項 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gct備考 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gctオンライン状態名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.gcn発注累計kg = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn初期発注数 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcnオンライン状態区分 = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gcn行ステータス = New GrapeCity.Win.MultiRow.InputMan.GcNumberCell(False)
        Me.gct食品略名 = New GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell(False)
        Me.Row.Cells.Add(Me.gct食品略名)
        Me.Row.Cells.Add(Me.gcd使用日)
        Me.Row.Cells.Add(Me.gct食品コード)
        Me.Row.Cells.Add(Me.gct食品名)
        Me.Row.Cells.Add(Me.gcn単価区分)
        Me.Row.Cells.Add(Me.gcn規格容量)
        Me.Row.Cells.Add(Me.gcn入数)
        Me.Row.Cells.Add(Me.gct規格名称)
        Me.Row.Cells.Add(Me.gct総使用量)
        Me.Row.Cells.Add(Me.gcn発注数量)
        Me.Row.Cells.Add(Me.gcn初期発注差)
        Me.Row.Cells.Add(Me.gcn発注単価)
        Me.Row.Cells.Add(Me.gcn消費税区分)
        Me.Row.Cells.Add(Me.gcn仕入先コード)
        Me.Row.Cells.Add(Me.gct仕入先名)
        Me.Row.Cells.Add(Me.gcn発注群コード)
        Me.Row.Cells.Add(Me.gcn個数規格)
        Me.Row.Cells.Add(Me.gcn直送区分)
        Me.Row.Cells.Add(Me.gcd納入日)
        Me.Row.Cells.Add(Me.gcd納入時間)
        Me.Row.Cells.Add(Me.gcn納入先コード)
        Me.Row.Cells.Add(Me.gct納入先名)
        Me.Row.Cells.Add(Me.gctご用命事項)
        Me.Row.Cells.Add(Me.gct備考)
        Me.Row.Cells.Add(Me.gctオンライン状態名)
        Me.Row.Cells.Add(Me.gcn発注累計kg)
        Me.Row.Cells.Add(Me.gcn初期発注数)
        Me.Row.Cells.Add(Me.gcnオンライン状態区分)
        Me.Row.Cells.Add(Me.gcn行ステータス)
        Me.Row.Height = 48
        Me.Row.Width = 1542
        Me.columnHeaderSection1.Cells.Add(Me.chc使用日)
        Me.columnHeaderSection1.Cells.Add(Me.chc食品コード)
        Me.columnHeaderSection1.Cells.Add(Me.chc食品名)
        Me.columnHeaderSection1.Cells.Add(Me.chc規格容量)
        Me.columnHeaderSection1.Cells.Add(Me.chc入数)
        Me.columnHeaderSection1.Cells.Add(Me.chc規格名称)
        Me.columnHeaderSection1.Cells.Add(Me.chc総使用量)
        Me.columnHeaderSection1.Cells.Add(Me.chc発注数)
        Me.columnHeaderSection1.Cells.Add(Me.chc初期発注差)
        Me.columnHeaderSection1.Cells.Add(Me.chc単価区分)
        Me.columnHeaderSection1.Cells.Add(Me.chc発注単価)
        Me.columnHeaderSection1.Cells.Add(Me.chc消費税区分)
        Me.columnHeaderSection1.Cells.Add(Me.chc仕入先コード)
        Me.columnHeaderSection1.Cells.Add(Me.chc仕入先名)
        Me.columnHeaderSection1.Cells.Add(Me.chc発注群コード)
        Me.columnHeaderSection1.Cells.Add(Me.chc個数規格)
        Me.columnHeaderSection1.Cells.Add(Me.chc直送区分)
        Me.columnHeaderSection1.Cells.Add(Me.chc納入日)
        Me.columnHeaderSection1.Cells.Add(Me.chc納入時間)
        Me.columnHeaderSection1.Cells.Add(Me.chc納入先名)
        Me.columnHeaderSection1.Cells.Add(Me.chc納入先コード)
        Me.columnHeaderSection1.Cells.Add(Me.chc備考)
        Me.columnHeaderSection1.Cells.Add(Me.chcオンライン状態名)
        Me.columnHeaderSection1.Cells.Add(Me.chc発注累計kg)
        Me.columnHeaderSection1.Height = 48
        Me.columnHeaderSection1.Name = "columnHeaderSection1"
        Me.columnHeaderSection1.Width = 1542
        '
        'chc使用日
        '
        Me.chc使用日.Enabled = False
        Me.chc使用日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用日.Location = New System.Drawing.Point(0, 0)
        Me.chc使用日.Name = "chc使用日"
        Me.chc使用日.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc使用日.Size = New System.Drawing.Size(78, 48)
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用日.Style = CellStyle32
        Me.chc使用日.TabIndex = 0
        Me.chc使用日.TabStop = False
        Me.chc使用日.Value = "使用日"
        '
        'chc食品コード
        '
        Me.chc食品コード.Enabled = False
        Me.chc食品コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品コード.Location = New System.Drawing.Point(78, 0)
        Me.chc食品コード.Name = "chc食品コード"
        Me.chc食品コード.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc食品コード.Size = New System.Drawing.Size(54, 48)
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品コード.Style = CellStyle34
        Me.chc食品コード.TabIndex = 1
        Me.chc食品コード.TabStop = False
        Me.chc食品コード.Value = "食品"
        '
        'chc食品名
        '
        Me.chc食品名.Enabled = False
        Me.chc食品名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc食品名.Location = New System.Drawing.Point(132, 0)
        Me.chc食品名.Name = "chc食品名"
        Me.chc食品名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc食品名.Size = New System.Drawing.Size(117, 48)
        CellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle36
        Me.chc食品名.TabIndex = 2
        Me.chc食品名.TabStop = False
        Me.chc食品名.Value = "食品名"
        '
        'chc規格容量
        '
        Me.chc規格容量.Enabled = False
        Me.chc規格容量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格容量.Location = New System.Drawing.Point(249, 0)
        Me.chc規格容量.Name = "chc規格容量"
        Me.chc規格容量.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc規格容量.Size = New System.Drawing.Size(72, 48)
        CellStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格容量.Style = CellStyle38
        Me.chc規格容量.TabIndex = 3
        Me.chc規格容量.TabStop = False
        Me.chc規格容量.Value = "一個当(g)"
        '
        'chc入数
        '
        Me.chc入数.Enabled = False
        Me.chc入数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc入数.Location = New System.Drawing.Point(321, 0)
        Me.chc入数.Name = "chc入数"
        Me.chc入数.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc入数.Size = New System.Drawing.Size(51, 48)
        CellStyle88.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle88.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc入数.Style = CellStyle88
        Me.chc入数.TabIndex = 4
        Me.chc入数.TabStop = False
        Me.chc入数.Value = "入数"
        '
        'chc規格名称
        '
        Me.chc規格名称.Enabled = False
        Me.chc規格名称.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc規格名称.Location = New System.Drawing.Point(372, 0)
        Me.chc規格名称.Name = "chc規格名称"
        Me.chc規格名称.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc規格名称.Size = New System.Drawing.Size(90, 48)
        CellStyle90.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle90.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名称.Style = CellStyle90
        Me.chc規格名称.TabIndex = 5
        Me.chc規格名称.TabStop = False
        Me.chc規格名称.Value = "規格名"
        '
        'chc総使用量
        '
        Me.chc総使用量.Enabled = False
        Me.chc総使用量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc総使用量.Location = New System.Drawing.Point(462, 0)
        Me.chc総使用量.Name = "chc総使用量"
        Me.chc総使用量.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc総使用量.Size = New System.Drawing.Size(120, 48)
        CellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc総使用量.Style = CellStyle40
        Me.chc総使用量.TabIndex = 6
        Me.chc総使用量.TabStop = False
        Me.chc総使用量.Value = "総使用量"
        '
        'chc発注数
        '
        Me.chc発注数.Enabled = False
        Me.chc発注数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注数.Location = New System.Drawing.Point(582, 0)
        Me.chc発注数.Name = "chc発注数"
        Me.chc発注数.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc発注数.Size = New System.Drawing.Size(78, 48)
        CellStyle42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle42.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注数.Style = CellStyle42
        Me.chc発注数.TabIndex = 7
        Me.chc発注数.TabStop = False
        Me.chc発注数.Value = "発注数"
        '
        'chc初期発注差
        '
        Me.chc初期発注差.Enabled = False
        Me.chc初期発注差.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc初期発注差.Location = New System.Drawing.Point(738, 0)
        Me.chc初期発注差.Name = "chc初期発注差"
        Me.chc初期発注差.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc初期発注差.Size = New System.Drawing.Size(84, 48)
        CellStyle44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle44.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc初期発注差.Style = CellStyle44
        Me.chc初期発注差.TabIndex = 9
        Me.chc初期発注差.TabStop = False
        Me.chc初期発注差.Value = "初期発注差"
        '
        'chc単価区分
        '
        Me.chc単価区分.Enabled = False
        Me.chc単価区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単価区分.Location = New System.Drawing.Point(822, 0)
        Me.chc単価区分.Name = "chc単価区分"
        Me.chc単価区分.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc単価区分.Size = New System.Drawing.Size(21, 48)
        CellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle46.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle46.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle46.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc単価区分.Style = CellStyle46
        Me.chc単価区分.TabIndex = 10
        Me.chc単価区分.TabStop = False
        Me.chc単価区分.Value = "単" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "区"
        '
        'chc発注単価
        '
        Me.chc発注単価.Enabled = False
        Me.chc発注単価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注単価.Location = New System.Drawing.Point(843, 0)
        Me.chc発注単価.Name = "chc発注単価"
        Me.chc発注単価.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc発注単価.Size = New System.Drawing.Size(72, 48)
        CellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle48.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注単価.Style = CellStyle48
        Me.chc発注単価.TabIndex = 11
        Me.chc発注単価.TabStop = False
        Me.chc発注単価.Value = "発注単価"
        '
        'chc消費税区分
        '
        Me.chc消費税区分.Enabled = False
        Me.chc消費税区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc消費税区分.Location = New System.Drawing.Point(915, 0)
        Me.chc消費税区分.Name = "chc消費税区分"
        Me.chc消費税区分.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc消費税区分.Size = New System.Drawing.Size(21, 48)
        CellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle50.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle50.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle50.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc消費税区分.Style = CellStyle50
        Me.chc消費税区分.TabIndex = 12
        Me.chc消費税区分.TabStop = False
        Me.chc消費税区分.Value = "税区"
        '
        'chc仕入先コード
        '
        Me.chc仕入先コード.Enabled = False
        Me.chc仕入先コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc仕入先コード.Location = New System.Drawing.Point(1575, 0)
        Me.chc仕入先コード.Name = "chc仕入先コード"
        Me.chc仕入先コード.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc仕入先コード.Size = New System.Drawing.Size(51, 48)
        CellStyle52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle52.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc仕入先コード.Style = CellStyle52
        Me.chc仕入先コード.TabIndex = 13
        Me.chc仕入先コード.TabStop = False
        Me.chc仕入先コード.Value = "仕入先"
        Me.chc仕入先コード.Visible = False
        '
        'chc仕入先名
        '
        Me.chc仕入先名.Enabled = False
        Me.chc仕入先名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc仕入先名.Location = New System.Drawing.Point(1626, 0)
        Me.chc仕入先名.Name = "chc仕入先名"
        Me.chc仕入先名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc仕入先名.Size = New System.Drawing.Size(75, 48)
        CellStyle54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle54.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc仕入先名.Style = CellStyle54
        Me.chc仕入先名.TabIndex = 14
        Me.chc仕入先名.TabStop = False
        Me.chc仕入先名.Value = "仕入先名"
        Me.chc仕入先名.Visible = False
        '
        'chc発注群コード
        '
        Me.chc発注群コード.Enabled = False
        Me.chc発注群コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注群コード.Location = New System.Drawing.Point(936, 0)
        Me.chc発注群コード.Name = "chc発注群コード"
        Me.chc発注群コード.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc発注群コード.Size = New System.Drawing.Size(48, 48)
        CellStyle56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle56.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注群コード.Style = CellStyle56
        Me.chc発注群コード.TabIndex = 15
        Me.chc発注群コード.TabStop = False
        Me.chc発注群コード.Value = "発注群"
        '
        'chc個数規格
        '
        Me.chc個数規格.Enabled = False
        Me.chc個数規格.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数規格.Location = New System.Drawing.Point(984, 0)
        Me.chc個数規格.Name = "chc個数規格"
        Me.chc個数規格.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc個数規格.Size = New System.Drawing.Size(21, 48)
        CellStyle58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle58.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数規格.Style = CellStyle58
        Me.chc個数規格.TabIndex = 16
        Me.chc個数規格.TabStop = False
        Me.chc個数規格.Value = "個"
        '
        'chc直送区分
        '
        Me.chc直送区分.Enabled = False
        Me.chc直送区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc直送区分.Location = New System.Drawing.Point(1005, 0)
        Me.chc直送区分.Name = "chc直送区分"
        Me.chc直送区分.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc直送区分.Size = New System.Drawing.Size(21, 48)
        CellStyle60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle60.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc直送区分.Style = CellStyle60
        Me.chc直送区分.TabIndex = 17
        Me.chc直送区分.TabStop = False
        Me.chc直送区分.Value = "直"
        '
        'chc納入日
        '
        Me.chc納入日.Enabled = False
        Me.chc納入日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入日.Location = New System.Drawing.Point(1026, 0)
        Me.chc納入日.Name = "chc納入日"
        Me.chc納入日.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc納入日.Size = New System.Drawing.Size(78, 48)
        CellStyle70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle70.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入日.Style = CellStyle70
        Me.chc納入日.TabIndex = 18
        Me.chc納入日.TabStop = False
        Me.chc納入日.Value = "納入日"
        '
        'chc納入時間
        '
        Me.chc納入時間.Enabled = False
        Me.chc納入時間.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入時間.Location = New System.Drawing.Point(1104, 0)
        Me.chc納入時間.Name = "chc納入時間"
        Me.chc納入時間.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc納入時間.Size = New System.Drawing.Size(42, 48)
        CellStyle72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle72.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入時間.Style = CellStyle72
        Me.chc納入時間.TabIndex = 19
        Me.chc納入時間.TabStop = False
        Me.chc納入時間.Value = "時間"
        '
        'chc納入先名
        '
        Me.chc納入先名.Enabled = False
        Me.chc納入先名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入先名.Location = New System.Drawing.Point(1197, 0)
        Me.chc納入先名.Name = "chc納入先名"
        Me.chc納入先名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc納入先名.Size = New System.Drawing.Size(146, 48)
        CellStyle74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle74.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入先名.Style = CellStyle74
        Me.chc納入先名.TabIndex = 21
        Me.chc納入先名.TabStop = False
        Me.chc納入先名.Value = "納入先名"
        '
        'chc納入先コード
        '
        Me.chc納入先コード.Enabled = False
        Me.chc納入先コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入先コード.Location = New System.Drawing.Point(1146, 0)
        Me.chc納入先コード.Name = "chc納入先コード"
        Me.chc納入先コード.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc納入先コード.Size = New System.Drawing.Size(51, 48)
        CellStyle76.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle76.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入先コード.Style = CellStyle76
        Me.chc納入先コード.TabIndex = 20
        Me.chc納入先コード.TabStop = False
        Me.chc納入先コード.Value = "納入先"
        '
        'chc備考
        '
        Me.chc備考.Enabled = False
        Me.chc備考.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc備考.Location = New System.Drawing.Point(1343, 0)
        Me.chc備考.Name = "chc備考"
        Me.chc備考.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc備考.Size = New System.Drawing.Size(148, 48)
        CellStyle92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle92.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc備考.Style = CellStyle92
        Me.chc備考.TabIndex = 22
        Me.chc備考.TabStop = False
        Me.chc備考.Value = "ご用命事項／備考"
        '
        'chcオンライン状態名
        '
        Me.chcオンライン状態名.Enabled = False
        Me.chcオンライン状態名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcオンライン状態名.Location = New System.Drawing.Point(1491, 0)
        Me.chcオンライン状態名.Name = "chcオンライン状態名"
        Me.chcオンライン状態名.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chcオンライン状態名.Size = New System.Drawing.Size(51, 48)
        CellStyle94.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle94.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle94.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle94.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chcオンライン状態名.Style = CellStyle94
        Me.chcオンライン状態名.TabIndex = 23
        Me.chcオンライン状態名.TabStop = False
        Me.chcオンライン状態名.Value = "ｵﾝﾗｲﾝ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "状態"
        '
        'chc発注累計kg
        '
        Me.chc発注累計kg.Enabled = False
        Me.chc発注累計kg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注累計kg.Location = New System.Drawing.Point(660, 0)
        Me.chc発注累計kg.Name = "chc発注累計kg"
        Me.chc発注累計kg.SelectionMode = CType(0, GrapeCity.Win.MultiRow.MultiRowSelectionMode)
        Me.chc発注累計kg.Size = New System.Drawing.Size(78, 48)
        CellStyle96.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle96.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注累計kg.Style = CellStyle96
        Me.chc発注累計kg.TabIndex = 8
        Me.chc発注累計kg.TabStop = False
        Me.chc発注累計kg.Value = "発注累計kg"
        '
        'gcd使用日
        '
        Me.gcd使用日.DataField = "使用日"
        Me.gcd使用日.DropDownPicker.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateYearField1.TwoDigitYearMax = 2049
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.gcd使用日.Fields.Add(DateYearField1)
        Me.gcd使用日.Fields.Add(DateLiteralField1)
        Me.gcd使用日.Fields.Add(DateMonthField1)
        Me.gcd使用日.Fields.Add(DateLiteralField2)
        Me.gcd使用日.Fields.Add(DateDayField1)
        Me.gcd使用日.Location = New System.Drawing.Point(0, 0)
        Me.gcd使用日.Name = "gcd使用日"
        Me.gcd使用日.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.gcd使用日.Size = New System.Drawing.Size(78, 48)
        Me.gcd使用日.Spin.AllowSpin = False
        CellStyle78.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcd使用日.Style = CellStyle78
        Me.gcd使用日.TabIndex = 0
        '
        'gct食品コード
        '
        Me.gct食品コード.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct食品コード.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct食品コード.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コード.AutoConvert = False
        Me.gct食品コード.DataField = "食品コード"
        Me.gct食品コード.DropDown.AllowDrop = False
        Me.gct食品コード.HighlightText = True
        Me.gct食品コード.Location = New System.Drawing.Point(78, 0)
        Me.gct食品コード.MaxLength = 7
        Me.gct食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品コード.Name = "gct食品コード"
        Me.gct食品コード.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct食品コード.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品コード.Size = New System.Drawing.Size(54, 48)
        CellStyle80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle80.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle80.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle80.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品コード.Style = CellStyle80
        Me.gct食品コード.TabIndex = 1
        Me.gct食品コード.Value = "----*-Z"
        '
        'gct食品名
        '
        Me.gct食品名.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct食品名.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct食品名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品名.AutoConvert = False
        Me.gct食品名.DataField = "食品名"
        Me.gct食品名.DropDown.AllowDrop = False
        Me.gct食品名.HighlightText = True
        Me.gct食品名.Location = New System.Drawing.Point(132, 0)
        Me.gct食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品名.Name = "gct食品名"
        Me.gct食品名.ReadOnly = True
        Me.gct食品名.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct食品名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品名.Size = New System.Drawing.Size(117, 48)
        CellStyle82.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle82.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle82.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle82.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名.Style = CellStyle82
        Me.gct食品名.TabIndex = 2
        Me.gct食品名.Value = "----*----1----*----2----*----3"
        Me.gct食品名.WrapMode = CType(2, GrapeCity.Win.Editors.WrapMode)
        '
        'gcn単価区分
        '
        Me.gcn単価区分.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn単価区分.DataField = "単価区分"
        Me.gcn単価区分.DropDown.AllowDrop = False
        Me.gcn単価区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn単価区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn単価区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn単価区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn単価区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn単価区分.HighlightText = True
        Me.gcn単価区分.Location = New System.Drawing.Point(822, 0)
        Me.gcn単価区分.Name = "gcn単価区分"
        Me.gcn単価区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn単価区分.PopUpCalculator.AllowPopUp = False
        Me.gcn単価区分.Size = New System.Drawing.Size(21, 48)
        Me.gcn単価区分.Spin.AllowSpin = False
        Me.gcn単価区分.Spin.SpinOnKeys = False
        CellStyle100.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle100.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle100.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn単価区分.Style = CellStyle100
        Me.gcn単価区分.TabIndex = 11
        Me.gcn単価区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn単価区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn規格容量
        '
        Me.gcn規格容量.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn規格容量.AlternateText.DisplayZero.Text = " "
        Me.gcn規格容量.DataField = "規格容量"
        Me.gcn規格容量.DropDown.AllowDrop = False
        Me.gcn規格容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcn規格容量.Fields.DecimalPart.MinDigits = 1
        Me.gcn規格容量.Fields.IntegerPart.MaxDigits = 6
        Me.gcn規格容量.Fields.IntegerPart.MinDigits = 1
        Me.gcn規格容量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn規格容量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn規格容量.HighlightText = True
        Me.gcn規格容量.Location = New System.Drawing.Point(249, 0)
        Me.gcn規格容量.Name = "gcn規格容量"
        Me.gcn規格容量.NegativeColor = System.Drawing.Color.Black
        Me.gcn規格容量.PopUpCalculator.AllowPopUp = False
        Me.gcn規格容量.Size = New System.Drawing.Size(72, 48)
        Me.gcn規格容量.Spin.AllowSpin = False
        Me.gcn規格容量.Spin.SpinOnKeys = False
        CellStyle98.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle98.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle98.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn規格容量.Style = CellStyle98
        Me.gcn規格容量.TabIndex = 4
        Me.gcn規格容量.Value = New Decimal(New Integer() {1234561, 0, 0, 65536})
        Me.gcn規格容量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn入数
        '
        Me.gcn入数.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn入数.DataField = "入数"
        Me.gcn入数.DropDown.AllowDrop = False
        Me.gcn入数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn入数.Fields.IntegerPart.MaxDigits = 5
        Me.gcn入数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn入数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn入数.HighlightText = True
        Me.gcn入数.Location = New System.Drawing.Point(321, 0)
        Me.gcn入数.Name = "gcn入数"
        Me.gcn入数.NegativeColor = System.Drawing.Color.Black
        Me.gcn入数.PopUpCalculator.AllowPopUp = False
        Me.gcn入数.ReadOnly = True
        Me.gcn入数.Size = New System.Drawing.Size(51, 48)
        Me.gcn入数.Spin.AllowSpin = False
        Me.gcn入数.Spin.SpinOnKeys = False
        CellStyle102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle102.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle102.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn入数.Style = CellStyle102
        Me.gcn入数.TabIndex = 5
        Me.gcn入数.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.gcn入数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct規格名称
        '
        Me.gct規格名称.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct規格名称.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct規格名称.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名称.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct規格名称.AutoConvert = False
        Me.gct規格名称.DataField = "規格名称"
        Me.gct規格名称.DropDown.AllowDrop = False
        Me.gct規格名称.HighlightText = True
        Me.gct規格名称.Location = New System.Drawing.Point(372, 0)
        Me.gct規格名称.MaxLength = 80
        Me.gct規格名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct規格名称.Name = "gct規格名称"
        Me.gct規格名称.ReadOnly = True
        Me.gct規格名称.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct規格名称.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名称.Size = New System.Drawing.Size(90, 48)
        CellStyle104.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle104.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle104.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle104.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名称.Style = CellStyle104
        Me.gct規格名称.TabIndex = 6
        Me.gct規格名称.Value = "----*----1-Z"
        '
        'gct総使用量
        '
        Me.gct総使用量.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct総使用量.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct総使用量.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct総使用量.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct総使用量.AutoConvert = False
        Me.gct総使用量.DataField = "総使用量"
        Me.gct総使用量.DropDown.AllowDrop = False
        Me.gct総使用量.HighlightText = True
        Me.gct総使用量.Location = New System.Drawing.Point(462, 0)
        Me.gct総使用量.MaxLength = 80
        Me.gct総使用量.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct総使用量.Name = "gct総使用量"
        Me.gct総使用量.ReadOnly = True
        Me.gct総使用量.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct総使用量.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct総使用量.Size = New System.Drawing.Size(120, 48)
        CellStyle106.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle106.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle106.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle106.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gct総使用量.Style = CellStyle106
        Me.gct総使用量.TabIndex = 7
        Me.gct総使用量.Value = "----*----1----*Z"
        '
        'gcn発注数量
        '
        Me.gcn発注数量.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn発注数量.AlternateText.DisplayZero.Text = " "
        Me.gcn発注数量.DataField = "発注数量"
        Me.gcn発注数量.DropDown.AllowDrop = False
        Me.gcn発注数量.Fields.DecimalPart.MaxDigits = 2
        Me.gcn発注数量.Fields.DecimalPart.MinDigits = 2
        Me.gcn発注数量.Fields.IntegerPart.MaxDigits = 6
        Me.gcn発注数量.Fields.IntegerPart.MinDigits = 1
        Me.gcn発注数量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn発注数量.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn発注数量.HighlightText = True
        Me.gcn発注数量.Location = New System.Drawing.Point(582, 0)
        Me.gcn発注数量.Name = "gcn発注数量"
        Me.gcn発注数量.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注数量.PopUpCalculator.AllowPopUp = False
        Me.gcn発注数量.Size = New System.Drawing.Size(78, 48)
        Me.gcn発注数量.Spin.AllowSpin = False
        Me.gcn発注数量.Spin.SpinOnKeys = False
        CellStyle108.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle108.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle108.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注数量.Style = CellStyle108
        Me.gcn発注数量.TabIndex = 8
        Me.gcn発注数量.Value = New Decimal(New Integer() {12345612, 0, 0, 131072})
        Me.gcn発注数量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn初期発注差
        '
        Me.gcn初期発注差.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn初期発注差.AlternateText.DisplayZero.Text = " "
        Me.gcn初期発注差.DataField = "初期発注差"
        Me.gcn初期発注差.DropDown.AllowDrop = False
        Me.gcn初期発注差.Fields.DecimalPart.MaxDigits = 2
        Me.gcn初期発注差.Fields.DecimalPart.MinDigits = 2
        Me.gcn初期発注差.Fields.IntegerPart.MaxDigits = 6
        Me.gcn初期発注差.Fields.IntegerPart.MinDigits = 1
        Me.gcn初期発注差.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn初期発注差.HighlightText = True
        Me.gcn初期発注差.Location = New System.Drawing.Point(738, 0)
        Me.gcn初期発注差.Name = "gcn初期発注差"
        Me.gcn初期発注差.NegativeColor = System.Drawing.Color.Black
        Me.gcn初期発注差.PopUpCalculator.AllowPopUp = False
        Me.gcn初期発注差.ReadOnly = True
        Me.gcn初期発注差.Size = New System.Drawing.Size(84, 48)
        Me.gcn初期発注差.Spin.AllowSpin = False
        Me.gcn初期発注差.Spin.SpinOnKeys = False
        CellStyle110.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle110.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle110.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn初期発注差.Style = CellStyle110
        Me.gcn初期発注差.TabIndex = 10
        Me.gcn初期発注差.Value = New Decimal(New Integer() {12345612, 0, 0, -2147352576})
        '
        'gcn発注単価
        '
        Me.gcn発注単価.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn発注単価.AlternateText.DisplayZero.Text = " "
        Me.gcn発注単価.DataField = "発注単価"
        Me.gcn発注単価.DropDown.AllowDrop = False
        Me.gcn発注単価.Fields.DecimalPart.MaxDigits = 2
        Me.gcn発注単価.Fields.DecimalPart.MinDigits = 2
        Me.gcn発注単価.Fields.IntegerPart.MaxDigits = 5
        Me.gcn発注単価.Fields.IntegerPart.MinDigits = 1
        Me.gcn発注単価.Fields.SignPrefix.NegativePattern = ""
        Me.gcn発注単価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn発注単価.HighlightText = True
        Me.gcn発注単価.Location = New System.Drawing.Point(843, 0)
        Me.gcn発注単価.Name = "gcn発注単価"
        Me.gcn発注単価.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注単価.PopUpCalculator.AllowPopUp = False
        Me.gcn発注単価.Size = New System.Drawing.Size(72, 48)
        Me.gcn発注単価.Spin.AllowSpin = False
        Me.gcn発注単価.Spin.SpinOnKeys = False
        CellStyle112.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle112.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle112.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注単価.Style = CellStyle112
        Me.gcn発注単価.TabIndex = 12
        Me.gcn発注単価.Value = New Decimal(New Integer() {1234512, 0, 0, 131072})
        Me.gcn発注単価.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn消費税区分
        '
        Me.gcn消費税区分.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn消費税区分.DataField = "消費税区分"
        Me.gcn消費税区分.DropDown.AllowDrop = False
        Me.gcn消費税区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn消費税区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn消費税区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn消費税区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn消費税区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn消費税区分.HighlightText = True
        Me.gcn消費税区分.Location = New System.Drawing.Point(915, 0)
        Me.gcn消費税区分.Name = "gcn消費税区分"
        Me.gcn消費税区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn消費税区分.PopUpCalculator.AllowPopUp = False
        Me.gcn消費税区分.Size = New System.Drawing.Size(21, 48)
        Me.gcn消費税区分.Spin.AllowSpin = False
        Me.gcn消費税区分.Spin.SpinOnKeys = False
        CellStyle114.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle114.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle114.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn消費税区分.Style = CellStyle114
        Me.gcn消費税区分.TabIndex = 13
        Me.gcn消費税区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn消費税区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn仕入先コード
        '
        Me.gcn仕入先コード.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn仕入先コード.AlternateText.DisplayZero.Text = " "
        Me.gcn仕入先コード.DataField = "仕入先コード"
        Me.gcn仕入先コード.DropDown.AllowDrop = False
        Me.gcn仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn仕入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn仕入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn仕入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn仕入先コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn仕入先コード.HighlightText = True
        Me.gcn仕入先コード.Location = New System.Drawing.Point(1575, 0)
        Me.gcn仕入先コード.Name = "gcn仕入先コード"
        Me.gcn仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.PopUpCalculator.AllowPopUp = False
        Me.gcn仕入先コード.Size = New System.Drawing.Size(51, 48)
        Me.gcn仕入先コード.Spin.AllowSpin = False
        Me.gcn仕入先コード.Spin.SpinOnKeys = False
        CellStyle116.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle116.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle116.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn仕入先コード.Style = CellStyle116
        Me.gcn仕入先コード.TabIndex = 14
        Me.gcn仕入先コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.gcn仕入先コード.Visible = False
        '
        'gct仕入先名
        '
        Me.gct仕入先名.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct仕入先名.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct仕入先名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct仕入先名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct仕入先名.AutoConvert = False
        Me.gct仕入先名.DataField = "仕入先略名"
        Me.gct仕入先名.DropDown.AllowDrop = False
        Me.gct仕入先名.HighlightText = True
        Me.gct仕入先名.Location = New System.Drawing.Point(1626, 0)
        Me.gct仕入先名.MaxLength = 80
        Me.gct仕入先名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct仕入先名.Name = "gct仕入先名"
        Me.gct仕入先名.ReadOnly = True
        Me.gct仕入先名.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct仕入先名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct仕入先名.Size = New System.Drawing.Size(75, 48)
        CellStyle118.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle118.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle118.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle118.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct仕入先名.Style = CellStyle118
        Me.gct仕入先名.TabIndex = 15
        Me.gct仕入先名.Value = "----*----1"
        Me.gct仕入先名.Visible = False
        '
        'gcn発注群コード
        '
        Me.gcn発注群コード.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn発注群コード.AlternateText.DisplayZero.Text = " "
        Me.gcn発注群コード.DataField = "発注群コード"
        Me.gcn発注群コード.DropDown.AllowDrop = False
        Me.gcn発注群コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn発注群コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn発注群コード.Fields.IntegerPart.MaxDigits = 2
        Me.gcn発注群コード.Fields.IntegerPart.MinDigits = 2
        Me.gcn発注群コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn発注群コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn発注群コード.HighlightText = True
        Me.gcn発注群コード.Location = New System.Drawing.Point(936, 0)
        Me.gcn発注群コード.Name = "gcn発注群コード"
        Me.gcn発注群コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注群コード.PopUpCalculator.AllowPopUp = False
        Me.gcn発注群コード.Size = New System.Drawing.Size(48, 48)
        Me.gcn発注群コード.Spin.AllowSpin = False
        Me.gcn発注群コード.Spin.SpinOnKeys = False
        CellStyle62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle62.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle62.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注群コード.Style = CellStyle62
        Me.gcn発注群コード.TabIndex = 16
        Me.gcn発注群コード.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn発注群コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn個数規格
        '
        Me.gcn個数規格.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn個数規格.DataField = "個数規格"
        Me.gcn個数規格.DropDown.AllowDrop = False
        Me.gcn個数規格.Fields.DecimalPart.MaxDigits = 0
        Me.gcn個数規格.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn個数規格.Fields.IntegerPart.MaxDigits = 1
        Me.gcn個数規格.Fields.SignPrefix.NegativePattern = ""
        Me.gcn個数規格.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数規格.HighlightText = True
        Me.gcn個数規格.Location = New System.Drawing.Point(984, 0)
        Me.gcn個数規格.Name = "gcn個数規格"
        Me.gcn個数規格.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数規格.PopUpCalculator.AllowPopUp = False
        Me.gcn個数規格.Size = New System.Drawing.Size(21, 48)
        Me.gcn個数規格.Spin.AllowSpin = False
        Me.gcn個数規格.Spin.SpinOnKeys = False
        CellStyle64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle64.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle64.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数規格.Style = CellStyle64
        Me.gcn個数規格.TabIndex = 17
        Me.gcn個数規格.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn個数規格.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn直送区分
        '
        Me.gcn直送区分.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn直送区分.DataField = "直送区分"
        Me.gcn直送区分.DropDown.AllowDrop = False
        Me.gcn直送区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn直送区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn直送区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn直送区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn直送区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn直送区分.HighlightText = True
        Me.gcn直送区分.Location = New System.Drawing.Point(1005, 0)
        Me.gcn直送区分.Name = "gcn直送区分"
        Me.gcn直送区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn直送区分.PopUpCalculator.AllowPopUp = False
        Me.gcn直送区分.Size = New System.Drawing.Size(21, 48)
        Me.gcn直送区分.Spin.AllowSpin = False
        Me.gcn直送区分.Spin.SpinOnKeys = False
        CellStyle66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle66.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle66.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn直送区分.Style = CellStyle66
        Me.gcn直送区分.TabIndex = 18
        Me.gcn直送区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn直送区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcd納入日
        '
        Me.gcd納入日.DataField = "納入日"
        Me.gcd納入日.DropDownPicker.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateYearField2.TwoDigitYearMax = 2049
        DateLiteralField3.Text = "/"
        DateLiteralField4.Text = "/"
        Me.gcd納入日.Fields.Add(DateYearField2)
        Me.gcd納入日.Fields.Add(DateLiteralField3)
        Me.gcd納入日.Fields.Add(DateMonthField2)
        Me.gcd納入日.Fields.Add(DateLiteralField4)
        Me.gcd納入日.Fields.Add(DateDayField2)
        Me.gcd納入日.Location = New System.Drawing.Point(1026, 0)
        Me.gcd納入日.Name = "gcd納入日"
        Me.gcd納入日.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.gcd納入日.Size = New System.Drawing.Size(78, 48)
        Me.gcd納入日.Spin.AllowSpin = False
        CellStyle120.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcd納入日.Style = CellStyle120
        Me.gcd納入日.TabIndex = 19
        '
        'gcd納入時間
        '
        Me.gcd納入時間.AlternateText.DisplayNull.Text = " "
        Me.gcd納入時間.DataField = "納入時間"
        Me.gcd納入時間.DropDownPicker.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField6.Text = ":"
        Me.gcd納入時間.Fields.Add(DateHourField3)
        Me.gcd納入時間.Fields.Add(DateLiteralField6)
        Me.gcd納入時間.Fields.Add(DateMinuteField3)
        Me.gcd納入時間.Location = New System.Drawing.Point(1104, 0)
        Me.gcd納入時間.Name = "gcd納入時間"
        Me.gcd納入時間.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys), "ApplyRecommendedValue")})
        Me.gcd納入時間.Size = New System.Drawing.Size(42, 48)
        Me.gcd納入時間.Spin.AllowSpin = False
        CellStyle122.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle122.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcd納入時間.Style = CellStyle122
        Me.gcd納入時間.TabIndex = 20
        Me.gcd納入時間.Value = New Date(2019, 6, 13, 0, 0, 0, 0)
        '
        'gcn納入先コード
        '
        Me.gcn納入先コード.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn納入先コード.AlternateText.DisplayZero.Text = " "
        Me.gcn納入先コード.DataField = "納入先コード"
        Me.gcn納入先コード.DropDown.AllowDrop = False
        Me.gcn納入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn納入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn納入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn納入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn納入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn納入先コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn納入先コード.HighlightText = True
        Me.gcn納入先コード.Location = New System.Drawing.Point(1146, 0)
        Me.gcn納入先コード.Name = "gcn納入先コード"
        Me.gcn納入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn納入先コード.PopUpCalculator.AllowPopUp = False
        Me.gcn納入先コード.Size = New System.Drawing.Size(51, 48)
        Me.gcn納入先コード.Spin.AllowSpin = False
        Me.gcn納入先コード.Spin.SpinOnKeys = False
        CellStyle68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle68.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle68.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn納入先コード.Style = CellStyle68
        Me.gcn納入先コード.TabIndex = 21
        Me.gcn納入先コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn納入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct納入先名
        '
        Me.gct納入先名.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct納入先名.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct納入先名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct納入先名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct納入先名.AutoConvert = False
        Me.gct納入先名.DataField = "納入先名"
        Me.gct納入先名.DropDown.AllowDrop = False
        Me.gct納入先名.HighlightText = True
        Me.gct納入先名.Location = New System.Drawing.Point(1197, 0)
        Me.gct納入先名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct納入先名.Name = "gct納入先名"
        Me.gct納入先名.ReadOnly = True
        Me.gct納入先名.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct納入先名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct納入先名.Size = New System.Drawing.Size(146, 48)
        CellStyle124.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle124.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle124.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle124.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct納入先名.Style = CellStyle124
        Me.gct納入先名.TabIndex = 22
        Me.gct納入先名.Value = "----*----1----*----2----*----3----*----4"
        '
        'gctご用命事項
        '
        Me.gctご用命事項.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gctご用命事項.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gctご用命事項.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctご用命事項.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctご用命事項.AutoConvert = False
        Me.gctご用命事項.DataField = "ご用命事項"
        Me.gctご用命事項.DropDown.AllowDrop = False
        Me.gctご用命事項.HighlightText = True
        Me.gctご用命事項.Location = New System.Drawing.Point(1343, 0)
        Me.gctご用命事項.MaxLength = 20
        Me.gctご用命事項.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctご用命事項.Name = "gctご用命事項"
        Me.gctご用命事項.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gctご用命事項.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctご用命事項.Size = New System.Drawing.Size(148, 24)
        CellStyle126.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle126.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle126.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle126.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctご用命事項.Style = CellStyle126
        Me.gctご用命事項.TabIndex = 23
        Me.gctご用命事項.Value = "----*----1----*----2"
        '
        'gct備考
        '
        Me.gct備考.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct備考.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gct備考.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct備考.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct備考.AutoConvert = False
        Me.gct備考.DataField = "備考"
        Me.gct備考.DropDown.AllowDrop = False
        Me.gct備考.HighlightText = True
        Me.gct備考.Location = New System.Drawing.Point(1343, 24)
        Me.gct備考.MaxLength = 20
        Me.gct備考.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct備考.Name = "gct備考"
        Me.gct備考.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct備考.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct備考.Size = New System.Drawing.Size(148, 24)
        CellStyle128.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle128.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle128.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle128.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct備考.Style = CellStyle128
        Me.gct備考.TabIndex = 24
        Me.gct備考.Value = "----*----1----*----2"
        '
        'gctオンライン状態名
        '
        Me.gctオンライン状態名.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gctオンライン状態名.AcceptsTabChar = CType(2, GrapeCity.Win.Editors.TabCharMode)
        Me.gctオンライン状態名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctオンライン状態名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctオンライン状態名.AutoConvert = False
        Me.gctオンライン状態名.DataField = "オンライン状態名"
        Me.gctオンライン状態名.DropDown.AllowDrop = False
        Me.gctオンライン状態名.HighlightText = True
        Me.gctオンライン状態名.Location = New System.Drawing.Point(1491, 0)
        Me.gctオンライン状態名.MaxLength = 80
        Me.gctオンライン状態名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctオンライン状態名.Name = "gctオンライン状態名"
        Me.gctオンライン状態名.ReadOnly = True
        Me.gctオンライン状態名.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gctオンライン状態名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctオンライン状態名.Size = New System.Drawing.Size(51, 48)
        CellStyle130.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle130.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle130.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle130.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gctオンライン状態名.Style = CellStyle130
        Me.gctオンライン状態名.TabIndex = 25
        Me.gctオンライン状態名.Value = "XXXX"
        '
        'gcn発注累計kg
        '
        Me.gcn発注累計kg.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn発注累計kg.AlternateText.DisplayZero.Text = " "
        Me.gcn発注累計kg.DataField = "発注累計kg"
        Me.gcn発注累計kg.DropDown.AllowDrop = False
        Me.gcn発注累計kg.Fields.DecimalPart.MaxDigits = 2
        Me.gcn発注累計kg.Fields.DecimalPart.MinDigits = 2
        Me.gcn発注累計kg.Fields.IntegerPart.MaxDigits = 6
        Me.gcn発注累計kg.Fields.IntegerPart.MinDigits = 1
        Me.gcn発注累計kg.Fields.SignPrefix.NegativePattern = ""
        Me.gcn発注累計kg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn発注累計kg.HighlightText = True
        Me.gcn発注累計kg.Location = New System.Drawing.Point(660, 0)
        Me.gcn発注累計kg.Name = "gcn発注累計kg"
        Me.gcn発注累計kg.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注累計kg.PopUpCalculator.AllowPopUp = False
        Me.gcn発注累計kg.ReadOnly = True
        Me.gcn発注累計kg.Size = New System.Drawing.Size(78, 48)
        Me.gcn発注累計kg.Spin.AllowSpin = False
        Me.gcn発注累計kg.Spin.SpinOnKeys = False
        CellStyle132.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle132.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle132.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注累計kg.Style = CellStyle132
        Me.gcn発注累計kg.TabIndex = 9
        Me.gcn発注累計kg.Value = New Decimal(New Integer() {12345612, 0, 0, 131072})
        Me.gcn発注累計kg.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn初期発注数
        '
        Me.gcn初期発注数.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn初期発注数.DataField = "初期発注数"
        Me.gcn初期発注数.DropDown.AllowDrop = False
        Me.gcn初期発注数.Enabled = False
        Me.gcn初期発注数.Fields.DecimalPart.MaxDigits = 2
        Me.gcn初期発注数.Fields.DecimalPart.MinDigits = 2
        Me.gcn初期発注数.Fields.IntegerPart.MaxDigits = 6
        Me.gcn初期発注数.Fields.IntegerPart.MinDigits = 1
        Me.gcn初期発注数.Fields.SignPrefix.NegativePattern = ""
        Me.gcn初期発注数.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn初期発注数.HighlightText = True
        Me.gcn初期発注数.Location = New System.Drawing.Point(1701, 0)
        Me.gcn初期発注数.Name = "gcn初期発注数"
        Me.gcn初期発注数.NegativeColor = System.Drawing.Color.Black
        Me.gcn初期発注数.PopUpCalculator.AllowPopUp = False
        Me.gcn初期発注数.ReadOnly = True
        Me.gcn初期発注数.Selectable = False
        Me.gcn初期発注数.Size = New System.Drawing.Size(42, 24)
        Me.gcn初期発注数.Spin.AllowSpin = False
        Me.gcn初期発注数.Spin.SpinOnKeys = False
        CellStyle134.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle134.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle134.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn初期発注数.Style = CellStyle134
        Me.gcn初期発注数.TabIndex = 26
        Me.gcn初期発注数.TabStop = False
        Me.gcn初期発注数.Value = New Decimal(New Integer() {12345612, 0, 0, 131072})
        Me.gcn初期発注数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.gcn初期発注数.Visible = False
        '
        'gcnオンライン状態区分
        '
        Me.gcnオンライン状態区分.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcnオンライン状態区分.DataField = "オンライン状態区分"
        Me.gcnオンライン状態区分.DropDown.AllowDrop = False
        Me.gcnオンライン状態区分.Enabled = False
        Me.gcnオンライン状態区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcnオンライン状態区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnオンライン状態区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcnオンライン状態区分.Fields.IntegerPart.MinDigits = 1
        Me.gcnオンライン状態区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcnオンライン状態区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcnオンライン状態区分.HighlightText = True
        Me.gcnオンライン状態区分.Location = New System.Drawing.Point(1743, 0)
        Me.gcnオンライン状態区分.Name = "gcnオンライン状態区分"
        Me.gcnオンライン状態区分.NegativeColor = System.Drawing.Color.Black
        Me.gcnオンライン状態区分.PopUpCalculator.AllowPopUp = False
        Me.gcnオンライン状態区分.ReadOnly = True
        Me.gcnオンライン状態区分.Selectable = False
        Me.gcnオンライン状態区分.Size = New System.Drawing.Size(42, 24)
        Me.gcnオンライン状態区分.Spin.AllowSpin = False
        Me.gcnオンライン状態区分.Spin.SpinOnKeys = False
        CellStyle136.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle136.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle136.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcnオンライン状態区分.Style = CellStyle136
        Me.gcnオンライン状態区分.TabIndex = 27
        Me.gcnオンライン状態区分.TabStop = False
        Me.gcnオンライン状態区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcnオンライン状態区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.gcnオンライン状態区分.Visible = False
        '
        'gcn行ステータス
        '
        Me.gcn行ステータス.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn行ステータス.DataField = "行ステータス"
        Me.gcn行ステータス.DropDown.AllowDrop = False
        Me.gcn行ステータス.Enabled = False
        Me.gcn行ステータス.Fields.DecimalPart.MaxDigits = 0
        Me.gcn行ステータス.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn行ステータス.Fields.IntegerPart.MaxDigits = 1
        Me.gcn行ステータス.Fields.IntegerPart.MinDigits = 1
        Me.gcn行ステータス.Fields.SignPrefix.NegativePattern = ""
        Me.gcn行ステータス.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn行ステータス.HighlightText = True
        Me.gcn行ステータス.Location = New System.Drawing.Point(1701, 24)
        Me.gcn行ステータス.Name = "gcn行ステータス"
        Me.gcn行ステータス.NegativeColor = System.Drawing.Color.Black
        Me.gcn行ステータス.PopUpCalculator.AllowPopUp = False
        Me.gcn行ステータス.ReadOnly = True
        Me.gcn行ステータス.Selectable = False
        Me.gcn行ステータス.Size = New System.Drawing.Size(24, 24)
        Me.gcn行ステータス.Spin.AllowSpin = False
        Me.gcn行ステータス.Spin.SpinOnKeys = False
        CellStyle138.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle138.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle138.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn行ステータス.Style = CellStyle138
        Me.gcn行ステータス.TabIndex = 28
        Me.gcn行ステータス.TabStop = False
        Me.gcn行ステータス.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn行ステータス.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        Me.gcn行ステータス.Visible = False
        '
        'gct食品略名
        '
        Me.gct食品略名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品略名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品略名.AutoConvert = False
        Me.gct食品略名.DataField = "食品略名"
        Me.gct食品略名.DropDown.AllowDrop = False
        Me.gct食品略名.HighlightText = True
        Me.gct食品略名.Location = New System.Drawing.Point(132, 0)
        Me.gct食品略名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品略名.Name = "gct食品略名"
        Me.gct食品略名.ReadOnly = True
        Me.gct食品略名.ResizeMode = CType(1, GrapeCity.Win.MultiRow.ResizeMode)
        Me.gct食品略名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品略名.Size = New System.Drawing.Size(117, 48)
        CellStyle140.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle140.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle140.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle140.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品略名.Style = CellStyle140
        Me.gct食品略名.TabIndex = 3
        Me.gct食品略名.Value = "----*----1----*----2----*----3"
        '
        'SKYW012YT2
        '
        CellStyle142.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle142.Border = Border3
        CellStyle142.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle142.DisabledForeColor = System.Drawing.Color.White
        CellStyle142.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle142.EditingForeColor = System.Drawing.Color.White
        CellStyle142.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle142.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle142.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle142.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle142.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle142.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle142.MouseOverForeColor = System.Drawing.Color.White
        CellStyle142.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle142.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle142.SelectionForeColor = System.Drawing.Color.White
        CellStyle142.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle142.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle142.TextAngle = 0.0!
        CellStyle142.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle142.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        CellStyle142.TextIndent = 0
        CellStyle142.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle142.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle142.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle142
        CellStyle144.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle144.Border = Border4
        CellStyle144.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle144.DisabledForeColor = System.Drawing.Color.White
        CellStyle144.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle144.EditingForeColor = System.Drawing.Color.White
        CellStyle144.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle144.ForeColor = System.Drawing.Color.White
        CellStyle144.Format = ""
        CellStyle144.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle144.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle144.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle144.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle144.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle144.MouseOverForeColor = System.Drawing.Color.White
        CellStyle144.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle144.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle144.SelectionForeColor = System.Drawing.Color.White
        CellStyle144.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle144.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle144.TextAngle = 0.0!
        CellStyle144.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle144.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        CellStyle144.TextIndent = 0
        CellStyle144.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle144.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle144.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle144
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        CellStyle146.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle146.Border = Border5
        CellStyle146.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle146.DisabledForeColor = System.Drawing.Color.White
        CellStyle146.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle146.EditingForeColor = System.Drawing.Color.White
        CellStyle146.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle146.ForeColor = System.Drawing.Color.White
        CellStyle146.Format = ""
        CellStyle146.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle146.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle146.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle146.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle146.Margin = New System.Windows.Forms.Padding(0)
        CellStyle146.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle146.MouseOverForeColor = System.Drawing.Color.White
        CellStyle146.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle146.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle146.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle146.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle146.SelectionForeColor = System.Drawing.Color.White
        CellStyle146.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle146.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle146.TextAngle = 0.0!
        CellStyle146.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle146.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        CellStyle146.TextIndent = 0
        CellStyle146.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle146.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle146.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle146
        CellStyle148.BackColor = System.Drawing.Color.White
        CellStyle148.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        Border6.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle148.Border = Border6
        CellStyle148.DisabledBackColor = System.Drawing.Color.White
        CellStyle148.DisabledForeColor = System.Drawing.Color.Black
        CellStyle148.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        CellStyle148.EditingBackColor = System.Drawing.Color.White
        CellStyle148.EditingForeColor = System.Drawing.Color.Black
        CellStyle148.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle148.ForeColor = System.Drawing.Color.Black
        CellStyle148.Format = ""
        CellStyle148.GradientDirection = CType(3, GrapeCity.Win.MultiRow.GradientDirection)
        CellStyle148.GradientStyle = CType(1, GrapeCity.Win.MultiRow.GradientStyle)
        CellStyle148.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle148.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle148.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle148.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle148.Margin = New System.Windows.Forms.Padding(0)
        CellStyle148.MouseOverBackColor = System.Drawing.Color.White
        CellStyle148.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle148.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        CellStyle148.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle148.Padding = New System.Windows.Forms.Padding(0)
        CellStyle148.PatternColor = System.Drawing.Color.Black
        CellStyle148.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle148.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle148.SelectionForeColor = System.Drawing.Color.Black
        CellStyle148.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), CType(1, GrapeCity.Win.MultiRow.GradientStyle), CType(3, GrapeCity.Win.MultiRow.GradientDirection))
        CellStyle148.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle148.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle148.TextAngle = 0.0!
        CellStyle148.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle148.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        CellStyle148.TextIndent = 0
        CellStyle148.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle148.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle148.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle148
        Me.Height = 96
        CellStyle150.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border7.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.White)
        CellStyle150.Border = Border7
        CellStyle150.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle150.DisabledForeColor = System.Drawing.Color.White
        CellStyle150.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle150.EditingForeColor = System.Drawing.Color.White
        CellStyle150.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle150.ForeColor = System.Drawing.Color.White
        CellStyle150.Format = ""
        CellStyle150.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle150.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle150.ImeSentenceMode = CType(2, GrapeCity.Win.MultiRow.ImeSentenceMode)
        CellStyle150.LineAdjustment = CType(3, GrapeCity.Win.MultiRow.LineAdjustment)
        CellStyle150.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle150.MouseOverForeColor = System.Drawing.Color.White
        CellStyle150.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle150.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle150.SelectionForeColor = System.Drawing.Color.White
        CellStyle150.TextAdjustment = CType(1, GrapeCity.Win.MultiRow.TextAdjustment)
        CellStyle150.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle150.TextAngle = 0.0!
        CellStyle150.TextEffect = CType(1, GrapeCity.Win.MultiRow.TextEffect)
        CellStyle150.TextImageRelation = CType(0, GrapeCity.Win.MultiRow.MultiRowTextImageRelation)
        CellStyle150.TextIndent = 0
        CellStyle150.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle150.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle150.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle150
        Me.Width = 1542
    End Sub
    Friend WithEvents columnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents chc使用日 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcd使用日 As GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell
    Friend WithEvents gct食品コード As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct食品名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn単価区分 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn規格容量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn入数 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct規格名称 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct総使用量 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn発注数量 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn初期発注差 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn発注単価 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn消費税区分 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn仕入先コード As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc食品コード As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc食品名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格容量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc入数 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc規格名称 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc総使用量 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc発注数 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc初期発注差 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc単価区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc発注単価 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc消費税区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc仕入先コード As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gct仕入先名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gcn発注群コード As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn個数規格 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn直送区分 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcd納入日 As GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell
    Friend WithEvents gcd納入時間 As GrapeCity.Win.MultiRow.InputMan.GcDateTimeCell
    Friend WithEvents gcn納入先コード As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct納入先名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctご用命事項 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gct備考 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents gctオンライン状態名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell
    Friend WithEvents chc仕入先名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc発注群コード As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc個数規格 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc直送区分 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc納入日 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc納入時間 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc納入先名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc納入先コード As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chc備考 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents chcオンライン状態名 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn発注累計kg As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents chc発注累計kg As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents gcn初期発注数 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcnオンライン状態区分 As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gcn行ステータス As GrapeCity.Win.MultiRow.InputMan.GcNumberCell
    Friend WithEvents gct食品略名 As GrapeCity.Win.MultiRow.InputMan.GcTextBoxCell

End Class

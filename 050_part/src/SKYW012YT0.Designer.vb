<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYW012YT0
    Inherits GrapeCity.Win.MultiRow.Template

    'component は、object の一覧を追跡します。
    Private components As System.ComponentModel.IContainer

    'object をクリーンアップするために dispose がオーバーライドされます
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'コンポーネント デザイナーによって必要です
    'メモ: 以下のプロシージャはコンポーネント デザイナーによって必要です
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
        Dim DateYearField1 As GrapeCity.Win.MultiRow.InputMan.DateYearField = New GrapeCity.Win.MultiRow.InputMan.DateYearField()
        Dim DateLiteralField1 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.MultiRow.InputMan.DateMonthField = New GrapeCity.Win.MultiRow.InputMan.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.MultiRow.InputMan.DateDayField = New GrapeCity.Win.MultiRow.InputMan.DateDayField()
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
        Dim DateYearField2 As GrapeCity.Win.MultiRow.InputMan.DateYearField = New GrapeCity.Win.MultiRow.InputMan.DateYearField()
        Dim DateLiteralField3 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.MultiRow.InputMan.DateMonthField = New GrapeCity.Win.MultiRow.InputMan.DateMonthField()
        Dim DateLiteralField4 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.MultiRow.InputMan.DateDayField = New GrapeCity.Win.MultiRow.InputMan.DateDayField()
        Dim CellStyle42 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim DateHourField1 As GrapeCity.Win.MultiRow.InputMan.DateHourField = New GrapeCity.Win.MultiRow.InputMan.DateHourField()
        Dim DateLiteralField5 As GrapeCity.Win.MultiRow.InputMan.DateLiteralField = New GrapeCity.Win.MultiRow.InputMan.DateLiteralField()
        Dim DateMinuteField1 As GrapeCity.Win.MultiRow.InputMan.DateMinuteField = New GrapeCity.Win.MultiRow.InputMan.DateMinuteField()
        Dim CellStyle43 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle44 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle45 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle46 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle47 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle48 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle49 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle50 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle51 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle52 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle53 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim CellStyle54 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle55 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle56 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle57 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle58 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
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
        Me.Row.Width = 1590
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
        Me.columnHeaderSection1.Width = 1590
        '
        'chc使用日
        '
        Me.chc使用日.Enabled = False
        Me.chc使用日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc使用日.Location = New System.Drawing.Point(0, 0)
        Me.chc使用日.Name = "chc使用日"
        Me.chc使用日.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc使用日.Size = New System.Drawing.Size(78, 48)
        CellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc使用日.Style = CellStyle1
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
        Me.chc食品コード.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品コード.Size = New System.Drawing.Size(54, 48)
        CellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品コード.Style = CellStyle2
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
        Me.chc食品名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc食品名.Size = New System.Drawing.Size(117, 48)
        CellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc食品名.Style = CellStyle3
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
        Me.chc規格容量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格容量.Size = New System.Drawing.Size(72, 48)
        CellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格容量.Style = CellStyle4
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
        Me.chc入数.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc入数.Size = New System.Drawing.Size(51, 48)
        CellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc入数.Style = CellStyle5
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
        Me.chc規格名称.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc規格名称.Size = New System.Drawing.Size(90, 48)
        CellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc規格名称.Style = CellStyle6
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
        Me.chc総使用量.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc総使用量.Size = New System.Drawing.Size(120, 48)
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc総使用量.Style = CellStyle7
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
        Me.chc発注数.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc発注数.Size = New System.Drawing.Size(78, 48)
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注数.Style = CellStyle8
        Me.chc発注数.TabIndex = 7
        Me.chc発注数.TabStop = False
        Me.chc発注数.Value = "発注数"
        '
        'chc初期発注差
        '
        Me.chc初期発注差.Enabled = False
        Me.chc初期発注差.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc初期発注差.Location = New System.Drawing.Point(660, 0)
        Me.chc初期発注差.Name = "chc初期発注差"
        Me.chc初期発注差.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc初期発注差.Size = New System.Drawing.Size(84, 48)
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc初期発注差.Style = CellStyle9
        Me.chc初期発注差.TabIndex = 9
        Me.chc初期発注差.TabStop = False
        Me.chc初期発注差.Value = "初期発注差"
        '
        'chc単価区分
        '
        Me.chc単価区分.Enabled = False
        Me.chc単価区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc単価区分.Location = New System.Drawing.Point(744, 0)
        Me.chc単価区分.Name = "chc単価区分"
        Me.chc単価区分.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc単価区分.Size = New System.Drawing.Size(21, 48)
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle10.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc単価区分.Style = CellStyle10
        Me.chc単価区分.TabIndex = 10
        Me.chc単価区分.TabStop = False
        Me.chc単価区分.Value = "単" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "区"
        '
        'chc発注単価
        '
        Me.chc発注単価.Enabled = False
        Me.chc発注単価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注単価.Location = New System.Drawing.Point(765, 0)
        Me.chc発注単価.Name = "chc発注単価"
        Me.chc発注単価.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc発注単価.Size = New System.Drawing.Size(72, 48)
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注単価.Style = CellStyle11
        Me.chc発注単価.TabIndex = 11
        Me.chc発注単価.TabStop = False
        Me.chc発注単価.Value = "発注単価"
        '
        'chc消費税区分
        '
        Me.chc消費税区分.Enabled = False
        Me.chc消費税区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc消費税区分.Location = New System.Drawing.Point(837, 0)
        Me.chc消費税区分.Name = "chc消費税区分"
        Me.chc消費税区分.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc消費税区分.Size = New System.Drawing.Size(21, 48)
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chc消費税区分.Style = CellStyle12
        Me.chc消費税区分.TabIndex = 12
        Me.chc消費税区分.TabStop = False
        Me.chc消費税区分.Value = "税区"
        '
        'chc仕入先コード
        '
        Me.chc仕入先コード.Enabled = False
        Me.chc仕入先コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc仕入先コード.Location = New System.Drawing.Point(858, 0)
        Me.chc仕入先コード.Name = "chc仕入先コード"
        Me.chc仕入先コード.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc仕入先コード.Size = New System.Drawing.Size(51, 48)
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc仕入先コード.Style = CellStyle13
        Me.chc仕入先コード.TabIndex = 13
        Me.chc仕入先コード.TabStop = False
        Me.chc仕入先コード.Value = "仕入先"
        '
        'chc仕入先名
        '
        Me.chc仕入先名.Enabled = False
        Me.chc仕入先名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc仕入先名.Location = New System.Drawing.Point(909, 0)
        Me.chc仕入先名.Name = "chc仕入先名"
        Me.chc仕入先名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc仕入先名.Size = New System.Drawing.Size(75, 48)
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc仕入先名.Style = CellStyle14
        Me.chc仕入先名.TabIndex = 14
        Me.chc仕入先名.TabStop = False
        Me.chc仕入先名.Value = "仕入先名"
        '
        'chc発注群コード
        '
        Me.chc発注群コード.Enabled = False
        Me.chc発注群コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注群コード.Location = New System.Drawing.Point(984, 0)
        Me.chc発注群コード.Name = "chc発注群コード"
        Me.chc発注群コード.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc発注群コード.Size = New System.Drawing.Size(48, 48)
        CellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle15.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注群コード.Style = CellStyle15
        Me.chc発注群コード.TabIndex = 15
        Me.chc発注群コード.TabStop = False
        Me.chc発注群コード.Value = "発注群"
        '
        'chc個数規格
        '
        Me.chc個数規格.Enabled = False
        Me.chc個数規格.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc個数規格.Location = New System.Drawing.Point(1032, 0)
        Me.chc個数規格.Name = "chc個数規格"
        Me.chc個数規格.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc個数規格.Size = New System.Drawing.Size(21, 48)
        CellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle16.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc個数規格.Style = CellStyle16
        Me.chc個数規格.TabIndex = 16
        Me.chc個数規格.TabStop = False
        Me.chc個数規格.Value = "個"
        '
        'chc直送区分
        '
        Me.chc直送区分.Enabled = False
        Me.chc直送区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc直送区分.Location = New System.Drawing.Point(1053, 0)
        Me.chc直送区分.Name = "chc直送区分"
        Me.chc直送区分.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc直送区分.Size = New System.Drawing.Size(21, 48)
        CellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle17.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc直送区分.Style = CellStyle17
        Me.chc直送区分.TabIndex = 17
        Me.chc直送区分.TabStop = False
        Me.chc直送区分.Value = "直"
        '
        'chc納入日
        '
        Me.chc納入日.Enabled = False
        Me.chc納入日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入日.Location = New System.Drawing.Point(1074, 0)
        Me.chc納入日.Name = "chc納入日"
        Me.chc納入日.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc納入日.Size = New System.Drawing.Size(78, 48)
        CellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle18.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入日.Style = CellStyle18
        Me.chc納入日.TabIndex = 18
        Me.chc納入日.TabStop = False
        Me.chc納入日.Value = "納入日"
        '
        'chc納入時間
        '
        Me.chc納入時間.Enabled = False
        Me.chc納入時間.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入時間.Location = New System.Drawing.Point(1152, 0)
        Me.chc納入時間.Name = "chc納入時間"
        Me.chc納入時間.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc納入時間.Size = New System.Drawing.Size(42, 48)
        CellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle19.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入時間.Style = CellStyle19
        Me.chc納入時間.TabIndex = 19
        Me.chc納入時間.TabStop = False
        Me.chc納入時間.Value = "時間"
        '
        'chc納入先名
        '
        Me.chc納入先名.Enabled = False
        Me.chc納入先名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入先名.Location = New System.Drawing.Point(1245, 0)
        Me.chc納入先名.Name = "chc納入先名"
        Me.chc納入先名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc納入先名.Size = New System.Drawing.Size(146, 48)
        CellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle20.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入先名.Style = CellStyle20
        Me.chc納入先名.TabIndex = 21
        Me.chc納入先名.TabStop = False
        Me.chc納入先名.Value = "納入先名"
        '
        'chc納入先コード
        '
        Me.chc納入先コード.Enabled = False
        Me.chc納入先コード.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc納入先コード.Location = New System.Drawing.Point(1194, 0)
        Me.chc納入先コード.Name = "chc納入先コード"
        Me.chc納入先コード.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc納入先コード.Size = New System.Drawing.Size(51, 48)
        CellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle21.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc納入先コード.Style = CellStyle21
        Me.chc納入先コード.TabIndex = 20
        Me.chc納入先コード.TabStop = False
        Me.chc納入先コード.Value = "納入先"
        '
        'chc備考
        '
        Me.chc備考.Enabled = False
        Me.chc備考.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc備考.Location = New System.Drawing.Point(1391, 0)
        Me.chc備考.Name = "chc備考"
        Me.chc備考.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc備考.Size = New System.Drawing.Size(148, 48)
        CellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle22.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc備考.Style = CellStyle22
        Me.chc備考.TabIndex = 22
        Me.chc備考.TabStop = False
        Me.chc備考.Value = "ご用命事項／備考"
        '
        'chcオンライン状態名
        '
        Me.chcオンライン状態名.Enabled = False
        Me.chcオンライン状態名.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chcオンライン状態名.Location = New System.Drawing.Point(1539, 0)
        Me.chcオンライン状態名.Name = "chcオンライン状態名"
        Me.chcオンライン状態名.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chcオンライン状態名.Size = New System.Drawing.Size(51, 48)
        CellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle23.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle23.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle23.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.chcオンライン状態名.Style = CellStyle23
        Me.chcオンライン状態名.TabIndex = 23
        Me.chcオンライン状態名.TabStop = False
        Me.chcオンライン状態名.Value = "ｵﾝﾗｲﾝ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "状態"
        '
        'chc発注累計kg
        '
        Me.chc発注累計kg.Enabled = False
        Me.chc発注累計kg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chc発注累計kg.Location = New System.Drawing.Point(1623, 0)
        Me.chc発注累計kg.Name = "chc発注累計kg"
        Me.chc発注累計kg.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.chc発注累計kg.Size = New System.Drawing.Size(78, 48)
        CellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle24.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.chc発注累計kg.Style = CellStyle24
        Me.chc発注累計kg.TabIndex = 8
        Me.chc発注累計kg.TabStop = False
        Me.chc発注累計kg.Value = "発注累計kg"
        Me.chc発注累計kg.Visible = False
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
        Me.gcd使用日.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.gcd使用日.Size = New System.Drawing.Size(78, 48)
        Me.gcd使用日.Spin.AllowSpin = False
        CellStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcd使用日.Style = CellStyle25
        Me.gcd使用日.TabIndex = 0
        '
        'gct食品コード
        '
        Me.gct食品コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct食品コード.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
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
        Me.gct食品コード.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct食品コード.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品コード.Size = New System.Drawing.Size(54, 48)
        CellStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle26.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle26.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle26.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品コード.Style = CellStyle26
        Me.gct食品コード.TabIndex = 1
        Me.gct食品コード.Value = "----*-Z"
        '
        'gct食品名
        '
        Me.gct食品名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct食品名.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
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
        Me.gct食品名.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct食品名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品名.Size = New System.Drawing.Size(117, 48)
        CellStyle27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle27.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle27.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle27.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品名.Style = CellStyle27
        Me.gct食品名.TabIndex = 2
        Me.gct食品名.Value = "----*----1----*----2----*----3"
        Me.gct食品名.WrapMode = GrapeCity.Win.Editors.WrapMode.Auto
        '
        'gcn単価区分
        '
        Me.gcn単価区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gcn単価区分.DataField = "単価区分"
        Me.gcn単価区分.DropDown.AllowDrop = False
        Me.gcn単価区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn単価区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn単価区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn単価区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn単価区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn単価区分.HighlightText = True
        Me.gcn単価区分.Location = New System.Drawing.Point(744, 0)
        Me.gcn単価区分.Name = "gcn単価区分"
        Me.gcn単価区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn単価区分.PopUpCalculator.AllowPopUp = False
        Me.gcn単価区分.Size = New System.Drawing.Size(21, 48)
        Me.gcn単価区分.Spin.AllowSpin = False
        Me.gcn単価区分.Spin.SpinOnKeys = False
        CellStyle28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle28.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle28.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn単価区分.Style = CellStyle28
        Me.gcn単価区分.TabIndex = 11
        Me.gcn単価区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn単価区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn規格容量
        '
        Me.gcn規格容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        CellStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle29.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle29.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn規格容量.Style = CellStyle29
        Me.gcn規格容量.TabIndex = 4
        Me.gcn規格容量.Value = New Decimal(New Integer() {1234561, 0, 0, 65536})
        Me.gcn規格容量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn入数
        '
        Me.gcn入数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        CellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle30.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle30.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn入数.Style = CellStyle30
        Me.gcn入数.TabIndex = 5
        Me.gcn入数.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.gcn入数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gct規格名称
        '
        Me.gct規格名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct規格名称.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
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
        Me.gct規格名称.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct規格名称.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct規格名称.Size = New System.Drawing.Size(90, 48)
        CellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle31.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle31.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle31.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct規格名称.Style = CellStyle31
        Me.gct規格名称.TabIndex = 6
        Me.gct規格名称.Value = "----*----1-Z"
        '
        'gct総使用量
        '
        Me.gct総使用量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct総使用量.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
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
        Me.gct総使用量.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct総使用量.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct総使用量.Size = New System.Drawing.Size(120, 48)
        CellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle32.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle32.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle32.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gct総使用量.Style = CellStyle32
        Me.gct総使用量.TabIndex = 7
        Me.gct総使用量.Value = "----*----1----*Z"
        '
        'gcn発注数量
        '
        Me.gcn発注数量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        CellStyle33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle33.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle33.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注数量.Style = CellStyle33
        Me.gcn発注数量.TabIndex = 8
        Me.gcn発注数量.Value = New Decimal(New Integer() {12345612, 0, 0, 131072})
        Me.gcn発注数量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn初期発注差
        '
        Me.gcn初期発注差.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gcn初期発注差.AlternateText.DisplayZero.Text = " "
        Me.gcn初期発注差.DataField = "初期発注差"
        Me.gcn初期発注差.DropDown.AllowDrop = False
        Me.gcn初期発注差.Fields.DecimalPart.MaxDigits = 2
        Me.gcn初期発注差.Fields.DecimalPart.MinDigits = 2
        Me.gcn初期発注差.Fields.IntegerPart.MaxDigits = 6
        Me.gcn初期発注差.Fields.IntegerPart.MinDigits = 1
        Me.gcn初期発注差.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn初期発注差.HighlightText = True
        Me.gcn初期発注差.Location = New System.Drawing.Point(660, 0)
        Me.gcn初期発注差.Name = "gcn初期発注差"
        Me.gcn初期発注差.NegativeColor = System.Drawing.Color.Black
        Me.gcn初期発注差.PopUpCalculator.AllowPopUp = False
        Me.gcn初期発注差.ReadOnly = True
        Me.gcn初期発注差.Size = New System.Drawing.Size(84, 48)
        Me.gcn初期発注差.Spin.AllowSpin = False
        Me.gcn初期発注差.Spin.SpinOnKeys = False
        CellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle34.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle34.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn初期発注差.Style = CellStyle34
        Me.gcn初期発注差.TabIndex = 10
        Me.gcn初期発注差.Value = New Decimal(New Integer() {12345612, 0, 0, -2147352576})
        '
        'gcn発注単価
        '
        Me.gcn発注単価.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        Me.gcn発注単価.Location = New System.Drawing.Point(765, 0)
        Me.gcn発注単価.Name = "gcn発注単価"
        Me.gcn発注単価.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注単価.PopUpCalculator.AllowPopUp = False
        Me.gcn発注単価.Size = New System.Drawing.Size(72, 48)
        Me.gcn発注単価.Spin.AllowSpin = False
        Me.gcn発注単価.Spin.SpinOnKeys = False
        CellStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle35.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle35.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注単価.Style = CellStyle35
        Me.gcn発注単価.TabIndex = 12
        Me.gcn発注単価.Value = New Decimal(New Integer() {1234512, 0, 0, 131072})
        Me.gcn発注単価.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn消費税区分
        '
        Me.gcn消費税区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gcn消費税区分.DataField = "消費税区分"
        Me.gcn消費税区分.DropDown.AllowDrop = False
        Me.gcn消費税区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn消費税区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn消費税区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn消費税区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn消費税区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn消費税区分.HighlightText = True
        Me.gcn消費税区分.Location = New System.Drawing.Point(837, 0)
        Me.gcn消費税区分.Name = "gcn消費税区分"
        Me.gcn消費税区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn消費税区分.PopUpCalculator.AllowPopUp = False
        Me.gcn消費税区分.Size = New System.Drawing.Size(21, 48)
        Me.gcn消費税区分.Spin.AllowSpin = False
        Me.gcn消費税区分.Spin.SpinOnKeys = False
        CellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle36.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle36.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn消費税区分.Style = CellStyle36
        Me.gcn消費税区分.TabIndex = 13
        Me.gcn消費税区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn消費税区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn仕入先コード
        '
        Me.gcn仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        Me.gcn仕入先コード.Location = New System.Drawing.Point(858, 0)
        Me.gcn仕入先コード.Name = "gcn仕入先コード"
        Me.gcn仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.PopUpCalculator.AllowPopUp = False
        Me.gcn仕入先コード.Size = New System.Drawing.Size(51, 48)
        Me.gcn仕入先コード.Spin.AllowSpin = False
        Me.gcn仕入先コード.Spin.SpinOnKeys = False
        CellStyle37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle37.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle37.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn仕入先コード.Style = CellStyle37
        Me.gcn仕入先コード.TabIndex = 14
        Me.gcn仕入先コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gct仕入先名
        '
        Me.gct仕入先名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct仕入先名.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
        Me.gct仕入先名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct仕入先名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct仕入先名.AutoConvert = False
        Me.gct仕入先名.DataField = "仕入先略名"
        Me.gct仕入先名.DropDown.AllowDrop = False
        Me.gct仕入先名.HighlightText = True
        Me.gct仕入先名.Location = New System.Drawing.Point(909, 0)
        Me.gct仕入先名.MaxLength = 80
        Me.gct仕入先名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct仕入先名.Name = "gct仕入先名"
        Me.gct仕入先名.ReadOnly = True
        Me.gct仕入先名.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct仕入先名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct仕入先名.Size = New System.Drawing.Size(75, 48)
        CellStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle38.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle38.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle38.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct仕入先名.Style = CellStyle38
        Me.gct仕入先名.TabIndex = 15
        Me.gct仕入先名.Value = "----*----1"
        '
        'gcn発注群コード
        '
        Me.gcn発注群コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        Me.gcn発注群コード.Location = New System.Drawing.Point(984, 0)
        Me.gcn発注群コード.Name = "gcn発注群コード"
        Me.gcn発注群コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注群コード.PopUpCalculator.AllowPopUp = False
        Me.gcn発注群コード.Size = New System.Drawing.Size(48, 48)
        Me.gcn発注群コード.Spin.AllowSpin = False
        Me.gcn発注群コード.Spin.SpinOnKeys = False
        CellStyle39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle39.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle39.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注群コード.Style = CellStyle39
        Me.gcn発注群コード.TabIndex = 16
        Me.gcn発注群コード.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn発注群コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn個数規格
        '
        Me.gcn個数規格.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gcn個数規格.DataField = "個数規格"
        Me.gcn個数規格.DropDown.AllowDrop = False
        Me.gcn個数規格.Fields.DecimalPart.MaxDigits = 0
        Me.gcn個数規格.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn個数規格.Fields.IntegerPart.MaxDigits = 1
        Me.gcn個数規格.Fields.SignPrefix.NegativePattern = ""
        Me.gcn個数規格.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn個数規格.HighlightText = True
        Me.gcn個数規格.Location = New System.Drawing.Point(1032, 0)
        Me.gcn個数規格.Name = "gcn個数規格"
        Me.gcn個数規格.NegativeColor = System.Drawing.Color.Black
        Me.gcn個数規格.PopUpCalculator.AllowPopUp = False
        Me.gcn個数規格.Size = New System.Drawing.Size(21, 48)
        Me.gcn個数規格.Spin.AllowSpin = False
        Me.gcn個数規格.Spin.SpinOnKeys = False
        CellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle40.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle40.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn個数規格.Style = CellStyle40
        Me.gcn個数規格.TabIndex = 17
        Me.gcn個数規格.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn個数規格.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gcn直送区分
        '
        Me.gcn直送区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gcn直送区分.DataField = "直送区分"
        Me.gcn直送区分.DropDown.AllowDrop = False
        Me.gcn直送区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn直送区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn直送区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn直送区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn直送区分.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gcn直送区分.HighlightText = True
        Me.gcn直送区分.Location = New System.Drawing.Point(1053, 0)
        Me.gcn直送区分.Name = "gcn直送区分"
        Me.gcn直送区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn直送区分.PopUpCalculator.AllowPopUp = False
        Me.gcn直送区分.Size = New System.Drawing.Size(21, 48)
        Me.gcn直送区分.Spin.AllowSpin = False
        Me.gcn直送区分.Spin.SpinOnKeys = False
        CellStyle41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle41.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle41.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn直送区分.Style = CellStyle41
        Me.gcn直送区分.TabIndex = 18
        Me.gcn直送区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn直送区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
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
        Me.gcd納入日.Location = New System.Drawing.Point(1074, 0)
        Me.gcd納入日.Name = "gcd納入日"
        Me.gcd納入日.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.gcd納入日.Size = New System.Drawing.Size(78, 48)
        Me.gcd納入日.Spin.AllowSpin = False
        CellStyle42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcd納入日.Style = CellStyle42
        Me.gcd納入日.TabIndex = 19
        '
        'gcd納入時間
        '
        Me.gcd納入時間.AlternateText.DisplayNull.Text = " "
        Me.gcd納入時間.DataField = "納入時間"
        Me.gcd納入時間.DropDownPicker.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField5.Text = ":"
        Me.gcd納入時間.Fields.Add(DateHourField1)
        Me.gcd納入時間.Fields.Add(DateLiteralField5)
        Me.gcd納入時間.Fields.Add(DateMinuteField1)
        Me.gcd納入時間.Location = New System.Drawing.Point(1152, 0)
        Me.gcd納入時間.Name = "gcd納入時間"
        Me.gcd納入時間.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.gcd納入時間.Size = New System.Drawing.Size(42, 48)
        Me.gcd納入時間.Spin.AllowSpin = False
        CellStyle43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle43.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gcd納入時間.Style = CellStyle43
        Me.gcd納入時間.TabIndex = 20
        Me.gcd納入時間.Value = New Date(2019, 6, 13, 0, 0, 0, 0)
        '
        'gcn納入先コード
        '
        Me.gcn納入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        Me.gcn納入先コード.Location = New System.Drawing.Point(1194, 0)
        Me.gcn納入先コード.Name = "gcn納入先コード"
        Me.gcn納入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn納入先コード.PopUpCalculator.AllowPopUp = False
        Me.gcn納入先コード.Size = New System.Drawing.Size(51, 48)
        Me.gcn納入先コード.Spin.AllowSpin = False
        Me.gcn納入先コード.Spin.SpinOnKeys = False
        CellStyle44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle44.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle44.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn納入先コード.Style = CellStyle44
        Me.gcn納入先コード.TabIndex = 21
        Me.gcn納入先コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn納入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        '
        'gct納入先名
        '
        Me.gct納入先名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct納入先名.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
        Me.gct納入先名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct納入先名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct納入先名.AutoConvert = False
        Me.gct納入先名.DataField = "納入先名"
        Me.gct納入先名.DropDown.AllowDrop = False
        Me.gct納入先名.HighlightText = True
        Me.gct納入先名.Location = New System.Drawing.Point(1245, 0)
        Me.gct納入先名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct納入先名.Name = "gct納入先名"
        Me.gct納入先名.ReadOnly = True
        Me.gct納入先名.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct納入先名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct納入先名.Size = New System.Drawing.Size(146, 48)
        CellStyle45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle45.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle45.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle45.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct納入先名.Style = CellStyle45
        Me.gct納入先名.TabIndex = 22
        Me.gct納入先名.Value = "----*----1----*----2----*----3----*----4"
        '
        'gctご用命事項
        '
        Me.gctご用命事項.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gctご用命事項.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
        Me.gctご用命事項.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctご用命事項.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctご用命事項.AutoConvert = False
        Me.gctご用命事項.DataField = "ご用命事項"
        Me.gctご用命事項.DropDown.AllowDrop = False
        Me.gctご用命事項.HighlightText = True
        Me.gctご用命事項.Location = New System.Drawing.Point(1391, 0)
        Me.gctご用命事項.MaxLength = 20
        Me.gctご用命事項.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctご用命事項.Name = "gctご用命事項"
        Me.gctご用命事項.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gctご用命事項.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctご用命事項.Size = New System.Drawing.Size(148, 24)
        CellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle46.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle46.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle46.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gctご用命事項.Style = CellStyle46
        Me.gctご用命事項.TabIndex = 23
        Me.gctご用命事項.Value = "----*----1----*----2"
        '
        'gct備考
        '
        Me.gct備考.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gct備考.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
        Me.gct備考.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct備考.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct備考.AutoConvert = False
        Me.gct備考.DataField = "備考"
        Me.gct備考.DropDown.AllowDrop = False
        Me.gct備考.HighlightText = True
        Me.gct備考.Location = New System.Drawing.Point(1391, 24)
        Me.gct備考.MaxLength = 20
        Me.gct備考.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct備考.Name = "gct備考"
        Me.gct備考.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct備考.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct備考.Size = New System.Drawing.Size(148, 24)
        CellStyle47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle47.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle47.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle47.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct備考.Style = CellStyle47
        Me.gct備考.TabIndex = 24
        Me.gct備考.Value = "----*----1----*----2"
        '
        'gctオンライン状態名
        '
        Me.gctオンライン状態名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
        Me.gctオンライン状態名.AcceptsTabChar = GrapeCity.Win.Editors.TabCharMode.Escaped
        Me.gctオンライン状態名.AutoComplete.CandidateListItemFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctオンライン状態名.AutoComplete.HighlightStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctオンライン状態名.AutoConvert = False
        Me.gctオンライン状態名.DataField = "オンライン状態名"
        Me.gctオンライン状態名.DropDown.AllowDrop = False
        Me.gctオンライン状態名.HighlightText = True
        Me.gctオンライン状態名.Location = New System.Drawing.Point(1539, 0)
        Me.gctオンライン状態名.MaxLength = 80
        Me.gctオンライン状態名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctオンライン状態名.Name = "gctオンライン状態名"
        Me.gctオンライン状態名.ReadOnly = True
        Me.gctオンライン状態名.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gctオンライン状態名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gctオンライン状態名.Size = New System.Drawing.Size(51, 48)
        CellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle48.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle48.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle48.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        Me.gctオンライン状態名.Style = CellStyle48
        Me.gctオンライン状態名.TabIndex = 25
        Me.gctオンライン状態名.Value = "XXXX"
        '
        'gcn発注累計kg
        '
        Me.gcn発注累計kg.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        Me.gcn発注累計kg.Location = New System.Drawing.Point(1623, 0)
        Me.gcn発注累計kg.Name = "gcn発注累計kg"
        Me.gcn発注累計kg.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注累計kg.PopUpCalculator.AllowPopUp = False
        Me.gcn発注累計kg.ReadOnly = True
        Me.gcn発注累計kg.Size = New System.Drawing.Size(78, 48)
        Me.gcn発注累計kg.Spin.AllowSpin = False
        Me.gcn発注累計kg.Spin.SpinOnKeys = False
        CellStyle49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle49.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle49.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn発注累計kg.Style = CellStyle49
        Me.gcn発注累計kg.TabIndex = 9
        Me.gcn発注累計kg.Value = New Decimal(New Integer() {12345612, 0, 0, 131072})
        Me.gcn発注累計kg.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        Me.gcn発注累計kg.Visible = False
        '
        'gcn初期発注数
        '
        Me.gcn初期発注数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        CellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle50.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle50.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn初期発注数.Style = CellStyle50
        Me.gcn初期発注数.TabIndex = 26
        Me.gcn初期発注数.TabStop = False
        Me.gcn初期発注数.Value = New Decimal(New Integer() {12345612, 0, 0, 131072})
        Me.gcn初期発注数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        Me.gcn初期発注数.Visible = False
        '
        'gcnオンライン状態区分
        '
        Me.gcnオンライン状態区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        CellStyle51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle51.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle51.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcnオンライン状態区分.Style = CellStyle51
        Me.gcnオンライン状態区分.TabIndex = 27
        Me.gcnオンライン状態区分.TabStop = False
        Me.gcnオンライン状態区分.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcnオンライン状態区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
        Me.gcnオンライン状態区分.Visible = False
        '
        'gcn行ステータス
        '
        Me.gcn行ステータス.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Escaped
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
        CellStyle52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle52.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle52.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        Me.gcn行ステータス.Style = CellStyle52
        Me.gcn行ステータス.TabIndex = 28
        Me.gcn行ステータス.TabStop = False
        Me.gcn行ステータス.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn行ステータス.ValueSign = GrapeCity.Win.Editors.ValueSignControl.AllowNegative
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
        Me.gct食品略名.ResizeMode = GrapeCity.Win.MultiRow.ResizeMode.Auto
        Me.gct食品略名.ShortcutKeys.AddRange(New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry() {New GrapeCity.Win.MultiRow.InputMan.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.gct食品略名.Size = New System.Drawing.Size(117, 48)
        CellStyle53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle53.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        CellStyle53.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle53.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        Me.gct食品略名.Style = CellStyle53
        Me.gct食品略名.TabIndex = 3
        Me.gct食品略名.Value = "----*----1----*----2----*----3"
        '
        'CellStyle54
        '
        CellStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle54.Border = Border1
        CellStyle54.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.DisabledForeColor = System.Drawing.Color.White
        CellStyle54.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.EditingForeColor = System.Drawing.Color.White
        CellStyle54.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle54.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle54.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle54.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Normal
        CellStyle54.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.MouseOverForeColor = System.Drawing.Color.White
        CellStyle54.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle54.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle54.SelectionForeColor = System.Drawing.Color.White
        CellStyle54.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBaseline
        CellStyle54.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle54.TextAngle = 0.0!
        CellStyle54.TextEffect = GrapeCity.Win.MultiRow.TextEffect.NoControl
        CellStyle54.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle54.TextIndent = 0
        CellStyle54.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle54.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle54.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.AlternatingRowsDefaultHeaderCellStyle = CellStyle54
        '
        'CellStyle55
        '
        CellStyle55.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle55.Border = Border2
        CellStyle55.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle55.DisabledForeColor = System.Drawing.Color.White
        CellStyle55.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle55.EditingForeColor = System.Drawing.Color.White
        CellStyle55.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle55.ForeColor = System.Drawing.Color.White
        CellStyle55.Format = ""
        CellStyle55.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle55.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle55.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle55.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Normal
        CellStyle55.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle55.MouseOverForeColor = System.Drawing.Color.White
        CellStyle55.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle55.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle55.SelectionForeColor = System.Drawing.Color.White
        CellStyle55.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBaseline
        CellStyle55.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle55.TextAngle = 0.0!
        CellStyle55.TextEffect = GrapeCity.Win.MultiRow.TextEffect.NoControl
        CellStyle55.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle55.TextIndent = 0
        CellStyle55.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle55.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle55.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnFootersDefaultHeaderCellStyle = CellStyle55
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.columnHeaderSection1})
        '
        'CellStyle56
        '
        CellStyle56.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle56.Border = Border3
        CellStyle56.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.DisabledForeColor = System.Drawing.Color.White
        CellStyle56.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.EditingForeColor = System.Drawing.Color.White
        CellStyle56.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle56.ForeColor = System.Drawing.Color.White
        CellStyle56.Format = ""
        CellStyle56.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle56.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        CellStyle56.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle56.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Normal
        CellStyle56.Margin = New System.Windows.Forms.Padding(0)
        CellStyle56.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.MouseOverForeColor = System.Drawing.Color.White
        CellStyle56.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle56.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        CellStyle56.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle56.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle56.SelectionForeColor = System.Drawing.Color.White
        CellStyle56.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBaseline
        CellStyle56.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle56.TextAngle = 0.0!
        CellStyle56.TextEffect = GrapeCity.Win.MultiRow.TextEffect.NoControl
        CellStyle56.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle56.TextIndent = 0
        CellStyle56.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle56.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle56.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeadersDefaultHeaderCellStyle = CellStyle56
        '
        'CellStyle57
        '
        CellStyle57.BackColor = System.Drawing.Color.White
        CellStyle57.BackgroundGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Eastward)
        Border4.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer)))
        CellStyle57.Border = Border4
        CellStyle57.DisabledBackColor = System.Drawing.Color.White
        CellStyle57.DisabledForeColor = System.Drawing.Color.Black
        CellStyle57.DisabledGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Eastward)
        CellStyle57.EditingBackColor = System.Drawing.Color.White
        CellStyle57.EditingForeColor = System.Drawing.Color.Black
        CellStyle57.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle57.ForeColor = System.Drawing.Color.Black
        CellStyle57.Format = ""
        CellStyle57.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Eastward
        CellStyle57.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Solid
        CellStyle57.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle57.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle57.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle57.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Normal
        CellStyle57.Margin = New System.Windows.Forms.Padding(0)
        CellStyle57.MouseOverBackColor = System.Drawing.Color.White
        CellStyle57.MouseOverForeColor = System.Drawing.Color.Black
        CellStyle57.MouseOverGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Eastward)
        CellStyle57.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle57.Padding = New System.Windows.Forms.Padding(0)
        CellStyle57.PatternColor = System.Drawing.Color.Black
        CellStyle57.PatternStyle = CType(-1, GrapeCity.Win.MultiRow.MultiRowHatchStyle)
        CellStyle57.SelectionBackColor = System.Drawing.Color.Yellow
        CellStyle57.SelectionForeColor = System.Drawing.Color.Black
        CellStyle57.SelectionGradientEffect = New GrapeCity.Win.MultiRow.GradientEffect(CType(Nothing, System.Drawing.Color()), GrapeCity.Win.MultiRow.GradientStyle.Solid, GrapeCity.Win.MultiRow.GradientDirection.Eastward)
        CellStyle57.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBaseline
        CellStyle57.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle57.TextAngle = 0.0!
        CellStyle57.TextEffect = GrapeCity.Win.MultiRow.TextEffect.NoControl
        CellStyle57.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle57.TextIndent = 0
        CellStyle57.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle57.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle57.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.DefaultCellStyle = CellStyle57
        Me.Height = 96
        '
        'CellStyle58
        '
        CellStyle58.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Border5.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.White)
        CellStyle58.Border = Border5
        CellStyle58.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle58.DisabledForeColor = System.Drawing.Color.White
        CellStyle58.EditingBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle58.EditingForeColor = System.Drawing.Color.White
        CellStyle58.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        CellStyle58.ForeColor = System.Drawing.Color.White
        CellStyle58.Format = ""
        CellStyle58.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle58.ImeMode = System.Windows.Forms.ImeMode.Disable
        CellStyle58.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle58.LineAdjustment = GrapeCity.Win.MultiRow.LineAdjustment.Normal
        CellStyle58.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle58.MouseOverForeColor = System.Drawing.Color.White
        CellStyle58.Multiline = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle58.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        CellStyle58.SelectionForeColor = System.Drawing.Color.White
        CellStyle58.TextAdjustment = GrapeCity.Win.MultiRow.TextAdjustment.CharacterBaseline
        CellStyle58.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle58.TextAngle = 0.0!
        CellStyle58.TextEffect = GrapeCity.Win.MultiRow.TextEffect.NoControl
        CellStyle58.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.Overlay
        CellStyle58.TextIndent = 0
        CellStyle58.TextVertical = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        CellStyle58.UseCompatibleTextRendering = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        CellStyle58.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.RowsDefaultHeaderCellStyle = CellStyle58
        Me.Width = 1590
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

Partial Class SKYW012YF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim DateYearField1 As GrapeCity.Win.Editors.Fields.DateYearField = New GrapeCity.Win.Editors.Fields.DateYearField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateYearField2 As GrapeCity.Win.Editors.Fields.DateYearField = New GrapeCity.Win.Editors.Fields.DateYearField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gct食品コードFR = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gcb略名表示 = New System.Windows.Forms.CheckBox()
        Me.gcf単価区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb仕入先一括変更 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb食品範囲集計 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb更新 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb一括変更 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb挿入 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntFoot = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf税区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt学校 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr学校名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc学校コード見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntグループ = New GrapeCity.Win.Containers.GcContainer()
        Me.gcnグループ = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcrグループ名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccグループ見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt仕入先 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc仕入先コード見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr仕入先名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cnt食品コード = New GrapeCity.Win.Containers.GcContainer()
        Me.gct食品コードTO = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc食品コード見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf食品コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.pnl表示区分 = New System.Windows.Forms.Panel()
        Me.grb表示区分_見積分類順 = New System.Windows.Forms.RadioButton()
        Me.grb表示区分_仕入先順 = New System.Windows.Forms.RadioButton()
        Me.grb表示区分_使用日順 = New System.Windows.Forms.RadioButton()
        Me.grb表示区分_食品順 = New System.Windows.Forms.RadioButton()
        Me.cnt対象区分 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc対象区分見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cnt見積分類 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc見積分類見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn見積分類TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn見積分類FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf見積分類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt使用日 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc使用日見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcd使用日FR = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.gcf使用日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcd使用日TO = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.gcr案内メッセージ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb一覧照会 = New NotSelectableGcButton()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gct食品コードFR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntFoot.SuspendLayout()
        Me.cnt学校.SuspendLayout()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr学校名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntグループ.SuspendLayout()
        CType(Me.gcnグループ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcrグループ名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt仕入先.SuspendLayout()
        CType(Me.gcn仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr仕入先名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt食品コード.SuspendLayout()
        CType(Me.gct食品コードTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl表示区分.SuspendLayout()
        Me.cnt対象区分.SuspendLayout()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt見積分類.SuspendLayout()
        CType(Me.gcn見積分類TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn見積分類FR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt使用日.SuspendLayout()
        CType(Me.gcd使用日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcd使用日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr案内メッセージ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        Me.SuspendLayout()
        '
        'gct食品コードFR
        '
        Me.gct食品コードFR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品コードFR.BackColor = System.Drawing.Color.White
        Me.gct食品コードFR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食品コードFR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コードFR.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コードFR.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コードFR.DropDown.AllowDrop = False
        Me.gct食品コードFR.HighlightText = True
        Me.gct食品コードFR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コードFR.Location = New System.Drawing.Point(123, 3)
        Me.gct食品コードFR.MaxLength = 7
        Me.gct食品コードFR.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品コードFR.Name = "gct食品コードFR"
        Me.gct食品コードFR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コードFR.Size = New System.Drawing.Size(90, 24)
        Me.gct食品コードFR.TabIndex = 0
        Me.gct食品コードFR.Text = "----*-Z"
        Me.gct食品コードFR.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcb略名表示
        '
        Me.gcb略名表示.CausesValidation = False
        Me.gcb略名表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb略名表示.Location = New System.Drawing.Point(12, 123)
        Me.gcb略名表示.Name = "gcb略名表示"
        Me.gcb略名表示.Size = New System.Drawing.Size(120, 21)
        Me.gcb略名表示.TabIndex = 1
        Me.gcb略名表示.TabStop = False
        Me.gcb略名表示.Text = "略名で表示"
        Me.gcb略名表示.UseVisualStyleBackColor = True
        '
        'gcf単価区分
        '
        Me.gcf単価区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf単価区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf単価区分.Location = New System.Drawing.Point(306, 3)
        Me.gcf単価区分.Name = "gcf単価区分"
        Me.gcf単価区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf単価区分.Size = New System.Drawing.Size(300, 24)
        Me.gcf単価区分.TabIndex = 1
        Me.gcf単価区分.Text = "単区（1：食品マスタの単価を使用）"
        Me.gcf単価区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf単価区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons.CausesValidation = False
        Me.cntButtons.Controls.Add(Me.gcb仕入先一括変更)
        Me.cntButtons.Controls.Add(Me.gcb食品範囲集計)
        Me.cntButtons.Controls.Add(Me.gcb次表示)
        Me.cntButtons.Controls.Add(Me.gcb前表示)
        Me.cntButtons.Controls.Add(Me.gcb削除)
        Me.cntButtons.Controls.Add(Me.gcb更新)
        Me.cntButtons.Controls.Add(Me.gcb一括変更)
        Me.cntButtons.Controls.Add(Me.gcb一覧照会)
        Me.cntButtons.Controls.Add(Me.gcb挿入)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 627)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(996, 72)
        Me.cntButtons.TabIndex = 4
        '
        'gcb仕入先一括変更
        '
        Me.gcb仕入先一括変更.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb仕入先一括変更.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb仕入先一括変更.Location = New System.Drawing.Point(846, 3)
        Me.gcb仕入先一括変更.Name = "gcb仕入先一括変更"
        Me.gcb仕入先一括変更.PreventMultipleClick = True
        Me.gcb仕入先一括変更.Size = New System.Drawing.Size(150, 27)
        Me.gcb仕入先一括変更.TabIndex = 1
        Me.gcb仕入先一括変更.Text = "仕入先一括変更"
        Me.gcb仕入先一括変更.UseVisualStyleBackColor = False
        '
        'gcb食品範囲集計
        '
        Me.gcb食品範囲集計.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb食品範囲集計.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb食品範囲集計.Location = New System.Drawing.Point(6, 3)
        Me.gcb食品範囲集計.Name = "gcb食品範囲集計"
        Me.gcb食品範囲集計.PreventMultipleClick = True
        Me.gcb食品範囲集計.Size = New System.Drawing.Size(120, 27)
        Me.gcb食品範囲集計.TabIndex = 0
        Me.gcb食品範囲集計.Text = "食品範囲集計"
        Me.gcb食品範囲集計.UseVisualStyleBackColor = False
        '
        'gcb次表示
        '
        Me.gcb次表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示.CausesValidation = False
        Me.gcb次表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示.Location = New System.Drawing.Point(6, 33)
        Me.gcb次表示.Name = "gcb次表示"
        Me.gcb次表示.PreventMultipleClick = True
        Me.gcb次表示.Size = New System.Drawing.Size(96, 33)
        Me.gcb次表示.TabIndex = 2
        Me.gcb次表示.Text = "次表示(F1)"
        Me.gcb次表示.UseVisualStyleBackColor = False
        '
        'gcb前表示
        '
        Me.gcb前表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示.CausesValidation = False
        Me.gcb前表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示.Location = New System.Drawing.Point(102, 33)
        Me.gcb前表示.Name = "gcb前表示"
        Me.gcb前表示.PreventMultipleClick = True
        Me.gcb前表示.Size = New System.Drawing.Size(96, 33)
        Me.gcb前表示.TabIndex = 3
        Me.gcb前表示.Text = "前表示(F2)"
        Me.gcb前表示.UseVisualStyleBackColor = False
        '
        'gcb削除
        '
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(654, 33)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(114, 33)
        Me.gcb削除.TabIndex = 8
        Me.gcb削除.Text = "削除(F7)"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb更新
        '
        Me.gcb更新.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb更新.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb更新.Location = New System.Drawing.Point(540, 33)
        Me.gcb更新.Name = "gcb更新"
        Me.gcb更新.PreventMultipleClick = True
        Me.gcb更新.Size = New System.Drawing.Size(114, 33)
        Me.gcb更新.TabIndex = 7
        Me.gcb更新.Text = "更新(F6)"
        Me.gcb更新.UseVisualStyleBackColor = False
        '
        'gcb一括変更
        '
        Me.gcb一括変更.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一括変更.CausesValidation = False
        Me.gcb一括変更.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一括変更.Location = New System.Drawing.Point(198, 33)
        Me.gcb一括変更.Name = "gcb一括変更"
        Me.gcb一括変更.PreventMultipleClick = True
        Me.gcb一括変更.Size = New System.Drawing.Size(114, 33)
        Me.gcb一括変更.TabIndex = 4
        Me.gcb一括変更.Text = "一括変更(F3)"
        Me.gcb一括変更.UseVisualStyleBackColor = False
        '
        'gcb挿入
        '
        Me.gcb挿入.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb挿入.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb挿入.Location = New System.Drawing.Point(312, 33)
        Me.gcb挿入.Name = "gcb挿入"
        Me.gcb挿入.PreventMultipleClick = True
        Me.gcb挿入.Size = New System.Drawing.Size(114, 33)
        Me.gcb挿入.TabIndex = 5
        Me.gcb挿入.Text = "挿入(F4)"
        Me.gcb挿入.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.CausesValidation = False
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(768, 33)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(114, 33)
        Me.gcb取消.TabIndex = 9
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.CausesValidation = False
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(882, 33)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(114, 33)
        Me.gcb終了.TabIndex = 10
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.DashDotDot, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(12, 144)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.Black)
        CellStyle1.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(990, 453)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 2
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox
        '
        'cntFoot
        '
        Me.cntFoot.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntFoot.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntFoot.Controls.Add(Me.gcf税区分)
        Me.cntFoot.Controls.Add(Me.gcf単価区分)
        Me.cntFoot.Location = New System.Drawing.Point(6, 597)
        Me.cntFoot.Name = "cntFoot"
        Me.cntFoot.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntFoot.Size = New System.Drawing.Size(996, 30)
        Me.cntFoot.TabIndex = 3
        '
        'gcf税区分
        '
        Me.gcf税区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf税区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf税区分.Location = New System.Drawing.Point(3, 3)
        Me.gcf税区分.Name = "gcf税区分"
        Me.gcf税区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf税区分.Size = New System.Drawing.Size(300, 24)
        Me.gcf税区分.TabIndex = 0
        Me.gcf税区分.Text = "税区（0：外税 1：内税 9：非課税)"
        Me.gcf税区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf税区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt学校
        '
        Me.cnt学校.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt学校.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cnt学校.Controls.Add(Me.gcn学校コード)
        Me.cnt学校.Controls.Add(Me.gcr学校名)
        Me.cnt学校.Controls.Add(Me.gcc学校コード見出し)
        Me.cnt学校.Location = New System.Drawing.Point(3, 24)
        Me.cnt学校.Name = "cnt学校"
        Me.cnt学校.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt学校.Size = New System.Drawing.Size(531, 30)
        Me.cnt学校.TabIndex = 2
        Me.cnt学校.TabStop = True
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn学校コード.BackColor = System.Drawing.Color.White
        Me.gcn学校コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn学校コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn学校コード.DropDown.AllowDrop = False
        Me.gcn学校コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn学校コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn学校コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn学校コード.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コード.HighlightText = True
        Me.gcn学校コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コード.Location = New System.Drawing.Point(123, 3)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(57, 24)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 0
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcr学校名
        '
        Me.gcr学校名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcr学校名.BackColor = System.Drawing.Color.White
        Me.gcr学校名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr学校名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr学校名.DisabledBackColor = System.Drawing.Color.White
        Me.gcr学校名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr学校名.DropDown.AllowDrop = False
        Me.gcr学校名.Enabled = False
        Me.gcr学校名.HighlightText = True
        Me.gcr学校名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr学校名.Location = New System.Drawing.Point(183, 3)
        Me.gcr学校名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr学校名.Name = "gcr学校名"
        Me.gcr学校名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr学校名.Size = New System.Drawing.Size(336, 24)
        Me.gcr学校名.TabIndex = 1
        Me.gcr学校名.Text = "----*----1----*----2----*----3----*----4"
        Me.gcr学校名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc学校コード見出し
        '
        Me.gcc学校コード見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc学校コード見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc学校コード見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc学校コード見出し.ForeColor = System.Drawing.Color.White
        Me.gcc学校コード見出し.Location = New System.Drawing.Point(3, 3)
        Me.gcc学校コード見出し.Name = "gcc学校コード見出し"
        Me.gcc学校コード見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc学校コード見出し.Size = New System.Drawing.Size(121, 24)
        Me.gcc学校コード見出し.TabIndex = 1
        Me.gcc学校コード見出し.Text = "学校コード"
        Me.gcc学校コード見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc学校コード見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntグループ
        '
        Me.cntグループ.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntグループ.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntグループ.Controls.Add(Me.gcnグループ)
        Me.cntグループ.Controls.Add(Me.gcrグループ名)
        Me.cntグループ.Controls.Add(Me.gccグループ見出し)
        Me.cntグループ.Location = New System.Drawing.Point(3, 24)
        Me.cntグループ.Name = "cntグループ"
        Me.cntグループ.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntグループ.Size = New System.Drawing.Size(414, 30)
        Me.cntグループ.TabIndex = 1
        Me.cntグループ.TabStop = True
        '
        'gcnグループ
        '
        Me.gcnグループ.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnグループ.BackColor = System.Drawing.Color.White
        Me.gcnグループ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnグループ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnグループ.DisabledBackColor = System.Drawing.Color.White
        Me.gcnグループ.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnグループ.DropDown.AllowDrop = False
        Me.gcnグループ.Fields.DecimalPart.MaxDigits = 0
        Me.gcnグループ.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnグループ.Fields.IntegerPart.MaxDigits = 1
        Me.gcnグループ.Fields.IntegerPart.MinDigits = 1
        Me.gcnグループ.Fields.SignPrefix.NegativePattern = ""
        Me.gcnグループ.ForeColor = System.Drawing.Color.Black
        Me.gcnグループ.HighlightText = True
        Me.gcnグループ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnグループ.Location = New System.Drawing.Point(123, 3)
        Me.gcnグループ.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.gcnグループ.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcnグループ.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcnグループ.Name = "gcnグループ"
        Me.gcnグループ.NegativeColor = System.Drawing.Color.Black
        Me.gcnグループ.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnグループ.Size = New System.Drawing.Size(26, 24)
        Me.gcnグループ.Spin.AllowSpin = False
        Me.gcnグループ.TabIndex = 0
        Me.gcnグループ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcnグループ.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcrグループ名
        '
        Me.gcrグループ名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcrグループ名.BackColor = System.Drawing.Color.White
        Me.gcrグループ名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrグループ名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcrグループ名.DisabledBackColor = System.Drawing.Color.White
        Me.gcrグループ名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrグループ名.DropDown.AllowDrop = False
        Me.gcrグループ名.Enabled = False
        Me.gcrグループ名.HighlightText = True
        Me.gcrグループ名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcrグループ名.Location = New System.Drawing.Point(153, 3)
        Me.gcrグループ名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcrグループ名.Name = "gcrグループ名"
        Me.gcrグループ名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcrグループ名.Size = New System.Drawing.Size(252, 24)
        Me.gcrグループ名.TabIndex = 1
        Me.gcrグループ名.Text = "----*----1----*----2----*----3"
        Me.gcrグループ名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gccグループ見出し
        '
        Me.gccグループ見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccグループ見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccグループ見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gccグループ見出し.ForeColor = System.Drawing.Color.White
        Me.gccグループ見出し.Location = New System.Drawing.Point(3, 3)
        Me.gccグループ見出し.Name = "gccグループ見出し"
        Me.gccグループ見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccグループ見出し.Size = New System.Drawing.Size(121, 24)
        Me.gccグループ見出し.TabIndex = 1
        Me.gccグループ見出し.Text = "グループ"
        Me.gccグループ見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccグループ見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt仕入先
        '
        Me.cnt仕入先.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt仕入先.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cnt仕入先.Controls.Add(Me.gcc仕入先コード見出し)
        Me.cnt仕入先.Controls.Add(Me.gcn仕入先コード)
        Me.cnt仕入先.Controls.Add(Me.gcr仕入先名)
        Me.cnt仕入先.Location = New System.Drawing.Point(3, 90)
        Me.cnt仕入先.Name = "cnt仕入先"
        Me.cnt仕入先.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt仕入先.Size = New System.Drawing.Size(357, 30)
        Me.cnt仕入先.TabIndex = 6
        Me.cnt仕入先.TabStop = True
        '
        'gcc仕入先コード見出し
        '
        Me.gcc仕入先コード見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc仕入先コード見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc仕入先コード見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc仕入先コード見出し.ForeColor = System.Drawing.Color.White
        Me.gcc仕入先コード見出し.Location = New System.Drawing.Point(3, 3)
        Me.gcc仕入先コード見出し.Name = "gcc仕入先コード見出し"
        Me.gcc仕入先コード見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc仕入先コード見出し.Size = New System.Drawing.Size(121, 24)
        Me.gcc仕入先コード見出し.TabIndex = 1
        Me.gcc仕入先コード見出し.Text = "仕入先コード"
        Me.gcc仕入先コード見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc仕入先コード見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn仕入先コード
        '
        Me.gcn仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcn仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.DropDown.AllowDrop = False
        Me.gcn仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn仕入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn仕入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn仕入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn仕入先コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.HighlightText = True
        Me.gcn仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn仕入先コード.Location = New System.Drawing.Point(123, 3)
        Me.gcn仕入先コード.Name = "gcn仕入先コード"
        Me.gcn仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn仕入先コード.Size = New System.Drawing.Size(57, 24)
        Me.gcn仕入先コード.Spin.AllowSpin = False
        Me.gcn仕入先コード.TabIndex = 0
        Me.gcn仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcr仕入先名
        '
        Me.gcr仕入先名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcr仕入先名.BackColor = System.Drawing.Color.White
        Me.gcr仕入先名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr仕入先名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr仕入先名.DisabledBackColor = System.Drawing.Color.White
        Me.gcr仕入先名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr仕入先名.DropDown.AllowDrop = False
        Me.gcr仕入先名.Enabled = False
        Me.gcr仕入先名.HighlightText = True
        Me.gcr仕入先名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr仕入先名.Location = New System.Drawing.Point(183, 3)
        Me.gcr仕入先名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr仕入先名.Name = "gcr仕入先名"
        Me.gcr仕入先名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr仕入先名.Size = New System.Drawing.Size(168, 24)
        Me.gcr仕入先名.TabIndex = 1
        Me.gcr仕入先名.Text = "----*----1----*----2----*----3"
        Me.gcr仕入先名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'cnt食品コード
        '
        Me.cnt食品コード.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt食品コード.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cnt食品コード.Controls.Add(Me.gct食品コードTO)
        Me.cnt食品コード.Controls.Add(Me.gcc食品コード見出し)
        Me.cnt食品コード.Controls.Add(Me.gct食品コードFR)
        Me.cnt食品コード.Controls.Add(Me.gcf食品コード)
        Me.cnt食品コード.Location = New System.Drawing.Point(3, 90)
        Me.cnt食品コード.Name = "cnt食品コード"
        Me.cnt食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt食品コード.Size = New System.Drawing.Size(348, 30)
        Me.cnt食品コード.TabIndex = 5
        Me.cnt食品コード.TabStop = True
        '
        'gct食品コードTO
        '
        Me.gct食品コードTO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品コードTO.BackColor = System.Drawing.Color.White
        Me.gct食品コードTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食品コードTO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コードTO.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コードTO.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コードTO.DropDown.AllowDrop = False
        Me.gct食品コードTO.HighlightText = True
        Me.gct食品コードTO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コードTO.Location = New System.Drawing.Point(249, 3)
        Me.gct食品コードTO.MaxLength = 7
        Me.gct食品コードTO.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品コードTO.Name = "gct食品コードTO"
        Me.gct食品コードTO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コードTO.Size = New System.Drawing.Size(90, 24)
        Me.gct食品コードTO.TabIndex = 2
        Me.gct食品コードTO.Text = "----*-Z"
        Me.gct食品コードTO.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc食品コード見出し
        '
        Me.gcc食品コード見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品コード見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc食品コード見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc食品コード見出し.ForeColor = System.Drawing.Color.White
        Me.gcc食品コード見出し.Location = New System.Drawing.Point(3, 3)
        Me.gcc食品コード見出し.Name = "gcc食品コード見出し"
        Me.gcc食品コード見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品コード見出し.Size = New System.Drawing.Size(121, 24)
        Me.gcc食品コード見出し.TabIndex = 1
        Me.gcc食品コード見出し.Text = "表示開始食品"
        Me.gcc食品コード見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc食品コード見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf食品コード
        '
        Me.gcf食品コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf食品コード.Location = New System.Drawing.Point(219, 3)
        Me.gcf食品コード.Name = "gcf食品コード"
        Me.gcf食品コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf食品コード.Size = New System.Drawing.Size(24, 24)
        Me.gcf食品コード.TabIndex = 1
        Me.gcf食品コード.Text = "～"
        Me.gcf食品コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf食品コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'TitleContainerCtrl1
        '
        Me.TitleContainerCtrl1.AutoSize = True
        Me.TitleContainerCtrl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleContainerCtrl1.Enabled = False
        Me.TitleContainerCtrl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TitleContainerCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.TitleContainerCtrl1.MaximumSize = New System.Drawing.Size(0, 22)
        Me.TitleContainerCtrl1.MinimumSize = New System.Drawing.Size(0, 22)
        Me.TitleContainerCtrl1.Name = "TitleContainerCtrl1"
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(996, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'pnl表示区分
        '
        Me.pnl表示区分.Controls.Add(Me.grb表示区分_見積分類順)
        Me.pnl表示区分.Controls.Add(Me.grb表示区分_仕入先順)
        Me.pnl表示区分.Controls.Add(Me.grb表示区分_使用日順)
        Me.pnl表示区分.Controls.Add(Me.grb表示区分_食品順)
        Me.pnl表示区分.Location = New System.Drawing.Point(867, 21)
        Me.pnl表示区分.Name = "pnl表示区分"
        Me.pnl表示区分.Size = New System.Drawing.Size(129, 111)
        Me.pnl表示区分.TabIndex = 8
        '
        'grb表示区分_見積分類順
        '
        Me.grb表示区分_見積分類順.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grb表示区分_見積分類順.Location = New System.Drawing.Point(3, 57)
        Me.grb表示区分_見積分類順.Name = "grb表示区分_見積分類順"
        Me.grb表示区分_見積分類順.Size = New System.Drawing.Size(123, 24)
        Me.grb表示区分_見積分類順.TabIndex = 2
        Me.grb表示区分_見積分類順.Text = "見積用分類順"
        Me.grb表示区分_見積分類順.UseVisualStyleBackColor = True
        '
        'grb表示区分_仕入先順
        '
        Me.grb表示区分_仕入先順.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grb表示区分_仕入先順.Location = New System.Drawing.Point(3, 84)
        Me.grb表示区分_仕入先順.Name = "grb表示区分_仕入先順"
        Me.grb表示区分_仕入先順.Size = New System.Drawing.Size(123, 24)
        Me.grb表示区分_仕入先順.TabIndex = 3
        Me.grb表示区分_仕入先順.Text = "仕入先順"
        Me.grb表示区分_仕入先順.UseVisualStyleBackColor = True
        '
        'grb表示区分_使用日順
        '
        Me.grb表示区分_使用日順.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grb表示区分_使用日順.Location = New System.Drawing.Point(3, 3)
        Me.grb表示区分_使用日順.Name = "grb表示区分_使用日順"
        Me.grb表示区分_使用日順.Size = New System.Drawing.Size(123, 24)
        Me.grb表示区分_使用日順.TabIndex = 0
        Me.grb表示区分_使用日順.TabStop = True
        Me.grb表示区分_使用日順.Text = "使用日順表示"
        Me.grb表示区分_使用日順.UseVisualStyleBackColor = True
        '
        'grb表示区分_食品順
        '
        Me.grb表示区分_食品順.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grb表示区分_食品順.Location = New System.Drawing.Point(3, 30)
        Me.grb表示区分_食品順.Name = "grb表示区分_食品順"
        Me.grb表示区分_食品順.Size = New System.Drawing.Size(123, 24)
        Me.grb表示区分_食品順.TabIndex = 1
        Me.grb表示区分_食品順.Text = "食品順表示"
        Me.grb表示区分_食品順.UseVisualStyleBackColor = True
        '
        'cnt対象区分
        '
        Me.cnt対象区分.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt対象区分.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cnt対象区分.Controls.Add(Me.gcc対象区分見出し)
        Me.cnt対象区分.Controls.Add(Me.gcn対象区分)
        Me.cnt対象区分.Location = New System.Drawing.Point(6, 24)
        Me.cnt対象区分.Name = "cnt対象区分"
        Me.cnt対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt対象区分.Size = New System.Drawing.Size(159, 30)
        Me.cnt対象区分.TabIndex = 0
        Me.cnt対象区分.TabStop = True
        '
        'gcc対象区分見出し
        '
        Me.gcc対象区分見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象区分見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc対象区分見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc対象区分見出し.ForeColor = System.Drawing.Color.White
        Me.gcc対象区分見出し.Location = New System.Drawing.Point(0, 3)
        Me.gcc対象区分見出し.Name = "gcc対象区分見出し"
        Me.gcc対象区分見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象区分見出し.Size = New System.Drawing.Size(121, 24)
        Me.gcc対象区分見出し.TabIndex = 1
        Me.gcc対象区分見出し.Text = "対象区分"
        Me.gcc対象区分見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc対象区分見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象区分.BackColor = System.Drawing.Color.White
        Me.gcn対象区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn対象区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.DropDown.AllowDrop = False
        Me.gcn対象区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn対象区分.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn対象区分.ForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.HighlightText = True
        Me.gcn対象区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象区分.Location = New System.Drawing.Point(120, 3)
        Me.gcn対象区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.gcn対象区分.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象区分.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(26, 24)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 0
        Me.gcn対象区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cnt見積分類
        '
        Me.cnt見積分類.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt見積分類.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cnt見積分類.Controls.Add(Me.gcc見積分類見出し)
        Me.cnt見積分類.Controls.Add(Me.gcn見積分類TO)
        Me.cnt見積分類.Controls.Add(Me.gcn見積分類FR)
        Me.cnt見積分類.Controls.Add(Me.gcf見積分類)
        Me.cnt見積分類.Location = New System.Drawing.Point(3, 90)
        Me.cnt見積分類.Name = "cnt見積分類"
        Me.cnt見積分類.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt見積分類.Size = New System.Drawing.Size(231, 30)
        Me.cnt見積分類.TabIndex = 4
        Me.cnt見積分類.TabStop = True
        '
        'gcc見積分類見出し
        '
        Me.gcc見積分類見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc見積分類見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc見積分類見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc見積分類見出し.ForeColor = System.Drawing.Color.White
        Me.gcc見積分類見出し.Location = New System.Drawing.Point(3, 3)
        Me.gcc見積分類見出し.Name = "gcc見積分類見出し"
        Me.gcc見積分類見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc見積分類見出し.Size = New System.Drawing.Size(121, 24)
        Me.gcc見積分類見出し.TabIndex = 1
        Me.gcc見積分類見出し.Text = "見積分類"
        Me.gcc見積分類見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc見積分類見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn見積分類TO
        '
        Me.gcn見積分類TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn見積分類TO.BackColor = System.Drawing.Color.White
        Me.gcn見積分類TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn見積分類TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn見積分類TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn見積分類TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn見積分類TO.DropDown.AllowDrop = False
        Me.gcn見積分類TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn見積分類TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn見積分類TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn見積分類TO.Fields.IntegerPart.MinDigits = 2
        Me.gcn見積分類TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn見積分類TO.ForeColor = System.Drawing.Color.Black
        Me.gcn見積分類TO.HighlightText = True
        Me.gcn見積分類TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn見積分類TO.Location = New System.Drawing.Point(189, 3)
        Me.gcn見積分類TO.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.gcn見積分類TO.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn見積分類TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn見積分類TO.Name = "gcn見積分類TO"
        Me.gcn見積分類TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn見積分類TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn見積分類TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn見積分類TO.Spin.AllowSpin = False
        Me.gcn見積分類TO.TabIndex = 2
        Me.gcn見積分類TO.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn見積分類TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn見積分類FR
        '
        Me.gcn見積分類FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn見積分類FR.BackColor = System.Drawing.Color.White
        Me.gcn見積分類FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn見積分類FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn見積分類FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn見積分類FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn見積分類FR.DropDown.AllowDrop = False
        Me.gcn見積分類FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn見積分類FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn見積分類FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn見積分類FR.Fields.IntegerPart.MinDigits = 2
        Me.gcn見積分類FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn見積分類FR.ForeColor = System.Drawing.Color.Black
        Me.gcn見積分類FR.HighlightText = True
        Me.gcn見積分類FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn見積分類FR.Location = New System.Drawing.Point(123, 3)
        Me.gcn見積分類FR.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep
        Me.gcn見積分類FR.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn見積分類FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn見積分類FR.Name = "gcn見積分類FR"
        Me.gcn見積分類FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn見積分類FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn見積分類FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn見積分類FR.Spin.AllowSpin = False
        Me.gcn見積分類FR.TabIndex = 0
        Me.gcn見積分類FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn見積分類FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf見積分類
        '
        Me.gcf見積分類.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf見積分類.Location = New System.Drawing.Point(159, 3)
        Me.gcf見積分類.Name = "gcf見積分類"
        Me.gcf見積分類.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf見積分類.Size = New System.Drawing.Size(24, 24)
        Me.gcf見積分類.TabIndex = 1
        Me.gcf見積分類.Text = "～"
        Me.gcf見積分類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf見積分類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt使用日
        '
        Me.cnt使用日.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt使用日.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cnt使用日.Controls.Add(Me.gcc使用日見出し)
        Me.cnt使用日.Controls.Add(Me.gcd使用日FR)
        Me.cnt使用日.Controls.Add(Me.gcf使用日)
        Me.cnt使用日.Controls.Add(Me.gcd使用日TO)
        Me.cnt使用日.Location = New System.Drawing.Point(3, 57)
        Me.cnt使用日.Name = "cnt使用日"
        Me.cnt使用日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt使用日.Size = New System.Drawing.Size(348, 30)
        Me.cnt使用日.TabIndex = 3
        Me.cnt使用日.TabStop = True
        '
        'gcc使用日見出し
        '
        Me.gcc使用日見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc使用日見出し.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc使用日見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc使用日見出し.ForeColor = System.Drawing.Color.White
        Me.gcc使用日見出し.Location = New System.Drawing.Point(3, 3)
        Me.gcc使用日見出し.Name = "gcc使用日見出し"
        Me.gcc使用日見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc使用日見出し.Size = New System.Drawing.Size(121, 24)
        Me.gcc使用日見出し.TabIndex = 1
        Me.gcc使用日見出し.Text = "使用日範囲"
        Me.gcc使用日見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc使用日見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcd使用日FR
        '
        Me.gcd使用日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcd使用日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcd使用日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcd使用日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcd使用日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcd使用日FR.DropDown.AllowDrop = False
        Me.gcd使用日FR.DropDownCalendar.MaxDate = New Date(2049, 12, 31, 23, 59, 59, 999)
        Me.gcd使用日FR.DropDownCalendar.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.gcd使用日FR.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me.gcd使用日FR.ForeColor = System.Drawing.Color.Black
        Me.gcd使用日FR.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.gcd使用日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcd使用日FR.Location = New System.Drawing.Point(123, 3)
        Me.gcd使用日FR.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.gcd使用日FR.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd使用日FR.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd使用日FR.Name = "gcd使用日FR"
        Me.gcd使用日FR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.gcd使用日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcd使用日FR.Size = New System.Drawing.Size(90, 24)
        Me.gcd使用日FR.Spin.AllowSpin = False
        Me.gcd使用日FR.Spin.SpinOnKeys = False
        Me.gcd使用日FR.Spin.SpinOnWheel = False
        Me.gcd使用日FR.TabIndex = 0
        Me.gcd使用日FR.Value = New Date(2019, 1, 1, 0, 0, 0, 0)
        '
        'gcf使用日
        '
        Me.gcf使用日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf使用日.Location = New System.Drawing.Point(219, 3)
        Me.gcf使用日.Name = "gcf使用日"
        Me.gcf使用日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf使用日.Size = New System.Drawing.Size(24, 24)
        Me.gcf使用日.TabIndex = 1
        Me.gcf使用日.Text = "～"
        Me.gcf使用日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf使用日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcd使用日TO
        '
        Me.gcd使用日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcd使用日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcd使用日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcd使用日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcd使用日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcd使用日TO.DropDown.AllowDrop = False
        Me.gcd使用日TO.DropDownCalendar.MaxDate = New Date(2049, 12, 31, 23, 59, 59, 999)
        Me.gcd使用日TO.DropDownCalendar.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        DateLiteralField3.Text = "/"
        DateLiteralField4.Text = "/"
        Me.gcd使用日TO.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2})
        Me.gcd使用日TO.ForeColor = System.Drawing.Color.Black
        Me.gcd使用日TO.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.gcd使用日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcd使用日TO.Location = New System.Drawing.Point(249, 3)
        Me.gcd使用日TO.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.gcd使用日TO.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd使用日TO.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd使用日TO.Name = "gcd使用日TO"
        Me.gcd使用日TO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.gcd使用日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcd使用日TO.Size = New System.Drawing.Size(90, 24)
        Me.gcd使用日TO.Spin.AllowSpin = False
        Me.gcd使用日TO.Spin.SpinOnKeys = False
        Me.gcd使用日TO.Spin.SpinOnWheel = False
        Me.gcd使用日TO.TabIndex = 2
        Me.gcd使用日TO.Value = New Date(2019, 1, 1, 0, 0, 0, 0)
        '
        'gcr案内メッセージ
        '
        Me.gcr案内メッセージ.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcr案内メッセージ.BackColor = System.Drawing.Color.White
        Me.gcr案内メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr案内メッセージ.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcr案内メッセージ.DisabledBackColor = System.Drawing.Color.White
        Me.gcr案内メッセージ.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr案内メッセージ.DropDown.AllowDrop = False
        Me.gcr案内メッセージ.Enabled = False
        Me.gcr案内メッセージ.HighlightText = True
        Me.gcr案内メッセージ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr案内メッセージ.Location = New System.Drawing.Point(363, 93)
        Me.gcr案内メッセージ.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr案内メッセージ.Name = "gcr案内メッセージ"
        Me.gcr案内メッセージ.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr案内メッセージ.Size = New System.Drawing.Size(501, 24)
        Me.gcr案内メッセージ.TabIndex = 7
        Me.gcr案内メッセージ.Text = "----*----1----*----2----*----3----*----4----*----5----*----6"
        Me.gcr案内メッセージ.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.TitleContainerCtrl1)
        Me.cntHead.Controls.Add(Me.gcr案内メッセージ)
        Me.cntHead.Controls.Add(Me.cnt対象区分)
        Me.cntHead.Controls.Add(Me.pnl表示区分)
        Me.cntHead.Controls.Add(Me.cntグループ)
        Me.cntHead.Controls.Add(Me.cnt学校)
        Me.cntHead.Controls.Add(Me.cnt使用日)
        Me.cntHead.Controls.Add(Me.cnt見積分類)
        Me.cntHead.Controls.Add(Me.cnt食品コード)
        Me.cntHead.Controls.Add(Me.cnt仕入先)
        Me.cntHead.Location = New System.Drawing.Point(6, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(996, 132)
        Me.cntHead.TabIndex = 0
        '
        'gcb一覧照会
        '
        Me.gcb一覧照会.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一覧照会.CausesValidation = False
        Me.gcb一覧照会.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一覧照会.Location = New System.Drawing.Point(426, 33)
        Me.gcb一覧照会.Name = "gcb一覧照会"
        Me.gcb一覧照会.PreventMultipleClick = True
        Me.gcb一覧照会.Size = New System.Drawing.Size(114, 33)
        Me.gcb一覧照会.TabIndex = 6
        Me.gcb一覧照会.Text = "一覧照会(F5)"
        Me.gcb一覧照会.UseVisualStyleBackColor = False
        '
        'SKYW012YF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.Controls.Add(Me.gcb略名表示)
        Me.Controls.Add(Me.cntFoot)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYW012YF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gct食品コードFR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntFoot.ResumeLayout(False)
        Me.cnt学校.ResumeLayout(False)
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr学校名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntグループ.ResumeLayout(False)
        CType(Me.gcnグループ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcrグループ名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt仕入先.ResumeLayout(False)
        CType(Me.gcn仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr仕入先名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt食品コード.ResumeLayout(False)
        CType(Me.gct食品コードTO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl表示区分.ResumeLayout(False)
        Me.cnt対象区分.ResumeLayout(False)
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt見積分類.ResumeLayout(False)
        CType(Me.gcn見積分類TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn見積分類FR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt使用日.ResumeLayout(False)
        CType(Me.gcd使用日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcd使用日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr案内メッセージ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        Me.cntHead.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Class SKYD300YF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntHead1 = New GrapeCity.Win.Containers.GcContainer()
        Me.lbf学校指示ガイド2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.lbf学校指示ガイド1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn実施人員 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gct学校名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf献立区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn連番 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn献立区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食事区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn献立実施日 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn献立コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn献立実施月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gct食事区分名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gct献立名2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gct献立名1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn献立実施年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf献立実施日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf献立実施月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf献立実施年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.lbf注意書2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.lbf注意書1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf残菜合計 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn残菜合計 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.chk合計作成 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcn印刷範囲FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn印刷範囲TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf印刷範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb再計算 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb実行 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb切替 = New GrapeCity.Win.Buttons.GcButton()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb印刷 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbプレビュー = New GrapeCity.Win.Buttons.GcButton()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbExcel出力 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntHead3 = New GrapeCity.Win.Containers.GcContainer()
        Me.cntHead4 = New GrapeCity.Win.Containers.GcContainer()
        Me.cntHead2 = New GrapeCity.Win.Containers.GcContainer()
        Me.cntHead1.SuspendLayout()
        CType(Me.gcn実施人員, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn連番, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立実施日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立実施月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立実施年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn残菜合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷範囲FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷範囲TO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead3.SuspendLayout()
        Me.cntHead4.SuspendLayout()
        Me.cntHead2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cntHead1
        '
        Me.cntHead1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(100, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Flat, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead1.Controls.Add(Me.lbf学校指示ガイド2)
        Me.cntHead1.Controls.Add(Me.lbf学校指示ガイド1)
        Me.cntHead1.Controls.Add(Me.gcn実施人員)
        Me.cntHead1.Controls.Add(Me.gct学校名)
        Me.cntHead1.Controls.Add(Me.gcf献立区分)
        Me.cntHead1.Controls.Add(Me.gcn連番)
        Me.cntHead1.Controls.Add(Me.gcn献立区分)
        Me.cntHead1.Controls.Add(Me.gcn食事区分)
        Me.cntHead1.Controls.Add(Me.gcn献立実施日)
        Me.cntHead1.Controls.Add(Me.gcn学校コード)
        Me.cntHead1.Controls.Add(Me.gcn献立コード)
        Me.cntHead1.Controls.Add(Me.gcn献立実施月)
        Me.cntHead1.Controls.Add(Me.gct食事区分名)
        Me.cntHead1.Controls.Add(Me.gct献立名2)
        Me.cntHead1.Controls.Add(Me.gct献立名1)
        Me.cntHead1.Controls.Add(Me.gcn献立実施年)
        Me.cntHead1.Controls.Add(Me.gcf献立実施日)
        Me.cntHead1.Controls.Add(Me.gcf献立実施月)
        Me.cntHead1.Controls.Add(Me.gcf献立実施年)
        Me.cntHead1.Location = New System.Drawing.Point(3, 24)
        Me.cntHead1.Name = "cntHead1"
        Me.cntHead1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead1.Size = New System.Drawing.Size(735, 174)
        Me.cntHead1.TabIndex = 1
        '
        'lbf学校指示ガイド2
        '
        Me.lbf学校指示ガイド2.DisabledForeColor = System.Drawing.Color.Black
        Me.lbf学校指示ガイド2.Location = New System.Drawing.Point(513, 54)
        Me.lbf学校指示ガイド2.Name = "lbf学校指示ガイド2"
        Me.lbf学校指示ガイド2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lbf学校指示ガイド2.Size = New System.Drawing.Size(207, 22)
        Me.lbf学校指示ガイド2.TabIndex = 9
        Me.lbf学校指示ガイド2.Text = "   200000:中学校合計指示"
        Me.lbf学校指示ガイド2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.lbf学校指示ガイド2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'lbf学校指示ガイド1
        '
        Me.lbf学校指示ガイド1.DisabledForeColor = System.Drawing.Color.Black
        Me.lbf学校指示ガイド1.Location = New System.Drawing.Point(513, 30)
        Me.lbf学校指示ガイド1.Name = "lbf学校指示ガイド1"
        Me.lbf学校指示ガイド1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lbf学校指示ガイド1.Size = New System.Drawing.Size(207, 22)
        Me.lbf学校指示ガイド1.TabIndex = 8
        Me.lbf学校指示ガイド1.Text = "← 100000:小学校合計指示"
        Me.lbf学校指示ガイド1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.lbf学校指示ガイド1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn実施人員
        '
        Me.gcn実施人員.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn実施人員.BackColor = System.Drawing.Color.White
        Me.gcn実施人員.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn実施人員, "【実施人員】")
        Me.gcn実施人員.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn実施人員.DisabledBackColor = System.Drawing.Color.White
        Me.gcn実施人員.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn実施人員.DropDown.AllowDrop = False
        Me.gcn実施人員.Enabled = False
        Me.gcn実施人員.Fields.DecimalPart.MaxDigits = 0
        Me.gcn実施人員.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn実施人員.Fields.IntegerPart.MaxDigits = 7
        Me.gcn実施人員.Fields.SignPrefix.NegativePattern = ""
        Me.gcn実施人員.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn実施人員.ForeColor = System.Drawing.Color.Black
        Me.gcn実施人員.HighlightText = True
        Me.gcn実施人員.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn実施人員.Location = New System.Drawing.Point(106, 150)
        Me.gcn実施人員.Name = "gcn実施人員"
        Me.gcn実施人員.NegativeColor = System.Drawing.Color.Black
        Me.gcn実施人員.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn実施人員.Size = New System.Drawing.Size(62, 22)
        Me.gcn実施人員.Spin.AllowSpin = False
        Me.gcn実施人員.TabIndex = 18
        Me.gcn実施人員.TabStop = False
        Me.gcn実施人員.Value = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.gcn実施人員.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct学校名
        '
        Me.gct学校名.BackColor = System.Drawing.Color.White
        Me.gct学校名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct学校名.DisabledForeColor = System.Drawing.Color.Black
        Me.gct学校名.Location = New System.Drawing.Point(174, 30)
        Me.gct学校名.Name = "gct学校名"
        Me.gct学校名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gct学校名.Size = New System.Drawing.Size(336, 22)
        Me.gct学校名.TabIndex = 7
        Me.gct学校名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gct学校名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gct学校名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf献立区分
        '
        Me.gcf献立区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf献立区分.Location = New System.Drawing.Point(132, 102)
        Me.gcf献立区分.Name = "gcf献立区分"
        Me.gcf献立区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf献立区分.Size = New System.Drawing.Size(270, 22)
        Me.gcf献立区分.TabIndex = 16
        Me.gcf献立区分.Text = "0:通常献立 1:選択献立 2:ﾊﾞｲｷﾝｸﾞ"
        Me.gcf献立区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf献立区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn連番
        '
        Me.gcn連番.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn連番.BackColor = System.Drawing.Color.White
        Me.gcn連番.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn連番, "【 連　番 】")
        Me.gcn連番.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn連番.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn連番.DropDown.AllowDrop = False
        Me.gcn連番.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn連番.Fields.IntegerPart.MaxDigits = 2
        Me.gcn連番.ForeColor = System.Drawing.Color.Black
        Me.gcn連番.HighlightText = True
        Me.gcn連番.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番.Location = New System.Drawing.Point(106, 126)
        Me.gcn連番.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.gcn連番.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番.Name = "gcn連番"
        Me.gcn連番.NegativeColor = System.Drawing.Color.Black
        Me.gcn連番.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番.Size = New System.Drawing.Size(24, 22)
        Me.gcn連番.Spin.AllowSpin = False
        Me.gcn連番.TabIndex = 17
        Me.gcn連番.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立区分
        '
        Me.gcn献立区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立区分.BackColor = System.Drawing.Color.White
        Me.gcn献立区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn献立区分, "【献立区分】")
        Me.gcn献立区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn献立区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立区分.DropDown.AllowDrop = False
        Me.gcn献立区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn献立区分.Fields.IntegerPart.MinDigits = 1
        Me.gcn献立区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn献立区分.ForeColor = System.Drawing.Color.Black
        Me.gcn献立区分.HighlightText = True
        Me.gcn献立区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立区分.Location = New System.Drawing.Point(106, 102)
        Me.gcn献立区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Restore
        Me.gcn献立区分.MaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.gcn献立区分.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn献立区分.Name = "gcn献立区分"
        Me.gcn献立区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立区分.Size = New System.Drawing.Size(24, 22)
        Me.gcn献立区分.Spin.AllowSpin = False
        Me.gcn献立区分.TabIndex = 15
        Me.gcn献立区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn献立区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn食事区分
        '
        Me.gcn食事区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn食事区分.BackColor = System.Drawing.Color.White
        Me.gcn食事区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn食事区分, "【食事区分】")
        Me.gcn食事区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn食事区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分.DropDown.AllowDrop = False
        Me.gcn食事区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn食事区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分.HighlightText = True
        Me.gcn食事区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分.Location = New System.Drawing.Point(106, 78)
        Me.gcn食事区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Restore
        Me.gcn食事区分.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分.Name = "gcn食事区分"
        Me.gcn食事区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn食事区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分.Size = New System.Drawing.Size(24, 22)
        Me.gcn食事区分.Spin.AllowSpin = False
        Me.gcn食事区分.TabIndex = 13
        Me.gcn食事区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立実施日
        '
        Me.gcn献立実施日.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立実施日.BackColor = System.Drawing.Color.White
        Me.gcn献立実施日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn献立実施日.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn献立実施日.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立実施日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立実施日.DropDown.AllowDrop = False
        Me.gcn献立実施日.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立実施日.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立実施日.Fields.IntegerPart.MaxDigits = 2
        Me.gcn献立実施日.ForeColor = System.Drawing.Color.Black
        Me.gcn献立実施日.HighlightText = True
        Me.gcn献立実施日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立実施日.Location = New System.Drawing.Point(213, 6)
        Me.gcn献立実施日.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Restore
        Me.gcn献立実施日.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn献立実施日.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn献立実施日.Name = "gcn献立実施日"
        Me.gcn献立実施日.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立実施日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立実施日.Size = New System.Drawing.Size(23, 22)
        Me.gcn献立実施日.Spin.AllowSpin = False
        Me.gcn献立実施日.TabIndex = 4
        Me.gcn献立実施日.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn献立実施日.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn学校コード.BackColor = System.Drawing.Color.White
        Me.gcn学校コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn学校コード, "【学校ｺｰﾄﾞ】")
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
        Me.gcn学校コード.Location = New System.Drawing.Point(106, 30)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(62, 22)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 6
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立コード
        '
        Me.gcn献立コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立コード.BackColor = System.Drawing.Color.White
        Me.gcn献立コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn献立コード, "【献立名称】")
        Me.gcn献立コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn献立コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立コード.DropDown.AllowDrop = False
        Me.gcn献立コード.Enabled = False
        Me.gcn献立コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn献立コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn献立コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn献立コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn献立コード.ForeColor = System.Drawing.Color.Black
        Me.gcn献立コード.HighlightText = True
        Me.gcn献立コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立コード.Location = New System.Drawing.Point(106, 54)
        Me.gcn献立コード.Name = "gcn献立コード"
        Me.gcn献立コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立コード.Size = New System.Drawing.Size(62, 22)
        Me.gcn献立コード.Spin.AllowSpin = False
        Me.gcn献立コード.TabIndex = 10
        Me.gcn献立コード.TabStop = False
        Me.gcn献立コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立実施月
        '
        Me.gcn献立実施月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立実施月.BackColor = System.Drawing.Color.White
        Me.gcn献立実施月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn献立実施月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn献立実施月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立実施月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立実施月.DropDown.AllowDrop = False
        Me.gcn献立実施月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立実施月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立実施月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn献立実施月.ForeColor = System.Drawing.Color.Black
        Me.gcn献立実施月.HighlightText = True
        Me.gcn献立実施月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立実施月.Location = New System.Drawing.Point(167, 6)
        Me.gcn献立実施月.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Restore
        Me.gcn献立実施月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn献立実施月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn献立実施月.Name = "gcn献立実施月"
        Me.gcn献立実施月.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立実施月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立実施月.Size = New System.Drawing.Size(23, 22)
        Me.gcn献立実施月.Spin.AllowSpin = False
        Me.gcn献立実施月.TabIndex = 2
        Me.gcn献立実施月.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.gcn献立実施月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct食事区分名
        '
        Me.gct食事区分名.BackColor = System.Drawing.Color.White
        Me.gct食事区分名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食事区分名.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食事区分名.Location = New System.Drawing.Point(132, 78)
        Me.gct食事区分名.Name = "gct食事区分名"
        Me.gct食事区分名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gct食事区分名.Size = New System.Drawing.Size(25, 22)
        Me.gct食事区分名.TabIndex = 14
        Me.gct食事区分名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gct食事区分名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gct食事区分名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gct献立名2
        '
        Me.gct献立名2.BackColor = System.Drawing.Color.White
        Me.gct献立名2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct献立名2.DisabledForeColor = System.Drawing.Color.Black
        Me.gct献立名2.Location = New System.Drawing.Point(174, 78)
        Me.gct献立名2.Name = "gct献立名2"
        Me.gct献立名2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gct献立名2.Size = New System.Drawing.Size(336, 22)
        Me.gct献立名2.TabIndex = 12
        Me.gct献立名2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gct献立名2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gct献立名2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gct献立名1
        '
        Me.gct献立名1.BackColor = System.Drawing.Color.White
        Me.gct献立名1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct献立名1.DisabledForeColor = System.Drawing.Color.Black
        Me.gct献立名1.Location = New System.Drawing.Point(174, 54)
        Me.gct献立名1.Name = "gct献立名1"
        Me.gct献立名1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gct献立名1.Size = New System.Drawing.Size(336, 22)
        Me.gct献立名1.TabIndex = 11
        Me.gct献立名1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gct献立名1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gct献立名1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn献立実施年
        '
        Me.gcn献立実施年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立実施年.BackColor = System.Drawing.Color.White
        Me.gcn献立実施年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn献立実施年, "【献立実施】")
        Me.gcn献立実施年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn献立実施年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立実施年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立実施年.DropDown.AllowDrop = False
        Me.gcn献立実施年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立実施年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立実施年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn献立実施年.ForeColor = System.Drawing.Color.Black
        Me.gcn献立実施年.HighlightText = True
        Me.gcn献立実施年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立実施年.Location = New System.Drawing.Point(106, 6)
        Me.gcn献立実施年.Name = "gcn献立実施年"
        Me.gcn献立実施年.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立実施年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立実施年.Size = New System.Drawing.Size(38, 22)
        Me.gcn献立実施年.Spin.AllowSpin = False
        Me.gcn献立実施年.TabIndex = 0
        Me.gcn献立実施年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn献立実施年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf献立実施日
        '
        Me.gcf献立実施日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf献立実施日.Location = New System.Drawing.Point(236, 6)
        Me.gcf献立実施日.Name = "gcf献立実施日"
        Me.gcf献立実施日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf献立実施日.Size = New System.Drawing.Size(23, 22)
        Me.gcf献立実施日.TabIndex = 5
        Me.gcf献立実施日.Text = "日"
        Me.gcf献立実施日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf献立実施日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf献立実施月
        '
        Me.gcf献立実施月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf献立実施月.Location = New System.Drawing.Point(190, 6)
        Me.gcf献立実施月.Name = "gcf献立実施月"
        Me.gcf献立実施月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf献立実施月.Size = New System.Drawing.Size(23, 22)
        Me.gcf献立実施月.TabIndex = 3
        Me.gcf献立実施月.Text = "月"
        Me.gcf献立実施月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf献立実施月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf献立実施年
        '
        Me.gcf献立実施年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf献立実施年.Location = New System.Drawing.Point(144, 6)
        Me.gcf献立実施年.Name = "gcf献立実施年"
        Me.gcf献立実施年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf献立実施年.Size = New System.Drawing.Size(23, 22)
        Me.gcf献立実施年.TabIndex = 1
        Me.gcf献立実施年.Text = "年"
        Me.gcf献立実施年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf献立実施年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'lbf注意書2
        '
        Me.lbf注意書2.DisabledForeColor = System.Drawing.Color.Black
        Me.lbf注意書2.Location = New System.Drawing.Point(6, 25)
        Me.lbf注意書2.Name = "lbf注意書2"
        Me.lbf注意書2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lbf注意書2.Size = New System.Drawing.Size(285, 22)
        Me.lbf注意書2.TabIndex = 26
        Me.lbf注意書2.Text = "※ 水 … 0:水除く 1:水含む"
        Me.lbf注意書2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.lbf注意書2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'lbf注意書1
        '
        Me.lbf注意書1.DisabledForeColor = System.Drawing.Color.Black
        Me.lbf注意書1.Location = New System.Drawing.Point(6, 1)
        Me.lbf注意書1.Name = "lbf注意書1"
        Me.lbf注意書1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lbf注意書1.Size = New System.Drawing.Size(285, 22)
        Me.lbf注意書1.TabIndex = 25
        Me.lbf注意書1.Text = "※ 除外 … 0:除外しない 1:除外する"
        Me.lbf注意書1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.lbf注意書1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf残菜合計
        '
        Me.gcf残菜合計.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf残菜合計.Location = New System.Drawing.Point(198, 1)
        Me.gcf残菜合計.Name = "gcf残菜合計"
        Me.gcf残菜合計.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf残菜合計.Size = New System.Drawing.Size(23, 22)
        Me.gcf残菜合計.TabIndex = 20
        Me.gcf残菜合計.Text = "㎏"
        Me.gcf残菜合計.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf残菜合計.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn残菜合計
        '
        Me.gcn残菜合計.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn残菜合計.BackColor = System.Drawing.Color.White
        Me.gcn残菜合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead4.SetCaptionText(Me.gcn残菜合計, "【残菜合計】")
        Me.gcn残菜合計.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn残菜合計.DisabledBackColor = System.Drawing.Color.White
        Me.gcn残菜合計.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn残菜合計.DropDown.AllowDrop = False
        Me.gcn残菜合計.Fields.DecimalPart.MaxDigits = 1
        Me.gcn残菜合計.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn残菜合計.Fields.IntegerPart.MaxDigits = 7
        Me.gcn残菜合計.Fields.SignPrefix.NegativePattern = ""
        Me.gcn残菜合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn残菜合計.ForeColor = System.Drawing.Color.Black
        Me.gcn残菜合計.HighlightText = True
        Me.gcn残菜合計.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn残菜合計.Location = New System.Drawing.Point(106, 1)
        Me.gcn残菜合計.Name = "gcn残菜合計"
        Me.gcn残菜合計.NegativeColor = System.Drawing.Color.Black
        Me.gcn残菜合計.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn残菜合計.Size = New System.Drawing.Size(90, 22)
        Me.gcn残菜合計.Spin.AllowSpin = False
        Me.gcn残菜合計.TabIndex = 19
        Me.gcn残菜合計.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcn残菜合計.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'chk合計作成
        '
        Me.chk合計作成.AutoSize = True
        Me.chk合計作成.Location = New System.Drawing.Point(270, 4)
        Me.chk合計作成.Name = "chk合計作成"
        Me.chk合計作成.Size = New System.Drawing.Size(142, 19)
        Me.chk合計作成.TabIndex = 24
        Me.chk合計作成.Text = "学校合計で作成"
        Me.chk合計作成.UseVisualStyleBackColor = True
        '
        'gcn印刷範囲FR
        '
        Me.gcn印刷範囲FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷範囲FR.BackColor = System.Drawing.Color.White
        Me.gcn印刷範囲FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead3.SetCaptionText(Me.gcn印刷範囲FR, "【印刷範囲】")
        Me.gcn印刷範囲FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn印刷範囲FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷範囲FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲FR.DropDown.AllowDrop = False
        Me.gcn印刷範囲FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷範囲FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷範囲FR.Fields.IntegerPart.MaxDigits = 6
        Me.gcn印刷範囲FR.Fields.IntegerPart.MinDigits = 6
        Me.gcn印刷範囲FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn印刷範囲FR.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn印刷範囲FR.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲FR.HighlightText = True
        Me.gcn印刷範囲FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷範囲FR.Location = New System.Drawing.Point(106, 1)
        Me.gcn印刷範囲FR.Name = "gcn印刷範囲FR"
        Me.gcn印刷範囲FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷範囲FR.Size = New System.Drawing.Size(62, 22)
        Me.gcn印刷範囲FR.Spin.AllowSpin = False
        Me.gcn印刷範囲FR.TabIndex = 21
        Me.gcn印刷範囲FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn印刷範囲TO
        '
        Me.gcn印刷範囲TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷範囲TO.BackColor = System.Drawing.Color.White
        Me.gcn印刷範囲TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷範囲TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn印刷範囲TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷範囲TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲TO.DropDown.AllowDrop = False
        Me.gcn印刷範囲TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷範囲TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷範囲TO.Fields.IntegerPart.MaxDigits = 6
        Me.gcn印刷範囲TO.Fields.IntegerPart.MinDigits = 6
        Me.gcn印刷範囲TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn印刷範囲TO.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn印刷範囲TO.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲TO.HighlightText = True
        Me.gcn印刷範囲TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷範囲TO.Location = New System.Drawing.Point(194, 1)
        Me.gcn印刷範囲TO.Name = "gcn印刷範囲TO"
        Me.gcn印刷範囲TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷範囲TO.Size = New System.Drawing.Size(62, 22)
        Me.gcn印刷範囲TO.Spin.AllowSpin = False
        Me.gcn印刷範囲TO.TabIndex = 23
        Me.gcn印刷範囲TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf印刷範囲
        '
        Me.gcf印刷範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf印刷範囲.Location = New System.Drawing.Point(168, 1)
        Me.gcf印刷範囲.Name = "gcf印刷範囲"
        Me.gcf印刷範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf印刷範囲.Size = New System.Drawing.Size(23, 22)
        Me.gcf印刷範囲.TabIndex = 22
        Me.gcf印刷範囲.Text = "～"
        Me.gcf印刷範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf印刷範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Flat, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.gcb再計算)
        Me.cntButtons.Controls.Add(Me.gcb実行)
        Me.cntButtons.Controls.Add(Me.gcb切替)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcb印刷)
        Me.cntButtons.Controls.Add(Me.gcbプレビュー)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcbExcel出力)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(3, 490)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(768, 96)
        Me.cntButtons.TabIndex = 3
        '
        'gcb再計算
        '
        Me.gcb再計算.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb再計算.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb再計算.Location = New System.Drawing.Point(389, 66)
        Me.gcb再計算.Name = "gcb再計算"
        Me.gcb再計算.PreventMultipleClick = True
        Me.gcb再計算.Size = New System.Drawing.Size(93, 24)
        Me.gcb再計算.TabIndex = 9
        Me.gcb再計算.Text = "再計算(F8)"
        Me.gcb再計算.UseVisualStyleBackColor = False
        '
        'gcb実行
        '
        Me.gcb実行.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb実行.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb実行.Location = New System.Drawing.Point(296, 66)
        Me.gcb実行.Name = "gcb実行"
        Me.gcb実行.PreventMultipleClick = True
        Me.gcb実行.Size = New System.Drawing.Size(93, 24)
        Me.gcb実行.TabIndex = 8
        Me.gcb実行.Text = "実行(F6)"
        Me.gcb実行.UseVisualStyleBackColor = False
        '
        'gcb切替
        '
        Me.gcb切替.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb切替.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb切替.Location = New System.Drawing.Point(668, 66)
        Me.gcb切替.Name = "gcb切替"
        Me.gcb切替.PreventMultipleClick = True
        Me.gcb切替.Size = New System.Drawing.Size(93, 24)
        Me.gcb切替.TabIndex = 12
        Me.gcb切替.Text = "切替(F12)"
        Me.gcb切替.UseVisualStyleBackColor = False
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(111, 59)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(590, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(111, 36)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(590, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb印刷
        '
        Me.gcb印刷.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb印刷.Location = New System.Drawing.Point(203, 66)
        Me.gcb印刷.Name = "gcb印刷"
        Me.gcb印刷.PreventMultipleClick = True
        Me.gcb印刷.Size = New System.Drawing.Size(93, 24)
        Me.gcb印刷.TabIndex = 7
        Me.gcb印刷.Text = "印刷(F5)"
        Me.gcb印刷.UseVisualStyleBackColor = False
        '
        'gcbプレビュー
        '
        Me.gcbプレビュー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbプレビュー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbプレビュー.Location = New System.Drawing.Point(99, 66)
        Me.gcbプレビュー.Name = "gcbプレビュー"
        Me.gcbプレビュー.PreventMultipleClick = True
        Me.gcbプレビュー.Size = New System.Drawing.Size(104, 24)
        Me.gcbプレビュー.TabIndex = 6
        Me.gcbプレビュー.Text = "ﾌﾟﾚﾋﾞｭｰ(F4)"
        Me.gcbプレビュー.UseVisualStyleBackColor = False
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(111, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(590, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(9, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(100, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(111, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(590, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(482, 66)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(93, 24)
        Me.gcb取消.TabIndex = 10
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcbExcel出力
        '
        Me.gcbExcel出力.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbExcel出力.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbExcel出力.Location = New System.Drawing.Point(6, 66)
        Me.gcbExcel出力.Name = "gcbExcel出力"
        Me.gcbExcel出力.PreventMultipleClick = True
        Me.gcbExcel出力.Size = New System.Drawing.Size(93, 24)
        Me.gcbExcel出力.TabIndex = 5
        Me.gcbExcel出力.Text = "Excel(F3)"
        Me.gcbExcel出力.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(575, 66)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(93, 24)
        Me.gcb終了.TabIndex = 11
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(774, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.MediumDashDot, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(9, 252)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dotted, System.Drawing.Color.Black)
        CellStyle1.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.ShowRowErrors = False
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(722, 234)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 2
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox
        '
        'cntHead3
        '
        Me.cntHead3.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead3.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(100, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Flat, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead3.Controls.Add(Me.chk合計作成)
        Me.cntHead3.Controls.Add(Me.gcf印刷範囲)
        Me.cntHead3.Controls.Add(Me.gcn印刷範囲TO)
        Me.cntHead3.Controls.Add(Me.gcn印刷範囲FR)
        Me.cntHead3.Location = New System.Drawing.Point(3, 199)
        Me.cntHead3.Name = "cntHead3"
        Me.cntHead3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead3.Size = New System.Drawing.Size(415, 24)
        Me.cntHead3.TabIndex = 4
        '
        'cntHead4
        '
        Me.cntHead4.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead4.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(100, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Flat, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead4.Controls.Add(Me.gcf残菜合計)
        Me.cntHead4.Controls.Add(Me.gcn残菜合計)
        Me.cntHead4.Location = New System.Drawing.Point(3, 224)
        Me.cntHead4.Name = "cntHead4"
        Me.cntHead4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead4.Size = New System.Drawing.Size(415, 24)
        Me.cntHead4.TabIndex = 5
        '
        'cntHead2
        '
        Me.cntHead2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(100, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Flat, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead2.Controls.Add(Me.lbf注意書2)
        Me.cntHead2.Controls.Add(Me.lbf注意書1)
        Me.cntHead2.Location = New System.Drawing.Point(418, 199)
        Me.cntHead2.Name = "cntHead2"
        Me.cntHead2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead2.Size = New System.Drawing.Size(320, 48)
        Me.cntHead2.TabIndex = 6
        '
        'SKYD300YF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(774, 596)
        Me.Controls.Add(Me.cntHead2)
        Me.Controls.Add(Me.cntHead4)
        Me.Controls.Add(Me.cntHead3)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntHead1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD300YF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "残菜入力"
        Me.cntHead1.ResumeLayout(False)
        CType(Me.gcn実施人員, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn連番, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立実施日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立実施月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立実施年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn残菜合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷範囲FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷範囲TO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead3.ResumeLayout(False)
        Me.cntHead3.PerformLayout()
        Me.cntHead4.ResumeLayout(False)
        Me.cntHead2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

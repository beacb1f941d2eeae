Partial Class SKYD100F0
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
        Me.gct備考2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct備考1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct連番 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcn月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn献立コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntHead1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcn日 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf文字1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb範囲指定 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb挿入 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbプレビュー = New GrapeCity.Win.Buttons.GcButton()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb印刷 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntFoot = New GrapeCity.Win.Containers.GcContainer()
        Me.cntHead2 = New GrapeCity.Win.Containers.GcContainer()
        Me.chk廃棄率 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.grb略名 = New System.Windows.Forms.RadioButton()
        Me.grb正式 = New System.Windows.Forms.RadioButton()
        Me.gcn献立区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食事区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf文字2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr献立名2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr献立名1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr食事区分名 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gct備考2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct備考1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct連番, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead1.SuspendLayout()
        CType(Me.gcn日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntFoot.SuspendLayout()
        Me.cntHead2.SuspendLayout()
        CType(Me.gcn献立区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcShortcut1
        '
        '
        'gct備考2
        '
        Me.gct備考2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct備考2.BackColor = System.Drawing.Color.White
        Me.gct備考2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct備考2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct備考2.DisabledBackColor = System.Drawing.Color.White
        Me.gct備考2.DisabledForeColor = System.Drawing.Color.Black
        Me.gct備考2.DropDown.AllowDrop = False
        Me.gct備考2.HighlightText = True
        Me.gct備考2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct備考2.Location = New System.Drawing.Point(135, 30)
        Me.gct備考2.MaxLength = 60
        Me.gct備考2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct備考2.Name = "gct備考2"
        Me.GcShortcut1.SetShortcuts(Me.gct備考2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct備考2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct備考2.Size = New System.Drawing.Size(498, 22)
        Me.gct備考2.TabIndex = 1
        Me.gct備考2.Text = "----*----1----*----2----*----3----*----4----*----5----*----6"
        Me.gct備考2.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct備考1
        '
        Me.gct備考1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct備考1.BackColor = System.Drawing.Color.White
        Me.gct備考1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntFoot.SetCaptionText(Me.gct備考1, "【 備　考 】")
        Me.gct備考1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct備考1.DisabledBackColor = System.Drawing.Color.White
        Me.gct備考1.DisabledForeColor = System.Drawing.Color.Black
        Me.gct備考1.DropDown.AllowDrop = False
        Me.gct備考1.HighlightText = True
        Me.gct備考1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct備考1.Location = New System.Drawing.Point(135, 6)
        Me.gct備考1.MaxLength = 60
        Me.gct備考1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct備考1.Name = "gct備考1"
        Me.GcShortcut1.SetShortcuts(Me.gct備考1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct備考1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct備考1.Size = New System.Drawing.Size(498, 22)
        Me.gct備考1.TabIndex = 0
        Me.gct備考1.Text = "----*----1----*----2----*----3----*----4"
        Me.gct備考1.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct連番
        '
        Me.gct連番.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct連番.BackColor = System.Drawing.Color.White
        Me.gct連番.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead2.SetCaptionText(Me.gct連番, "【 連　番 】")
        Me.gct連番.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gct連番.DisabledBackColor = System.Drawing.Color.White
        Me.gct連番.DisabledForeColor = System.Drawing.Color.Black
        Me.gct連番.DropDown.AllowDrop = False
        Me.gct連番.Format = "9"
        Me.gct連番.HighlightText = True
        Me.gct連番.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct連番.Location = New System.Drawing.Point(135, 99)
        Me.gct連番.MaxLength = 3
        Me.gct連番.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct連番.Name = "gct連番"
        Me.GcShortcut1.SetShortcuts(Me.gct連番, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct連番.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct連番.Size = New System.Drawing.Size(26, 22)
        Me.gct連番.TabIndex = 39
        Me.gct連番.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcn月
        '
        Me.gcn月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn月.BackColor = System.Drawing.Color.White
        Me.gcn月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn月.DropDown.AllowDrop = False
        Me.gcn月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn月.ForeColor = System.Drawing.Color.Black
        Me.gcn月.HighlightText = True
        Me.gcn月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn月.Location = New System.Drawing.Point(203, 9)
        Me.gcn月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn月.Name = "gcn月"
        Me.gcn月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn月.Size = New System.Drawing.Size(26, 22)
        Me.gcn月.Spin.AllowSpin = False
        Me.gcn月.TabIndex = 1
        Me.gcn月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn献立コード
        '
        Me.gcn献立コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立コード.BackColor = System.Drawing.Color.White
        Me.gcn献立コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead2.SetCaptionText(Me.gcn献立コード, "【使用献立】")
        Me.gcn献立コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn献立コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立コード.DropDown.AllowDrop = False
        Me.gcn献立コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn献立コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn献立コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn献立コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn献立コード.ForeColor = System.Drawing.Color.Black
        Me.gcn献立コード.HighlightText = True
        Me.gcn献立コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立コード.Location = New System.Drawing.Point(135, 2)
        Me.gcn献立コード.Name = "gcn献立コード"
        Me.gcn献立コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立コード.Size = New System.Drawing.Size(66, 22)
        Me.gcn献立コード.Spin.AllowSpin = False
        Me.gcn献立コード.TabIndex = 35
        Me.gcn献立コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn年
        '
        Me.gcn年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn年.BackColor = System.Drawing.Color.White
        Me.gcn年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn年, "【指示日付】")
        Me.gcn年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn年.DropDown.AllowDrop = False
        Me.gcn年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn年.ForeColor = System.Drawing.Color.Black
        Me.gcn年.HighlightText = True
        Me.gcn年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn年.Location = New System.Drawing.Point(135, 9)
        Me.gcn年.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn年.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn年.Name = "gcn年"
        Me.gcn年.NegativeColor = System.Drawing.Color.Black
        Me.gcn年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn年.Size = New System.Drawing.Size(42, 22)
        Me.gcn年.Spin.AllowSpin = False
        Me.gcn年.TabIndex = 0
        Me.gcn年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn学校コード.BackColor = System.Drawing.Color.White
        Me.gcn学校コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead1.SetCaptionText(Me.gcn学校コード, "【参照学校】")
        Me.gcn学校コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn学校コード.DropDown.AllowDrop = False
        Me.gcn学校コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn学校コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コード.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コード.HighlightText = True
        Me.gcn学校コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コード.Location = New System.Drawing.Point(135, 33)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(75, 22)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 3
        Me.gcn学校コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntHead1
        '
        Me.cntHead1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntHead1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.LabelOnly
        Me.cntHead1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntHead1.Controls.Add(Me.gcn日)
        Me.cntHead1.Controls.Add(Me.gcn年)
        Me.cntHead1.Controls.Add(Me.gcn月)
        Me.cntHead1.Controls.Add(Me.gcf年)
        Me.cntHead1.Controls.Add(Me.gcf日)
        Me.cntHead1.Controls.Add(Me.gcf月)
        Me.cntHead1.Controls.Add(Me.gcf文字1)
        Me.cntHead1.Controls.Add(Me.gcn学校コード)
        Me.cntHead1.Location = New System.Drawing.Point(6, 24)
        Me.cntHead1.Name = "cntHead1"
        Me.cntHead1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead1.Size = New System.Drawing.Size(877, 60)
        Me.cntHead1.TabIndex = 0
        '
        'gcn日
        '
        Me.gcn日.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn日.BackColor = System.Drawing.Color.White
        Me.gcn日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn日.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn日.DisabledBackColor = System.Drawing.Color.White
        Me.gcn日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn日.DropDown.AllowDrop = False
        Me.gcn日.Fields.DecimalPart.MaxDigits = 0
        Me.gcn日.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn日.Fields.IntegerPart.MaxDigits = 2
        Me.gcn日.ForeColor = System.Drawing.Color.Black
        Me.gcn日.HighlightText = True
        Me.gcn日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn日.Location = New System.Drawing.Point(254, 9)
        Me.gcn日.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.ClippingValue
        Me.gcn日.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn日.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn日.Name = "gcn日"
        Me.gcn日.NegativeColor = System.Drawing.Color.Black
        Me.gcn日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn日.Size = New System.Drawing.Size(26, 22)
        Me.gcn日.Spin.AllowSpin = False
        Me.gcn日.TabIndex = 2
        Me.gcn日.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn日.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(178, 9)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 22)
        Me.gcf年.TabIndex = 35
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日
        '
        Me.gcf日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日.Location = New System.Drawing.Point(280, 9)
        Me.gcf日.Name = "gcf日"
        Me.gcf日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日.Size = New System.Drawing.Size(23, 22)
        Me.gcf日.TabIndex = 39
        Me.gcf日.Text = "日"
        Me.gcf日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(230, 9)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(23, 22)
        Me.gcf月.TabIndex = 37
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf文字1
        '
        Me.gcf文字1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字1.Location = New System.Drawing.Point(213, 33)
        Me.gcf文字1.Name = "gcf文字1"
        Me.gcf文字1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字1.Size = New System.Drawing.Size(381, 22)
        Me.gcf文字1.TabIndex = 32
        Me.gcf文字1.Text = "←頭一桁　〔1：小学生　2：中学生　5：保育所〕"
        Me.gcf文字1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.LabelOnly
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntButtons.Controls.Add(Me.gcb削除)
        Me.cntButtons.Controls.Add(Me.gcb範囲指定)
        Me.cntButtons.Controls.Add(Me.gcb挿入)
        Me.cntButtons.Controls.Add(Me.gcbプレビュー)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb印刷)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 591)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(877, 96)
        Me.cntButtons.TabIndex = 5
        '
        'gcb削除
        '
        Me.gcb削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(546, 56)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(93, 33)
        Me.gcb削除.TabIndex = 3
        Me.gcb削除.Text = "削除(F7)"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb範囲指定
        '
        Me.gcb範囲指定.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb範囲指定.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb範囲指定.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb範囲指定.Location = New System.Drawing.Point(138, 56)
        Me.gcb範囲指定.Name = "gcb範囲指定"
        Me.gcb範囲指定.PreventMultipleClick = True
        Me.gcb範囲指定.Size = New System.Drawing.Size(105, 33)
        Me.gcb範囲指定.TabIndex = 7
        Me.gcb範囲指定.Text = "範囲指定"
        Me.gcb範囲指定.UseVisualStyleBackColor = False
        '
        'gcb挿入
        '
        Me.gcb挿入.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb挿入.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb挿入.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb挿入.Location = New System.Drawing.Point(243, 56)
        Me.gcb挿入.Name = "gcb挿入"
        Me.gcb挿入.PreventMultipleClick = True
        Me.gcb挿入.Size = New System.Drawing.Size(105, 33)
        Me.gcb挿入.TabIndex = 0
        Me.gcb挿入.Text = "挿入(F3)"
        Me.gcb挿入.UseVisualStyleBackColor = False
        '
        'gcbプレビュー
        '
        Me.gcbプレビュー.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbプレビュー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbプレビュー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbプレビュー.Location = New System.Drawing.Point(347, 56)
        Me.gcbプレビュー.Name = "gcbプレビュー"
        Me.gcbプレビュー.PreventMultipleClick = True
        Me.gcbプレビュー.Size = New System.Drawing.Size(105, 33)
        Me.gcbプレビュー.TabIndex = 1
        Me.gcbプレビュー.Text = "ﾌﾟﾚﾋﾞｭｰ(F4)"
        Me.gcbプレビュー.UseVisualStyleBackColor = False
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(132, 28)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(700, 1)
        Me.linライン1.TabIndex = 21
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(132, 49)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(700, 1)
        Me.linライン2.TabIndex = 24
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(135, 28)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(700, 22)
        Me.gcf操作案内2.TabIndex = 22
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.cntButtons.SetCaptionText(Me.gcf操作案内1, "【操作案内】")
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(135, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(700, 22)
        Me.gcf操作案内1.TabIndex = 20
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(638, 56)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(93, 33)
        Me.gcb取消.TabIndex = 5
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb印刷
        '
        Me.gcb印刷.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb印刷.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb印刷.Location = New System.Drawing.Point(452, 56)
        Me.gcb印刷.Name = "gcb印刷"
        Me.gcb印刷.PreventMultipleClick = True
        Me.gcb印刷.Size = New System.Drawing.Size(93, 33)
        Me.gcb印刷.TabIndex = 2
        Me.gcb印刷.Text = "印刷(F5)"
        Me.gcb印刷.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(731, 56)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(93, 33)
        Me.gcb終了.TabIndex = 6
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(889, 22)
        Me.TitleContainerCtrl1.TabIndex = 3
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.DashedThinLineNarrowGap, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(18, 237)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.ThinLine, System.Drawing.Color.Black)
        CellStyle1.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(849, 290)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 2
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Column
        '
        'cntFoot
        '
        Me.cntFoot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cntFoot.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.LabelOnly
        Me.cntFoot.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntFoot.Controls.Add(Me.gct備考1)
        Me.cntFoot.Controls.Add(Me.gct備考2)
        Me.cntFoot.Location = New System.Drawing.Point(6, 532)
        Me.cntFoot.Name = "cntFoot"
        Me.cntFoot.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntFoot.Size = New System.Drawing.Size(877, 58)
        Me.cntFoot.TabIndex = 4
        '
        'cntHead2
        '
        Me.cntHead2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntHead2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.LabelOnly
        Me.cntHead2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntHead2.Controls.Add(Me.chk廃棄率)
        Me.cntHead2.Controls.Add(Me.grb略名)
        Me.cntHead2.Controls.Add(Me.grb正式)
        Me.cntHead2.Controls.Add(Me.gct連番)
        Me.cntHead2.Controls.Add(Me.gcn献立コード)
        Me.cntHead2.Controls.Add(Me.gcn献立区分)
        Me.cntHead2.Controls.Add(Me.gcn食事区分)
        Me.cntHead2.Controls.Add(Me.gcf文字2)
        Me.cntHead2.Controls.Add(Me.gcr献立名2)
        Me.cntHead2.Controls.Add(Me.gcr献立名1)
        Me.cntHead2.Controls.Add(Me.gcc食品名)
        Me.cntHead2.Controls.Add(Me.gcn対象区分)
        Me.cntHead2.Controls.Add(Me.gcr食事区分名)
        Me.cntHead2.Location = New System.Drawing.Point(6, 84)
        Me.cntHead2.Name = "cntHead2"
        Me.cntHead2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead2.Size = New System.Drawing.Size(877, 150)
        Me.cntHead2.TabIndex = 1
        '
        'chk廃棄率
        '
        Me.chk廃棄率.AutoSize = True
        Me.chk廃棄率.Location = New System.Drawing.Point(342, 123)
        Me.chk廃棄率.Name = "chk廃棄率"
        Me.chk廃棄率.Size = New System.Drawing.Size(126, 19)
        Me.chk廃棄率.TabIndex = 42
        Me.chk廃棄率.Text = "廃棄率を含む"
        Me.chk廃棄率.UseVisualStyleBackColor = True
        '
        'grb略名
        '
        Me.grb略名.Location = New System.Drawing.Point(222, 123)
        Me.grb略名.Name = "grb略名"
        Me.grb略名.Size = New System.Drawing.Size(66, 22)
        Me.grb略名.TabIndex = 41
        Me.grb略名.Text = "略名"
        Me.grb略名.UseVisualStyleBackColor = True
        '
        'grb正式
        '
        Me.grb正式.Location = New System.Drawing.Point(144, 123)
        Me.grb正式.Name = "grb正式"
        Me.grb正式.Size = New System.Drawing.Size(69, 22)
        Me.grb正式.TabIndex = 40
        Me.grb正式.Text = "正式"
        Me.grb正式.UseVisualStyleBackColor = True
        '
        'gcn献立区分
        '
        Me.gcn献立区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn献立区分.BackColor = System.Drawing.Color.White
        Me.gcn献立区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead2.SetCaptionText(Me.gcn献立区分, "【献立区分】")
        Me.gcn献立区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn献立区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立区分.DropDown.AllowDrop = False
        Me.gcn献立区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn献立区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn献立区分.ForeColor = System.Drawing.Color.Black
        Me.gcn献立区分.HighlightText = True
        Me.gcn献立区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立区分.Location = New System.Drawing.Point(135, 75)
        Me.gcn献立区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.ClippingValue
        Me.gcn献立区分.MaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.gcn献立区分.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn献立区分.Name = "gcn献立区分"
        Me.gcn献立区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立区分.Size = New System.Drawing.Size(26, 22)
        Me.gcn献立区分.Spin.AllowSpin = False
        Me.gcn献立区分.TabIndex = 38
        Me.gcn献立区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn献立区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn食事区分
        '
        Me.gcn食事区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn食事区分.BackColor = System.Drawing.Color.White
        Me.gcn食事区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead2.SetCaptionText(Me.gcn食事区分, "【食事区分】")
        Me.gcn食事区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn食事区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分.DropDown.AllowDrop = False
        Me.gcn食事区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn食事区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn食事区分.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分.HighlightText = True
        Me.gcn食事区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分.Location = New System.Drawing.Point(135, 27)
        Me.gcn食事区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.ClippingValue
        Me.gcn食事区分.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分.Name = "gcn食事区分"
        Me.gcn食事区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn食事区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分.Size = New System.Drawing.Size(26, 22)
        Me.gcn食事区分.Spin.AllowSpin = False
        Me.gcn食事区分.TabIndex = 36
        Me.gcn食事区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf文字2
        '
        Me.gcf文字2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字2.Location = New System.Drawing.Point(168, 75)
        Me.gcf文字2.Name = "gcf文字2"
        Me.gcf文字2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字2.Size = New System.Drawing.Size(381, 22)
        Me.gcf文字2.TabIndex = 46
        Me.gcf文字2.Text = "0：通常献立　1：選択献立　2：バイキング"
        Me.gcf文字2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcr献立名2
        '
        Me.gcr献立名2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr献立名2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gcr献立名2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr献立名2.Location = New System.Drawing.Point(231, 24)
        Me.gcr献立名2.Name = "gcr献立名2"
        Me.gcr献立名2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr献立名2.Size = New System.Drawing.Size(351, 22)
        Me.gcr献立名2.TabIndex = 45
        Me.gcr献立名2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr献立名2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcr献立名2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcr献立名1
        '
        Me.gcr献立名1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr献立名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gcr献立名1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr献立名1.Location = New System.Drawing.Point(231, 2)
        Me.gcr献立名1.Name = "gcr献立名1"
        Me.gcr献立名1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr献立名1.Size = New System.Drawing.Size(351, 22)
        Me.gcr献立名1.TabIndex = 44
        Me.gcr献立名1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr献立名1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcr献立名1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc食品名
        '
        Me.gcc食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名.ForeColor = System.Drawing.Color.White
        Me.gcc食品名.Location = New System.Drawing.Point(15, 123)
        Me.gcc食品名.Name = "gcc食品名"
        Me.gcc食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名.Size = New System.Drawing.Size(120, 22)
        Me.gcc食品名.TabIndex = 43
        Me.gcc食品名.Text = "【 食品名 】"
        Me.gcc食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象区分.BackColor = System.Drawing.Color.White
        Me.gcn対象区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntHead2.SetCaptionText(Me.gcn対象区分, "【対象区分】")
        Me.gcn対象区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn対象区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.DropDown.AllowDrop = False
        Me.gcn対象区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn対象区分.Fields.SignPrefix.NegativePattern = ""
        Me.gcn対象区分.ForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.HighlightText = True
        Me.gcn対象区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象区分.Location = New System.Drawing.Point(135, 51)
        Me.gcn対象区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.ClippingValue
        Me.gcn対象区分.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象区分.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(26, 22)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 37
        Me.gcn対象区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcr食事区分名
        '
        Me.gcr食事区分名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr食事区分名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gcr食事区分名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr食事区分名.Location = New System.Drawing.Point(163, 27)
        Me.gcr食事区分名.Name = "gcr食事区分名"
        Me.gcr食事区分名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr食事区分名.Size = New System.Drawing.Size(36, 22)
        Me.gcr食事区分名.TabIndex = 34
        Me.gcr食事区分名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr食事区分名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcr食事区分名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'SKYD100F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(889, 688)
        Me.Controls.Add(Me.cntHead2)
        Me.Controls.Add(Me.cntFoot)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntHead1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD100F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gct備考2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct備考1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct連番, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead1.ResumeLayout(False)
        CType(Me.gcn日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntFoot.ResumeLayout(False)
        Me.cntHead2.ResumeLayout(False)
        Me.cntHead2.PerformLayout()
        CType(Me.gcn献立区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ELRENOR700F0
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcMouse1 = New GrapeCity.Win.Components.GcMouse(Me.components)
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn摘要月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc摘要年月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccスケジュールNo = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnスケジュールNo = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc対象コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcbEXCEL表 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb印刷 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbプレビュー = New GrapeCity.Win.Buttons.GcButton()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc処理内容 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gcn摘要月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcnスケジュールNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntHead.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcMouse1
        '
        Me.GcMouse1.TargetForm = Me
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(516, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gcn摘要月
        '
        Me.gcn摘要月.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn摘要月.BackColor = System.Drawing.Color.White
        Me.gcn摘要月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要月.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 2
        Me.gcn摘要月.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn摘要月.DropDown.AllowDrop = False
        Me.gcn摘要月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn摘要月.Fields.IntegerPart.MinDigits = 2
        Me.gcn摘要月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn摘要月.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要月.HighlightText = True
        Me.gcn摘要月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要月.Location = New System.Drawing.Point(294, 38)
        Me.gcn摘要月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn摘要月.Name = "gcn摘要月"
        Me.gcn摘要月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要月, Me.gcn摘要月, Me.gcn摘要月, Me.gcn摘要月}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要月.Size = New System.Drawing.Size(26, 24)
        Me.gcn摘要月.Spin.AllowSpin = False
        Me.gcn摘要月.TabIndex = 8
        Me.gcn摘要月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn摘要年
        '
        Me.gcn摘要年.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn摘要年.BackColor = System.Drawing.Color.White
        Me.gcn摘要年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn摘要年.DropDown.AllowDrop = False
        Me.gcn摘要年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn摘要年.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要年.HighlightText = True
        Me.gcn摘要年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要年.Location = New System.Drawing.Point(229, 38)
        Me.gcn摘要年.Name = "gcn摘要年"
        Me.gcn摘要年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要年, Me.gcn摘要年, Me.gcn摘要年, Me.gcn摘要年}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要年.Size = New System.Drawing.Size(42, 24)
        Me.gcn摘要年.Spin.AllowSpin = False
        Me.gcn摘要年.TabIndex = 6
        Me.gcn摘要年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn摘要年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntBody.Controls.Add(Me.gcn摘要月)
        Me.cntBody.Controls.Add(Me.gcn摘要年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcc摘要年月)
        Me.cntBody.Controls.Add(Me.gccスケジュールNo)
        Me.cntBody.Controls.Add(Me.gcnスケジュールNo)
        Me.cntBody.Controls.Add(Me.gcc対象コード)
        Me.cntBody.Location = New System.Drawing.Point(6, 96)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(503, 69)
        Me.cntBody.TabIndex = 2
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(320, 38)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 9
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(271, 38)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 7
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc摘要年月
        '
        Me.gcc摘要年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc摘要年月.DisabledForeColor = System.Drawing.Color.White
        Me.gcc摘要年月.ForeColor = System.Drawing.Color.White
        Me.gcc摘要年月.Location = New System.Drawing.Point(111, 38)
        Me.gcc摘要年月.Name = "gcc摘要年月"
        Me.gcc摘要年月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc摘要年月.Size = New System.Drawing.Size(93, 24)
        Me.gcc摘要年月.TabIndex = 5
        Me.gcc摘要年月.Text = "摘要年月"
        Me.gcc摘要年月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc摘要年月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccスケジュールNo
        '
        Me.gccスケジュールNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccスケジュールNo.DisabledForeColor = System.Drawing.Color.White
        Me.gccスケジュールNo.ForeColor = System.Drawing.Color.White
        Me.gccスケジュールNo.Location = New System.Drawing.Point(111, 8)
        Me.gccスケジュールNo.Name = "gccスケジュールNo"
        Me.gccスケジュールNo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccスケジュールNo.Size = New System.Drawing.Size(93, 24)
        Me.gccスケジュールNo.TabIndex = 3
        Me.gccスケジュールNo.Text = "ｽｹｼﾞｭｰﾙ№"
        Me.gccスケジュールNo.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccスケジュールNo.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnスケジュールNo
        '
        Me.gcnスケジュールNo.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcnスケジュールNo.BackColor = System.Drawing.Color.White
        Me.gcnスケジュールNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnスケジュールNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnスケジュールNo.DisabledBackColor = System.Drawing.Color.White
        Me.gcnスケジュールNo.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField2.MinDigits = 0
        Me.gcnスケジュールNo.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField2})
        Me.gcnスケジュールNo.DropDown.AllowDrop = False
        Me.gcnスケジュールNo.Fields.DecimalPart.MaxDigits = 0
        Me.gcnスケジュールNo.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnスケジュールNo.Fields.IntegerPart.MaxDigits = 7
        Me.gcnスケジュールNo.ForeColor = System.Drawing.Color.Black
        Me.gcnスケジュールNo.HighlightText = True
        Me.gcnスケジュールNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnスケジュールNo.Location = New System.Drawing.Point(229, 8)
        Me.gcnスケジュールNo.Name = "gcnスケジュールNo"
        Me.gcnスケジュールNo.NegativeColor = System.Drawing.Color.Black
        Me.gcnスケジュールNo.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnスケジュールNo.Size = New System.Drawing.Size(81, 24)
        Me.gcnスケジュールNo.Spin.AllowSpin = False
        Me.gcnスケジュールNo.TabIndex = 4
        Me.gcnスケジュールNo.Value = New Decimal(New Integer() {1234567, 0, 0, 0})
        Me.gcnスケジュールNo.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc対象コード
        '
        Me.gcc対象コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象コード.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象コード.ForeColor = System.Drawing.Color.White
        Me.gcc対象コード.Location = New System.Drawing.Point(7, 7)
        Me.gcc対象コード.Name = "gcc対象コード"
        Me.gcc対象コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象コード.Size = New System.Drawing.Size(101, 24)
        Me.gcc対象コード.TabIndex = 0
        Me.gcc対象コード.Text = "【入力範囲】"
        Me.gcc対象コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc対象コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(320, 99)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(104, 27)
        Me.gcb終了.TabIndex = 5
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(208, 99)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(104, 27)
        Me.gcb取消.TabIndex = 4
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(6, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(101, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcbEXCEL表
        '
        Me.gcbEXCEL表.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbEXCEL表.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbEXCEL表.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbEXCEL表.Location = New System.Drawing.Point(96, 69)
        Me.gcbEXCEL表.Name = "gcbEXCEL表"
        Me.gcbEXCEL表.PreventMultipleClick = True
        Me.gcbEXCEL表.Size = New System.Drawing.Size(104, 27)
        Me.gcbEXCEL表.TabIndex = 1
        Me.gcbEXCEL表.Text = "Excel(F3)"
        Me.gcbEXCEL表.UseVisualStyleBackColor = False
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntButtons.Controls.Add(Me.gcb印刷)
        Me.cntButtons.Controls.Add(Me.gcbプレビュー)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcbEXCEL表)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 171)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(503, 135)
        Me.cntButtons.TabIndex = 3
        '
        'gcb印刷
        '
        Me.gcb印刷.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb印刷.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb印刷.Location = New System.Drawing.Point(320, 69)
        Me.gcb印刷.Name = "gcb印刷"
        Me.gcb印刷.PreventMultipleClick = True
        Me.gcb印刷.Size = New System.Drawing.Size(104, 27)
        Me.gcb印刷.TabIndex = 3
        Me.gcb印刷.Text = "印刷(F5)"
        Me.gcb印刷.UseVisualStyleBackColor = False
        '
        'gcbプレビュー
        '
        Me.gcbプレビュー.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbプレビュー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbプレビュー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbプレビュー.Location = New System.Drawing.Point(208, 69)
        Me.gcbプレビュー.Name = "gcbプレビュー"
        Me.gcbプレビュー.PreventMultipleClick = True
        Me.gcbプレビュー.Size = New System.Drawing.Size(104, 27)
        Me.gcbプレビュー.TabIndex = 2
        Me.gcbプレビュー.Text = "ﾌﾟﾚﾋﾞｭｰ(F4)"
        Me.gcbプレビュー.UseVisualStyleBackColor = False
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(129, 31)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(360, 1)
        Me.linライン1.TabIndex = 3
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(129, 55)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(360, 1)
        Me.linライン2.TabIndex = 28
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(129, 32)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(360, 24)
        Me.gcf操作案内2.TabIndex = 2
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(129, 8)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(360, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntHead
        '
        Me.cntHead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntHead.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Normal)
        Me.cntHead.Controls.Add(Me.GcLabel1)
        Me.cntHead.Controls.Add(Me.GcLabel3)
        Me.cntHead.Controls.Add(Me.gcf処理内容2)
        Me.cntHead.Controls.Add(Me.gcf処理内容1)
        Me.cntHead.Controls.Add(Me.gcc処理内容)
        Me.cntHead.Location = New System.Drawing.Point(6, 27)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(503, 65)
        Me.cntHead.TabIndex = 1
        '
        'GcLabel1
        '
        Me.GcLabel1.BackColor = System.Drawing.Color.Black
        Me.GcLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel1.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel1.Location = New System.Drawing.Point(129, 31)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel1.Size = New System.Drawing.Size(360, 1)
        Me.GcLabel1.TabIndex = 3
        Me.GcLabel1.Text = "～"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel3
        '
        Me.GcLabel3.BackColor = System.Drawing.Color.Black
        Me.GcLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel3.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel3.Location = New System.Drawing.Point(129, 55)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel3.Size = New System.Drawing.Size(360, 1)
        Me.GcLabel3.TabIndex = 28
        Me.GcLabel3.Text = "～"
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容2
        '
        Me.gcf処理内容2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容2.Location = New System.Drawing.Point(129, 32)
        Me.gcf処理内容2.Name = "gcf処理内容2"
        Me.gcf処理内容2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容2.Size = New System.Drawing.Size(360, 24)
        Me.gcf処理内容2.TabIndex = 2
        Me.gcf処理内容2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理内容2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容1
        '
        Me.gcf処理内容1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容1.Location = New System.Drawing.Point(129, 8)
        Me.gcf処理内容1.Name = "gcf処理内容1"
        Me.gcf処理内容1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容1.Size = New System.Drawing.Size(360, 24)
        Me.gcf処理内容1.TabIndex = 1
        Me.gcf処理内容1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理内容1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc処理内容
        '
        Me.gcc処理内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理内容.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理内容.ForeColor = System.Drawing.Color.White
        Me.gcc処理内容.Location = New System.Drawing.Point(6, 6)
        Me.gcc処理内容.Name = "gcc処理内容"
        Me.gcc処理内容.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理内容.Size = New System.Drawing.Size(101, 24)
        Me.gcc処理内容.TabIndex = 0
        Me.gcc処理内容.Text = "【処理内容】"
        Me.gcc処理内容.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc処理内容.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'ELRENOR700F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(516, 310)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "ELRENOR700F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.gcn摘要月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcnスケジュールNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbEXCEL表 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc対象コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn摘要月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn摘要年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc摘要年月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccスケジュールNo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnスケジュールNo As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbプレビュー As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb印刷 As GrapeCity.Win.Buttons.GcButton

End Class

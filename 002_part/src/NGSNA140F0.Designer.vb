<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NGSNA140F0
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
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcMouse1 = New GrapeCity.Win.Components.GcMouse(Me.components)
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn摘要年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb前表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbよてい表作表 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt文字 = New System.Windows.Forms.Panel()
        Me.gcc漢字 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccひらがな = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cnt料理名 = New System.Windows.Forms.Panel()
        Me.gcc通常 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc配布用料理名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc文字 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc料理名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf学校名称 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc学校名称 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc学校コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc摘要年月 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gcn摘要年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cnt文字.SuspendLayout()
        Me.cnt料理名.SuspendLayout()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(585, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gcn摘要年
        '
        Me.gcn摘要年.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn摘要年.BackColor = System.Drawing.Color.White
        Me.gcn摘要年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要年.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {0}
        NumberIntegerPartDisplayField1.MinDigits = 0
        Me.gcn摘要年.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField1})
        Me.gcn摘要年.DropDown.AllowDrop = False
        Me.gcn摘要年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要年.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn摘要年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn摘要年.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要年.HighlightText = True
        Me.gcn摘要年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要年.Location = New System.Drawing.Point(107, 12)
        Me.gcn摘要年.Name = "gcn摘要年"
        Me.gcn摘要年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)}, New Object() {Me.gcn摘要年, Me.gcn摘要年, Me.gcn摘要年, Me.gcn摘要年}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要年.Size = New System.Drawing.Size(42, 24)
        Me.gcn摘要年.Spin.AllowSpin = False
        Me.gcn摘要年.TabIndex = 1
        Me.gcn摘要年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn摘要年.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn摘要月
        '
        Me.gcn摘要月.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn摘要月.BackColor = System.Drawing.Color.White
        Me.gcn摘要月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要月.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {0}
        NumberIntegerPartDisplayField2.MinDigits = 0
        Me.gcn摘要月.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField2, NumberIntegerPartDisplayField2})
        Me.gcn摘要月.DropDown.AllowDrop = False
        Me.gcn摘要月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要月.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn摘要月.Fields.IntegerPart.MaxDigits = 9
        Me.gcn摘要月.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要月.HighlightText = True
        Me.gcn摘要月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要月.Location = New System.Drawing.Point(172, 12)
        Me.gcn摘要月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn摘要月.Name = "gcn摘要月"
        Me.gcn摘要月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)}, New Object() {Me.gcn摘要月, Me.gcn摘要月, Me.gcn摘要月, Me.gcn摘要月}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要月.Size = New System.Drawing.Size(26, 24)
        Me.gcn摘要月.Spin.AllowSpin = False
        Me.gcn摘要月.TabIndex = 3
        Me.gcn摘要月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要月.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn学校コード.BackColor = System.Drawing.Color.White
        Me.gcn学校コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn学校コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コード.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {0}
        NumberIntegerPartDisplayField3.MinDigits = 6
        Me.gcn学校コード.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField3})
        Me.gcn学校コード.DropDown.AllowDrop = False
        Me.gcn学校コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コード.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn学校コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn学校コード.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コード.HighlightText = True
        Me.gcn学校コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コード.Location = New System.Drawing.Point(107, 42)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn学校コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton) Or System.Windows.Forms.Keys.Back) Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)}, New Object() {Me.gcn学校コード, Me.gcn学校コード, Me.gcn学校コード, Me.gcn学校コード}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(69, 24)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 6
        Me.gcn学校コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コード.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(453, 70)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(107, 27)
        Me.gcb終了.TabIndex = 7
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb次表示
        '
        Me.gcb次表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb次表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示.Location = New System.Drawing.Point(9, 70)
        Me.gcb次表示.Name = "gcb次表示"
        Me.gcb次表示.PreventMultipleClick = True
        Me.gcb次表示.Size = New System.Drawing.Size(107, 27)
        Me.gcb次表示.TabIndex = 3
        Me.gcb次表示.Text = "次表示(F1)"
        Me.gcb次表示.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(342, 70)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(107, 27)
        Me.gcb取消.TabIndex = 6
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
        Me.gcc操作案内.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc操作案内.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcb前表示
        '
        Me.gcb前表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb前表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示.Location = New System.Drawing.Point(120, 70)
        Me.gcb前表示.Name = "gcb前表示"
        Me.gcb前表示.PreventMultipleClick = True
        Me.gcb前表示.Size = New System.Drawing.Size(107, 27)
        Me.gcb前表示.TabIndex = 4
        Me.gcb前表示.Text = "前表示(F2)"
        Me.gcb前表示.UseVisualStyleBackColor = False
        '
        'gcbよてい表作表
        '
        Me.gcbよてい表作表.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbよてい表作表.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbよてい表作表.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbよてい表作表.Location = New System.Drawing.Point(231, 70)
        Me.gcbよてい表作表.Name = "gcbよてい表作表"
        Me.gcbよてい表作表.PreventMultipleClick = True
        Me.gcbよてい表作表.Size = New System.Drawing.Size(107, 27)
        Me.gcbよてい表作表.TabIndex = 5
        Me.gcbよてい表作表.Text = "Excel(F3)"
        Me.gcbよてい表作表.UseVisualStyleBackColor = False
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), CType(1, GrapeCity.Win.Common.TextHAlign), CType(2, GrapeCity.Win.Common.TextVAlign), CType(0, GrapeCity.Win.Common.TextEffect), CType(0, GrapeCity.Win.Containers.CaptionOrientation), CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcbよてい表作表)
        Me.cntButtons.Controls.Add(Me.gcb前表示)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb次表示)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 205)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(572, 109)
        Me.cntButtons.TabIndex = 2
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(111, 31)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(452, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.linライン1.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(111, 55)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(452, 1)
        Me.linライン2.TabIndex = 3
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.linライン2.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(111, 32)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(452, 24)
        Me.gcf操作案内2.TabIndex = 2
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx" & _
    "8xxxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf操作案内2.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(111, 8)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(452, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx" & _
    "8xxxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf操作案内1.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(149, 12)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 2
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf年.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(198, 12)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 4
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf月.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'cnt文字
        '
        Me.cnt文字.Controls.Add(Me.gcc漢字)
        Me.cnt文字.Controls.Add(Me.gccひらがな)
        Me.cnt文字.Location = New System.Drawing.Point(194, 131)
        Me.cnt文字.Name = "cnt文字"
        Me.cnt文字.Size = New System.Drawing.Size(200, 25)
        Me.cnt文字.TabIndex = 15
        '
        'gcc漢字
        '
        Me.gcc漢字.AutoSize = True
        Me.gcc漢字.Location = New System.Drawing.Point(6, 4)
        Me.gcc漢字.Name = "gcc漢字"
        Me.gcc漢字.Size = New System.Drawing.Size(62, 19)
        Me.gcc漢字.TabIndex = 0
        Me.gcc漢字.TabStop = True
        Me.gcc漢字.Text = "漢字"
        Me.gcc漢字.UseVisualStyleBackColor = True
        '
        'gccひらがな
        '
        Me.gccひらがな.AutoSize = True
        Me.gccひらがな.Location = New System.Drawing.Point(69, 4)
        Me.gccひらがな.Name = "gccひらがな"
        Me.gccひらがな.Size = New System.Drawing.Size(94, 19)
        Me.gccひらがな.TabIndex = 1
        Me.gccひらがな.TabStop = True
        Me.gccひらがな.Text = "ひらがな"
        Me.gccひらがな.UseVisualStyleBackColor = True
        '
        'cnt料理名
        '
        Me.cnt料理名.Controls.Add(Me.gcc通常)
        Me.cnt料理名.Controls.Add(Me.gcc配布用料理名)
        Me.cnt料理名.Location = New System.Drawing.Point(194, 101)
        Me.cnt料理名.Name = "cnt料理名"
        Me.cnt料理名.Size = New System.Drawing.Size(203, 25)
        Me.cnt料理名.TabIndex = 13
        '
        'gcc通常
        '
        Me.gcc通常.AutoSize = True
        Me.gcc通常.Location = New System.Drawing.Point(6, 3)
        Me.gcc通常.Name = "gcc通常"
        Me.gcc通常.Size = New System.Drawing.Size(62, 19)
        Me.gcc通常.TabIndex = 0
        Me.gcc通常.TabStop = True
        Me.gcc通常.Text = "通常"
        Me.gcc通常.UseVisualStyleBackColor = True
        '
        'gcc配布用料理名
        '
        Me.gcc配布用料理名.AutoSize = True
        Me.gcc配布用料理名.Location = New System.Drawing.Point(69, 3)
        Me.gcc配布用料理名.Name = "gcc配布用料理名"
        Me.gcc配布用料理名.Size = New System.Drawing.Size(126, 19)
        Me.gcc配布用料理名.TabIndex = 1
        Me.gcc配布用料理名.TabStop = True
        Me.gcc配布用料理名.Text = "配布用料理名"
        Me.gcc配布用料理名.UseVisualStyleBackColor = True
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), CType(1, GrapeCity.Win.Common.TextHAlign), CType(2, GrapeCity.Win.Common.TextVAlign), CType(0, GrapeCity.Win.Common.TextEffect), CType(0, GrapeCity.Win.Containers.CaptionOrientation), CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cntBody.Controls.Add(Me.gcc文字)
        Me.cntBody.Controls.Add(Me.gcc料理名)
        Me.cntBody.Controls.Add(Me.gcf対象名)
        Me.cntBody.Controls.Add(Me.gcc対象区分)
        Me.cntBody.Controls.Add(Me.gcn対象区分)
        Me.cntBody.Controls.Add(Me.gcf学校名称)
        Me.cntBody.Controls.Add(Me.gcc学校名称)
        Me.cntBody.Controls.Add(Me.gcn学校コード)
        Me.cntBody.Controls.Add(Me.gcc学校コード)
        Me.cntBody.Controls.Add(Me.gcc摘要年月)
        Me.cntBody.Controls.Add(Me.cnt料理名)
        Me.cntBody.Controls.Add(Me.cnt文字)
        Me.cntBody.Controls.Add(Me.gcn摘要月)
        Me.cntBody.Controls.Add(Me.gcn摘要年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Location = New System.Drawing.Point(6, 27)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(572, 168)
        Me.cntBody.TabIndex = 1
        '
        'gcc文字
        '
        Me.gcc文字.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc文字.DisabledForeColor = System.Drawing.Color.White
        Me.gcc文字.ForeColor = System.Drawing.Color.White
        Me.gcc文字.Location = New System.Drawing.Point(6, 132)
        Me.gcc文字.Name = "gcc文字"
        Me.gcc文字.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc文字.Size = New System.Drawing.Size(188, 24)
        Me.gcc文字.TabIndex = 14
        Me.gcc文字.Text = "【食品名の表示】"
        Me.gcc文字.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc文字.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcc料理名
        '
        Me.gcc料理名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc料理名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc料理名.ForeColor = System.Drawing.Color.White
        Me.gcc料理名.Location = New System.Drawing.Point(6, 102)
        Me.gcc料理名.Name = "gcc料理名"
        Me.gcc料理名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc料理名.Size = New System.Drawing.Size(188, 24)
        Me.gcc料理名.TabIndex = 12
        Me.gcc料理名.Text = "【料理名の表示】"
        Me.gcc料理名.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc料理名.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf対象名
        '
        Me.gcf対象名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象名.Location = New System.Drawing.Point(142, 72)
        Me.gcf対象名.Name = "gcf対象名"
        Me.gcf対象名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象名.Size = New System.Drawing.Size(195, 24)
        Me.gcf対象名.TabIndex = 11
        Me.gcf対象名.Text = "1幼児 2児童 3生徒 4成人"
        Me.gcf対象名.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf対象名.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcc対象区分
        '
        Me.gcc対象区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象区分.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象区分.ForeColor = System.Drawing.Color.White
        Me.gcc対象区分.Location = New System.Drawing.Point(6, 72)
        Me.gcc対象区分.Name = "gcc対象区分"
        Me.gcc対象区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象区分.Size = New System.Drawing.Size(101, 24)
        Me.gcc対象区分.TabIndex = 9
        Me.gcc対象区分.Text = "【対象区分】"
        Me.gcc対象区分.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc対象区分.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn対象区分.BackColor = System.Drawing.Color.White
        Me.gcn対象区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.DropDown.AllowDrop = False
        Me.gcn対象区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象区分.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn対象区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn対象区分.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象区分.ForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.HighlightText = True
        Me.gcn対象区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象区分.Location = New System.Drawing.Point(107, 72)
        Me.gcn対象区分.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象区分.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(30, 24)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 10
        Me.gcn対象区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcf学校名称
        '
        Me.gcf学校名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf学校名称.Location = New System.Drawing.Point(278, 42)
        Me.gcf学校名称.Name = "gcf学校名称"
        Me.gcf学校名称.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf学校名称.Size = New System.Drawing.Size(207, 24)
        Me.gcf学校名称.TabIndex = 8
        Me.gcf学校名称.Text = "XXXXXXXXXXXXX"
        Me.gcf学校名称.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf学校名称.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcc学校名称
        '
        Me.gcc学校名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc学校名称.DisabledForeColor = System.Drawing.Color.White
        Me.gcc学校名称.ForeColor = System.Drawing.Color.White
        Me.gcc学校名称.Location = New System.Drawing.Point(177, 42)
        Me.gcc学校名称.Name = "gcc学校名称"
        Me.gcc学校名称.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc学校名称.Size = New System.Drawing.Size(101, 24)
        Me.gcc学校名称.TabIndex = 7
        Me.gcc学校名称.Text = "【学校名称】"
        Me.gcc学校名称.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc学校名称.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcc学校コード
        '
        Me.gcc学校コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc学校コード.DisabledForeColor = System.Drawing.Color.White
        Me.gcc学校コード.ForeColor = System.Drawing.Color.White
        Me.gcc学校コード.Location = New System.Drawing.Point(6, 42)
        Me.gcc学校コード.Name = "gcc学校コード"
        Me.gcc学校コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc学校コード.Size = New System.Drawing.Size(101, 24)
        Me.gcc学校コード.TabIndex = 5
        Me.gcc学校コード.Text = "【学校ｺｰﾄﾞ】"
        Me.gcc学校コード.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc学校コード.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcc摘要年月
        '
        Me.gcc摘要年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc摘要年月.DisabledForeColor = System.Drawing.Color.White
        Me.gcc摘要年月.ForeColor = System.Drawing.Color.White
        Me.gcc摘要年月.Location = New System.Drawing.Point(6, 12)
        Me.gcc摘要年月.Name = "gcc摘要年月"
        Me.gcc摘要年月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc摘要年月.Size = New System.Drawing.Size(101, 24)
        Me.gcc摘要年月.TabIndex = 0
        Me.gcc摘要年月.Text = "【摘要年月】"
        Me.gcc摘要年月.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc摘要年月.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'NGSNA140F0
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(585, 324)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "NGSNA140F0"
        Me.Text = "帳票範囲指定"
        CType(Me.gcn摘要年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cnt文字.ResumeLayout(False)
        Me.cnt文字.PerformLayout()
        Me.cnt料理名.ResumeLayout(False)
        Me.cnt料理名.PerformLayout()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbよてい表作表 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb前表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb次表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cnt料理名 As System.Windows.Forms.Panel
    Friend WithEvents gcc通常 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc配布用料理名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents cnt文字 As System.Windows.Forms.Panel
    Friend WithEvents gcc漢字 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccひらがな As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcn摘要月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn摘要年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc文字 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc料理名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf学校名称 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc学校名称 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc学校コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc摘要年月 As GrapeCity.Win.Buttons.GcLabel

End Class

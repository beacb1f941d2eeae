Partial Class LANBENOF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim NumberIntegerPartDisplayField_3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberIntegerPartDisplayField_6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberIntegerPartDisplayField_4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberIntegerPartDisplayField_5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField_3 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField_1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField_2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField_2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Me.GcMouse1 = New GrapeCity.Win.Components.GcMouse(Me.components)
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn摘要日日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要日月FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要日年FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要日日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要日月TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn摘要日年TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gct印刷学校名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct印刷ｾﾝﾀｰ名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcn印刷範囲日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn印刷範囲日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gct対象1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct対象2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct対象4 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct対象3 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct対象0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct対象5 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcn予定数量0_0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量0_1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量0_3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量0_2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量0_5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量0_4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量1_5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量1_4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量1_3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量1_2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量1_1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量1_0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量3_5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量3_4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量3_3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量3_2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量3_1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量3_0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量2_5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量2_4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量2_3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量2_2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量2_1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量2_0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量5_5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量5_4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量5_3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量5_2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量5_1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量5_0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量4_5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量4_4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量4_3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量4_2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量4_1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn予定数量4_0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象数0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象数1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象数3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象数2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象数5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象数4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn教員数5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn教員数4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn教員数3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn教員数2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn教員数1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn教員数0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食数計0 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食数計1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食数計3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食数計2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食数計5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食数計4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcTextBox2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcn合計対象数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn合計教員数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn合計食数計 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntBody1 = New GrapeCity.Win.Containers.GcContainer
        Me.GcLabel2 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcn連番TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn連番FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf文字8 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字7 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcc印刷ｾﾝﾀｰ名 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcc印刷学校名 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcc連番 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcc印刷範囲 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字6 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字5 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字4 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcc摘要範囲 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字3 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字2 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf文字1 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcnスケジュールNo = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc試案コード = New GrapeCity.Win.Buttons.GcLabel
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcbEXCEL表 = New GrapeCity.Win.Buttons.GcButton
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer
        Me.gcb印刷 = New GrapeCity.Win.Buttons.GcButton
        Me.gcbプレビュー = New GrapeCity.Win.Buttons.GcButton
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel
        Me.GcLabel3 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf処理内容2 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcf処理内容1 = New GrapeCity.Win.Buttons.GcLabel
        Me.gcc処理内容 = New GrapeCity.Win.Buttons.GcLabel
        Me.cntBody2 = New GrapeCity.Win.Containers.GcContainer
        Me.gccHead5 = New GrapeCity.Win.Buttons.GcLabel
        Me.gccHead4 = New GrapeCity.Win.Buttons.GcLabel
        Me.gccHead3 = New GrapeCity.Win.Buttons.GcLabel
        Me.gccHead2 = New GrapeCity.Win.Buttons.GcLabel
        Me.gccHead1 = New GrapeCity.Win.Buttons.GcLabel
        CType(Me.gcn摘要日日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要日月FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要日年FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要日日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要日月TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn摘要日年TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct印刷学校名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct印刷ｾﾝﾀｰ名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷範囲日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷範囲日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct対象1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct対象2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct対象4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct対象3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct対象0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct対象5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量3_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量3_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量5_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量5_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量5_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量5_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量5_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量4_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量4_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量4_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn予定数量4_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象数0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象数3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象数5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象数4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn教員数5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn教員数4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn教員数3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn教員数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn教員数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn教員数0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食数計0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食数計1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食数計3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食数計2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食数計5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食数計4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn合計対象数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn合計教員数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn合計食数計, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody1.SuspendLayout()
        CType(Me.gcn連番TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn連番FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnスケジュールNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntHead.SuspendLayout()
        Me.cntBody2.SuspendLayout()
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(691, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gcn摘要日日FR
        '
        Me.gcn摘要日日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn摘要日日FR.BackColor = System.Drawing.Color.White
        Me.gcn摘要日日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要日日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要日日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要日日FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField_3.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField_3.MinDigits = 2
        Me.gcn摘要日日FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField_3})
        Me.gcn摘要日日FR.DropDown.AllowDrop = False
        Me.gcn摘要日日FR.Enabled = False
        Me.gcn摘要日日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要日日FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要日日FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn摘要日日FR.Fields.IntegerPart.MinDigits = 2
        Me.gcn摘要日日FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn摘要日日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要日日FR.HighlightText = True
        Me.gcn摘要日日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要日日FR.Location = New System.Drawing.Point(238, 34)
        Me.gcn摘要日日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn摘要日日FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn摘要日日FR.Name = "gcn摘要日日FR"
        Me.gcn摘要日日FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn摘要日日FR.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要日日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要日日FR, Me.gcn摘要日日FR, Me.gcn摘要日日FR, Me.gcn摘要日日FR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要日日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要日日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn摘要日日FR.Spin.AllowSpin = False
        Me.gcn摘要日日FR.TabIndex = 7
        Me.gcn摘要日日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn摘要日日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn摘要日月FR
        '
        Me.gcn摘要日月FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn摘要日月FR.BackColor = System.Drawing.Color.White
        Me.gcn摘要日月FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要日月FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要日月FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要日月FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField_6.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField_6.MinDigits = 2
        Me.gcn摘要日月FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField_6})
        Me.gcn摘要日月FR.DropDown.AllowDrop = False
        Me.gcn摘要日月FR.Enabled = False
        Me.gcn摘要日月FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要日月FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要日月FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn摘要日月FR.Fields.IntegerPart.MinDigits = 2
        Me.gcn摘要日月FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn摘要日月FR.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要日月FR.HighlightText = True
        Me.gcn摘要日月FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要日月FR.Location = New System.Drawing.Point(188, 34)
        Me.gcn摘要日月FR.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要日月FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn摘要日月FR.Name = "gcn摘要日月FR"
        Me.gcn摘要日月FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn摘要日月FR.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要日月FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要日月FR, Me.gcn摘要日月FR, Me.gcn摘要日月FR, Me.gcn摘要日月FR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要日月FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要日月FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn摘要日月FR.Spin.AllowSpin = False
        Me.gcn摘要日月FR.TabIndex = 5
        Me.gcn摘要日月FR.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要日月FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn摘要日年FR
        '
        Me.gcn摘要日年FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn摘要日年FR.BackColor = System.Drawing.Color.White
        Me.gcn摘要日年FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要日年FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要日年FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要日年FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn摘要日年FR.DropDown.AllowDrop = False
        Me.gcn摘要日年FR.Enabled = False
        Me.gcn摘要日年FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要日年FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要日年FR.Fields.IntegerPart.MaxDigits = 4
        Me.gcn摘要日年FR.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要日年FR.HighlightText = True
        Me.gcn摘要日年FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要日年FR.Location = New System.Drawing.Point(123, 34)
        Me.gcn摘要日年FR.Name = "gcn摘要日年FR"
        Me.gcn摘要日年FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn摘要日年FR.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要日年FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要日年FR, Me.gcn摘要日年FR, Me.gcn摘要日年FR, Me.gcn摘要日年FR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要日年FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要日年FR.Size = New System.Drawing.Size(42, 24)
        Me.gcn摘要日年FR.Spin.AllowSpin = False
        Me.gcn摘要日年FR.TabIndex = 3
        Me.gcn摘要日年FR.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn摘要日年FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn摘要日日TO
        '
        Me.gcn摘要日日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn摘要日日TO.BackColor = System.Drawing.Color.White
        Me.gcn摘要日日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要日日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要日日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要日日TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField_4.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField_4.MinDigits = 2
        Me.gcn摘要日日TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField_4})
        Me.gcn摘要日日TO.DropDown.AllowDrop = False
        Me.gcn摘要日日TO.Enabled = False
        Me.gcn摘要日日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要日日TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要日日TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn摘要日日TO.Fields.IntegerPart.MinDigits = 2
        Me.gcn摘要日日TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn摘要日日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要日日TO.HighlightText = True
        Me.gcn摘要日日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要日日TO.Location = New System.Drawing.Point(238, 61)
        Me.gcn摘要日日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn摘要日日TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn摘要日日TO.Name = "gcn摘要日日TO"
        Me.gcn摘要日日TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn摘要日日TO.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要日日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要日日TO, Me.gcn摘要日日TO, Me.gcn摘要日日TO, Me.gcn摘要日日TO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要日日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要日日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn摘要日日TO.Spin.AllowSpin = False
        Me.gcn摘要日日TO.TabIndex = 13
        Me.gcn摘要日日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn摘要日日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn摘要日月TO
        '
        Me.gcn摘要日月TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn摘要日月TO.BackColor = System.Drawing.Color.White
        Me.gcn摘要日月TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要日月TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要日月TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要日月TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField_5.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField_5.MinDigits = 2
        Me.gcn摘要日月TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField_5})
        Me.gcn摘要日月TO.DropDown.AllowDrop = False
        Me.gcn摘要日月TO.Enabled = False
        Me.gcn摘要日月TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要日月TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要日月TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn摘要日月TO.Fields.IntegerPart.MinDigits = 2
        Me.gcn摘要日月TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn摘要日月TO.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要日月TO.HighlightText = True
        Me.gcn摘要日月TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要日月TO.Location = New System.Drawing.Point(188, 61)
        Me.gcn摘要日月TO.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要日月TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn摘要日月TO.Name = "gcn摘要日月TO"
        Me.gcn摘要日月TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn摘要日月TO.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要日月TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要日月TO, Me.gcn摘要日月TO, Me.gcn摘要日月TO, Me.gcn摘要日月TO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要日月TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要日月TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn摘要日月TO.Spin.AllowSpin = False
        Me.gcn摘要日月TO.TabIndex = 11
        Me.gcn摘要日月TO.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn摘要日月TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn摘要日年TO
        '
        Me.gcn摘要日年TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn摘要日年TO.BackColor = System.Drawing.Color.White
        Me.gcn摘要日年TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn摘要日年TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn摘要日年TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn摘要日年TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn摘要日年TO.DropDown.AllowDrop = False
        Me.gcn摘要日年TO.Enabled = False
        Me.gcn摘要日年TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn摘要日年TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn摘要日年TO.Fields.IntegerPart.MaxDigits = 4
        Me.gcn摘要日年TO.ForeColor = System.Drawing.Color.Black
        Me.gcn摘要日年TO.HighlightText = True
        Me.gcn摘要日年TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn摘要日年TO.Location = New System.Drawing.Point(123, 61)
        Me.gcn摘要日年TO.Name = "gcn摘要日年TO"
        Me.gcn摘要日年TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn摘要日年TO.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.gcn摘要日年TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn摘要日年TO, Me.gcn摘要日年TO, Me.gcn摘要日年TO, Me.gcn摘要日年TO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn摘要日年TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn摘要日年TO.Size = New System.Drawing.Size(42, 24)
        Me.gcn摘要日年TO.Spin.AllowSpin = False
        Me.gcn摘要日年TO.TabIndex = 9
        Me.gcn摘要日年TO.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn摘要日年TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct印刷学校名
        '
        Me.gct印刷学校名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct印刷学校名.BackColor = System.Drawing.Color.White
        Me.gct印刷学校名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct印刷学校名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct印刷学校名.DisabledBackColor = System.Drawing.Color.White
        Me.gct印刷学校名.DisabledForeColor = System.Drawing.Color.Black
        Me.gct印刷学校名.DropDown.AllowDrop = False
        Me.gct印刷学校名.HighlightText = True
        Me.gct印刷学校名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct印刷学校名.Location = New System.Drawing.Point(426, 61)
        Me.gct印刷学校名.MaxLength = 40
        Me.gct印刷学校名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct印刷学校名.Name = "gct印刷学校名"
        Me.GcShortcut1.SetShortcuts(Me.gct印刷学校名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct印刷学校名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct印刷学校名.Size = New System.Drawing.Size(246, 24)
        Me.gct印刷学校名.TabIndex = 25
        Me.gct印刷学校名.Text = "----*----1----*----2----*----3----*----4"
        Me.gct印刷学校名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct印刷ｾﾝﾀｰ名
        '
        Me.gct印刷ｾﾝﾀｰ名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct印刷ｾﾝﾀｰ名.BackColor = System.Drawing.Color.White
        Me.gct印刷ｾﾝﾀｰ名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct印刷ｾﾝﾀｰ名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct印刷ｾﾝﾀｰ名.DisabledBackColor = System.Drawing.Color.White
        Me.gct印刷ｾﾝﾀｰ名.DisabledForeColor = System.Drawing.Color.Black
        Me.gct印刷ｾﾝﾀｰ名.DropDown.AllowDrop = False
        Me.gct印刷ｾﾝﾀｰ名.HighlightText = True
        Me.gct印刷ｾﾝﾀｰ名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct印刷ｾﾝﾀｰ名.Location = New System.Drawing.Point(426, 88)
        Me.gct印刷ｾﾝﾀｰ名.MaxLength = 40
        Me.gct印刷ｾﾝﾀｰ名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct印刷ｾﾝﾀｰ名.Name = "gct印刷ｾﾝﾀｰ名"
        Me.GcShortcut1.SetShortcuts(Me.gct印刷ｾﾝﾀｰ名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct印刷ｾﾝﾀｰ名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct印刷ｾﾝﾀｰ名.Size = New System.Drawing.Size(246, 24)
        Me.gct印刷ｾﾝﾀｰ名.TabIndex = 27
        Me.gct印刷ｾﾝﾀｰ名.Text = "----*----1----*----2----*----3----*----4"
        Me.gct印刷ｾﾝﾀｰ名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcn印刷範囲日TO
        '
        Me.gcn印刷範囲日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷範囲日TO.BackColor = System.Drawing.Color.White
        Me.gcn印刷範囲日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷範囲日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn印刷範囲日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷範囲日TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField_1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField_1.MinDigits = 0
        Me.gcn印刷範囲日TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField_3, NumberIntegerPartDisplayField_1})
        Me.gcn印刷範囲日TO.DropDown.AllowDrop = False
        Me.gcn印刷範囲日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷範囲日TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷範囲日TO.Fields.IntegerPart.MaxDigits = 9
        Me.gcn印刷範囲日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲日TO.HighlightText = True
        Me.gcn印刷範囲日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷範囲日TO.Location = New System.Drawing.Point(492, 7)
        Me.gcn印刷範囲日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn印刷範囲日TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn印刷範囲日TO.Name = "gcn印刷範囲日TO"
        Me.gcn印刷範囲日TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn印刷範囲日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn印刷範囲日TO, Me.gcn印刷範囲日TO, Me.gcn印刷範囲日TO, Me.gcn印刷範囲日TO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn印刷範囲日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷範囲日TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn印刷範囲日TO.Spin.AllowSpin = False
        Me.gcn印刷範囲日TO.TabIndex = 18
        Me.gcn印刷範囲日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn印刷範囲日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn印刷範囲日FR
        '
        Me.gcn印刷範囲日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷範囲日FR.BackColor = System.Drawing.Color.White
        Me.gcn印刷範囲日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷範囲日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn印刷範囲日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷範囲日FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField_2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField_2.MinDigits = 0
        Me.gcn印刷範囲日FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField_2, NumberIntegerPartDisplayField_2})
        Me.gcn印刷範囲日FR.DropDown.AllowDrop = False
        Me.gcn印刷範囲日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷範囲日FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷範囲日FR.Fields.IntegerPart.MaxDigits = 9
        Me.gcn印刷範囲日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷範囲日FR.HighlightText = True
        Me.gcn印刷範囲日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷範囲日FR.Location = New System.Drawing.Point(425, 7)
        Me.gcn印刷範囲日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn印刷範囲日FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn印刷範囲日FR.Name = "gcn印刷範囲日FR"
        Me.gcn印刷範囲日FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn印刷範囲日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn印刷範囲日FR, Me.gcn印刷範囲日FR, Me.gcn印刷範囲日FR, Me.gcn印刷範囲日FR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn印刷範囲日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷範囲日FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn印刷範囲日FR.Spin.AllowSpin = False
        Me.gcn印刷範囲日FR.TabIndex = 16
        Me.gcn印刷範囲日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn印刷範囲日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct対象1
        '
        Me.gct対象1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct対象1.BackColor = System.Drawing.Color.White
        Me.gct対象1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct対象1.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gct対象1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gct対象1.DisabledForeColor = System.Drawing.Color.White
        Me.gct対象1.DropDown.AllowDrop = False
        Me.gct対象1.Enabled = False
        Me.gct対象1.HighlightText = True
        Me.gct対象1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct対象1.Location = New System.Drawing.Point(1, 51)
        Me.gct対象1.MaxLength = 40
        Me.gct対象1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct対象1.Name = "gct対象1"
        Me.GcShortcut1.SetShortcuts(Me.gct対象1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct対象1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct対象1.Size = New System.Drawing.Size(65, 24)
        Me.gct対象1.TabIndex = 15
        Me.gct対象1.Text = "幼 児"
        Me.gct対象1.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct対象2
        '
        Me.gct対象2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct対象2.BackColor = System.Drawing.Color.White
        Me.gct対象2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct対象2.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gct対象2.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gct対象2.DisabledForeColor = System.Drawing.Color.White
        Me.gct対象2.DropDown.AllowDrop = False
        Me.gct対象2.Enabled = False
        Me.gct対象2.HighlightText = True
        Me.gct対象2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct対象2.Location = New System.Drawing.Point(1, 74)
        Me.gct対象2.MaxLength = 40
        Me.gct対象2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct対象2.Name = "gct対象2"
        Me.GcShortcut1.SetShortcuts(Me.gct対象2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct対象2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct対象2.Size = New System.Drawing.Size(65, 24)
        Me.gct対象2.TabIndex = 25
        Me.gct対象2.Text = "幼 児"
        Me.gct対象2.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct対象4
        '
        Me.gct対象4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct対象4.BackColor = System.Drawing.Color.White
        Me.gct対象4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct対象4.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gct対象4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gct対象4.DisabledForeColor = System.Drawing.Color.White
        Me.gct対象4.DropDown.AllowDrop = False
        Me.gct対象4.Enabled = False
        Me.gct対象4.HighlightText = True
        Me.gct対象4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct対象4.Location = New System.Drawing.Point(1, 120)
        Me.gct対象4.MaxLength = 40
        Me.gct対象4.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct対象4.Name = "gct対象4"
        Me.GcShortcut1.SetShortcuts(Me.gct対象4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct対象4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct対象4.Size = New System.Drawing.Size(65, 24)
        Me.gct対象4.TabIndex = 45
        Me.gct対象4.Text = "幼 児"
        Me.gct対象4.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct対象3
        '
        Me.gct対象3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct対象3.BackColor = System.Drawing.Color.White
        Me.gct対象3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct対象3.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gct対象3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gct対象3.DisabledForeColor = System.Drawing.Color.White
        Me.gct対象3.DropDown.AllowDrop = False
        Me.gct対象3.Enabled = False
        Me.gct対象3.HighlightText = True
        Me.gct対象3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct対象3.Location = New System.Drawing.Point(1, 97)
        Me.gct対象3.MaxLength = 40
        Me.gct対象3.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct対象3.Name = "gct対象3"
        Me.GcShortcut1.SetShortcuts(Me.gct対象3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct対象3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct対象3.Size = New System.Drawing.Size(65, 24)
        Me.gct対象3.TabIndex = 35
        Me.gct対象3.Text = "幼 児"
        Me.gct対象3.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct対象0
        '
        Me.gct対象0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct対象0.BackColor = System.Drawing.Color.White
        Me.gct対象0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct対象0.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gct対象0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gct対象0.DisabledForeColor = System.Drawing.Color.White
        Me.gct対象0.DropDown.AllowDrop = False
        Me.gct対象0.Enabled = False
        Me.gct対象0.HighlightText = True
        Me.gct対象0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct対象0.Location = New System.Drawing.Point(1, 28)
        Me.gct対象0.MaxLength = 40
        Me.gct対象0.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct対象0.Name = "gct対象0"
        Me.GcShortcut1.SetShortcuts(Me.gct対象0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct対象0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct対象0.Size = New System.Drawing.Size(65, 24)
        Me.gct対象0.TabIndex = 5
        Me.gct対象0.Text = "幼 児"
        Me.gct対象0.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct対象5
        '
        Me.gct対象5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct対象5.BackColor = System.Drawing.Color.White
        Me.gct対象5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct対象5.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gct対象5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gct対象5.DisabledForeColor = System.Drawing.Color.White
        Me.gct対象5.DropDown.AllowDrop = False
        Me.gct対象5.Enabled = False
        Me.gct対象5.HighlightText = True
        Me.gct対象5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct対象5.Location = New System.Drawing.Point(1, 143)
        Me.gct対象5.MaxLength = 40
        Me.gct対象5.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct対象5.Name = "gct対象5"
        Me.GcShortcut1.SetShortcuts(Me.gct対象5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct対象5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct対象5.Size = New System.Drawing.Size(65, 24)
        Me.gct対象5.TabIndex = 55
        Me.gct対象5.Text = "幼 児"
        Me.gct対象5.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcn予定数量0_0
        '
        Me.gcn予定数量0_0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量0_0.BackColor = System.Drawing.Color.White
        Me.gcn予定数量0_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class

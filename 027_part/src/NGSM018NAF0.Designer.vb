<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NGSM018NAF0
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
        Dim NumberIntegerPartDisplayField13 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField14 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField15 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField16 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcMouse1 = New GrapeCity.Win.Components.GcMouse(Me.components)
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn印刷日日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn印刷日日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn印刷日月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn印刷日年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc文字 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcContainer2 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc略称 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcc印刷 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcc漢字 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccひらがな = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.cnt料理名 = New System.Windows.Forms.Panel()
        Me.gcc通常 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc配布用料理名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cnt文字 = New System.Windows.Forms.Panel()
        Me.gcc料理名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfから = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc印刷範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccスケジュールNo = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnスケジュールNo = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象区分ガイド = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc対象コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcbEXCEL表 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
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
        CType(Me.gcn印刷日日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷日日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷日月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn印刷日年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcContainer2.SuspendLayout()
        Me.cntBody.SuspendLayout()
        Me.cnt料理名.SuspendLayout()
        Me.cnt文字.SuspendLayout()
        CType(Me.gcnスケジュールNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象コード, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(557, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'GcShortcut1
        '
        '
        'gcn印刷日日TO
        '
        Me.gcn印刷日日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷日日TO.BackColor = System.Drawing.Color.White
        Me.gcn印刷日日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷日日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn印刷日日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷日日TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField13.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField13.MinDigits = 0
        Me.gcn印刷日日TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField13})
        Me.gcn印刷日日TO.DropDown.AllowDrop = False
        Me.gcn印刷日日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷日日TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷日日TO.Fields.IntegerPart.MaxDigits = 9
        Me.gcn印刷日日TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn印刷日日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷日日TO.HighlightText = True
        Me.gcn印刷日日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷日日TO.Location = New System.Drawing.Point(405, 66)
        Me.gcn印刷日日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn印刷日日TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn印刷日日TO.Name = "gcn印刷日日TO"
        Me.gcn印刷日日TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn印刷日日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn印刷日日TO, Me.gcn印刷日日TO, Me.gcn印刷日日TO, Me.gcn印刷日日TO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn印刷日日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷日日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn印刷日日TO.Spin.AllowSpin = False
        Me.gcn印刷日日TO.TabIndex = 13
        Me.gcn印刷日日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn印刷日日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn印刷日日FR
        '
        Me.gcn印刷日日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷日日FR.BackColor = System.Drawing.Color.White
        Me.gcn印刷日日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷日日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn印刷日日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷日日FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField14.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField14.MinDigits = 0
        Me.gcn印刷日日FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField14})
        Me.gcn印刷日日FR.DropDown.AllowDrop = False
        Me.gcn印刷日日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷日日FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷日日FR.Fields.IntegerPart.MaxDigits = 9
        Me.gcn印刷日日FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn印刷日日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷日日FR.HighlightText = True
        Me.gcn印刷日日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷日日FR.Location = New System.Drawing.Point(319, 66)
        Me.gcn印刷日日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn印刷日日FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn印刷日日FR.Name = "gcn印刷日日FR"
        Me.gcn印刷日日FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn印刷日日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn印刷日日FR, Me.gcn印刷日日FR, Me.gcn印刷日日FR, Me.gcn印刷日日FR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn印刷日日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷日日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn印刷日日FR.Spin.AllowSpin = False
        Me.gcn印刷日日FR.TabIndex = 10
        Me.gcn印刷日日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn印刷日日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn印刷日月
        '
        Me.gcn印刷日月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷日月.BackColor = System.Drawing.Color.White
        Me.gcn印刷日月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷日月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn印刷日月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷日月.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField15.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField15.MinDigits = 0
        Me.gcn印刷日月.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField15})
        Me.gcn印刷日月.DropDown.AllowDrop = False
        Me.gcn印刷日月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷日月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷日月.Fields.IntegerPart.MaxDigits = 9
        Me.gcn印刷日月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn印刷日月.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷日月.HighlightText = True
        Me.gcn印刷日月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷日月.Location = New System.Drawing.Point(269, 66)
        Me.gcn印刷日月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn印刷日月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn印刷日月.Name = "gcn印刷日月"
        Me.gcn印刷日月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn印刷日月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn印刷日月, Me.gcn印刷日月, Me.gcn印刷日月, Me.gcn印刷日月}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn印刷日月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷日月.Size = New System.Drawing.Size(26, 24)
        Me.gcn印刷日月.Spin.AllowSpin = False
        Me.gcn印刷日月.TabIndex = 8
        Me.gcn印刷日月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn印刷日月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn印刷日年
        '
        Me.gcn印刷日年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn印刷日年.BackColor = System.Drawing.Color.White
        Me.gcn印刷日年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn印刷日年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn印刷日年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn印刷日年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn印刷日年.DropDown.AllowDrop = False
        Me.gcn印刷日年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn印刷日年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn印刷日年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn印刷日年.ForeColor = System.Drawing.Color.Black
        Me.gcn印刷日年.HighlightText = True
        Me.gcn印刷日年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn印刷日年.Location = New System.Drawing.Point(204, 66)
        Me.gcn印刷日年.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn印刷日年.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn印刷日年.Name = "gcn印刷日年"
        Me.gcn印刷日年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn印刷日年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gcn印刷日年, Me.gcn印刷日年, Me.gcn印刷日年, Me.gcn印刷日年}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn印刷日年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn印刷日年.Size = New System.Drawing.Size(42, 24)
        Me.gcn印刷日年.Spin.AllowSpin = False
        Me.gcn印刷日年.TabIndex = 6
        Me.gcn印刷日年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn印刷日年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc文字
        '
        Me.gcc文字.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc文字.DisabledForeColor = System.Drawing.Color.White
        Me.gcc文字.ForeColor = System.Drawing.Color.White
        Me.gcc文字.Location = New System.Drawing.Point(111, 160)
        Me.gcc文字.Name = "gcc文字"
        Me.gcc文字.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc文字.Size = New System.Drawing.Size(219, 24)
        Me.gcc文字.TabIndex = 16
        Me.gcc文字.Text = "食品・料理・献立名の表示"
        Me.gcc文字.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc文字.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'GcContainer2
        '
        Me.GcContainer2.Controls.Add(Me.gcc略称)
        Me.GcContainer2.Controls.Add(Me.gcc印刷)
        Me.GcContainer2.Location = New System.Drawing.Point(204, 96)
        Me.GcContainer2.Name = "GcContainer2"
        Me.GcContainer2.Size = New System.Drawing.Size(222, 54)
        Me.GcContainer2.TabIndex = 15
        '
        'gcc略称
        '
        Me.gcc略称.AutoSize = True
        Me.gcc略称.Location = New System.Drawing.Point(7, 30)
        Me.gcc略称.Name = "gcc略称"
        Me.gcc略称.Size = New System.Drawing.Size(174, 19)
        Me.gcc略称.TabIndex = 1
        Me.gcc略称.Text = "食品名は略称を使う"
        Me.gcc略称.UseVisualStyleBackColor = True
        '
        'gcc印刷
        '
        Me.gcc印刷.AutoSize = True
        Me.gcc印刷.Location = New System.Drawing.Point(7, 3)
        Me.gcc印刷.Name = "gcc印刷"
        Me.gcc印刷.Size = New System.Drawing.Size(174, 19)
        Me.gcc印刷.TabIndex = 0
        Me.gcc印刷.Text = "配合内訳も印刷する"
        Me.gcc印刷.UseVisualStyleBackColor = True
        '
        'gcc漢字
        '
        Me.gcc漢字.AutoSize = True
        Me.gcc漢字.Location = New System.Drawing.Point(6, 4)
        Me.gcc漢字.Name = "gcc漢字"
        Me.gcc漢字.Size = New System.Drawing.Size(62, 19)
        Me.gcc漢字.TabIndex = 18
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
        Me.gccひらがな.TabIndex = 19
        Me.gccひらがな.TabStop = True
        Me.gccひらがな.Text = "ひらがな"
        Me.gccひらがな.UseVisualStyleBackColor = True
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enabled
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.cnt料理名)
        Me.cntBody.Controls.Add(Me.cnt文字)
        Me.cntBody.Controls.Add(Me.gcc料理名)
        Me.cntBody.Controls.Add(Me.gcn印刷日日TO)
        Me.cntBody.Controls.Add(Me.GcLabel2)
        Me.cntBody.Controls.Add(Me.gcfから)
        Me.cntBody.Controls.Add(Me.gcn印刷日日FR)
        Me.cntBody.Controls.Add(Me.gcf日)
        Me.cntBody.Controls.Add(Me.gcn印刷日月)
        Me.cntBody.Controls.Add(Me.gcn印刷日年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcc印刷範囲)
        Me.cntBody.Controls.Add(Me.gccスケジュールNo)
        Me.cntBody.Controls.Add(Me.gcnスケジュールNo)
        Me.cntBody.Controls.Add(Me.gcf対象区分ガイド)
        Me.cntBody.Controls.Add(Me.gcn対象コード)
        Me.cntBody.Controls.Add(Me.gcc対象コード)
        Me.cntBody.Controls.Add(Me.GcContainer2)
        Me.cntBody.Controls.Add(Me.gcc文字)
        Me.cntBody.Location = New System.Drawing.Point(6, 96)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(544, 223)
        Me.cntBody.TabIndex = 2
        '
        'cnt料理名
        '
        Me.cnt料理名.Controls.Add(Me.gcc通常)
        Me.cnt料理名.Controls.Add(Me.gcc配布用料理名)
        Me.cnt料理名.Location = New System.Drawing.Point(330, 188)
        Me.cnt料理名.Name = "cnt料理名"
        Me.cnt料理名.Size = New System.Drawing.Size(203, 25)
        Me.cnt料理名.TabIndex = 25
        '
        'gcc通常
        '
        Me.gcc通常.AutoSize = True
        Me.gcc通常.Location = New System.Drawing.Point(6, 3)
        Me.gcc通常.Name = "gcc通常"
        Me.gcc通常.Size = New System.Drawing.Size(62, 19)
        Me.gcc通常.TabIndex = 22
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
        Me.gcc配布用料理名.TabIndex = 23
        Me.gcc配布用料理名.TabStop = True
        Me.gcc配布用料理名.Text = "配布用料理名"
        Me.gcc配布用料理名.UseVisualStyleBackColor = True
        '
        'cnt文字
        '
        Me.cnt文字.Controls.Add(Me.gcc漢字)
        Me.cnt文字.Controls.Add(Me.gccひらがな)
        Me.cnt文字.Location = New System.Drawing.Point(330, 159)
        Me.cnt文字.Name = "cnt文字"
        Me.cnt文字.Size = New System.Drawing.Size(200, 25)
        Me.cnt文字.TabIndex = 24
        '
        'gcc料理名
        '
        Me.gcc料理名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc料理名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc料理名.ForeColor = System.Drawing.Color.White
        Me.gcc料理名.Location = New System.Drawing.Point(111, 189)
        Me.gcc料理名.Name = "gcc料理名"
        Me.gcc料理名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc料理名.Size = New System.Drawing.Size(219, 24)
        Me.gcc料理名.TabIndex = 20
        Me.gcc料理名.Text = "料理名の表示"
        Me.gcc料理名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc料理名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'GcLabel2
        '
        Me.GcLabel2.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel2.Location = New System.Drawing.Point(431, 66)
        Me.GcLabel2.Name = "GcLabel2"
        Me.GcLabel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel2.Size = New System.Drawing.Size(26, 24)
        Me.GcLabel2.TabIndex = 14
        Me.GcLabel2.Text = "日"
        Me.GcLabel2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcfから
        '
        Me.gcfから.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfから.Location = New System.Drawing.Point(378, 66)
        Me.gcfから.Name = "gcfから"
        Me.gcfから.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfから.Size = New System.Drawing.Size(23, 24)
        Me.gcfから.TabIndex = 12
        Me.gcfから.Text = "～"
        Me.gcfから.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfから.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf日
        '
        Me.gcf日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日.Location = New System.Drawing.Point(345, 66)
        Me.gcf日.Name = "gcf日"
        Me.gcf日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日.Size = New System.Drawing.Size(26, 24)
        Me.gcf日.TabIndex = 11
        Me.gcf日.Text = "日"
        Me.gcf日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(295, 66)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 9
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(246, 66)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 7
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc印刷範囲
        '
        Me.gcc印刷範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc印刷範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc印刷範囲.ForeColor = System.Drawing.Color.White
        Me.gcc印刷範囲.Location = New System.Drawing.Point(111, 66)
        Me.gcc印刷範囲.Name = "gcc印刷範囲"
        Me.gcc印刷範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc印刷範囲.Size = New System.Drawing.Size(93, 24)
        Me.gcc印刷範囲.TabIndex = 5
        Me.gcc印刷範囲.Text = "印刷範囲"
        Me.gcc印刷範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc印刷範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gccスケジュールNo
        '
        Me.gccスケジュールNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccスケジュールNo.DisabledForeColor = System.Drawing.Color.White
        Me.gccスケジュールNo.ForeColor = System.Drawing.Color.White
        Me.gccスケジュールNo.Location = New System.Drawing.Point(111, 36)
        Me.gccスケジュールNo.Name = "gccスケジュールNo"
        Me.gccスケジュールNo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccスケジュールNo.Size = New System.Drawing.Size(93, 24)
        Me.gccスケジュールNo.TabIndex = 3
        Me.gccスケジュールNo.Text = "試案コード"
        Me.gccスケジュールNo.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccスケジュールNo.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcnスケジュールNo
        '
        Me.gcnスケジュールNo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnスケジュールNo.BackColor = System.Drawing.Color.White
        Me.gcnスケジュールNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnスケジュールNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnスケジュールNo.DisabledBackColor = System.Drawing.Color.White
        Me.gcnスケジュールNo.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField16.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField16.MinDigits = 7
        Me.gcnスケジュールNo.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField16})
        Me.gcnスケジュールNo.DropDown.AllowDrop = False
        Me.gcnスケジュールNo.Fields.DecimalPart.MaxDigits = 0
        Me.gcnスケジュールNo.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnスケジュールNo.Fields.IntegerPart.MaxDigits = 7
        Me.gcnスケジュールNo.Fields.IntegerPart.MinDigits = 7
        Me.gcnスケジュールNo.Fields.SignPrefix.NegativePattern = ""
        Me.gcnスケジュールNo.ForeColor = System.Drawing.Color.Black
        Me.gcnスケジュールNo.HighlightText = True
        Me.gcnスケジュールNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnスケジュールNo.Location = New System.Drawing.Point(327, 36)
        Me.gcnスケジュールNo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcnスケジュールNo.Name = "gcnスケジュールNo"
        Me.gcnスケジュールNo.NegativeColor = System.Drawing.Color.Black
        Me.gcnスケジュールNo.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnスケジュールNo.Size = New System.Drawing.Size(81, 24)
        Me.gcnスケジュールNo.Spin.AllowSpin = False
        Me.gcnスケジュールNo.TabIndex = 4
        Me.gcnスケジュールNo.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcnスケジュールNo.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象区分ガイド
        '
        Me.gcf対象区分ガイド.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象区分ガイド.Location = New System.Drawing.Point(111, 7)
        Me.gcf対象区分ガイド.Name = "gcf対象区分ガイド"
        Me.gcf対象区分ガイド.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象区分ガイド.Size = New System.Drawing.Size(210, 24)
        Me.gcf対象区分ガイド.TabIndex = 1
        Me.gcf対象区分ガイド.Text = "1幼児 2児童 3生徒 4成人"
        Me.gcf対象区分ガイド.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象区分ガイド.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcn対象コード
        '
        Me.gcn対象コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象コード.BackColor = System.Drawing.Color.White
        Me.gcn対象コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象コード.DropDown.AllowDrop = False
        Me.gcn対象コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象コード.Fields.IntegerPart.MaxDigits = 1
        Me.gcn対象コード.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象コード.ForeColor = System.Drawing.Color.Black
        Me.gcn対象コード.HighlightText = True
        Me.gcn対象コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象コード.Location = New System.Drawing.Point(327, 7)
        Me.gcn対象コード.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象コード.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象コード.Name = "gcn対象コード"
        Me.gcn対象コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象コード.Size = New System.Drawing.Size(30, 24)
        Me.gcn対象コード.Spin.AllowSpin = False
        Me.gcn対象コード.TabIndex = 2
        Me.gcn対象コード.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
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
        Me.gcc対象コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc対象コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'GcStylePlus1
        '
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(329, 70)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(93, 27)
        Me.gcb終了.TabIndex = 9
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(235, 70)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(93, 27)
        Me.gcb取消.TabIndex = 8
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
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcbEXCEL表
        '
        Me.gcbEXCEL表.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbEXCEL表.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbEXCEL表.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbEXCEL表.Location = New System.Drawing.Point(141, 70)
        Me.gcbEXCEL表.Name = "gcbEXCEL表"
        Me.gcbEXCEL表.PreventMultipleClick = True
        Me.gcbEXCEL表.Size = New System.Drawing.Size(93, 27)
        Me.gcbEXCEL表.TabIndex = 4
        Me.gcbEXCEL表.Text = "Excel(F3)"
        Me.gcbEXCEL表.UseVisualStyleBackColor = False
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enabled
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcbEXCEL表)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 321)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(544, 105)
        Me.cntButtons.TabIndex = 3
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(118, 31)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(360, 1)
        Me.linライン1.TabIndex = 3
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(118, 55)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(360, 1)
        Me.linライン2.TabIndex = 28
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(118, 32)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(360, 24)
        Me.gcf操作案内2.TabIndex = 2
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(118, 8)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(360, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enabled
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead.Controls.Add(Me.GcLabel1)
        Me.cntHead.Controls.Add(Me.GcLabel3)
        Me.cntHead.Controls.Add(Me.gcf処理内容2)
        Me.cntHead.Controls.Add(Me.gcf処理内容1)
        Me.cntHead.Controls.Add(Me.gcc処理内容)
        Me.cntHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.cntHead.Location = New System.Drawing.Point(0, 22)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(557, 65)
        Me.cntHead.TabIndex = 1
        '
        'GcLabel1
        '
        Me.GcLabel1.BackColor = System.Drawing.Color.Black
        Me.GcLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel1.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel1.Location = New System.Drawing.Point(118, 31)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel1.Size = New System.Drawing.Size(360, 1)
        Me.GcLabel1.TabIndex = 4
        Me.GcLabel1.Text = "～"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'GcLabel3
        '
        Me.GcLabel3.BackColor = System.Drawing.Color.Black
        Me.GcLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel3.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel3.Location = New System.Drawing.Point(118, 55)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel3.Size = New System.Drawing.Size(360, 1)
        Me.GcLabel3.TabIndex = 28
        Me.GcLabel3.Text = "～"
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf処理内容2
        '
        Me.gcf処理内容2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容2.Location = New System.Drawing.Point(118, 32)
        Me.gcf処理内容2.Name = "gcf処理内容2"
        Me.gcf処理内容2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容2.Size = New System.Drawing.Size(360, 24)
        Me.gcf処理内容2.TabIndex = 3
        Me.gcf処理内容2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理内容2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf処理内容1
        '
        Me.gcf処理内容1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容1.Location = New System.Drawing.Point(118, 8)
        Me.gcf処理内容1.Name = "gcf処理内容1"
        Me.gcf処理内容1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容1.Size = New System.Drawing.Size(360, 24)
        Me.gcf処理内容1.TabIndex = 1
        Me.gcf処理内容1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理内容1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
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
        Me.gcc処理内容.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc処理内容.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'NGSM018NAF0
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(557, 430)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "NGSM018NAF0"
        Me.Text = "帳票範囲指定"
        CType(Me.gcn印刷日日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷日日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷日月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷日年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcContainer2.ResumeLayout(False)
        Me.GcContainer2.PerformLayout()
        Me.cntBody.ResumeLayout(False)
        Me.cnt料理名.ResumeLayout(False)
        Me.cnt料理名.PerformLayout()
        Me.cnt文字.ResumeLayout(False)
        Me.cnt文字.PerformLayout()
        CType(Me.gcnスケジュールNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gccひらがな As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc漢字 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents GcContainer2 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc印刷 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcc文字 As GrapeCity.Win.Buttons.GcLabel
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
    Friend WithEvents gcf対象区分ガイド As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc対象コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn印刷日日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn印刷日日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn印刷日月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn印刷日年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc印刷範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccスケジュールNo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnスケジュールNo As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc略称 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcc配布用料理名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc通常 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc料理名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt料理名 As Panel
    Friend WithEvents cnt文字 As Panel
End Class

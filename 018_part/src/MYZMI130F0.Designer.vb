<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MYZMI130F0
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn作成月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn作成年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcr献立スケジュール名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt食品名表示 = New System.Windows.Forms.Panel()
        Me.gcc略名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccひらがな = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc正式名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc人数予定量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc食品名表示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc献立試案コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt料理名 = New System.Windows.Forms.Panel()
        Me.gcc印字する = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc印字しない = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cnt文字 = New System.Windows.Forms.Panel()
        Me.gccする = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccしない = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn献立スケジュールNo = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc作成月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccアレルギー = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcbExcel = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        CType(Me.gcn作成月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn作成年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.cnt食品名表示.SuspendLayout()
        Me.cnt料理名.SuspendLayout()
        Me.cnt文字.SuspendLayout()
        CType(Me.gcn献立スケジュールNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcShortcut1
        '
        '
        'gcn作成月
        '
        Me.gcn作成月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.SpinValue
        Me.gcn作成月.BackColor = System.Drawing.Color.White
        Me.gcn作成月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn作成月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn作成月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn作成月.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 2
        Me.gcn作成月.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn作成月.DropDown.AllowDrop = False
        Me.gcn作成月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn作成月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn作成月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn作成月.Fields.IntegerPart.MinDigits = 2
        Me.gcn作成月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn作成月.ForeColor = System.Drawing.Color.Black
        Me.gcn作成月.HighlightText = True
        Me.gcn作成月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn作成月.Location = New System.Drawing.Point(232, 9)
        Me.gcn作成月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn作成月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn作成月.Name = "gcn作成月"
        Me.gcn作成月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn作成月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gcn作成月, Me.gcn作成月, Me.gcn作成月, Me.gcn作成月}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn作成月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn作成月.Size = New System.Drawing.Size(26, 24)
        Me.gcn作成月.Spin.AllowSpin = False
        Me.gcn作成月.TabIndex = 3
        Me.gcn作成月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn作成月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn作成年
        '
        Me.gcn作成年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.SpinValue
        Me.gcn作成年.BackColor = System.Drawing.Color.White
        Me.gcn作成年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn作成年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn作成年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn作成年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn作成年.DropDown.AllowDrop = False
        Me.gcn作成年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn作成年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn作成年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn作成年.ForeColor = System.Drawing.Color.Black
        Me.gcn作成年.HighlightText = True
        Me.gcn作成年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn作成年.Location = New System.Drawing.Point(160, 9)
        Me.gcn作成年.Name = "gcn作成年"
        Me.gcn作成年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn作成年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gcn作成年, Me.gcn作成年, Me.gcn作成年, Me.gcn作成年}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn作成年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn作成年.Size = New System.Drawing.Size(42, 24)
        Me.gcn作成年.Spin.AllowSpin = False
        Me.gcn作成年.TabIndex = 1
        Me.gcn作成年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn作成年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Overwrite
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(108, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.gcr献立スケジュール名)
        Me.cntBody.Controls.Add(Me.cnt食品名表示)
        Me.cntBody.Controls.Add(Me.gcc人数予定量)
        Me.cntBody.Controls.Add(Me.gcc食品名表示)
        Me.cntBody.Controls.Add(Me.gcc対象)
        Me.cntBody.Controls.Add(Me.gcc献立試案コード)
        Me.cntBody.Controls.Add(Me.cnt料理名)
        Me.cntBody.Controls.Add(Me.cnt文字)
        Me.cntBody.Controls.Add(Me.gcn作成月)
        Me.cntBody.Controls.Add(Me.gcn作成年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcn献立スケジュールNo)
        Me.cntBody.Controls.Add(Me.gcf対象コード)
        Me.cntBody.Controls.Add(Me.gcn対象コード)
        Me.cntBody.Controls.Add(Me.gcc作成月)
        Me.cntBody.Controls.Add(Me.gccアレルギー)
        Me.cntBody.Location = New System.Drawing.Point(6, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(493, 204)
        Me.cntBody.TabIndex = 1
        '
        'gcr献立スケジュール名
        '
        Me.gcr献立スケジュール名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr献立スケジュール名.Location = New System.Drawing.Point(243, 40)
        Me.gcr献立スケジュール名.Name = "gcr献立スケジュール名"
        Me.gcr献立スケジュール名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr献立スケジュール名.Size = New System.Drawing.Size(225, 24)
        Me.gcr献立スケジュール名.TabIndex = 16
        Me.gcr献立スケジュール名.Text = "XXXXXXXXXXXXXXXXXX"
        Me.gcr献立スケジュール名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcr献立スケジュール名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt食品名表示
        '
        Me.cnt食品名表示.Controls.Add(Me.gcc略名)
        Me.cnt食品名表示.Controls.Add(Me.gccひらがな)
        Me.cnt食品名表示.Controls.Add(Me.gcc正式名)
        Me.cnt食品名表示.Location = New System.Drawing.Point(160, 102)
        Me.cnt食品名表示.Name = "cnt食品名表示"
        Me.cnt食品名表示.Size = New System.Drawing.Size(317, 25)
        Me.cnt食品名表示.TabIndex = 11
        '
        'gcc略名
        '
        Me.gcc略名.AutoSize = True
        Me.gcc略名.Location = New System.Drawing.Point(6, 4)
        Me.gcc略名.Name = "gcc略名"
        Me.gcc略名.Size = New System.Drawing.Size(62, 19)
        Me.gcc略名.TabIndex = 0
        Me.gcc略名.TabStop = True
        Me.gcc略名.Text = "略名"
        Me.gcc略名.UseVisualStyleBackColor = True
        '
        'gccひらがな
        '
        Me.gccひらがな.AutoSize = True
        Me.gccひらがな.Location = New System.Drawing.Point(100, 4)
        Me.gccひらがな.Name = "gccひらがな"
        Me.gccひらがな.Size = New System.Drawing.Size(94, 19)
        Me.gccひらがな.TabIndex = 1
        Me.gccひらがな.TabStop = True
        Me.gccひらがな.Text = "ひらがな"
        Me.gccひらがな.UseVisualStyleBackColor = True
        '
        'gcc正式名
        '
        Me.gcc正式名.AutoSize = True
        Me.gcc正式名.Location = New System.Drawing.Point(208, 4)
        Me.gcc正式名.Name = "gcc正式名"
        Me.gcc正式名.Size = New System.Drawing.Size(78, 19)
        Me.gcc正式名.TabIndex = 2
        Me.gcc正式名.TabStop = True
        Me.gcc正式名.Text = "正式名"
        Me.gcc正式名.UseVisualStyleBackColor = True
        '
        'gcc人数予定量
        '
        Me.gcc人数予定量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc人数予定量.DisabledForeColor = System.Drawing.Color.White
        Me.gcc人数予定量.ForeColor = System.Drawing.Color.White
        Me.gcc人数予定量.Location = New System.Drawing.Point(9, 165)
        Me.gcc人数予定量.Name = "gcc人数予定量"
        Me.gcc人数予定量.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc人数予定量.Size = New System.Drawing.Size(141, 24)
        Me.gcc人数予定量.TabIndex = 14
        Me.gcc人数予定量.Text = "【人数・予定表】"
        Me.gcc人数予定量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc人数予定量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc食品名表示
        '
        Me.gcc食品名表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名表示.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名表示.ForeColor = System.Drawing.Color.White
        Me.gcc食品名表示.Location = New System.Drawing.Point(9, 102)
        Me.gcc食品名表示.Name = "gcc食品名表示"
        Me.gcc食品名表示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名表示.Size = New System.Drawing.Size(141, 24)
        Me.gcc食品名表示.TabIndex = 10
        Me.gcc食品名表示.Text = "【食品名】"
        Me.gcc食品名表示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc食品名表示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc対象
        '
        Me.gcc対象.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象.ForeColor = System.Drawing.Color.White
        Me.gcc対象.Location = New System.Drawing.Point(8, 71)
        Me.gcc対象.Name = "gcc対象"
        Me.gcc対象.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象.Size = New System.Drawing.Size(142, 24)
        Me.gcc対象.TabIndex = 7
        Me.gcc対象.Text = "【対象】"
        Me.gcc対象.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc対象.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc献立試案コード
        '
        Me.gcc献立試案コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc献立試案コード.DisabledForeColor = System.Drawing.Color.White
        Me.gcc献立試案コード.ForeColor = System.Drawing.Color.White
        Me.gcc献立試案コード.Location = New System.Drawing.Point(8, 40)
        Me.gcc献立試案コード.Name = "gcc献立試案コード"
        Me.gcc献立試案コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc献立試案コード.Size = New System.Drawing.Size(142, 24)
        Me.gcc献立試案コード.TabIndex = 5
        Me.gcc献立試案コード.Text = "【献立ｽｹｼﾞｭｰﾙ】"
        Me.gcc献立試案コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc献立試案コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt料理名
        '
        Me.cnt料理名.Controls.Add(Me.gcc印字する)
        Me.cnt料理名.Controls.Add(Me.gcc印字しない)
        Me.cnt料理名.Location = New System.Drawing.Point(161, 165)
        Me.cnt料理名.Name = "cnt料理名"
        Me.cnt料理名.Size = New System.Drawing.Size(272, 25)
        Me.cnt料理名.TabIndex = 15
        '
        'gcc印字する
        '
        Me.gcc印字する.AutoSize = True
        Me.gcc印字する.Location = New System.Drawing.Point(6, 3)
        Me.gcc印字する.Name = "gcc印字する"
        Me.gcc印字する.Size = New System.Drawing.Size(94, 19)
        Me.gcc印字する.TabIndex = 0
        Me.gcc印字する.TabStop = True
        Me.gcc印字する.Text = "印字する"
        Me.gcc印字する.UseVisualStyleBackColor = True
        '
        'gcc印字しない
        '
        Me.gcc印字しない.AutoSize = True
        Me.gcc印字しない.Location = New System.Drawing.Point(100, 3)
        Me.gcc印字しない.Name = "gcc印字しない"
        Me.gcc印字しない.Size = New System.Drawing.Size(110, 19)
        Me.gcc印字しない.TabIndex = 1
        Me.gcc印字しない.TabStop = True
        Me.gcc印字しない.Text = "印字しない"
        Me.gcc印字しない.UseVisualStyleBackColor = True
        '
        'cnt文字
        '
        Me.cnt文字.Controls.Add(Me.gccする)
        Me.cnt文字.Controls.Add(Me.gccしない)
        Me.cnt文字.Location = New System.Drawing.Point(161, 133)
        Me.cnt文字.Name = "cnt文字"
        Me.cnt文字.Size = New System.Drawing.Size(273, 25)
        Me.cnt文字.TabIndex = 13
        '
        'gccする
        '
        Me.gccする.AutoSize = True
        Me.gccする.Location = New System.Drawing.Point(6, 4)
        Me.gccする.Name = "gccする"
        Me.gccする.Size = New System.Drawing.Size(62, 19)
        Me.gccする.TabIndex = 0
        Me.gccする.TabStop = True
        Me.gccする.Text = "する"
        Me.gccする.UseVisualStyleBackColor = True
        '
        'gccしない
        '
        Me.gccしない.AutoSize = True
        Me.gccしない.Location = New System.Drawing.Point(100, 4)
        Me.gccしない.Name = "gccしない"
        Me.gccしない.Size = New System.Drawing.Size(78, 19)
        Me.gccしない.TabIndex = 1
        Me.gccしない.TabStop = True
        Me.gccしない.Text = "しない"
        Me.gccしない.UseVisualStyleBackColor = True
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(258, 9)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 4
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(202, 9)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 2
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn献立スケジュールNo
        '
        Me.gcn献立スケジュールNo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.SpinValue
        Me.gcn献立スケジュールNo.BackColor = System.Drawing.Color.White
        Me.gcn献立スケジュールNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn献立スケジュールNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn献立スケジュールNo.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立スケジュールNo.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField2.MinDigits = 0
        Me.gcn献立スケジュールNo.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField2})
        Me.gcn献立スケジュールNo.DropDown.AllowDrop = False
        Me.gcn献立スケジュールNo.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立スケジュールNo.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立スケジュールNo.Fields.IntegerPart.MaxDigits = 7
        Me.gcn献立スケジュールNo.ForeColor = System.Drawing.Color.Black
        Me.gcn献立スケジュールNo.HighlightText = True
        Me.gcn献立スケジュールNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立スケジュールNo.Location = New System.Drawing.Point(160, 40)
        Me.gcn献立スケジュールNo.Name = "gcn献立スケジュールNo"
        Me.gcn献立スケジュールNo.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立スケジュールNo.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立スケジュールNo.Size = New System.Drawing.Size(81, 24)
        Me.gcn献立スケジュールNo.Spin.AllowSpin = False
        Me.gcn献立スケジュールNo.TabIndex = 6
        Me.gcn献立スケジュールNo.Value = New Decimal(New Integer() {1234567, 0, 0, 0})
        Me.gcn献立スケジュールNo.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象コード
        '
        Me.gcf対象コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象コード.Location = New System.Drawing.Point(205, 71)
        Me.gcf対象コード.Name = "gcf対象コード"
        Me.gcf対象コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象コード.Size = New System.Drawing.Size(256, 24)
        Me.gcf対象コード.TabIndex = 9
        Me.gcf対象コード.Text = "1:幼児 2:児童 3:生徒 4:成人"
        Me.gcf対象コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf対象コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象コード
        '
        Me.gcn対象コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.SpinValue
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
        Me.gcn対象コード.Location = New System.Drawing.Point(160, 71)
        Me.gcn対象コード.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象コード.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象コード.Name = "gcn対象コード"
        Me.gcn対象コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象コード.Size = New System.Drawing.Size(30, 24)
        Me.gcn対象コード.Spin.AllowSpin = False
        Me.gcn対象コード.TabIndex = 8
        Me.gcn対象コード.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc作成月
        '
        Me.gcc作成月.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc作成月.DisabledForeColor = System.Drawing.Color.White
        Me.gcc作成月.ForeColor = System.Drawing.Color.White
        Me.gcc作成月.Location = New System.Drawing.Point(8, 9)
        Me.gcc作成月.Name = "gcc作成月"
        Me.gcc作成月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc作成月.Size = New System.Drawing.Size(142, 24)
        Me.gcc作成月.TabIndex = 0
        Me.gcc作成月.Text = "【作成月】"
        Me.gcc作成月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc作成月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccアレルギー
        '
        Me.gccアレルギー.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccアレルギー.DisabledForeColor = System.Drawing.Color.White
        Me.gccアレルギー.ForeColor = System.Drawing.Color.White
        Me.gccアレルギー.Location = New System.Drawing.Point(9, 133)
        Me.gccアレルギー.Name = "gccアレルギー"
        Me.gccアレルギー.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccアレルギー.Size = New System.Drawing.Size(141, 24)
        Me.gccアレルギー.TabIndex = 12
        Me.gccアレルギー.Text = "【ｱﾚﾙｷﾞｰ表示】"
        Me.gccアレルギー.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccアレルギー.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Overwrite
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.GcLabel1)
        Me.cntButtons.Controls.Add(Me.GcLabel2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内4)
        Me.cntButtons.Controls.Add(Me.gcf操作案内3)
        Me.cntButtons.Controls.Add(Me.gcbExcel)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 234)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(493, 166)
        Me.cntButtons.TabIndex = 2
        '
        'GcLabel1
        '
        Me.GcLabel1.BackColor = System.Drawing.Color.Black
        Me.GcLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel1.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel1.Location = New System.Drawing.Point(125, 77)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel1.Size = New System.Drawing.Size(328, 1)
        Me.GcLabel1.TabIndex = 52
        Me.GcLabel1.Text = "～"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel2
        '
        Me.GcLabel2.BackColor = System.Drawing.Color.Black
        Me.GcLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel2.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel2.Location = New System.Drawing.Point(125, 101)
        Me.GcLabel2.Name = "GcLabel2"
        Me.GcLabel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel2.Size = New System.Drawing.Size(328, 1)
        Me.GcLabel2.TabIndex = 54
        Me.GcLabel2.Text = "～"
        Me.GcLabel2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.GcLabel2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内4
        '
        Me.gcf操作案内4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内4.Location = New System.Drawing.Point(125, 78)
        Me.gcf操作案内4.Name = "gcf操作案内4"
        Me.gcf操作案内4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内4.Size = New System.Drawing.Size(337, 24)
        Me.gcf操作案内4.TabIndex = 53
        Me.gcf操作案内4.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8xx" &
    "xx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内3
        '
        Me.gcf操作案内3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内3.Location = New System.Drawing.Point(125, 54)
        Me.gcf操作案内3.Name = "gcf操作案内3"
        Me.gcf操作案内3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内3.Size = New System.Drawing.Size(337, 24)
        Me.gcf操作案内3.TabIndex = 51
        Me.gcf操作案内3.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8xx" &
    "xx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcbExcel
        '
        Me.gcbExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbExcel.Location = New System.Drawing.Point(102, 114)
        Me.gcbExcel.Name = "gcbExcel"
        Me.gcbExcel.PreventMultipleClick = True
        Me.gcbExcel.Size = New System.Drawing.Size(105, 27)
        Me.gcbExcel.TabIndex = 1
        Me.gcbExcel.Text = "Excel(F3)"
        Me.gcbExcel.UseVisualStyleBackColor = False
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(9, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(108, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(125, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(328, 1)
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
        Me.linライン2.Location = New System.Drawing.Point(125, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(328, 1)
        Me.linライン2.TabIndex = 24
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(125, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(337, 24)
        Me.gcf操作案内2.TabIndex = 22
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8xx" &
    "xx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(125, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(337, 24)
        Me.gcf操作案内1.TabIndex = 20
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8xx" &
    "xx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(207, 114)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(105, 27)
        Me.gcb取消.TabIndex = 2
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(312, 114)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(105, 27)
        Me.gcb終了.TabIndex = 3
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(505, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'MYZMI130F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(505, 404)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MYZMI130F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn作成月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn作成年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.cnt食品名表示.ResumeLayout(False)
        Me.cnt食品名表示.PerformLayout()
        Me.cnt料理名.ResumeLayout(False)
        Me.cnt料理名.PerformLayout()
        Me.cnt文字.ResumeLayout(False)
        Me.cnt文字.PerformLayout()
        CType(Me.gcn献立スケジュールNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbExcel As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cnt食品名表示 As System.Windows.Forms.Panel
    Friend WithEvents gcc略名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccひらがな As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc正式名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc人数予定量 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc食品名表示 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc献立試案コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt料理名 As System.Windows.Forms.Panel
    Friend WithEvents gcc印字する As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc印字しない As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents cnt文字 As System.Windows.Forms.Panel
    Friend WithEvents gccする As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccしない As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcn作成月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn作成年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn献立スケジュールNo As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc作成月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccアレルギー As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr献立スケジュール名 As GrapeCity.Win.Buttons.GcLabel
End Class

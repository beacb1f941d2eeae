<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MYZMI120F0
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
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gct都道府県名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cmb学校区分 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf学校区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf食品名表示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt食品名表示 = New System.Windows.Forms.Panel()
        Me.grb食品名表示選択1 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.grb食品名表示選択2 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cnt種類 = New System.Windows.Forms.Panel()
        Me.grb種類選択1 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.linライン3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc処理内容 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象日5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象日4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象日3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象日2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象日1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象日5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc入力範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象日4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象日3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象日2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象日1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf種類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf学校コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf都道府県名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日付 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb作成 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gcr学校名称 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gct都道府県名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb学校区分, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.cnt食品名表示.SuspendLayout()
        Me.cnt種類.SuspendLayout()
        CType(Me.gcn対象日5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象日4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象日3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gct都道府県名
        '
        Me.gct都道府県名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct都道府県名.BackColor = System.Drawing.Color.White
        Me.gct都道府県名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct都道府県名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct都道府県名.DisabledBackColor = System.Drawing.Color.White
        Me.gct都道府県名.DisabledForeColor = System.Drawing.Color.Black
        Me.gct都道府県名.DropDown.AllowDrop = False
        Me.gct都道府県名.HighlightText = True
        Me.gct都道府県名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct都道府県名.Location = New System.Drawing.Point(204, 126)
        Me.gct都道府県名.MaxLength = 20
        Me.gct都道府県名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Char]
        Me.gct都道府県名.Name = "gct都道府県名"
        Me.GcShortcut1.SetShortcuts(Me.gct都道府県名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct都道府県名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct都道府県名.Size = New System.Drawing.Size(177, 24)
        Me.gct都道府県名.TabIndex = 30
        Me.gct都道府県名.Text = "----*----1----*----E"
        Me.gct都道府県名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'cmb学校区分
        '
        Me.cmb学校区分.ListHeaderPane.Height = 23
        Me.cmb学校区分.Location = New System.Drawing.Point(258, 192)
        Me.cmb学校区分.Name = "cmb学校区分"
        Me.GcShortcut1.SetShortcuts(Me.cmb学校区分, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.MButton) _
                        Or System.Windows.Forms.Keys.Back) _
                        Or System.Windows.Forms.Keys.LButton), System.Windows.Forms.Keys)}, New Object() {Me.cmb学校区分, Me.cmb学校区分}, New String() {"ShortcutClear", "ApplyRecommendedValue"}))
        Me.cmb学校区分.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.cmb学校区分.Size = New System.Drawing.Size(150, 24)
        Me.cmb学校区分.TabIndex = 36
        Me.cmb学校区分.Text = "----*----E"
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Auto
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(100, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.gcr学校名称)
        Me.cntBody.Controls.Add(Me.cmb学校区分)
        Me.cntBody.Controls.Add(Me.gcf学校区分)
        Me.cntBody.Controls.Add(Me.gcf食品名表示)
        Me.cntBody.Controls.Add(Me.cnt食品名表示)
        Me.cntBody.Controls.Add(Me.cnt種類)
        Me.cntBody.Controls.Add(Me.gct都道府県名)
        Me.cntBody.Controls.Add(Me.linライン3)
        Me.cntBody.Controls.Add(Me.linライン4)
        Me.cntBody.Controls.Add(Me.gcf処理内容2)
        Me.cntBody.Controls.Add(Me.gcc処理内容)
        Me.cntBody.Controls.Add(Me.gcf処理内容1)
        Me.cntBody.Controls.Add(Me.gcn対象日5)
        Me.cntBody.Controls.Add(Me.gcn対象日4)
        Me.cntBody.Controls.Add(Me.gcn対象日3)
        Me.cntBody.Controls.Add(Me.gcn対象日2)
        Me.cntBody.Controls.Add(Me.gcn対象日1)
        Me.cntBody.Controls.Add(Me.gcf対象日5)
        Me.cntBody.Controls.Add(Me.gcc入力範囲)
        Me.cntBody.Controls.Add(Me.gcf対象日4)
        Me.cntBody.Controls.Add(Me.gcn対象月)
        Me.cntBody.Controls.Add(Me.gcf対象日3)
        Me.cntBody.Controls.Add(Me.gcn学校コード)
        Me.cntBody.Controls.Add(Me.gcf対象日2)
        Me.cntBody.Controls.Add(Me.gcn対象年)
        Me.cntBody.Controls.Add(Me.gcf対象日1)
        Me.cntBody.Controls.Add(Me.gcf対象月)
        Me.cntBody.Controls.Add(Me.gcf種類)
        Me.cntBody.Controls.Add(Me.gcf学校コード)
        Me.cntBody.Controls.Add(Me.gcf都道府県名)
        Me.cntBody.Controls.Add(Me.gcf日付)
        Me.cntBody.Controls.Add(Me.gcf対象年)
        Me.cntBody.Location = New System.Drawing.Point(3, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(628, 267)
        Me.cntBody.TabIndex = 0
        '
        'gcf学校区分
        '
        Me.gcf学校区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf学校区分.Location = New System.Drawing.Point(108, 192)
        Me.gcf学校区分.Name = "gcf学校区分"
        Me.gcf学校区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf学校区分.Size = New System.Drawing.Size(150, 24)
        Me.gcf学校区分.TabIndex = 35
        Me.gcf学校区分.Text = "報告対象学校区分"
        Me.gcf学校区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf学校区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf食品名表示
        '
        Me.gcf食品名表示.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf食品名表示.Location = New System.Drawing.Point(108, 225)
        Me.gcf食品名表示.Name = "gcf食品名表示"
        Me.gcf食品名表示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf食品名表示.Size = New System.Drawing.Size(150, 24)
        Me.gcf食品名表示.TabIndex = 37
        Me.gcf食品名表示.Text = "食品名の印字方法"
        Me.gcf食品名表示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf食品名表示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt食品名表示
        '
        Me.cnt食品名表示.Controls.Add(Me.grb食品名表示選択1)
        Me.cnt食品名表示.Controls.Add(Me.grb食品名表示選択2)
        Me.cnt食品名表示.Location = New System.Drawing.Point(258, 222)
        Me.cnt食品名表示.Name = "cnt食品名表示"
        Me.cnt食品名表示.Size = New System.Drawing.Size(279, 30)
        Me.cnt食品名表示.TabIndex = 38
        '
        'grb食品名表示選択1
        '
        Me.grb食品名表示選択1.Location = New System.Drawing.Point(3, 3)
        Me.grb食品名表示選択1.Name = "grb食品名表示選択1"
        Me.grb食品名表示選択1.Size = New System.Drawing.Size(90, 24)
        Me.grb食品名表示選択1.TabIndex = 0
        Me.grb食品名表示選択1.TabStop = True
        Me.grb食品名表示選択1.Text = "略名"
        Me.grb食品名表示選択1.UseVisualStyleBackColor = True
        '
        'grb食品名表示選択2
        '
        Me.grb食品名表示選択2.Location = New System.Drawing.Point(99, 3)
        Me.grb食品名表示選択2.Name = "grb食品名表示選択2"
        Me.grb食品名表示選択2.Size = New System.Drawing.Size(90, 24)
        Me.grb食品名表示選択2.TabIndex = 1
        Me.grb食品名表示選択2.TabStop = True
        Me.grb食品名表示選択2.Text = "正式名"
        Me.grb食品名表示選択2.UseVisualStyleBackColor = True
        '
        'cnt種類
        '
        Me.cnt種類.Controls.Add(Me.grb種類選択1)
        Me.cnt種類.Location = New System.Drawing.Point(156, 57)
        Me.cnt種類.Name = "cnt種類"
        Me.cnt種類.Size = New System.Drawing.Size(279, 30)
        Me.cnt種類.TabIndex = 7
        '
        'grb種類選択1
        '
        Me.grb種類選択1.Location = New System.Drawing.Point(3, 3)
        Me.grb種類選択1.Name = "grb種類選択1"
        Me.grb種類選択1.Size = New System.Drawing.Size(90, 24)
        Me.grb種類選択1.TabIndex = 0
        Me.grb種類選択1.TabStop = True
        Me.grb種類選択1.Text = "週報"
        Me.grb種類選択1.UseVisualStyleBackColor = True
        '
        'linライン3
        '
        Me.linライン3.BackColor = System.Drawing.Color.Black
        Me.linライン3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン3.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン3.Location = New System.Drawing.Point(111, 27)
        Me.linライン3.Name = "linライン3"
        Me.linライン3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン3.Size = New System.Drawing.Size(492, 1)
        Me.linライン3.TabIndex = 2
        Me.linライン3.Text = "～"
        Me.linライン3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.linライン3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン4
        '
        Me.linライン4.BackColor = System.Drawing.Color.Black
        Me.linライン4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン4.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン4.Location = New System.Drawing.Point(111, 51)
        Me.linライン4.Name = "linライン4"
        Me.linライン4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン4.Size = New System.Drawing.Size(492, 1)
        Me.linライン4.TabIndex = 4
        Me.linライン4.Text = "～"
        Me.linライン4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.linライン4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容2
        '
        Me.gcf処理内容2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容2.Location = New System.Drawing.Point(108, 28)
        Me.gcf処理内容2.Name = "gcf処理内容2"
        Me.gcf処理内容2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容2.Size = New System.Drawing.Size(495, 24)
        Me.gcf処理内容2.TabIndex = 3
        Me.gcf処理内容2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf処理内容2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理内容2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc処理内容
        '
        Me.gcc処理内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理内容.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理内容.ForeColor = System.Drawing.Color.White
        Me.gcc処理内容.Location = New System.Drawing.Point(6, 4)
        Me.gcc処理内容.Name = "gcc処理内容"
        Me.gcc処理内容.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理内容.Size = New System.Drawing.Size(100, 24)
        Me.gcc処理内容.TabIndex = 0
        Me.gcc処理内容.Text = "【処理内容】"
        Me.gcc処理内容.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc処理内容.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容1
        '
        Me.gcf処理内容1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容1.Location = New System.Drawing.Point(108, 4)
        Me.gcf処理内容1.Name = "gcf処理内容1"
        Me.gcf処理内容1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容1.Size = New System.Drawing.Size(495, 24)
        Me.gcf処理内容1.TabIndex = 1
        Me.gcf処理内容1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf処理内容1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理内容1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象日5
        '
        Me.gcn対象日5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象日5.BackColor = System.Drawing.Color.White
        Me.gcn対象日5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象日5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象日5.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象日5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象日5.DropDown.AllowDrop = False
        Me.gcn対象日5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象日5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象日5.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象日5.ForeColor = System.Drawing.Color.Black
        Me.gcn対象日5.HighlightText = True
        Me.gcn対象日5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象日5.Location = New System.Drawing.Point(537, 93)
        Me.gcn対象日5.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.All
        Me.gcn対象日5.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn対象日5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象日5.Name = "gcn対象日5"
        Me.gcn対象日5.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象日5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象日5.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象日5.Spin.AllowSpin = False
        Me.gcn対象日5.TabIndex = 21
        Me.gcn対象日5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象日4
        '
        Me.gcn対象日4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象日4.BackColor = System.Drawing.Color.White
        Me.gcn対象日4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象日4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象日4.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象日4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象日4.DropDown.AllowDrop = False
        Me.gcn対象日4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象日4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象日4.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象日4.ForeColor = System.Drawing.Color.Black
        Me.gcn対象日4.HighlightText = True
        Me.gcn対象日4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象日4.Location = New System.Drawing.Point(474, 93)
        Me.gcn対象日4.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.All
        Me.gcn対象日4.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn対象日4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象日4.Name = "gcn対象日4"
        Me.gcn対象日4.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象日4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象日4.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象日4.Spin.AllowSpin = False
        Me.gcn対象日4.TabIndex = 19
        Me.gcn対象日4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象日3
        '
        Me.gcn対象日3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象日3.BackColor = System.Drawing.Color.White
        Me.gcn対象日3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象日3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象日3.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象日3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象日3.DropDown.AllowDrop = False
        Me.gcn対象日3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象日3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象日3.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象日3.ForeColor = System.Drawing.Color.Black
        Me.gcn対象日3.HighlightText = True
        Me.gcn対象日3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象日3.Location = New System.Drawing.Point(411, 93)
        Me.gcn対象日3.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.All
        Me.gcn対象日3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn対象日3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象日3.Name = "gcn対象日3"
        Me.gcn対象日3.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象日3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象日3.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象日3.Spin.AllowSpin = False
        Me.gcn対象日3.TabIndex = 17
        Me.gcn対象日3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象日2
        '
        Me.gcn対象日2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象日2.BackColor = System.Drawing.Color.White
        Me.gcn対象日2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象日2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象日2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象日2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象日2.DropDown.AllowDrop = False
        Me.gcn対象日2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象日2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象日2.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象日2.ForeColor = System.Drawing.Color.Black
        Me.gcn対象日2.HighlightText = True
        Me.gcn対象日2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象日2.Location = New System.Drawing.Point(348, 93)
        Me.gcn対象日2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.All
        Me.gcn対象日2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn対象日2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象日2.Name = "gcn対象日2"
        Me.gcn対象日2.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象日2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象日2.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象日2.Spin.AllowSpin = False
        Me.gcn対象日2.TabIndex = 15
        Me.gcn対象日2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象日1
        '
        Me.gcn対象日1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象日1.BackColor = System.Drawing.Color.White
        Me.gcn対象日1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象日1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象日1.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象日1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象日1.DropDown.AllowDrop = False
        Me.gcn対象日1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象日1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象日1.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象日1.ForeColor = System.Drawing.Color.Black
        Me.gcn対象日1.HighlightText = True
        Me.gcn対象日1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象日1.Location = New System.Drawing.Point(285, 93)
        Me.gcn対象日1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.All
        Me.gcn対象日1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn対象日1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象日1.Name = "gcn対象日1"
        Me.gcn対象日1.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象日1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象日1.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象日1.Spin.AllowSpin = False
        Me.gcn対象日1.TabIndex = 13
        Me.gcn対象日1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象日5
        '
        Me.gcf対象日5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象日5.Location = New System.Drawing.Point(567, 93)
        Me.gcf対象日5.Name = "gcf対象日5"
        Me.gcf対象日5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象日5.Size = New System.Drawing.Size(45, 24)
        Me.gcf対象日5.TabIndex = 22
        Me.gcf対象日5.Text = "日迄"
        Me.gcf対象日5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象日5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc入力範囲
        '
        Me.gcc入力範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc入力範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc入力範囲.ForeColor = System.Drawing.Color.White
        Me.gcc入力範囲.Location = New System.Drawing.Point(6, 60)
        Me.gcc入力範囲.Name = "gcc入力範囲"
        Me.gcc入力範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc入力範囲.Size = New System.Drawing.Size(100, 24)
        Me.gcc入力範囲.TabIndex = 5
        Me.gcc入力範囲.Text = "【入力範囲】"
        Me.gcc入力範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc入力範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf対象日4
        '
        Me.gcf対象日4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象日4.Location = New System.Drawing.Point(504, 93)
        Me.gcf対象日4.Name = "gcf対象日4"
        Me.gcf対象日4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象日4.Size = New System.Drawing.Size(30, 24)
        Me.gcf対象日4.TabIndex = 20
        Me.gcf対象日4.Text = "日,"
        Me.gcf対象日4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象日4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象月
        '
        Me.gcn対象月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象月.BackColor = System.Drawing.Color.White
        Me.gcn対象月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象月.DropDown.AllowDrop = False
        Me.gcn対象月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象月.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象月.ForeColor = System.Drawing.Color.Black
        Me.gcn対象月.HighlightText = True
        Me.gcn対象月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象月.Location = New System.Drawing.Point(228, 93)
        Me.gcn対象月.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.All
        Me.gcn対象月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象月.Name = "gcn対象月"
        Me.gcn対象月.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象月.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象月.Spin.AllowSpin = False
        Me.gcn対象月.TabIndex = 11
        Me.gcn対象月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象日3
        '
        Me.gcf対象日3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象日3.Location = New System.Drawing.Point(441, 93)
        Me.gcf対象日3.Name = "gcf対象日3"
        Me.gcf対象日3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象日3.Size = New System.Drawing.Size(30, 24)
        Me.gcf対象日3.TabIndex = 18
        Me.gcf対象日3.Text = "日,"
        Me.gcf対象日3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象日3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn学校コード.BackColor = System.Drawing.Color.White
        Me.gcn学校コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn学校コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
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
        Me.gcn学校コード.Location = New System.Drawing.Point(204, 159)
        Me.gcn学校コード.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.gcn学校コード.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(60, 24)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 34
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象日2
        '
        Me.gcf対象日2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象日2.Location = New System.Drawing.Point(378, 93)
        Me.gcf対象日2.Name = "gcf対象日2"
        Me.gcf対象日2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象日2.Size = New System.Drawing.Size(30, 24)
        Me.gcf対象日2.TabIndex = 16
        Me.gcf対象日2.Text = "日,"
        Me.gcf対象日2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象日2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象年
        '
        Me.gcn対象年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象年.BackColor = System.Drawing.Color.White
        Me.gcn対象年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象年.DropDown.AllowDrop = False
        Me.gcn対象年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn対象年.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象年.ForeColor = System.Drawing.Color.Black
        Me.gcn対象年.HighlightText = True
        Me.gcn対象年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象年.Location = New System.Drawing.Point(156, 93)
        Me.gcn対象年.Name = "gcn対象年"
        Me.gcn対象年.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象年.Size = New System.Drawing.Size(42, 24)
        Me.gcn対象年.Spin.AllowSpin = False
        Me.gcn対象年.TabIndex = 9
        Me.gcn対象年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn対象年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象日1
        '
        Me.gcf対象日1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象日1.Location = New System.Drawing.Point(315, 93)
        Me.gcf対象日1.Name = "gcf対象日1"
        Me.gcf対象日1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象日1.Size = New System.Drawing.Size(30, 24)
        Me.gcf対象日1.TabIndex = 14
        Me.gcf対象日1.Text = "日,"
        Me.gcf対象日1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象日1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf対象月
        '
        Me.gcf対象月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象月.Location = New System.Drawing.Point(258, 93)
        Me.gcf対象月.Name = "gcf対象月"
        Me.gcf対象月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象月.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象月.TabIndex = 12
        Me.gcf対象月.Text = "月"
        Me.gcf対象月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf種類
        '
        Me.gcf種類.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf種類.Location = New System.Drawing.Point(108, 60)
        Me.gcf種類.Name = "gcf種類"
        Me.gcf種類.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf種類.Size = New System.Drawing.Size(48, 24)
        Me.gcf種類.TabIndex = 6
        Me.gcf種類.Text = "種類"
        Me.gcf種類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf種類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf学校コード
        '
        Me.gcf学校コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf学校コード.Location = New System.Drawing.Point(108, 159)
        Me.gcf学校コード.Name = "gcf学校コード"
        Me.gcf学校コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf学校コード.Size = New System.Drawing.Size(96, 24)
        Me.gcf学校コード.TabIndex = 31
        Me.gcf学校コード.Text = "学校コード"
        Me.gcf学校コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf学校コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf都道府県名
        '
        Me.gcf都道府県名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf都道府県名.Location = New System.Drawing.Point(108, 126)
        Me.gcf都道府県名.Name = "gcf都道府県名"
        Me.gcf都道府県名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf都道府県名.Size = New System.Drawing.Size(96, 24)
        Me.gcf都道府県名.TabIndex = 29
        Me.gcf都道府県名.Text = "都道府県名"
        Me.gcf都道府県名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf都道府県名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日付
        '
        Me.gcf日付.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日付.Location = New System.Drawing.Point(108, 93)
        Me.gcf日付.Name = "gcf日付"
        Me.gcf日付.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日付.Size = New System.Drawing.Size(48, 24)
        Me.gcf日付.TabIndex = 8
        Me.gcf日付.Text = "日付"
        Me.gcf日付.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日付.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf対象年
        '
        Me.gcf対象年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象年.Location = New System.Drawing.Point(201, 93)
        Me.gcf対象年.Name = "gcf対象年"
        Me.gcf対象年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象年.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象年.TabIndex = 10
        Me.gcf対象年.Text = "年"
        Me.gcf対象年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Auto
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb作成)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(3, 294)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(628, 111)
        Me.cntButtons.TabIndex = 1
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(111, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(492, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(111, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(492, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(108, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(495, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(6, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(100, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(108, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(495, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(261, 70)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(95, 27)
        Me.gcb取消.TabIndex = 6
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb作成
        '
        Me.gcb作成.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb作成.Location = New System.Drawing.Point(165, 70)
        Me.gcb作成.Name = "gcb作成"
        Me.gcb作成.PreventMultipleClick = True
        Me.gcb作成.Size = New System.Drawing.Size(95, 27)
        Me.gcb作成.TabIndex = 5
        Me.gcb作成.Text = "Excel(F3)"
        Me.gcb作成.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(357, 70)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(95, 27)
        Me.gcb終了.TabIndex = 7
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(634, 22)
        Me.TitleContainerCtrl1.TabIndex = 2
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gcr学校名称
        '
        Me.gcr学校名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr学校名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr学校名称.Location = New System.Drawing.Point(267, 159)
        Me.gcr学校名称.Name = "gcr学校名称"
        Me.gcr学校名称.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr学校名称.Size = New System.Drawing.Size(342, 24)
        Me.gcr学校名称.TabIndex = 39
        Me.gcr学校名称.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr学校名称.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcr学校名称.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'MYZMI120F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 408)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MYZMI120F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gct都道府県名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb学校区分, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.cnt食品名表示.ResumeLayout(False)
        Me.cnt種類.ResumeLayout(False)
        CType(Me.gcn対象日5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象日4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象日3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn対象日1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc入力範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象日1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb作成 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gct都道府県名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents linライン3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents grb種類選択1 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf種類 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf都道府県名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf日付 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf食品名表示 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt食品名表示 As System.Windows.Forms.Panel
    Friend WithEvents grb食品名表示選択1 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents grb食品名表示選択2 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents cnt種類 As System.Windows.Forms.Panel
    Friend WithEvents gcf学校コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf学校区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmb学校区分 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gcn対象日5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象日4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象日3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象日2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象日5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象日4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象日3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象日2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr学校名称 As GrapeCity.Win.Buttons.GcLabel
End Class

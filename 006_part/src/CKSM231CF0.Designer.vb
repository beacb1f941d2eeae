<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CKSM231CF0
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.chk食品名略称フラグ = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.chk仕入先印字フラグ = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcn期間年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc対象区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr対象名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr学校名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc処理内容 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc入力範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn献立連番TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf献立連番範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn献立連番FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食事区分TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf食事区分範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn食事区分FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf日TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日FR = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf期間範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.linライン3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcbExcel = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立連番TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立連番FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk食品名略称フラグ
        '
        Me.chk食品名略称フラグ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食品名略称フラグ.Location = New System.Drawing.Point(244, 210)
        Me.chk食品名略称フラグ.Name = "chk食品名略称フラグ"
        Me.chk食品名略称フラグ.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chk食品名略称フラグ, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chk食品名略称フラグ.Size = New System.Drawing.Size(203, 26)
        Me.chk食品名略称フラグ.TabIndex = 20
        Me.chk食品名略称フラグ.Text = "食品名は略称を使う"
        Me.chk食品名略称フラグ.UseVisualStyleBackColor = True
        '
        'chk仕入先印字フラグ
        '
        Me.chk仕入先印字フラグ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk仕入先印字フラグ.Location = New System.Drawing.Point(244, 236)
        Me.chk仕入先印字フラグ.Name = "chk仕入先印字フラグ"
        Me.chk仕入先印字フラグ.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chk仕入先印字フラグ, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chk仕入先印字フラグ.Size = New System.Drawing.Size(179, 26)
        Me.chk仕入先印字フラグ.TabIndex = 21
        Me.chk仕入先印字フラグ.Text = "仕入先を印字する"
        Me.chk仕入先印字フラグ.UseVisualStyleBackColor = True
        '
        'gcn期間年
        '
        Me.gcn期間年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn期間年.BackColor = System.Drawing.Color.White
        Me.gcn期間年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn期間年, "期間")
        Me.gcn期間年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間年.DropDown.AllowDrop = False
        Me.gcn期間年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn期間年.ForeColor = System.Drawing.Color.Black
        Me.gcn期間年.HighlightText = True
        Me.gcn期間年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間年.Location = New System.Drawing.Point(244, 90)
        Me.gcn期間年.Name = "gcn期間年"
        Me.gcn期間年.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年.Spin.AllowSpin = False
        Me.gcn期間年.TabIndex = 2
        Me.gcn期間年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間月
        '
        Me.gcn期間月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn期間月.BackColor = System.Drawing.Color.White
        Me.gcn期間月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間月.DropDown.AllowDrop = False
        Me.gcn期間月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間月.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月.HighlightText = True
        Me.gcn期間月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月.Location = New System.Drawing.Point(310, 90)
        Me.gcn期間月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間月.Name = "gcn期間月"
        Me.gcn期間月.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月.Spin.AllowSpin = False
        Me.gcn期間月.TabIndex = 4
        Me.gcn期間月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(108, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.LeftToRight, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.gcc対象区分)
        Me.cntBody.Controls.Add(Me.gcr対象名)
        Me.cntBody.Controls.Add(Me.gcn対象区分)
        Me.cntBody.Controls.Add(Me.gcr学校名)
        Me.cntBody.Controls.Add(Me.gcn学校コード)
        Me.cntBody.Controls.Add(Me.chk仕入先印字フラグ)
        Me.cntBody.Controls.Add(Me.chk食品名略称フラグ)
        Me.cntBody.Controls.Add(Me.gcc処理内容)
        Me.cntBody.Controls.Add(Me.gcc入力範囲)
        Me.cntBody.Controls.Add(Me.gcn献立連番TO)
        Me.cntBody.Controls.Add(Me.gcf献立連番範囲)
        Me.cntBody.Controls.Add(Me.gcn献立連番FR)
        Me.cntBody.Controls.Add(Me.gcn食事区分TO)
        Me.cntBody.Controls.Add(Me.gcf食事区分範囲)
        Me.cntBody.Controls.Add(Me.gcn食事区分FR)
        Me.cntBody.Controls.Add(Me.gcf日TO)
        Me.cntBody.Controls.Add(Me.gcf日FR)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.gcf期間範囲)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.linライン3)
        Me.cntBody.Controls.Add(Me.linライン4)
        Me.cntBody.Controls.Add(Me.gcf処理内容2)
        Me.cntBody.Controls.Add(Me.gcf処理内容1)
        Me.cntBody.Controls.Add(Me.gcn期間月)
        Me.cntBody.Controls.Add(Me.gcn期間年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Location = New System.Drawing.Point(6, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(559, 269)
        Me.cntBody.TabIndex = 0
        '
        'gcc対象区分
        '
        Me.gcc対象区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象区分.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象区分.ForeColor = System.Drawing.Color.White
        Me.gcc対象区分.Location = New System.Drawing.Point(136, 120)
        Me.gcc対象区分.Name = "gcc対象区分"
        Me.gcc対象区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象区分.Size = New System.Drawing.Size(108, 24)
        Me.gcc対象区分.TabIndex = 51
        Me.gcc対象区分.Text = "対象区分"
        Me.gcc対象区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc対象区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcr対象名
        '
        Me.gcr対象名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr対象名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr対象名.Location = New System.Drawing.Point(271, 120)
        Me.gcr対象名.Name = "gcr対象名"
        Me.gcr対象名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr対象名.Size = New System.Drawing.Size(222, 24)
        Me.gcr対象名.TabIndex = 10
        Me.gcr対象名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr対象名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcr対象名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn対象区分.BackColor = System.Drawing.Color.White
        Me.gcn対象区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.gcn対象区分.Location = New System.Drawing.Point(244, 120)
        Me.gcn対象区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Mask
        Me.gcn対象区分.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象区分.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(26, 24)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 9
        Me.gcn対象区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcr学校名
        '
        Me.gcr学校名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr学校名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr学校名.Location = New System.Drawing.Point(326, 120)
        Me.gcr学校名.Name = "gcr学校名"
        Me.gcr学校名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr学校名.Size = New System.Drawing.Size(168, 24)
        Me.gcr学校名.TabIndex = 12
        Me.gcr学校名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr学校名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcr学校名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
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
        Me.gcn学校コード.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コード.HighlightText = True
        Me.gcn学校コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コード.Location = New System.Drawing.Point(244, 120)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(81, 24)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 11
        Me.gcn学校コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc処理内容
        '
        Me.gcc処理内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理内容.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理内容.ForeColor = System.Drawing.Color.White
        Me.gcc処理内容.Location = New System.Drawing.Point(9, 12)
        Me.gcc処理内容.Name = "gcc処理内容"
        Me.gcc処理内容.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理内容.Size = New System.Drawing.Size(108, 24)
        Me.gcc処理内容.TabIndex = 50
        Me.gcc処理内容.Text = "【処理内容】"
        Me.gcc処理内容.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc処理内容.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc入力範囲
        '
        Me.gcc入力範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc入力範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc入力範囲.ForeColor = System.Drawing.Color.White
        Me.gcc入力範囲.Location = New System.Drawing.Point(9, 90)
        Me.gcc入力範囲.Name = "gcc入力範囲"
        Me.gcc入力範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc入力範囲.Size = New System.Drawing.Size(108, 24)
        Me.gcc入力範囲.TabIndex = 49
        Me.gcc入力範囲.Text = "【入力範囲】"
        Me.gcc入力範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc入力範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn献立連番TO
        '
        Me.gcn献立連番TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn献立連番TO.BackColor = System.Drawing.Color.White
        Me.gcn献立連番TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn献立連番TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn献立連番TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立連番TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 0
        Me.gcn献立連番TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn献立連番TO.DropDown.AllowDrop = False
        Me.gcn献立連番TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立連番TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立連番TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn献立連番TO.ForeColor = System.Drawing.Color.Black
        Me.gcn献立連番TO.HighlightText = True
        Me.gcn献立連番TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立連番TO.Location = New System.Drawing.Point(293, 180)
        Me.gcn献立連番TO.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn献立連番TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn献立連番TO.Name = "gcn献立連番TO"
        Me.gcn献立連番TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立連番TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立連番TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn献立連番TO.Spin.AllowSpin = False
        Me.gcn献立連番TO.TabIndex = 16
        Me.gcn献立連番TO.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn献立連番TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf献立連番範囲
        '
        Me.gcf献立連番範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf献立連番範囲.Location = New System.Drawing.Point(270, 180)
        Me.gcf献立連番範囲.Name = "gcf献立連番範囲"
        Me.gcf献立連番範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf献立連番範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf献立連番範囲.TabIndex = 44
        Me.gcf献立連番範囲.Text = "～"
        Me.gcf献立連番範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf献立連番範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn献立連番FR
        '
        Me.gcn献立連番FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn献立連番FR.BackColor = System.Drawing.Color.White
        Me.gcn献立連番FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn献立連番FR, "連番")
        Me.gcn献立連番FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn献立連番FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立連番FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField2.MinDigits = 0
        Me.gcn献立連番FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField2})
        Me.gcn献立連番FR.DropDown.AllowDrop = False
        Me.gcn献立連番FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立連番FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn献立連番FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn献立連番FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn献立連番FR.ForeColor = System.Drawing.Color.Black
        Me.gcn献立連番FR.HighlightText = True
        Me.gcn献立連番FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立連番FR.Location = New System.Drawing.Point(244, 180)
        Me.gcn献立連番FR.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn献立連番FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn献立連番FR.Name = "gcn献立連番FR"
        Me.gcn献立連番FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立連番FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立連番FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn献立連番FR.Spin.AllowSpin = False
        Me.gcn献立連番FR.TabIndex = 15
        Me.gcn献立連番FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn献立連番FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn食事区分TO
        '
        Me.gcn食事区分TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn食事区分TO.BackColor = System.Drawing.Color.White
        Me.gcn食事区分TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食事区分TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcn食事区分TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.DropDown.AllowDrop = False
        Me.gcn食事区分TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn食事区分TO.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn食事区分TO.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.HighlightText = True
        Me.gcn食事区分TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分TO.Location = New System.Drawing.Point(293, 150)
        Me.gcn食事区分TO.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Mask
        Me.gcn食事区分TO.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分TO.Name = "gcn食事区分TO"
        Me.gcn食事区分TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn食事区分TO.Spin.AllowSpin = False
        Me.gcn食事区分TO.TabIndex = 14
        Me.gcn食事区分TO.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf食事区分範囲
        '
        Me.gcf食事区分範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf食事区分範囲.Location = New System.Drawing.Point(270, 150)
        Me.gcf食事区分範囲.Name = "gcf食事区分範囲"
        Me.gcf食事区分範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf食事区分範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf食事区分範囲.TabIndex = 41
        Me.gcf食事区分範囲.Text = "～"
        Me.gcf食事区分範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf食事区分範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn食事区分FR
        '
        Me.gcn食事区分FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn食事区分FR.BackColor = System.Drawing.Color.White
        Me.gcn食事区分FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn食事区分FR, "食事区分")
        Me.gcn食事区分FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcn食事区分FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.DropDown.AllowDrop = False
        Me.gcn食事区分FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn食事区分FR.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn食事区分FR.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.HighlightText = True
        Me.gcn食事区分FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分FR.Location = New System.Drawing.Point(244, 150)
        Me.gcn食事区分FR.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Mask
        Me.gcn食事区分FR.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分FR.Name = "gcn食事区分FR"
        Me.gcn食事区分FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn食事区分FR.Spin.AllowSpin = False
        Me.gcn食事区分FR.TabIndex = 13
        Me.gcn食事区分FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf日TO
        '
        Me.gcf日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日TO.Location = New System.Drawing.Point(456, 90)
        Me.gcf日TO.Name = "gcf日TO"
        Me.gcf日TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf日TO.TabIndex = 39
        Me.gcf日TO.Text = "日"
        Me.gcf日TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf日TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日FR
        '
        Me.gcf日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日FR.Location = New System.Drawing.Point(384, 90)
        Me.gcf日FR.Name = "gcf日FR"
        Me.gcf日FR.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcf日FR.TabIndex = 38
        Me.gcf日FR.Text = "日"
        Me.gcf日FR.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf日FR.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn期間日TO
        '
        Me.gcn期間日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn期間日TO.BackColor = System.Drawing.Color.White
        Me.gcn期間日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.DropDown.AllowDrop = False
        Me.gcn期間日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間日TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.HighlightText = True
        Me.gcn期間日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日TO.Location = New System.Drawing.Point(430, 90)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 8
        Me.gcn期間日TO.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf期間範囲
        '
        Me.gcf期間範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf期間範囲.Location = New System.Drawing.Point(405, 90)
        Me.gcf期間範囲.Name = "gcf期間範囲"
        Me.gcf期間範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf期間範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf期間範囲.TabIndex = 36
        Me.gcf期間範囲.Text = "～"
        Me.gcf期間範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf期間範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn期間日FR
        '
        Me.gcn期間日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Conditional
        Me.gcn期間日FR.BackColor = System.Drawing.Color.White
        Me.gcn期間日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.DropDown.AllowDrop = False
        Me.gcn期間日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間日FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.HighlightText = True
        Me.gcn期間日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日FR.Location = New System.Drawing.Point(358, 90)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 6
        Me.gcn期間日FR.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'linライン3
        '
        Me.linライン3.BackColor = System.Drawing.Color.Black
        Me.linライン3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン3.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン3.Location = New System.Drawing.Point(125, 36)
        Me.linライン3.Name = "linライン3"
        Me.linライン3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン3.Size = New System.Drawing.Size(425, 1)
        Me.linライン3.TabIndex = 26
        Me.linライン3.Text = "～"
        Me.linライン3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン4
        '
        Me.linライン4.BackColor = System.Drawing.Color.Black
        Me.linライン4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン4.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン4.Location = New System.Drawing.Point(125, 60)
        Me.linライン4.Name = "linライン4"
        Me.linライン4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン4.Size = New System.Drawing.Size(425, 1)
        Me.linライン4.TabIndex = 29
        Me.linライン4.Text = "～"
        Me.linライン4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容2
        '
        Me.gcf処理内容2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容2.Location = New System.Drawing.Point(125, 37)
        Me.gcf処理内容2.Name = "gcf処理内容2"
        Me.gcf処理内容2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容2.Size = New System.Drawing.Size(433, 24)
        Me.gcf処理内容2.TabIndex = 27
        Me.gcf処理内容2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理内容2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容1
        '
        Me.gcf処理内容1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容1.Location = New System.Drawing.Point(125, 13)
        Me.gcf処理内容1.Name = "gcf処理内容1"
        Me.gcf処理内容1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容1.Size = New System.Drawing.Size(433, 24)
        Me.gcf処理内容1.TabIndex = 25
        Me.gcf処理内容1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理内容1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(335, 90)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 5
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(286, 90)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 3
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.LeftToRight, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.gcbExcel)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 297)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(559, 98)
        Me.cntButtons.TabIndex = 1
        '
        'gcbExcel
        '
        Me.gcbExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbExcel.Location = New System.Drawing.Point(237, 67)
        Me.gcbExcel.Name = "gcbExcel"
        Me.gcbExcel.PreventMultipleClick = True
        Me.gcbExcel.Size = New System.Drawing.Size(105, 27)
        Me.gcbExcel.TabIndex = 33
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
        Me.gcc操作案内.TabIndex = 50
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
        Me.linライン1.Size = New System.Drawing.Size(425, 1)
        Me.linライン1.TabIndex = 21
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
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
        Me.linライン2.Size = New System.Drawing.Size(425, 1)
        Me.linライン2.TabIndex = 24
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(125, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(433, 24)
        Me.gcf操作案内2.TabIndex = 22
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(125, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(433, 24)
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
        Me.gcb取消.Location = New System.Drawing.Point(342, 67)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(105, 27)
        Me.gcb取消.TabIndex = 35
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(447, 67)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(105, 27)
        Me.gcb終了.TabIndex = 36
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(571, 22)
        Me.TitleContainerCtrl1.TabIndex = 3
        Me.TitleContainerCtrl1.TabStop = False
        '
        'CKSM231CF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(571, 399)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "CKSM231CF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立連番TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立連番FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents linライン3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf日TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf日FR As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf期間範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn食事区分TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf食事区分範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn食事区分FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn献立連番TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf献立連番範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn献立連番FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc入力範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbExcel As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents chk仕入先印字フラグ As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents chk食品名略称フラグ As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcr対象名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr学校名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc対象区分 As GrapeCity.Win.Buttons.GcLabel

End Class

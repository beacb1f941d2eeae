<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MYZMI140F0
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
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.cntアレルギー表示 = New GrapeCity.Win.Containers.GcContainer()
        Me.rdo表示しない = New System.Windows.Forms.RadioButton()
        Me.rdo表示する = New System.Windows.Forms.RadioButton()
        Me.cnt納入業者名 = New GrapeCity.Win.Containers.GcContainer()
        Me.rdo印刷しない = New System.Windows.Forms.RadioButton()
        Me.rdo印刷する = New System.Windows.Forms.RadioButton()
        Me.gcn試案コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cnt食品名 = New GrapeCity.Win.Containers.GcContainer()
        Me.rdo正式名 = New System.Windows.Forms.RadioButton()
        Me.rdo略名 = New System.Windows.Forms.RadioButton()
        Me.gccアレルギー表示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc納入業者 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf試案名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象区分ガイド = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfから = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb作成 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.cntアレルギー表示.SuspendLayout()
        Me.cnt納入業者名.SuspendLayout()
        CType(Me.gcn試案コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt食品名.SuspendLayout()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn期間日TO
        '
        Me.gcn期間日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn期間日TO.BackColor = System.Drawing.Color.White
        Me.gcn期間日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.DropDown.AllowDrop = False
        Me.gcn期間日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間日TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間日TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.HighlightText = True
        Me.gcn期間日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日TO.Location = New System.Drawing.Point(345, 15)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 7
        Me.gcn期間日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間日FR
        '
        Me.gcn期間日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn期間日FR.BackColor = System.Drawing.Color.White
        Me.gcn期間日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.DropDown.AllowDrop = False
        Me.gcn期間日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間日FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間日FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.HighlightText = True
        Me.gcn期間日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日FR.Location = New System.Drawing.Point(264, 15)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 4
        Me.gcn期間日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間月
        '
        Me.gcn期間月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn期間月.BackColor = System.Drawing.Color.White
        Me.gcn期間月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間月.DropDown.AllowDrop = False
        Me.gcn期間月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間月.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間月.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月.HighlightText = True
        Me.gcn期間月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月.Location = New System.Drawing.Point(207, 15)
        Me.gcn期間月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間月.Name = "gcn期間月"
        Me.gcn期間月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月.Spin.AllowSpin = False
        Me.gcn期間月.TabIndex = 2
        Me.gcn期間月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間年
        '
        Me.gcn期間年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn期間年.BackColor = System.Drawing.Color.White
        Me.gcn期間年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn期間年, "【作成日】")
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
        Me.gcn期間年.Location = New System.Drawing.Point(136, 15)
        Me.gcn期間年.Name = "gcn期間年"
        Me.gcn期間年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年.Spin.AllowSpin = False
        Me.gcn期間年.TabIndex = 0
        Me.gcn期間年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象区分.BackColor = System.Drawing.Color.White
        Me.gcn対象区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn対象区分, "【対象】")
        Me.gcn対象区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.DropDown.AllowDrop = False
        Me.gcn対象区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn対象区分.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象区分.ForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.HighlightText = True
        Me.gcn対象区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象区分.Location = New System.Drawing.Point(136, 75)
        Me.gcn対象区分.MaxMinBehavior = CType(2, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gcn対象区分.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象区分.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象区分, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(30, 24)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 11
        Me.gcn対象区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(130, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.Standard, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.cntアレルギー表示)
        Me.cntBody.Controls.Add(Me.cnt納入業者名)
        Me.cntBody.Controls.Add(Me.gcn試案コード)
        Me.cntBody.Controls.Add(Me.cnt食品名)
        Me.cntBody.Controls.Add(Me.gccアレルギー表示)
        Me.cntBody.Controls.Add(Me.gcc納入業者)
        Me.cntBody.Controls.Add(Me.gcc食品名)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.gcf日TO)
        Me.cntBody.Controls.Add(Me.gcf試案名)
        Me.cntBody.Controls.Add(Me.gcf対象区分ガイド)
        Me.cntBody.Controls.Add(Me.gcfから)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.gcf日)
        Me.cntBody.Controls.Add(Me.gcn期間月)
        Me.cntBody.Controls.Add(Me.gcn期間年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcn対象区分)
        Me.cntBody.Location = New System.Drawing.Point(3, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(528, 204)
        Me.cntBody.TabIndex = 7
        '
        'cntアレルギー表示
        '
        Me.cntアレルギー表示.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntアレルギー表示.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.Standard, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntアレルギー表示.Controls.Add(Me.rdo表示しない)
        Me.cntアレルギー表示.Controls.Add(Me.rdo表示する)
        Me.cntアレルギー表示.Location = New System.Drawing.Point(136, 165)
        Me.cntアレルギー表示.Name = "cntアレルギー表示"
        Me.cntアレルギー表示.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntアレルギー表示.Size = New System.Drawing.Size(200, 25)
        Me.cntアレルギー表示.TabIndex = 16
        '
        'rdo表示しない
        '
        Me.rdo表示しない.AutoSize = True
        Me.rdo表示しない.Location = New System.Drawing.Point(117, 3)
        Me.rdo表示しない.Name = "rdo表示しない"
        Me.rdo表示しない.Size = New System.Drawing.Size(74, 20)
        Me.rdo表示しない.TabIndex = 1
        Me.rdo表示しない.TabStop = True
        Me.rdo表示しない.Text = "しない"
        Me.rdo表示しない.UseVisualStyleBackColor = True
        '
        'rdo表示する
        '
        Me.rdo表示する.AutoSize = True
        Me.rdo表示する.Location = New System.Drawing.Point(3, 1)
        Me.rdo表示する.Name = "rdo表示する"
        Me.rdo表示する.Size = New System.Drawing.Size(90, 20)
        Me.rdo表示する.TabIndex = 0
        Me.rdo表示する.TabStop = True
        Me.rdo表示する.Text = "表示する"
        Me.rdo表示する.UseVisualStyleBackColor = True
        '
        'cnt納入業者名
        '
        Me.cnt納入業者名.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cnt納入業者名.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.Standard, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cnt納入業者名.Controls.Add(Me.rdo印刷しない)
        Me.cnt納入業者名.Controls.Add(Me.rdo印刷する)
        Me.cnt納入業者名.Location = New System.Drawing.Point(136, 135)
        Me.cnt納入業者名.Name = "cnt納入業者名"
        Me.cnt納入業者名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt納入業者名.Size = New System.Drawing.Size(200, 25)
        Me.cnt納入業者名.TabIndex = 15
        '
        'rdo印刷しない
        '
        Me.rdo印刷しない.AutoSize = True
        Me.rdo印刷しない.Location = New System.Drawing.Point(117, 3)
        Me.rdo印刷しない.Name = "rdo印刷しない"
        Me.rdo印刷しない.Size = New System.Drawing.Size(74, 20)
        Me.rdo印刷しない.TabIndex = 1
        Me.rdo印刷しない.TabStop = True
        Me.rdo印刷しない.Text = "しない"
        Me.rdo印刷しない.UseVisualStyleBackColor = True
        '
        'rdo印刷する
        '
        Me.rdo印刷する.AutoSize = True
        Me.rdo印刷する.Location = New System.Drawing.Point(3, 1)
        Me.rdo印刷する.Name = "rdo印刷する"
        Me.rdo印刷する.Size = New System.Drawing.Size(90, 20)
        Me.rdo印刷する.TabIndex = 0
        Me.rdo印刷する.TabStop = True
        Me.rdo印刷する.Text = "印刷する"
        Me.rdo印刷する.UseVisualStyleBackColor = True
        '
        'gcn試案コード
        '
        Me.gcn試案コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn試案コード.BackColor = System.Drawing.Color.White
        Me.gcn試案コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn試案コード, "【献立ｽｹｼﾞｭｰﾙ】")
        Me.gcn試案コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn試案コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn試案コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn試案コード.DropDown.AllowDrop = False
        Me.gcn試案コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn試案コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn試案コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn試案コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn試案コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn試案コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn試案コード.ForeColor = System.Drawing.Color.Black
        Me.gcn試案コード.HighlightText = True
        Me.gcn試案コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn試案コード.Location = New System.Drawing.Point(136, 45)
        Me.gcn試案コード.Name = "gcn試案コード"
        Me.gcn試案コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn試案コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn試案コード.Size = New System.Drawing.Size(74, 24)
        Me.gcn試案コード.Spin.AllowSpin = False
        Me.gcn試案コード.TabIndex = 10
        Me.gcn試案コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cnt食品名
        '
        Me.cnt食品名.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cnt食品名.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.Standard, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cnt食品名.Controls.Add(Me.rdo正式名)
        Me.cnt食品名.Controls.Add(Me.rdo略名)
        Me.cnt食品名.Location = New System.Drawing.Point(136, 105)
        Me.cnt食品名.Name = "cnt食品名"
        Me.cnt食品名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt食品名.Size = New System.Drawing.Size(200, 25)
        Me.cnt食品名.TabIndex = 13
        '
        'rdo正式名
        '
        Me.rdo正式名.AutoSize = True
        Me.rdo正式名.Location = New System.Drawing.Point(117, 3)
        Me.rdo正式名.Name = "rdo正式名"
        Me.rdo正式名.Size = New System.Drawing.Size(74, 20)
        Me.rdo正式名.TabIndex = 1
        Me.rdo正式名.TabStop = True
        Me.rdo正式名.Text = "正式名"
        Me.rdo正式名.UseVisualStyleBackColor = True
        '
        'rdo略名
        '
        Me.rdo略名.AutoSize = True
        Me.rdo略名.Location = New System.Drawing.Point(3, 1)
        Me.rdo略名.Name = "rdo略名"
        Me.rdo略名.Size = New System.Drawing.Size(58, 20)
        Me.rdo略名.TabIndex = 0
        Me.rdo略名.TabStop = True
        Me.rdo略名.Text = "略名"
        Me.rdo略名.UseVisualStyleBackColor = True
        '
        'gccアレルギー表示
        '
        Me.gccアレルギー表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccアレルギー表示.DisabledForeColor = System.Drawing.Color.White
        Me.gccアレルギー表示.ForeColor = System.Drawing.Color.White
        Me.gccアレルギー表示.Location = New System.Drawing.Point(6, 165)
        Me.gccアレルギー表示.Name = "gccアレルギー表示"
        Me.gccアレルギー表示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccアレルギー表示.Size = New System.Drawing.Size(130, 24)
        Me.gccアレルギー表示.TabIndex = 17
        Me.gccアレルギー表示.Text = "【ｱﾚﾙｷﾞｰ表示】"
        Me.gccアレルギー表示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccアレルギー表示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc納入業者
        '
        Me.gcc納入業者.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc納入業者.DisabledForeColor = System.Drawing.Color.White
        Me.gcc納入業者.ForeColor = System.Drawing.Color.White
        Me.gcc納入業者.Location = New System.Drawing.Point(6, 135)
        Me.gcc納入業者.Name = "gcc納入業者"
        Me.gcc納入業者.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc納入業者.Size = New System.Drawing.Size(130, 24)
        Me.gcc納入業者.TabIndex = 15
        Me.gcc納入業者.Text = "【納入業者】"
        Me.gcc納入業者.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc納入業者.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc食品名
        '
        Me.gcc食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名.ForeColor = System.Drawing.Color.White
        Me.gcc食品名.Location = New System.Drawing.Point(6, 105)
        Me.gcc食品名.Name = "gcc食品名"
        Me.gcc食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名.Size = New System.Drawing.Size(130, 24)
        Me.gcc食品名.TabIndex = 13
        Me.gcc食品名.Text = "【食品名】"
        Me.gcc食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf日TO
        '
        Me.gcf日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日TO.Location = New System.Drawing.Point(371, 15)
        Me.gcf日TO.Name = "gcf日TO"
        Me.gcf日TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf日TO.TabIndex = 8
        Me.gcf日TO.Text = "日"
        Me.gcf日TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf試案名
        '
        Me.gcf試案名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf試案名.Location = New System.Drawing.Point(213, 45)
        Me.gcf試案名.Name = "gcf試案名"
        Me.gcf試案名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf試案名.Size = New System.Drawing.Size(150, 24)
        Me.gcf試案名.TabIndex = 11
        Me.gcf試案名.Text = "元号99年度99月"
        Me.gcf試案名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf試案名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf対象区分ガイド
        '
        Me.gcf対象区分ガイド.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象区分ガイド.Location = New System.Drawing.Point(169, 75)
        Me.gcf対象区分ガイド.Name = "gcf対象区分ガイド"
        Me.gcf対象区分ガイド.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象区分ガイド.Size = New System.Drawing.Size(270, 24)
        Me.gcf対象区分ガイド.TabIndex = 12
        Me.gcf対象区分ガイド.Text = "1:幼児 2:児童 3:生徒 4:成人"
        Me.gcf対象区分ガイド.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象区分ガイド.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfから
        '
        Me.gcfから.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfから.Location = New System.Drawing.Point(316, 15)
        Me.gcfから.Name = "gcfから"
        Me.gcfから.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfから.Size = New System.Drawing.Size(23, 24)
        Me.gcfから.TabIndex = 6
        Me.gcfから.Text = "～"
        Me.gcfから.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfから.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf日
        '
        Me.gcf日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日.Location = New System.Drawing.Point(290, 15)
        Me.gcf日.Name = "gcf日"
        Me.gcf日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日.Size = New System.Drawing.Size(26, 24)
        Me.gcf日.TabIndex = 5
        Me.gcf日.Text = "日"
        Me.gcf日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(234, 15)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 3
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(178, 15)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 1
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.Standard, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.linライン4)
        Me.cntButtons.Controls.Add(Me.linライン3)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内4)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内3)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb作成)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(3, 231)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(528, 144)
        Me.cntButtons.TabIndex = 8
        '
        'linライン4
        '
        Me.linライン4.BackColor = System.Drawing.Color.Black
        Me.linライン4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン4.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン4.Location = New System.Drawing.Point(111, 101)
        Me.linライン4.Name = "linライン4"
        Me.linライン4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン4.Size = New System.Drawing.Size(405, 1)
        Me.linライン4.TabIndex = 8
        Me.linライン4.Text = "～"
        Me.linライン4.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.linライン4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'linライン3
        '
        Me.linライン3.BackColor = System.Drawing.Color.Black
        Me.linライン3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン3.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン3.Location = New System.Drawing.Point(111, 77)
        Me.linライン3.Name = "linライン3"
        Me.linライン3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン3.Size = New System.Drawing.Size(405, 1)
        Me.linライン3.TabIndex = 6
        Me.linライン3.Text = "～"
        Me.linライン3.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.linライン3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(111, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(405, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(111, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(405, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内4
        '
        Me.gcf操作案内4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内4.Location = New System.Drawing.Point(108, 78)
        Me.gcf操作案内4.Name = "gcf操作案内4"
        Me.gcf操作案内4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内4.Size = New System.Drawing.Size(405, 24)
        Me.gcf操作案内4.TabIndex = 7
        Me.gcf操作案内4.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(108, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(405, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内3
        '
        Me.gcf操作案内3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内3.Location = New System.Drawing.Point(108, 54)
        Me.gcf操作案内3.Name = "gcf操作案内3"
        Me.gcf操作案内3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内3.Size = New System.Drawing.Size(405, 24)
        Me.gcf操作案内3.TabIndex = 5
        Me.gcf操作案内3.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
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
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(108, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(405, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(201, 111)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(120, 27)
        Me.gcb取消.TabIndex = 11
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb作成
        '
        Me.gcb作成.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb作成.Location = New System.Drawing.Point(78, 111)
        Me.gcb作成.Name = "gcb作成"
        Me.gcb作成.PreventMultipleClick = True
        Me.gcb作成.Size = New System.Drawing.Size(120, 27)
        Me.gcb作成.TabIndex = 10
        Me.gcb作成.Text = "Excel(F3)"
        Me.gcb作成.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(324, 111)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(120, 27)
        Me.gcb終了.TabIndex = 12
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(534, 22)
        Me.TitleContainerCtrl1.TabIndex = 6
        Me.TitleContainerCtrl1.TabStop = False
        '
        'MYZMI140F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(534, 383)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MYZMI140F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.cntアレルギー表示.ResumeLayout(False)
        Me.cntアレルギー表示.PerformLayout()
        Me.cnt納入業者名.ResumeLayout(False)
        Me.cnt納入業者名.PerformLayout()
        CType(Me.gcn試案コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt食品名.ResumeLayout(False)
        Me.cnt食品名.PerformLayout()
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
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb作成 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cnt食品名 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents rdo正式名 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo略名 As System.Windows.Forms.RadioButton
    Friend WithEvents gcc食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
    Friend WithEvents gcn試案コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntアレルギー表示 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents rdo表示しない As System.Windows.Forms.RadioButton
    Friend WithEvents rdo表示する As System.Windows.Forms.RadioButton
    Friend WithEvents cnt納入業者名 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents rdo印刷しない As System.Windows.Forms.RadioButton
    Friend WithEvents rdo印刷する As System.Windows.Forms.RadioButton
    Friend WithEvents gccアレルギー表示 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc納入業者 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象区分ガイド As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf試案名 As GrapeCity.Win.Buttons.GcLabel
End Class

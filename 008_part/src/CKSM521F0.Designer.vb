<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CKSM521F0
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
        Me.GcMouse1 = New GrapeCity.Win.Components.GcMouse(Me.components)
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn開始日 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn開始月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn開始年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn終了日 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc食品略名使用 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcc使用日毎 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc仕入先毎 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン3_S6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfから2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn終了仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccページ換え = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf終了日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf開始日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc仕入先範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn開始仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cnt文字 = New System.Windows.Forms.Panel()
        Me.gcc納品日毎 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcfから = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf開始月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf開始年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc日付範囲 = New GrapeCity.Win.Buttons.GcLabel()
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
        CType(Me.gcn開始日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn開始月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn開始年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn終了日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn終了仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn開始仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt文字.SuspendLayout()
        Me.cntButtons.SuspendLayout()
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(465, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gcn開始日
        '
        Me.gcn開始日.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn開始日.BackColor = System.Drawing.Color.White
        Me.gcn開始日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn開始日.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn開始日.DisabledBackColor = System.Drawing.Color.White
        Me.gcn開始日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn開始日.DropDown.AllowDrop = False
        Me.gcn開始日.Fields.DecimalPart.MaxDigits = 0
        Me.gcn開始日.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn開始日.Fields.IntegerPart.MaxDigits = 2
        Me.gcn開始日.Fields.SignPrefix.NegativePattern = ""
        Me.gcn開始日.ForeColor = System.Drawing.Color.Black
        Me.gcn開始日.HighlightText = True
        Me.gcn開始日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn開始日.Location = New System.Drawing.Point(238, 36)
        Me.gcn開始日.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn開始日.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn開始日.Name = "gcn開始日"
        Me.gcn開始日.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn開始日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gcn開始日, Me.gcn開始日, Me.gcn開始日, Me.gcn開始日}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn開始日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn開始日.Size = New System.Drawing.Size(26, 24)
        Me.gcn開始日.Spin.AllowSpin = False
        Me.gcn開始日.TabIndex = 4
        Me.gcn開始日.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn開始日.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn開始月
        '
        Me.gcn開始月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn開始月.BackColor = System.Drawing.Color.White
        Me.gcn開始月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn開始月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn開始月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn開始月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn開始月.DropDown.AllowDrop = False
        Me.gcn開始月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn開始月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn開始月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn開始月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn開始月.ForeColor = System.Drawing.Color.Black
        Me.gcn開始月.HighlightText = True
        Me.gcn開始月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn開始月.Location = New System.Drawing.Point(188, 36)
        Me.gcn開始月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn開始月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn開始月.Name = "gcn開始月"
        Me.gcn開始月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn開始月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gcn開始月, Me.gcn開始月, Me.gcn開始月, Me.gcn開始月}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn開始月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn開始月.Size = New System.Drawing.Size(26, 24)
        Me.gcn開始月.Spin.AllowSpin = False
        Me.gcn開始月.TabIndex = 3
        Me.gcn開始月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn開始月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn開始年
        '
        Me.gcn開始年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn開始年.BackColor = System.Drawing.Color.White
        Me.gcn開始年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn開始年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn開始年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn開始年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn開始年.DropDown.AllowDrop = False
        Me.gcn開始年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn開始年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn開始年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn開始年.ForeColor = System.Drawing.Color.Black
        Me.gcn開始年.HighlightText = True
        Me.gcn開始年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn開始年.Location = New System.Drawing.Point(123, 36)
        Me.gcn開始年.Name = "gcn開始年"
        Me.gcn開始年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn開始年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gcn開始年, Me.gcn開始年, Me.gcn開始年, Me.gcn開始年}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn開始年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn開始年.Size = New System.Drawing.Size(42, 24)
        Me.gcn開始年.Spin.AllowSpin = False
        Me.gcn開始年.TabIndex = 2
        Me.gcn開始年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn開始年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn終了日
        '
        Me.gcn終了日.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn終了日.BackColor = System.Drawing.Color.White
        Me.gcn終了日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn終了日.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn終了日.DisabledBackColor = System.Drawing.Color.White
        Me.gcn終了日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn終了日.DropDown.AllowDrop = False
        Me.gcn終了日.Fields.DecimalPart.MaxDigits = 0
        Me.gcn終了日.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn終了日.Fields.IntegerPart.MaxDigits = 2
        Me.gcn終了日.Fields.SignPrefix.NegativePattern = ""
        Me.gcn終了日.ForeColor = System.Drawing.Color.Black
        Me.gcn終了日.HighlightText = True
        Me.gcn終了日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn終了日.Location = New System.Drawing.Point(327, 36)
        Me.gcn終了日.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn終了日.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn終了日.Name = "gcn終了日"
        Me.gcn終了日.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn終了日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gcn終了日, Me.gcn終了日, Me.gcn終了日, Me.gcn終了日}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn終了日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn終了日.Size = New System.Drawing.Size(26, 24)
        Me.gcn終了日.Spin.AllowSpin = False
        Me.gcn終了日.TabIndex = 5
        Me.gcn終了日.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn終了日.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc食品略名使用
        '
        Me.gcc食品略名使用.AutoSize = True
        Me.gcc食品略名使用.Location = New System.Drawing.Point(129, 174)
        Me.gcc食品略名使用.Name = "gcc食品略名使用"
        Me.gcc食品略名使用.Size = New System.Drawing.Size(206, 19)
        Me.gcc食品略名使用.TabIndex = 10
        Me.gcc食品略名使用.Text = "食品名は略名を使用する"
        Me.gcc食品略名使用.UseVisualStyleBackColor = True
        '
        'gcc使用日毎
        '
        Me.gcc使用日毎.AutoSize = True
        Me.gcc使用日毎.Location = New System.Drawing.Point(6, 4)
        Me.gcc使用日毎.Name = "gcc使用日毎"
        Me.gcc使用日毎.Size = New System.Drawing.Size(190, 19)
        Me.gcc使用日毎.TabIndex = 6
        Me.gcc使用日毎.TabStop = True
        Me.gcc使用日毎.Text = "使用日毎にページ換え"
        Me.gcc使用日毎.UseVisualStyleBackColor = True
        '
        'gcc仕入先毎
        '
        Me.gcc仕入先毎.AutoSize = True
        Me.gcc仕入先毎.Location = New System.Drawing.Point(6, 30)
        Me.gcc仕入先毎.Name = "gcc仕入先毎"
        Me.gcc仕入先毎.Size = New System.Drawing.Size(190, 19)
        Me.gcc仕入先毎.TabIndex = 7
        Me.gcc仕入先毎.TabStop = True
        Me.gcc仕入先毎.Text = "仕入先毎にページ換え"
        Me.gcc仕入先毎.UseVisualStyleBackColor = True
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.AllChildren
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.North, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.linライン3_S6)
        Me.cntBody.Controls.Add(Me.gcfから2)
        Me.cntBody.Controls.Add(Me.gcn終了仕入先コード)
        Me.cntBody.Controls.Add(Me.gccページ換え)
        Me.cntBody.Controls.Add(Me.gcc食品略名使用)
        Me.cntBody.Controls.Add(Me.gcn終了日)
        Me.cntBody.Controls.Add(Me.gcf終了日)
        Me.cntBody.Controls.Add(Me.gcf開始日)
        Me.cntBody.Controls.Add(Me.gcc仕入先範囲)
        Me.cntBody.Controls.Add(Me.gcn開始仕入先コード)
        Me.cntBody.Controls.Add(Me.cnt文字)
        Me.cntBody.Controls.Add(Me.gcfから)
        Me.cntBody.Controls.Add(Me.gcn開始日)
        Me.cntBody.Controls.Add(Me.gcn開始月)
        Me.cntBody.Controls.Add(Me.gcn開始年)
        Me.cntBody.Controls.Add(Me.gcf開始月)
        Me.cntBody.Controls.Add(Me.gcf開始年)
        Me.cntBody.Controls.Add(Me.gcc日付範囲)
        Me.cntBody.Location = New System.Drawing.Point(6, 27)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(452, 219)
        Me.cntBody.TabIndex = 2
        '
        'linライン3_S6
        '
        Me.linライン3_S6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.linライン3_S6.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン3_S6.Location = New System.Drawing.Point(90, 159)
        Me.linライン3_S6.Name = "linライン3_S6"
        Me.linライン3_S6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン3_S6.Size = New System.Drawing.Size(300, 3)
        Me.linライン3_S6.TabIndex = 53
        Me.linライン3_S6.Text = "～"
        Me.linライン3_S6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン3_S6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfから2
        '
        Me.gcfから2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfから2.Location = New System.Drawing.Point(204, 6)
        Me.gcfから2.Name = "gcfから2"
        Me.gcfから2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfから2.Size = New System.Drawing.Size(23, 24)
        Me.gcfから2.TabIndex = 52
        Me.gcfから2.Text = "～"
        Me.gcfから2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcfから2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn終了仕入先コード
        '
        Me.gcn終了仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn終了仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcn終了仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn終了仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn終了仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn終了仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn終了仕入先コード.DropDown.AllowDrop = False
        Me.gcn終了仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn終了仕入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn終了仕入先コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn終了仕入先コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn終了仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn終了仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcn終了仕入先コード.HighlightText = True
        Me.gcn終了仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn終了仕入先コード.Location = New System.Drawing.Point(234, 6)
        Me.gcn終了仕入先コード.Name = "gcn終了仕入先コード"
        Me.gcn終了仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn終了仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn終了仕入先コード.Size = New System.Drawing.Size(75, 24)
        Me.gcn終了仕入先コード.Spin.AllowSpin = False
        Me.gcn終了仕入先コード.TabIndex = 1
        Me.gcn終了仕入先コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn終了仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccページ換え
        '
        Me.gccページ換え.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccページ換え.DisabledForeColor = System.Drawing.Color.White
        Me.gccページ換え.ForeColor = System.Drawing.Color.White
        Me.gccページ換え.Location = New System.Drawing.Point(6, 66)
        Me.gccページ換え.Name = "gccページ換え"
        Me.gccページ換え.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccページ換え.Size = New System.Drawing.Size(117, 24)
        Me.gccページ換え.TabIndex = 48
        Me.gccページ換え.Text = "【　条　件　】"
        Me.gccページ換え.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccページ換え.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf終了日
        '
        Me.gcf終了日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf終了日.Location = New System.Drawing.Point(357, 36)
        Me.gcf終了日.Name = "gcf終了日"
        Me.gcf終了日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf終了日.Size = New System.Drawing.Size(66, 24)
        Me.gcf終了日.TabIndex = 46
        Me.gcf終了日.Text = "日まで"
        Me.gcf終了日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf終了日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf開始日
        '
        Me.gcf開始日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf開始日.Location = New System.Drawing.Point(267, 36)
        Me.gcf開始日.Name = "gcf開始日"
        Me.gcf開始日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf開始日.Size = New System.Drawing.Size(23, 24)
        Me.gcf開始日.TabIndex = 44
        Me.gcf開始日.Text = "日"
        Me.gcf開始日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf開始日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc仕入先範囲
        '
        Me.gcc仕入先範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc仕入先範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc仕入先範囲.ForeColor = System.Drawing.Color.White
        Me.gcc仕入先範囲.Location = New System.Drawing.Point(6, 6)
        Me.gcc仕入先範囲.Name = "gcc仕入先範囲"
        Me.gcc仕入先範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc仕入先範囲.Size = New System.Drawing.Size(117, 24)
        Me.gcc仕入先範囲.TabIndex = 42
        Me.gcc仕入先範囲.Text = "【仕入先範囲】"
        Me.gcc仕入先範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc仕入先範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn開始仕入先コード
        '
        Me.gcn開始仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn開始仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcn開始仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn開始仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn開始仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn開始仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn開始仕入先コード.DropDown.AllowDrop = False
        Me.gcn開始仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn開始仕入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn開始仕入先コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn開始仕入先コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn開始仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn開始仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcn開始仕入先コード.HighlightText = True
        Me.gcn開始仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn開始仕入先コード.Location = New System.Drawing.Point(123, 6)
        Me.gcn開始仕入先コード.Name = "gcn開始仕入先コード"
        Me.gcn開始仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn開始仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn開始仕入先コード.Size = New System.Drawing.Size(75, 24)
        Me.gcn開始仕入先コード.Spin.AllowSpin = False
        Me.gcn開始仕入先コード.TabIndex = 0
        Me.gcn開始仕入先コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn開始仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cnt文字
        '
        Me.cnt文字.Controls.Add(Me.gcc納品日毎)
        Me.cnt文字.Controls.Add(Me.gcc使用日毎)
        Me.cnt文字.Controls.Add(Me.gcc仕入先毎)
        Me.cnt文字.Location = New System.Drawing.Point(123, 66)
        Me.cnt文字.Name = "cnt文字"
        Me.cnt文字.Size = New System.Drawing.Size(303, 87)
        Me.cnt文字.TabIndex = 9
        '
        'gcc納品日毎
        '
        Me.gcc納品日毎.AutoSize = True
        Me.gcc納品日毎.Location = New System.Drawing.Point(6, 57)
        Me.gcc納品日毎.Name = "gcc納品日毎"
        Me.gcc納品日毎.Size = New System.Drawing.Size(190, 19)
        Me.gcc納品日毎.TabIndex = 8
        Me.gcc納品日毎.TabStop = True
        Me.gcc納品日毎.Text = "納品日毎にページ換え"
        Me.gcc納品日毎.UseVisualStyleBackColor = True
        '
        'gcfから
        '
        Me.gcfから.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfから.Location = New System.Drawing.Point(297, 36)
        Me.gcfから.Name = "gcfから"
        Me.gcfから.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfから.Size = New System.Drawing.Size(23, 24)
        Me.gcfから.TabIndex = 12
        Me.gcfから.Text = "～"
        Me.gcfから.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcfから.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf開始月
        '
        Me.gcf開始月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf開始月.Location = New System.Drawing.Point(214, 36)
        Me.gcf開始月.Name = "gcf開始月"
        Me.gcf開始月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf開始月.Size = New System.Drawing.Size(26, 24)
        Me.gcf開始月.TabIndex = 9
        Me.gcf開始月.Text = "月"
        Me.gcf開始月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf開始月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf開始年
        '
        Me.gcf開始年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf開始年.Location = New System.Drawing.Point(165, 36)
        Me.gcf開始年.Name = "gcf開始年"
        Me.gcf開始年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf開始年.Size = New System.Drawing.Size(23, 24)
        Me.gcf開始年.TabIndex = 7
        Me.gcf開始年.Text = "年"
        Me.gcf開始年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf開始年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc日付範囲
        '
        Me.gcc日付範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc日付範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc日付範囲.ForeColor = System.Drawing.Color.White
        Me.gcc日付範囲.Location = New System.Drawing.Point(6, 36)
        Me.gcc日付範囲.Name = "gcc日付範囲"
        Me.gcc日付範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc日付範囲.Size = New System.Drawing.Size(117, 24)
        Me.gcc日付範囲.TabIndex = 0
        Me.gcc日付範囲.Text = "【日付範囲　】"
        Me.gcc日付範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc日付範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(273, 74)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(93, 27)
        Me.gcb終了.TabIndex = 2
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(180, 74)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(93, 27)
        Me.gcb取消.TabIndex = 1
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(6, 5)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(117, 24)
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
        Me.gcbEXCEL表.Location = New System.Drawing.Point(78, 74)
        Me.gcbEXCEL表.Name = "gcbEXCEL表"
        Me.gcbEXCEL表.PreventMultipleClick = True
        Me.gcbEXCEL表.Size = New System.Drawing.Size(103, 27)
        Me.gcbEXCEL表.TabIndex = 0
        Me.gcbEXCEL表.Text = "Excel(F3)"
        Me.gcbEXCEL表.UseVisualStyleBackColor = False
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.AllChildren
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.North, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcbEXCEL表)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 248)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(453, 115)
        Me.cntButtons.TabIndex = 3
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(129, 30)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(303, 1)
        Me.linライン1.TabIndex = 29
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(129, 54)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(303, 1)
        Me.linライン2.TabIndex = 28
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(129, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(303, 24)
        Me.gcf操作案内2.TabIndex = 2
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(129, 4)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(303, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'CKSM521F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(465, 366)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "CKSM521F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn開始日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn開始月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn開始年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn終了日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.cntBody.PerformLayout()
        CType(Me.gcn終了仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn開始仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt文字.ResumeLayout(False)
        Me.cnt文字.PerformLayout()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc仕入先毎 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc使用日毎 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc食品略名使用 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbEXCEL表 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc日付範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn開始日 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn開始月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn開始年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf開始月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf開始年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt文字 As System.Windows.Forms.Panel
    Friend WithEvents gcn終了日 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf終了日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf開始日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc仕入先範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn開始仕入先コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccページ換え As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn終了仕入先コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc納品日毎 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン3_S6 As GrapeCity.Win.Buttons.GcLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZENVOVELF0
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZENVOVELF0))
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn対象年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn発注群FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn発注群TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc発注群_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象月_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcl発注群 = New GrapeCity.Win.Editors.GcListBox()
        Me.gcf範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月度_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclタイトル_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc操作案内_S8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1_S7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbEXCEL表 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn発注群FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn発注群TO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcl発注群, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn対象年
        '
        Me.gcn対象年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.ControlEnter
        Me.gcn対象年.BackColor = System.Drawing.Color.White
        Me.gcn対象年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象年.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcn対象年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象年.DropDown.AllowDrop = False
        Me.gcn対象年.Enabled = False
        Me.gcn対象年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn対象年.ForeColor = System.Drawing.Color.Black
        Me.gcn対象年.HighlightText = True
        Me.gcn対象年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象年.Location = New System.Drawing.Point(192, 75)
        Me.gcn対象年.Name = "gcn対象年"
        Me.gcn対象年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1, Me.GcShortcut1}, New String() {"NextControl", "PreviousControl"}))
        Me.gcn対象年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象年.Size = New System.Drawing.Size(42, 24)
        Me.gcn対象年.Spin.AllowSpin = False
        Me.gcn対象年.TabIndex = 1
        Me.gcn対象年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn対象年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcn対象月
        '
        Me.gcn対象月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.ControlEnter
        Me.gcn対象月.BackColor = System.Drawing.Color.White
        Me.gcn対象月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象月.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcn対象月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象月.DropDown.AllowDrop = False
        Me.gcn対象月.Enabled = False
        Me.gcn対象月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象月.ForeColor = System.Drawing.Color.Black
        Me.gcn対象月.HighlightText = True
        Me.gcn対象月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象月.Location = New System.Drawing.Point(294, 75)
        Me.gcn対象月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象月.Name = "gcn対象月"
        Me.gcn対象月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return, System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1, Me.GcShortcut1}, New String() {"NextControl", "PreviousControl"}))
        Me.gcn対象月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象月.Size = New System.Drawing.Size(26, 24)
        Me.gcn対象月.Spin.AllowSpin = False
        Me.gcn対象月.TabIndex = 3
        Me.gcn対象月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcn発注群FR
        '
        Me.gcn発注群FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.ControlEnter
        Me.gcn発注群FR.BackColor = System.Drawing.Color.White
        Me.gcn発注群FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn発注群FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn発注群FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn発注群FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn発注群FR.DropDown.AllowDrop = False
        Me.gcn発注群FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn発注群FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn発注群FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn発注群FR.Fields.IntegerPart.MinDigits = 2
        Me.gcn発注群FR.ForeColor = System.Drawing.Color.Black
        Me.gcn発注群FR.HighlightText = True
        Me.gcn発注群FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn発注群FR.Location = New System.Drawing.Point(192, 114)
        Me.gcn発注群FR.Name = "gcn発注群FR"
        Me.gcn発注群FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注群FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn発注群FR.Size = New System.Drawing.Size(24, 24)
        Me.gcn発注群FR.Spin.AllowSpin = False
        Me.gcn発注群FR.TabIndex = 5
        Me.gcn発注群FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcn発注群TO
        '
        Me.gcn発注群TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.ControlEnter
        Me.gcn発注群TO.BackColor = System.Drawing.Color.White
        Me.gcn発注群TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn発注群TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn発注群TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn発注群TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn発注群TO.DropDown.AllowDrop = False
        Me.gcn発注群TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn発注群TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn発注群TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn発注群TO.Fields.IntegerPart.MinDigits = 2
        Me.gcn発注群TO.ForeColor = System.Drawing.Color.Black
        Me.gcn発注群TO.HighlightText = True
        Me.gcn発注群TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn発注群TO.Location = New System.Drawing.Point(246, 114)
        Me.gcn発注群TO.Name = "gcn発注群TO"
        Me.gcn発注群TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn発注群TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn発注群TO.Size = New System.Drawing.Size(24, 24)
        Me.gcn発注群TO.Spin.AllowSpin = False
        Me.gcn発注群TO.TabIndex = 7
        Me.gcn発注群TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.ApplyToAllControls
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(99, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntBody.Controls.Add(Me.gcc発注群_S7)
        Me.cntBody.Controls.Add(Me.gcc対象月_S7)
        Me.cntBody.Controls.Add(Me.gcl発注群)
        Me.cntBody.Controls.Add(Me.gcn発注群TO)
        Me.cntBody.Controls.Add(Me.gcf範囲)
        Me.cntBody.Controls.Add(Me.gcn対象月)
        Me.cntBody.Controls.Add(Me.gcn対象年)
        Me.cntBody.Controls.Add(Me.gcf月度_S7)
        Me.cntBody.Controls.Add(Me.gcf年_S7)
        Me.cntBody.Controls.Add(Me.gclタイトル_S7)
        Me.cntBody.Controls.Add(Me.gcn発注群FR)
        Me.cntBody.Location = New System.Drawing.Point(6, 6)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(581, 348)
        Me.cntBody.TabIndex = 0
        '
        'gcc発注群_S7
        '
        Me.gcc発注群_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc発注群_S7.DisabledForeColor = System.Drawing.Color.White
        Me.gcc発注群_S7.ForeColor = System.Drawing.Color.White
        Me.gcc発注群_S7.Location = New System.Drawing.Point(72, 114)
        Me.gcc発注群_S7.Name = "gcc発注群_S7"
        Me.gcc発注群_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc発注群_S7.Size = New System.Drawing.Size(69, 24)
        Me.gcc発注群_S7.TabIndex = 10
        Me.gcc発注群_S7.Text = "発注群"
        Me.gcc発注群_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc発注群_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        '
        'gcc対象月_S7
        '
        Me.gcc対象月_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象月_S7.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象月_S7.ForeColor = System.Drawing.Color.White
        Me.gcc対象月_S7.Location = New System.Drawing.Point(72, 75)
        Me.gcc対象月_S7.Name = "gcc対象月_S7"
        Me.gcc対象月_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象月_S7.Size = New System.Drawing.Size(69, 24)
        Me.gcc対象月_S7.TabIndex = 9
        Me.gcc対象月_S7.Text = "対象月"
        Me.gcc対象月_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc対象月_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        '
        'gcl発注群
        '
        Me.gcl発注群.BackColor = System.Drawing.Color.White
        Me.gcl発注群.BackgroundImage = CType(resources.GetObject("gcl発注群.BackgroundImage"), System.Drawing.Image)
        Me.gcl発注群.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gcl発注群.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcl発注群.ForeColor = System.Drawing.Color.Black
        Me.gcl発注群.GridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.gcl発注群.ListHeaderPane.Height = 22
        Me.gcl発注群.ListHeaderPane.Visible = False
        Me.gcl発注群.Location = New System.Drawing.Point(299, 114)
        Me.gcl発注群.Name = "gcl発注群"
        Me.gcl発注群.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gcl発注群.SingleBorderColor = System.Drawing.Color.Black
        Me.gcl発注群.Size = New System.Drawing.Size(217, 220)
        Me.gcl発注群.TabIndex = 8
        Me.gcl発注群.TabStop = False
        '
        'gcf範囲
        '
        Me.gcf範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf範囲.Location = New System.Drawing.Point(219, 114)
        Me.gcf範囲.Name = "gcf範囲"
        Me.gcf範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf範囲.TabIndex = 6
        Me.gcf範囲.Text = "～"
        Me.gcf範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf月度_S7
        '
        Me.gcf月度_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月度_S7.Location = New System.Drawing.Point(333, 75)
        Me.gcf月度_S7.Name = "gcf月度_S7"
        Me.gcf月度_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月度_S7.Size = New System.Drawing.Size(86, 24)
        Me.gcf月度_S7.TabIndex = 4
        Me.gcf月度_S7.Text = "月度分"
        Me.gcf月度_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf月度_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年_S7
        '
        Me.gcf年_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年_S7.Location = New System.Drawing.Point(258, 75)
        Me.gcf年_S7.Name = "gcf年_S7"
        Me.gcf年_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年_S7.Size = New System.Drawing.Size(23, 24)
        Me.gcf年_S7.TabIndex = 2
        Me.gcf年_S7.Text = "年"
        Me.gcf年_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf年_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclタイトル_S7
        '
        Me.gclタイトル_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclタイトル_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gclタイトル_S7.Location = New System.Drawing.Point(116, 18)
        Me.gclタイトル_S7.Name = "gclタイトル_S7"
        Me.gclタイトル_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gclタイトル_S7.Size = New System.Drawing.Size(348, 24)
        Me.gclタイトル_S7.TabIndex = 0
        Me.gclタイトル_S7.Text = "選定結果表　作成"
        Me.gclタイトル_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclタイトル_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.ApplyToAllControls
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntButtons.Controls.Add(Me.gcc操作案内_S8)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1_S7)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcbEXCEL表)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 357)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(581, 141)
        Me.cntButtons.TabIndex = 1
        '
        'gcc操作案内_S8
        '
        Me.gcc操作案内_S8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内_S8.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内_S8.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内_S8.Location = New System.Drawing.Point(36, 12)
        Me.gcc操作案内_S8.Name = "gcc操作案内_S8"
        Me.gcc操作案内_S8.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内_S8.Size = New System.Drawing.Size(46, 39)
        Me.gcc操作案内_S8.TabIndex = 0
        Me.gcc操作案内_S8.Text = "操作" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "案内"
        Me.gcc操作案内_S8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc操作案内_S8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        Me.gcc操作案内_S8.WrapMode = GrapeCity.Win.Common.TextWrapMode.CharWrap
        '
        'gcf操作案内1_S7
        '
        Me.gcf操作案内1_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1_S7.Location = New System.Drawing.Point(84, 12)
        Me.gcf操作案内1_S7.Name = "gcf操作案内1_S7"
        Me.gcf操作案内1_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1_S7.Size = New System.Drawing.Size(447, 39)
        Me.gcf操作案内1_S7.TabIndex = 1
        Me.gcf操作案内1_S7.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8xxxx-xxxx9xx" & _
    "xx-xxxx0"
        Me.gcf操作案内1_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        Me.gcf操作案内1_S7.WrapMode = GrapeCity.Win.Common.TextWrapMode.CharWrap
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(234, 82)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(108, 32)
        Me.gcb取消.TabIndex = 5
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcbEXCEL表
        '
        Me.gcbEXCEL表.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbEXCEL表.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbEXCEL表.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbEXCEL表.Location = New System.Drawing.Point(126, 82)
        Me.gcbEXCEL表.Name = "gcbEXCEL表"
        Me.gcbEXCEL表.PreventMultipleClick = True
        Me.gcbEXCEL表.Size = New System.Drawing.Size(108, 32)
        Me.gcbEXCEL表.TabIndex = 3
        Me.gcbEXCEL表.Text = "Excel(F3)"
        Me.gcbEXCEL表.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(342, 82)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(108, 32)
        Me.gcb終了.TabIndex = 6
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'ZENVOVELF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(593, 501)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "ZENVOVELF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn発注群FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn発注群TO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcl発注群, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gclタイトル_S7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn発注群FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月度_S7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年_S7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc操作案内_S8 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1_S7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcbEXCEL表 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcl発注群 As GrapeCity.Win.Editors.GcListBox
    Friend WithEvents gcn発注群TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc発注群_S7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象月_S7 As GrapeCity.Win.Buttons.GcLabel
End Class

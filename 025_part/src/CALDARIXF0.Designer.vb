<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CALDARIXF0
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
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc発注区分リテラル = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr学校名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象区分見出し = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象区分リテラル = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcbExcel = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcShortcut1
        '
        '
        'GcStylePlus1
        '
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Undefined, GrapeCity.Win.Common.TextWrapMode.Undefined)
        Me.cntBody.Controls.Add(Me.linライン7)
        Me.cntBody.Controls.Add(Me.linライン6)
        Me.cntBody.Controls.Add(Me.linライン5)
        Me.cntBody.Controls.Add(Me.linライン4)
        Me.cntBody.Controls.Add(Me.linライン3)
        Me.cntBody.Controls.Add(Me.gcf操作案内7)
        Me.cntBody.Controls.Add(Me.gcf操作案内6)
        Me.cntBody.Controls.Add(Me.gcf操作案内5)
        Me.cntBody.Controls.Add(Me.gcf操作案内4)
        Me.cntBody.Controls.Add(Me.gcf操作案内3)
        Me.cntBody.Controls.Add(Me.gcc対象月)
        Me.cntBody.Controls.Add(Me.gcn対象年)
        Me.cntBody.Controls.Add(Me.gcf対象年)
        Me.cntBody.Controls.Add(Me.gcn対象月)
        Me.cntBody.Controls.Add(Me.gcf対象月)
        Me.cntBody.Controls.Add(Me.gcc発注区分リテラル)
        Me.cntBody.Controls.Add(Me.gcn対象区分)
        Me.cntBody.Controls.Add(Me.gcr学校名)
        Me.cntBody.Controls.Add(Me.gcn学校コード)
        Me.cntBody.Controls.Add(Me.linライン2)
        Me.cntBody.Controls.Add(Me.linライン1)
        Me.cntBody.Controls.Add(Me.gcf操作案内2)
        Me.cntBody.Controls.Add(Me.gcc操作案内)
        Me.cntBody.Controls.Add(Me.gcf対象区分見出し)
        Me.cntBody.Controls.Add(Me.gcf対象区分リテラル)
        Me.cntBody.Controls.Add(Me.gcf操作案内1)
        Me.cntBody.Location = New System.Drawing.Point(6, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(578, 342)
        Me.cntBody.TabIndex = 1
        '
        'linライン7
        '
        Me.linライン7.BackColor = System.Drawing.Color.Black
        Me.linライン7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン7.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン7.Location = New System.Drawing.Point(132, 185)
        Me.linライン7.Name = "linライン7"
        Me.linライン7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン7.Size = New System.Drawing.Size(402, 1)
        Me.linライン7.TabIndex = 26
        Me.linライン7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン6
        '
        Me.linライン6.BackColor = System.Drawing.Color.Black
        Me.linライン6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン6.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン6.Location = New System.Drawing.Point(132, 163)
        Me.linライン6.Name = "linライン6"
        Me.linライン6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン6.Size = New System.Drawing.Size(402, 1)
        Me.linライン6.TabIndex = 25
        Me.linライン6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン5
        '
        Me.linライン5.BackColor = System.Drawing.Color.Black
        Me.linライン5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン5.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン5.Location = New System.Drawing.Point(132, 138)
        Me.linライン5.Name = "linライン5"
        Me.linライン5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン5.Size = New System.Drawing.Size(402, 1)
        Me.linライン5.TabIndex = 24
        Me.linライン5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン4
        '
        Me.linライン4.BackColor = System.Drawing.Color.Black
        Me.linライン4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン4.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン4.Location = New System.Drawing.Point(132, 113)
        Me.linライン4.Name = "linライン4"
        Me.linライン4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン4.Size = New System.Drawing.Size(402, 1)
        Me.linライン4.TabIndex = 23
        Me.linライン4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン3
        '
        Me.linライン3.BackColor = System.Drawing.Color.Black
        Me.linライン3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン3.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン3.Location = New System.Drawing.Point(132, 88)
        Me.linライン3.Name = "linライン3"
        Me.linライン3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン3.Size = New System.Drawing.Size(402, 1)
        Me.linライン3.TabIndex = 22
        Me.linライン3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内7
        '
        Me.gcf操作案内7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内7.Location = New System.Drawing.Point(132, 162)
        Me.gcf操作案内7.Name = "gcf操作案内7"
        Me.gcf操作案内7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内7.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内7.TabIndex = 13
        Me.gcf操作案内7.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内6
        '
        Me.gcf操作案内6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内6.Location = New System.Drawing.Point(132, 140)
        Me.gcf操作案内6.Name = "gcf操作案内6"
        Me.gcf操作案内6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内6.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内6.TabIndex = 12
        Me.gcf操作案内6.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内5
        '
        Me.gcf操作案内5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内5.Location = New System.Drawing.Point(132, 115)
        Me.gcf操作案内5.Name = "gcf操作案内5"
        Me.gcf操作案内5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内5.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内5.TabIndex = 11
        Me.gcf操作案内5.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内4
        '
        Me.gcf操作案内4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内4.Location = New System.Drawing.Point(132, 90)
        Me.gcf操作案内4.Name = "gcf操作案内4"
        Me.gcf操作案内4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内4.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内4.TabIndex = 10
        Me.gcf操作案内4.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内3
        '
        Me.gcf操作案内3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内3.Location = New System.Drawing.Point(132, 65)
        Me.gcf操作案内3.Name = "gcf操作案内3"
        Me.gcf操作案内3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内3.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内3.TabIndex = 9
        Me.gcf操作案内3.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc対象月
        '
        Me.gcc対象月.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象月.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象月.ForeColor = System.Drawing.Color.White
        Me.gcc対象月.Location = New System.Drawing.Point(33, 267)
        Me.gcc対象月.Name = "gcc対象月"
        Me.gcc対象月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象月.Size = New System.Drawing.Size(96, 24)
        Me.gcc対象月.TabIndex = 17
        Me.gcc対象月.Text = "【対象月】　"
        Me.gcc対象月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc対象月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象年
        '
        Me.gcn対象年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Strip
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
        Me.gcn対象年.Location = New System.Drawing.Point(135, 267)
        Me.gcn対象年.Name = "gcn対象年"
        Me.gcn対象年.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象年.Size = New System.Drawing.Size(42, 24)
        Me.gcn対象年.Spin.AllowSpin = False
        Me.gcn対象年.TabIndex = 4
        Me.gcn対象年.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        '
        'gcf対象年
        '
        Me.gcf対象年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象年.Location = New System.Drawing.Point(180, 267)
        Me.gcf対象年.Name = "gcf対象年"
        Me.gcf対象年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象年.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象年.TabIndex = 18
        Me.gcf対象年.Text = "年"
        Me.gcf対象年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf対象年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象月
        '
        Me.gcn対象月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Strip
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
        Me.gcn対象月.Location = New System.Drawing.Point(207, 267)
        Me.gcn対象月.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Switch
        Me.gcn対象月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象月.Name = "gcn対象月"
        Me.gcn対象月.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象月.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象月.Spin.AllowSpin = False
        Me.gcn対象月.TabIndex = 5
        Me.gcn対象月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        '
        'gcf対象月
        '
        Me.gcf対象月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象月.Location = New System.Drawing.Point(237, 267)
        Me.gcf対象月.Name = "gcf対象月"
        Me.gcf対象月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象月.Size = New System.Drawing.Size(66, 24)
        Me.gcf対象月.TabIndex = 19
        Me.gcf対象月.Text = "月度分"
        Me.gcf対象月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf対象月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc発注区分リテラル
        '
        Me.gcc発注区分リテラル.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc発注区分リテラル.DisabledForeColor = System.Drawing.Color.White
        Me.gcc発注区分リテラル.ForeColor = System.Drawing.Color.White
        Me.gcc発注区分リテラル.Location = New System.Drawing.Point(33, 229)
        Me.gcc発注区分リテラル.Name = "gcc発注区分リテラル"
        Me.gcc発注区分リテラル.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc発注区分リテラル.Size = New System.Drawing.Size(96, 24)
        Me.gcc発注区分リテラル.TabIndex = 14
        Me.gcc発注区分リテラル.Text = "【発注区分】"
        Me.gcc発注区分リテラル.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc発注区分リテラル.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Strip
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
        Me.gcn対象区分.ForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.HighlightText = True
        Me.gcn対象区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象区分.Location = New System.Drawing.Point(237, 229)
        Me.gcn対象区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Switch
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(26, 24)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 2
        Me.gcn対象区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        '
        'gcr学校名
        '
        Me.gcr学校名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr学校名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr学校名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr学校名.Location = New System.Drawing.Point(324, 229)
        Me.gcr学校名.Name = "gcr学校名"
        Me.gcr学校名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr学校名.Size = New System.Drawing.Size(156, 24)
        Me.gcr学校名.TabIndex = 1
        Me.gcr学校名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr学校名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcr学校名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Strip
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
        Me.gcn学校コード.Location = New System.Drawing.Point(237, 229)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(88, 24)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 0
        Me.gcn学校コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(132, 64)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(402, 1)
        Me.linライン2.TabIndex = 21
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(132, 38)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(402, 1)
        Me.linライン1.TabIndex = 20
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(132, 40)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内2.TabIndex = 8
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(33, 15)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(96, 24)
        Me.gcc操作案内.TabIndex = 6
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf対象区分見出し
        '
        Me.gcf対象区分見出し.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象区分見出し.Location = New System.Drawing.Point(133, 229)
        Me.gcf対象区分見出し.Name = "gcf対象区分見出し"
        Me.gcf対象区分見出し.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象区分見出し.Size = New System.Drawing.Size(89, 24)
        Me.gcf対象区分見出し.TabIndex = 15
        Me.gcf対象区分見出し.Text = "対象区分"
        Me.gcf対象区分見出し.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf対象区分見出し.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf対象区分リテラル
        '
        Me.gcf対象区分リテラル.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象区分リテラル.Location = New System.Drawing.Point(270, 229)
        Me.gcf対象区分リテラル.Name = "gcf対象区分リテラル"
        Me.gcf対象区分リテラル.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象区分リテラル.Size = New System.Drawing.Size(239, 24)
        Me.gcf対象区分リテラル.TabIndex = 16
        Me.gcf対象区分リテラル.Text = "1:幼児 2:児童 3:生徒 4:成人"
        Me.gcf対象区分リテラル.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf対象区分リテラル.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(132, 15)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内1.TabIndex = 7
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Undefined, GrapeCity.Win.Common.TextWrapMode.Undefined)
        Me.cntButtons.Controls.Add(Me.gcbExcel)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 372)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(578, 69)
        Me.cntButtons.TabIndex = 2
        '
        'gcbExcel
        '
        Me.gcbExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcbExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbExcel.Location = New System.Drawing.Point(165, 12)
        Me.gcbExcel.Name = "gcbExcel"
        Me.gcbExcel.PreventMultipleClick = True
        Me.gcbExcel.Size = New System.Drawing.Size(104, 27)
        Me.gcbExcel.TabIndex = 0
        Me.gcbExcel.Text = "Excel(F3)"
        Me.gcbExcel.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(294, 12)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(104, 27)
        Me.gcb終了.TabIndex = 1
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(590, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'CALDARIXF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(590, 449)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "CALDARIXF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "青葉県給注文書"
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbExcel As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcf対象区分見出し As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc発注区分リテラル As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr学校名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc対象月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象区分リテラル As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン5 As GrapeCity.Win.Buttons.GcLabel

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NGSNA120F0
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
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn試案コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc発注区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc学校 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrグループ名称 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccグループNo = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnグループNo = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr学校名称 = New GrapeCity.Win.Buttons.GcLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grb印字しない = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.grb印字する = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcc購入先印字 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cnt名称 = New System.Windows.Forms.Panel()
        Me.grb正式名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.grb略名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcr試案名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc作成期間 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccスケジュールNo = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日FR = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf期間範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbExcel = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gcn試案コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcnグループNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.cnt名称.SuspendLayout()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn試案コード
        '
        Me.gcn試案コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn試案コード.BackColor = System.Drawing.Color.White
        Me.gcn試案コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn試案コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn試案コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn試案コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn試案コード.DropDown.AllowDrop = False
        Me.gcn試案コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn試案コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn試案コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn試案コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn試案コード.ForeColor = System.Drawing.Color.Black
        Me.gcn試案コード.HighlightText = True
        Me.gcn試案コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn試案コード.Location = New System.Drawing.Point(158, 82)
        Me.gcn試案コード.Name = "gcn試案コード"
        Me.gcn試案コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn試案コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn試案コード.Size = New System.Drawing.Size(66, 24)
        Me.gcn試案コード.Spin.AllowSpin = False
        Me.gcn試案コード.TabIndex = 16
        Me.gcn試案コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn試案コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間年
        '
        Me.gcn期間年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn期間年.BackColor = System.Drawing.Color.White
        Me.gcn期間年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間年.DropDown.AllowDrop = False
        Me.gcn期間年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn期間年.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間年.ForeColor = System.Drawing.Color.Black
        Me.gcn期間年.HighlightText = True
        Me.gcn期間年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間年.Location = New System.Drawing.Point(158, 46)
        Me.gcn期間年.Name = "gcn期間年"
        Me.gcn期間年.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年.Spin.AllowSpin = False
        Me.gcn期間年.TabIndex = 6
        Me.gcn期間年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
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
        Me.gcn期間月.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月.HighlightText = True
        Me.gcn期間月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月.Location = New System.Drawing.Point(224, 46)
        Me.gcn期間月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間月.Name = "gcn期間月"
        Me.gcn期間月.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月.Spin.AllowSpin = False
        Me.gcn期間月.TabIndex = 8
        Me.gcn期間月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Unchecked_Enabled
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(108, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.[Default], GrapeCity.Win.Containers.CaptionOrientation.[Default], GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntBody.Controls.Add(Me.gcc発注区分)
        Me.cntBody.Controls.Add(Me.gcc学校)
        Me.cntBody.Controls.Add(Me.gcrグループ名称)
        Me.cntBody.Controls.Add(Me.gccグループNo)
        Me.cntBody.Controls.Add(Me.gcnグループNo)
        Me.cntBody.Controls.Add(Me.gcn学校コード)
        Me.cntBody.Controls.Add(Me.gcr学校名称)
        Me.cntBody.Controls.Add(Me.Panel1)
        Me.cntBody.Controls.Add(Me.gcc購入先印字)
        Me.cntBody.Controls.Add(Me.cnt名称)
        Me.cntBody.Controls.Add(Me.gcr試案名)
        Me.cntBody.Controls.Add(Me.gcc食品名)
        Me.cntBody.Controls.Add(Me.gcc作成期間)
        Me.cntBody.Controls.Add(Me.gccスケジュールNo)
        Me.cntBody.Controls.Add(Me.gcf日TO)
        Me.cntBody.Controls.Add(Me.gcf日FR)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.gcf期間範囲)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.gcn期間月)
        Me.cntBody.Controls.Add(Me.gcn期間年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcn試案コード)
        Me.cntBody.Location = New System.Drawing.Point(6, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(661, 196)
        Me.cntBody.TabIndex = 0
        '
        'gcc発注区分
        '
        Me.gcc発注区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc発注区分.DisabledForeColor = System.Drawing.Color.White
        Me.gcc発注区分.ForeColor = System.Drawing.Color.White
        Me.gcc発注区分.Location = New System.Drawing.Point(9, 10)
        Me.gcc発注区分.Name = "gcc発注区分"
        Me.gcc発注区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc発注区分.Size = New System.Drawing.Size(96, 24)
        Me.gcc発注区分.TabIndex = 0
        Me.gcc発注区分.Text = "【発注区分】"
        Me.gcc発注区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcc発注区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc学校
        '
        Me.gcc学校.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc学校.DisabledForeColor = System.Drawing.Color.White
        Me.gcc学校.ForeColor = System.Drawing.Color.White
        Me.gcc学校.Location = New System.Drawing.Point(141, 10)
        Me.gcc学校.Name = "gcc学校"
        Me.gcc学校.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc学校.Size = New System.Drawing.Size(110, 24)
        Me.gcc学校.TabIndex = 1
        Me.gcc学校.Text = "　学校コード"
        Me.gcc学校.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcc学校.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrグループ名称
        '
        Me.gcrグループ名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrグループ名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrグループ名称.Location = New System.Drawing.Point(282, 10)
        Me.gcrグループ名称.Name = "gcrグループ名称"
        Me.gcrグループ名称.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrグループ名称.Size = New System.Drawing.Size(342, 24)
        Me.gcrグループ名称.TabIndex = 3
        Me.gcrグループ名称.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcrグループ名称.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcrグループ名称.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccグループNo
        '
        Me.gccグループNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccグループNo.DisabledForeColor = System.Drawing.Color.White
        Me.gccグループNo.ForeColor = System.Drawing.Color.White
        Me.gccグループNo.Location = New System.Drawing.Point(141, 10)
        Me.gccグループNo.Name = "gccグループNo"
        Me.gccグループNo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccグループNo.Size = New System.Drawing.Size(110, 24)
        Me.gccグループNo.TabIndex = 4
        Me.gccグループNo.Text = "　ｸﾞﾙｰﾌﾟ"
        Me.gccグループNo.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gccグループNo.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnグループNo
        '
        Me.gcnグループNo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnグループNo.BackColor = System.Drawing.Color.White
        Me.gcnグループNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnグループNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnグループNo.DisabledBackColor = System.Drawing.Color.White
        Me.gcnグループNo.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnグループNo.DropDown.AllowDrop = False
        Me.gcnグループNo.Fields.DecimalPart.MaxDigits = 0
        Me.gcnグループNo.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnグループNo.Fields.IntegerPart.MaxDigits = 1
        Me.gcnグループNo.ForeColor = System.Drawing.Color.Black
        Me.gcnグループNo.HighlightText = True
        Me.gcnグループNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnグループNo.Location = New System.Drawing.Point(251, 10)
        Me.gcnグループNo.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.[Event]
        Me.gcnグループNo.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcnグループNo.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcnグループNo.Name = "gcnグループNo"
        Me.gcnグループNo.NegativeColor = System.Drawing.Color.Black
        Me.gcnグループNo.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnグループNo.Size = New System.Drawing.Size(30, 24)
        Me.gcnグループNo.Spin.AllowSpin = False
        Me.gcnグループNo.TabIndex = 2
        Me.gcnグループNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcnグループNo.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コード
        '
        Me.gcn学校コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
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
        Me.gcn学校コード.Location = New System.Drawing.Point(251, 10)
        Me.gcn学校コード.Name = "gcn学校コード"
        Me.gcn学校コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn学校コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コード.Size = New System.Drawing.Size(60, 24)
        Me.gcn学校コード.Spin.AllowSpin = False
        Me.gcn学校コード.TabIndex = 2
        Me.gcn学校コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcr学校名称
        '
        Me.gcr学校名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr学校名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr学校名称.Location = New System.Drawing.Point(312, 10)
        Me.gcr学校名称.Name = "gcr学校名称"
        Me.gcr学校名称.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr学校名称.Size = New System.Drawing.Size(342, 24)
        Me.gcr学校名称.TabIndex = 4
        Me.gcr学校名称.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr学校名称.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcr学校名称.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grb印字しない)
        Me.Panel1.Controls.Add(Me.grb印字する)
        Me.Panel1.Location = New System.Drawing.Point(158, 148)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 30)
        Me.Panel1.TabIndex = 20
        '
        'grb印字しない
        '
        Me.grb印字しない.Location = New System.Drawing.Point(12, 7)
        Me.grb印字しない.Name = "grb印字しない"
        Me.grb印字しない.Size = New System.Drawing.Size(129, 21)
        Me.grb印字しない.TabIndex = 0
        Me.grb印字しない.TabStop = True
        Me.grb印字しない.Text = "印字しない"
        Me.grb印字しない.UseVisualStyleBackColor = True
        '
        'grb印字する
        '
        Me.grb印字する.Location = New System.Drawing.Point(162, 7)
        Me.grb印字する.Name = "grb印字する"
        Me.grb印字する.Size = New System.Drawing.Size(128, 21)
        Me.grb印字する.TabIndex = 1
        Me.grb印字する.TabStop = True
        Me.grb印字する.Text = "印字する"
        Me.grb印字する.UseVisualStyleBackColor = True
        '
        'gcc購入先印字
        '
        Me.gcc購入先印字.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc購入先印字.DisabledForeColor = System.Drawing.Color.White
        Me.gcc購入先印字.ForeColor = System.Drawing.Color.White
        Me.gcc購入先印字.Location = New System.Drawing.Point(9, 154)
        Me.gcc購入先印字.Name = "gcc購入先印字"
        Me.gcc購入先印字.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc購入先印字.Size = New System.Drawing.Size(149, 24)
        Me.gcc購入先印字.TabIndex = 22
        Me.gcc購入先印字.Text = "【購入先の印字】"
        Me.gcc購入先印字.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcc購入先印字.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cnt名称
        '
        Me.cnt名称.Controls.Add(Me.grb正式名)
        Me.cnt名称.Controls.Add(Me.grb略名)
        Me.cnt名称.Location = New System.Drawing.Point(158, 112)
        Me.cnt名称.Name = "cnt名称"
        Me.cnt名称.Size = New System.Drawing.Size(375, 30)
        Me.cnt名称.TabIndex = 19
        '
        'grb正式名
        '
        Me.grb正式名.Location = New System.Drawing.Point(12, 7)
        Me.grb正式名.Name = "grb正式名"
        Me.grb正式名.Size = New System.Drawing.Size(129, 21)
        Me.grb正式名.TabIndex = 0
        Me.grb正式名.TabStop = True
        Me.grb正式名.Text = "正式名を使用"
        Me.grb正式名.UseVisualStyleBackColor = True
        '
        'grb略名
        '
        Me.grb略名.Location = New System.Drawing.Point(162, 7)
        Me.grb略名.Name = "grb略名"
        Me.grb略名.Size = New System.Drawing.Size(128, 21)
        Me.grb略名.TabIndex = 1
        Me.grb略名.TabStop = True
        Me.grb略名.Text = "略名を使用"
        Me.grb略名.UseVisualStyleBackColor = True
        '
        'gcr試案名
        '
        Me.gcr試案名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr試案名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr試案名.Location = New System.Drawing.Point(225, 82)
        Me.gcr試案名.Name = "gcr試案名"
        Me.gcr試案名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr試案名.Size = New System.Drawing.Size(336, 24)
        Me.gcr試案名.TabIndex = 17
        Me.gcr試案名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr試案名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcr試案名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc食品名
        '
        Me.gcc食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名.ForeColor = System.Drawing.Color.White
        Me.gcc食品名.Location = New System.Drawing.Point(9, 118)
        Me.gcc食品名.Name = "gcc食品名"
        Me.gcc食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名.Size = New System.Drawing.Size(149, 24)
        Me.gcc食品名.TabIndex = 18
        Me.gcc食品名.Text = "【食品名】"
        Me.gcc食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcc食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc作成期間
        '
        Me.gcc作成期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc作成期間.DisabledForeColor = System.Drawing.Color.White
        Me.gcc作成期間.ForeColor = System.Drawing.Color.White
        Me.gcc作成期間.Location = New System.Drawing.Point(9, 46)
        Me.gcc作成期間.Name = "gcc作成期間"
        Me.gcc作成期間.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc作成期間.Size = New System.Drawing.Size(149, 24)
        Me.gcc作成期間.TabIndex = 5
        Me.gcc作成期間.Text = "【作成期間】"
        Me.gcc作成期間.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcc作成期間.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccスケジュールNo
        '
        Me.gccスケジュールNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccスケジュールNo.DisabledForeColor = System.Drawing.Color.White
        Me.gccスケジュールNo.ForeColor = System.Drawing.Color.White
        Me.gccスケジュールNo.Location = New System.Drawing.Point(9, 82)
        Me.gccスケジュールNo.Name = "gccスケジュールNo"
        Me.gccスケジュールNo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccスケジュールNo.Size = New System.Drawing.Size(149, 24)
        Me.gccスケジュールNo.TabIndex = 15
        Me.gccスケジュールNo.Text = "【献立試案コード】"
        Me.gccスケジュールNo.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gccスケジュールNo.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日TO
        '
        Me.gcf日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日TO.Location = New System.Drawing.Point(370, 46)
        Me.gcf日TO.Name = "gcf日TO"
        Me.gcf日TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf日TO.TabIndex = 14
        Me.gcf日TO.Text = "日"
        Me.gcf日TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf日TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日FR
        '
        Me.gcf日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日FR.Location = New System.Drawing.Point(298, 46)
        Me.gcf日FR.Name = "gcf日FR"
        Me.gcf日FR.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcf日FR.TabIndex = 11
        Me.gcf日FR.Text = "日"
        Me.gcf日FR.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf日FR.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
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
        Me.gcn期間日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.HighlightText = True
        Me.gcn期間日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日TO.Location = New System.Drawing.Point(344, 46)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 13
        Me.gcn期間日TO.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf期間範囲
        '
        Me.gcf期間範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf期間範囲.Location = New System.Drawing.Point(319, 46)
        Me.gcf期間範囲.Name = "gcf期間範囲"
        Me.gcf期間範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf期間範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf期間範囲.TabIndex = 12
        Me.gcf期間範囲.Text = "～"
        Me.gcf期間範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf期間範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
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
        Me.gcn期間日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.HighlightText = True
        Me.gcn期間日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日FR.Location = New System.Drawing.Point(272, 46)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 10
        Me.gcn期間日FR.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(249, 46)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 9
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(200, 46)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 7
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Unchecked_Enabled
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.[Default], GrapeCity.Win.Containers.CaptionOrientation.[Default], GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcbExcel)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 223)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(661, 96)
        Me.cntButtons.TabIndex = 1
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(308, 66)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(130, 27)
        Me.gcb取消.TabIndex = 1
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcbExcel
        '
        Me.gcbExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbExcel.Location = New System.Drawing.Point(177, 66)
        Me.gcbExcel.Name = "gcbExcel"
        Me.gcbExcel.PreventMultipleClick = True
        Me.gcbExcel.Size = New System.Drawing.Size(130, 27)
        Me.gcbExcel.TabIndex = 0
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
        Me.gcc操作案内.Size = New System.Drawing.Size(114, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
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
        Me.linライン1.TabIndex = 2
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
        Me.linライン2.Size = New System.Drawing.Size(425, 1)
        Me.linライン2.TabIndex = 4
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
        Me.gcf操作案内2.Size = New System.Drawing.Size(433, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(125, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(433, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(439, 66)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(130, 27)
        Me.gcb終了.TabIndex = 2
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(673, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'NGSNA120F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(673, 321)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "NGSNA120F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn試案コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcnグループNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.cnt名称.ResumeLayout(False)
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn試案コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcf日TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf日FR As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf期間範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc作成期間 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccスケジュールNo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbExcel As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents grb正式名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents grb略名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr試案名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt名称 As System.Windows.Forms.Panel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grb印字しない As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents grb印字する As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc購入先印字 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccグループNo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnグループNo As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr学校名称 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc学校 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrグループ名称 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc発注区分 As GrapeCity.Win.Buttons.GcLabel
End Class

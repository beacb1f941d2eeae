<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MYZMI160F0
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn試案コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc作成日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc献立スケジュール = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr対象名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象区分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cnt名称 = New System.Windows.Forms.Panel()
        Me.grb正式名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.grb略名 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gcr試案名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日FR = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf期間範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内3 = New GrapeCity.Win.Buttons.GcLabel()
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
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt名称.SuspendLayout()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn試案コード
        '
        Me.gcn試案コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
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
        Me.gcn試案コード.Location = New System.Drawing.Point(151, 27)
        Me.gcn試案コード.Name = "gcn試案コード"
        Me.gcn試案コード.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn試案コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn試案コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn試案コード.Size = New System.Drawing.Size(66, 24)
        Me.gcn試案コード.Spin.AllowSpin = False
        Me.gcn試案コード.TabIndex = 1
        Me.gcn試案コード.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn試案コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcn期間月
        '
        Me.gcn期間月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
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
        Me.gcn期間月.Location = New System.Drawing.Point(217, 70)
        Me.gcn期間月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間月.Name = "gcn期間月"
        Me.gcn期間月.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月.Spin.AllowSpin = False
        Me.gcn期間月.TabIndex = 6
        Me.gcn期間月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(135, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.None, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntBody.Controls.Add(Me.gcc作成日)
        Me.cntBody.Controls.Add(Me.gcc対象区分)
        Me.cntBody.Controls.Add(Me.gcc献立スケジュール)
        Me.cntBody.Controls.Add(Me.gcn試案コード)
        Me.cntBody.Controls.Add(Me.gcr対象名)
        Me.cntBody.Controls.Add(Me.gcn対象区分)
        Me.cntBody.Controls.Add(Me.cnt名称)
        Me.cntBody.Controls.Add(Me.gcr試案名)
        Me.cntBody.Controls.Add(Me.gcc食品名)
        Me.cntBody.Controls.Add(Me.gcf日TO)
        Me.cntBody.Controls.Add(Me.gcf日FR)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.gcf期間範囲)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.gcn期間月)
        Me.cntBody.Controls.Add(Me.gcn期間年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Location = New System.Drawing.Point(6, 25)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(571, 201)
        Me.cntBody.TabIndex = 0
        '
        'gcc作成日
        '
        Me.gcc作成日.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc作成日.DisabledForeColor = System.Drawing.Color.White
        Me.gcc作成日.ForeColor = System.Drawing.Color.White
        Me.gcc作成日.Location = New System.Drawing.Point(9, 70)
        Me.gcc作成日.Name = "gcc作成日"
        Me.gcc作成日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc作成日.Size = New System.Drawing.Size(135, 24)
        Me.gcc作成日.TabIndex = 3
        Me.gcc作成日.Text = "【作成日】"
        Me.gcc作成日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc作成日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc対象区分
        '
        Me.gcc対象区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象区分.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象区分.ForeColor = System.Drawing.Color.White
        Me.gcc対象区分.Location = New System.Drawing.Point(9, 114)
        Me.gcc対象区分.Name = "gcc対象区分"
        Me.gcc対象区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象区分.Size = New System.Drawing.Size(135, 24)
        Me.gcc対象区分.TabIndex = 13
        Me.gcc対象区分.Text = "【対象】"
        Me.gcc対象区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc対象区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc献立スケジュール
        '
        Me.gcc献立スケジュール.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc献立スケジュール.DisabledForeColor = System.Drawing.Color.White
        Me.gcc献立スケジュール.ForeColor = System.Drawing.Color.White
        Me.gcc献立スケジュール.Location = New System.Drawing.Point(9, 27)
        Me.gcc献立スケジュール.Name = "gcc献立スケジュール"
        Me.gcc献立スケジュール.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc献立スケジュール.Size = New System.Drawing.Size(135, 24)
        Me.gcc献立スケジュール.TabIndex = 0
        Me.gcc献立スケジュール.Text = "【献立ｽｹｼﾞｭｰﾙ】"
        Me.gcc献立スケジュール.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc献立スケジュール.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcr対象名
        '
        Me.gcr対象名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr対象名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr対象名.Location = New System.Drawing.Point(180, 114)
        Me.gcr対象名.Name = "gcr対象名"
        Me.gcr対象名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr対象名.Size = New System.Drawing.Size(378, 24)
        Me.gcr対象名.TabIndex = 15
        Me.gcr対象名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr対象名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcr対象名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象区分
        '
        Me.gcn対象区分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
        Me.gcn対象区分.BackColor = System.Drawing.Color.White
        Me.gcn対象区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象区分.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象区分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.DropDown.AllowDrop = False
        Me.gcn対象区分.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象区分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象区分.Fields.IntegerPart.MaxDigits = 1
        Me.gcn対象区分.ForeColor = System.Drawing.Color.Black
        Me.gcn対象区分.HighlightText = True
        Me.gcn対象区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象区分.Location = New System.Drawing.Point(151, 114)
        Me.gcn対象区分.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Saturation
        Me.gcn対象区分.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn対象区分.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.Name = "gcn対象区分"
        Me.gcn対象区分.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象区分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象区分.Size = New System.Drawing.Size(26, 24)
        Me.gcn対象区分.Spin.AllowSpin = False
        Me.gcn対象区分.TabIndex = 14
        Me.gcn対象区分.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn対象区分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'cnt名称
        '
        Me.cnt名称.Controls.Add(Me.grb正式名)
        Me.cnt名称.Controls.Add(Me.grb略名)
        Me.cnt名称.Location = New System.Drawing.Point(151, 156)
        Me.cnt名称.Name = "cnt名称"
        Me.cnt名称.Size = New System.Drawing.Size(237, 30)
        Me.cnt名称.TabIndex = 17
        '
        'grb正式名
        '
        Me.grb正式名.Location = New System.Drawing.Point(110, 3)
        Me.grb正式名.Name = "grb正式名"
        Me.grb正式名.Size = New System.Drawing.Size(99, 21)
        Me.grb正式名.TabIndex = 1
        Me.grb正式名.TabStop = True
        Me.grb正式名.Text = "正式名"
        Me.grb正式名.UseVisualStyleBackColor = True
        '
        'grb略名
        '
        Me.grb略名.Location = New System.Drawing.Point(12, 3)
        Me.grb略名.Name = "grb略名"
        Me.grb略名.Size = New System.Drawing.Size(98, 21)
        Me.grb略名.TabIndex = 0
        Me.grb略名.TabStop = True
        Me.grb略名.Text = "略名"
        Me.grb略名.UseVisualStyleBackColor = True
        '
        'gcr試案名
        '
        Me.gcr試案名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcr試案名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr試案名.Location = New System.Drawing.Point(219, 27)
        Me.gcr試案名.Name = "gcr試案名"
        Me.gcr試案名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr試案名.Size = New System.Drawing.Size(342, 24)
        Me.gcr試案名.TabIndex = 2
        Me.gcr試案名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcr試案名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcr試案名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc食品名
        '
        Me.gcc食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名.ForeColor = System.Drawing.Color.White
        Me.gcc食品名.Location = New System.Drawing.Point(9, 158)
        Me.gcc食品名.Name = "gcc食品名"
        Me.gcc食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名.Size = New System.Drawing.Size(135, 24)
        Me.gcc食品名.TabIndex = 16
        Me.gcc食品名.Text = "【食品名】"
        Me.gcc食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日TO
        '
        Me.gcf日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日TO.Location = New System.Drawing.Point(363, 70)
        Me.gcf日TO.Name = "gcf日TO"
        Me.gcf日TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf日TO.TabIndex = 12
        Me.gcf日TO.Text = "日"
        Me.gcf日TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日FR
        '
        Me.gcf日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日FR.Location = New System.Drawing.Point(291, 70)
        Me.gcf日FR.Name = "gcf日FR"
        Me.gcf日FR.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcf日FR.TabIndex = 9
        Me.gcf日FR.Text = "日"
        Me.gcf日FR.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日FR.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn期間日TO
        '
        Me.gcn期間日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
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
        Me.gcn期間日TO.Location = New System.Drawing.Point(337, 70)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 11
        Me.gcn期間日TO.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcf期間範囲
        '
        Me.gcf期間範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf期間範囲.Location = New System.Drawing.Point(312, 70)
        Me.gcf期間範囲.Name = "gcf期間範囲"
        Me.gcf期間範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf期間範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf期間範囲.TabIndex = 10
        Me.gcf期間範囲.Text = "～"
        Me.gcf期間範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf期間範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn期間日FR
        '
        Me.gcn期間日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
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
        Me.gcn期間日FR.Location = New System.Drawing.Point(265, 70)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 8
        Me.gcn期間日FR.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcn期間年
        '
        Me.gcn期間年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enable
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
        Me.gcn期間年.Location = New System.Drawing.Point(151, 70)
        Me.gcn期間年.Name = "gcn期間年"
        Me.gcn期間年.NegativeColor = System.Drawing.Color.Black
        Me.gcn期間年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年.Spin.AllowSpin = False
        Me.gcn期間年.TabIndex = 4
        Me.gcn期間年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.DisplayOnly
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(242, 70)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 7
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(193, 70)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 5
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.None, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons.Controls.Add(Me.linライン3)
        Me.cntButtons.Controls.Add(Me.linライン4)
        Me.cntButtons.Controls.Add(Me.gcf操作案内4)
        Me.cntButtons.Controls.Add(Me.gcf操作案内3)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcbExcel)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 231)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(572, 151)
        Me.cntButtons.TabIndex = 2
        '
        'linライン3
        '
        Me.linライン3.BackColor = System.Drawing.Color.Black
        Me.linライン3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン3.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン3.Location = New System.Drawing.Point(125, 78)
        Me.linライン3.Name = "linライン3"
        Me.linライン3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン3.Size = New System.Drawing.Size(418, 1)
        Me.linライン3.TabIndex = 6
        Me.linライン3.Text = "～"
        Me.linライン3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.linライン3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン4
        '
        Me.linライン4.BackColor = System.Drawing.Color.Black
        Me.linライン4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン4.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン4.Location = New System.Drawing.Point(125, 102)
        Me.linライン4.Name = "linライン4"
        Me.linライン4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン4.Size = New System.Drawing.Size(418, 1)
        Me.linライン4.TabIndex = 8
        Me.linライン4.Text = "～"
        Me.linライン4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.linライン4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内4
        '
        Me.gcf操作案内4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内4.Location = New System.Drawing.Point(125, 79)
        Me.gcf操作案内4.Name = "gcf操作案内4"
        Me.gcf操作案内4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内4.Size = New System.Drawing.Size(426, 24)
        Me.gcf操作案内4.TabIndex = 7
        Me.gcf操作案内4.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内3
        '
        Me.gcf操作案内3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内3.Location = New System.Drawing.Point(125, 55)
        Me.gcf操作案内3.Name = "gcf操作案内3"
        Me.gcf操作案内3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内3.Size = New System.Drawing.Size(426, 24)
        Me.gcf操作案内3.TabIndex = 5
        Me.gcf操作案内3.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(218, 114)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(130, 27)
        Me.gcb取消.TabIndex = 10
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcbExcel
        '
        Me.gcbExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbExcel.Location = New System.Drawing.Point(88, 114)
        Me.gcbExcel.Name = "gcbExcel"
        Me.gcbExcel.PreventMultipleClick = True
        Me.gcbExcel.Size = New System.Drawing.Size(130, 27)
        Me.gcbExcel.TabIndex = 9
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
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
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
        Me.linライン1.Size = New System.Drawing.Size(418, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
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
        Me.linライン2.Size = New System.Drawing.Size(418, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(125, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(426, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(125, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(426, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(348, 114)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(130, 27)
        Me.gcb終了.TabIndex = 11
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(584, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'MYZMI160F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 389)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MYZMI160F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn試案コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcn対象区分, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt名称.ResumeLayout(False)
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbExcel As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents grb正式名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents grb略名 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcc食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr試案名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt名称 As System.Windows.Forms.Panel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
    Friend WithEvents gcr対象名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc作成日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc献立スケジュール As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn試案コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象区分 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OKYS210F0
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateYearField1 As GrapeCity.Win.Editors.Fields.DateYearField = New GrapeCity.Win.Editors.Fields.DateYearField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateYearField2 As GrapeCity.Win.Editors.Fields.DateYearField = New GrapeCity.Win.Editors.Fields.DateYearField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcbデータチェック = New GrapeCity.Win.Buttons.GcButton()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb実行 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gccファイル名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gctファイル名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcd変更日TO = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.gcd変更日FR = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.gcf範囲変更日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc期間 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfメッセージ = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons1.SuspendLayout()
        CType(Me.gctファイル名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcd変更日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcd変更日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcbデータチェック
        '
        Me.gcbデータチェック.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbデータチェック.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbデータチェック.Location = New System.Drawing.Point(45, 15)
        Me.gcbデータチェック.Name = "gcbデータチェック"
        Me.gcbデータチェック.PreventMultipleClick = True
        Me.gcbデータチェック.Size = New System.Drawing.Size(147, 33)
        Me.gcbデータチェック.TabIndex = 4
        Me.gcbデータチェック.Text = "データチェック"
        Me.gcbデータチェック.UseVisualStyleBackColor = False
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.UseParentSetting
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Wrap)
        Me.cntButtons1.Controls.Add(Me.gcbデータチェック)
        Me.cntButtons1.Controls.Add(Me.gcb実行)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(66, 183)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(426, 60)
        Me.cntButtons1.TabIndex = 3
        '
        'gcb実行
        '
        Me.gcb実行.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb実行.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb実行.Location = New System.Drawing.Point(192, 15)
        Me.gcb実行.Name = "gcb実行"
        Me.gcb実行.PreventMultipleClick = True
        Me.gcb実行.Size = New System.Drawing.Size(97, 33)
        Me.gcb実行.TabIndex = 5
        Me.gcb実行.Text = "実行(F6)"
        Me.gcb実行.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(288, 15)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(97, 33)
        Me.gcb終了.TabIndex = 6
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(610, 22)
        Me.TitleContainerCtrl1.TabIndex = 4
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gccファイル名
        '
        Me.gccファイル名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccファイル名.DisabledForeColor = System.Drawing.Color.White
        Me.gccファイル名.ForeColor = System.Drawing.Color.White
        Me.gccファイル名.Location = New System.Drawing.Point(27, 54)
        Me.gccファイル名.Name = "gccファイル名"
        Me.gccファイル名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccファイル名.Size = New System.Drawing.Size(126, 24)
        Me.gccファイル名.TabIndex = 26
        Me.gccファイル名.Text = "ファイル名"
        Me.gccファイル名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccファイル名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gctファイル名
        '
        Me.gctファイル名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gctファイル名.BackColor = System.Drawing.Color.White
        Me.gctファイル名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctファイル名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctファイル名.DisabledBackColor = System.Drawing.Color.White
        Me.gctファイル名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctファイル名.DropDown.AllowDrop = False
        Me.gctファイル名.HighlightText = True
        Me.gctファイル名.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gctファイル名.Location = New System.Drawing.Point(154, 54)
        Me.gctファイル名.MaxLength = 256
        Me.gctファイル名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctファイル名.Name = "gctファイル名"
        Me.gctファイル名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctファイル名.Size = New System.Drawing.Size(412, 24)
        Me.gctファイル名.TabIndex = 0
        Me.gctファイル名.Text = "----*----1----*----2----*----3----*----4----*"
        Me.gctファイル名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcd変更日TO
        '
        Me.gcd変更日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcd変更日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcd変更日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcd変更日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcd変更日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcd変更日TO.DropDown.AllowDrop = False
        Me.gcd変更日TO.DropDownCalendar.MaxDate = New Date(2049, 12, 31, 23, 59, 59, 999)
        Me.gcd変更日TO.DropDownCalendar.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd変更日TO.Enabled = False
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.gcd変更日TO.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me.gcd変更日TO.ForeColor = System.Drawing.Color.Black
        Me.gcd変更日TO.HighlightText = GrapeCity.Win.Editors.HighlightText.Word
        Me.gcd変更日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcd変更日TO.Location = New System.Drawing.Point(278, 96)
        Me.gcd変更日TO.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AllowNull
        Me.gcd変更日TO.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd変更日TO.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd変更日TO.Name = "gcd変更日TO"
        Me.gcd変更日TO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.gcd変更日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcd変更日TO.Size = New System.Drawing.Size(91, 24)
        Me.gcd変更日TO.Spin.AllowSpin = False
        Me.gcd変更日TO.Spin.SpinOnKeys = False
        Me.gcd変更日TO.Spin.SpinOnWheel = False
        Me.gcd変更日TO.TabIndex = 3
        Me.gcd変更日TO.Value = New Date(2019, 1, 1, 0, 0, 0, 0)
        '
        'gcd変更日FR
        '
        Me.gcd変更日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcd変更日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcd変更日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcd変更日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcd変更日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcd変更日FR.DropDown.AllowDrop = False
        Me.gcd変更日FR.DropDownCalendar.MaxDate = New Date(2049, 12, 31, 23, 59, 59, 999)
        Me.gcd変更日FR.DropDownCalendar.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd変更日FR.Enabled = False
        DateLiteralField3.Text = "/"
        DateLiteralField4.Text = "/"
        Me.gcd変更日FR.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2})
        Me.gcd変更日FR.ForeColor = System.Drawing.Color.Black
        Me.gcd変更日FR.HighlightText = GrapeCity.Win.Editors.HighlightText.Word
        Me.gcd変更日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcd変更日FR.Location = New System.Drawing.Point(154, 96)
        Me.gcd変更日FR.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.AllowNull
        Me.gcd変更日FR.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd変更日FR.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.gcd変更日FR.Name = "gcd変更日FR"
        Me.gcd変更日FR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.gcd変更日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcd変更日FR.Size = New System.Drawing.Size(92, 24)
        Me.gcd変更日FR.Spin.AllowSpin = False
        Me.gcd変更日FR.Spin.SpinOnKeys = False
        Me.gcd変更日FR.Spin.SpinOnWheel = False
        Me.gcd変更日FR.TabIndex = 1
        Me.gcd変更日FR.Value = New Date(2019, 1, 1, 0, 0, 0, 0)
        '
        'gcf範囲変更日
        '
        Me.gcf範囲変更日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf範囲変更日.Location = New System.Drawing.Point(252, 96)
        Me.gcf範囲変更日.Name = "gcf範囲変更日"
        Me.gcf範囲変更日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf範囲変更日.Size = New System.Drawing.Size(23, 24)
        Me.gcf範囲変更日.TabIndex = 2
        Me.gcf範囲変更日.Text = "～"
        Me.gcf範囲変更日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf範囲変更日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc期間
        '
        Me.gcc期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc期間.DisabledForeColor = System.Drawing.Color.White
        Me.gcc期間.ForeColor = System.Drawing.Color.White
        Me.gcc期間.Location = New System.Drawing.Point(27, 96)
        Me.gcc期間.Name = "gcc期間"
        Me.gcc期間.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc期間.Size = New System.Drawing.Size(126, 24)
        Me.gcc期間.TabIndex = 61
        Me.gcc期間.Text = "単価変更の期間"
        Me.gcc期間.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc期間.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(150, 153)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(444, 24)
        Me.gcf操作案内1.TabIndex = 62
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfメッセージ
        '
        Me.gcfメッセージ.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfメッセージ.Location = New System.Drawing.Point(12, 153)
        Me.gcfメッセージ.Name = "gcfメッセージ"
        Me.gcfメッセージ.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfメッセージ.Size = New System.Drawing.Size(120, 24)
        Me.gcfメッセージ.TabIndex = 63
        Me.gcfメッセージ.Text = "【メッセージ】"
        Me.gcfメッセージ.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfメッセージ.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'OKYS210F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(610, 248)
        Me.Controls.Add(Me.gcfメッセージ)
        Me.Controls.Add(Me.gcf操作案内1)
        Me.Controls.Add(Me.gcc期間)
        Me.Controls.Add(Me.gcd変更日TO)
        Me.Controls.Add(Me.gcd変更日FR)
        Me.Controls.Add(Me.gcf範囲変更日)
        Me.Controls.Add(Me.gccファイル名)
        Me.Controls.Add(Me.gctファイル名)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "OKYS210F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "単価連動"
        Me.cntButtons1.ResumeLayout(False)
        CType(Me.gctファイル名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcd変更日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcd変更日FR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcbデータチェック As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb実行 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gccファイル名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctファイル名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcd変更日TO As GrapeCity.Win.Editors.GcDate
    Friend WithEvents gcd変更日FR As GrapeCity.Win.Editors.GcDate
    Friend WithEvents gcf範囲変更日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc期間 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfメッセージ As GrapeCity.Win.Buttons.GcLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYS050_MainF1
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
        Me.gct食品コードFR = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf範囲1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gct食品コードTO = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc入力範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb出力 = New GrapeCity.Win.Buttons.GcButton()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        CType(Me.gct食品コードFR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gct食品コードTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gct食品コードFR
        '
        Me.gct食品コードFR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品コードFR.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gct食品コードFR.BackColor = System.Drawing.Color.White
        Me.gct食品コードFR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gct食品コードFR, "食品コード")
        Me.gct食品コードFR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コードFR.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コードFR.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コードFR.DropDown.AllowDrop = False
        Me.gct食品コードFR.Format = "A9"
        Me.gct食品コードFR.HighlightText = True
        Me.gct食品コードFR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コードFR.Location = New System.Drawing.Point(225, 24)
        Me.gct食品コードFR.MaxLength = 7
        Me.gct食品コードFR.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct食品コードFR.Name = "gct食品コードFR"
        Me.gct食品コードFR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コードFR.Size = New System.Drawing.Size(66, 24)
        Me.gct食品コードFR.TabIndex = 1
        Me.gct食品コードFR.Text = "9999999"
        Me.gct食品コードFR.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'GcStylePlus1
        '
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(108, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.gcf範囲1)
        Me.cntBody.Controls.Add(Me.gct食品コードTO)
        Me.cntBody.Controls.Add(Me.gct食品コードFR)
        Me.cntBody.Controls.Add(Me.gcc入力範囲)
        Me.cntBody.Location = New System.Drawing.Point(6, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(440, 69)
        Me.cntBody.TabIndex = 0
        '
        'gcf範囲1
        '
        Me.gcf範囲1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf範囲1.Location = New System.Drawing.Point(294, 24)
        Me.gcf範囲1.Name = "gcf範囲1"
        Me.gcf範囲1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf範囲1.Size = New System.Drawing.Size(23, 24)
        Me.gcf範囲1.TabIndex = 2
        Me.gcf範囲1.Text = "～"
        Me.gcf範囲1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf範囲1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gct食品コードTO
        '
        Me.gct食品コードTO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品コードTO.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gct食品コードTO.BackColor = System.Drawing.Color.White
        Me.gct食品コードTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食品コードTO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コードTO.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コードTO.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コードTO.DropDown.AllowDrop = False
        Me.gct食品コードTO.Format = "A9"
        Me.gct食品コードTO.HighlightText = True
        Me.gct食品コードTO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コードTO.Location = New System.Drawing.Point(321, 24)
        Me.gct食品コードTO.MaxLength = 7
        Me.gct食品コードTO.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.gct食品コードTO.Name = "gct食品コードTO"
        Me.gct食品コードTO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コードTO.Size = New System.Drawing.Size(66, 24)
        Me.gct食品コードTO.TabIndex = 3
        Me.gct食品コードTO.Text = "9999999"
        Me.gct食品コードTO.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc入力範囲
        '
        Me.gcc入力範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc入力範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc入力範囲.ForeColor = System.Drawing.Color.White
        Me.gcc入力範囲.Location = New System.Drawing.Point(6, 24)
        Me.gcc入力範囲.Name = "gcc入力範囲"
        Me.gcc入力範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc入力範囲.Size = New System.Drawing.Size(108, 24)
        Me.gcc入力範囲.TabIndex = 0
        Me.gcc入力範囲.Text = "【入力範囲】"
        Me.gcc入力範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc入力範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.gcb出力)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 99)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(440, 111)
        Me.cntButtons.TabIndex = 1
        '
        'gcb出力
        '
        Me.gcb出力.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb出力.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb出力.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb出力.Location = New System.Drawing.Point(53, 81)
        Me.gcb出力.Name = "gcb出力"
        Me.gcb出力.PreventMultipleClick = True
        Me.gcb出力.Size = New System.Drawing.Size(110, 27)
        Me.gcb出力.TabIndex = 4
        Me.gcb出力.Text = "Excel(F3)"
        Me.gcb出力.UseVisualStyleBackColor = False
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(126, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(300, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(126, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(300, 1)
        Me.linライン2.TabIndex = 24
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(126, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(300, 24)
        Me.gcf操作案内2.TabIndex = 5
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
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
        Me.gcc操作案内.Size = New System.Drawing.Size(108, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(126, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(300, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(162, 81)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(110, 27)
        Me.gcb取消.TabIndex = 5
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(271, 81)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(110, 27)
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(453, 22)
        Me.TitleContainerCtrl1.TabIndex = 3
        Me.TitleContainerCtrl1.TabStop = False
        '
        'SKYS050_MainF1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(453, 221)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYS050_MainF1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "帳票範囲指定"
        CType(Me.gct食品コードFR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gct食品コードTO, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gct食品コードFR As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc入力範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf範囲1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gct食品コードTO As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcb出力 As GrapeCity.Win.Buttons.GcButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SKYD020_MainF4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SKYD020_MainF4))
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gct食品コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcr食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcl料理 = New GrapeCity.Win.Editors.GcListBox()
        Me.cntButtom = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb使用頻度 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc食品コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gct食品コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        CType(Me.gcl料理, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtom.SuspendLayout()
        Me.SuspendLayout()
        '
        'gct食品コード
        '
        Me.gct食品コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct食品コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gct食品コード.BackColor = System.Drawing.Color.White
        Me.gct食品コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食品コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コード.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コード.DropDown.AllowDrop = False
        Me.gct食品コード.Format = "A9"
        Me.gct食品コード.HighlightText = True
        Me.gct食品コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コード.Location = New System.Drawing.Point(78, 3)
        Me.gct食品コード.MaxLength = 7
        Me.gct食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Char
        Me.gct食品コード.Name = "gct食品コード"
        Me.gct食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コード.Size = New System.Drawing.Size(60, 21)
        Me.gct食品コード.TabIndex = 0
        Me.gct食品コード.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'GcStylePlus1
        '
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.None
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(75, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 10.0!), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gcc食品コード_S2)
        Me.cntHead.Controls.Add(Me.gcr食品名)
        Me.cntHead.Controls.Add(Me.gct食品コード)
        Me.cntHead.Location = New System.Drawing.Point(3, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(369, 27)
        Me.cntHead.TabIndex = 0
        '
        'gcr食品名
        '
        Me.gcr食品名.BackColor = System.Drawing.SystemColors.Window
        Me.gcr食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr食品名.Location = New System.Drawing.Point(137, 3)
        Me.gcr食品名.Name = "gcr食品名"
        Me.gcr食品名.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcr食品名.Size = New System.Drawing.Size(217, 21)
        Me.gcr食品名.TabIndex = 1
        Me.gcr食品名.Text = "---------1---------2---------3"
        Me.gcr食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcl料理
        '
        Me.gcl料理.BackColor = System.Drawing.Color.White
        Me.gcl料理.BackgroundImage = CType(resources.GetObject("gcl料理.BackgroundImage"), System.Drawing.Image)
        Me.gcl料理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gcl料理.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcl料理.ForeColor = System.Drawing.Color.Black
        Me.gcl料理.GridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.gcl料理.ListHeaderPane.Height = 21
        Me.gcl料理.ListHeaderPane.Visible = False
        Me.gcl料理.Location = New System.Drawing.Point(6, 30)
        Me.gcl料理.Name = "gcl料理"
        Me.gcl料理.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gcl料理.SingleBorderColor = System.Drawing.Color.Black
        Me.gcl料理.Size = New System.Drawing.Size(366, 567)
        Me.gcl料理.TabIndex = 1
        '
        'cntButtom
        '
        Me.cntButtom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cntButtom.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.None
        Me.cntButtom.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(60, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 10.0!), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtom.Controls.Add(Me.gcb使用頻度)
        Me.cntButtom.Location = New System.Drawing.Point(3, 600)
        Me.cntButtom.Name = "cntButtom"
        Me.cntButtom.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtom.Size = New System.Drawing.Size(369, 27)
        Me.cntButtom.TabIndex = 3
        '
        'gcb使用頻度
        '
        Me.gcb使用頻度.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb使用頻度.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb使用頻度.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb使用頻度.Location = New System.Drawing.Point(9, 0)
        Me.gcb使用頻度.Name = "gcb使用頻度"
        Me.gcb使用頻度.PreventMultipleClick = True
        Me.gcb使用頻度.Size = New System.Drawing.Size(93, 25)
        Me.gcb使用頻度.TabIndex = 0
        Me.gcb使用頻度.Text = "使用頻度"
        Me.gcb使用頻度.UseVisualStyleBackColor = False
        '
        'gcc食品コード_S2
        '
        Me.gcc食品コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc食品コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品コード_S2.ForeColor = System.Drawing.Color.White
        Me.gcc食品コード_S2.Location = New System.Drawing.Point(3, 3)
        Me.gcc食品コード_S2.Name = "gcc食品コード_S2"
        Me.gcc食品コード_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcc食品コード_S2.Size = New System.Drawing.Size(76, 21)
        Me.gcc食品コード_S2.TabIndex = 2
        Me.gcc食品コード_S2.Text = "食品コード"
        Me.gcc食品コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc食品コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'SKYD020_MainF4
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(378, 631)
        Me.Controls.Add(Me.cntButtom)
        Me.Controls.Add(Me.gcl料理)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "SKYD020_MainF4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = CstrPGTitle
        CType(Me.gct食品コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gcl料理, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gct食品コード As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcl料理 As GrapeCity.Win.Editors.GcListBox
    Friend WithEvents cntButtom As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb使用頻度 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcr食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc食品コード_S2 As GrapeCity.Win.Buttons.GcLabel

End Class

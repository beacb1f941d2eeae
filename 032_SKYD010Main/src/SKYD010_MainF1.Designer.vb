<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYD010_MainF1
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
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb戻る = New GrapeCity.Win.Buttons.GcButton()
        Me.gbfアレルギー = New System.Windows.Forms.GroupBox()
        Me.gcfアレルギー27 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー26 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー25 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー24 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー23 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー22 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー21 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー20 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー19 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー18 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー17 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー16 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー15 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー14 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー13 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー12 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー11 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー10 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー9 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー8 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcf準ずるもの = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfアレルギー7 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー6 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー5 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー4 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー3 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー2 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー1 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcf特定原材料 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons.SuspendLayout()
        Me.gbfアレルギー.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcShortcut1
        '
        '
        'GcStylePlus1
        '
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Right, GrapeCity.Win.Common.TextWrapMode.SingleLine)
        Me.cntButtons.Controls.Add(Me.gcb戻る)
        Me.cntButtons.Location = New System.Drawing.Point(3, 459)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(240, 42)
        Me.cntButtons.TabIndex = 8
        '
        'gcb戻る
        '
        Me.gcb戻る.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb戻る.Location = New System.Drawing.Point(88, 9)
        Me.gcb戻る.Name = "gcb戻る"
        Me.gcb戻る.PreventMultipleClick = True
        Me.gcb戻る.Size = New System.Drawing.Size(141, 27)
        Me.gcb戻る.TabIndex = 7
        Me.gcb戻る.Text = "料理に戻る(F10)"
        Me.gcb戻る.UseVisualStyleBackColor = False
        '
        'gbfアレルギー
        '
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー27)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー26)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー25)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー24)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー23)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー22)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー21)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー20)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー19)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー18)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー17)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー16)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー15)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー14)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー13)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー12)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー11)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー10)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー9)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー8)
        Me.gbfアレルギー.Controls.Add(Me.gcf準ずるもの)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー7)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー6)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー5)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー4)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー3)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー2)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー1)
        Me.gbfアレルギー.Controls.Add(Me.gcf特定原材料)
        Me.gbfアレルギー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbfアレルギー.Location = New System.Drawing.Point(20, 12)
        Me.gbfアレルギー.Name = "gbfアレルギー"
        Me.gbfアレルギー.Size = New System.Drawing.Size(211, 444)
        Me.gbfアレルギー.TabIndex = 9
        Me.gbfアレルギー.TabStop = False
        Me.gbfアレルギー.Text = "ｱﾚﾙｷﾞｰ食品"
        '
        'gcfアレルギー27
        '
        Me.gcfアレルギー27.Location = New System.Drawing.Point(108, 411)
        Me.gcfアレルギー27.Name = "gcfアレルギー27"
        Me.gcfアレルギー27.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー27.TabIndex = 42
        Me.gcfアレルギー27.UseVisualStyleBackColor = True
        '
        'gcfアレルギー26
        '
        Me.gcfアレルギー26.Location = New System.Drawing.Point(108, 386)
        Me.gcfアレルギー26.Name = "gcfアレルギー26"
        Me.gcfアレルギー26.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー26.TabIndex = 41
        Me.gcfアレルギー26.UseVisualStyleBackColor = True
        '
        'gcfアレルギー25
        '
        Me.gcfアレルギー25.Location = New System.Drawing.Point(108, 361)
        Me.gcfアレルギー25.Name = "gcfアレルギー25"
        Me.gcfアレルギー25.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー25.TabIndex = 40
        Me.gcfアレルギー25.UseVisualStyleBackColor = True
        '
        'gcfアレルギー24
        '
        Me.gcfアレルギー24.Location = New System.Drawing.Point(108, 336)
        Me.gcfアレルギー24.Name = "gcfアレルギー24"
        Me.gcfアレルギー24.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー24.TabIndex = 39
        Me.gcfアレルギー24.UseVisualStyleBackColor = True
        '
        'gcfアレルギー23
        '
        Me.gcfアレルギー23.Location = New System.Drawing.Point(108, 311)
        Me.gcfアレルギー23.Name = "gcfアレルギー23"
        Me.gcfアレルギー23.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー23.TabIndex = 38
        Me.gcfアレルギー23.UseVisualStyleBackColor = True
        '
        'gcfアレルギー22
        '
        Me.gcfアレルギー22.Location = New System.Drawing.Point(108, 286)
        Me.gcfアレルギー22.Name = "gcfアレルギー22"
        Me.gcfアレルギー22.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー22.TabIndex = 37
        Me.gcfアレルギー22.UseVisualStyleBackColor = True
        '
        'gcfアレルギー21
        '
        Me.gcfアレルギー21.Location = New System.Drawing.Point(108, 261)
        Me.gcfアレルギー21.Name = "gcfアレルギー21"
        Me.gcfアレルギー21.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー21.TabIndex = 36
        Me.gcfアレルギー21.UseVisualStyleBackColor = True
        '
        'gcfアレルギー20
        '
        Me.gcfアレルギー20.Location = New System.Drawing.Point(108, 236)
        Me.gcfアレルギー20.Name = "gcfアレルギー20"
        Me.gcfアレルギー20.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー20.TabIndex = 35
        Me.gcfアレルギー20.UseVisualStyleBackColor = True
        '
        'gcfアレルギー19
        '
        Me.gcfアレルギー19.Location = New System.Drawing.Point(108, 211)
        Me.gcfアレルギー19.Name = "gcfアレルギー19"
        Me.gcfアレルギー19.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー19.TabIndex = 34
        Me.gcfアレルギー19.UseVisualStyleBackColor = True
        '
        'gcfアレルギー18
        '
        Me.gcfアレルギー18.Location = New System.Drawing.Point(108, 186)
        Me.gcfアレルギー18.Name = "gcfアレルギー18"
        Me.gcfアレルギー18.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー18.TabIndex = 33
        Me.gcfアレルギー18.UseVisualStyleBackColor = True
        '
        'gcfアレルギー17
        '
        Me.gcfアレルギー17.Location = New System.Drawing.Point(8, 411)
        Me.gcfアレルギー17.Name = "gcfアレルギー17"
        Me.gcfアレルギー17.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー17.TabIndex = 32
        Me.gcfアレルギー17.UseVisualStyleBackColor = True
        '
        'gcfアレルギー16
        '
        Me.gcfアレルギー16.Location = New System.Drawing.Point(8, 386)
        Me.gcfアレルギー16.Name = "gcfアレルギー16"
        Me.gcfアレルギー16.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー16.TabIndex = 31
        Me.gcfアレルギー16.UseVisualStyleBackColor = True
        '
        'gcfアレルギー15
        '
        Me.gcfアレルギー15.Location = New System.Drawing.Point(8, 361)
        Me.gcfアレルギー15.Name = "gcfアレルギー15"
        Me.gcfアレルギー15.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー15.TabIndex = 30
        Me.gcfアレルギー15.UseVisualStyleBackColor = True
        '
        'gcfアレルギー14
        '
        Me.gcfアレルギー14.Location = New System.Drawing.Point(8, 336)
        Me.gcfアレルギー14.Name = "gcfアレルギー14"
        Me.gcfアレルギー14.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー14.TabIndex = 29
        Me.gcfアレルギー14.UseVisualStyleBackColor = True
        '
        'gcfアレルギー13
        '
        Me.gcfアレルギー13.Location = New System.Drawing.Point(8, 311)
        Me.gcfアレルギー13.Name = "gcfアレルギー13"
        Me.gcfアレルギー13.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー13.TabIndex = 28
        Me.gcfアレルギー13.UseVisualStyleBackColor = True
        '
        'gcfアレルギー12
        '
        Me.gcfアレルギー12.Location = New System.Drawing.Point(8, 286)
        Me.gcfアレルギー12.Name = "gcfアレルギー12"
        Me.gcfアレルギー12.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー12.TabIndex = 27
        Me.gcfアレルギー12.UseVisualStyleBackColor = True
        '
        'gcfアレルギー11
        '
        Me.gcfアレルギー11.Location = New System.Drawing.Point(8, 261)
        Me.gcfアレルギー11.Name = "gcfアレルギー11"
        Me.gcfアレルギー11.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー11.TabIndex = 26
        Me.gcfアレルギー11.UseVisualStyleBackColor = True
        '
        'gcfアレルギー10
        '
        Me.gcfアレルギー10.Location = New System.Drawing.Point(8, 236)
        Me.gcfアレルギー10.Name = "gcfアレルギー10"
        Me.gcfアレルギー10.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー10.TabIndex = 25
        Me.gcfアレルギー10.UseVisualStyleBackColor = True
        '
        'gcfアレルギー9
        '
        Me.gcfアレルギー9.Location = New System.Drawing.Point(8, 211)
        Me.gcfアレルギー9.Name = "gcfアレルギー9"
        Me.gcfアレルギー9.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー9.TabIndex = 24
        Me.gcfアレルギー9.UseVisualStyleBackColor = True
        '
        'gcfアレルギー8
        '
        Me.gcfアレルギー8.Location = New System.Drawing.Point(8, 186)
        Me.gcfアレルギー8.Name = "gcfアレルギー8"
        Me.gcfアレルギー8.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー8.TabIndex = 23
        Me.gcfアレルギー8.UseVisualStyleBackColor = True
        '
        'gcf準ずるもの
        '
        Me.gcf準ずるもの.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcf準ずるもの.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf準ずるもの.DisabledForeColor = System.Drawing.Color.White
        Me.gcf準ずるもの.ForeColor = System.Drawing.Color.White
        Me.gcf準ずるもの.Location = New System.Drawing.Point(8, 156)
        Me.gcf準ずるもの.Name = "gcf準ずるもの"
        Me.gcf準ずるもの.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf準ずるもの.Size = New System.Drawing.Size(194, 24)
        Me.gcf準ずるもの.TabIndex = 22
        Me.gcf準ずるもの.Text = "特定原材料に準ずるもの"
        Me.gcf準ずるもの.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf準ずるもの.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfアレルギー7
        '
        Me.gcfアレルギー7.Location = New System.Drawing.Point(108, 104)
        Me.gcfアレルギー7.Name = "gcfアレルギー7"
        Me.gcfアレルギー7.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー7.TabIndex = 21
        Me.gcfアレルギー7.UseVisualStyleBackColor = True
        '
        'gcfアレルギー6
        '
        Me.gcfアレルギー6.Location = New System.Drawing.Point(108, 79)
        Me.gcfアレルギー6.Name = "gcfアレルギー6"
        Me.gcfアレルギー6.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー6.TabIndex = 20
        Me.gcfアレルギー6.UseVisualStyleBackColor = True
        '
        'gcfアレルギー5
        '
        Me.gcfアレルギー5.Location = New System.Drawing.Point(108, 54)
        Me.gcfアレルギー5.Name = "gcfアレルギー5"
        Me.gcfアレルギー5.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー5.TabIndex = 19
        Me.gcfアレルギー5.UseVisualStyleBackColor = True
        '
        'gcfアレルギー4
        '
        Me.gcfアレルギー4.Location = New System.Drawing.Point(8, 129)
        Me.gcfアレルギー4.Name = "gcfアレルギー4"
        Me.gcfアレルギー4.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー4.TabIndex = 18
        Me.gcfアレルギー4.UseVisualStyleBackColor = True
        '
        'gcfアレルギー3
        '
        Me.gcfアレルギー3.Location = New System.Drawing.Point(8, 104)
        Me.gcfアレルギー3.Name = "gcfアレルギー3"
        Me.gcfアレルギー3.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー3.TabIndex = 17
        Me.gcfアレルギー3.UseVisualStyleBackColor = True
        '
        'gcfアレルギー2
        '
        Me.gcfアレルギー2.Location = New System.Drawing.Point(8, 79)
        Me.gcfアレルギー2.Name = "gcfアレルギー2"
        Me.gcfアレルギー2.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー2.TabIndex = 16
        Me.gcfアレルギー2.UseVisualStyleBackColor = True
        '
        'gcfアレルギー1
        '
        Me.gcfアレルギー1.Location = New System.Drawing.Point(8, 54)
        Me.gcfアレルギー1.Name = "gcfアレルギー1"
        Me.gcfアレルギー1.Size = New System.Drawing.Size(94, 19)
        Me.gcfアレルギー1.TabIndex = 15
        Me.gcfアレルギー1.UseVisualStyleBackColor = True
        '
        'gcf特定原材料
        '
        Me.gcf特定原材料.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcf特定原材料.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf特定原材料.DisabledForeColor = System.Drawing.Color.White
        Me.gcf特定原材料.ForeColor = System.Drawing.Color.White
        Me.gcf特定原材料.Location = New System.Drawing.Point(8, 24)
        Me.gcf特定原材料.Name = "gcf特定原材料"
        Me.gcf特定原材料.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf特定原材料.Size = New System.Drawing.Size(194, 24)
        Me.gcf特定原材料.TabIndex = 14
        Me.gcf特定原材料.Text = "特 定 原 材 料"
        Me.gcf特定原材料.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf特定原材料.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'SKYD010_MainF1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(246, 504)
        Me.Controls.Add(Me.gbfアレルギー)
        Me.Controls.Add(Me.cntButtons)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD010_MainF1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "アレルギー食品"
        Me.cntButtons.ResumeLayout(False)
        Me.gbfアレルギー.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb戻る As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gbfアレルギー As System.Windows.Forms.GroupBox
    Friend WithEvents gcfアレルギー1 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcf特定原材料 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfアレルギー27 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー26 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー25 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー24 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー23 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー22 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー21 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー20 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー19 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー18 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー17 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー16 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー15 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー14 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー13 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー12 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー11 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー10 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー9 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー8 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcf準ずるもの As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfアレルギー7 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー6 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー5 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー4 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー3 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー2 As GrapeCity.Win.Buttons.GcCheckBox
End Class

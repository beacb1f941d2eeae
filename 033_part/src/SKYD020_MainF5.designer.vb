<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYD020_MainF5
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
        Me.gcn新料理コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gct新料理名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb更新 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc新料理名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc新料理コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gcn新料理コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct新料理名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn新料理コード
        '
        Me.gcn新料理コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn新料理コード.BackColor = System.Drawing.Color.White
        Me.gcn新料理コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn新料理コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn新料理コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn新料理コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn新料理コード.DropDown.AllowDrop = False
        Me.gcn新料理コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn新料理コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn新料理コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn新料理コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn新料理コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn新料理コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn新料理コード.ForeColor = System.Drawing.Color.Black
        Me.gcn新料理コード.HighlightText = True
        Me.gcn新料理コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn新料理コード.Location = New System.Drawing.Point(107, 0)
        Me.gcn新料理コード.Name = "gcn新料理コード"
        Me.gcn新料理コード.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn新料理コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn新料理コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn新料理コード.Size = New System.Drawing.Size(66, 24)
        Me.gcn新料理コード.Spin.AllowSpin = False
        Me.gcn新料理コード.TabIndex = 1
        Me.gcn新料理コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gct新料理名
        '
        Me.gct新料理名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct新料理名.BackColor = System.Drawing.Color.White
        Me.gct新料理名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct新料理名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct新料理名.DisabledBackColor = System.Drawing.Color.White
        Me.gct新料理名.DisabledForeColor = System.Drawing.Color.Black
        Me.gct新料理名.DropDown.AllowDrop = False
        Me.gct新料理名.HighlightText = True
        Me.gct新料理名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct新料理名.Location = New System.Drawing.Point(107, 27)
        Me.gct新料理名.MaxLength = 40
        Me.gct新料理名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct新料理名.Name = "gct新料理名"
        Me.GcShortcut1.SetShortcuts(Me.gct新料理名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct新料理名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct新料理名.Size = New System.Drawing.Size(330, 24)
        Me.gct新料理名.TabIndex = 2
        Me.gct新料理名.Text = "----*----1----*----2----*----3----*----4"
        Me.gct新料理名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Char)
        Me.cntButtons.Controls.Add(Me.gcb更新)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(42, 180)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(396, 45)
        Me.cntButtons.TabIndex = 1
        '
        'gcb更新
        '
        Me.gcb更新.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb更新.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb更新.Location = New System.Drawing.Point(93, 9)
        Me.gcb更新.Name = "gcb更新"
        Me.gcb更新.PreventMultipleClick = True
        Me.gcb更新.Size = New System.Drawing.Size(96, 27)
        Me.gcb更新.TabIndex = 0
        Me.gcb更新.Text = "登録"
        Me.gcb更新.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(204, 9)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(96, 27)
        Me.gcb終了.TabIndex = 2
        Me.gcb終了.Text = "キャンセル"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Char)
        Me.cntBody.Controls.Add(Me.gcc新料理名_S2)
        Me.cntBody.Controls.Add(Me.gcc新料理コード_S2)
        Me.cntBody.Controls.Add(Me.gcn新料理コード)
        Me.cntBody.Controls.Add(Me.gct新料理名)
        Me.cntBody.Location = New System.Drawing.Point(18, 105)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(447, 60)
        Me.cntBody.TabIndex = 0
        '
        'gcc新料理名_S2
        '
        Me.gcc新料理名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc新料理名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc新料理名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gcc新料理名_S2.ForeColor = System.Drawing.Color.White
        Me.gcc新料理名_S2.Location = New System.Drawing.Point(0, 27)
        Me.gcc新料理名_S2.Name = "gcc新料理名_S2"
        Me.gcc新料理名_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc新料理名_S2.Size = New System.Drawing.Size(108, 24)
        Me.gcc新料理名_S2.TabIndex = 3
        Me.gcc新料理名_S2.Text = "新料理名"
        Me.gcc新料理名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcc新料理名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc新料理コード_S2
        '
        Me.gcc新料理コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc新料理コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc新料理コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gcc新料理コード_S2.ForeColor = System.Drawing.Color.White
        Me.gcc新料理コード_S2.Location = New System.Drawing.Point(0, 0)
        Me.gcc新料理コード_S2.Name = "gcc新料理コード_S2"
        Me.gcc新料理コード_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc新料理コード_S2.Size = New System.Drawing.Size(108, 24)
        Me.gcc新料理コード_S2.TabIndex = 0
        Me.gcc新料理コード_S2.Text = "新料理コード"
        Me.gcc新料理コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcc新料理コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf操作案内1.Location = New System.Drawing.Point(42, 18)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(402, 39)
        Me.gcf操作案内1.TabIndex = 9
        Me.gcf操作案内1.Text = "同じ調理形態の料理コードで料理を登録できません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "料理コードを指定してください。"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        Me.gcf操作案内1.WrapMode = GrapeCity.Win.Common.TextWrapMode.Word
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf操作案内2.Location = New System.Drawing.Point(42, 57)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(402, 39)
        Me.gcf操作案内2.TabIndex = 10
        Me.gcf操作案内2.Text = "既に同じ料理名で登録されている料理があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "料理名を変更してください。"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        Me.gcf操作案内2.WrapMode = GrapeCity.Win.Common.TextWrapMode.Word
        '
        'SKYD020_MainF5
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(476, 229)
        Me.Controls.Add(Me.gcf操作案内2)
        Me.Controls.Add(Me.gcf操作案内1)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD020_MainF5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "料理作成"
        CType(Me.gcn新料理コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct新料理名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntBody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gct新料理名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc新料理コード_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn新料理コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcb更新 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc新料理名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme

End Class

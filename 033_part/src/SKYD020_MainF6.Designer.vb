<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYD020_MainF6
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
        Me.gct注意事項 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb戻る = New GrapeCity.Win.Buttons.GcButton()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gct献立名称2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc献立コード_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn献立コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc献立名_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gct献立名称1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc衛生管理_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gct注意事項, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntHead.SuspendLayout()
        CType(Me.gct献立名称2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn献立コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct献立名称1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'gct注意事項
        '
        Me.gct注意事項.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Allow
        Me.gct注意事項.BackColor = System.Drawing.Color.White
        Me.gct注意事項.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct注意事項.DisabledBackColor = System.Drawing.Color.White
        Me.gct注意事項.DisabledForeColor = System.Drawing.Color.Black
        Me.gct注意事項.DropDown.AllowDrop = False
        Me.gct注意事項.HighlightText = True
        Me.gct注意事項.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct注意事項.Location = New System.Drawing.Point(0, 23)
        Me.gct注意事項.MaxLength = 100
        Me.gct注意事項.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Halfwidth
        Me.gct注意事項.Multiline = True
        Me.gct注意事項.Name = "gct注意事項"
        Me.GcShortcut1.SetShortcuts(Me.gct注意事項, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gct注意事項.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct注意事項.Size = New System.Drawing.Size(408, 60)
        Me.gct注意事項.TabIndex = 1
        Me.gct注意事項.Text = "----*----1----*----2----*----3----*----4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "----*----5----*----6----*----7----*----8" & _
    "----*----9----*-"
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Caption
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.gcb戻る)
        Me.cntButtons.Location = New System.Drawing.Point(286, 180)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(140, 33)
        Me.cntButtons.TabIndex = 3
        '
        'gcb戻る
        '
        Me.gcb戻る.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb戻る.Location = New System.Drawing.Point(33, 3)
        Me.gcb戻る.Name = "gcb戻る"
        Me.gcb戻る.PreventMultipleClick = True
        Me.gcb戻る.Size = New System.Drawing.Size(102, 27)
        Me.gcb戻る.TabIndex = 0
        Me.gcb戻る.Text = "戻る(F10)"
        Me.gcb戻る.UseVisualStyleBackColor = False
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Caption
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead.Controls.Add(Me.gct献立名称2)
        Me.cntHead.Controls.Add(Me.gcc献立コード_S1)
        Me.cntHead.Controls.Add(Me.gcn献立コード)
        Me.cntHead.Controls.Add(Me.gcc献立名_S1)
        Me.cntHead.Controls.Add(Me.gct献立名称1)
        Me.cntHead.Location = New System.Drawing.Point(13, 10)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(413, 74)
        Me.cntHead.TabIndex = 0
        '
        'gct献立名称2
        '
        Me.gct献立名称2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Allow
        Me.gct献立名称2.BackColor = System.Drawing.Color.White
        Me.gct献立名称2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct献立名称2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct献立名称2.DisabledBackColor = System.Drawing.Color.White
        Me.gct献立名称2.DisabledForeColor = System.Drawing.Color.Black
        Me.gct献立名称2.DropDown.AllowDrop = False
        Me.gct献立名称2.HighlightText = True
        Me.gct献立名称2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct献立名称2.Location = New System.Drawing.Point(72, 50)
        Me.gct献立名称2.MaxLength = 40
        Me.gct献立名称2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Halfwidth
        Me.gct献立名称2.Name = "gct献立名称2"
        Me.gct献立名称2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct献立名称2.Size = New System.Drawing.Size(336, 24)
        Me.gct献立名称2.TabIndex = 4
        Me.gct献立名称2.Text = "----*----1----*----2----*----3----*----4"
        Me.gct献立名称2.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc献立コード_S1
        '
        Me.gcc献立コード_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc献立コード_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc献立コード_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc献立コード_S1.ForeColor = System.Drawing.Color.White
        Me.gcc献立コード_S1.Location = New System.Drawing.Point(0, 0)
        Me.gcc献立コード_S1.Name = "gcc献立コード_S1"
        Me.gcc献立コード_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc献立コード_S1.Size = New System.Drawing.Size(73, 24)
        Me.gcc献立コード_S1.TabIndex = 0
        Me.gcc献立コード_S1.Text = "献立ｺｰﾄﾞ"
        Me.gcc献立コード_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc献立コード_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn献立コード
        '
        Me.gcn献立コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Allow
        Me.gcn献立コード.BackColor = System.Drawing.Color.White
        Me.gcn献立コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn献立コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn献立コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn献立コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn献立コード.DropDown.AllowDrop = False
        Me.gcn献立コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn献立コード.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn献立コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn献立コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn献立コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn献立コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn献立コード.ForeColor = System.Drawing.Color.Black
        Me.gcn献立コード.HighlightText = True
        Me.gcn献立コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn献立コード.Location = New System.Drawing.Point(72, 0)
        Me.gcn献立コード.Name = "gcn献立コード"
        Me.gcn献立コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn献立コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn献立コード.Size = New System.Drawing.Size(66, 24)
        Me.gcn献立コード.Spin.AllowSpin = False
        Me.gcn献立コード.TabIndex = 1
        Me.gcn献立コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Off
        '
        'gcc献立名_S1
        '
        Me.gcc献立名_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc献立名_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc献立名_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc献立名_S1.ForeColor = System.Drawing.Color.White
        Me.gcc献立名_S1.Location = New System.Drawing.Point(0, 27)
        Me.gcc献立名_S1.Name = "gcc献立名_S1"
        Me.gcc献立名_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc献立名_S1.Size = New System.Drawing.Size(73, 24)
        Me.gcc献立名_S1.TabIndex = 2
        Me.gcc献立名_S1.Text = "献立名　"
        Me.gcc献立名_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc献立名_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gct献立名称1
        '
        Me.gct献立名称1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Allow
        Me.gct献立名称1.BackColor = System.Drawing.Color.White
        Me.gct献立名称1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct献立名称1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct献立名称1.DisabledBackColor = System.Drawing.Color.White
        Me.gct献立名称1.DisabledForeColor = System.Drawing.Color.Black
        Me.gct献立名称1.DropDown.AllowDrop = False
        Me.gct献立名称1.HighlightText = True
        Me.gct献立名称1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct献立名称1.Location = New System.Drawing.Point(72, 27)
        Me.gct献立名称1.MaxLength = 40
        Me.gct献立名称1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Halfwidth
        Me.gct献立名称1.Name = "gct献立名称1"
        Me.gct献立名称1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct献立名称1.Size = New System.Drawing.Size(336, 24)
        Me.gct献立名称1.TabIndex = 3
        Me.gct献立名称1.Text = "----*----1----*----2----*----3----*----4"
        Me.gct献立名称1.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Caption
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.gcc衛生管理_S1)
        Me.cntBody.Controls.Add(Me.gct注意事項)
        Me.cntBody.Location = New System.Drawing.Point(13, 90)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(413, 87)
        Me.cntBody.TabIndex = 2
        '
        'gcc衛生管理_S1
        '
        Me.gcc衛生管理_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc衛生管理_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc衛生管理_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc衛生管理_S1.ForeColor = System.Drawing.Color.White
        Me.gcc衛生管理_S1.Location = New System.Drawing.Point(0, 0)
        Me.gcc衛生管理_S1.Name = "gcc衛生管理_S1"
        Me.gcc衛生管理_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc衛生管理_S1.Size = New System.Drawing.Size(408, 24)
        Me.gcc衛生管理_S1.TabIndex = 0
        Me.gcc衛生管理_S1.Text = "注 意 事 項"
        Me.gcc衛生管理_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc衛生管理_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'SKYD020_MainF6
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(432, 217)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.cntButtons)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD020_MainF6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "注意点入力"
        CType(Me.gct注意事項, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        CType(Me.gct献立名称2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn献立コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct献立名称1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb戻る As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc献立名_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gct献立名称1 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc献立コード_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn献立コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc衛生管理_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gct注意事項 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gct献立名称2 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
End Class

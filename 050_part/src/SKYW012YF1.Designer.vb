<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYW012YF1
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
    Me.gcb集計 = New GrapeCity.Win.Buttons.GcButton()
    Me.gcbキャンセル = New GrapeCity.Win.Buttons.GcButton()
    Me.gcr集計発注数量_S4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
    Me.gcf文言1 = New GrapeCity.Win.Buttons.GcLabel()
    Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
    Me.gcf文言2 = New GrapeCity.Win.Buttons.GcLabel()
    Me.gcf文言3 = New GrapeCity.Win.Buttons.GcLabel()
    Me.cntButtons.SuspendLayout()
    CType(Me.gcr集計発注数量_S4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cntHead.SuspendLayout()
    Me.SuspendLayout()
    '
    'cntButtons
    '
    Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
    Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
    Me.cntButtons.CausesValidation = False
    Me.cntButtons.Controls.Add(Me.gcb集計)
    Me.cntButtons.Controls.Add(Me.gcbキャンセル)
    Me.cntButtons.Location = New System.Drawing.Point(6, 90)
    Me.cntButtons.Name = "cntButtons"
    Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.cntButtons.Size = New System.Drawing.Size(354, 48)
    Me.cntButtons.TabIndex = 1
    '
    'gcb集計
    '
    Me.gcb集計.BackColor = System.Drawing.Color.WhiteSmoke
    Me.gcb集計.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.gcb集計.Location = New System.Drawing.Point(18, 6)
    Me.gcb集計.Name = "gcb集計"
    Me.gcb集計.PreventMultipleClick = True
    Me.gcb集計.Size = New System.Drawing.Size(150, 33)
    Me.gcb集計.TabIndex = 0
    Me.gcb集計.Text = "集計"
    Me.gcb集計.UseVisualStyleBackColor = False
    '
    'gcbキャンセル
    '
    Me.gcbキャンセル.BackColor = System.Drawing.Color.WhiteSmoke
    Me.gcbキャンセル.CausesValidation = False
    Me.gcbキャンセル.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.gcbキャンセル.Location = New System.Drawing.Point(186, 6)
    Me.gcbキャンセル.Name = "gcbキャンセル"
    Me.gcbキャンセル.PreventMultipleClick = True
    Me.gcbキャンセル.Size = New System.Drawing.Size(150, 33)
    Me.gcbキャンセル.TabIndex = 1
    Me.gcbキャンセル.Text = "元に戻る"
    Me.gcbキャンセル.UseVisualStyleBackColor = False
    '
    'gcr集計発注数量_S4
    '
    Me.gcr集計発注数量_S4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Delete
    Me.gcr集計発注数量_S4.BackColor = System.Drawing.Color.White
    Me.gcr集計発注数量_S4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.gcr集計発注数量_S4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
    Me.gcr集計発注数量_S4.DisabledBackColor = System.Drawing.Color.White
    Me.gcr集計発注数量_S4.DisabledForeColor = System.Drawing.Color.Black
    Me.gcr集計発注数量_S4.DropDown.AllowDrop = False
    Me.gcr集計発注数量_S4.Enabled = False
    Me.gcr集計発注数量_S4.Fields.DecimalPart.MaxDigits = 2
    Me.gcr集計発注数量_S4.Fields.DecimalPart.MinDigits = 2
    Me.gcr集計発注数量_S4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
    Me.gcr集計発注数量_S4.Fields.IntegerPart.MaxDigits = 9
    Me.gcr集計発注数量_S4.Fields.IntegerPart.MinDigits = 1
    Me.gcr集計発注数量_S4.Fields.SignPrefix.NegativePattern = ""
    Me.gcr集計発注数量_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.gcr集計発注数量_S4.ForeColor = System.Drawing.Color.Black
    Me.gcr集計発注数量_S4.HighlightText = True
    Me.gcr集計発注数量_S4.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.gcr集計発注数量_S4.Location = New System.Drawing.Point(201, 6)
    Me.gcr集計発注数量_S4.Name = "gcr集計発注数量_S4"
    Me.gcr集計発注数量_S4.NegativeColor = System.Drawing.Color.Black
    Me.gcr集計発注数量_S4.ReadOnly = True
    Me.gcr集計発注数量_S4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.gcr集計発注数量_S4.Size = New System.Drawing.Size(84, 24)
    Me.gcr集計発注数量_S4.Spin.AllowSpin = False
    Me.gcr集計発注数量_S4.TabIndex = 1
    Me.gcr集計発注数量_S4.TabStop = False
    Me.gcr集計発注数量_S4.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
    '
    'gcf文言1
    '
    Me.gcf文言1.DisabledForeColor = System.Drawing.Color.Black
    Me.gcf文言1.Location = New System.Drawing.Point(6, 6)
    Me.gcf文言1.Name = "gcf文言1"
    Me.gcf文言1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
    Me.gcf文言1.Size = New System.Drawing.Size(192, 24)
    Me.gcf文言1.TabIndex = 0
    Me.gcf文言1.Text = "指定範囲の発注数合計は"
    Me.gcf文言1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
    Me.gcf文言1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
    '
    'cntHead
    '
    Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
    Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.None)
    Me.cntHead.Controls.Add(Me.gcr集計発注数量_S4)
    Me.cntHead.Controls.Add(Me.gcf文言2)
    Me.cntHead.Controls.Add(Me.gcf文言3)
    Me.cntHead.Controls.Add(Me.gcf文言1)
    Me.cntHead.Location = New System.Drawing.Point(6, 3)
    Me.cntHead.Name = "cntHead"
    Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
    Me.cntHead.Size = New System.Drawing.Size(354, 84)
    Me.cntHead.TabIndex = 0
    '
    'gcf文言2
    '
    Me.gcf文言2.DisabledForeColor = System.Drawing.Color.Black
    Me.gcf文言2.Location = New System.Drawing.Point(288, 6)
    Me.gcf文言2.Name = "gcf文言2"
    Me.gcf文言2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
    Me.gcf文言2.Size = New System.Drawing.Size(60, 24)
    Me.gcf文言2.TabIndex = 2
    Me.gcf文言2.Text = "です。"
    Me.gcf文言2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
    Me.gcf文言2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
    '
    'gcf文言3
    '
    Me.gcf文言3.DisabledForeColor = System.Drawing.Color.Black
    Me.gcf文言3.Location = New System.Drawing.Point(6, 30)
    Me.gcf文言3.Name = "gcf文言3"
    Me.gcf文言3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
    Me.gcf文言3.Size = New System.Drawing.Size(342, 48)
    Me.gcf文言3.TabIndex = 3
    Me.gcf文言3.Text = "下の集計ボタンを押すと、指定の最初の行に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "発注数が集計されます。"
    Me.gcf文言3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
    Me.gcf文言3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
    Me.gcf文言3.WrapMode = GrapeCity.Win.Common.TextWrapMode.Character
    '
    'SKYW012YF1
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(364, 141)
    Me.Controls.Add(Me.cntButtons)
    Me.Controls.Add(Me.cntHead)
    Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.ForeColor = System.Drawing.Color.Black
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "SKYW012YF1"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "食品範囲指定"
    Me.cntButtons.ResumeLayout(False)
    CType(Me.gcr集計発注数量_S4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.cntHead.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
  Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
  Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
  Friend WithEvents gcb集計 As GrapeCity.Win.Buttons.GcButton
  Friend WithEvents gcbキャンセル As GrapeCity.Win.Buttons.GcButton
  Friend WithEvents gcr集計発注数量_S4 As GrapeCity.Win.Editors.GcNumber
  Friend WithEvents gcf文言1 As GrapeCity.Win.Buttons.GcLabel
  Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
  Friend WithEvents gcf文言2 As GrapeCity.Win.Buttons.GcLabel
  Friend WithEvents gcf文言3 As GrapeCity.Win.Buttons.GcLabel
End Class

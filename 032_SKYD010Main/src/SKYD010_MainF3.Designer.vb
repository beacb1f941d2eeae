<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYD010_MainF3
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
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb検索 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb戻る = New GrapeCity.Win.Buttons.GcButton()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gclタイトル_S9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc料理コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn料理コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc料理名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gct料理名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntButtons.SuspendLayout()
        Me.cntHead.SuspendLayout()
        CType(Me.gcn料理コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct料理名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons.Controls.Add(Me.gcb検索)
        Me.cntButtons.Controls.Add(Me.gcb戻る)
        Me.cntButtons.Location = New System.Drawing.Point(620, 530)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(240, 33)
        Me.cntButtons.TabIndex = 2
        '
        'gcb検索
        '
        Me.gcb検索.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb検索.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb検索.Location = New System.Drawing.Point(33, 3)
        Me.gcb検索.Name = "gcb検索"
        Me.gcb検索.PreventMultipleClick = True
        Me.gcb検索.Size = New System.Drawing.Size(102, 27)
        Me.gcb検索.TabIndex = 0
        Me.gcb検索.Text = "検索(F5)"
        Me.gcb検索.UseVisualStyleBackColor = False
        '
        'gcb戻る
        '
        Me.gcb戻る.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb戻る.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb戻る.Location = New System.Drawing.Point(135, 3)
        Me.gcb戻る.Name = "gcb戻る"
        Me.gcb戻る.PreventMultipleClick = True
        Me.gcb戻る.Size = New System.Drawing.Size(102, 27)
        Me.gcb戻る.TabIndex = 1
        Me.gcb戻る.Text = "戻る(F10)"
        Me.gcb戻る.UseVisualStyleBackColor = False
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gclタイトル_S9)
        Me.cntHead.Controls.Add(Me.gcc料理コード_S2)
        Me.cntHead.Controls.Add(Me.gcn料理コード)
        Me.cntHead.Controls.Add(Me.gcc料理名_S2)
        Me.cntHead.Controls.Add(Me.gct料理名称)
        Me.cntHead.Location = New System.Drawing.Point(8, 5)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(850, 74)
        Me.cntHead.TabIndex = 0
        '
        'gclタイトル_S9
        '
        Me.gclタイトル_S9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclタイトル_S9.DisabledForeColor = System.Drawing.Color.Black
        Me.gclタイトル_S9.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclタイトル_S9.Location = New System.Drawing.Point(297, 0)
        Me.gclタイトル_S9.Name = "gclタイトル_S9"
        Me.gclタイトル_S9.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gclタイトル_S9.Size = New System.Drawing.Size(237, 36)
        Me.gclタイトル_S9.TabIndex = 4
        Me.gclタイトル_S9.Text = "料理指示情報登録"
        Me.gclタイトル_S9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclタイトル_S9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc料理コード_S2
        '
        Me.gcc料理コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc料理コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc料理コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gcc料理コード_S2.ForeColor = System.Drawing.Color.White
        Me.gcc料理コード_S2.Location = New System.Drawing.Point(0, 23)
        Me.gcc料理コード_S2.Name = "gcc料理コード_S2"
        Me.gcc料理コード_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc料理コード_S2.Size = New System.Drawing.Size(73, 24)
        Me.gcc料理コード_S2.TabIndex = 0
        Me.gcc料理コード_S2.Text = "料理ｺｰﾄﾞ"
        Me.gcc料理コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcc料理コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn料理コード
        '
        Me.gcn料理コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理コード.BackColor = System.Drawing.Color.White
        Me.gcn料理コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn料理コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn料理コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn料理コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn料理コード.DropDown.AllowDrop = False
        Me.gcn料理コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn料理コード.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn料理コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn料理コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn料理コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn料理コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn料理コード.ForeColor = System.Drawing.Color.Black
        Me.gcn料理コード.HighlightText = True
        Me.gcn料理コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn料理コード.Location = New System.Drawing.Point(72, 23)
        Me.gcn料理コード.Name = "gcn料理コード"
        Me.gcn料理コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn料理コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn料理コード.Size = New System.Drawing.Size(66, 24)
        Me.gcn料理コード.Spin.AllowSpin = False
        Me.gcn料理コード.TabIndex = 1
        Me.gcn料理コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc料理名_S2
        '
        Me.gcc料理名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc料理名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc料理名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gcc料理名_S2.ForeColor = System.Drawing.Color.White
        Me.gcc料理名_S2.Location = New System.Drawing.Point(0, 50)
        Me.gcc料理名_S2.Name = "gcc料理名_S2"
        Me.gcc料理名_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc料理名_S2.Size = New System.Drawing.Size(73, 24)
        Me.gcc料理名_S2.TabIndex = 2
        Me.gcc料理名_S2.Text = "料理名"
        Me.gcc料理名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcc料理名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gct料理名称
        '
        Me.gct料理名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct料理名称.BackColor = System.Drawing.Color.White
        Me.gct料理名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct料理名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct料理名称.DisabledBackColor = System.Drawing.Color.White
        Me.gct料理名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gct料理名称.DropDown.AllowDrop = False
        Me.gct料理名称.HighlightText = True
        Me.gct料理名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct料理名称.Location = New System.Drawing.Point(72, 50)
        Me.gct料理名称.MaxLength = 40
        Me.gct料理名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct料理名称.Name = "gct料理名称"
        Me.gct料理名称.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct料理名称.Size = New System.Drawing.Size(330, 24)
        Me.gct料理名称.TabIndex = 3
        Me.gct料理名称.Text = "----*----1----*----2----*----3----*----4"
        Me.gct料理名称.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.DashDotDot, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(8, 83)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.Black)
        CellStyle1.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(850, 443)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 1
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.RowByRow
        '
        'SKYD010_MainF3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(866, 566)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.cntButtons)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD010_MainF3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "指示書入力"
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        CType(Me.gcn料理コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct料理名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb戻る As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc料理名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gct料理名称 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc料理コード_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn料理コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents gcb検索 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gclタイトル_S9 As GrapeCity.Win.Buttons.GcLabel
End Class

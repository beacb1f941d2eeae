<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYNY050F0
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
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.GcLabel3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfH見積分類名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfタイトル = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf対象年月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc見積分類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnH見積分類 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb一括選定処理 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb登録 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb再試 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        CType(Me.gcnH見積分類, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.DotLarge, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.ThinLarge3, System.Drawing.Color.Red)
        Me.gmrGrid.FreezeLeftCellIndex = 0
        Me.gmrGrid.Location = New System.Drawing.Point(24, 75)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle1.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(958, 370)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 1
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.GcLabel3)
        Me.cntHead.Controls.Add(Me.GcLabel4)
        Me.cntHead.Controls.Add(Me.gcfH見積分類名)
        Me.cntHead.Controls.Add(Me.gcfタイトル)
        Me.cntHead.Controls.Add(Me.gcf対象年月)
        Me.cntHead.Controls.Add(Me.gcc見積分類)
        Me.cntHead.Controls.Add(Me.gcnH見積分類)
        Me.cntHead.Location = New System.Drawing.Point(24, 9)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(801, 39)
        Me.cntHead.TabIndex = 0
        '
        'GcLabel3
        '
        Me.GcLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GcLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel3.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel3.Location = New System.Drawing.Point(285, 33)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel3.Size = New System.Drawing.Size(105, 1)
        Me.GcLabel3.TabIndex = 6
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'GcLabel4
        '
        Me.GcLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GcLabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel4.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel4.Location = New System.Drawing.Point(55, 33)
        Me.GcLabel4.Name = "GcLabel4"
        Me.GcLabel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel4.Size = New System.Drawing.Size(150, 1)
        Me.GcLabel4.TabIndex = 5
        Me.GcLabel4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcfH見積分類名
        '
        Me.gcfH見積分類名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfH見積分類名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfH見積分類名.Location = New System.Drawing.Point(561, 9)
        Me.gcfH見積分類名.Name = "gcfH見積分類名"
        Me.gcfH見積分類名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfH見積分類名.Size = New System.Drawing.Size(222, 24)
        Me.gcfH見積分類名.TabIndex = 4
        Me.gcfH見積分類名.Text = "(食品群未設定)"
        Me.gcfH見積分類名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcfH見積分類名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcfタイトル
        '
        Me.gcfタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfタイトル.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfタイトル.Location = New System.Drawing.Point(264, 9)
        Me.gcfタイトル.Name = "gcfタイトル"
        Me.gcfタイトル.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfタイトル.Size = New System.Drawing.Size(147, 24)
        Me.gcfタイトル.TabIndex = 1
        Me.gcfタイトル.Text = "選定結果入力"
        Me.gcfタイトル.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfタイトル.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf対象年月
        '
        Me.gcf対象年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf対象年月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象年月.Location = New System.Drawing.Point(64, 9)
        Me.gcf対象年月.Name = "gcf対象年月"
        Me.gcf対象年月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象年月.Size = New System.Drawing.Size(144, 24)
        Me.gcf対象年月.TabIndex = 0
        Me.gcf対象年月.Text = "yyyy  年 MM 月度"
        Me.gcf対象年月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象年月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc見積分類
        '
        Me.gcc見積分類.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc見積分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc見積分類.DisabledForeColor = System.Drawing.Color.White
        Me.gcc見積分類.ForeColor = System.Drawing.Color.White
        Me.gcc見積分類.Location = New System.Drawing.Point(441, 9)
        Me.gcc見積分類.Name = "gcc見積分類"
        Me.gcc見積分類.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc見積分類.Size = New System.Drawing.Size(84, 24)
        Me.gcc見積分類.TabIndex = 2
        Me.gcc見積分類.Text = "見積分類"
        Me.gcc見積分類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc見積分類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcnH見積分類
        '
        Me.gcnH見積分類.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Delete
        Me.gcnH見積分類.BackColor = System.Drawing.Color.White
        Me.gcnH見積分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH見積分類.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnH見積分類.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH見積分類.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 2
        Me.gcnH見積分類.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcnH見積分類.DropDown.AllowDrop = False
        Me.gcnH見積分類.Fields.DecimalPart.MaxDigits = 0
        Me.gcnH見積分類.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnH見積分類.Fields.IntegerPart.MaxDigits = 2
        Me.gcnH見積分類.Fields.IntegerPart.MinDigits = 2
        Me.gcnH見積分類.Fields.SignPrefix.NegativePattern = ""
        Me.gcnH見積分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnH見積分類.ForeColor = System.Drawing.Color.Black
        Me.gcnH見積分類.HighlightText = True
        Me.gcnH見積分類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH見積分類.Location = New System.Drawing.Point(525, 9)
        Me.gcnH見積分類.Name = "gcnH見積分類"
        Me.gcnH見積分類.NegativeColor = System.Drawing.Color.Black
        Me.gcnH見積分類.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH見積分類.Size = New System.Drawing.Size(33, 24)
        Me.gcnH見積分類.Spin.AllowSpin = False
        Me.gcnH見積分類.TabIndex = 3
        Me.gcnH見積分類.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcnH見積分類.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons1.Controls.Add(Me.gcb一括選定処理)
        Me.cntButtons1.Controls.Add(Me.gcb登録)
        Me.cntButtons1.Controls.Add(Me.gcb再試)
        Me.cntButtons1.Controls.Add(Me.gcb取消)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(27, 450)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(804, 54)
        Me.cntButtons1.TabIndex = 2
        '
        'gcb一括選定処理
        '
        Me.gcb一括選定処理.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一括選定処理.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一括選定処理.Location = New System.Drawing.Point(63, 12)
        Me.gcb一括選定処理.Name = "gcb一括選定処理"
        Me.gcb一括選定処理.PreventMultipleClick = True
        Me.gcb一括選定処理.Size = New System.Drawing.Size(165, 33)
        Me.gcb一括選定処理.TabIndex = 0
        Me.gcb一括選定処理.Text = "一括選定処理(F5)"
        Me.gcb一括選定処理.UseVisualStyleBackColor = False
        '
        'gcb登録
        '
        Me.gcb登録.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録.Location = New System.Drawing.Point(336, 11)
        Me.gcb登録.Name = "gcb登録"
        Me.gcb登録.PreventMultipleClick = True
        Me.gcb登録.Size = New System.Drawing.Size(97, 33)
        Me.gcb登録.TabIndex = 1
        Me.gcb登録.Text = "登録(F6)"
        Me.gcb登録.UseVisualStyleBackColor = False
        '
        'gcb再試
        '
        Me.gcb再試.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb再試.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb再試.Location = New System.Drawing.Point(433, 11)
        Me.gcb再試.Name = "gcb再試"
        Me.gcb再試.PreventMultipleClick = True
        Me.gcb再試.Size = New System.Drawing.Size(97, 33)
        Me.gcb再試.TabIndex = 2
        Me.gcb再試.Text = "再試(F8)"
        Me.gcb再試.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(530, 11)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(97, 33)
        Me.gcb取消.TabIndex = 3
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(627, 11)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(97, 33)
        Me.gcb終了.TabIndex = 4
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'SKYNY050F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 507)
        Me.Controls.Add(Me.cntButtons1)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.gmrGrid)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYNY050F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "学校作成"
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gcnH見積分類, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfH見積分類名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfタイトル As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf対象年月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc見積分類 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnH見積分類 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb一括選定処理 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb登録 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb再試 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
End Class

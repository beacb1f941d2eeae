<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYX110F0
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
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcnH地区CD = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gcc地区CD = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb挿入 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb検索 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb更新 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb再試 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.chk発注群 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcc年月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn対象年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf月度TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfタイトル = New GrapeCity.Win.Buttons.GcLabel()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        CType(Me.gcnH地区CD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons1.SuspendLayout()
        Me.cntHead.SuspendLayout()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcnH地区CD
        '
        Me.gcnH地区CD.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnH地区CD.BackColor = System.Drawing.Color.White
        Me.gcnH地区CD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH地区CD.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnH地区CD.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH地区CD.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 2
        Me.gcnH地区CD.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcnH地区CD.DropDown.AllowDrop = False
        Me.gcnH地区CD.Enabled = False
        Me.gcnH地区CD.Fields.DecimalPart.MaxDigits = 0
        Me.gcnH地区CD.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnH地区CD.Fields.IntegerPart.MaxDigits = 2
        Me.gcnH地区CD.Fields.IntegerPart.MinDigits = 2
        Me.gcnH地区CD.Fields.SignPrefix.NegativePattern = ""
        Me.gcnH地区CD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnH地区CD.ForeColor = System.Drawing.Color.Black
        Me.gcnH地区CD.HighlightText = True
        Me.gcnH地区CD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH地区CD.Location = New System.Drawing.Point(92, 45)
        Me.gcnH地区CD.Name = "gcnH地区CD"
        Me.gcnH地区CD.NegativeColor = System.Drawing.Color.Black
        Me.gcnH地区CD.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH地区CD.Size = New System.Drawing.Size(33, 24)
        Me.gcnH地区CD.Spin.AllowSpin = False
        Me.gcnH地区CD.TabIndex = 7
        Me.gcnH地区CD.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcnH地区CD.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'GcStylePlus1
        '
        '
        'gcc地区CD
        '
        Me.gcc地区CD.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc地区CD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc地区CD.DisabledForeColor = System.Drawing.Color.White
        Me.gcc地区CD.ForeColor = System.Drawing.Color.White
        Me.gcc地区CD.Location = New System.Drawing.Point(9, 45)
        Me.gcc地区CD.Name = "gcc地区CD"
        Me.gcc地区CD.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc地区CD.Size = New System.Drawing.Size(84, 24)
        Me.gcc地区CD.TabIndex = 6
        Me.gcc地区CD.Text = "地区CD"
        Me.gcc地区CD.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc地区CD.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons1.Controls.Add(Me.gcb挿入)
        Me.cntButtons1.Controls.Add(Me.gcb検索)
        Me.cntButtons1.Controls.Add(Me.gcb更新)
        Me.cntButtons1.Controls.Add(Me.gcb再試)
        Me.cntButtons1.Controls.Add(Me.gcb削除)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(6, 513)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(996, 39)
        Me.cntButtons1.TabIndex = 2
        '
        'gcb挿入
        '
        Me.gcb挿入.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb挿入.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb挿入.Location = New System.Drawing.Point(440, 3)
        Me.gcb挿入.Name = "gcb挿入"
        Me.gcb挿入.PreventMultipleClick = True
        Me.gcb挿入.Size = New System.Drawing.Size(93, 33)
        Me.gcb挿入.TabIndex = 0
        Me.gcb挿入.Text = "挿入(F4)"
        Me.gcb挿入.UseVisualStyleBackColor = False
        '
        'gcb検索
        '
        Me.gcb検索.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb検索.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb検索.Location = New System.Drawing.Point(532, 3)
        Me.gcb検索.Name = "gcb検索"
        Me.gcb検索.PreventMultipleClick = True
        Me.gcb検索.Size = New System.Drawing.Size(90, 33)
        Me.gcb検索.TabIndex = 1
        Me.gcb検索.Text = "検索(F5)"
        Me.gcb検索.UseVisualStyleBackColor = False
        '
        'gcb更新
        '
        Me.gcb更新.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb更新.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb更新.Location = New System.Drawing.Point(621, 3)
        Me.gcb更新.Name = "gcb更新"
        Me.gcb更新.PreventMultipleClick = True
        Me.gcb更新.Size = New System.Drawing.Size(93, 33)
        Me.gcb更新.TabIndex = 2
        Me.gcb更新.Text = "更新(F6)"
        Me.gcb更新.UseVisualStyleBackColor = False
        '
        'gcb再試
        '
        Me.gcb再試.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb再試.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb再試.Location = New System.Drawing.Point(805, 3)
        Me.gcb再試.Name = "gcb再試"
        Me.gcb再試.PreventMultipleClick = True
        Me.gcb再試.Size = New System.Drawing.Size(90, 33)
        Me.gcb再試.TabIndex = 4
        Me.gcb再試.Text = "取消(F9)"
        Me.gcb再試.UseVisualStyleBackColor = False
        '
        'gcb削除
        '
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(713, 3)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(93, 33)
        Me.gcb削除.TabIndex = 3
        Me.gcb削除.Text = "削除(F7)"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(894, 3)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(93, 33)
        Me.gcb終了.TabIndex = 5
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.chk発注群)
        Me.cntHead.Controls.Add(Me.gcc年月)
        Me.cntHead.Controls.Add(Me.gcc地区CD)
        Me.cntHead.Controls.Add(Me.gcn対象月)
        Me.cntHead.Controls.Add(Me.gcnH地区CD)
        Me.cntHead.Controls.Add(Me.gcn対象年)
        Me.cntHead.Controls.Add(Me.gcf月度TO)
        Me.cntHead.Controls.Add(Me.gcf年TO)
        Me.cntHead.Controls.Add(Me.gcfタイトル)
        Me.cntHead.Location = New System.Drawing.Point(6, 9)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(996, 78)
        Me.cntHead.TabIndex = 0
        '
        'chk発注群
        '
        Me.chk発注群.AutoSize = True
        Me.chk発注群.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.chk発注群.Location = New System.Drawing.Point(147, 48)
        Me.chk発注群.Name = "chk発注群"
        Me.chk発注群.Size = New System.Drawing.Size(141, 18)
        Me.chk発注群.TabIndex = 8
        Me.chk発注群.Text = "発注群順に表示"
        Me.chk発注群.UseVisualStyleBackColor = True
        '
        'gcc年月
        '
        Me.gcc年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc年月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc年月.DisabledForeColor = System.Drawing.Color.White
        Me.gcc年月.ForeColor = System.Drawing.Color.White
        Me.gcc年月.Location = New System.Drawing.Point(9, 9)
        Me.gcc年月.Name = "gcc年月"
        Me.gcc年月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc年月.Size = New System.Drawing.Size(84, 24)
        Me.gcc年月.TabIndex = 0
        Me.gcc年月.Text = "年月"
        Me.gcc年月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc年月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcn対象月
        '
        Me.gcn対象月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象月.BackColor = System.Drawing.Color.White
        Me.gcn対象月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象月.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn対象月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象月.DropDown.AllowDrop = False
        Me.gcn対象月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象月.ForeColor = System.Drawing.Color.Black
        Me.gcn対象月.HighlightText = True
        Me.gcn対象月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象月.Location = New System.Drawing.Point(162, 9)
        Me.gcn対象月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象月.Name = "gcn対象月"
        Me.gcn対象月.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象月.Size = New System.Drawing.Size(33, 24)
        Me.gcn対象月.Spin.AllowSpin = False
        Me.gcn対象月.TabIndex = 3
        Me.gcn対象月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象年
        '
        Me.gcn対象年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象年.BackColor = System.Drawing.Color.White
        Me.gcn対象年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象年.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn対象年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn対象年.DropDown.AllowDrop = False
        Me.gcn対象年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn対象年.ForeColor = System.Drawing.Color.Black
        Me.gcn対象年.HighlightText = True
        Me.gcn対象年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象年.Location = New System.Drawing.Point(92, 9)
        Me.gcn対象年.Name = "gcn対象年"
        Me.gcn対象年.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象年.Size = New System.Drawing.Size(47, 24)
        Me.gcn対象年.Spin.AllowSpin = False
        Me.gcn対象年.TabIndex = 1
        Me.gcn対象年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn対象年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf月度TO
        '
        Me.gcf月度TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月度TO.Location = New System.Drawing.Point(195, 9)
        Me.gcf月度TO.Name = "gcf月度TO"
        Me.gcf月度TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月度TO.Size = New System.Drawing.Size(33, 24)
        Me.gcf月度TO.TabIndex = 4
        Me.gcf月度TO.Text = "月"
        Me.gcf月度TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf月度TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf年TO
        '
        Me.gcf年TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年TO.Location = New System.Drawing.Point(138, 9)
        Me.gcf年TO.Name = "gcf年TO"
        Me.gcf年TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年TO.Size = New System.Drawing.Size(23, 24)
        Me.gcf年TO.TabIndex = 2
        Me.gcf年TO.Text = "年"
        Me.gcf年TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf年TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfタイトル
        '
        Me.gcfタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfタイトル.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfタイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfタイトル.Location = New System.Drawing.Point(249, 21)
        Me.gcfタイトル.Name = "gcfタイトル"
        Me.gcfタイトル.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfタイトル.Size = New System.Drawing.Size(144, 24)
        Me.gcfタイトル.TabIndex = 5
        Me.gcfタイトル.Text = "決定単価入力"
        Me.gcfタイトル.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfタイトル.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(CType(11, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.Red)
        Me.gmrGrid.FreezeLeftCellIndex = 4
        Me.gmrGrid.Location = New System.Drawing.Point(6, 99)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.Black)
        CellStyle1.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(994, 408)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 3
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox
        '
        'SKYX110F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 556)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.cntButtons1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYX110F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "学校作成"
        CType(Me.gcnH地区CD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons1.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        Me.cntHead.PerformLayout()
        CType(Me.gcn対象月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb削除 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb更新 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb再試 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc地区CD As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnH地区CD As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcfタイトル As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn対象年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月度TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc年月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents chk発注群 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcb挿入 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb検索 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
End Class

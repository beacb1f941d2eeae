<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYD079F0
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
        Dim AutoCompleteHighlightStyle1 As GrapeCity.Win.Editors.AutoCompleteHighlightStyle = New GrapeCity.Win.Editors.AutoCompleteHighlightStyle()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.cmb日付群 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gctファイル名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gbf処理内容 = New System.Windows.Forms.GroupBox()
        Me.rdo献立スケジュール = New System.Windows.Forms.RadioButton()
        Me.rdo料理 = New System.Windows.Forms.RadioButton()
        Me.rdo食品 = New System.Windows.Forms.RadioButton()
        Me.rdo献立 = New System.Windows.Forms.RadioButton()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb開始 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccファイル名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.cmb日付群, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctファイル名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbf処理内容.SuspendLayout()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcShortcut1
        '
        '
        'cmb日付群
        '
        Me.cmb日付群.AlternateText.DisplayNull.ForeColor = System.Drawing.Color.Black
        Me.cmb日付群.AlternateText.Null.ForeColor = System.Drawing.Color.Black
        Me.cmb日付群.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.BackColor = System.Drawing.Color.Empty
        AutoCompleteHighlightStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.ForeColor = System.Drawing.Color.Empty
        Me.cmb日付群.AutoComplete.HighlightStyle = AutoCompleteHighlightStyle1
        Me.cmb日付群.AutoConvert = False
        Me.cmb日付群.BackColor = System.Drawing.Color.White
        Me.cmb日付群.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmb日付群.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmb日付群.DisabledBackColor = System.Drawing.Color.White
        Me.cmb日付群.DisabledForeColor = System.Drawing.Color.Black
        Me.cmb日付群.DropDown.AllowResize = False
        Me.cmb日付群.DropDown.Width = 140
        Me.cmb日付群.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb日付群.ForeColor = System.Drawing.Color.Black
        Me.cmb日付群.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb日付群.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmb日付群.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmb日付群.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmb日付群.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmb日付群.ListHeaderPane.Height = 23
        Me.cmb日付群.ListHeaderPane.Visible = False
        Me.cmb日付群.Location = New System.Drawing.Point(204, 16)
        Me.cmb日付群.Name = "cmb日付群"
        Me.GcShortcut1.SetShortcuts(Me.cmb日付群, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.cmb日付群.ShowContextMenu = False
        Me.cmb日付群.ShowGrippers = False
        Me.cmb日付群.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6})
        Me.cmb日付群.Size = New System.Drawing.Size(140, 24)
        Me.cmb日付群.Spin.Wrap = False
        Me.cmb日付群.TabIndex = 3
        Me.cmb日付群.UseCompatibleDrawing = True
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        '
        'gctファイル名
        '
        Me.gctファイル名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctファイル名.BackColor = System.Drawing.Color.White
        Me.gctファイル名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctファイル名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctファイル名.DisabledBackColor = System.Drawing.Color.White
        Me.gctファイル名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctファイル名.DropDown.AllowDrop = False
        Me.gctファイル名.HighlightText = True
        Me.gctファイル名.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gctファイル名.Location = New System.Drawing.Point(152, 549)
        Me.gctファイル名.MaxLength = 256
        Me.gctファイル名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctファイル名.Name = "gctファイル名"
        Me.gctファイル名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctファイル名.Size = New System.Drawing.Size(412, 24)
        Me.gctファイル名.TabIndex = 14
        Me.gctファイル名.Text = "----*----1----*----2----*----3----*----4----*"
        Me.gctファイル名.WrapMode = GrapeCity.Win.Editors.WrapMode.None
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
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Double, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(6, 24)
        Me.gmrGrid.MouseWheelCount = 1
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(868, 477)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 4
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Row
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(901, 22)
        Me.TitleContainerCtrl1.TabIndex = 5
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gbf処理内容
        '
        Me.gbf処理内容.Controls.Add(Me.rdo献立スケジュール)
        Me.gbf処理内容.Controls.Add(Me.cmb日付群)
        Me.gbf処理内容.Controls.Add(Me.rdo料理)
        Me.gbf処理内容.Controls.Add(Me.rdo食品)
        Me.gbf処理内容.Controls.Add(Me.rdo献立)
        Me.gbf処理内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf処理内容.Location = New System.Drawing.Point(6, 507)
        Me.gbf処理内容.Name = "gbf処理内容"
        Me.gbf処理内容.Size = New System.Drawing.Size(870, 72)
        Me.gbf処理内容.TabIndex = 13
        Me.gbf処理内容.TabStop = False
        Me.gbf処理内容.Text = "処理内容"
        '
        'rdo献立スケジュール
        '
        Me.rdo献立スケジュール.AutoSize = True
        Me.rdo献立スケジュール.Location = New System.Drawing.Point(42, 16)
        Me.rdo献立スケジュール.Name = "rdo献立スケジュール"
        Me.rdo献立スケジュール.Size = New System.Drawing.Size(154, 20)
        Me.rdo献立スケジュール.TabIndex = 4
        Me.rdo献立スケジュール.TabStop = True
        Me.rdo献立スケジュール.Text = "献立スケジュール"
        Me.rdo献立スケジュール.UseVisualStyleBackColor = True
        '
        'rdo料理
        '
        Me.rdo料理.AutoSize = True
        Me.rdo料理.Location = New System.Drawing.Point(438, 16)
        Me.rdo料理.Name = "rdo料理"
        Me.rdo料理.Size = New System.Drawing.Size(58, 20)
        Me.rdo料理.TabIndex = 5
        Me.rdo料理.TabStop = True
        Me.rdo料理.Text = "料理"
        Me.rdo料理.UseVisualStyleBackColor = True
        '
        'rdo食品
        '
        Me.rdo食品.AutoSize = True
        Me.rdo食品.Location = New System.Drawing.Point(516, 16)
        Me.rdo食品.Name = "rdo食品"
        Me.rdo食品.Size = New System.Drawing.Size(58, 20)
        Me.rdo食品.TabIndex = 6
        Me.rdo食品.TabStop = True
        Me.rdo食品.Text = "食品"
        Me.rdo食品.UseVisualStyleBackColor = True
        '
        'rdo献立
        '
        Me.rdo献立.AutoSize = True
        Me.rdo献立.Location = New System.Drawing.Point(357, 16)
        Me.rdo献立.Name = "rdo献立"
        Me.rdo献立.Size = New System.Drawing.Size(58, 20)
        Me.rdo献立.TabIndex = 4
        Me.rdo献立.TabStop = True
        Me.rdo献立.Text = "献立"
        Me.rdo献立.UseVisualStyleBackColor = True
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.CaptionAll
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.Flat, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb開始)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 579)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(870, 90)
        Me.cntButtons.TabIndex = 15
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(126, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(741, 1)
        Me.linライン1.TabIndex = 21
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(126, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(741, 1)
        Me.linライン2.TabIndex = 24
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(126, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(738, 24)
        Me.gcf操作案内2.TabIndex = 22
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(6, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(120, 24)
        Me.gcc操作案内.TabIndex = 23
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(126, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(738, 24)
        Me.gcf操作案内1.TabIndex = 20
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(402, 60)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(93, 27)
        Me.gcb取消.TabIndex = 21
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb開始
        '
        Me.gcb開始.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb開始.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb開始.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb開始.Location = New System.Drawing.Point(309, 60)
        Me.gcb開始.Name = "gcb開始"
        Me.gcb開始.PreventMultipleClick = True
        Me.gcb開始.Size = New System.Drawing.Size(93, 27)
        Me.gcb開始.TabIndex = 20
        Me.gcb開始.Text = "開始(F6)"
        Me.gcb開始.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(495, 60)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(93, 27)
        Me.gcb終了.TabIndex = 22
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gccファイル名
        '
        Me.gccファイル名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccファイル名.DisabledForeColor = System.Drawing.Color.White
        Me.gccファイル名.ForeColor = System.Drawing.Color.White
        Me.gccファイル名.Location = New System.Drawing.Point(46, 549)
        Me.gccファイル名.Name = "gccファイル名"
        Me.gccファイル名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccファイル名.Size = New System.Drawing.Size(105, 24)
        Me.gccファイル名.TabIndex = 24
        Me.gccファイル名.Text = "ファイル名"
        Me.gccファイル名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccファイル名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'GcIme1
        '
        '
        'SKYD079F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(901, 668)
        Me.Controls.Add(Me.gccファイル名)
        Me.Controls.Add(Me.gctファイル名)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.gbf処理内容)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.gmrGrid)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD079F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "学校作成"
        CType(Me.cmb日付群, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctファイル名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbf処理内容.ResumeLayout(False)
        Me.gbf処理内容.PerformLayout()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gbf処理内容 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo料理 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo食品 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo献立 As System.Windows.Forms.RadioButton
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb開始 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gctファイル名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccファイル名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents rdo献立スケジュール As System.Windows.Forms.RadioButton
    Friend WithEvents cmb日付群 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton6 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYNY030F0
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
        Dim NumberDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcnH応札業者 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnH見積分類 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcbフロッピーデータ取込 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcf処理日付 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcfH応札業者名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfH見積分類名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccH応札業者 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc見積分類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb登録 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb再試 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntTitles = New GrapeCity.Win.Containers.GcContainer()
        Me.GcLabel3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfタイトル = New GrapeCity.Win.Buttons.GcLabel()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.GcLabel4 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gcnH応札業者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnH見積分類, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        Me.cntButtons1.SuspendLayout()
        Me.cntTitles.SuspendLayout()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcnH応札業者
        '
        Me.gcnH応札業者.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnH応札業者.BackColor = System.Drawing.Color.White
        Me.gcnH応札業者.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH応札業者.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnH応札業者.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH応札業者.DisabledForeColor = System.Drawing.Color.Black
        NumberDisplayField1.GroupSizes = New Integer(0) {}
        NumberDisplayField1.MinDigits = 7
        Me.gcnH応札業者.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberDisplayField1})
        Me.gcnH応札業者.DropDown.AllowDrop = False
        Me.gcnH応札業者.Fields.DecimalPart.MaxDigits = 0
        Me.gcnH応札業者.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnH応札業者.Fields.IntegerPart.MaxDigits = 7
        Me.gcnH応札業者.Fields.IntegerPart.MinDigits = 7
        Me.gcnH応札業者.Fields.SignPrefix.NegativePattern = ""
        Me.gcnH応札業者.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnH応札業者.ForeColor = System.Drawing.Color.Black
        Me.gcnH応札業者.HighlightText = True
        Me.gcnH応札業者.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH応札業者.Location = New System.Drawing.Point(437, 12)
        Me.gcnH応札業者.Name = "gcnH応札業者"
        Me.gcnH応札業者.NegativeColor = System.Drawing.Color.Black
        Me.gcnH応札業者.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH応札業者.Size = New System.Drawing.Size(71, 24)
        Me.gcnH応札業者.Spin.AllowSpin = False
        Me.gcnH応札業者.TabIndex = 4
        Me.gcnH応札業者.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.gcnH応札業者.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnH見積分類
        '
        Me.gcnH見積分類.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnH見積分類.BackColor = System.Drawing.Color.White
        Me.gcnH見積分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH見積分類.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnH見積分類.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH見積分類.DisabledForeColor = System.Drawing.Color.Black
        NumberDisplayField2.GroupSizes = New Integer(0) {}
        NumberDisplayField2.MinDigits = 2
        Me.gcnH見積分類.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberDisplayField2})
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
        Me.gcnH見積分類.Location = New System.Drawing.Point(125, 12)
        Me.gcnH見積分類.Name = "gcnH見積分類"
        Me.gcnH見積分類.NegativeColor = System.Drawing.Color.Black
        Me.gcnH見積分類.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH見積分類.Size = New System.Drawing.Size(33, 24)
        Me.gcnH見積分類.Spin.AllowSpin = False
        Me.gcnH見積分類.TabIndex = 1
        Me.gcnH見積分類.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcnH見積分類.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcbフロッピーデータ取込
        '
        Me.gcbフロッピーデータ取込.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbフロッピーデータ取込.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbフロッピーデータ取込.Location = New System.Drawing.Point(78, 12)
        Me.gcbフロッピーデータ取込.Name = "gcbフロッピーデータ取込"
        Me.gcbフロッピーデータ取込.PreventMultipleClick = True
        Me.gcbフロッピーデータ取込.Size = New System.Drawing.Size(210, 33)
        Me.gcbフロッピーデータ取込.TabIndex = 0
        Me.gcbフロッピーデータ取込.Text = "見積依頼書（Excel）取込"
        Me.gcbフロッピーデータ取込.UseVisualStyleBackColor = False
        '
        'gcf処理日付
        '
        Me.gcf処理日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf処理日付.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理日付.Location = New System.Drawing.Point(64, 9)
        Me.gcf処理日付.Name = "gcf処理日付"
        Me.gcf処理日付.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理日付.Size = New System.Drawing.Size(144, 24)
        Me.gcf処理日付.TabIndex = 0
        Me.gcf処理日付.Text = "yyyy  年 MM 月度"
        Me.gcf処理日付.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcf処理日付.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcStylePlus1
        '
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Auto
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Justify, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gcnH応札業者)
        Me.cntHead.Controls.Add(Me.gcnH見積分類)
        Me.cntHead.Controls.Add(Me.gcfH応札業者名)
        Me.cntHead.Controls.Add(Me.gcfH見積分類名)
        Me.cntHead.Controls.Add(Me.gccH応札業者)
        Me.cntHead.Controls.Add(Me.gcc見積分類)
        Me.cntHead.Location = New System.Drawing.Point(6, 51)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(1101, 45)
        Me.cntHead.TabIndex = 1
        '
        'gcfH応札業者名
        '
        Me.gcfH応札業者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfH応札業者名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfH応札業者名.Location = New System.Drawing.Point(509, 12)
        Me.gcfH応札業者名.Name = "gcfH応札業者名"
        Me.gcfH応札業者名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfH応札業者名.Size = New System.Drawing.Size(234, 24)
        Me.gcfH応札業者名.TabIndex = 5
        Me.gcfH応札業者名.Text = "(食品群未設定)"
        Me.gcfH応札業者名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfH応札業者名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfH見積分類名
        '
        Me.gcfH見積分類名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfH見積分類名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfH見積分類名.Location = New System.Drawing.Point(161, 12)
        Me.gcfH見積分類名.Name = "gcfH見積分類名"
        Me.gcfH見積分類名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfH見積分類名.Size = New System.Drawing.Size(183, 24)
        Me.gcfH見積分類名.TabIndex = 2
        Me.gcfH見積分類名.Text = "(食品群未設定)"
        Me.gcfH見積分類名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfH見積分類名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccH応札業者
        '
        Me.gccH応札業者.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH応札業者.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH応札業者.DisabledForeColor = System.Drawing.Color.White
        Me.gccH応札業者.ForeColor = System.Drawing.Color.White
        Me.gccH応札業者.Location = New System.Drawing.Point(353, 12)
        Me.gccH応札業者.Name = "gccH応札業者"
        Me.gccH応札業者.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH応札業者.Size = New System.Drawing.Size(85, 24)
        Me.gccH応札業者.TabIndex = 3
        Me.gccH応札業者.Text = "応札業者"
        Me.gccH応札業者.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gccH応札業者.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc見積分類
        '
        Me.gcc見積分類.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc見積分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc見積分類.DisabledForeColor = System.Drawing.Color.White
        Me.gcc見積分類.ForeColor = System.Drawing.Color.White
        Me.gcc見積分類.Location = New System.Drawing.Point(42, 12)
        Me.gcc見積分類.Name = "gcc見積分類"
        Me.gcc見積分類.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc見積分類.Size = New System.Drawing.Size(84, 24)
        Me.gcc見積分類.TabIndex = 0
        Me.gcc見積分類.Text = "見積分類"
        Me.gcc見積分類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc見積分類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Auto
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons1.Controls.Add(Me.gcbフロッピーデータ取込)
        Me.cntButtons1.Controls.Add(Me.gcb登録)
        Me.cntButtons1.Controls.Add(Me.gcb再試)
        Me.cntButtons1.Controls.Add(Me.gcb取消)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(6, 444)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(1101, 57)
        Me.cntButtons1.TabIndex = 3
        '
        'gcb登録
        '
        Me.gcb登録.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録.Location = New System.Drawing.Point(363, 11)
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
        Me.gcb再試.Location = New System.Drawing.Point(460, 11)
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
        Me.gcb取消.Location = New System.Drawing.Point(557, 11)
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
        Me.gcb終了.Location = New System.Drawing.Point(654, 11)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(97, 33)
        Me.gcb終了.TabIndex = 4
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'cntTitles
        '
        Me.cntTitles.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Auto
        Me.cntTitles.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Justify, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntTitles.Controls.Add(Me.GcLabel3)
        Me.cntTitles.Controls.Add(Me.gcfタイトル)
        Me.cntTitles.Controls.Add(Me.gcf処理日付)
        Me.cntTitles.Location = New System.Drawing.Point(6, 9)
        Me.cntTitles.Name = "cntTitles"
        Me.cntTitles.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntTitles.Size = New System.Drawing.Size(1101, 39)
        Me.cntTitles.TabIndex = 0
        '
        'GcLabel3
        '
        Me.GcLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GcLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel3.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel3.Location = New System.Drawing.Point(42, 33)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel3.Size = New System.Drawing.Size(180, 1)
        Me.GcLabel3.TabIndex = 2
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfタイトル
        '
        Me.gcfタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfタイトル.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfタイトル.Location = New System.Drawing.Point(351, 9)
        Me.gcfタイトル.Name = "gcfタイトル"
        Me.gcfタイトル.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfタイトル.Size = New System.Drawing.Size(176, 24)
        Me.gcfタイトル.TabIndex = 1
        Me.gcfタイトル.Text = "見積開札記録の入力"
        Me.gcfタイトル.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcfタイトル.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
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
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.DashDotDot, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(24, 99)
        Me.gmrGrid.MouseWheelCount = 1
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(1081, 338)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 4
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox
        '
        'GcLabel4
        '
        Me.GcLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GcLabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel4.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel4.Location = New System.Drawing.Point(360, 42)
        Me.GcLabel4.Name = "GcLabel4"
        Me.GcLabel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel4.Size = New System.Drawing.Size(168, 1)
        Me.GcLabel4.TabIndex = 3
        Me.GcLabel4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.GcLabel4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'SKYNY030F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1132, 510)
        Me.Controls.Add(Me.GcLabel4)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntTitles)
        Me.Controls.Add(Me.cntButtons1)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYNY030F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "学校作成"
        CType(Me.gcnH応札業者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnH見積分類, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        Me.cntButtons1.ResumeLayout(False)
        Me.cntTitles.ResumeLayout(False)
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理日付 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcbフロッピーデータ取込 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb登録 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb再試 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntTitles As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcfH応札業者名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfH見積分類名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH応札業者 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnH応札業者 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc見積分類 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnH見積分類 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcfタイトル As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel4 As GrapeCity.Win.Buttons.GcLabel
End Class

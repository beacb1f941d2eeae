<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SKYS050_MainF0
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
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gctB合計 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gccH食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrH食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gctH参照コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctH食品コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccH参照コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccH食品コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcbエクセル出力 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb登録 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntGkei = New GrapeCity.Win.Containers.GcContainer()
        Me.gccB合計 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gctB合計, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        CType(Me.gctH参照コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntGkei.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcShortcut1
        '
        '
        'gctB合計
        '
        Me.gctB合計.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB合計.BackColor = System.Drawing.Color.White
        Me.gctB合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB合計.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gctB合計.DisabledBackColor = System.Drawing.Color.White
        Me.gctB合計.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB合計.DropDown.AllowDrop = False
        Me.gctB合計.Enabled = False
        Me.gctB合計.Fields.DecimalPart.MaxDigits = 2
        Me.gctB合計.Fields.DecimalPart.MinDigits = 2
        Me.gctB合計.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gctB合計.Fields.IntegerPart.MaxDigits = 4
        Me.gctB合計.Fields.IntegerPart.MinDigits = 1
        Me.gctB合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB合計.ForeColor = System.Drawing.Color.Black
        Me.gctB合計.HighlightText = True
        Me.gctB合計.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gctB合計.Location = New System.Drawing.Point(83, 0)
        Me.gctB合計.Name = "gctB合計"
        Me.gctB合計.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gctB合計, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB合計.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB合計.Size = New System.Drawing.Size(70, 24)
        Me.gctB合計.Spin.AllowSpin = False
        Me.gctB合計.TabIndex = 0
        Me.gctB合計.TabStop = False
        Me.gctB合計.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Control
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Vertical, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gccH食品名)
        Me.cntHead.Controls.Add(Me.gcrH食品名)
        Me.cntHead.Controls.Add(Me.gctH参照コード)
        Me.cntHead.Controls.Add(Me.gctH食品コード)
        Me.cntHead.Controls.Add(Me.gccH参照コード)
        Me.cntHead.Controls.Add(Me.gccH食品コード)
        Me.cntHead.Location = New System.Drawing.Point(12, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(501, 63)
        Me.cntHead.TabIndex = 0
        '
        'gccH食品名
        '
        Me.gccH食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gccH食品名.ForeColor = System.Drawing.Color.White
        Me.gccH食品名.Location = New System.Drawing.Point(13, 33)
        Me.gccH食品名.Name = "gccH食品名"
        Me.gccH食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH食品名.Size = New System.Drawing.Size(96, 24)
        Me.gccH食品名.TabIndex = 32
        Me.gccH食品名.Text = "食　品　名"
        Me.gccH食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrH食品名
        '
        Me.gcrH食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrH食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrH食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrH食品名.Location = New System.Drawing.Point(108, 33)
        Me.gcrH食品名.Name = "gcrH食品名"
        Me.gcrH食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrH食品名.Size = New System.Drawing.Size(270, 24)
        Me.gcrH食品名.TabIndex = 31
        Me.gcrH食品名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcrH食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrH食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gctH参照コード
        '
        Me.gctH参照コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctH参照コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gctH参照コード.BackColor = System.Drawing.Color.White
        Me.gctH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctH参照コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctH参照コード.DisabledBackColor = System.Drawing.Color.White
        Me.gctH参照コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gctH参照コード.DropDown.AllowDrop = False
        Me.gctH参照コード.Format = "A9"
        Me.gctH参照コード.HighlightText = True
        Me.gctH参照コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gctH参照コード.Location = New System.Drawing.Point(273, 6)
        Me.gctH参照コード.MaxLength = 7
        Me.gctH参照コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctH参照コード.Name = "gctH参照コード"
        Me.gctH参照コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctH参照コード.Size = New System.Drawing.Size(68, 24)
        Me.gctH参照コード.TabIndex = 5
        Me.gctH参照コード.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctH食品コード
        '
        Me.gctH食品コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctH食品コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gctH食品コード.BackColor = System.Drawing.Color.White
        Me.gctH食品コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctH食品コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctH食品コード.DisabledBackColor = System.Drawing.Color.White
        Me.gctH食品コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gctH食品コード.DropDown.AllowDrop = False
        Me.gctH食品コード.Format = "A9"
        Me.gctH食品コード.HighlightText = True
        Me.gctH食品コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gctH食品コード.Location = New System.Drawing.Point(108, 6)
        Me.gctH食品コード.MaxLength = 7
        Me.gctH食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctH食品コード.Name = "gctH食品コード"
        Me.gctH食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctH食品コード.Size = New System.Drawing.Size(68, 24)
        Me.gctH食品コード.TabIndex = 4
        Me.gctH食品コード.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gccH参照コード
        '
        Me.gccH参照コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH参照コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH参照コード.ForeColor = System.Drawing.Color.White
        Me.gccH参照コード.Location = New System.Drawing.Point(178, 6)
        Me.gccH参照コード.Name = "gccH参照コード"
        Me.gccH参照コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH参照コード.Size = New System.Drawing.Size(96, 24)
        Me.gccH参照コード.TabIndex = 6
        Me.gccH参照コード.Text = "参照コード"
        Me.gccH参照コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH参照コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccH食品コード
        '
        Me.gccH食品コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH食品コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH食品コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH食品コード.ForeColor = System.Drawing.Color.White
        Me.gccH食品コード.Location = New System.Drawing.Point(13, 6)
        Me.gccH食品コード.Name = "gccH食品コード"
        Me.gccH食品コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH食品コード.Size = New System.Drawing.Size(96, 24)
        Me.gccH食品コード.TabIndex = 3
        Me.gccH食品コード.Text = "食品コード"
        Me.gccH食品コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH食品コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcStylePlus1
        '
        '
        'gmrGrid
        '
        Me.gmrGrid.AllowUserToAddRows = False
        Me.gmrGrid.AllowUserToDeleteRows = False
        Me.gmrGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.RoundedEdge, System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(15, 69)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Border2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle2.Border = Border2
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle2
        Me.gmrGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(500, 508)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.Column
        Me.gmrGrid.TabIndex = 2
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.UseOptimizedSelectionForTouch = False
        Me.gmrGrid.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Page
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Control
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Vertical, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons.Controls.Add(Me.gcbエクセル出力)
        Me.cntButtons.Controls.Add(Me.gcb登録)
        Me.cntButtons.Controls.Add(Me.gcb前表示)
        Me.cntButtons.Controls.Add(Me.gcb削除)
        Me.cntButtons.Controls.Add(Me.gcb次表示)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(15, 607)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(474, 72)
        Me.cntButtons.TabIndex = 6
        '
        'gcbエクセル出力
        '
        Me.gcbエクセル出力.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbエクセル出力.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbエクセル出力.Location = New System.Drawing.Point(330, 3)
        Me.gcbエクセル出力.Name = "gcbエクセル出力"
        Me.gcbエクセル出力.PreventMultipleClick = True
        Me.gcbエクセル出力.Size = New System.Drawing.Size(108, 33)
        Me.gcbエクセル出力.TabIndex = 6
        Me.gcbエクセル出力.Text = "Excel(F3)"
        Me.gcbエクセル出力.UseMnemonic = False
        Me.gcbエクセル出力.UseVisualStyleBackColor = False
        '
        'gcb登録
        '
        Me.gcb登録.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録.Location = New System.Drawing.Point(116, 3)
        Me.gcb登録.Name = "gcb登録"
        Me.gcb登録.PreventMultipleClick = True
        Me.gcb登録.Size = New System.Drawing.Size(108, 33)
        Me.gcb登録.TabIndex = 2
        Me.gcb登録.Text = "登  録(F6)"
        Me.gcb登録.UseVisualStyleBackColor = False
        '
        'gcb前表示
        '
        Me.gcb前表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示.Location = New System.Drawing.Point(9, 35)
        Me.gcb前表示.Name = "gcb前表示"
        Me.gcb前表示.PreventMultipleClick = True
        Me.gcb前表示.Size = New System.Drawing.Size(108, 33)
        Me.gcb前表示.TabIndex = 1
        Me.gcb前表示.Text = "前表示(F2)"
        Me.gcb前表示.UseVisualStyleBackColor = False
        '
        'gcb削除
        '
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(116, 35)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(108, 33)
        Me.gcb削除.TabIndex = 3
        Me.gcb削除.Text = "削  除(F7)"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb次表示
        '
        Me.gcb次表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示.Location = New System.Drawing.Point(9, 3)
        Me.gcb次表示.Name = "gcb次表示"
        Me.gcb次表示.PreventMultipleClick = True
        Me.gcb次表示.Size = New System.Drawing.Size(108, 33)
        Me.gcb次表示.TabIndex = 0
        Me.gcb次表示.Text = "次表示(F1)"
        Me.gcb次表示.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(223, 3)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(108, 33)
        Me.gcb取消.TabIndex = 4
        Me.gcb取消.Text = "取  消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(223, 35)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(108, 33)
        Me.gcb終了.TabIndex = 5
        Me.gcb終了.Text = "終  了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'cntGkei
        '
        Me.cntGkei.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Control
        Me.cntGkei.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(65, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Vertical, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntGkei.Controls.Add(Me.gccB合計)
        Me.cntGkei.Controls.Add(Me.gctB合計)
        Me.cntGkei.Location = New System.Drawing.Point(343, 577)
        Me.cntGkei.Name = "cntGkei"
        Me.cntGkei.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntGkei.Size = New System.Drawing.Size(157, 26)
        Me.cntGkei.TabIndex = 3
        '
        'gccB合計
        '
        Me.gccB合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB合計.DisabledForeColor = System.Drawing.Color.White
        Me.gccB合計.ForeColor = System.Drawing.Color.White
        Me.gccB合計.Location = New System.Drawing.Point(4, 0)
        Me.gccB合計.Name = "gccB合計"
        Me.gccB合計.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB合計.Size = New System.Drawing.Size(80, 24)
        Me.gccB合計.TabIndex = 17
        Me.gccB合計.Text = "配合率計"
        Me.gccB合計.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB合計.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcIme1
        '
        '
        'SKYS050_MainF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(530, 681)
        Me.Controls.Add(Me.cntGkei)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYS050_MainF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "食品配合作成"
        CType(Me.gctB合計, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gctH参照コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntGkei.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntGkei As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gctB合計 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcb登録 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb前表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb削除 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb次表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccB合計 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrH食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctH参照コード As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gctH食品コード As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccH参照コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH食品コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcbエクセル出力 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme

End Class

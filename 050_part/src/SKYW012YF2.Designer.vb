<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYW012YF2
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
        Me.gcb一括変更 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbキャンセル = New GrapeCity.Win.Buttons.GcButton()
        Me.gcr変更前規格容量 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf食品一括変換文言 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntHead食品 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcr食品名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前食品名1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct食品コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前食品コード1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc食品コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc変更前食品コード1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf矢印1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc変更前仕入先 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc変更前規格容量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr変更前仕入先略名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcr変更前規格名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前規格入数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntHead仕入先 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcr仕入先略名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前食品名3 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前食品コード3 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc変更前食品コード3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf矢印3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc仕入先_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf仕入先一括変換文言 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntHead規格容量 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcr規格名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前食品名2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcr変更前食品コード2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcc変更前食品コード2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf矢印2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf食品規格一括変換文言 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc規格容量_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr規格入数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn規格容量 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcLabel注意点 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons.SuspendLayout()
        CType(Me.gcr変更前規格容量, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead食品.SuspendLayout()
        CType(Me.gcr食品名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前食品名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct食品コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前食品コード1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前仕入先略名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前規格名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前規格入数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead仕入先.SuspendLayout()
        CType(Me.gcr仕入先略名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前食品名3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前食品コード3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead規格容量.SuspendLayout()
        CType(Me.gcr規格名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前食品名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr変更前食品コード2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcr規格入数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn規格容量, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.None
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntButtons.CausesValidation = False
        Me.cntButtons.Controls.Add(Me.gcb一括変更)
        Me.cntButtons.Controls.Add(Me.gcbキャンセル)
        Me.cntButtons.Location = New System.Drawing.Point(3, 120)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(498, 48)
        Me.cntButtons.TabIndex = 3
        '
        'gcb一括変更
        '
        Me.gcb一括変更.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一括変更.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一括変更.Location = New System.Drawing.Point(24, 6)
        Me.gcb一括変更.Name = "gcb一括変更"
        Me.gcb一括変更.PreventMultipleClick = True
        Me.gcb一括変更.Size = New System.Drawing.Size(120, 33)
        Me.gcb一括変更.TabIndex = 0
        Me.gcb一括変更.Text = "一括変更"
        Me.gcb一括変更.UseVisualStyleBackColor = False
        '
        'gcbキャンセル
        '
        Me.gcbキャンセル.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbキャンセル.CausesValidation = False
        Me.gcbキャンセル.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbキャンセル.Location = New System.Drawing.Point(351, 6)
        Me.gcbキャンセル.Name = "gcbキャンセル"
        Me.gcbキャンセル.PreventMultipleClick = True
        Me.gcbキャンセル.Size = New System.Drawing.Size(120, 33)
        Me.gcbキャンセル.TabIndex = 1
        Me.gcbキャンセル.Text = "キャンセル"
        Me.gcbキャンセル.UseVisualStyleBackColor = False
        '
        'gcr変更前規格容量
        '
        Me.gcr変更前規格容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前規格容量.BackColor = System.Drawing.Color.White
        Me.gcr変更前規格容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前規格容量.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcr変更前規格容量.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前規格容量.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前規格容量.DropDown.AllowDrop = False
        Me.gcr変更前規格容量.Enabled = False
        Me.gcr変更前規格容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcr変更前規格容量.Fields.DecimalPart.MinDigits = 1
        Me.gcr変更前規格容量.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcr変更前規格容量.Fields.IntegerPart.MaxDigits = 6
        Me.gcr変更前規格容量.Fields.IntegerPart.MinDigits = 1
        Me.gcr変更前規格容量.Fields.SignPrefix.NegativePattern = ""
        Me.gcr変更前規格容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcr変更前規格容量.ForeColor = System.Drawing.Color.Black
        Me.gcr変更前規格容量.HighlightText = True
        Me.gcr変更前規格容量.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前規格容量.Location = New System.Drawing.Point(105, 57)
        Me.gcr変更前規格容量.Name = "gcr変更前規格容量"
        Me.gcr変更前規格容量.NegativeColor = System.Drawing.Color.Black
        Me.gcr変更前規格容量.ReadOnly = True
        Me.gcr変更前規格容量.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前規格容量.Size = New System.Drawing.Size(76, 24)
        Me.gcr変更前規格容量.Spin.AllowSpin = False
        Me.gcr変更前規格容量.TabIndex = 5
        Me.gcr変更前規格容量.TabStop = False
        Me.gcr変更前規格容量.Value = New Decimal(New Integer() {1234569, 0, 0, 65536})
        '
        'gcf食品一括変換文言
        '
        Me.gcf食品一括変換文言.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf食品一括変換文言.Location = New System.Drawing.Point(3, 3)
        Me.gcf食品一括変換文言.Name = "gcf食品一括変換文言"
        Me.gcf食品一括変換文言.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf食品一括変換文言.Size = New System.Drawing.Size(456, 24)
        Me.gcf食品一括変換文言.TabIndex = 0
        Me.gcf食品一括変換文言.Text = "発注確定処理の食品コードを、下記の通り一括変換します"
        Me.gcf食品一括変換文言.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf食品一括変換文言.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntHead食品
        '
        Me.cntHead食品.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.None
        Me.cntHead食品.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntHead食品.Controls.Add(Me.gcr食品名)
        Me.cntHead食品.Controls.Add(Me.gcr変更前食品名1)
        Me.cntHead食品.Controls.Add(Me.gct食品コード)
        Me.cntHead食品.Controls.Add(Me.gcr変更前食品コード1)
        Me.cntHead食品.Controls.Add(Me.gcc食品コード_S2)
        Me.cntHead食品.Controls.Add(Me.gcc変更前食品コード1)
        Me.cntHead食品.Controls.Add(Me.gcf矢印1)
        Me.cntHead食品.Controls.Add(Me.gcf食品一括変換文言)
        Me.cntHead食品.Location = New System.Drawing.Point(3, 3)
        Me.cntHead食品.Name = "cntHead食品"
        Me.cntHead食品.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead食品.Size = New System.Drawing.Size(498, 117)
        Me.cntHead食品.TabIndex = 0
        '
        'gcr食品名
        '
        Me.gcr食品名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr食品名.BackColor = System.Drawing.Color.White
        Me.gcr食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr食品名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr食品名.DisabledBackColor = System.Drawing.Color.White
        Me.gcr食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr食品名.DropDown.AllowDrop = False
        Me.gcr食品名.Enabled = False
        Me.gcr食品名.HighlightText = True
        Me.gcr食品名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr食品名.Location = New System.Drawing.Point(180, 84)
        Me.gcr食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr食品名.Name = "gcr食品名"
        Me.gcr食品名.ReadOnly = True
        Me.gcr食品名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr食品名.Size = New System.Drawing.Size(297, 24)
        Me.gcr食品名.TabIndex = 7
        Me.gcr食品名.TabStop = False
        Me.gcr食品名.Text = "----*----1----*----2----*----3"
        Me.gcr食品名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前食品名1
        '
        Me.gcr変更前食品名1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前食品名1.BackColor = System.Drawing.Color.White
        Me.gcr変更前食品名1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前食品名1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前食品名1.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前食品名1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前食品名1.DropDown.AllowDrop = False
        Me.gcr変更前食品名1.Enabled = False
        Me.gcr変更前食品名1.HighlightText = True
        Me.gcr変更前食品名1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前食品名1.Location = New System.Drawing.Point(180, 30)
        Me.gcr変更前食品名1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前食品名1.Name = "gcr変更前食品名1"
        Me.gcr変更前食品名1.ReadOnly = True
        Me.gcr変更前食品名1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前食品名1.Size = New System.Drawing.Size(297, 24)
        Me.gcr変更前食品名1.TabIndex = 3
        Me.gcr変更前食品名1.TabStop = False
        Me.gcr変更前食品名1.Text = "----*----1----*----2----*----3"
        Me.gcr変更前食品名1.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gct食品コード
        '
        Me.gct食品コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gct食品コード.BackColor = System.Drawing.Color.White
        Me.gct食品コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食品コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コード.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コード.DropDown.AllowDrop = False
        Me.gct食品コード.HighlightText = True
        Me.gct食品コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コード.Location = New System.Drawing.Point(105, 84)
        Me.gct食品コード.MaxLength = 7
        Me.gct食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct食品コード.Name = "gct食品コード"
        Me.gct食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コード.Size = New System.Drawing.Size(76, 24)
        Me.gct食品コード.TabIndex = 6
        Me.gct食品コード.Text = "----*-Z"
        Me.gct食品コード.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前食品コード1
        '
        Me.gcr変更前食品コード1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前食品コード1.BackColor = System.Drawing.Color.White
        Me.gcr変更前食品コード1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前食品コード1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前食品コード1.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前食品コード1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前食品コード1.DropDown.AllowDrop = False
        Me.gcr変更前食品コード1.Enabled = False
        Me.gcr変更前食品コード1.HighlightText = True
        Me.gcr変更前食品コード1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前食品コード1.Location = New System.Drawing.Point(105, 30)
        Me.gcr変更前食品コード1.MaxLength = 7
        Me.gcr変更前食品コード1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前食品コード1.Name = "gcr変更前食品コード1"
        Me.gcr変更前食品コード1.ReadOnly = True
        Me.gcr変更前食品コード1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前食品コード1.Size = New System.Drawing.Size(76, 24)
        Me.gcr変更前食品コード1.TabIndex = 2
        Me.gcr変更前食品コード1.TabStop = False
        Me.gcr変更前食品コード1.Text = "----*-Z"
        Me.gcr変更前食品コード1.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc食品コード_S2
        '
        Me.gcc食品コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc食品コード_S2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc食品コード_S2.Location = New System.Drawing.Point(6, 84)
        Me.gcc食品コード_S2.Name = "gcc食品コード_S2"
        Me.gcc食品コード_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品コード_S2.Size = New System.Drawing.Size(100, 24)
        Me.gcc食品コード_S2.TabIndex = 5
        Me.gcc食品コード_S2.Text = "食品コード"
        Me.gcc食品コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc食品コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc変更前食品コード1
        '
        Me.gcc変更前食品コード1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc変更前食品コード1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc変更前食品コード1.Location = New System.Drawing.Point(6, 30)
        Me.gcc変更前食品コード1.Name = "gcc変更前食品コード1"
        Me.gcc変更前食品コード1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc変更前食品コード1.Size = New System.Drawing.Size(100, 24)
        Me.gcc変更前食品コード1.TabIndex = 1
        Me.gcc変更前食品コード1.Text = "食品コード"
        Me.gcc変更前食品コード1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc変更前食品コード1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf矢印1
        '
        Me.gcf矢印1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf矢印1.Location = New System.Drawing.Point(6, 57)
        Me.gcf矢印1.Name = "gcf矢印1"
        Me.gcf矢印1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf矢印1.Size = New System.Drawing.Size(489, 24)
        Me.gcf矢印1.TabIndex = 4
        Me.gcf矢印1.Text = "↓"
        Me.gcf矢印1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcf矢印1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc変更前仕入先
        '
        Me.gcc変更前仕入先.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc変更前仕入先.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc変更前仕入先.Location = New System.Drawing.Point(6, 57)
        Me.gcc変更前仕入先.Name = "gcc変更前仕入先"
        Me.gcc変更前仕入先.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc変更前仕入先.Size = New System.Drawing.Size(100, 24)
        Me.gcc変更前仕入先.TabIndex = 4
        Me.gcc変更前仕入先.Text = "仕入先"
        Me.gcc変更前仕入先.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc変更前仕入先.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc変更前規格容量
        '
        Me.gcc変更前規格容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc変更前規格容量.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc変更前規格容量.Location = New System.Drawing.Point(6, 57)
        Me.gcc変更前規格容量.Name = "gcc変更前規格容量"
        Me.gcc変更前規格容量.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc変更前規格容量.Size = New System.Drawing.Size(100, 24)
        Me.gcc変更前規格容量.TabIndex = 4
        Me.gcc変更前規格容量.Text = "一個当(g)"
        Me.gcc変更前規格容量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc変更前規格容量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcr変更前仕入先略名
        '
        Me.gcr変更前仕入先略名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前仕入先略名.BackColor = System.Drawing.Color.White
        Me.gcr変更前仕入先略名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前仕入先略名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前仕入先略名.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前仕入先略名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前仕入先略名.DropDown.AllowDrop = False
        Me.gcr変更前仕入先略名.Enabled = False
        Me.gcr変更前仕入先略名.HighlightText = True
        Me.gcr変更前仕入先略名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前仕入先略名.Location = New System.Drawing.Point(180, 57)
        Me.gcr変更前仕入先略名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前仕入先略名.Name = "gcr変更前仕入先略名"
        Me.gcr変更前仕入先略名.ReadOnly = True
        Me.gcr変更前仕入先略名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前仕入先略名.Size = New System.Drawing.Size(297, 24)
        Me.gcr変更前仕入先略名.TabIndex = 6
        Me.gcr変更前仕入先略名.TabStop = False
        Me.gcr変更前仕入先略名.Text = "----*----1"
        Me.gcr変更前仕入先略名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前仕入先コード
        '
        Me.gcr変更前仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcr変更前仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcr変更前仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前仕入先コード.DropDown.AllowDrop = False
        Me.gcr変更前仕入先コード.Enabled = False
        Me.gcr変更前仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcr変更前仕入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcr変更前仕入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcr変更前仕入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcr変更前仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcr変更前仕入先コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcr変更前仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcr変更前仕入先コード.HighlightText = True
        Me.gcr変更前仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前仕入先コード.Location = New System.Drawing.Point(105, 57)
        Me.gcr変更前仕入先コード.Name = "gcr変更前仕入先コード"
        Me.gcr変更前仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcr変更前仕入先コード.ReadOnly = True
        Me.gcr変更前仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前仕入先コード.Size = New System.Drawing.Size(76, 24)
        Me.gcr変更前仕入先コード.Spin.AllowSpin = False
        Me.gcr変更前仕入先コード.TabIndex = 5
        Me.gcr変更前仕入先コード.TabStop = False
        Me.gcr変更前仕入先コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        '
        'gcr変更前規格名称
        '
        Me.gcr変更前規格名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前規格名称.BackColor = System.Drawing.Color.White
        Me.gcr変更前規格名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前規格名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前規格名称.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前規格名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前規格名称.DropDown.AllowDrop = False
        Me.gcr変更前規格名称.Enabled = False
        Me.gcr変更前規格名称.HighlightText = True
        Me.gcr変更前規格名称.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前規格名称.Location = New System.Drawing.Point(237, 57)
        Me.gcr変更前規格名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前規格名称.Name = "gcr変更前規格名称"
        Me.gcr変更前規格名称.ReadOnly = True
        Me.gcr変更前規格名称.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前規格名称.Size = New System.Drawing.Size(240, 24)
        Me.gcr変更前規格名称.TabIndex = 7
        Me.gcr変更前規格名称.TabStop = False
        Me.gcr変更前規格名称.Text = "----*----1-Z"
        Me.gcr変更前規格名称.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前規格入数
        '
        Me.gcr変更前規格入数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前規格入数.BackColor = System.Drawing.Color.White
        Me.gcr変更前規格入数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前規格入数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcr変更前規格入数.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前規格入数.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前規格入数.DropDown.AllowDrop = False
        Me.gcr変更前規格入数.Enabled = False
        Me.gcr変更前規格入数.Fields.DecimalPart.MaxDigits = 0
        Me.gcr変更前規格入数.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcr変更前規格入数.Fields.IntegerPart.MaxDigits = 5
        Me.gcr変更前規格入数.Fields.SignPrefix.NegativePattern = ""
        Me.gcr変更前規格入数.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcr変更前規格入数.ForeColor = System.Drawing.Color.Black
        Me.gcr変更前規格入数.HighlightText = True
        Me.gcr変更前規格入数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前規格入数.Location = New System.Drawing.Point(180, 57)
        Me.gcr変更前規格入数.Name = "gcr変更前規格入数"
        Me.gcr変更前規格入数.NegativeColor = System.Drawing.Color.Black
        Me.gcr変更前規格入数.ReadOnly = True
        Me.gcr変更前規格入数.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前規格入数.Size = New System.Drawing.Size(58, 24)
        Me.gcr変更前規格入数.Spin.AllowSpin = False
        Me.gcr変更前規格入数.TabIndex = 6
        Me.gcr変更前規格入数.TabStop = False
        Me.gcr変更前規格入数.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        '
        'cntHead仕入先
        '
        Me.cntHead仕入先.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.None
        Me.cntHead仕入先.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntHead仕入先.Controls.Add(Me.gcr仕入先略名)
        Me.cntHead仕入先.Controls.Add(Me.gcr変更前仕入先略名)
        Me.cntHead仕入先.Controls.Add(Me.gcr変更前食品名3)
        Me.cntHead仕入先.Controls.Add(Me.gcr変更前食品コード3)
        Me.cntHead仕入先.Controls.Add(Me.gcc変更前食品コード3)
        Me.cntHead仕入先.Controls.Add(Me.gcf矢印3)
        Me.cntHead仕入先.Controls.Add(Me.gcc仕入先_S2)
        Me.cntHead仕入先.Controls.Add(Me.gcc変更前仕入先)
        Me.cntHead仕入先.Controls.Add(Me.gcn仕入先コード)
        Me.cntHead仕入先.Controls.Add(Me.gcr変更前仕入先コード)
        Me.cntHead仕入先.Controls.Add(Me.gcf仕入先一括変換文言)
        Me.cntHead仕入先.Location = New System.Drawing.Point(288, 198)
        Me.cntHead仕入先.Name = "cntHead仕入先"
        Me.cntHead仕入先.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead仕入先.Size = New System.Drawing.Size(498, 144)
        Me.cntHead仕入先.TabIndex = 2
        '
        'gcr仕入先略名
        '
        Me.gcr仕入先略名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr仕入先略名.BackColor = System.Drawing.Color.White
        Me.gcr仕入先略名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr仕入先略名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr仕入先略名.DisabledBackColor = System.Drawing.Color.White
        Me.gcr仕入先略名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr仕入先略名.DropDown.AllowDrop = False
        Me.gcr仕入先略名.Enabled = False
        Me.gcr仕入先略名.HighlightText = True
        Me.gcr仕入先略名.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr仕入先略名.Location = New System.Drawing.Point(180, 111)
        Me.gcr仕入先略名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr仕入先略名.Name = "gcr仕入先略名"
        Me.gcr仕入先略名.ReadOnly = True
        Me.gcr仕入先略名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr仕入先略名.Size = New System.Drawing.Size(297, 24)
        Me.gcr仕入先略名.TabIndex = 10
        Me.gcr仕入先略名.TabStop = False
        Me.gcr仕入先略名.Text = "----*----1"
        Me.gcr仕入先略名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前食品名3
        '
        Me.gcr変更前食品名3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前食品名3.BackColor = System.Drawing.Color.White
        Me.gcr変更前食品名3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前食品名3.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前食品名3.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前食品名3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前食品名3.DropDown.AllowDrop = False
        Me.gcr変更前食品名3.Enabled = False
        Me.gcr変更前食品名3.HighlightText = True
        Me.gcr変更前食品名3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前食品名3.Location = New System.Drawing.Point(180, 30)
        Me.gcr変更前食品名3.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前食品名3.Name = "gcr変更前食品名3"
        Me.gcr変更前食品名3.ReadOnly = True
        Me.gcr変更前食品名3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前食品名3.Size = New System.Drawing.Size(297, 24)
        Me.gcr変更前食品名3.TabIndex = 3
        Me.gcr変更前食品名3.TabStop = False
        Me.gcr変更前食品名3.Text = "----*----1----*----2----*----3"
        Me.gcr変更前食品名3.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前食品コード3
        '
        Me.gcr変更前食品コード3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前食品コード3.BackColor = System.Drawing.Color.White
        Me.gcr変更前食品コード3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前食品コード3.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前食品コード3.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前食品コード3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前食品コード3.DropDown.AllowDrop = False
        Me.gcr変更前食品コード3.Enabled = False
        Me.gcr変更前食品コード3.HighlightText = True
        Me.gcr変更前食品コード3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前食品コード3.Location = New System.Drawing.Point(105, 30)
        Me.gcr変更前食品コード3.MaxLength = 7
        Me.gcr変更前食品コード3.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前食品コード3.Name = "gcr変更前食品コード3"
        Me.gcr変更前食品コード3.ReadOnly = True
        Me.gcr変更前食品コード3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前食品コード3.Size = New System.Drawing.Size(76, 24)
        Me.gcr変更前食品コード3.TabIndex = 2
        Me.gcr変更前食品コード3.TabStop = False
        Me.gcr変更前食品コード3.Text = "----*-Z"
        Me.gcr変更前食品コード3.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc変更前食品コード3
        '
        Me.gcc変更前食品コード3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc変更前食品コード3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc変更前食品コード3.Location = New System.Drawing.Point(6, 30)
        Me.gcc変更前食品コード3.Name = "gcc変更前食品コード3"
        Me.gcc変更前食品コード3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc変更前食品コード3.Size = New System.Drawing.Size(100, 24)
        Me.gcc変更前食品コード3.TabIndex = 1
        Me.gcc変更前食品コード3.Text = "食品コード"
        Me.gcc変更前食品コード3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc変更前食品コード3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf矢印3
        '
        Me.gcf矢印3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf矢印3.Location = New System.Drawing.Point(6, 84)
        Me.gcf矢印3.Name = "gcf矢印3"
        Me.gcf矢印3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf矢印3.Size = New System.Drawing.Size(489, 24)
        Me.gcf矢印3.TabIndex = 7
        Me.gcf矢印3.Text = "↓"
        Me.gcf矢印3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcf矢印3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc仕入先_S2
        '
        Me.gcc仕入先_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc仕入先_S2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc仕入先_S2.Location = New System.Drawing.Point(6, 111)
        Me.gcc仕入先_S2.Name = "gcc仕入先_S2"
        Me.gcc仕入先_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc仕入先_S2.Size = New System.Drawing.Size(100, 24)
        Me.gcc仕入先_S2.TabIndex = 8
        Me.gcc仕入先_S2.Text = "仕入先"
        Me.gcc仕入先_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc仕入先_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn仕入先コード
        '
        Me.gcn仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcn仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcn仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.DropDown.AllowDrop = False
        Me.gcn仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn仕入先コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn仕入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcn仕入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcn仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn仕入先コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.HighlightText = True
        Me.gcn仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn仕入先コード.Location = New System.Drawing.Point(105, 111)
        Me.gcn仕入先コード.Name = "gcn仕入先コード"
        Me.gcn仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcn仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn仕入先コード.Size = New System.Drawing.Size(76, 24)
        Me.gcn仕入先コード.Spin.AllowSpin = False
        Me.gcn仕入先コード.TabIndex = 9
        Me.gcn仕入先コード.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        '
        'gcf仕入先一括変換文言
        '
        Me.gcf仕入先一括変換文言.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf仕入先一括変換文言.Location = New System.Drawing.Point(3, 3)
        Me.gcf仕入先一括変換文言.Name = "gcf仕入先一括変換文言"
        Me.gcf仕入先一括変換文言.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf仕入先一括変換文言.Size = New System.Drawing.Size(456, 24)
        Me.gcf仕入先一括変換文言.TabIndex = 0
        Me.gcf仕入先一括変換文言.Text = "発注確定処理の仕入先を、下記の通り一括変換します"
        Me.gcf仕入先一括変換文言.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf仕入先一括変換文言.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntHead規格容量
        '
        Me.cntHead規格容量.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.None
        Me.cntHead規格容量.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntHead規格容量.Controls.Add(Me.gcr規格名称)
        Me.cntHead規格容量.Controls.Add(Me.gcr変更前規格名称)
        Me.cntHead規格容量.Controls.Add(Me.gcr変更前食品名2)
        Me.cntHead規格容量.Controls.Add(Me.gcr変更前食品コード2)
        Me.cntHead規格容量.Controls.Add(Me.gcc変更前食品コード2)
        Me.cntHead規格容量.Controls.Add(Me.gcf矢印2)
        Me.cntHead規格容量.Controls.Add(Me.gcf食品規格一括変換文言)
        Me.cntHead規格容量.Controls.Add(Me.gcc規格容量_S2)
        Me.cntHead規格容量.Controls.Add(Me.gcr規格入数)
        Me.cntHead規格容量.Controls.Add(Me.gcc変更前規格容量)
        Me.cntHead規格容量.Controls.Add(Me.gcn規格容量)
        Me.cntHead規格容量.Controls.Add(Me.gcr変更前規格入数)
        Me.cntHead規格容量.Controls.Add(Me.gcr変更前規格容量)
        Me.cntHead規格容量.Location = New System.Drawing.Point(9, 174)
        Me.cntHead規格容量.Name = "cntHead規格容量"
        Me.cntHead規格容量.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead規格容量.Size = New System.Drawing.Size(498, 144)
        Me.cntHead規格容量.TabIndex = 1
        '
        'gcr規格名称
        '
        Me.gcr規格名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr規格名称.BackColor = System.Drawing.Color.White
        Me.gcr規格名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr規格名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr規格名称.DisabledBackColor = System.Drawing.Color.White
        Me.gcr規格名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr規格名称.DropDown.AllowDrop = False
        Me.gcr規格名称.Enabled = False
        Me.gcr規格名称.HighlightText = True
        Me.gcr規格名称.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr規格名称.Location = New System.Drawing.Point(237, 111)
        Me.gcr規格名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr規格名称.Name = "gcr規格名称"
        Me.gcr規格名称.ReadOnly = True
        Me.gcr規格名称.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr規格名称.Size = New System.Drawing.Size(240, 24)
        Me.gcr規格名称.TabIndex = 12
        Me.gcr規格名称.TabStop = False
        Me.gcr規格名称.Text = "----*----1-Z"
        Me.gcr規格名称.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前食品名2
        '
        Me.gcr変更前食品名2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前食品名2.BackColor = System.Drawing.Color.White
        Me.gcr変更前食品名2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前食品名2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前食品名2.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前食品名2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前食品名2.DropDown.AllowDrop = False
        Me.gcr変更前食品名2.Enabled = False
        Me.gcr変更前食品名2.HighlightText = True
        Me.gcr変更前食品名2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前食品名2.Location = New System.Drawing.Point(180, 30)
        Me.gcr変更前食品名2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前食品名2.Name = "gcr変更前食品名2"
        Me.gcr変更前食品名2.ReadOnly = True
        Me.gcr変更前食品名2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前食品名2.Size = New System.Drawing.Size(297, 24)
        Me.gcr変更前食品名2.TabIndex = 3
        Me.gcr変更前食品名2.TabStop = False
        Me.gcr変更前食品名2.Text = "----*----1----*----2----*----3"
        Me.gcr変更前食品名2.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcr変更前食品コード2
        '
        Me.gcr変更前食品コード2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr変更前食品コード2.BackColor = System.Drawing.Color.White
        Me.gcr変更前食品コード2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr変更前食品コード2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcr変更前食品コード2.DisabledBackColor = System.Drawing.Color.White
        Me.gcr変更前食品コード2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr変更前食品コード2.DropDown.AllowDrop = False
        Me.gcr変更前食品コード2.Enabled = False
        Me.gcr変更前食品コード2.HighlightText = True
        Me.gcr変更前食品コード2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr変更前食品コード2.Location = New System.Drawing.Point(105, 30)
        Me.gcr変更前食品コード2.MaxLength = 7
        Me.gcr変更前食品コード2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gcr変更前食品コード2.Name = "gcr変更前食品コード2"
        Me.gcr変更前食品コード2.ReadOnly = True
        Me.gcr変更前食品コード2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr変更前食品コード2.Size = New System.Drawing.Size(76, 24)
        Me.gcr変更前食品コード2.TabIndex = 2
        Me.gcr変更前食品コード2.TabStop = False
        Me.gcr変更前食品コード2.Text = "----*-Z"
        Me.gcr変更前食品コード2.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcc変更前食品コード2
        '
        Me.gcc変更前食品コード2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc変更前食品コード2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc変更前食品コード2.Location = New System.Drawing.Point(6, 30)
        Me.gcc変更前食品コード2.Name = "gcc変更前食品コード2"
        Me.gcc変更前食品コード2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc変更前食品コード2.Size = New System.Drawing.Size(100, 24)
        Me.gcc変更前食品コード2.TabIndex = 1
        Me.gcc変更前食品コード2.Text = "食品コード"
        Me.gcc変更前食品コード2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc変更前食品コード2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf矢印2
        '
        Me.gcf矢印2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf矢印2.Location = New System.Drawing.Point(6, 84)
        Me.gcf矢印2.Name = "gcf矢印2"
        Me.gcf矢印2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf矢印2.Size = New System.Drawing.Size(489, 24)
        Me.gcf矢印2.TabIndex = 8
        Me.gcf矢印2.Text = "↓"
        Me.gcf矢印2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcf矢印2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf食品規格一括変換文言
        '
        Me.gcf食品規格一括変換文言.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf食品規格一括変換文言.Location = New System.Drawing.Point(3, 3)
        Me.gcf食品規格一括変換文言.Name = "gcf食品規格一括変換文言"
        Me.gcf食品規格一括変換文言.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf食品規格一括変換文言.Size = New System.Drawing.Size(456, 24)
        Me.gcf食品規格一括変換文言.TabIndex = 0
        Me.gcf食品規格一括変換文言.Text = "発注確定処理の食品規格を、下記の通り一括変換します"
        Me.gcf食品規格一括変換文言.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf食品規格一括変換文言.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc規格容量_S2
        '
        Me.gcc規格容量_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc規格容量_S2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcc規格容量_S2.Location = New System.Drawing.Point(6, 111)
        Me.gcc規格容量_S2.Name = "gcc規格容量_S2"
        Me.gcc規格容量_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc規格容量_S2.Size = New System.Drawing.Size(100, 24)
        Me.gcc規格容量_S2.TabIndex = 9
        Me.gcc規格容量_S2.Text = "一個当(g)"
        Me.gcc規格容量_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc規格容量_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcr規格入数
        '
        Me.gcr規格入数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcr規格入数.BackColor = System.Drawing.Color.White
        Me.gcr規格入数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr規格入数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcr規格入数.DisabledBackColor = System.Drawing.Color.White
        Me.gcr規格入数.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr規格入数.DropDown.AllowDrop = False
        Me.gcr規格入数.Enabled = False
        Me.gcr規格入数.Fields.DecimalPart.MaxDigits = 0
        Me.gcr規格入数.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcr規格入数.Fields.IntegerPart.MaxDigits = 5
        Me.gcr規格入数.Fields.SignPrefix.NegativePattern = ""
        Me.gcr規格入数.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcr規格入数.ForeColor = System.Drawing.Color.Black
        Me.gcr規格入数.HighlightText = True
        Me.gcr規格入数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcr規格入数.Location = New System.Drawing.Point(180, 111)
        Me.gcr規格入数.Name = "gcr規格入数"
        Me.gcr規格入数.NegativeColor = System.Drawing.Color.Black
        Me.gcr規格入数.ReadOnly = True
        Me.gcr規格入数.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcr規格入数.Size = New System.Drawing.Size(58, 24)
        Me.gcr規格入数.Spin.AllowSpin = False
        Me.gcr規格入数.TabIndex = 11
        Me.gcr規格入数.TabStop = False
        Me.gcr規格入数.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        '
        'gcn規格容量
        '
        Me.gcn規格容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Trust
        Me.gcn規格容量.BackColor = System.Drawing.Color.White
        Me.gcn規格容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn規格容量.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn規格容量.DisabledBackColor = System.Drawing.Color.White
        Me.gcn規格容量.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn規格容量.DropDown.AllowDrop = False
        Me.gcn規格容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcn規格容量.Fields.DecimalPart.MinDigits = 1
        Me.gcn規格容量.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn規格容量.Fields.IntegerPart.MaxDigits = 6
        Me.gcn規格容量.Fields.IntegerPart.MinDigits = 1
        Me.gcn規格容量.Fields.SignPrefix.NegativePattern = ""
        Me.gcn規格容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn規格容量.ForeColor = System.Drawing.Color.Black
        Me.gcn規格容量.HighlightText = True
        Me.gcn規格容量.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn規格容量.Location = New System.Drawing.Point(105, 111)
        Me.gcn規格容量.Name = "gcn規格容量"
        Me.gcn規格容量.NegativeColor = System.Drawing.Color.Black
        Me.gcn規格容量.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn規格容量.Size = New System.Drawing.Size(76, 24)
        Me.gcn規格容量.Spin.AllowSpin = False
        Me.gcn規格容量.TabIndex = 10
        Me.gcn規格容量.Value = New Decimal(New Integer() {1234569, 0, 0, 65536})
        '
        'GcLabel注意点
        '
        Me.GcLabel注意点.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel注意点.ForeColor = System.Drawing.Color.DarkGray
        Me.GcLabel注意点.Location = New System.Drawing.Point(9, 351)
        Me.GcLabel注意点.Name = "GcLabel注意点"
        Me.GcLabel注意点.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel注意点.Size = New System.Drawing.Size(687, 24)
        Me.GcLabel注意点.TabIndex = 4
        Me.GcLabel注意点.Text = "※画面サイズ、パネル表示位置等はコードで変更しています"
        Me.GcLabel注意点.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel注意点.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        Me.GcLabel注意点.Visible = False
        '
        'SKYW012YF2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(701, 384)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntHead食品)
        Me.Controls.Add(Me.cntHead仕入先)
        Me.Controls.Add(Me.cntHead規格容量)
        Me.Controls.Add(Me.GcLabel注意点)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SKYW012YF2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "発注確定処理 - 一括変換"
        Me.cntButtons.ResumeLayout(False)
        CType(Me.gcr変更前規格容量, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead食品.ResumeLayout(False)
        CType(Me.gcr食品名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前食品名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct食品コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前食品コード1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前仕入先略名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前規格名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前規格入数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead仕入先.ResumeLayout(False)
        CType(Me.gcr仕入先略名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前食品名3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前食品コード3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead規格容量.ResumeLayout(False)
        CType(Me.gcr規格名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前食品名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr変更前食品コード2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcr規格入数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn規格容量, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb一括変更 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcbキャンセル As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcr変更前規格容量 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf食品一括変換文言 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntHead食品 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcr変更前食品コード1 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc変更前食品コード1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf矢印1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc変更前仕入先 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc変更前規格容量 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr食品名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcr変更前食品名1 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gct食品コード As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc食品コード_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr変更前仕入先略名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcr変更前仕入先コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr変更前規格名称 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcr変更前規格入数 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntHead仕入先 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcr変更前食品名3 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcr変更前食品コード3 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc変更前食品コード3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf矢印3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf仕入先一括変換文言 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr仕入先略名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc仕入先_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn仕入先コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntHead規格容量 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcr規格名称 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcr変更前食品名2 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcr変更前食品コード2 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc変更前食品コード2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf矢印2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf食品規格一括変換文言 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc規格容量_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcr規格入数 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn規格容量 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcLabel注意点 As GrapeCity.Win.Buttons.GcLabel
End Class

Partial Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim RowBorder1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim RowBorder2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim RowBorder3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gctB1ひらがな料理名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB1料理カナ名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB1配布用料理名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB1料理名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcnH料理コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gccH参照コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnH参照コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccH料理コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb一覧表示_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gmrGrid1_食品一覧 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntBody1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcfB1料理分類名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB1料理分類_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnB1料理分類コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccB1配布用料理名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB1料理カナ名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB1ひらがな料理名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB1料理名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons3 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb出来上り量釜数_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb工程入力_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb指示書入力_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb食品作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb規格作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb登録_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除_S4 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消_S4 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了_S4 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb自動作成_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb標準料理_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gclタイトル_S9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gmrGrid0_掛率 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.gmrGrid2_合計 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntButtons2 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcbアレルギー表示_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb行挿入_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb行移動_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb行削除_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntBody3 = New GrapeCity.Win.Containers.GcContainer()
        Me.gclB3繊維2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3繊維1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3塩分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3ビタミンC = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3ビタミンB2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3ビタミンB1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3レチノール当量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3亜鉛 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3鉄 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3マグネシウム = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3カルシウム = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3脂質 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3蛋白2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3蛋白1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gclB3エネルギー = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcbB3繊維2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3繊維1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3塩分 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3ビタミンC = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3ビタミンB2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3ビタミンB1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3レチノール当量 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3亜鉛 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3鉄 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3マグネシウム = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3カルシウム = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3脂質 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3蛋白2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3蛋白1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbB3エネルギー = New GrapeCity.Win.Buttons.GcButton()
        Me.cntBody4 = New GrapeCity.Win.Containers.GcContainer()
        Me.gccB4βカロテン当量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4レチノール = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4リン = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4ナトリウム = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4灰分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4炭水化物 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4水分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4βカロテン当量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4レチノール = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4リン = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4ナトリウム = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4灰分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4炭水化物 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4水分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb対象切替 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcf対象名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb画面印刷 = New ItsV8Tools.FormPrintButtom()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gctB1ひらがな料理名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB1料理カナ名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB1配布用料理名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB1料理名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnH料理コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        CType(Me.gcnH参照コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid1_食品一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody1.SuspendLayout()
        CType(Me.gcnB1料理分類コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons3.SuspendLayout()
        Me.cntButtons1.SuspendLayout()
        CType(Me.gmrGrid0_掛率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid2_合計, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons2.SuspendLayout()
        Me.cntBody3.SuspendLayout()
        Me.cntBody4.SuspendLayout()
        Me.SuspendLayout()
        '
        'gctB1ひらがな料理名
        '
        Me.gctB1ひらがな料理名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB1ひらがな料理名.BackColor = System.Drawing.Color.White
        Me.gctB1ひらがな料理名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB1ひらがな料理名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB1ひらがな料理名.DisabledBackColor = System.Drawing.Color.White
        Me.gctB1ひらがな料理名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB1ひらがな料理名.DropDown.AllowDrop = False
        Me.gctB1ひらがな料理名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB1ひらがな料理名.HighlightText = True
        Me.gctB1ひらがな料理名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB1ひらがな料理名.Location = New System.Drawing.Point(504, 0)
        Me.gctB1ひらがな料理名.MaxLength = 30
        Me.gctB1ひらがな料理名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB1ひらがな料理名.Name = "gctB1ひらがな料理名"
        Me.GcShortcut1.SetShortcuts(Me.gctB1ひらがな料理名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB1ひらがな料理名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB1ひらがな料理名.Size = New System.Drawing.Size(249, 22)
        Me.gctB1ひらがな料理名.TabIndex = 3
        Me.gctB1ひらがな料理名.Text = "----*----1----*----2----*----3"
        Me.gctB1ひらがな料理名.WrapMode = GrapeCity.Win.Editors.WrapMode.CharWrap
        '
        'gctB1料理カナ名
        '
        Me.gctB1料理カナ名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB1料理カナ名.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gctB1料理カナ名.BackColor = System.Drawing.Color.White
        Me.gctB1料理カナ名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB1料理カナ名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB1料理カナ名.DisabledBackColor = System.Drawing.Color.White
        Me.gctB1料理カナ名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB1料理カナ名.DropDown.AllowDrop = False
        Me.gctB1料理カナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB1料理カナ名.Format = "H"
        Me.gctB1料理カナ名.HighlightText = True
        Me.gctB1料理カナ名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.gctB1料理カナ名.Location = New System.Drawing.Point(86, 21)
        Me.gctB1料理カナ名.MaxLength = 8
        Me.gctB1料理カナ名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB1料理カナ名.Name = "gctB1料理カナ名"
        Me.GcShortcut1.SetShortcuts(Me.gctB1料理カナ名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB1料理カナ名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB1料理カナ名.Size = New System.Drawing.Size(84, 22)
        Me.gctB1料理カナ名.TabIndex = 5
        Me.gctB1料理カナ名.Text = "----*---"
        Me.gctB1料理カナ名.WrapMode = GrapeCity.Win.Editors.WrapMode.CharWrap
        '
        'gctB1配布用料理名
        '
        Me.gctB1配布用料理名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB1配布用料理名.BackColor = System.Drawing.Color.White
        Me.gctB1配布用料理名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB1配布用料理名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB1配布用料理名.DisabledBackColor = System.Drawing.Color.White
        Me.gctB1配布用料理名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB1配布用料理名.DropDown.AllowDrop = False
        Me.gctB1配布用料理名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB1配布用料理名.HighlightText = True
        Me.gctB1配布用料理名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB1配布用料理名.Location = New System.Drawing.Point(282, 21)
        Me.gctB1配布用料理名.MaxLength = 40
        Me.gctB1配布用料理名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB1配布用料理名.Name = "gctB1配布用料理名"
        Me.GcShortcut1.SetShortcuts(Me.gctB1配布用料理名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB1配布用料理名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB1配布用料理名.Size = New System.Drawing.Size(330, 22)
        Me.gctB1配布用料理名.TabIndex = 7
        Me.gctB1配布用料理名.Text = "----*----1----*----2----*----3----*----4"
        Me.gctB1配布用料理名.WrapMode = GrapeCity.Win.Editors.WrapMode.CharWrap
        '
        'gctB1料理名称
        '
        Me.gctB1料理名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB1料理名称.BackColor = System.Drawing.Color.White
        Me.gctB1料理名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB1料理名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB1料理名称.DisabledBackColor = System.Drawing.Color.White
        Me.gctB1料理名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB1料理名称.DropDown.AllowDrop = False
        Me.gctB1料理名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gctB1料理名称.HighlightText = True
        Me.gctB1料理名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB1料理名称.Location = New System.Drawing.Point(86, 0)
        Me.gctB1料理名称.MaxLength = 40
        Me.gctB1料理名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB1料理名称.Name = "gctB1料理名称"
        Me.gctB1料理名称.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB1料理名称.Size = New System.Drawing.Size(330, 22)
        Me.gctB1料理名称.TabIndex = 1
        Me.gctB1料理名称.Text = "----*----1----*----2----*----3----*----4"
        Me.gctB1料理名称.WrapMode = GrapeCity.Win.Editors.WrapMode.CharWrap
        '
        'gcnH料理コード
        '
        Me.gcnH料理コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnH料理コード.BackColor = System.Drawing.Color.White
        Me.gcnH料理コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH料理コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnH料理コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH料理コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnH料理コード.DropDown.AllowDrop = False
        Me.gcnH料理コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcnH料理コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnH料理コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcnH料理コード.Fields.IntegerPart.MinDigits = 7
        Me.gcnH料理コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcnH料理コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnH料理コード.ForeColor = System.Drawing.Color.Black
        Me.gcnH料理コード.HighlightText = True
        Me.gcnH料理コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH料理コード.Location = New System.Drawing.Point(72, 0)
        Me.gcnH料理コード.Name = "gcnH料理コード"
        Me.gcnH料理コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnH料理コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH料理コード.Size = New System.Drawing.Size(66, 22)
        Me.gcnH料理コード.Spin.AllowSpin = False
        Me.gcnH料理コード.TabIndex = 1
        Me.gcnH料理コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntHead.Controls.Add(Me.gccH参照コード)
        Me.cntHead.Controls.Add(Me.gcnH参照コード)
        Me.cntHead.Controls.Add(Me.gccH料理コード_S2)
        Me.cntHead.Controls.Add(Me.gcnH料理コード)
        Me.cntHead.Location = New System.Drawing.Point(6, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(144, 46)
        Me.cntHead.TabIndex = 2
        '
        'gccH参照コード
        '
        Me.gccH参照コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH参照コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH参照コード.ForeColor = System.Drawing.Color.White
        Me.gccH参照コード.Location = New System.Drawing.Point(0, 21)
        Me.gccH参照コード.Name = "gccH参照コード"
        Me.gccH参照コード.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccH参照コード.Size = New System.Drawing.Size(73, 22)
        Me.gccH参照コード.TabIndex = 2
        Me.gccH参照コード.Text = "参照ｺｰﾄﾞ"
        Me.gccH参照コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccH参照コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcnH参照コード
        '
        Me.gcnH参照コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnH参照コード.AllowDeleteToNull = True
        Me.gcnH参照コード.BackColor = System.Drawing.Color.White
        Me.gcnH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH参照コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnH参照コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH参照コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnH参照コード.DropDown.AllowDrop = False
        Me.gcnH参照コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcnH参照コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnH参照コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcnH参照コード.Fields.IntegerPart.MinDigits = 7
        Me.gcnH参照コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcnH参照コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnH参照コード.ForeColor = System.Drawing.Color.Black
        Me.gcnH参照コード.HighlightText = True
        Me.gcnH参照コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH参照コード.Location = New System.Drawing.Point(72, 21)
        Me.gcnH参照コード.Name = "gcnH参照コード"
        Me.gcnH参照コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnH参照コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH参照コード.Size = New System.Drawing.Size(66, 22)
        Me.gcnH参照コード.Spin.AllowSpin = False
        Me.gcnH参照コード.TabIndex = 3
        Me.gcnH参照コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccH料理コード_S2
        '
        Me.gccH料理コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH料理コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH料理コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccH料理コード_S2.ForeColor = System.Drawing.Color.White
        Me.gccH料理コード_S2.Location = New System.Drawing.Point(0, 0)
        Me.gccH料理コード_S2.Name = "gccH料理コード_S2"
        Me.gccH料理コード_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccH料理コード_S2.Size = New System.Drawing.Size(73, 22)
        Me.gccH料理コード_S2.TabIndex = 0
        Me.gccH料理コード_S2.Text = "料理ｺｰﾄﾞ"
        Me.gccH料理コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccH料理コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb一覧表示_S1
        '
        Me.gcb一覧表示_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一覧表示_S1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一覧表示_S1.Location = New System.Drawing.Point(0, 0)
        Me.gcb一覧表示_S1.Name = "gcb一覧表示_S1"
        Me.gcb一覧表示_S1.PreventMultipleClick = True
        Me.gcb一覧表示_S1.Size = New System.Drawing.Size(81, 44)
        Me.gcb一覧表示_S1.TabIndex = 0
        Me.gcb一覧表示_S1.TabStop = False
        Me.gcb一覧表示_S1.Text = "一覧表示(F5)"
        Me.gcb一覧表示_S1.UseVisualStyleBackColor = False
        '
        'gmrGrid1_食品一覧
        '
        Me.gmrGrid1_食品一覧.AllowUserToAddRows = False
        Me.gmrGrid1_食品一覧.AllowUserToDeleteRows = False
        Me.gmrGrid1_食品一覧.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid1_食品一覧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid1_食品一覧.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid1_食品一覧.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.Red)
        Me.gmrGrid1_食品一覧.Location = New System.Drawing.Point(6, 112)
        Me.gmrGrid1_食品一覧.MultiSelect = False
        Me.gmrGrid1_食品一覧.Name = "gmrGrid1_食品一覧"
        RowBorder1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle1.Border = RowBorder1
        Me.gmrGrid1_食品一覧.RowsDefaultHeaderCellStyle = CellStyle1
        Me.gmrGrid1_食品一覧.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid1_食品一覧.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid1_食品一覧.Size = New System.Drawing.Size(996, 443)
        Me.gmrGrid1_食品一覧.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid1_食品一覧.TabIndex = 4
        Me.gmrGrid1_食品一覧.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid1_食品一覧.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid1_食品一覧.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Row
        '
        'cntBody1
        '
        Me.cntBody1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntBody1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody1.Controls.Add(Me.gcfB1料理分類名)
        Me.cntBody1.Controls.Add(Me.gccB1料理分類_S2)
        Me.cntBody1.Controls.Add(Me.gcnB1料理分類コード)
        Me.cntBody1.Controls.Add(Me.gccB1配布用料理名_S2)
        Me.cntBody1.Controls.Add(Me.gctB1配布用料理名)
        Me.cntBody1.Controls.Add(Me.gccB1料理カナ名_S2)
        Me.cntBody1.Controls.Add(Me.gctB1料理カナ名)
        Me.cntBody1.Controls.Add(Me.gccB1ひらがな料理名_S2)
        Me.cntBody1.Controls.Add(Me.gctB1ひらがな料理名)
        Me.cntBody1.Controls.Add(Me.gccB1料理名_S2)
        Me.cntBody1.Controls.Add(Me.gctB1料理名称)
        Me.cntBody1.Location = New System.Drawing.Point(6, 49)
        Me.cntBody1.Name = "cntBody1"
        Me.cntBody1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody1.Size = New System.Drawing.Size(858, 66)
        Me.cntBody1.TabIndex = 3
        '
        'gcfB1料理分類名
        '
        Me.gcfB1料理分類名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfB1料理分類名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfB1料理分類名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfB1料理分類名.Location = New System.Drawing.Point(114, 43)
        Me.gcfB1料理分類名.Name = "gcfB1料理分類名"
        Me.gcfB1料理分類名.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfB1料理分類名.Size = New System.Drawing.Size(258, 20)
        Me.gcfB1料理分類名.TabIndex = 10
        Me.gcfB1料理分類名.Text = "----*----1----*----2----*----3"
        Me.gcfB1料理分類名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB1料理分類_S2
        '
        Me.gccB1料理分類_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1料理分類_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1料理分類_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1料理分類_S2.ForeColor = System.Drawing.Color.White
        Me.gccB1料理分類_S2.Location = New System.Drawing.Point(0, 42)
        Me.gccB1料理分類_S2.Name = "gccB1料理分類_S2"
        Me.gccB1料理分類_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB1料理分類_S2.Size = New System.Drawing.Size(87, 22)
        Me.gccB1料理分類_S2.TabIndex = 8
        Me.gccB1料理分類_S2.Text = "料理分類"
        Me.gccB1料理分類_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB1料理分類_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcnB1料理分類コード
        '
        Me.gcnB1料理分類コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB1料理分類コード.BackColor = System.Drawing.Color.White
        Me.gcnB1料理分類コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB1料理分類コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnB1料理分類コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB1料理分類コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB1料理分類コード.DropDown.AllowDrop = False
        Me.gcnB1料理分類コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB1料理分類コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB1料理分類コード.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB1料理分類コード.Fields.IntegerPart.MinDigits = 2
        Me.gcnB1料理分類コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB1料理分類コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB1料理分類コード.ForeColor = System.Drawing.Color.Black
        Me.gcnB1料理分類コード.HighlightText = True
        Me.gcnB1料理分類コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB1料理分類コード.Location = New System.Drawing.Point(86, 42)
        Me.gcnB1料理分類コード.Name = "gcnB1料理分類コード"
        Me.gcnB1料理分類コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnB1料理分類コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB1料理分類コード.Size = New System.Drawing.Size(27, 22)
        Me.gcnB1料理分類コード.Spin.AllowSpin = False
        Me.gcnB1料理分類コード.TabIndex = 9
        Me.gcnB1料理分類コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccB1配布用料理名_S2
        '
        Me.gccB1配布用料理名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1配布用料理名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1配布用料理名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1配布用料理名_S2.ForeColor = System.Drawing.Color.White
        Me.gccB1配布用料理名_S2.Location = New System.Drawing.Point(169, 21)
        Me.gccB1配布用料理名_S2.Name = "gccB1配布用料理名_S2"
        Me.gccB1配布用料理名_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB1配布用料理名_S2.Size = New System.Drawing.Size(114, 22)
        Me.gccB1配布用料理名_S2.TabIndex = 6
        Me.gccB1配布用料理名_S2.Text = "配布用料理名"
        Me.gccB1配布用料理名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB1配布用料理名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB1料理カナ名_S2
        '
        Me.gccB1料理カナ名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1料理カナ名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1料理カナ名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1料理カナ名_S2.ForeColor = System.Drawing.Color.White
        Me.gccB1料理カナ名_S2.Location = New System.Drawing.Point(0, 21)
        Me.gccB1料理カナ名_S2.Name = "gccB1料理カナ名_S2"
        Me.gccB1料理カナ名_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB1料理カナ名_S2.Size = New System.Drawing.Size(87, 22)
        Me.gccB1料理カナ名_S2.TabIndex = 4
        Me.gccB1料理カナ名_S2.Text = "カナ名"
        Me.gccB1料理カナ名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB1料理カナ名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB1ひらがな料理名_S2
        '
        Me.gccB1ひらがな料理名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1ひらがな料理名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1ひらがな料理名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1ひらがな料理名_S2.ForeColor = System.Drawing.Color.White
        Me.gccB1ひらがな料理名_S2.Location = New System.Drawing.Point(415, 0)
        Me.gccB1ひらがな料理名_S2.Name = "gccB1ひらがな料理名_S2"
        Me.gccB1ひらがな料理名_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB1ひらがな料理名_S2.Size = New System.Drawing.Size(90, 22)
        Me.gccB1ひらがな料理名_S2.TabIndex = 2
        Me.gccB1ひらがな料理名_S2.Text = "ひらがな名"
        Me.gccB1ひらがな料理名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB1ひらがな料理名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB1料理名_S2
        '
        Me.gccB1料理名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1料理名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1料理名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1料理名_S2.ForeColor = System.Drawing.Color.White
        Me.gccB1料理名_S2.Location = New System.Drawing.Point(0, 0)
        Me.gccB1料理名_S2.Name = "gccB1料理名_S2"
        Me.gccB1料理名_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB1料理名_S2.Size = New System.Drawing.Size(87, 22)
        Me.gccB1料理名_S2.TabIndex = 0
        Me.gccB1料理名_S2.Text = "料理名"
        Me.gccB1料理名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB1料理名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntButtons3
        '
        Me.cntButtons3.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntButtons3.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntButtons3.Controls.Add(Me.gcb出来上り量釜数_S3)
        Me.cntButtons3.Controls.Add(Me.gcb工程入力_S3)
        Me.cntButtons3.Controls.Add(Me.gcb指示書入力_S3)
        Me.cntButtons3.Controls.Add(Me.gcb食品作成_S3)
        Me.cntButtons3.Controls.Add(Me.gcb規格作成_S3)
        Me.cntButtons3.Controls.Add(Me.gcb登録_S1)
        Me.cntButtons3.Controls.Add(Me.gcb前表示_S2)
        Me.cntButtons3.Controls.Add(Me.gcb削除_S4)
        Me.cntButtons3.Controls.Add(Me.gcb次表示_S2)
        Me.cntButtons3.Controls.Add(Me.gcb取消_S4)
        Me.cntButtons3.Controls.Add(Me.gcb終了_S4)
        Me.cntButtons3.Location = New System.Drawing.Point(470, 623)
        Me.cntButtons3.Name = "cntButtons3"
        Me.cntButtons3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons3.Size = New System.Drawing.Size(538, 77)
        Me.cntButtons3.TabIndex = 7
        '
        'gcb出来上り量釜数_S3
        '
        Me.gcb出来上り量釜数_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb出来上り量釜数_S3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb出来上り量釜数_S3.Location = New System.Drawing.Point(393, 0)
        Me.gcb出来上り量釜数_S3.Name = "gcb出来上り量釜数_S3"
        Me.gcb出来上り量釜数_S3.PreventMultipleClick = True
        Me.gcb出来上り量釜数_S3.Size = New System.Drawing.Size(138, 25)
        Me.gcb出来上り量釜数_S3.TabIndex = 10
        Me.gcb出来上り量釜数_S3.TabStop = False
        Me.gcb出来上り量釜数_S3.Text = "出来上り量・釜数"
        Me.gcb出来上り量釜数_S3.UseVisualStyleBackColor = False
        '
        'gcb工程入力_S3
        '
        Me.gcb工程入力_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb工程入力_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb工程入力_S3.Location = New System.Drawing.Point(393, 25)
        Me.gcb工程入力_S3.Name = "gcb工程入力_S3"
        Me.gcb工程入力_S3.PreventMultipleClick = True
        Me.gcb工程入力_S3.Size = New System.Drawing.Size(138, 25)
        Me.gcb工程入力_S3.TabIndex = 8
        Me.gcb工程入力_S3.TabStop = False
        Me.gcb工程入力_S3.Text = "工程入力(F8)"
        Me.gcb工程入力_S3.UseVisualStyleBackColor = False
        '
        'gcb指示書入力_S3
        '
        Me.gcb指示書入力_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb指示書入力_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb指示書入力_S3.Location = New System.Drawing.Point(393, 50)
        Me.gcb指示書入力_S3.Name = "gcb指示書入力_S3"
        Me.gcb指示書入力_S3.PreventMultipleClick = True
        Me.gcb指示書入力_S3.Size = New System.Drawing.Size(138, 25)
        Me.gcb指示書入力_S3.TabIndex = 9
        Me.gcb指示書入力_S3.TabStop = False
        Me.gcb指示書入力_S3.Text = "指示書入力(F11)"
        Me.gcb指示書入力_S3.UseVisualStyleBackColor = False
        '
        'gcb食品作成_S3
        '
        Me.gcb食品作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb食品作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb食品作成_S3.Location = New System.Drawing.Point(99, 25)
        Me.gcb食品作成_S3.Name = "gcb食品作成_S3"
        Me.gcb食品作成_S3.PreventMultipleClick = True
        Me.gcb食品作成_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb食品作成_S3.TabIndex = 2
        Me.gcb食品作成_S3.TabStop = False
        Me.gcb食品作成_S3.Text = "食品作成(F3)"
        Me.gcb食品作成_S3.UseVisualStyleBackColor = False
        '
        'gcb規格作成_S3
        '
        Me.gcb規格作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb規格作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb規格作成_S3.Location = New System.Drawing.Point(99, 50)
        Me.gcb規格作成_S3.Name = "gcb規格作成_S3"
        Me.gcb規格作成_S3.PreventMultipleClick = True
        Me.gcb規格作成_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb規格作成_S3.TabIndex = 3
        Me.gcb規格作成_S3.TabStop = False
        Me.gcb規格作成_S3.Text = "規格作成(F4)"
        Me.gcb規格作成_S3.UseVisualStyleBackColor = False
        '
        'gcb登録_S1
        '
        Me.gcb登録_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録_S1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録_S1.Location = New System.Drawing.Point(213, 25)
        Me.gcb登録_S1.Name = "gcb登録_S1"
        Me.gcb登録_S1.PreventMultipleClick = True
        Me.gcb登録_S1.Size = New System.Drawing.Size(90, 25)
        Me.gcb登録_S1.TabIndex = 4
        Me.gcb登録_S1.TabStop = False
        Me.gcb登録_S1.Text = "登録(F6)"
        Me.gcb登録_S1.UseVisualStyleBackColor = False
        '
        'gcb前表示_S2
        '
        Me.gcb前表示_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示_S2.Location = New System.Drawing.Point(0, 50)
        Me.gcb前表示_S2.Name = "gcb前表示_S2"
        Me.gcb前表示_S2.PreventMultipleClick = True
        Me.gcb前表示_S2.Size = New System.Drawing.Size(99, 25)
        Me.gcb前表示_S2.TabIndex = 1
        Me.gcb前表示_S2.TabStop = False
        Me.gcb前表示_S2.Text = "前表示(F2)"
        Me.gcb前表示_S2.UseVisualStyleBackColor = False
        '
        'gcb削除_S4
        '
        Me.gcb削除_S4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除_S4.Location = New System.Drawing.Point(213, 50)
        Me.gcb削除_S4.Name = "gcb削除_S4"
        Me.gcb削除_S4.PreventMultipleClick = True
        Me.gcb削除_S4.Size = New System.Drawing.Size(90, 25)
        Me.gcb削除_S4.TabIndex = 5
        Me.gcb削除_S4.TabStop = False
        Me.gcb削除_S4.Text = "削除(F7)"
        Me.gcb削除_S4.UseVisualStyleBackColor = False
        '
        'gcb次表示_S2
        '
        Me.gcb次表示_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示_S2.Location = New System.Drawing.Point(0, 25)
        Me.gcb次表示_S2.Name = "gcb次表示_S2"
        Me.gcb次表示_S2.PreventMultipleClick = True
        Me.gcb次表示_S2.Size = New System.Drawing.Size(99, 25)
        Me.gcb次表示_S2.TabIndex = 0
        Me.gcb次表示_S2.TabStop = False
        Me.gcb次表示_S2.Text = "次表示(F1)"
        Me.gcb次表示_S2.UseVisualStyleBackColor = False
        '
        'gcb取消_S4
        '
        Me.gcb取消_S4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消_S4.Location = New System.Drawing.Point(303, 25)
        Me.gcb取消_S4.Name = "gcb取消_S4"
        Me.gcb取消_S4.PreventMultipleClick = True
        Me.gcb取消_S4.Size = New System.Drawing.Size(90, 25)
        Me.gcb取消_S4.TabIndex = 6
        Me.gcb取消_S4.TabStop = False
        Me.gcb取消_S4.Text = "取消 (F9)"
        Me.gcb取消_S4.UseVisualStyleBackColor = False
        '
        'gcb終了_S4
        '
        Me.gcb終了_S4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了_S4.Location = New System.Drawing.Point(303, 50)
        Me.gcb終了_S4.Name = "gcb終了_S4"
        Me.gcb終了_S4.PreventMultipleClick = True
        Me.gcb終了_S4.Size = New System.Drawing.Size(90, 25)
        Me.gcb終了_S4.TabIndex = 7
        Me.gcb終了_S4.TabStop = False
        Me.gcb終了_S4.Text = "終了(F10)"
        Me.gcb終了_S4.UseVisualStyleBackColor = False
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntButtons1.Controls.Add(Me.gcb自動作成_S1)
        Me.cntButtons1.Controls.Add(Me.gcb標準料理_S1)
        Me.cntButtons1.Controls.Add(Me.gcb一覧表示_S1)
        Me.cntButtons1.Location = New System.Drawing.Point(150, 3)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(246, 46)
        Me.cntButtons1.TabIndex = 5
        '
        'gcb自動作成_S1
        '
        Me.gcb自動作成_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb自動作成_S1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb自動作成_S1.Location = New System.Drawing.Point(162, 0)
        Me.gcb自動作成_S1.Name = "gcb自動作成_S1"
        Me.gcb自動作成_S1.PreventMultipleClick = True
        Me.gcb自動作成_S1.Size = New System.Drawing.Size(81, 44)
        Me.gcb自動作成_S1.TabIndex = 2
        Me.gcb自動作成_S1.TabStop = False
        Me.gcb自動作成_S1.Text = "自動作成"
        Me.gcb自動作成_S1.UseVisualStyleBackColor = False
        '
        'gcb標準料理_S1
        '
        Me.gcb標準料理_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb標準料理_S1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb標準料理_S1.Location = New System.Drawing.Point(81, 0)
        Me.gcb標準料理_S1.Name = "gcb標準料理_S1"
        Me.gcb標準料理_S1.PreventMultipleClick = True
        Me.gcb標準料理_S1.Size = New System.Drawing.Size(81, 44)
        Me.gcb標準料理_S1.TabIndex = 1
        Me.gcb標準料理_S1.TabStop = False
        Me.gcb標準料理_S1.Text = "標準料理(F8)"
        Me.gcb標準料理_S1.UseVisualStyleBackColor = False
        '
        'gclタイトル_S9
        '
        Me.gclタイトル_S9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclタイトル_S9.DisabledForeColor = System.Drawing.Color.Black
        Me.gclタイトル_S9.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclタイトル_S9.Location = New System.Drawing.Point(407, 3)
        Me.gclタイトル_S9.Name = "gclタイトル_S9"
        Me.gclタイトル_S9.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gclタイトル_S9.Size = New System.Drawing.Size(210, 36)
        Me.gclタイトル_S9.TabIndex = 8
        Me.gclタイトル_S9.Text = "料　理　作　成"
        Me.gclタイトル_S9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclタイトル_S9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gmrGrid0_掛率
        '
        Me.gmrGrid0_掛率.AllowUserToAddRows = False
        Me.gmrGrid0_掛率.AllowUserToDeleteRows = False
        Me.gmrGrid0_掛率.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid0_掛率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid0_掛率.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid0_掛率.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.Red)
        Me.gmrGrid0_掛率.Location = New System.Drawing.Point(379, 91)
        Me.gmrGrid0_掛率.MultiSelect = False
        Me.gmrGrid0_掛率.Name = "gmrGrid0_掛率"
        RowBorder2.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle2.Border = RowBorder2
        Me.gmrGrid0_掛率.RowsDefaultHeaderCellStyle = CellStyle2
        Me.gmrGrid0_掛率.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gmrGrid0_掛率.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid0_掛率.Size = New System.Drawing.Size(606, 22)
        Me.gmrGrid0_掛率.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid0_掛率.TabIndex = 0
        Me.gmrGrid0_掛率.TabStop = False
        Me.gmrGrid0_掛率.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid0_掛率.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid0_掛率.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Row
        '
        'gmrGrid2_合計
        '
        Me.gmrGrid2_合計.AllowUserToAddRows = False
        Me.gmrGrid2_合計.AllowUserToDeleteRows = False
        Me.gmrGrid2_合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid2_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid2_合計.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid2_合計.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Medium, System.Drawing.Color.Red)
        Me.gmrGrid2_合計.Location = New System.Drawing.Point(299, 554)
        Me.gmrGrid2_合計.MultiSelect = False
        Me.gmrGrid2_合計.Name = "gmrGrid2_合計"
        RowBorder3.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        CellStyle3.Border = RowBorder3
        Me.gmrGrid2_合計.RowsDefaultHeaderCellStyle = CellStyle3
        Me.gmrGrid2_合計.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gmrGrid2_合計.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid2_合計.Size = New System.Drawing.Size(686, 22)
        Me.gmrGrid2_合計.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid2_合計.TabIndex = 1
        Me.gmrGrid2_合計.TabStop = False
        Me.gmrGrid2_合計.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid2_合計.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid2_合計.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Row
        '
        'cntButtons2
        '
        Me.cntButtons2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntButtons2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntButtons2.Controls.Add(Me.gcbアレルギー表示_S3)
        Me.cntButtons2.Controls.Add(Me.gcb行挿入_S2)
        Me.cntButtons2.Controls.Add(Me.gcb行移動_S2)
        Me.cntButtons2.Controls.Add(Me.gcb行削除_S2)
        Me.cntButtons2.Location = New System.Drawing.Point(6, 673)
        Me.cntButtons2.Name = "cntButtons2"
        Me.cntButtons2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons2.Size = New System.Drawing.Size(456, 27)
        Me.cntButtons2.TabIndex = 6
        '
        'gcbアレルギー表示_S3
        '
        Me.gcbアレルギー表示_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbアレルギー表示_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbアレルギー表示_S3.Location = New System.Drawing.Point(276, 0)
        Me.gcbアレルギー表示_S3.Name = "gcbアレルギー表示_S3"
        Me.gcbアレルギー表示_S3.PreventMultipleClick = True
        Me.gcbアレルギー表示_S3.Size = New System.Drawing.Size(105, 25)
        Me.gcbアレルギー表示_S3.TabIndex = 4
        Me.gcbアレルギー表示_S3.TabStop = False
        Me.gcbアレルギー表示_S3.Text = "ｱﾚﾙｷﾞｰ表示"
        Me.gcbアレルギー表示_S3.UseVisualStyleBackColor = False
        '
        'gcb行挿入_S2
        '
        Me.gcb行挿入_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb行挿入_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb行挿入_S2.Location = New System.Drawing.Point(69, 0)
        Me.gcb行挿入_S2.Name = "gcb行挿入_S2"
        Me.gcb行挿入_S2.PreventMultipleClick = True
        Me.gcb行挿入_S2.Size = New System.Drawing.Size(69, 25)
        Me.gcb行挿入_S2.TabIndex = 1
        Me.gcb行挿入_S2.TabStop = False
        Me.gcb行挿入_S2.Text = "行挿入"
        Me.gcb行挿入_S2.UseVisualStyleBackColor = False
        '
        'gcb行移動_S2
        '
        Me.gcb行移動_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb行移動_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb行移動_S2.Location = New System.Drawing.Point(0, 0)
        Me.gcb行移動_S2.Name = "gcb行移動_S2"
        Me.gcb行移動_S2.PreventMultipleClick = True
        Me.gcb行移動_S2.Size = New System.Drawing.Size(69, 25)
        Me.gcb行移動_S2.TabIndex = 0
        Me.gcb行移動_S2.TabStop = False
        Me.gcb行移動_S2.Text = "行移動"
        Me.gcb行移動_S2.UseVisualStyleBackColor = False
        '
        'gcb行削除_S2
        '
        Me.gcb行削除_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb行削除_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb行削除_S2.Location = New System.Drawing.Point(138, 0)
        Me.gcb行削除_S2.Name = "gcb行削除_S2"
        Me.gcb行削除_S2.PreventMultipleClick = True
        Me.gcb行削除_S2.Size = New System.Drawing.Size(69, 25)
        Me.gcb行削除_S2.TabIndex = 2
        Me.gcb行削除_S2.TabStop = False
        Me.gcb行削除_S2.Text = "行削除"
        Me.gcb行削除_S2.UseVisualStyleBackColor = False
        '
        'cntBody3
        '
        Me.cntBody3.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntBody3.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody3.Controls.Add(Me.gclB3繊維2)
        Me.cntBody3.Controls.Add(Me.gclB3繊維1)
        Me.cntBody3.Controls.Add(Me.gclB3塩分)
        Me.cntBody3.Controls.Add(Me.gclB3ビタミンC)
        Me.cntBody3.Controls.Add(Me.gclB3ビタミンB2)
        Me.cntBody3.Controls.Add(Me.gclB3ビタミンB1)
        Me.cntBody3.Controls.Add(Me.gclB3レチノール当量)
        Me.cntBody3.Controls.Add(Me.gclB3亜鉛)
        Me.cntBody3.Controls.Add(Me.gclB3鉄)
        Me.cntBody3.Controls.Add(Me.gclB3マグネシウム)
        Me.cntBody3.Controls.Add(Me.gclB3カルシウム)
        Me.cntBody3.Controls.Add(Me.gclB3脂質)
        Me.cntBody3.Controls.Add(Me.gclB3蛋白2)
        Me.cntBody3.Controls.Add(Me.gclB3蛋白1)
        Me.cntBody3.Controls.Add(Me.gclB3エネルギー)
        Me.cntBody3.Controls.Add(Me.gcbB3繊維2)
        Me.cntBody3.Controls.Add(Me.gcbB3繊維1)
        Me.cntBody3.Controls.Add(Me.gcbB3塩分)
        Me.cntBody3.Controls.Add(Me.gcbB3ビタミンC)
        Me.cntBody3.Controls.Add(Me.gcbB3ビタミンB2)
        Me.cntBody3.Controls.Add(Me.gcbB3ビタミンB1)
        Me.cntBody3.Controls.Add(Me.gcbB3レチノール当量)
        Me.cntBody3.Controls.Add(Me.gcbB3亜鉛)
        Me.cntBody3.Controls.Add(Me.gcbB3鉄)
        Me.cntBody3.Controls.Add(Me.gcbB3マグネシウム)
        Me.cntBody3.Controls.Add(Me.gcbB3カルシウム)
        Me.cntBody3.Controls.Add(Me.gcbB3脂質)
        Me.cntBody3.Controls.Add(Me.gcbB3蛋白2)
        Me.cntBody3.Controls.Add(Me.gcbB3蛋白1)
        Me.cntBody3.Controls.Add(Me.gcbB3エネルギー)
        Me.cntBody3.Location = New System.Drawing.Point(6, 580)
        Me.cntBody3.Name = "cntBody3"
        Me.cntBody3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody3.Size = New System.Drawing.Size(1002, 43)
        Me.cntBody3.TabIndex = 10
        '
        'gclB3繊維2
        '
        Me.gclB3繊維2.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3繊維2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3繊維2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3繊維2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3繊維2.Location = New System.Drawing.Point(918, 21)
        Me.gclB3繊維2.Name = "gclB3繊維2"
        Me.gclB3繊維2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3繊維2.Size = New System.Drawing.Size(76, 20)
        Me.gclB3繊維2.TabIndex = 30
        Me.gclB3繊維2.Text = "123.123"
        Me.gclB3繊維2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3繊維2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3繊維1
        '
        Me.gclB3繊維1.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3繊維1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3繊維1.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3繊維1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3繊維1.Location = New System.Drawing.Point(842, 21)
        Me.gclB3繊維1.Name = "gclB3繊維1"
        Me.gclB3繊維1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3繊維1.Size = New System.Drawing.Size(77, 20)
        Me.gclB3繊維1.TabIndex = 29
        Me.gclB3繊維1.Text = "123.123"
        Me.gclB3繊維1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3繊維1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3塩分
        '
        Me.gclB3塩分.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3塩分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3塩分.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3塩分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3塩分.Location = New System.Drawing.Point(783, 21)
        Me.gclB3塩分.Name = "gclB3塩分"
        Me.gclB3塩分.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3塩分.Size = New System.Drawing.Size(60, 20)
        Me.gclB3塩分.TabIndex = 28
        Me.gclB3塩分.Text = "123.123"
        Me.gclB3塩分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3塩分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3ビタミンC
        '
        Me.gclB3ビタミンC.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3ビタミンC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3ビタミンC.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3ビタミンC.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3ビタミンC.Location = New System.Drawing.Point(725, 21)
        Me.gclB3ビタミンC.Name = "gclB3ビタミンC"
        Me.gclB3ビタミンC.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3ビタミンC.Size = New System.Drawing.Size(59, 20)
        Me.gclB3ビタミンC.TabIndex = 27
        Me.gclB3ビタミンC.Text = "123.123"
        Me.gclB3ビタミンC.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3ビタミンC.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3ビタミンB2
        '
        Me.gclB3ビタミンB2.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3ビタミンB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3ビタミンB2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3ビタミンB2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3ビタミンB2.Location = New System.Drawing.Point(667, 21)
        Me.gclB3ビタミンB2.Name = "gclB3ビタミンB2"
        Me.gclB3ビタミンB2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3ビタミンB2.Size = New System.Drawing.Size(59, 20)
        Me.gclB3ビタミンB2.TabIndex = 26
        Me.gclB3ビタミンB2.Text = "123.123"
        Me.gclB3ビタミンB2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3ビタミンB2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3ビタミンB1
        '
        Me.gclB3ビタミンB1.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3ビタミンB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3ビタミンB1.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3ビタミンB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3ビタミンB1.Location = New System.Drawing.Point(609, 21)
        Me.gclB3ビタミンB1.Name = "gclB3ビタミンB1"
        Me.gclB3ビタミンB1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3ビタミンB1.Size = New System.Drawing.Size(59, 20)
        Me.gclB3ビタミンB1.TabIndex = 25
        Me.gclB3ビタミンB1.Text = "123.123"
        Me.gclB3ビタミンB1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3ビタミンB1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3レチノール当量
        '
        Me.gclB3レチノール当量.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3レチノール当量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3レチノール当量.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3レチノール当量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3レチノール当量.Location = New System.Drawing.Point(529, 21)
        Me.gclB3レチノール当量.Name = "gclB3レチノール当量"
        Me.gclB3レチノール当量.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3レチノール当量.Size = New System.Drawing.Size(81, 20)
        Me.gclB3レチノール当量.TabIndex = 24
        Me.gclB3レチノール当量.Text = "123.123"
        Me.gclB3レチノール当量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3レチノール当量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3亜鉛
        '
        Me.gclB3亜鉛.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3亜鉛.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3亜鉛.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3亜鉛.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3亜鉛.Location = New System.Drawing.Point(468, 21)
        Me.gclB3亜鉛.Name = "gclB3亜鉛"
        Me.gclB3亜鉛.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3亜鉛.Size = New System.Drawing.Size(62, 20)
        Me.gclB3亜鉛.TabIndex = 23
        Me.gclB3亜鉛.Text = "123.123"
        Me.gclB3亜鉛.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3亜鉛.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3鉄
        '
        Me.gclB3鉄.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3鉄.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3鉄.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3鉄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3鉄.Location = New System.Drawing.Point(407, 21)
        Me.gclB3鉄.Name = "gclB3鉄"
        Me.gclB3鉄.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3鉄.Size = New System.Drawing.Size(62, 20)
        Me.gclB3鉄.TabIndex = 22
        Me.gclB3鉄.Text = "123.123"
        Me.gclB3鉄.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3鉄.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3マグネシウム
        '
        Me.gclB3マグネシウム.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3マグネシウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3マグネシウム.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3マグネシウム.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3マグネシウム.Location = New System.Drawing.Point(338, 21)
        Me.gclB3マグネシウム.Name = "gclB3マグネシウム"
        Me.gclB3マグネシウム.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3マグネシウム.Size = New System.Drawing.Size(70, 20)
        Me.gclB3マグネシウム.TabIndex = 21
        Me.gclB3マグネシウム.Text = "123.123"
        Me.gclB3マグネシウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3マグネシウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3カルシウム
        '
        Me.gclB3カルシウム.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3カルシウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3カルシウム.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3カルシウム.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3カルシウム.Location = New System.Drawing.Point(273, 21)
        Me.gclB3カルシウム.Name = "gclB3カルシウム"
        Me.gclB3カルシウム.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3カルシウム.Size = New System.Drawing.Size(66, 20)
        Me.gclB3カルシウム.TabIndex = 20
        Me.gclB3カルシウム.Text = "123.123"
        Me.gclB3カルシウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3カルシウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3脂質
        '
        Me.gclB3脂質.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3脂質.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3脂質.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3脂質.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3脂質.Location = New System.Drawing.Point(212, 21)
        Me.gclB3脂質.Name = "gclB3脂質"
        Me.gclB3脂質.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3脂質.Size = New System.Drawing.Size(62, 20)
        Me.gclB3脂質.TabIndex = 19
        Me.gclB3脂質.Text = "123.123"
        Me.gclB3脂質.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3脂質.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3蛋白2
        '
        Me.gclB3蛋白2.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3蛋白2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3蛋白2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3蛋白2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3蛋白2.Location = New System.Drawing.Point(136, 21)
        Me.gclB3蛋白2.Name = "gclB3蛋白2"
        Me.gclB3蛋白2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3蛋白2.Size = New System.Drawing.Size(77, 20)
        Me.gclB3蛋白2.TabIndex = 18
        Me.gclB3蛋白2.Text = "123.123"
        Me.gclB3蛋白2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3蛋白2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3蛋白1
        '
        Me.gclB3蛋白1.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3蛋白1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3蛋白1.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3蛋白1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3蛋白1.Location = New System.Drawing.Point(60, 21)
        Me.gclB3蛋白1.Name = "gclB3蛋白1"
        Me.gclB3蛋白1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3蛋白1.Size = New System.Drawing.Size(77, 20)
        Me.gclB3蛋白1.TabIndex = 17
        Me.gclB3蛋白1.Text = "123.123"
        Me.gclB3蛋白1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3蛋白1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gclB3エネルギー
        '
        Me.gclB3エネルギー.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3エネルギー.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3エネルギー.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3エネルギー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclB3エネルギー.Location = New System.Drawing.Point(0, 21)
        Me.gclB3エネルギー.Name = "gclB3エネルギー"
        Me.gclB3エネルギー.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gclB3エネルギー.Size = New System.Drawing.Size(61, 20)
        Me.gclB3エネルギー.TabIndex = 16
        Me.gclB3エネルギー.Text = "123.123"
        Me.gclB3エネルギー.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gclB3エネルギー.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcbB3繊維2
        '
        Me.gcbB3繊維2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3繊維2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3繊維2.Location = New System.Drawing.Point(918, 0)
        Me.gcbB3繊維2.Name = "gcbB3繊維2"
        Me.gcbB3繊維2.PreventMultipleClick = True
        Me.gcbB3繊維2.Size = New System.Drawing.Size(77, 22)
        Me.gcbB3繊維2.TabIndex = 15
        Me.gcbB3繊維2.Text = "繊維(不溶性)"
        Me.gcbB3繊維2.UseVisualStyleBackColor = False
        '
        'gcbB3繊維1
        '
        Me.gcbB3繊維1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3繊維1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3繊維1.Location = New System.Drawing.Point(842, 0)
        Me.gcbB3繊維1.Name = "gcbB3繊維1"
        Me.gcbB3繊維1.PreventMultipleClick = True
        Me.gcbB3繊維1.Size = New System.Drawing.Size(77, 22)
        Me.gcbB3繊維1.TabIndex = 14
        Me.gcbB3繊維1.Text = "繊維(水溶性)"
        Me.gcbB3繊維1.UseVisualStyleBackColor = False
        '
        'gcbB3塩分
        '
        Me.gcbB3塩分.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3塩分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3塩分.Location = New System.Drawing.Point(783, 0)
        Me.gcbB3塩分.Name = "gcbB3塩分"
        Me.gcbB3塩分.PreventMultipleClick = True
        Me.gcbB3塩分.Size = New System.Drawing.Size(60, 22)
        Me.gcbB3塩分.TabIndex = 13
        Me.gcbB3塩分.Text = "塩分"
        Me.gcbB3塩分.UseVisualStyleBackColor = False
        '
        'gcbB3ビタミンC
        '
        Me.gcbB3ビタミンC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3ビタミンC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3ビタミンC.Location = New System.Drawing.Point(725, 0)
        Me.gcbB3ビタミンC.Name = "gcbB3ビタミンC"
        Me.gcbB3ビタミンC.PreventMultipleClick = True
        Me.gcbB3ビタミンC.Size = New System.Drawing.Size(59, 22)
        Me.gcbB3ビタミンC.TabIndex = 12
        Me.gcbB3ビタミンC.Text = "C"
        Me.gcbB3ビタミンC.UseVisualStyleBackColor = False
        '
        'gcbB3ビタミンB2
        '
        Me.gcbB3ビタミンB2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3ビタミンB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3ビタミンB2.Location = New System.Drawing.Point(667, 0)
        Me.gcbB3ビタミンB2.Name = "gcbB3ビタミンB2"
        Me.gcbB3ビタミンB2.PreventMultipleClick = True
        Me.gcbB3ビタミンB2.Size = New System.Drawing.Size(59, 22)
        Me.gcbB3ビタミンB2.TabIndex = 11
        Me.gcbB3ビタミンB2.Text = "B２"
        Me.gcbB3ビタミンB2.UseVisualStyleBackColor = False
        '
        'gcbB3ビタミンB1
        '
        Me.gcbB3ビタミンB1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3ビタミンB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3ビタミンB1.Location = New System.Drawing.Point(609, 0)
        Me.gcbB3ビタミンB1.Name = "gcbB3ビタミンB1"
        Me.gcbB3ビタミンB1.PreventMultipleClick = True
        Me.gcbB3ビタミンB1.Size = New System.Drawing.Size(59, 22)
        Me.gcbB3ビタミンB1.TabIndex = 10
        Me.gcbB3ビタミンB1.Text = "B１"
        Me.gcbB3ビタミンB1.UseVisualStyleBackColor = False
        '
        'gcbB3レチノール当量
        '
        Me.gcbB3レチノール当量.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3レチノール当量.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3レチノール当量.Location = New System.Drawing.Point(529, 0)
        Me.gcbB3レチノール当量.Name = "gcbB3レチノール当量"
        Me.gcbB3レチノール当量.PreventMultipleClick = True
        Me.gcbB3レチノール当量.Size = New System.Drawing.Size(81, 22)
        Me.gcbB3レチノール当量.TabIndex = 9
        Me.gcbB3レチノール当量.Text = "ﾚﾁﾉｰﾙ当量"
        Me.gcbB3レチノール当量.UseVisualStyleBackColor = False
        '
        'gcbB3亜鉛
        '
        Me.gcbB3亜鉛.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3亜鉛.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3亜鉛.Location = New System.Drawing.Point(468, 0)
        Me.gcbB3亜鉛.Name = "gcbB3亜鉛"
        Me.gcbB3亜鉛.PreventMultipleClick = True
        Me.gcbB3亜鉛.Size = New System.Drawing.Size(62, 22)
        Me.gcbB3亜鉛.TabIndex = 8
        Me.gcbB3亜鉛.Text = "亜鉛"
        Me.gcbB3亜鉛.UseVisualStyleBackColor = False
        '
        'gcbB3鉄
        '
        Me.gcbB3鉄.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3鉄.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3鉄.Location = New System.Drawing.Point(407, 0)
        Me.gcbB3鉄.Name = "gcbB3鉄"
        Me.gcbB3鉄.PreventMultipleClick = True
        Me.gcbB3鉄.Size = New System.Drawing.Size(62, 22)
        Me.gcbB3鉄.TabIndex = 7
        Me.gcbB3鉄.Text = "鉄"
        Me.gcbB3鉄.UseVisualStyleBackColor = False
        '
        'gcbB3マグネシウム
        '
        Me.gcbB3マグネシウム.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3マグネシウム.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3マグネシウム.Location = New System.Drawing.Point(338, 0)
        Me.gcbB3マグネシウム.Name = "gcbB3マグネシウム"
        Me.gcbB3マグネシウム.PreventMultipleClick = True
        Me.gcbB3マグネシウム.Size = New System.Drawing.Size(70, 22)
        Me.gcbB3マグネシウム.TabIndex = 6
        Me.gcbB3マグネシウム.Text = "ﾏｸﾞﾈｼｳﾑ"
        Me.gcbB3マグネシウム.UseVisualStyleBackColor = False
        '
        'gcbB3カルシウム
        '
        Me.gcbB3カルシウム.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3カルシウム.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3カルシウム.Location = New System.Drawing.Point(273, 0)
        Me.gcbB3カルシウム.Name = "gcbB3カルシウム"
        Me.gcbB3カルシウム.PreventMultipleClick = True
        Me.gcbB3カルシウム.Size = New System.Drawing.Size(66, 22)
        Me.gcbB3カルシウム.TabIndex = 5
        Me.gcbB3カルシウム.Text = "ｶﾙｼｳﾑ"
        Me.gcbB3カルシウム.UseVisualStyleBackColor = False
        '
        'gcbB3脂質
        '
        Me.gcbB3脂質.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3脂質.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3脂質.Location = New System.Drawing.Point(212, 0)
        Me.gcbB3脂質.Name = "gcbB3脂質"
        Me.gcbB3脂質.PreventMultipleClick = True
        Me.gcbB3脂質.Size = New System.Drawing.Size(62, 22)
        Me.gcbB3脂質.TabIndex = 4
        Me.gcbB3脂質.Text = "脂質"
        Me.gcbB3脂質.UseVisualStyleBackColor = False
        '
        'gcbB3蛋白2
        '
        Me.gcbB3蛋白2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3蛋白2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3蛋白2.Location = New System.Drawing.Point(136, 0)
        Me.gcbB3蛋白2.Name = "gcbB3蛋白2"
        Me.gcbB3蛋白2.PreventMultipleClick = True
        Me.gcbB3蛋白2.Size = New System.Drawing.Size(77, 22)
        Me.gcbB3蛋白2.TabIndex = 3
        Me.gcbB3蛋白2.Text = "蛋白(植物性)"
        Me.gcbB3蛋白2.UseVisualStyleBackColor = False
        '
        'gcbB3蛋白1
        '
        Me.gcbB3蛋白1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3蛋白1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3蛋白1.Location = New System.Drawing.Point(60, 0)
        Me.gcbB3蛋白1.Name = "gcbB3蛋白1"
        Me.gcbB3蛋白1.PreventMultipleClick = True
        Me.gcbB3蛋白1.Size = New System.Drawing.Size(77, 22)
        Me.gcbB3蛋白1.TabIndex = 2
        Me.gcbB3蛋白1.Text = "蛋白(動物性)"
        Me.gcbB3蛋白1.UseVisualStyleBackColor = False
        '
        'gcbB3エネルギー
        '
        Me.gcbB3エネルギー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3エネルギー.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3エネルギー.Location = New System.Drawing.Point(-1, 0)
        Me.gcbB3エネルギー.Name = "gcbB3エネルギー"
        Me.gcbB3エネルギー.PreventMultipleClick = True
        Me.gcbB3エネルギー.Size = New System.Drawing.Size(62, 22)
        Me.gcbB3エネルギー.TabIndex = 1
        Me.gcbB3エネルギー.Text = "ｴﾈﾙｷﾞｰ"
        Me.gcbB3エネルギー.UseVisualStyleBackColor = False
        '
        'cntBody4
        '
        Me.cntBody4.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntBody4.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody4.Controls.Add(Me.gccB4βカロテン当量)
        Me.cntBody4.Controls.Add(Me.gccB4レチノール)
        Me.cntBody4.Controls.Add(Me.gccB4リン)
        Me.cntBody4.Controls.Add(Me.gccB4ナトリウム)
        Me.cntBody4.Controls.Add(Me.gccB4灰分)
        Me.cntBody4.Controls.Add(Me.gccB4炭水化物)
        Me.cntBody4.Controls.Add(Me.gccB4水分)
        Me.cntBody4.Controls.Add(Me.gcrB4βカロテン当量)
        Me.cntBody4.Controls.Add(Me.gcrB4レチノール)
        Me.cntBody4.Controls.Add(Me.gcrB4リン)
        Me.cntBody4.Controls.Add(Me.gcrB4ナトリウム)
        Me.cntBody4.Controls.Add(Me.gcrB4灰分)
        Me.cntBody4.Controls.Add(Me.gcrB4炭水化物)
        Me.cntBody4.Controls.Add(Me.gcrB4水分)
        Me.cntBody4.Location = New System.Drawing.Point(6, 623)
        Me.cntBody4.Name = "cntBody4"
        Me.cntBody4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody4.Size = New System.Drawing.Size(456, 41)
        Me.cntBody4.TabIndex = 11
        '
        'gccB4βカロテン当量
        '
        Me.gccB4βカロテン当量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4βカロテン当量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4βカロテン当量.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4βカロテン当量.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4βカロテン当量.ForeColor = System.Drawing.Color.White
        Me.gccB4βカロテン当量.Location = New System.Drawing.Point(363, 0)
        Me.gccB4βカロテン当量.Name = "gccB4βカロテン当量"
        Me.gccB4βカロテン当量.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4βカロテン当量.Size = New System.Drawing.Size(77, 20)
        Me.gccB4βカロテン当量.TabIndex = 29
        Me.gccB4βカロテン当量.Text = "βｶﾛﾃﾝ当量"
        Me.gccB4βカロテン当量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4βカロテン当量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB4レチノール
        '
        Me.gccB4レチノール.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4レチノール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4レチノール.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4レチノール.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4レチノール.ForeColor = System.Drawing.Color.White
        Me.gccB4レチノール.Location = New System.Drawing.Point(302, 0)
        Me.gccB4レチノール.Name = "gccB4レチノール"
        Me.gccB4レチノール.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4レチノール.Size = New System.Drawing.Size(62, 20)
        Me.gccB4レチノール.TabIndex = 28
        Me.gccB4レチノール.Text = "ﾚﾁﾉｰﾙ"
        Me.gccB4レチノール.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4レチノール.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB4リン
        '
        Me.gccB4リン.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4リン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4リン.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4リン.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4リン.ForeColor = System.Drawing.Color.White
        Me.gccB4リン.Location = New System.Drawing.Point(242, 0)
        Me.gccB4リン.Name = "gccB4リン"
        Me.gccB4リン.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4リン.Size = New System.Drawing.Size(61, 20)
        Me.gccB4リン.TabIndex = 27
        Me.gccB4リン.Text = "リン"
        Me.gccB4リン.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4リン.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB4ナトリウム
        '
        Me.gccB4ナトリウム.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4ナトリウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4ナトリウム.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4ナトリウム.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4ナトリウム.ForeColor = System.Drawing.Color.White
        Me.gccB4ナトリウム.Location = New System.Drawing.Point(181, 0)
        Me.gccB4ナトリウム.Name = "gccB4ナトリウム"
        Me.gccB4ナトリウム.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4ナトリウム.Size = New System.Drawing.Size(62, 20)
        Me.gccB4ナトリウム.TabIndex = 26
        Me.gccB4ナトリウム.Text = "ﾅﾄﾘｳﾑ"
        Me.gccB4ナトリウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4ナトリウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB4灰分
        '
        Me.gccB4灰分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4灰分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4灰分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4灰分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4灰分.ForeColor = System.Drawing.Color.White
        Me.gccB4灰分.Location = New System.Drawing.Point(121, 0)
        Me.gccB4灰分.Name = "gccB4灰分"
        Me.gccB4灰分.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4灰分.Size = New System.Drawing.Size(61, 20)
        Me.gccB4灰分.TabIndex = 25
        Me.gccB4灰分.Text = "灰分"
        Me.gccB4灰分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4灰分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB4炭水化物
        '
        Me.gccB4炭水化物.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4炭水化物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4炭水化物.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4炭水化物.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4炭水化物.ForeColor = System.Drawing.Color.White
        Me.gccB4炭水化物.Location = New System.Drawing.Point(60, 0)
        Me.gccB4炭水化物.Name = "gccB4炭水化物"
        Me.gccB4炭水化物.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4炭水化物.Size = New System.Drawing.Size(62, 20)
        Me.gccB4炭水化物.TabIndex = 24
        Me.gccB4炭水化物.Text = "炭水化物"
        Me.gccB4炭水化物.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4炭水化物.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB4水分
        '
        Me.gccB4水分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4水分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4水分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4水分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4水分.ForeColor = System.Drawing.Color.White
        Me.gccB4水分.Location = New System.Drawing.Point(0, 0)
        Me.gccB4水分.Name = "gccB4水分"
        Me.gccB4水分.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB4水分.Size = New System.Drawing.Size(61, 20)
        Me.gccB4水分.TabIndex = 23
        Me.gccB4水分.Text = "水分"
        Me.gccB4水分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB4水分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4βカロテン当量
        '
        Me.gcrB4βカロテン当量.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4βカロテン当量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4βカロテン当量.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4βカロテン当量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4βカロテン当量.Location = New System.Drawing.Point(363, 19)
        Me.gcrB4βカロテン当量.Name = "gcrB4βカロテン当量"
        Me.gcrB4βカロテン当量.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4βカロテン当量.Size = New System.Drawing.Size(77, 20)
        Me.gcrB4βカロテン当量.TabIndex = 22
        Me.gcrB4βカロテン当量.Text = "123.123"
        Me.gcrB4βカロテン当量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4βカロテン当量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4レチノール
        '
        Me.gcrB4レチノール.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4レチノール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4レチノール.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4レチノール.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4レチノール.Location = New System.Drawing.Point(302, 19)
        Me.gcrB4レチノール.Name = "gcrB4レチノール"
        Me.gcrB4レチノール.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4レチノール.Size = New System.Drawing.Size(62, 20)
        Me.gcrB4レチノール.TabIndex = 21
        Me.gcrB4レチノール.Text = "123.123"
        Me.gcrB4レチノール.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4レチノール.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4リン
        '
        Me.gcrB4リン.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4リン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4リン.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4リン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4リン.Location = New System.Drawing.Point(242, 19)
        Me.gcrB4リン.Name = "gcrB4リン"
        Me.gcrB4リン.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4リン.Size = New System.Drawing.Size(61, 20)
        Me.gcrB4リン.TabIndex = 20
        Me.gcrB4リン.Text = "123.123"
        Me.gcrB4リン.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4リン.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4ナトリウム
        '
        Me.gcrB4ナトリウム.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4ナトリウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4ナトリウム.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4ナトリウム.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4ナトリウム.Location = New System.Drawing.Point(181, 19)
        Me.gcrB4ナトリウム.Name = "gcrB4ナトリウム"
        Me.gcrB4ナトリウム.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4ナトリウム.Size = New System.Drawing.Size(62, 20)
        Me.gcrB4ナトリウム.TabIndex = 19
        Me.gcrB4ナトリウム.Text = "123.123"
        Me.gcrB4ナトリウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4ナトリウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4灰分
        '
        Me.gcrB4灰分.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4灰分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4灰分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4灰分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4灰分.Location = New System.Drawing.Point(121, 19)
        Me.gcrB4灰分.Name = "gcrB4灰分"
        Me.gcrB4灰分.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4灰分.Size = New System.Drawing.Size(61, 20)
        Me.gcrB4灰分.TabIndex = 18
        Me.gcrB4灰分.Text = "123.123"
        Me.gcrB4灰分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4灰分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4炭水化物
        '
        Me.gcrB4炭水化物.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4炭水化物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4炭水化物.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4炭水化物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4炭水化物.Location = New System.Drawing.Point(60, 19)
        Me.gcrB4炭水化物.Name = "gcrB4炭水化物"
        Me.gcrB4炭水化物.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4炭水化物.Size = New System.Drawing.Size(62, 20)
        Me.gcrB4炭水化物.TabIndex = 17
        Me.gcrB4炭水化物.Text = "123.123"
        Me.gcrB4炭水化物.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4炭水化物.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB4水分
        '
        Me.gcrB4水分.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4水分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4水分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4水分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB4水分.Location = New System.Drawing.Point(0, 19)
        Me.gcrB4水分.Name = "gcrB4水分"
        Me.gcrB4水分.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcrB4水分.Size = New System.Drawing.Size(61, 20)
        Me.gcrB4水分.TabIndex = 16
        Me.gcrB4水分.Text = "123.123"
        Me.gcrB4水分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrB4水分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb対象切替
        '
        Me.gcb対象切替.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb対象切替.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb対象切替.Location = New System.Drawing.Point(15, 556)
        Me.gcb対象切替.Name = "gcb対象切替"
        Me.gcb対象切替.PreventMultipleClick = True
        Me.gcb対象切替.Size = New System.Drawing.Size(138, 24)
        Me.gcb対象切替.TabIndex = 12
        Me.gcb対象切替.TabStop = False
        Me.gcb対象切替.Text = "対象切替(F12)"
        Me.gcb対象切替.UseVisualStyleBackColor = False
        '
        'gcf対象名
        '
        Me.gcf対象名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf対象名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf対象名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象名.Location = New System.Drawing.Point(153, 557)
        Me.gcf対象名.Name = "gcf対象名"
        Me.gcf対象名.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf対象名.Size = New System.Drawing.Size(135, 22)
        Me.gcf対象名.TabIndex = 13
        Me.gcf対象名.Text = "【----*----1】"
        Me.gcf対象名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb画面印刷
        '
        Me.gcb画面印刷.AutoSize = True
        Me.gcb画面印刷.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gcb画面印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb画面印刷.Location = New System.Drawing.Point(955, 6)
        Me.gcb画面印刷.Name = "gcb画面印刷"
        Me.gcb画面印刷.Size = New System.Drawing.Size(45, 39)
        Me.gcb画面印刷.TabIndex = 14
        '
        'SKYD010_MainF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.Controls.Add(Me.gcb画面印刷)
        Me.Controls.Add(Me.gcf対象名)
        Me.Controls.Add(Me.gcb対象切替)
        Me.Controls.Add(Me.cntBody4)
        Me.Controls.Add(Me.cntBody3)
        Me.Controls.Add(Me.cntButtons2)
        Me.Controls.Add(Me.gmrGrid2_合計)
        Me.Controls.Add(Me.gmrGrid0_掛率)
        Me.Controls.Add(Me.gclタイトル_S9)
        Me.Controls.Add(Me.cntButtons1)
        Me.Controls.Add(Me.cntButtons3)
        Me.Controls.Add(Me.gmrGrid1_食品一覧)
        Me.Controls.Add(Me.cntBody1)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD010_MainF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CstrPGNAME
        CType(Me.gctB1ひらがな料理名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB1料理カナ名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB1配布用料理名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB1料理名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnH料理コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gcnH参照コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid1_食品一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody1.ResumeLayout(False)
        CType(Me.gcnB1料理分類コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons3.ResumeLayout(False)
        Me.cntButtons1.ResumeLayout(False)
        CType(Me.gmrGrid0_掛率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid2_合計, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons2.ResumeLayout(False)
        Me.cntBody3.ResumeLayout(False)
        Me.cntBody4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim AutoCompleteHighlightStyle1 As GrapeCity.Win.Editors.AutoCompleteHighlightStyle = New GrapeCity.Win.Editors.AutoCompleteHighlightStyle()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border8 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border9 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.cmb主食区分 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gctB1献立名称1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB1献立名称2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcnH献立コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb一覧表示_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccH参照コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnH参照コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccH献立コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gmrGrid1_料理食品一覧 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntBody1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb献立名再構築_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccB1献立名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons3 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb構成プレビュー_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcbグラフ表示_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb料理作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb指示書入力_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb食品作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb規格作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb登録_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除_S4 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消_S4 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了_S4 = New GrapeCity.Win.Buttons.GcButton()
        Me.gclタイトル_S9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gmrGrid0_掛率 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.gmrGrid2_合計 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntButtons2 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcbアレルギー表示_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb行挿入_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb行移動_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb行削除_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntBody3 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcrB3脂質エネルギー比 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3蛋白エネルギー比 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3繊維2差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3繊維1差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3塩分差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3ビタミンC差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3ビタミンB2差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3ビタミンB1差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3レチノール当量差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3亜鉛差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3鉄差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3マグネシウム差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3カルシウム差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3脂質差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3蛋白2差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3蛋白1差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3エネルギー差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3繊維2目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3繊維1目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3塩分目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3ビタミンC目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3ビタミンB2目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3ビタミンB1目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3レチノール当量目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3亜鉛目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3鉄目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3マグネシウム目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3カルシウム目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3脂質目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3蛋白2目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3蛋白1目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB3エネルギー目標 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB3エネルギー比 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB3差 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB3目標値 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB3栄養価 = New GrapeCity.Win.Buttons.GcLabel()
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
        Me.gcrB4炭水化物エネルギー比 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB4その他 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB4その他 = New GrapeCity.Win.Buttons.GcLabel()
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
        Me.gcb栄養価対象 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcf対象名_S3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntBody2 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcfB1献立分類名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB1献立分類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnB1献立分類コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc主食区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcContainer1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb料理検索食品指定_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.pic色ガイド = New System.Windows.Forms.PictureBox()
        Me.gcb料理登録_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb注意点_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb漢字名ひらがな名_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcfパーセント = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc料理掛率 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnB料理掛率 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcb分析_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb画面印刷 = New ItsV8Tools.FormPrintButtom()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.cmb主食区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB1献立名称1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB1献立名称2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnH献立コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        CType(Me.gcnH参照コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid1_料理食品一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody1.SuspendLayout()
        Me.cntButtons3.SuspendLayout()
        CType(Me.gmrGrid0_掛率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid2_合計, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons2.SuspendLayout()
        Me.cntBody3.SuspendLayout()
        Me.cntBody4.SuspendLayout()
        Me.cntBody2.SuspendLayout()
        CType(Me.gcnB1献立分類コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcContainer1.SuspendLayout()
        CType(Me.pic色ガイド, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB料理掛率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmb主食区分
        '
        Me.cmb主食区分.AlternateText.DisplayNull.ForeColor = System.Drawing.Color.Black
        Me.cmb主食区分.AlternateText.Null.ForeColor = System.Drawing.Color.Black
        Me.cmb主食区分.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.BackColor = System.Drawing.Color.Empty
        AutoCompleteHighlightStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.ForeColor = System.Drawing.Color.Empty
        Me.cmb主食区分.AutoComplete.HighlightStyle = AutoCompleteHighlightStyle1
        Me.cmb主食区分.AutoConvert = False
        Me.cmb主食区分.BackColor = System.Drawing.Color.White
        Me.cmb主食区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmb主食区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmb主食区分.DisabledBackColor = System.Drawing.Color.White
        Me.cmb主食区分.DisabledForeColor = System.Drawing.Color.Black
        Me.cmb主食区分.DropDown.AllowResize = False
        Me.cmb主食区分.DropDown.AutoWidth = True
        Me.cmb主食区分.DropDown.Width = 105
        Me.cmb主食区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb主食区分.ForeColor = System.Drawing.Color.Black
        Me.cmb主食区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb主食区分.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmb主食区分.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmb主食区分.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmb主食区分.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmb主食区分.ListHeaderPane.Height = 22
        Me.cmb主食区分.ListHeaderPane.Visible = False
        Me.cmb主食区分.Location = New System.Drawing.Point(83, 0)
        Me.cmb主食区分.Name = "cmb主食区分"
        Me.GcShortcut1.SetShortcuts(Me.cmb主食区分, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {GcShortcut1}, New String() {"NextControl"}))
        Me.cmb主食区分.ShowContextMenu = False
        Me.cmb主食区分.ShowGrippers = False
        Me.cmb主食区分.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6})
        Me.cmb主食区分.Size = New System.Drawing.Size(105, 20)
        Me.cmb主食区分.Spin.Wrap = False
        Me.cmb主食区分.TabIndex = 10
        Me.cmb主食区分.UseCompatibleDrawing = True
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        '
        'gctB1献立名称1
        '
        Me.gctB1献立名称1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AcceptOnRichEdit
        Me.gctB1献立名称1.BackColor = System.Drawing.Color.White
        Me.gctB1献立名称1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB1献立名称1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB1献立名称1.DisabledBackColor = System.Drawing.Color.White
        Me.gctB1献立名称1.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB1献立名称1.DropDown.AllowDrop = False
        Me.gctB1献立名称1.HighlightText = True
        Me.gctB1献立名称1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB1献立名称1.Location = New System.Drawing.Point(86, 0)
        Me.gctB1献立名称1.MaxLength = 40
        Me.gctB1献立名称1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB1献立名称1.Name = "gctB1献立名称1"
        Me.GcShortcut1.SetShortcuts(Me.gctB1献立名称1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {GcShortcut1}, New String() {"NextControl"}))
        Me.gctB1献立名称1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB1献立名称1.Size = New System.Drawing.Size(330, 20)
        Me.gctB1献立名称1.TabIndex = 1
        Me.gctB1献立名称1.Text = "----*----1----*----2----*----3----*----4"
        Me.gctB1献立名称1.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctB1献立名称2
        '
        Me.gctB1献立名称2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AcceptOnRichEdit
        Me.gctB1献立名称2.BackColor = System.Drawing.Color.White
        Me.gctB1献立名称2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB1献立名称2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB1献立名称2.DisabledBackColor = System.Drawing.Color.White
        Me.gctB1献立名称2.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB1献立名称2.DropDown.AllowDrop = False
        Me.gctB1献立名称2.HighlightText = True
        Me.gctB1献立名称2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB1献立名称2.Location = New System.Drawing.Point(86, 19)
        Me.gctB1献立名称2.MaxLength = 40
        Me.gctB1献立名称2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB1献立名称2.Name = "gctB1献立名称2"
        Me.GcShortcut1.SetShortcuts(Me.gctB1献立名称2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {GcShortcut1}, New String() {"NextControl"}))
        Me.gctB1献立名称2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB1献立名称2.Size = New System.Drawing.Size(330, 20)
        Me.gctB1献立名称2.TabIndex = 2
        Me.gctB1献立名称2.Text = "----*----1----*----2----*----3----*----4"
        Me.gctB1献立名称2.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gcnH献立コード
        '
        Me.gcnH献立コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AcceptOnRichEdit
        Me.gcnH献立コード.BackColor = System.Drawing.Color.White
        Me.gcnH献立コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnH献立コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnH献立コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcnH献立コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnH献立コード.DropDown.AllowDrop = False
        Me.gcnH献立コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcnH献立コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnH献立コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcnH献立コード.Fields.IntegerPart.MinDigits = 7
        Me.gcnH献立コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcnH献立コード.ForeColor = System.Drawing.Color.Black
        Me.gcnH献立コード.HighlightText = True
        Me.gcnH献立コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH献立コード.Location = New System.Drawing.Point(83, 0)
        Me.gcnH献立コード.Name = "gcnH献立コード"
        Me.gcnH献立コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnH献立コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH献立コード.Size = New System.Drawing.Size(66, 20)
        Me.gcnH献立コード.Spin.AllowSpin = False
        Me.gcnH献立コード.TabIndex = 1
        Me.gcnH献立コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntHead.Controls.Add(Me.gcb一覧表示_S1)
        Me.cntHead.Controls.Add(Me.gccH参照コード)
        Me.cntHead.Controls.Add(Me.gcnH参照コード)
        Me.cntHead.Controls.Add(Me.gccH献立コード_S2)
        Me.cntHead.Controls.Add(Me.gcnH献立コード)
        Me.cntHead.Location = New System.Drawing.Point(6, 30)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(237, 39)
        Me.cntHead.TabIndex = 2
        '
        'gcb一覧表示_S1
        '
        Me.gcb一覧表示_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一覧表示_S1.Location = New System.Drawing.Point(153, 0)
        Me.gcb一覧表示_S1.Name = "gcb一覧表示_S1"
        Me.gcb一覧表示_S1.PreventMultipleClick = True
        Me.gcb一覧表示_S1.Size = New System.Drawing.Size(81, 39)
        Me.gcb一覧表示_S1.TabIndex = 4
        Me.gcb一覧表示_S1.TabStop = False
        Me.gcb一覧表示_S1.Text = "一覧表示(F5)"
        Me.gcb一覧表示_S1.UseVisualStyleBackColor = False
        '
        'gccH参照コード
        '
        Me.gccH参照コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH参照コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH参照コード.ForeColor = System.Drawing.Color.White
        Me.gccH参照コード.Location = New System.Drawing.Point(0, 19)
        Me.gccH参照コード.Name = "gccH参照コード"
        Me.gccH参照コード.Size = New System.Drawing.Size(84, 20)
        Me.gccH参照コード.TabIndex = 2
        Me.gccH参照コード.Text = "参照コード"
        Me.gccH参照コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH参照コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnH参照コード
        '
        Me.gcnH参照コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AcceptOnRichEdit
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
        Me.gcnH参照コード.ForeColor = System.Drawing.Color.Black
        Me.gcnH参照コード.HighlightText = True
        Me.gcnH参照コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnH参照コード.Location = New System.Drawing.Point(83, 19)
        Me.gcnH参照コード.Name = "gcnH参照コード"
        Me.gcnH参照コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnH参照コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnH参照コード.Size = New System.Drawing.Size(66, 20)
        Me.gcnH参照コード.Spin.AllowSpin = False
        Me.gcnH参照コード.TabIndex = 3
        Me.gcnH参照コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccH献立コード_S2
        '
        Me.gccH献立コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH献立コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH献立コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccH献立コード_S2.ForeColor = System.Drawing.Color.White
        Me.gccH献立コード_S2.Location = New System.Drawing.Point(0, 0)
        Me.gccH献立コード_S2.Name = "gccH献立コード_S2"
        Me.gccH献立コード_S2.Size = New System.Drawing.Size(84, 20)
        Me.gccH献立コード_S2.TabIndex = 0
        Me.gccH献立コード_S2.Text = "献立コード"
        Me.gccH献立コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH献立コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gmrGrid1_料理食品一覧
        '
        Me.gmrGrid1_料理食品一覧.AllowUserToAddRows = False
        Me.gmrGrid1_料理食品一覧.AllowUserToDeleteRows = False
        Me.gmrGrid1_料理食品一覧.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid1_料理食品一覧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid1_料理食品一覧.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid1_料理食品一覧.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dashes, System.Drawing.Color.Red)
        Me.gmrGrid1_料理食品一覧.Location = New System.Drawing.Point(6, 91)
        Me.gmrGrid1_料理食品一覧.MultiSelect = False
        Me.gmrGrid1_料理食品一覧.Name = "gmrGrid1_料理食品一覧"
        Border7.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Solid, System.Drawing.Color.Black)
        CellStyle7.Border = Border7
        Me.gmrGrid1_料理食品一覧.RowsDefaultHeaderCellStyle = CellStyle7
        Me.gmrGrid1_料理食品一覧.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gmrGrid1_料理食品一覧.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid1_料理食品一覧.Size = New System.Drawing.Size(996, 401)
        Me.gmrGrid1_料理食品一覧.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid1_料理食品一覧.TabIndex = 6
        Me.gmrGrid1_料理食品一覧.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid1_料理食品一覧.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid1_料理食品一覧.ViewMode = GrapeCity.Win.MultiRow.ViewMode.BirdsEye
        '
        'cntBody1
        '
        Me.cntBody1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntBody1.Controls.Add(Me.gcb献立名再構築_S1)
        Me.cntBody1.Controls.Add(Me.gctB1献立名称2)
        Me.cntBody1.Controls.Add(Me.gccB1献立名_S2)
        Me.cntBody1.Controls.Add(Me.gctB1献立名称1)
        Me.cntBody1.Location = New System.Drawing.Point(265, 30)
        Me.cntBody1.Name = "cntBody1"
        Me.cntBody1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody1.Size = New System.Drawing.Size(694, 39)
        Me.cntBody1.TabIndex = 4
        '
        'gcb献立名再構築_S1
        '
        Me.gcb献立名再構築_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb献立名再構築_S1.Location = New System.Drawing.Point(420, 0)
        Me.gcb献立名再構築_S1.Name = "gcb献立名再構築_S1"
        Me.gcb献立名再構築_S1.PreventMultipleClick = True
        Me.gcb献立名再構築_S1.Size = New System.Drawing.Size(108, 39)
        Me.gcb献立名再構築_S1.TabIndex = 3
        Me.gcb献立名再構築_S1.TabStop = False
        Me.gcb献立名再構築_S1.Text = "献立名" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "再構築(F11)"
        Me.gcb献立名再構築_S1.UseVisualStyleBackColor = False
        '
        'gccB1献立名_S2
        '
        Me.gccB1献立名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1献立名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1献立名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1献立名_S2.ForeColor = System.Drawing.Color.White
        Me.gccB1献立名_S2.Location = New System.Drawing.Point(0, 0)
        Me.gccB1献立名_S2.Name = "gccB1献立名_S2"
        Me.gccB1献立名_S2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gccB1献立名_S2.Size = New System.Drawing.Size(87, 39)
        Me.gccB1献立名_S2.TabIndex = 0
        Me.gccB1献立名_S2.Text = "献 立 名" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ひらがな)"
        Me.gccB1献立名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB1献立名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        Me.gccB1献立名_S2.WrapMode = GrapeCity.Win.Common.TextWrapMode.EllipsisCharacter
        '
        'cntButtons3
        '
        Me.cntButtons3.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons3.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntButtons3.Controls.Add(Me.gcb構成プレビュー_S3)
        Me.cntButtons3.Controls.Add(Me.gcbグラフ表示_S3)
        Me.cntButtons3.Controls.Add(Me.gcb料理作成_S3)
        Me.cntButtons3.Controls.Add(Me.gcb指示書入力_S3)
        Me.cntButtons3.Controls.Add(Me.gcb食品作成_S3)
        Me.cntButtons3.Controls.Add(Me.gcb規格作成_S3)
        Me.cntButtons3.Controls.Add(Me.gcb登録_S1)
        Me.cntButtons3.Controls.Add(Me.gcb前表示_S2)
        Me.cntButtons3.Controls.Add(Me.gcb削除_S4)
        Me.cntButtons3.Controls.Add(Me.gcb次表示_S2)
        Me.cntButtons3.Controls.Add(Me.gcb取消_S4)
        Me.cntButtons3.Controls.Add(Me.gcb終了_S4)
        Me.cntButtons3.Location = New System.Drawing.Point(363, 648)
        Me.cntButtons3.Name = "cntButtons3"
        Me.cntButtons3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons3.Size = New System.Drawing.Size(645, 52)
        Me.cntButtons3.TabIndex = 8
        '
        'gcb構成プレビュー_S3
        '
        Me.gcb構成プレビュー_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb構成プレビュー_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb構成プレビュー_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb構成プレビュー_S3.Location = New System.Drawing.Point(528, 25)
        Me.gcb構成プレビュー_S3.Name = "gcb構成プレビュー_S3"
        Me.gcb構成プレビュー_S3.PreventMultipleClick = True
        Me.gcb構成プレビュー_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb構成プレビュー_S3.TabIndex = 11
        Me.gcb構成プレビュー_S3.TabStop = False
        Me.gcb構成プレビュー_S3.Text = "構成ﾌﾟﾚﾋﾞｭｰ"
        Me.gcb構成プレビュー_S3.UseVisualStyleBackColor = False
        '
        'gcbグラフ表示_S3
        '
        Me.gcbグラフ表示_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbグラフ表示_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbグラフ表示_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbグラフ表示_S3.Location = New System.Drawing.Point(528, 0)
        Me.gcbグラフ表示_S3.Name = "gcbグラフ表示_S3"
        Me.gcbグラフ表示_S3.PreventMultipleClick = True
        Me.gcbグラフ表示_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcbグラフ表示_S3.TabIndex = 10
        Me.gcbグラフ表示_S3.TabStop = False
        Me.gcbグラフ表示_S3.Text = "グラフ表示"
        Me.gcbグラフ表示_S3.UseVisualStyleBackColor = False
        '
        'gcb料理作成_S3
        '
        Me.gcb料理作成_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb料理作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb料理作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb料理作成_S3.Location = New System.Drawing.Point(234, 0)
        Me.gcb料理作成_S3.Name = "gcb料理作成_S3"
        Me.gcb料理作成_S3.PreventMultipleClick = True
        Me.gcb料理作成_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb料理作成_S3.TabIndex = 8
        Me.gcb料理作成_S3.TabStop = False
        Me.gcb料理作成_S3.Text = "料理作成(F3)"
        Me.gcb料理作成_S3.UseVisualStyleBackColor = False
        '
        'gcb指示書入力_S3
        '
        Me.gcb指示書入力_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb指示書入力_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb指示書入力_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb指示書入力_S3.Location = New System.Drawing.Point(234, 25)
        Me.gcb指示書入力_S3.Name = "gcb指示書入力_S3"
        Me.gcb指示書入力_S3.PreventMultipleClick = True
        Me.gcb指示書入力_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb指示書入力_S3.TabIndex = 9
        Me.gcb指示書入力_S3.TabStop = False
        Me.gcb指示書入力_S3.Text = "指示書入力"
        Me.gcb指示書入力_S3.UseVisualStyleBackColor = False
        '
        'gcb食品作成_S3
        '
        Me.gcb食品作成_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb食品作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb食品作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb食品作成_S3.Location = New System.Drawing.Point(120, 0)
        Me.gcb食品作成_S3.Name = "gcb食品作成_S3"
        Me.gcb食品作成_S3.PreventMultipleClick = True
        Me.gcb食品作成_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb食品作成_S3.TabIndex = 2
        Me.gcb食品作成_S3.TabStop = False
        Me.gcb食品作成_S3.Text = "食品作成(F4)"
        Me.gcb食品作成_S3.UseVisualStyleBackColor = False
        '
        'gcb規格作成_S3
        '
        Me.gcb規格作成_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb規格作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb規格作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb規格作成_S3.Location = New System.Drawing.Point(120, 25)
        Me.gcb規格作成_S3.Name = "gcb規格作成_S3"
        Me.gcb規格作成_S3.PreventMultipleClick = True
        Me.gcb規格作成_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb規格作成_S3.TabIndex = 3
        Me.gcb規格作成_S3.TabStop = False
        Me.gcb規格作成_S3.Text = "規格作成"
        Me.gcb規格作成_S3.UseVisualStyleBackColor = False
        '
        'gcb登録_S1
        '
        Me.gcb登録_S1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb登録_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録_S1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録_S1.Location = New System.Drawing.Point(348, 0)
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
        Me.gcb前表示_S2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb前表示_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示_S2.Location = New System.Drawing.Point(21, 25)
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
        Me.gcb削除_S4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb削除_S4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除_S4.Location = New System.Drawing.Point(348, 25)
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
        Me.gcb次表示_S2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb次表示_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示_S2.Location = New System.Drawing.Point(21, 0)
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
        Me.gcb取消_S4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消_S4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消_S4.Location = New System.Drawing.Point(438, 0)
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
        Me.gcb終了_S4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了_S4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了_S4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了_S4.Location = New System.Drawing.Point(438, 25)
        Me.gcb終了_S4.Name = "gcb終了_S4"
        Me.gcb終了_S4.PreventMultipleClick = True
        Me.gcb終了_S4.Size = New System.Drawing.Size(90, 25)
        Me.gcb終了_S4.TabIndex = 7
        Me.gcb終了_S4.TabStop = False
        Me.gcb終了_S4.Text = "終了(F10)"
        Me.gcb終了_S4.UseVisualStyleBackColor = False
        '
        'gclタイトル_S9
        '
        Me.gclタイトル_S9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclタイトル_S9.DisabledForeColor = System.Drawing.Color.Black
        Me.gclタイトル_S9.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclタイトル_S9.Location = New System.Drawing.Point(407, 3)
        Me.gclタイトル_S9.Name = "gclタイトル_S9"
        Me.gclタイトル_S9.Size = New System.Drawing.Size(137, 25)
        Me.gclタイトル_S9.TabIndex = 8
        Me.gclタイトル_S9.Text = CstrPGNAME
        Me.gclタイトル_S9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gclタイトル_S9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gmrGrid0_掛率
        '
        Me.gmrGrid0_掛率.AllowUserToAddRows = False
        Me.gmrGrid0_掛率.AllowUserToDeleteRows = False
        Me.gmrGrid0_掛率.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid0_掛率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid0_掛率.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid0_掛率.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dashes, System.Drawing.Color.Red)
        Me.gmrGrid0_掛率.Location = New System.Drawing.Point(391, 73)
        Me.gmrGrid0_掛率.MultiSelect = False
        Me.gmrGrid0_掛率.Name = "gmrGrid0_掛率"
        Border8.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Solid, System.Drawing.Color.Black)
        CellStyle8.Border = Border8
        Me.gmrGrid0_掛率.RowsDefaultHeaderCellStyle = CellStyle8
        Me.gmrGrid0_掛率.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gmrGrid0_掛率.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid0_掛率.Size = New System.Drawing.Size(594, 19)
        Me.gmrGrid0_掛率.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid0_掛率.TabIndex = 0
        Me.gmrGrid0_掛率.TabStop = False
        Me.gmrGrid0_掛率.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid0_掛率.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid0_掛率.ViewMode = GrapeCity.Win.MultiRow.ViewMode.BirdsEye
        '
        'gmrGrid2_合計
        '
        Me.gmrGrid2_合計.AllowUserToAddRows = False
        Me.gmrGrid2_合計.AllowUserToDeleteRows = False
        Me.gmrGrid2_合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gmrGrid2_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gmrGrid2_合計.CurrentCellBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.None, System.Drawing.Color.Red)
        Me.gmrGrid2_合計.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Dashes, System.Drawing.Color.Red)
        Me.gmrGrid2_合計.Location = New System.Drawing.Point(324, 491)
        Me.gmrGrid2_合計.MultiSelect = False
        Me.gmrGrid2_合計.Name = "gmrGrid2_合計"
        Border9.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Solid, System.Drawing.Color.Black)
        CellStyle9.Border = Border9
        Me.gmrGrid2_合計.RowsDefaultHeaderCellStyle = CellStyle9
        Me.gmrGrid2_合計.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gmrGrid2_合計.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid2_合計.Size = New System.Drawing.Size(661, 19)
        Me.gmrGrid2_合計.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid2_合計.TabIndex = 1
        Me.gmrGrid2_合計.TabStop = False
        Me.gmrGrid2_合計.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid2_合計.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid2_合計.ViewMode = GrapeCity.Win.MultiRow.ViewMode.BirdsEye
        '
        'cntButtons2
        '
        Me.cntButtons2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntButtons2.Controls.Add(Me.gcbアレルギー表示_S3)
        Me.cntButtons2.Controls.Add(Me.gcb行挿入_S2)
        Me.cntButtons2.Controls.Add(Me.gcb行移動_S2)
        Me.cntButtons2.Controls.Add(Me.gcb行削除_S2)
        Me.cntButtons2.Location = New System.Drawing.Point(6, 673)
        Me.cntButtons2.Name = "cntButtons2"
        Me.cntButtons2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons2.Size = New System.Drawing.Size(345, 27)
        Me.cntButtons2.TabIndex = 7
        '
        'gcbアレルギー表示_S3
        '
        Me.gcbアレルギー表示_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbアレルギー表示_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbアレルギー表示_S3.Location = New System.Drawing.Point(234, 0)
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
        Me.cntBody3.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody3.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntBody3.Controls.Add(Me.gcrB3脂質エネルギー比)
        Me.cntBody3.Controls.Add(Me.gcrB3蛋白エネルギー比)
        Me.cntBody3.Controls.Add(Me.gcrB3繊維2差)
        Me.cntBody3.Controls.Add(Me.gcrB3繊維1差)
        Me.cntBody3.Controls.Add(Me.gcrB3塩分差)
        Me.cntBody3.Controls.Add(Me.gcrB3ビタミンC差)
        Me.cntBody3.Controls.Add(Me.gcrB3ビタミンB2差)
        Me.cntBody3.Controls.Add(Me.gcrB3ビタミンB1差)
        Me.cntBody3.Controls.Add(Me.gcrB3レチノール当量差)
        Me.cntBody3.Controls.Add(Me.gcrB3亜鉛差)
        Me.cntBody3.Controls.Add(Me.gcrB3鉄差)
        Me.cntBody3.Controls.Add(Me.gcrB3マグネシウム差)
        Me.cntBody3.Controls.Add(Me.gcrB3カルシウム差)
        Me.cntBody3.Controls.Add(Me.gcrB3脂質差)
        Me.cntBody3.Controls.Add(Me.gcrB3蛋白2差)
        Me.cntBody3.Controls.Add(Me.gcrB3蛋白1差)
        Me.cntBody3.Controls.Add(Me.gcrB3エネルギー差)
        Me.cntBody3.Controls.Add(Me.gcrB3繊維2目標)
        Me.cntBody3.Controls.Add(Me.gcrB3繊維1目標)
        Me.cntBody3.Controls.Add(Me.gcrB3塩分目標)
        Me.cntBody3.Controls.Add(Me.gcrB3ビタミンC目標)
        Me.cntBody3.Controls.Add(Me.gcrB3ビタミンB2目標)
        Me.cntBody3.Controls.Add(Me.gcrB3ビタミンB1目標)
        Me.cntBody3.Controls.Add(Me.gcrB3レチノール当量目標)
        Me.cntBody3.Controls.Add(Me.gcrB3亜鉛目標)
        Me.cntBody3.Controls.Add(Me.gcrB3鉄目標)
        Me.cntBody3.Controls.Add(Me.gcrB3マグネシウム目標)
        Me.cntBody3.Controls.Add(Me.gcrB3カルシウム目標)
        Me.cntBody3.Controls.Add(Me.gcrB3脂質目標)
        Me.cntBody3.Controls.Add(Me.gcrB3蛋白2目標)
        Me.cntBody3.Controls.Add(Me.gcrB3蛋白1目標)
        Me.cntBody3.Controls.Add(Me.gcrB3エネルギー目標)
        Me.cntBody3.Controls.Add(Me.gccB3エネルギー比)
        Me.cntBody3.Controls.Add(Me.gccB3差)
        Me.cntBody3.Controls.Add(Me.gccB3目標値)
        Me.cntBody3.Controls.Add(Me.gccB3栄養価)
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
        Me.cntBody3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cntBody3.Location = New System.Drawing.Point(6, 519)
        Me.cntBody3.Name = "cntBody3"
        Me.cntBody3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody3.Size = New System.Drawing.Size(1002, 90)
        Me.cntBody3.TabIndex = 9
        '
        'gcrB3脂質エネルギー比
        '
        Me.gcrB3脂質エネルギー比.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3脂質エネルギー比.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3脂質エネルギー比.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3脂質エネルギー比.Location = New System.Drawing.Point(264, 72)
        Me.gcrB3脂質エネルギー比.Name = "gcrB3脂質エネルギー比"
        Me.gcrB3脂質エネルギー比.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3脂質エネルギー比.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3脂質エネルギー比.TabIndex = 66
        Me.gcrB3脂質エネルギー比.Text = "123.123"
        Me.gcrB3脂質エネルギー比.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3脂質エネルギー比.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3蛋白エネルギー比
        '
        Me.gcrB3蛋白エネルギー比.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3蛋白エネルギー比.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3蛋白エネルギー比.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3蛋白エネルギー比.Location = New System.Drawing.Point(114, 72)
        Me.gcrB3蛋白エネルギー比.Name = "gcrB3蛋白エネルギー比"
        Me.gcrB3蛋白エネルギー比.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3蛋白エネルギー比.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3蛋白エネルギー比.TabIndex = 65
        Me.gcrB3蛋白エネルギー比.Text = "123.123"
        Me.gcrB3蛋白エネルギー比.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3蛋白エネルギー比.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3繊維2差
        '
        Me.gcrB3繊維2差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3繊維2差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3繊維2差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3繊維2差.Location = New System.Drawing.Point(924, 55)
        Me.gcrB3繊維2差.Name = "gcrB3繊維2差"
        Me.gcrB3繊維2差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3繊維2差.Size = New System.Drawing.Size(75, 18)
        Me.gcrB3繊維2差.TabIndex = 64
        Me.gcrB3繊維2差.Text = "123.123"
        Me.gcrB3繊維2差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3繊維2差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3繊維1差
        '
        Me.gcrB3繊維1差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3繊維1差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3繊維1差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3繊維1差.Location = New System.Drawing.Point(849, 55)
        Me.gcrB3繊維1差.Name = "gcrB3繊維1差"
        Me.gcrB3繊維1差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3繊維1差.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3繊維1差.TabIndex = 63
        Me.gcrB3繊維1差.Text = "123.123"
        Me.gcrB3繊維1差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3繊維1差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3塩分差
        '
        Me.gcrB3塩分差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3塩分差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3塩分差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3塩分差.Location = New System.Drawing.Point(791, 55)
        Me.gcrB3塩分差.Name = "gcrB3塩分差"
        Me.gcrB3塩分差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3塩分差.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3塩分差.TabIndex = 62
        Me.gcrB3塩分差.Text = "123.123"
        Me.gcrB3塩分差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3塩分差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3ビタミンC差
        '
        Me.gcrB3ビタミンC差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3ビタミンC差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3ビタミンC差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3ビタミンC差.Location = New System.Drawing.Point(734, 55)
        Me.gcrB3ビタミンC差.Name = "gcrB3ビタミンC差"
        Me.gcrB3ビタミンC差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3ビタミンC差.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3ビタミンC差.TabIndex = 61
        Me.gcrB3ビタミンC差.Text = "123.123"
        Me.gcrB3ビタミンC差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3ビタミンC差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3ビタミンB2差
        '
        Me.gcrB3ビタミンB2差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3ビタミンB2差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3ビタミンB2差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3ビタミンB2差.Location = New System.Drawing.Point(677, 55)
        Me.gcrB3ビタミンB2差.Name = "gcrB3ビタミンB2差"
        Me.gcrB3ビタミンB2差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3ビタミンB2差.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3ビタミンB2差.TabIndex = 60
        Me.gcrB3ビタミンB2差.Text = "123.123"
        Me.gcrB3ビタミンB2差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3ビタミンB2差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3ビタミンB1差
        '
        Me.gcrB3ビタミンB1差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3ビタミンB1差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3ビタミンB1差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3ビタミンB1差.Location = New System.Drawing.Point(620, 55)
        Me.gcrB3ビタミンB1差.Name = "gcrB3ビタミンB1差"
        Me.gcrB3ビタミンB1差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3ビタミンB1差.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3ビタミンB1差.TabIndex = 59
        Me.gcrB3ビタミンB1差.Text = "123.123"
        Me.gcrB3ビタミンB1差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3ビタミンB1差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3レチノール当量差
        '
        Me.gcrB3レチノール当量差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3レチノール当量差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3レチノール当量差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3レチノール当量差.Location = New System.Drawing.Point(551, 55)
        Me.gcrB3レチノール当量差.Name = "gcrB3レチノール当量差"
        Me.gcrB3レチノール当量差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3レチノール当量差.Size = New System.Drawing.Size(70, 18)
        Me.gcrB3レチノール当量差.TabIndex = 58
        Me.gcrB3レチノール当量差.Text = "123.123"
        Me.gcrB3レチノール当量差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3レチノール当量差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3亜鉛差
        '
        Me.gcrB3亜鉛差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3亜鉛差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3亜鉛差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3亜鉛差.Location = New System.Drawing.Point(494, 55)
        Me.gcrB3亜鉛差.Name = "gcrB3亜鉛差"
        Me.gcrB3亜鉛差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3亜鉛差.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3亜鉛差.TabIndex = 57
        Me.gcrB3亜鉛差.Text = "123.123"
        Me.gcrB3亜鉛差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3亜鉛差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3鉄差
        '
        Me.gcrB3鉄差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3鉄差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3鉄差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3鉄差.Location = New System.Drawing.Point(437, 55)
        Me.gcrB3鉄差.Name = "gcrB3鉄差"
        Me.gcrB3鉄差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3鉄差.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3鉄差.TabIndex = 56
        Me.gcrB3鉄差.Text = "123.123"
        Me.gcrB3鉄差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3鉄差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3マグネシウム差
        '
        Me.gcrB3マグネシウム差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3マグネシウム差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3マグネシウム差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3マグネシウム差.Location = New System.Drawing.Point(379, 55)
        Me.gcrB3マグネシウム差.Name = "gcrB3マグネシウム差"
        Me.gcrB3マグネシウム差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3マグネシウム差.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3マグネシウム差.TabIndex = 55
        Me.gcrB3マグネシウム差.Text = "123.123"
        Me.gcrB3マグネシウム差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3マグネシウム差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3カルシウム差
        '
        Me.gcrB3カルシウム差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3カルシウム差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3カルシウム差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3カルシウム差.Location = New System.Drawing.Point(321, 55)
        Me.gcrB3カルシウム差.Name = "gcrB3カルシウム差"
        Me.gcrB3カルシウム差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3カルシウム差.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3カルシウム差.TabIndex = 54
        Me.gcrB3カルシウム差.Text = "123.123"
        Me.gcrB3カルシウム差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3カルシウム差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3脂質差
        '
        Me.gcrB3脂質差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3脂質差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3脂質差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3脂質差.Location = New System.Drawing.Point(264, 55)
        Me.gcrB3脂質差.Name = "gcrB3脂質差"
        Me.gcrB3脂質差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3脂質差.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3脂質差.TabIndex = 53
        Me.gcrB3脂質差.Text = "123.123"
        Me.gcrB3脂質差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3脂質差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3蛋白2差
        '
        Me.gcrB3蛋白2差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3蛋白2差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3蛋白2差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3蛋白2差.Location = New System.Drawing.Point(189, 55)
        Me.gcrB3蛋白2差.Name = "gcrB3蛋白2差"
        Me.gcrB3蛋白2差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3蛋白2差.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3蛋白2差.TabIndex = 52
        Me.gcrB3蛋白2差.Text = "123.123"
        Me.gcrB3蛋白2差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3蛋白2差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3蛋白1差
        '
        Me.gcrB3蛋白1差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3蛋白1差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3蛋白1差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3蛋白1差.Location = New System.Drawing.Point(114, 55)
        Me.gcrB3蛋白1差.Name = "gcrB3蛋白1差"
        Me.gcrB3蛋白1差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3蛋白1差.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3蛋白1差.TabIndex = 51
        Me.gcrB3蛋白1差.Text = "123.123"
        Me.gcrB3蛋白1差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3蛋白1差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3エネルギー差
        '
        Me.gcrB3エネルギー差.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3エネルギー差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3エネルギー差.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3エネルギー差.Location = New System.Drawing.Point(56, 55)
        Me.gcrB3エネルギー差.Name = "gcrB3エネルギー差"
        Me.gcrB3エネルギー差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3エネルギー差.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3エネルギー差.TabIndex = 50
        Me.gcrB3エネルギー差.Text = "123.123"
        Me.gcrB3エネルギー差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3エネルギー差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3繊維2目標
        '
        Me.gcrB3繊維2目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3繊維2目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3繊維2目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3繊維2目標.Location = New System.Drawing.Point(924, 38)
        Me.gcrB3繊維2目標.Name = "gcrB3繊維2目標"
        Me.gcrB3繊維2目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3繊維2目標.Size = New System.Drawing.Size(75, 18)
        Me.gcrB3繊維2目標.TabIndex = 49
        Me.gcrB3繊維2目標.Text = "123.123"
        Me.gcrB3繊維2目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3繊維2目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3繊維1目標
        '
        Me.gcrB3繊維1目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3繊維1目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3繊維1目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3繊維1目標.Location = New System.Drawing.Point(849, 38)
        Me.gcrB3繊維1目標.Name = "gcrB3繊維1目標"
        Me.gcrB3繊維1目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3繊維1目標.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3繊維1目標.TabIndex = 48
        Me.gcrB3繊維1目標.Text = "123.123"
        Me.gcrB3繊維1目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3繊維1目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3塩分目標
        '
        Me.gcrB3塩分目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3塩分目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3塩分目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3塩分目標.Location = New System.Drawing.Point(791, 38)
        Me.gcrB3塩分目標.Name = "gcrB3塩分目標"
        Me.gcrB3塩分目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3塩分目標.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3塩分目標.TabIndex = 47
        Me.gcrB3塩分目標.Text = "123.123"
        Me.gcrB3塩分目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3塩分目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3ビタミンC目標
        '
        Me.gcrB3ビタミンC目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3ビタミンC目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3ビタミンC目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3ビタミンC目標.Location = New System.Drawing.Point(734, 38)
        Me.gcrB3ビタミンC目標.Name = "gcrB3ビタミンC目標"
        Me.gcrB3ビタミンC目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3ビタミンC目標.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3ビタミンC目標.TabIndex = 46
        Me.gcrB3ビタミンC目標.Text = "123.123"
        Me.gcrB3ビタミンC目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3ビタミンC目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3ビタミンB2目標
        '
        Me.gcrB3ビタミンB2目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3ビタミンB2目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3ビタミンB2目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3ビタミンB2目標.Location = New System.Drawing.Point(677, 38)
        Me.gcrB3ビタミンB2目標.Name = "gcrB3ビタミンB2目標"
        Me.gcrB3ビタミンB2目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3ビタミンB2目標.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3ビタミンB2目標.TabIndex = 45
        Me.gcrB3ビタミンB2目標.Text = "123.123"
        Me.gcrB3ビタミンB2目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3ビタミンB2目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3ビタミンB1目標
        '
        Me.gcrB3ビタミンB1目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3ビタミンB1目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3ビタミンB1目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3ビタミンB1目標.Location = New System.Drawing.Point(620, 38)
        Me.gcrB3ビタミンB1目標.Name = "gcrB3ビタミンB1目標"
        Me.gcrB3ビタミンB1目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3ビタミンB1目標.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3ビタミンB1目標.TabIndex = 44
        Me.gcrB3ビタミンB1目標.Text = "123.123"
        Me.gcrB3ビタミンB1目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3ビタミンB1目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3レチノール当量目標
        '
        Me.gcrB3レチノール当量目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3レチノール当量目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3レチノール当量目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3レチノール当量目標.Location = New System.Drawing.Point(551, 38)
        Me.gcrB3レチノール当量目標.Name = "gcrB3レチノール当量目標"
        Me.gcrB3レチノール当量目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3レチノール当量目標.Size = New System.Drawing.Size(70, 18)
        Me.gcrB3レチノール当量目標.TabIndex = 43
        Me.gcrB3レチノール当量目標.Text = "123.123"
        Me.gcrB3レチノール当量目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3レチノール当量目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3亜鉛目標
        '
        Me.gcrB3亜鉛目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3亜鉛目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3亜鉛目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3亜鉛目標.Location = New System.Drawing.Point(494, 38)
        Me.gcrB3亜鉛目標.Name = "gcrB3亜鉛目標"
        Me.gcrB3亜鉛目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3亜鉛目標.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3亜鉛目標.TabIndex = 42
        Me.gcrB3亜鉛目標.Text = "123.123"
        Me.gcrB3亜鉛目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3亜鉛目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3鉄目標
        '
        Me.gcrB3鉄目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3鉄目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3鉄目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3鉄目標.Location = New System.Drawing.Point(437, 38)
        Me.gcrB3鉄目標.Name = "gcrB3鉄目標"
        Me.gcrB3鉄目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3鉄目標.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3鉄目標.TabIndex = 41
        Me.gcrB3鉄目標.Text = "123.123"
        Me.gcrB3鉄目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3鉄目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3マグネシウム目標
        '
        Me.gcrB3マグネシウム目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3マグネシウム目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3マグネシウム目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3マグネシウム目標.Location = New System.Drawing.Point(379, 38)
        Me.gcrB3マグネシウム目標.Name = "gcrB3マグネシウム目標"
        Me.gcrB3マグネシウム目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3マグネシウム目標.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3マグネシウム目標.TabIndex = 40
        Me.gcrB3マグネシウム目標.Text = "123.123"
        Me.gcrB3マグネシウム目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3マグネシウム目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3カルシウム目標
        '
        Me.gcrB3カルシウム目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3カルシウム目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3カルシウム目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3カルシウム目標.Location = New System.Drawing.Point(321, 38)
        Me.gcrB3カルシウム目標.Name = "gcrB3カルシウム目標"
        Me.gcrB3カルシウム目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3カルシウム目標.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3カルシウム目標.TabIndex = 39
        Me.gcrB3カルシウム目標.Text = "123.123"
        Me.gcrB3カルシウム目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3カルシウム目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3脂質目標
        '
        Me.gcrB3脂質目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3脂質目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3脂質目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3脂質目標.Location = New System.Drawing.Point(264, 38)
        Me.gcrB3脂質目標.Name = "gcrB3脂質目標"
        Me.gcrB3脂質目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3脂質目標.Size = New System.Drawing.Size(58, 18)
        Me.gcrB3脂質目標.TabIndex = 38
        Me.gcrB3脂質目標.Text = "123.123"
        Me.gcrB3脂質目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3脂質目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3蛋白2目標
        '
        Me.gcrB3蛋白2目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3蛋白2目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3蛋白2目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3蛋白2目標.Location = New System.Drawing.Point(189, 38)
        Me.gcrB3蛋白2目標.Name = "gcrB3蛋白2目標"
        Me.gcrB3蛋白2目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3蛋白2目標.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3蛋白2目標.TabIndex = 37
        Me.gcrB3蛋白2目標.Text = "123.123"
        Me.gcrB3蛋白2目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3蛋白2目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3蛋白1目標
        '
        Me.gcrB3蛋白1目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3蛋白1目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3蛋白1目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3蛋白1目標.Location = New System.Drawing.Point(114, 38)
        Me.gcrB3蛋白1目標.Name = "gcrB3蛋白1目標"
        Me.gcrB3蛋白1目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3蛋白1目標.Size = New System.Drawing.Size(76, 18)
        Me.gcrB3蛋白1目標.TabIndex = 36
        Me.gcrB3蛋白1目標.Text = "123.123"
        Me.gcrB3蛋白1目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3蛋白1目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB3エネルギー目標
        '
        Me.gcrB3エネルギー目標.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB3エネルギー目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB3エネルギー目標.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB3エネルギー目標.Location = New System.Drawing.Point(56, 38)
        Me.gcrB3エネルギー目標.Name = "gcrB3エネルギー目標"
        Me.gcrB3エネルギー目標.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB3エネルギー目標.Size = New System.Drawing.Size(59, 18)
        Me.gcrB3エネルギー目標.TabIndex = 35
        Me.gcrB3エネルギー目標.Text = "123.123"
        Me.gcrB3エネルギー目標.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB3エネルギー目標.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB3エネルギー比
        '
        Me.gccB3エネルギー比.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB3エネルギー比.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB3エネルギー比.DisabledForeColor = System.Drawing.Color.White
        Me.gccB3エネルギー比.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB3エネルギー比.ForeColor = System.Drawing.Color.White
        Me.gccB3エネルギー比.Location = New System.Drawing.Point(0, 72)
        Me.gccB3エネルギー比.Name = "gccB3エネルギー比"
        Me.gccB3エネルギー比.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB3エネルギー比.Size = New System.Drawing.Size(57, 18)
        Me.gccB3エネルギー比.TabIndex = 34
        Me.gccB3エネルギー比.Text = "ｴﾈﾙｷﾞｰ比"
        Me.gccB3エネルギー比.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB3エネルギー比.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB3差
        '
        Me.gccB3差.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB3差.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB3差.DisabledForeColor = System.Drawing.Color.White
        Me.gccB3差.ForeColor = System.Drawing.Color.White
        Me.gccB3差.Location = New System.Drawing.Point(0, 55)
        Me.gccB3差.Name = "gccB3差"
        Me.gccB3差.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB3差.Size = New System.Drawing.Size(57, 18)
        Me.gccB3差.TabIndex = 33
        Me.gccB3差.Text = "差"
        Me.gccB3差.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB3差.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB3目標値
        '
        Me.gccB3目標値.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB3目標値.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB3目標値.DisabledForeColor = System.Drawing.Color.White
        Me.gccB3目標値.ForeColor = System.Drawing.Color.White
        Me.gccB3目標値.Location = New System.Drawing.Point(0, 38)
        Me.gccB3目標値.Name = "gccB3目標値"
        Me.gccB3目標値.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB3目標値.Size = New System.Drawing.Size(57, 18)
        Me.gccB3目標値.TabIndex = 32
        Me.gccB3目標値.Text = "目標値"
        Me.gccB3目標値.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB3目標値.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB3栄養価
        '
        Me.gccB3栄養価.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB3栄養価.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB3栄養価.DisabledForeColor = System.Drawing.Color.White
        Me.gccB3栄養価.ForeColor = System.Drawing.Color.White
        Me.gccB3栄養価.Location = New System.Drawing.Point(0, 21)
        Me.gccB3栄養価.Name = "gccB3栄養価"
        Me.gccB3栄養価.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB3栄養価.Size = New System.Drawing.Size(57, 18)
        Me.gccB3栄養価.TabIndex = 31
        Me.gccB3栄養価.Text = "栄養価"
        Me.gccB3栄養価.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB3栄養価.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3繊維2
        '
        Me.gclB3繊維2.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3繊維2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3繊維2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3繊維2.Location = New System.Drawing.Point(924, 21)
        Me.gclB3繊維2.Name = "gclB3繊維2"
        Me.gclB3繊維2.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3繊維2.Size = New System.Drawing.Size(75, 18)
        Me.gclB3繊維2.TabIndex = 30
        Me.gclB3繊維2.Text = "123.123"
        Me.gclB3繊維2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3繊維2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3繊維1
        '
        Me.gclB3繊維1.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3繊維1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3繊維1.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3繊維1.Location = New System.Drawing.Point(849, 21)
        Me.gclB3繊維1.Name = "gclB3繊維1"
        Me.gclB3繊維1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3繊維1.Size = New System.Drawing.Size(76, 18)
        Me.gclB3繊維1.TabIndex = 29
        Me.gclB3繊維1.Text = "123.123"
        Me.gclB3繊維1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3繊維1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3塩分
        '
        Me.gclB3塩分.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3塩分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3塩分.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3塩分.Location = New System.Drawing.Point(791, 21)
        Me.gclB3塩分.Name = "gclB3塩分"
        Me.gclB3塩分.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3塩分.Size = New System.Drawing.Size(59, 18)
        Me.gclB3塩分.TabIndex = 28
        Me.gclB3塩分.Text = "123.123"
        Me.gclB3塩分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3塩分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3ビタミンC
        '
        Me.gclB3ビタミンC.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3ビタミンC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3ビタミンC.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3ビタミンC.Location = New System.Drawing.Point(734, 21)
        Me.gclB3ビタミンC.Name = "gclB3ビタミンC"
        Me.gclB3ビタミンC.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3ビタミンC.Size = New System.Drawing.Size(58, 18)
        Me.gclB3ビタミンC.TabIndex = 27
        Me.gclB3ビタミンC.Text = "123.123"
        Me.gclB3ビタミンC.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3ビタミンC.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3ビタミンB2
        '
        Me.gclB3ビタミンB2.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3ビタミンB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3ビタミンB2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3ビタミンB2.Location = New System.Drawing.Point(677, 21)
        Me.gclB3ビタミンB2.Name = "gclB3ビタミンB2"
        Me.gclB3ビタミンB2.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3ビタミンB2.Size = New System.Drawing.Size(58, 18)
        Me.gclB3ビタミンB2.TabIndex = 26
        Me.gclB3ビタミンB2.Text = "123.123"
        Me.gclB3ビタミンB2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3ビタミンB2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3ビタミンB1
        '
        Me.gclB3ビタミンB1.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3ビタミンB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3ビタミンB1.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3ビタミンB1.Location = New System.Drawing.Point(620, 21)
        Me.gclB3ビタミンB1.Name = "gclB3ビタミンB1"
        Me.gclB3ビタミンB1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3ビタミンB1.Size = New System.Drawing.Size(58, 18)
        Me.gclB3ビタミンB1.TabIndex = 25
        Me.gclB3ビタミンB1.Text = "123.123"
        Me.gclB3ビタミンB1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3ビタミンB1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3レチノール当量
        '
        Me.gclB3レチノール当量.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3レチノール当量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3レチノール当量.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3レチノール当量.Location = New System.Drawing.Point(551, 21)
        Me.gclB3レチノール当量.Name = "gclB3レチノール当量"
        Me.gclB3レチノール当量.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3レチノール当量.Size = New System.Drawing.Size(70, 18)
        Me.gclB3レチノール当量.TabIndex = 24
        Me.gclB3レチノール当量.Text = "123.123"
        Me.gclB3レチノール当量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3レチノール当量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3亜鉛
        '
        Me.gclB3亜鉛.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3亜鉛.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3亜鉛.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3亜鉛.Location = New System.Drawing.Point(494, 21)
        Me.gclB3亜鉛.Name = "gclB3亜鉛"
        Me.gclB3亜鉛.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3亜鉛.Size = New System.Drawing.Size(58, 18)
        Me.gclB3亜鉛.TabIndex = 23
        Me.gclB3亜鉛.Text = "123.123"
        Me.gclB3亜鉛.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3亜鉛.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3鉄
        '
        Me.gclB3鉄.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3鉄.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3鉄.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3鉄.Location = New System.Drawing.Point(437, 21)
        Me.gclB3鉄.Name = "gclB3鉄"
        Me.gclB3鉄.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3鉄.Size = New System.Drawing.Size(58, 18)
        Me.gclB3鉄.TabIndex = 22
        Me.gclB3鉄.Text = "123.123"
        Me.gclB3鉄.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3鉄.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3マグネシウム
        '
        Me.gclB3マグネシウム.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3マグネシウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3マグネシウム.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3マグネシウム.Location = New System.Drawing.Point(379, 21)
        Me.gclB3マグネシウム.Name = "gclB3マグネシウム"
        Me.gclB3マグネシウム.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3マグネシウム.Size = New System.Drawing.Size(59, 18)
        Me.gclB3マグネシウム.TabIndex = 21
        Me.gclB3マグネシウム.Text = "123.123"
        Me.gclB3マグネシウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3マグネシウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3カルシウム
        '
        Me.gclB3カルシウム.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3カルシウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3カルシウム.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3カルシウム.Location = New System.Drawing.Point(321, 21)
        Me.gclB3カルシウム.Name = "gclB3カルシウム"
        Me.gclB3カルシウム.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3カルシウム.Size = New System.Drawing.Size(59, 18)
        Me.gclB3カルシウム.TabIndex = 20
        Me.gclB3カルシウム.Text = "123.123"
        Me.gclB3カルシウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3カルシウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3脂質
        '
        Me.gclB3脂質.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3脂質.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3脂質.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3脂質.Location = New System.Drawing.Point(264, 21)
        Me.gclB3脂質.Name = "gclB3脂質"
        Me.gclB3脂質.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3脂質.Size = New System.Drawing.Size(58, 18)
        Me.gclB3脂質.TabIndex = 19
        Me.gclB3脂質.Text = "123.123"
        Me.gclB3脂質.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3脂質.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3蛋白2
        '
        Me.gclB3蛋白2.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3蛋白2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3蛋白2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3蛋白2.Location = New System.Drawing.Point(189, 21)
        Me.gclB3蛋白2.Name = "gclB3蛋白2"
        Me.gclB3蛋白2.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3蛋白2.Size = New System.Drawing.Size(76, 18)
        Me.gclB3蛋白2.TabIndex = 18
        Me.gclB3蛋白2.Text = "123.123"
        Me.gclB3蛋白2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3蛋白2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3蛋白1
        '
        Me.gclB3蛋白1.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3蛋白1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3蛋白1.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3蛋白1.Location = New System.Drawing.Point(114, 21)
        Me.gclB3蛋白1.Name = "gclB3蛋白1"
        Me.gclB3蛋白1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3蛋白1.Size = New System.Drawing.Size(76, 18)
        Me.gclB3蛋白1.TabIndex = 17
        Me.gclB3蛋白1.Text = "123.123"
        Me.gclB3蛋白1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3蛋白1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gclB3エネルギー
        '
        Me.gclB3エネルギー.BackColor = System.Drawing.SystemColors.Window
        Me.gclB3エネルギー.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclB3エネルギー.DisabledForeColor = System.Drawing.Color.Black
        Me.gclB3エネルギー.Location = New System.Drawing.Point(56, 21)
        Me.gclB3エネルギー.Name = "gclB3エネルギー"
        Me.gclB3エネルギー.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gclB3エネルギー.Size = New System.Drawing.Size(59, 18)
        Me.gclB3エネルギー.TabIndex = 16
        Me.gclB3エネルギー.Text = "123.123"
        Me.gclB3エネルギー.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gclB3エネルギー.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcbB3繊維2
        '
        Me.gcbB3繊維2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3繊維2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3繊維2.Location = New System.Drawing.Point(924, 0)
        Me.gcbB3繊維2.Name = "gcbB3繊維2"
        Me.gcbB3繊維2.PreventMultipleClick = True
        Me.gcbB3繊維2.Size = New System.Drawing.Size(76, 22)
        Me.gcbB3繊維2.TabIndex = 15
        Me.gcbB3繊維2.Text = "繊維(不溶性)"
        Me.gcbB3繊維2.UseVisualStyleBackColor = False
        '
        'gcbB3繊維1
        '
        Me.gcbB3繊維1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3繊維1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3繊維1.Location = New System.Drawing.Point(849, 0)
        Me.gcbB3繊維1.Name = "gcbB3繊維1"
        Me.gcbB3繊維1.PreventMultipleClick = True
        Me.gcbB3繊維1.Size = New System.Drawing.Size(76, 22)
        Me.gcbB3繊維1.TabIndex = 14
        Me.gcbB3繊維1.Text = "繊維(水溶性)"
        Me.gcbB3繊維1.UseVisualStyleBackColor = False
        '
        'gcbB3塩分
        '
        Me.gcbB3塩分.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3塩分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3塩分.Location = New System.Drawing.Point(791, 0)
        Me.gcbB3塩分.Name = "gcbB3塩分"
        Me.gcbB3塩分.PreventMultipleClick = True
        Me.gcbB3塩分.Size = New System.Drawing.Size(59, 22)
        Me.gcbB3塩分.TabIndex = 13
        Me.gcbB3塩分.Text = "塩分"
        Me.gcbB3塩分.UseVisualStyleBackColor = False
        '
        'gcbB3ビタミンC
        '
        Me.gcbB3ビタミンC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3ビタミンC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3ビタミンC.Location = New System.Drawing.Point(734, 0)
        Me.gcbB3ビタミンC.Name = "gcbB3ビタミンC"
        Me.gcbB3ビタミンC.PreventMultipleClick = True
        Me.gcbB3ビタミンC.Size = New System.Drawing.Size(58, 22)
        Me.gcbB3ビタミンC.TabIndex = 12
        Me.gcbB3ビタミンC.Text = "C"
        Me.gcbB3ビタミンC.UseVisualStyleBackColor = False
        '
        'gcbB3ビタミンB2
        '
        Me.gcbB3ビタミンB2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3ビタミンB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3ビタミンB2.Location = New System.Drawing.Point(677, 0)
        Me.gcbB3ビタミンB2.Name = "gcbB3ビタミンB2"
        Me.gcbB3ビタミンB2.PreventMultipleClick = True
        Me.gcbB3ビタミンB2.Size = New System.Drawing.Size(58, 22)
        Me.gcbB3ビタミンB2.TabIndex = 11
        Me.gcbB3ビタミンB2.Text = "B２"
        Me.gcbB3ビタミンB2.UseVisualStyleBackColor = False
        '
        'gcbB3ビタミンB1
        '
        Me.gcbB3ビタミンB1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3ビタミンB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3ビタミンB1.Location = New System.Drawing.Point(620, 0)
        Me.gcbB3ビタミンB1.Name = "gcbB3ビタミンB1"
        Me.gcbB3ビタミンB1.PreventMultipleClick = True
        Me.gcbB3ビタミンB1.Size = New System.Drawing.Size(58, 22)
        Me.gcbB3ビタミンB1.TabIndex = 10
        Me.gcbB3ビタミンB1.Text = "B１"
        Me.gcbB3ビタミンB1.UseVisualStyleBackColor = False
        '
        'gcbB3レチノール当量
        '
        Me.gcbB3レチノール当量.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3レチノール当量.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3レチノール当量.Location = New System.Drawing.Point(551, 0)
        Me.gcbB3レチノール当量.Name = "gcbB3レチノール当量"
        Me.gcbB3レチノール当量.PreventMultipleClick = True
        Me.gcbB3レチノール当量.Size = New System.Drawing.Size(70, 22)
        Me.gcbB3レチノール当量.TabIndex = 9
        Me.gcbB3レチノール当量.Text = "ﾚﾁﾉｰﾙ当量"
        Me.gcbB3レチノール当量.UseVisualStyleBackColor = False
        '
        'gcbB3亜鉛
        '
        Me.gcbB3亜鉛.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3亜鉛.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3亜鉛.Location = New System.Drawing.Point(494, 0)
        Me.gcbB3亜鉛.Name = "gcbB3亜鉛"
        Me.gcbB3亜鉛.PreventMultipleClick = True
        Me.gcbB3亜鉛.Size = New System.Drawing.Size(58, 22)
        Me.gcbB3亜鉛.TabIndex = 8
        Me.gcbB3亜鉛.Text = "亜鉛"
        Me.gcbB3亜鉛.UseVisualStyleBackColor = False
        '
        'gcbB3鉄
        '
        Me.gcbB3鉄.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3鉄.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3鉄.Location = New System.Drawing.Point(437, 0)
        Me.gcbB3鉄.Name = "gcbB3鉄"
        Me.gcbB3鉄.PreventMultipleClick = True
        Me.gcbB3鉄.Size = New System.Drawing.Size(58, 22)
        Me.gcbB3鉄.TabIndex = 7
        Me.gcbB3鉄.Text = "鉄"
        Me.gcbB3鉄.UseVisualStyleBackColor = False
        '
        'gcbB3マグネシウム
        '
        Me.gcbB3マグネシウム.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3マグネシウム.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3マグネシウム.Location = New System.Drawing.Point(379, 0)
        Me.gcbB3マグネシウム.Name = "gcbB3マグネシウム"
        Me.gcbB3マグネシウム.PreventMultipleClick = True
        Me.gcbB3マグネシウム.Size = New System.Drawing.Size(59, 22)
        Me.gcbB3マグネシウム.TabIndex = 6
        Me.gcbB3マグネシウム.Text = "ﾏｸﾞﾈｼｳﾑ"
        Me.gcbB3マグネシウム.UseVisualStyleBackColor = False
        '
        'gcbB3カルシウム
        '
        Me.gcbB3カルシウム.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3カルシウム.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3カルシウム.Location = New System.Drawing.Point(321, 0)
        Me.gcbB3カルシウム.Name = "gcbB3カルシウム"
        Me.gcbB3カルシウム.PreventMultipleClick = True
        Me.gcbB3カルシウム.Size = New System.Drawing.Size(59, 22)
        Me.gcbB3カルシウム.TabIndex = 5
        Me.gcbB3カルシウム.Text = "ｶﾙｼｳﾑ"
        Me.gcbB3カルシウム.UseVisualStyleBackColor = False
        '
        'gcbB3脂質
        '
        Me.gcbB3脂質.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3脂質.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3脂質.Location = New System.Drawing.Point(264, 0)
        Me.gcbB3脂質.Name = "gcbB3脂質"
        Me.gcbB3脂質.PreventMultipleClick = True
        Me.gcbB3脂質.Size = New System.Drawing.Size(58, 22)
        Me.gcbB3脂質.TabIndex = 4
        Me.gcbB3脂質.Text = "脂質"
        Me.gcbB3脂質.UseVisualStyleBackColor = False
        '
        'gcbB3蛋白2
        '
        Me.gcbB3蛋白2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3蛋白2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3蛋白2.Location = New System.Drawing.Point(189, 0)
        Me.gcbB3蛋白2.Name = "gcbB3蛋白2"
        Me.gcbB3蛋白2.PreventMultipleClick = True
        Me.gcbB3蛋白2.Size = New System.Drawing.Size(76, 22)
        Me.gcbB3蛋白2.TabIndex = 3
        Me.gcbB3蛋白2.Text = "蛋白(植物性)"
        Me.gcbB3蛋白2.UseVisualStyleBackColor = False
        '
        'gcbB3蛋白1
        '
        Me.gcbB3蛋白1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3蛋白1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3蛋白1.Location = New System.Drawing.Point(114, 0)
        Me.gcbB3蛋白1.Name = "gcbB3蛋白1"
        Me.gcbB3蛋白1.PreventMultipleClick = True
        Me.gcbB3蛋白1.Size = New System.Drawing.Size(76, 22)
        Me.gcbB3蛋白1.TabIndex = 2
        Me.gcbB3蛋白1.Text = "蛋白(動物性)"
        Me.gcbB3蛋白1.UseVisualStyleBackColor = False
        '
        'gcbB3エネルギー
        '
        Me.gcbB3エネルギー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbB3エネルギー.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbB3エネルギー.Location = New System.Drawing.Point(55, 0)
        Me.gcbB3エネルギー.Name = "gcbB3エネルギー"
        Me.gcbB3エネルギー.PreventMultipleClick = True
        Me.gcbB3エネルギー.Size = New System.Drawing.Size(60, 22)
        Me.gcbB3エネルギー.TabIndex = 1
        Me.gcbB3エネルギー.Text = "ｴﾈﾙｷﾞｰ"
        Me.gcbB3エネルギー.UseVisualStyleBackColor = False
        '
        'cntBody4
        '
        Me.cntBody4.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody4.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntBody4.Controls.Add(Me.gcrB4炭水化物エネルギー比)
        Me.cntBody4.Controls.Add(Me.gccB4その他)
        Me.cntBody4.Controls.Add(Me.gcrB4その他)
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
        Me.cntBody4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cntBody4.Location = New System.Drawing.Point(62, 611)
        Me.cntBody4.Name = "cntBody4"
        Me.cntBody4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody4.Size = New System.Drawing.Size(468, 54)
        Me.cntBody4.TabIndex = 10
        '
        'gcrB4炭水化物エネルギー比
        '
        Me.gcrB4炭水化物エネルギー比.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4炭水化物エネルギー比.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4炭水化物エネルギー比.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4炭水化物エネルギー比.Location = New System.Drawing.Point(58, 34)
        Me.gcrB4炭水化物エネルギー比.Name = "gcrB4炭水化物エネルギー比"
        Me.gcrB4炭水化物エネルギー比.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4炭水化物エネルギー比.Size = New System.Drawing.Size(59, 18)
        Me.gcrB4炭水化物エネルギー比.TabIndex = 32
        Me.gcrB4炭水化物エネルギー比.Text = "123.123"
        Me.gcrB4炭水化物エネルギー比.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4炭水化物エネルギー比.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4その他
        '
        Me.gccB4その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4その他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4その他.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4その他.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccB4その他.ForeColor = System.Drawing.Color.White
        Me.gccB4その他.Location = New System.Drawing.Point(409, 0)
        Me.gccB4その他.Name = "gccB4その他"
        Me.gccB4その他.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4その他.Size = New System.Drawing.Size(57, 18)
        Me.gccB4その他.TabIndex = 31
        Me.gccB4その他.Text = "その他"
        Me.gccB4その他.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4その他.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4その他
        '
        Me.gcrB4その他.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4その他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4その他.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4その他.Location = New System.Drawing.Point(409, 17)
        Me.gcrB4その他.Name = "gcrB4その他"
        Me.gcrB4その他.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4その他.Size = New System.Drawing.Size(57, 18)
        Me.gcrB4その他.TabIndex = 30
        Me.gcrB4その他.Text = "123.123"
        Me.gcrB4その他.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4その他.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4βカロテン当量
        '
        Me.gccB4βカロテン当量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4βカロテン当量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4βカロテン当量.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4βカロテン当量.ForeColor = System.Drawing.Color.White
        Me.gccB4βカロテン当量.Location = New System.Drawing.Point(344, 0)
        Me.gccB4βカロテン当量.Name = "gccB4βカロテン当量"
        Me.gccB4βカロテン当量.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4βカロテン当量.Size = New System.Drawing.Size(66, 18)
        Me.gccB4βカロテン当量.TabIndex = 29
        Me.gccB4βカロテン当量.Text = "βｶﾛﾃﾝ当量"
        Me.gccB4βカロテン当量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4βカロテン当量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4レチノール
        '
        Me.gccB4レチノール.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4レチノール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4レチノール.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4レチノール.ForeColor = System.Drawing.Color.White
        Me.gccB4レチノール.Location = New System.Drawing.Point(287, 0)
        Me.gccB4レチノール.Name = "gccB4レチノール"
        Me.gccB4レチノール.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4レチノール.Size = New System.Drawing.Size(58, 18)
        Me.gccB4レチノール.TabIndex = 28
        Me.gccB4レチノール.Text = "ﾚﾁﾉｰﾙ"
        Me.gccB4レチノール.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4レチノール.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4リン
        '
        Me.gccB4リン.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4リン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4リン.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4リン.ForeColor = System.Drawing.Color.White
        Me.gccB4リン.Location = New System.Drawing.Point(230, 0)
        Me.gccB4リン.Name = "gccB4リン"
        Me.gccB4リン.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4リン.Size = New System.Drawing.Size(58, 18)
        Me.gccB4リン.TabIndex = 27
        Me.gccB4リン.Text = "リン"
        Me.gccB4リン.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4リン.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4ナトリウム
        '
        Me.gccB4ナトリウム.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4ナトリウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4ナトリウム.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4ナトリウム.ForeColor = System.Drawing.Color.White
        Me.gccB4ナトリウム.Location = New System.Drawing.Point(173, 0)
        Me.gccB4ナトリウム.Name = "gccB4ナトリウム"
        Me.gccB4ナトリウム.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4ナトリウム.Size = New System.Drawing.Size(58, 18)
        Me.gccB4ナトリウム.TabIndex = 26
        Me.gccB4ナトリウム.Text = "ﾅﾄﾘｳﾑ"
        Me.gccB4ナトリウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4ナトリウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4灰分
        '
        Me.gccB4灰分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4灰分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4灰分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4灰分.ForeColor = System.Drawing.Color.White
        Me.gccB4灰分.Location = New System.Drawing.Point(116, 0)
        Me.gccB4灰分.Name = "gccB4灰分"
        Me.gccB4灰分.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4灰分.Size = New System.Drawing.Size(58, 18)
        Me.gccB4灰分.TabIndex = 25
        Me.gccB4灰分.Text = "灰分"
        Me.gccB4灰分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4灰分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB4炭水化物
        '
        Me.gccB4炭水化物.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB4炭水化物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB4炭水化物.DisabledForeColor = System.Drawing.Color.White
        Me.gccB4炭水化物.ForeColor = System.Drawing.Color.White
        Me.gccB4炭水化物.Location = New System.Drawing.Point(58, 0)
        Me.gccB4炭水化物.Name = "gccB4炭水化物"
        Me.gccB4炭水化物.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4炭水化物.Size = New System.Drawing.Size(59, 18)
        Me.gccB4炭水化物.TabIndex = 24
        Me.gccB4炭水化物.Text = "炭水化物"
        Me.gccB4炭水化物.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4炭水化物.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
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
        Me.gccB4水分.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gccB4水分.Size = New System.Drawing.Size(59, 18)
        Me.gccB4水分.TabIndex = 23
        Me.gccB4水分.Text = "水分"
        Me.gccB4水分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB4水分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4βカロテン当量
        '
        Me.gcrB4βカロテン当量.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4βカロテン当量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4βカロテン当量.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4βカロテン当量.Location = New System.Drawing.Point(344, 17)
        Me.gcrB4βカロテン当量.Name = "gcrB4βカロテン当量"
        Me.gcrB4βカロテン当量.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4βカロテン当量.Size = New System.Drawing.Size(66, 18)
        Me.gcrB4βカロテン当量.TabIndex = 22
        Me.gcrB4βカロテン当量.Text = "123.123"
        Me.gcrB4βカロテン当量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4βカロテン当量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4レチノール
        '
        Me.gcrB4レチノール.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4レチノール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4レチノール.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4レチノール.Location = New System.Drawing.Point(287, 17)
        Me.gcrB4レチノール.Name = "gcrB4レチノール"
        Me.gcrB4レチノール.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4レチノール.Size = New System.Drawing.Size(58, 18)
        Me.gcrB4レチノール.TabIndex = 21
        Me.gcrB4レチノール.Text = "123.123"
        Me.gcrB4レチノール.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4レチノール.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4リン
        '
        Me.gcrB4リン.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4リン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4リン.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4リン.Location = New System.Drawing.Point(230, 17)
        Me.gcrB4リン.Name = "gcrB4リン"
        Me.gcrB4リン.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4リン.Size = New System.Drawing.Size(58, 18)
        Me.gcrB4リン.TabIndex = 20
        Me.gcrB4リン.Text = "123.123"
        Me.gcrB4リン.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4リン.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4ナトリウム
        '
        Me.gcrB4ナトリウム.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4ナトリウム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4ナトリウム.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4ナトリウム.Location = New System.Drawing.Point(173, 17)
        Me.gcrB4ナトリウム.Name = "gcrB4ナトリウム"
        Me.gcrB4ナトリウム.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4ナトリウム.Size = New System.Drawing.Size(58, 18)
        Me.gcrB4ナトリウム.TabIndex = 19
        Me.gcrB4ナトリウム.Text = "123.123"
        Me.gcrB4ナトリウム.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4ナトリウム.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4灰分
        '
        Me.gcrB4灰分.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4灰分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4灰分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4灰分.Location = New System.Drawing.Point(116, 17)
        Me.gcrB4灰分.Name = "gcrB4灰分"
        Me.gcrB4灰分.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4灰分.Size = New System.Drawing.Size(58, 18)
        Me.gcrB4灰分.TabIndex = 18
        Me.gcrB4灰分.Text = "123.123"
        Me.gcrB4灰分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4灰分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4炭水化物
        '
        Me.gcrB4炭水化物.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4炭水化物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4炭水化物.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4炭水化物.Location = New System.Drawing.Point(58, 17)
        Me.gcrB4炭水化物.Name = "gcrB4炭水化物"
        Me.gcrB4炭水化物.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4炭水化物.Size = New System.Drawing.Size(59, 18)
        Me.gcrB4炭水化物.TabIndex = 17
        Me.gcrB4炭水化物.Text = "123.123"
        Me.gcrB4炭水化物.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4炭水化物.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB4水分
        '
        Me.gcrB4水分.BackColor = System.Drawing.SystemColors.Window
        Me.gcrB4水分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB4水分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB4水分.Location = New System.Drawing.Point(0, 17)
        Me.gcrB4水分.Name = "gcrB4水分"
        Me.gcrB4水分.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.gcrB4水分.Size = New System.Drawing.Size(59, 18)
        Me.gcrB4水分.TabIndex = 16
        Me.gcrB4水分.Text = "123.123"
        Me.gcrB4水分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB4水分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb栄養価対象
        '
        Me.gcb栄養価対象.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb栄養価対象.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb栄養価対象.Location = New System.Drawing.Point(6, 496)
        Me.gcb栄養価対象.Name = "gcb栄養価対象"
        Me.gcb栄養価対象.PreventMultipleClick = True
        Me.gcb栄養価対象.Size = New System.Drawing.Size(105, 22)
        Me.gcb栄養価対象.TabIndex = 12
        Me.gcb栄養価対象.TabStop = False
        Me.gcb栄養価対象.Text = "栄養価対象(F12)"
        Me.gcb栄養価対象.UseVisualStyleBackColor = False
        '
        'gcf対象名_S3
        '
        Me.gcf対象名_S3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf対象名_S3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf対象名_S3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象名_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf対象名_S3.Location = New System.Drawing.Point(111, 497)
        Me.gcf対象名_S3.Name = "gcf対象名_S3"
        Me.gcf対象名_S3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf対象名_S3.Size = New System.Drawing.Size(69, 20)
        Me.gcf対象名_S3.TabIndex = 13
        Me.gcf対象名_S3.Text = "【------】"
        Me.gcf対象名_S3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf対象名_S3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntBody2
        '
        Me.cntBody2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.cntBody2.Controls.Add(Me.gcfB1献立分類名)
        Me.cntBody2.Controls.Add(Me.gccB1献立分類)
        Me.cntBody2.Controls.Add(Me.gcnB1献立分類コード)
        Me.cntBody2.Controls.Add(Me.cmb主食区分)
        Me.cntBody2.Controls.Add(Me.gcc主食区分)
        Me.cntBody2.Location = New System.Drawing.Point(6, 70)
        Me.cntBody2.Name = "cntBody2"
        Me.cntBody2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody2.Size = New System.Drawing.Size(381, 20)
        Me.cntBody2.TabIndex = 5
        '
        'gcfB1献立分類名
        '
        Me.gcfB1献立分類名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfB1献立分類名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfB1献立分類名.Location = New System.Drawing.Point(289, 1)
        Me.gcfB1献立分類名.Name = "gcfB1献立分類名"
        Me.gcfB1献立分類名.Size = New System.Drawing.Size(81, 20)
        Me.gcfB1献立分類名.TabIndex = 13
        Me.gcfB1献立分類名.Text = "----*----1----*----2----*----3"
        Me.gcfB1献立分類名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB1献立分類
        '
        Me.gccB1献立分類.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB1献立分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB1献立分類.DisabledForeColor = System.Drawing.Color.White
        Me.gccB1献立分類.ForeColor = System.Drawing.Color.White
        Me.gccB1献立分類.Location = New System.Drawing.Point(187, 0)
        Me.gccB1献立分類.Name = "gccB1献立分類"
        Me.gccB1献立分類.Size = New System.Drawing.Size(73, 20)
        Me.gccB1献立分類.TabIndex = 11
        Me.gccB1献立分類.Text = "献立分類"
        Me.gccB1献立分類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB1献立分類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnB1献立分類コード
        '
        Me.gcnB1献立分類コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AcceptOnRichEdit
        Me.gcnB1献立分類コード.BackColor = System.Drawing.Color.White
        Me.gcnB1献立分類コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB1献立分類コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnB1献立分類コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB1献立分類コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB1献立分類コード.DropDown.AllowDrop = False
        Me.gcnB1献立分類コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB1献立分類コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB1献立分類コード.Fields.IntegerPart.MaxDigits = 3
        Me.gcnB1献立分類コード.Fields.IntegerPart.MinDigits = 3
        Me.gcnB1献立分類コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB1献立分類コード.ForeColor = System.Drawing.Color.Black
        Me.gcnB1献立分類コード.HighlightText = True
        Me.gcnB1献立分類コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB1献立分類コード.Location = New System.Drawing.Point(259, 0)
        Me.gcnB1献立分類コード.Name = "gcnB1献立分類コード"
        Me.gcnB1献立分類コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnB1献立分類コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB1献立分類コード.Size = New System.Drawing.Size(30, 20)
        Me.gcnB1献立分類コード.Spin.AllowSpin = False
        Me.gcnB1献立分類コード.TabIndex = 12
        Me.gcnB1献立分類コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc主食区分
        '
        Me.gcc主食区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc主食区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc主食区分.DisabledForeColor = System.Drawing.Color.White
        Me.gcc主食区分.ForeColor = System.Drawing.Color.White
        Me.gcc主食区分.Location = New System.Drawing.Point(0, 0)
        Me.gcc主食区分.Name = "gcc主食区分"
        Me.gcc主食区分.Size = New System.Drawing.Size(84, 20)
        Me.gcc主食区分.TabIndex = 9
        Me.gcc主食区分.Text = "主食区分"
        Me.gcc主食区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc主食区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcContainer1
        '
        Me.GcContainer1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.GcContainer1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Left, GrapeCity.Win.Common.TextWrapMode.Word)
        Me.GcContainer1.Controls.Add(Me.gcb料理検索食品指定_S3)
        Me.GcContainer1.Controls.Add(Me.pic色ガイド)
        Me.GcContainer1.Controls.Add(Me.gcb料理登録_S3)
        Me.GcContainer1.Controls.Add(Me.gcb注意点_S3)
        Me.GcContainer1.Controls.Add(Me.gcb漢字名ひらがな名_S2)
        Me.GcContainer1.Location = New System.Drawing.Point(534, 594)
        Me.GcContainer1.Name = "GcContainer1"
        Me.GcContainer1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.GcContainer1.Size = New System.Drawing.Size(474, 54)
        Me.GcContainer1.TabIndex = 14
        '
        'gcb料理検索食品指定_S3
        '
        Me.gcb料理検索食品指定_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb料理検索食品指定_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb料理検索食品指定_S3.Location = New System.Drawing.Point(15, 29)
        Me.gcb料理検索食品指定_S3.Name = "gcb料理検索食品指定_S3"
        Me.gcb料理検索食品指定_S3.PreventMultipleClick = True
        Me.gcb料理検索食品指定_S3.Size = New System.Drawing.Size(162, 25)
        Me.gcb料理検索食品指定_S3.TabIndex = 20
        Me.gcb料理検索食品指定_S3.TabStop = False
        Me.gcb料理検索食品指定_S3.Text = "料理検索(食品指定)"
        Me.gcb料理検索食品指定_S3.UseVisualStyleBackColor = False
        '
        'pic色ガイド
        '
        Me.pic色ガイド.Location = New System.Drawing.Point(30, 0)
        Me.pic色ガイド.Name = "pic色ガイド"
        Me.pic色ガイド.Size = New System.Drawing.Size(291, 27)
        Me.pic色ガイド.TabIndex = 10
        Me.pic色ガイド.TabStop = False
        '
        'gcb料理登録_S3
        '
        Me.gcb料理登録_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb料理登録_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb料理登録_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb料理登録_S3.Location = New System.Drawing.Point(357, 4)
        Me.gcb料理登録_S3.Name = "gcb料理登録_S3"
        Me.gcb料理登録_S3.PreventMultipleClick = True
        Me.gcb料理登録_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb料理登録_S3.TabIndex = 8
        Me.gcb料理登録_S3.TabStop = False
        Me.gcb料理登録_S3.Text = "料理登録"
        Me.gcb料理登録_S3.UseVisualStyleBackColor = False
        '
        'gcb注意点_S3
        '
        Me.gcb注意点_S3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb注意点_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb注意点_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb注意点_S3.Location = New System.Drawing.Point(357, 29)
        Me.gcb注意点_S3.Name = "gcb注意点_S3"
        Me.gcb注意点_S3.PreventMultipleClick = True
        Me.gcb注意点_S3.Size = New System.Drawing.Size(114, 25)
        Me.gcb注意点_S3.TabIndex = 9
        Me.gcb注意点_S3.TabStop = False
        Me.gcb注意点_S3.Text = "注意点"
        Me.gcb注意点_S3.UseVisualStyleBackColor = False
        '
        'gcb漢字名ひらがな名_S2
        '
        Me.gcb漢字名ひらがな名_S2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb漢字名ひらがな名_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb漢字名ひらがな名_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb漢字名ひらがな名_S2.Location = New System.Drawing.Point(177, 29)
        Me.gcb漢字名ひらがな名_S2.Name = "gcb漢字名ひらがな名_S2"
        Me.gcb漢字名ひらがな名_S2.PreventMultipleClick = True
        Me.gcb漢字名ひらがな名_S2.Size = New System.Drawing.Size(180, 25)
        Me.gcb漢字名ひらがな名_S2.TabIndex = 7
        Me.gcb漢字名ひらがな名_S2.TabStop = False
        Me.gcb漢字名ひらがな名_S2.Text = "漢字名⇔ひらがな名"
        Me.gcb漢字名ひらがな名_S2.UseVisualStyleBackColor = False
        '
        'gcfパーセント
        '
        Me.gcfパーセント.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパーセント.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパーセント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパーセント.Location = New System.Drawing.Point(300, 498)
        Me.gcfパーセント.Name = "gcfパーセント"
        Me.gcfパーセント.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパーセント.Size = New System.Drawing.Size(24, 20)
        Me.gcfパーセント.TabIndex = 17
        Me.gcfパーセント.Text = "％"
        Me.gcfパーセント.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc料理掛率
        '
        Me.gcc料理掛率.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc料理掛率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc料理掛率.DisabledForeColor = System.Drawing.Color.White
        Me.gcc料理掛率.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcc料理掛率.ForeColor = System.Drawing.Color.White
        Me.gcc料理掛率.Location = New System.Drawing.Point(183, 497)
        Me.gcc料理掛率.Name = "gcc料理掛率"
        Me.gcc料理掛率.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcc料理掛率.Size = New System.Drawing.Size(67, 20)
        Me.gcc料理掛率.TabIndex = 15
        Me.gcc料理掛率.Text = "料理掛率"
        Me.gcc料理掛率.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc料理掛率.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnB料理掛率
        '
        Me.gcnB料理掛率.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AcceptOnRichEdit
        Me.gcnB料理掛率.BackColor = System.Drawing.Color.White
        Me.gcnB料理掛率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB料理掛率.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB料理掛率.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB料理掛率.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB料理掛率.DropDown.AllowDrop = False
        Me.gcnB料理掛率.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB料理掛率.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB料理掛率.Fields.IntegerPart.MaxDigits = 3
        Me.gcnB料理掛率.Fields.IntegerPart.MinDigits = 1
        Me.gcnB料理掛率.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB料理掛率.ForeColor = System.Drawing.Color.Black
        Me.gcnB料理掛率.HighlightText = True
        Me.gcnB料理掛率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB料理掛率.Location = New System.Drawing.Point(249, 497)
        Me.gcnB料理掛率.Name = "gcnB料理掛率"
        Me.gcnB料理掛率.NegativeColor = System.Drawing.Color.Black
        Me.gcnB料理掛率.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB料理掛率.Size = New System.Drawing.Size(51, 20)
        Me.gcnB料理掛率.Spin.AllowSpin = False
        Me.gcnB料理掛率.TabIndex = 16
        Me.gcnB料理掛率.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcb分析_S3
        '
        Me.gcb分析_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb分析_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb分析_S3.Location = New System.Drawing.Point(240, 648)
        Me.gcb分析_S3.Name = "gcb分析_S3"
        Me.gcb分析_S3.PreventMultipleClick = True
        Me.gcb分析_S3.Size = New System.Drawing.Size(105, 25)
        Me.gcb分析_S3.TabIndex = 18
        Me.gcb分析_S3.TabStop = False
        Me.gcb分析_S3.Text = "分析"
        Me.gcb分析_S3.UseVisualStyleBackColor = False
        '
        'gcb画面印刷
        '
        Me.gcb画面印刷.AutoSize = True
        Me.gcb画面印刷.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gcb画面印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb画面印刷.Location = New System.Drawing.Point(960, 3)
        Me.gcb画面印刷.Name = "gcb画面印刷"
        Me.gcb画面印刷.Size = New System.Drawing.Size(45, 39)
        Me.gcb画面印刷.TabIndex = 19
        Me.gcb画面印刷.TabStop = False
        '
        'GcIme1
        '
        '
        'SKYD020_MainF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.Controls.Add(Me.gcb画面印刷)
        Me.Controls.Add(Me.gcb分析_S3)
        Me.Controls.Add(Me.gcfパーセント)
        Me.Controls.Add(Me.gcc料理掛率)
        Me.Controls.Add(Me.gcnB料理掛率)
        Me.Controls.Add(Me.GcContainer1)
        Me.Controls.Add(Me.cntButtons3)
        Me.Controls.Add(Me.cntBody2)
        Me.Controls.Add(Me.gcf対象名_S3)
        Me.Controls.Add(Me.gcb栄養価対象)
        Me.Controls.Add(Me.cntBody4)
        Me.Controls.Add(Me.cntBody3)
        Me.Controls.Add(Me.cntButtons2)
        Me.Controls.Add(Me.gmrGrid2_合計)
        Me.Controls.Add(Me.gmrGrid0_掛率)
        Me.Controls.Add(Me.gclタイトル_S9)
        Me.Controls.Add(Me.gmrGrid1_料理食品一覧)
        Me.Controls.Add(Me.cntBody1)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD020_MainF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CstrPGNAME
        CType(Me.cmb主食区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB1献立名称1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB1献立名称2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnH献立コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gcnH参照コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid1_料理食品一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody1.ResumeLayout(False)
        Me.cntButtons3.ResumeLayout(False)
        CType(Me.gmrGrid0_掛率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid2_合計, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons2.ResumeLayout(False)
        Me.cntBody3.ResumeLayout(False)
        Me.cntBody4.ResumeLayout(False)
        Me.cntBody2.ResumeLayout(False)
        CType(Me.gcnB1献立分類コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcContainer1.ResumeLayout(False)
        CType(Me.pic色ガイド, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB料理掛率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class SKYS060_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField1 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField2 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField3 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField4 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField5 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField6 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcnB小麦粉重量1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB小麦粉重量2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB小麦粉重量3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB小麦粉重量4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB小麦粉重量5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB小麦粉重量6 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB食品規格1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB食品規格6 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB食品規格5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB食品規格4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB食品規格3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB個数1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB食品規格2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB個数2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB個数3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB個数4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB個数5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB個数6 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb画面印刷 = New ItsV8Tools.FormPrintButtom()
        Me.gcb登録 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.gcb一覧表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gccH食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrH食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gctH食品コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccH食品コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBかける = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB食品規格 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf供給形態 = New System.Windows.Forms.GroupBox()
        Me.gccB供給形態_学年別 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB供給形態_低高 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB供給形態_低中高 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gbf米パン区分 = New System.Windows.Forms.GroupBox()
        Me.gccB米パン区分_その他 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB米パン区分_小麦粉製品 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB米パン区分_パン = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB米パン区分_米飯 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccBかける1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBかける2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBかける3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBかける6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBかける5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBかける4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB個数 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB供給量1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBイコール6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB供給量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB小麦粉重量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB供給量5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB供給量4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB供給量3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB供給量2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB供給量6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB学年2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcfBリテラル2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfBリテラル1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gcnB小麦粉重量1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB小麦粉重量2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB小麦粉重量3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB小麦粉重量4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB小麦粉重量5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB小麦粉重量6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB食品規格1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB食品規格6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB食品規格5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB食品規格4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB食品規格3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB個数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB食品規格2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB個数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB個数3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB個数4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB個数5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB個数6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons1.SuspendLayout()
        Me.cntHead.SuspendLayout()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbf供給形態.SuspendLayout()
        Me.gbf米パン区分.SuspendLayout()
        Me.cntBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcnB小麦粉重量1
        '
        Me.gcnB小麦粉重量1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB小麦粉重量1.AlternateText.DisplayZero.Text = " "
        Me.gcnB小麦粉重量1.BackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB小麦粉重量1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB小麦粉重量1.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量1.DropDown.AllowDrop = False
        Me.gcnB小麦粉重量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB小麦粉重量1.Fields.DecimalPart.MinDigits = 2
        Me.gcnB小麦粉重量1.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcnB小麦粉重量1.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB小麦粉重量1.Fields.IntegerPart.MinDigits = 1
        Me.gcnB小麦粉重量1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB小麦粉重量1.ForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量1.HighlightText = True
        Me.gcnB小麦粉重量1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB小麦粉重量1.Location = New System.Drawing.Point(451, 185)
        Me.gcnB小麦粉重量1.Name = "gcnB小麦粉重量1"
        Me.gcnB小麦粉重量1.NegativeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB小麦粉重量1.Size = New System.Drawing.Size(123, 24)
        Me.gcnB小麦粉重量1.Spin.AllowSpin = False
        Me.gcnB小麦粉重量1.TabIndex = 13
        Me.gcnB小麦粉重量1.Value = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.gcnB小麦粉重量1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB小麦粉重量2
        '
        Me.gcnB小麦粉重量2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB小麦粉重量2.AlternateText.DisplayZero.Text = " "
        Me.gcnB小麦粉重量2.BackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB小麦粉重量2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB小麦粉重量2.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量2.DropDown.AllowDrop = False
        Me.gcnB小麦粉重量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB小麦粉重量2.Fields.DecimalPart.MinDigits = 2
        Me.gcnB小麦粉重量2.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcnB小麦粉重量2.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB小麦粉重量2.Fields.IntegerPart.MinDigits = 1
        Me.gcnB小麦粉重量2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB小麦粉重量2.ForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量2.HighlightText = True
        Me.gcnB小麦粉重量2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB小麦粉重量2.Location = New System.Drawing.Point(451, 208)
        Me.gcnB小麦粉重量2.Name = "gcnB小麦粉重量2"
        Me.gcnB小麦粉重量2.NegativeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB小麦粉重量2.Size = New System.Drawing.Size(123, 24)
        Me.gcnB小麦粉重量2.Spin.AllowSpin = False
        Me.gcnB小麦粉重量2.TabIndex = 24
        Me.gcnB小麦粉重量2.Value = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.gcnB小麦粉重量2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB小麦粉重量3
        '
        Me.gcnB小麦粉重量3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB小麦粉重量3.AlternateText.DisplayZero.Text = " "
        Me.gcnB小麦粉重量3.BackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB小麦粉重量3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB小麦粉重量3.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量3.DropDown.AllowDrop = False
        Me.gcnB小麦粉重量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB小麦粉重量3.Fields.DecimalPart.MinDigits = 2
        Me.gcnB小麦粉重量3.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcnB小麦粉重量3.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB小麦粉重量3.Fields.IntegerPart.MinDigits = 1
        Me.gcnB小麦粉重量3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB小麦粉重量3.ForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量3.HighlightText = True
        Me.gcnB小麦粉重量3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB小麦粉重量3.Location = New System.Drawing.Point(451, 231)
        Me.gcnB小麦粉重量3.Name = "gcnB小麦粉重量3"
        Me.gcnB小麦粉重量3.NegativeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB小麦粉重量3.Size = New System.Drawing.Size(123, 24)
        Me.gcnB小麦粉重量3.Spin.AllowSpin = False
        Me.gcnB小麦粉重量3.TabIndex = 34
        Me.gcnB小麦粉重量3.Value = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.gcnB小麦粉重量3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB小麦粉重量4
        '
        Me.gcnB小麦粉重量4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB小麦粉重量4.AlternateText.DisplayZero.Text = " "
        Me.gcnB小麦粉重量4.BackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB小麦粉重量4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB小麦粉重量4.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量4.DropDown.AllowDrop = False
        Me.gcnB小麦粉重量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB小麦粉重量4.Fields.DecimalPart.MinDigits = 2
        Me.gcnB小麦粉重量4.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcnB小麦粉重量4.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB小麦粉重量4.Fields.IntegerPart.MinDigits = 1
        Me.gcnB小麦粉重量4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB小麦粉重量4.ForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量4.HighlightText = True
        Me.gcnB小麦粉重量4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB小麦粉重量4.Location = New System.Drawing.Point(451, 254)
        Me.gcnB小麦粉重量4.Name = "gcnB小麦粉重量4"
        Me.gcnB小麦粉重量4.NegativeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB小麦粉重量4.Size = New System.Drawing.Size(123, 24)
        Me.gcnB小麦粉重量4.Spin.AllowSpin = False
        Me.gcnB小麦粉重量4.TabIndex = 44
        Me.gcnB小麦粉重量4.Value = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.gcnB小麦粉重量4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB小麦粉重量5
        '
        Me.gcnB小麦粉重量5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB小麦粉重量5.AlternateText.DisplayZero.Text = " "
        Me.gcnB小麦粉重量5.BackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB小麦粉重量5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB小麦粉重量5.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量5.DropDown.AllowDrop = False
        Me.gcnB小麦粉重量5.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB小麦粉重量5.Fields.DecimalPart.MinDigits = 2
        Me.gcnB小麦粉重量5.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcnB小麦粉重量5.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB小麦粉重量5.Fields.IntegerPart.MinDigits = 1
        Me.gcnB小麦粉重量5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB小麦粉重量5.ForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量5.HighlightText = True
        Me.gcnB小麦粉重量5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB小麦粉重量5.Location = New System.Drawing.Point(451, 277)
        Me.gcnB小麦粉重量5.Name = "gcnB小麦粉重量5"
        Me.gcnB小麦粉重量5.NegativeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB小麦粉重量5.Size = New System.Drawing.Size(123, 24)
        Me.gcnB小麦粉重量5.Spin.AllowSpin = False
        Me.gcnB小麦粉重量5.TabIndex = 54
        Me.gcnB小麦粉重量5.Value = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.gcnB小麦粉重量5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB小麦粉重量6
        '
        Me.gcnB小麦粉重量6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB小麦粉重量6.AlternateText.DisplayZero.Text = " "
        Me.gcnB小麦粉重量6.BackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB小麦粉重量6.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB小麦粉重量6.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB小麦粉重量6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量6.DropDown.AllowDrop = False
        Me.gcnB小麦粉重量6.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB小麦粉重量6.Fields.DecimalPart.MinDigits = 2
        Me.gcnB小麦粉重量6.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.gcnB小麦粉重量6.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB小麦粉重量6.Fields.IntegerPart.MinDigits = 1
        Me.gcnB小麦粉重量6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB小麦粉重量6.ForeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量6.HighlightText = True
        Me.gcnB小麦粉重量6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB小麦粉重量6.Location = New System.Drawing.Point(451, 300)
        Me.gcnB小麦粉重量6.Name = "gcnB小麦粉重量6"
        Me.gcnB小麦粉重量6.NegativeColor = System.Drawing.Color.Black
        Me.gcnB小麦粉重量6.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB小麦粉重量6.Size = New System.Drawing.Size(123, 24)
        Me.gcnB小麦粉重量6.Spin.AllowSpin = False
        Me.gcnB小麦粉重量6.TabIndex = 64
        Me.gcnB小麦粉重量6.Value = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.gcnB小麦粉重量6.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB食品規格1
        '
        Me.gcnB食品規格1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB食品規格1.AlternateText.DisplayZero.Text = " "
        Me.gcnB食品規格1.BackColor = System.Drawing.Color.White
        Me.gcnB食品規格1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB食品規格1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB食品規格1.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB食品規格1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格1.DropDown.AllowDrop = False
        Me.gcnB食品規格1.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB食品規格1.Fields.DecimalPart.MinDigits = 1
        Me.gcnB食品規格1.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB食品規格1.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB食品規格1.Fields.IntegerPart.MinDigits = 1
        Me.gcnB食品規格1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB食品規格1.ForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格1.HighlightText = True
        Me.gcnB食品規格1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB食品規格1.Location = New System.Drawing.Point(53, 185)
        Me.gcnB食品規格1.Name = "gcnB食品規格1"
        Me.gcnB食品規格1.NegativeColor = System.Drawing.Color.Black
        Me.gcnB食品規格1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB食品規格1.Size = New System.Drawing.Size(120, 24)
        Me.gcnB食品規格1.Spin.AllowSpin = False
        Me.gcnB食品規格1.TabIndex = 10
        Me.gcnB食品規格1.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcnB食品規格1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB食品規格6
        '
        Me.gcnB食品規格6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB食品規格6.AlternateText.DisplayZero.Text = " "
        Me.gcnB食品規格6.BackColor = System.Drawing.Color.White
        Me.gcnB食品規格6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB食品規格6.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB食品規格6.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB食品規格6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格6.DropDown.AllowDrop = False
        Me.gcnB食品規格6.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB食品規格6.Fields.DecimalPart.MinDigits = 1
        Me.gcnB食品規格6.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB食品規格6.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB食品規格6.Fields.IntegerPart.MinDigits = 1
        Me.gcnB食品規格6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB食品規格6.ForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格6.HighlightText = True
        Me.gcnB食品規格6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB食品規格6.Location = New System.Drawing.Point(53, 300)
        Me.gcnB食品規格6.Name = "gcnB食品規格6"
        Me.gcnB食品規格6.NegativeColor = System.Drawing.Color.Black
        Me.gcnB食品規格6.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB食品規格6.Size = New System.Drawing.Size(120, 24)
        Me.gcnB食品規格6.Spin.AllowSpin = False
        Me.gcnB食品規格6.TabIndex = 61
        Me.gcnB食品規格6.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcnB食品規格6.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB食品規格5
        '
        Me.gcnB食品規格5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB食品規格5.AlternateText.DisplayZero.Text = " "
        Me.gcnB食品規格5.BackColor = System.Drawing.Color.White
        Me.gcnB食品規格5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB食品規格5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB食品規格5.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB食品規格5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格5.DropDown.AllowDrop = False
        Me.gcnB食品規格5.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB食品規格5.Fields.DecimalPart.MinDigits = 1
        Me.gcnB食品規格5.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB食品規格5.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB食品規格5.Fields.IntegerPart.MinDigits = 1
        Me.gcnB食品規格5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB食品規格5.ForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格5.HighlightText = True
        Me.gcnB食品規格5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB食品規格5.Location = New System.Drawing.Point(53, 277)
        Me.gcnB食品規格5.Name = "gcnB食品規格5"
        Me.gcnB食品規格5.NegativeColor = System.Drawing.Color.Black
        Me.gcnB食品規格5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB食品規格5.Size = New System.Drawing.Size(120, 24)
        Me.gcnB食品規格5.Spin.AllowSpin = False
        Me.gcnB食品規格5.TabIndex = 51
        Me.gcnB食品規格5.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcnB食品規格5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB食品規格4
        '
        Me.gcnB食品規格4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB食品規格4.AlternateText.DisplayZero.Text = " "
        Me.gcnB食品規格4.BackColor = System.Drawing.Color.White
        Me.gcnB食品規格4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB食品規格4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB食品規格4.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB食品規格4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格4.DropDown.AllowDrop = False
        Me.gcnB食品規格4.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB食品規格4.Fields.DecimalPart.MinDigits = 1
        Me.gcnB食品規格4.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB食品規格4.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB食品規格4.Fields.IntegerPart.MinDigits = 1
        Me.gcnB食品規格4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB食品規格4.ForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格4.HighlightText = True
        Me.gcnB食品規格4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB食品規格4.Location = New System.Drawing.Point(53, 254)
        Me.gcnB食品規格4.Name = "gcnB食品規格4"
        Me.gcnB食品規格4.NegativeColor = System.Drawing.Color.Black
        Me.gcnB食品規格4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB食品規格4.Size = New System.Drawing.Size(120, 24)
        Me.gcnB食品規格4.Spin.AllowSpin = False
        Me.gcnB食品規格4.TabIndex = 41
        Me.gcnB食品規格4.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcnB食品規格4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB食品規格3
        '
        Me.gcnB食品規格3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB食品規格3.AlternateText.DisplayZero.Text = " "
        Me.gcnB食品規格3.BackColor = System.Drawing.Color.White
        Me.gcnB食品規格3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB食品規格3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB食品規格3.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB食品規格3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格3.DropDown.AllowDrop = False
        Me.gcnB食品規格3.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB食品規格3.Fields.DecimalPart.MinDigits = 1
        Me.gcnB食品規格3.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB食品規格3.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB食品規格3.Fields.IntegerPart.MinDigits = 1
        Me.gcnB食品規格3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB食品規格3.ForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格3.HighlightText = True
        Me.gcnB食品規格3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB食品規格3.Location = New System.Drawing.Point(53, 231)
        Me.gcnB食品規格3.Name = "gcnB食品規格3"
        Me.gcnB食品規格3.NegativeColor = System.Drawing.Color.Black
        Me.gcnB食品規格3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB食品規格3.Size = New System.Drawing.Size(120, 24)
        Me.gcnB食品規格3.Spin.AllowSpin = False
        Me.gcnB食品規格3.TabIndex = 31
        Me.gcnB食品規格3.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcnB食品規格3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB個数1
        '
        Me.gcnB個数1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB個数1.AlternateText.DisplayZero.Text = " "
        Me.gcnB個数1.BackColor = System.Drawing.Color.White
        Me.gcnB個数1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB個数1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB個数1.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB個数1.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {0}
        NumberDecimalPartDisplayField1.MaxDigits = 14
        Me.gcnB個数1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1, NumberDecimalSeparatorDisplayField1, NumberDecimalPartDisplayField1})
        Me.gcnB個数1.DropDown.AllowDrop = False
        Me.gcnB個数1.Fields.DecimalPart.MaxDigits = 14
        Me.gcnB個数1.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB個数1.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB個数1.Fields.IntegerPart.MinDigits = 1
        Me.gcnB個数1.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB個数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB個数1.ForeColor = System.Drawing.Color.Black
        Me.gcnB個数1.HighlightText = True
        Me.gcnB個数1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB個数1.Location = New System.Drawing.Point(198, 185)
        Me.gcnB個数1.Name = "gcnB個数1"
        Me.gcnB個数1.NegativeColor = System.Drawing.Color.Black
        Me.gcnB個数1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB個数1.Size = New System.Drawing.Size(102, 24)
        Me.gcnB個数1.Spin.AllowSpin = False
        Me.gcnB個数1.TabIndex = 11
        Me.gcnB個数1.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcnB個数1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB食品規格2
        '
        Me.gcnB食品規格2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB食品規格2.AlternateText.DisplayZero.Text = " "
        Me.gcnB食品規格2.BackColor = System.Drawing.Color.White
        Me.gcnB食品規格2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB食品規格2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB食品規格2.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB食品規格2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格2.DropDown.AllowDrop = False
        Me.gcnB食品規格2.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB食品規格2.Fields.DecimalPart.MinDigits = 1
        Me.gcnB食品規格2.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB食品規格2.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB食品規格2.Fields.IntegerPart.MinDigits = 1
        Me.gcnB食品規格2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB食品規格2.ForeColor = System.Drawing.Color.Black
        Me.gcnB食品規格2.HighlightText = True
        Me.gcnB食品規格2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB食品規格2.Location = New System.Drawing.Point(53, 208)
        Me.gcnB食品規格2.Name = "gcnB食品規格2"
        Me.gcnB食品規格2.NegativeColor = System.Drawing.Color.Black
        Me.gcnB食品規格2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB食品規格2.Size = New System.Drawing.Size(120, 24)
        Me.gcnB食品規格2.Spin.AllowSpin = False
        Me.gcnB食品規格2.TabIndex = 21
        Me.gcnB食品規格2.Value = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.gcnB食品規格2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB個数2
        '
        Me.gcnB個数2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB個数2.AlternateText.DisplayZero.Text = " "
        Me.gcnB個数2.BackColor = System.Drawing.Color.White
        Me.gcnB個数2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB個数2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB個数2.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB個数2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {0}
        NumberDecimalPartDisplayField2.MaxDigits = 14
        Me.gcnB個数2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField2, NumberDecimalSeparatorDisplayField2, NumberDecimalPartDisplayField2})
        Me.gcnB個数2.DropDown.AllowDrop = False
        Me.gcnB個数2.Fields.DecimalPart.MaxDigits = 14
        Me.gcnB個数2.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB個数2.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB個数2.Fields.IntegerPart.MinDigits = 1
        Me.gcnB個数2.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB個数2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB個数2.ForeColor = System.Drawing.Color.Black
        Me.gcnB個数2.HighlightText = True
        Me.gcnB個数2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB個数2.Location = New System.Drawing.Point(198, 208)
        Me.gcnB個数2.Name = "gcnB個数2"
        Me.gcnB個数2.NegativeColor = System.Drawing.Color.Black
        Me.gcnB個数2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB個数2.Size = New System.Drawing.Size(102, 24)
        Me.gcnB個数2.Spin.AllowSpin = False
        Me.gcnB個数2.TabIndex = 22
        Me.gcnB個数2.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcnB個数2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB個数3
        '
        Me.gcnB個数3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB個数3.AlternateText.DisplayZero.Text = " "
        Me.gcnB個数3.BackColor = System.Drawing.Color.White
        Me.gcnB個数3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB個数3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB個数3.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB個数3.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {0}
        NumberDecimalPartDisplayField3.MaxDigits = 14
        Me.gcnB個数3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField3, NumberDecimalSeparatorDisplayField3, NumberDecimalPartDisplayField3})
        Me.gcnB個数3.DropDown.AllowDrop = False
        Me.gcnB個数3.Fields.DecimalPart.MaxDigits = 14
        Me.gcnB個数3.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB個数3.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB個数3.Fields.IntegerPart.MinDigits = 1
        Me.gcnB個数3.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB個数3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB個数3.ForeColor = System.Drawing.Color.Black
        Me.gcnB個数3.HighlightText = True
        Me.gcnB個数3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB個数3.Location = New System.Drawing.Point(198, 231)
        Me.gcnB個数3.Name = "gcnB個数3"
        Me.gcnB個数3.NegativeColor = System.Drawing.Color.Black
        Me.gcnB個数3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB個数3.Size = New System.Drawing.Size(102, 24)
        Me.gcnB個数3.Spin.AllowSpin = False
        Me.gcnB個数3.TabIndex = 32
        Me.gcnB個数3.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcnB個数3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB個数4
        '
        Me.gcnB個数4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB個数4.AlternateText.DisplayZero.Text = " "
        Me.gcnB個数4.BackColor = System.Drawing.Color.White
        Me.gcnB個数4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB個数4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB個数4.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB個数4.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField4.GroupSizes = New Integer() {0}
        NumberDecimalPartDisplayField4.MaxDigits = 14
        Me.gcnB個数4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField4, NumberDecimalSeparatorDisplayField4, NumberDecimalPartDisplayField4})
        Me.gcnB個数4.DropDown.AllowDrop = False
        Me.gcnB個数4.Fields.DecimalPart.MaxDigits = 14
        Me.gcnB個数4.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB個数4.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB個数4.Fields.IntegerPart.MinDigits = 1
        Me.gcnB個数4.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB個数4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB個数4.ForeColor = System.Drawing.Color.Black
        Me.gcnB個数4.HighlightText = True
        Me.gcnB個数4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB個数4.Location = New System.Drawing.Point(198, 254)
        Me.gcnB個数4.Name = "gcnB個数4"
        Me.gcnB個数4.NegativeColor = System.Drawing.Color.Black
        Me.gcnB個数4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB個数4.Size = New System.Drawing.Size(102, 24)
        Me.gcnB個数4.Spin.AllowSpin = False
        Me.gcnB個数4.TabIndex = 42
        Me.gcnB個数4.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcnB個数4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB個数5
        '
        Me.gcnB個数5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB個数5.AlternateText.DisplayZero.Text = " "
        Me.gcnB個数5.BackColor = System.Drawing.Color.White
        Me.gcnB個数5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB個数5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB個数5.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB個数5.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField5.GroupSizes = New Integer() {0}
        NumberDecimalPartDisplayField5.MaxDigits = 14
        Me.gcnB個数5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField5, NumberDecimalSeparatorDisplayField5, NumberDecimalPartDisplayField5})
        Me.gcnB個数5.DropDown.AllowDrop = False
        Me.gcnB個数5.Fields.DecimalPart.MaxDigits = 14
        Me.gcnB個数5.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB個数5.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB個数5.Fields.IntegerPart.MinDigits = 1
        Me.gcnB個数5.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB個数5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB個数5.ForeColor = System.Drawing.Color.Black
        Me.gcnB個数5.HighlightText = True
        Me.gcnB個数5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB個数5.Location = New System.Drawing.Point(198, 277)
        Me.gcnB個数5.Name = "gcnB個数5"
        Me.gcnB個数5.NegativeColor = System.Drawing.Color.Black
        Me.gcnB個数5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB個数5.Size = New System.Drawing.Size(102, 24)
        Me.gcnB個数5.Spin.AllowSpin = False
        Me.gcnB個数5.TabIndex = 52
        Me.gcnB個数5.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcnB個数5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB個数6
        '
        Me.gcnB個数6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnB個数6.AlternateText.DisplayZero.Text = " "
        Me.gcnB個数6.BackColor = System.Drawing.Color.White
        Me.gcnB個数6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB個数6.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB個数6.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB個数6.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField6.GroupSizes = New Integer() {0}
        NumberDecimalPartDisplayField6.MaxDigits = 14
        Me.gcnB個数6.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField6, NumberDecimalSeparatorDisplayField6, NumberDecimalPartDisplayField6})
        Me.gcnB個数6.DropDown.AllowDrop = False
        Me.gcnB個数6.Fields.DecimalPart.MaxDigits = 14
        Me.gcnB個数6.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB個数6.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB個数6.Fields.IntegerPart.MinDigits = 1
        Me.gcnB個数6.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB個数6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB個数6.ForeColor = System.Drawing.Color.Black
        Me.gcnB個数6.HighlightText = True
        Me.gcnB個数6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB個数6.Location = New System.Drawing.Point(198, 300)
        Me.gcnB個数6.Name = "gcnB個数6"
        Me.gcnB個数6.NegativeColor = System.Drawing.Color.Black
        Me.gcnB個数6.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB個数6.Size = New System.Drawing.Size(102, 24)
        Me.gcnB個数6.Spin.AllowSpin = False
        Me.gcnB個数6.TabIndex = 62
        Me.gcnB個数6.Value = New Decimal(New Integer() {-543667321, 2, 0, 458752})
        Me.gcnB個数6.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntButtons1.Controls.Add(Me.gcb画面印刷)
        Me.cntButtons1.Controls.Add(Me.gcb登録)
        Me.cntButtons1.Controls.Add(Me.gcb削除)
        Me.cntButtons1.Controls.Add(Me.gcb前表示)
        Me.cntButtons1.Controls.Add(Me.gcb次表示)
        Me.cntButtons1.Controls.Add(Me.gcb取消)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(3, 483)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(490, 90)
        Me.cntButtons1.TabIndex = 2
        '
        'gcb画面印刷
        '
        Me.gcb画面印刷.AutoSize = True
        Me.gcb画面印刷.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gcb画面印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb画面印刷.Location = New System.Drawing.Point(405, 45)
        Me.gcb画面印刷.Name = "gcb画面印刷"
        Me.gcb画面印刷.Size = New System.Drawing.Size(45, 39)
        Me.gcb画面印刷.TabIndex = 6
        '
        'gcb登録
        '
        Me.gcb登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb登録.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録.Location = New System.Drawing.Point(8, 45)
        Me.gcb登録.Name = "gcb登録"
        Me.gcb登録.PreventMultipleClick = True
        Me.gcb登録.Size = New System.Drawing.Size(131, 38)
        Me.gcb登録.TabIndex = 3
        Me.gcb登録.Text = "登　録(F6)"
        Me.gcb登録.UseVisualStyleBackColor = False
        '
        'gcb削除
        '
        Me.gcb削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(138, 45)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(131, 38)
        Me.gcb削除.TabIndex = 4
        Me.gcb削除.Text = "削　除"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb前表示
        '
        Me.gcb前表示.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb前表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示.Location = New System.Drawing.Point(138, 8)
        Me.gcb前表示.Name = "gcb前表示"
        Me.gcb前表示.PreventMultipleClick = True
        Me.gcb前表示.Size = New System.Drawing.Size(131, 38)
        Me.gcb前表示.TabIndex = 1
        Me.gcb前表示.Text = "前表示(F2)"
        Me.gcb前表示.UseVisualStyleBackColor = False
        '
        'gcb次表示
        '
        Me.gcb次表示.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb次表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示.Location = New System.Drawing.Point(8, 8)
        Me.gcb次表示.Name = "gcb次表示"
        Me.gcb次表示.PreventMultipleClick = True
        Me.gcb次表示.Size = New System.Drawing.Size(131, 38)
        Me.gcb次表示.TabIndex = 0
        Me.gcb次表示.Text = "次表示(F1)"
        Me.gcb次表示.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(268, 45)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(131, 38)
        Me.gcb取消.TabIndex = 5
        Me.gcb取消.Text = "取　消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(268, 8)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(131, 38)
        Me.gcb終了.TabIndex = 2
        Me.gcb終了.Text = "終　了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb一覧表示
        '
        Me.gcb一覧表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一覧表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一覧表示.Location = New System.Drawing.Point(201, 12)
        Me.gcb一覧表示.Name = "gcb一覧表示"
        Me.gcb一覧表示.PreventMultipleClick = True
        Me.gcb一覧表示.Size = New System.Drawing.Size(131, 33)
        Me.gcb一覧表示.TabIndex = 0
        Me.gcb一覧表示.TabStop = False
        Me.gcb一覧表示.Text = "一覧表示(F5)"
        Me.gcb一覧表示.UseVisualStyleBackColor = False
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntHead.Controls.Add(Me.gcb一覧表示)
        Me.cntHead.Controls.Add(Me.gccH食品名)
        Me.cntHead.Controls.Add(Me.gcrH食品名)
        Me.cntHead.Controls.Add(Me.gctH食品コード)
        Me.cntHead.Controls.Add(Me.gccH食品コード)
        Me.cntHead.Location = New System.Drawing.Point(3, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(579, 81)
        Me.cntHead.TabIndex = 36
        '
        'gccH食品名
        '
        Me.gccH食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gccH食品名.ForeColor = System.Drawing.Color.White
        Me.gccH食品名.Location = New System.Drawing.Point(2, 48)
        Me.gccH食品名.Name = "gccH食品名"
        Me.gccH食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH食品名.Size = New System.Drawing.Size(103, 24)
        Me.gccH食品名.TabIndex = 21
        Me.gccH食品名.Text = "食  品  名"
        Me.gccH食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccH食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrH食品名
        '
        Me.gcrH食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrH食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrH食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrH食品名.Location = New System.Drawing.Point(104, 48)
        Me.gcrH食品名.Name = "gcrH食品名"
        Me.gcrH食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrH食品名.Size = New System.Drawing.Size(285, 24)
        Me.gcrH食品名.TabIndex = 2
        Me.gcrH食品名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3"
        Me.gcrH食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcrH食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gctH食品コード
        '
        Me.gctH食品コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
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
        Me.gctH食品コード.Location = New System.Drawing.Point(104, 21)
        Me.gctH食品コード.MaxLength = 7
        Me.gctH食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctH食品コード.Name = "gctH食品コード"
        Me.gctH食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctH食品コード.Size = New System.Drawing.Size(83, 24)
        Me.gctH食品コード.TabIndex = 1
        Me.gctH食品コード.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gccH食品コード
        '
        Me.gccH食品コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH食品コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH食品コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH食品コード.ForeColor = System.Drawing.Color.White
        Me.gccH食品コード.Location = New System.Drawing.Point(2, 21)
        Me.gccH食品コード.Name = "gccH食品コード"
        Me.gccH食品コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH食品コード.Size = New System.Drawing.Size(103, 24)
        Me.gccH食品コード.TabIndex = 0
        Me.gccH食品コード.Text = "食品コード"
        Me.gccH食品コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccH食品コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBかける
        '
        Me.gccBかける.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける.ForeColor = System.Drawing.Color.White
        Me.gccBかける.Location = New System.Drawing.Point(172, 162)
        Me.gccBかける.Name = "gccBかける"
        Me.gccBかける.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける.TabIndex = 24
        Me.gccBかける.Text = "×"
        Me.gccBかける.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB食品規格
        '
        Me.gccB食品規格.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB食品規格.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB食品規格.DisabledForeColor = System.Drawing.Color.White
        Me.gccB食品規格.ForeColor = System.Drawing.Color.White
        Me.gccB食品規格.Location = New System.Drawing.Point(53, 162)
        Me.gccB食品規格.Name = "gccB食品規格"
        Me.gccB食品規格.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB食品規格.Size = New System.Drawing.Size(120, 24)
        Me.gccB食品規格.TabIndex = 25
        Me.gccB食品規格.Text = "食品規格(ｇ)"
        Me.gccB食品規格.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB食品規格.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年
        '
        Me.gccB学年.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年.ForeColor = System.Drawing.Color.White
        Me.gccB学年.Location = New System.Drawing.Point(6, 162)
        Me.gccB学年.Name = "gccB学年"
        Me.gccB学年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年.TabIndex = 26
        Me.gccB学年.Text = "学年"
        Me.gccB学年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gbf供給形態
        '
        Me.gbf供給形態.Controls.Add(Me.gccB供給形態_学年別)
        Me.gbf供給形態.Controls.Add(Me.gccB供給形態_低高)
        Me.gbf供給形態.Controls.Add(Me.gccB供給形態_低中高)
        Me.gbf供給形態.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf供給形態.Location = New System.Drawing.Point(144, 12)
        Me.gbf供給形態.Name = "gbf供給形態"
        Me.gbf供給形態.Size = New System.Drawing.Size(132, 135)
        Me.gbf供給形態.TabIndex = 2
        Me.gbf供給形態.TabStop = False
        Me.gbf供給形態.Text = "供給形態"
        '
        'gccB供給形態_学年別
        '
        Me.gccB供給形態_学年別.AutoSize = True
        Me.gccB供給形態_学年別.Location = New System.Drawing.Point(8, 21)
        Me.gccB供給形態_学年別.Name = "gccB供給形態_学年別"
        Me.gccB供給形態_学年別.Size = New System.Drawing.Size(78, 19)
        Me.gccB供給形態_学年別.TabIndex = 0
        Me.gccB供給形態_学年別.TabStop = True
        Me.gccB供給形態_学年別.Text = "学年別"
        Me.gccB供給形態_学年別.UseVisualStyleBackColor = True
        '
        'gccB供給形態_低高
        '
        Me.gccB供給形態_低高.AutoSize = True
        Me.gccB供給形態_低高.Location = New System.Drawing.Point(8, 75)
        Me.gccB供給形態_低高.Name = "gccB供給形態_低高"
        Me.gccB供給形態_低高.Size = New System.Drawing.Size(78, 19)
        Me.gccB供給形態_低高.TabIndex = 2
        Me.gccB供給形態_低高.TabStop = True
        Me.gccB供給形態_低高.Text = "低・高"
        Me.gccB供給形態_低高.UseVisualStyleBackColor = True
        '
        'gccB供給形態_低中高
        '
        Me.gccB供給形態_低中高.AutoSize = True
        Me.gccB供給形態_低中高.Location = New System.Drawing.Point(8, 48)
        Me.gccB供給形態_低中高.Name = "gccB供給形態_低中高"
        Me.gccB供給形態_低中高.Size = New System.Drawing.Size(110, 19)
        Me.gccB供給形態_低中高.TabIndex = 1
        Me.gccB供給形態_低中高.TabStop = True
        Me.gccB供給形態_低中高.Text = "低・中・高"
        Me.gccB供給形態_低中高.UseVisualStyleBackColor = True
        '
        'gbf米パン区分
        '
        Me.gbf米パン区分.Controls.Add(Me.gccB米パン区分_その他)
        Me.gbf米パン区分.Controls.Add(Me.gccB米パン区分_小麦粉製品)
        Me.gbf米パン区分.Controls.Add(Me.gccB米パン区分_パン)
        Me.gbf米パン区分.Controls.Add(Me.gccB米パン区分_米飯)
        Me.gbf米パン区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf米パン区分.Location = New System.Drawing.Point(6, 12)
        Me.gbf米パン区分.Name = "gbf米パン区分"
        Me.gbf米パン区分.Size = New System.Drawing.Size(126, 135)
        Me.gbf米パン区分.TabIndex = 1
        Me.gbf米パン区分.TabStop = False
        Me.gbf米パン区分.Text = "米・パン区分"
        '
        'gccB米パン区分_その他
        '
        Me.gccB米パン区分_その他.AutoSize = True
        Me.gccB米パン区分_その他.Location = New System.Drawing.Point(8, 99)
        Me.gccB米パン区分_その他.Name = "gccB米パン区分_その他"
        Me.gccB米パン区分_その他.Size = New System.Drawing.Size(78, 19)
        Me.gccB米パン区分_その他.TabIndex = 3
        Me.gccB米パン区分_その他.TabStop = True
        Me.gccB米パン区分_その他.Text = "その他"
        Me.gccB米パン区分_その他.UseVisualStyleBackColor = True
        '
        'gccB米パン区分_小麦粉製品
        '
        Me.gccB米パン区分_小麦粉製品.AutoSize = True
        Me.gccB米パン区分_小麦粉製品.Location = New System.Drawing.Point(8, 75)
        Me.gccB米パン区分_小麦粉製品.Name = "gccB米パン区分_小麦粉製品"
        Me.gccB米パン区分_小麦粉製品.Size = New System.Drawing.Size(110, 19)
        Me.gccB米パン区分_小麦粉製品.TabIndex = 2
        Me.gccB米パン区分_小麦粉製品.TabStop = True
        Me.gccB米パン区分_小麦粉製品.Text = "小麦粉製品"
        Me.gccB米パン区分_小麦粉製品.UseVisualStyleBackColor = True
        '
        'gccB米パン区分_パン
        '
        Me.gccB米パン区分_パン.AutoSize = True
        Me.gccB米パン区分_パン.Location = New System.Drawing.Point(8, 21)
        Me.gccB米パン区分_パン.Name = "gccB米パン区分_パン"
        Me.gccB米パン区分_パン.Size = New System.Drawing.Size(62, 19)
        Me.gccB米パン区分_パン.TabIndex = 0
        Me.gccB米パン区分_パン.TabStop = True
        Me.gccB米パン区分_パン.Text = "パン"
        Me.gccB米パン区分_パン.UseVisualStyleBackColor = True
        '
        'gccB米パン区分_米飯
        '
        Me.gccB米パン区分_米飯.AutoSize = True
        Me.gccB米パン区分_米飯.Location = New System.Drawing.Point(8, 48)
        Me.gccB米パン区分_米飯.Name = "gccB米パン区分_米飯"
        Me.gccB米パン区分_米飯.Size = New System.Drawing.Size(62, 19)
        Me.gccB米パン区分_米飯.TabIndex = 1
        Me.gccB米パン区分_米飯.TabStop = True
        Me.gccB米パン区分_米飯.Text = "米飯"
        Me.gccB米パン区分_米飯.UseVisualStyleBackColor = True
        '
        'gccBかける1
        '
        Me.gccBかける1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける1.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける1.ForeColor = System.Drawing.Color.White
        Me.gccBかける1.Location = New System.Drawing.Point(172, 185)
        Me.gccBかける1.Name = "gccBかける1"
        Me.gccBかける1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける1.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける1.TabIndex = 27
        Me.gccBかける1.Text = "×"
        Me.gccBかける1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBかける2
        '
        Me.gccBかける2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける2.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける2.ForeColor = System.Drawing.Color.White
        Me.gccBかける2.Location = New System.Drawing.Point(172, 208)
        Me.gccBかける2.Name = "gccBかける2"
        Me.gccBかける2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける2.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける2.TabIndex = 28
        Me.gccBかける2.Text = "×"
        Me.gccBかける2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBかける3
        '
        Me.gccBかける3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける3.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける3.ForeColor = System.Drawing.Color.White
        Me.gccBかける3.Location = New System.Drawing.Point(172, 231)
        Me.gccBかける3.Name = "gccBかける3"
        Me.gccBかける3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける3.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける3.TabIndex = 29
        Me.gccBかける3.Text = "×"
        Me.gccBかける3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBかける6
        '
        Me.gccBかける6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける6.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける6.ForeColor = System.Drawing.Color.White
        Me.gccBかける6.Location = New System.Drawing.Point(172, 300)
        Me.gccBかける6.Name = "gccBかける6"
        Me.gccBかける6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける6.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける6.TabIndex = 30
        Me.gccBかける6.Text = "×"
        Me.gccBかける6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBかける5
        '
        Me.gccBかける5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける5.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける5.ForeColor = System.Drawing.Color.White
        Me.gccBかける5.Location = New System.Drawing.Point(172, 277)
        Me.gccBかける5.Name = "gccBかける5"
        Me.gccBかける5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける5.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける5.TabIndex = 31
        Me.gccBかける5.Text = "×"
        Me.gccBかける5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBかける4
        '
        Me.gccBかける4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBかける4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBかける4.DisabledForeColor = System.Drawing.Color.White
        Me.gccBかける4.ForeColor = System.Drawing.Color.White
        Me.gccBかける4.Location = New System.Drawing.Point(172, 254)
        Me.gccBかける4.Name = "gccBかける4"
        Me.gccBかける4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBかける4.Size = New System.Drawing.Size(27, 24)
        Me.gccBかける4.TabIndex = 32
        Me.gccBかける4.Text = "×"
        Me.gccBかける4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBかける4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB個数
        '
        Me.gccB個数.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB個数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB個数.DisabledForeColor = System.Drawing.Color.White
        Me.gccB個数.ForeColor = System.Drawing.Color.White
        Me.gccB個数.Location = New System.Drawing.Point(198, 162)
        Me.gccB個数.Name = "gccB個数"
        Me.gccB個数.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB個数.Size = New System.Drawing.Size(102, 24)
        Me.gccB個数.TabIndex = 33
        Me.gccB個数.Text = "個　数"
        Me.gccB個数.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB個数.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        Me.gccB個数.UseWaitCursor = True
        '
        'gccBイコール
        '
        Me.gccBイコール.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール.ForeColor = System.Drawing.Color.White
        Me.gccBイコール.Location = New System.Drawing.Point(299, 162)
        Me.gccBイコール.Name = "gccBイコール"
        Me.gccBイコール.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール.TabIndex = 34
        Me.gccBイコール.Text = "＝"
        Me.gccBイコール.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB供給量1
        '
        Me.gcrB供給量1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB供給量1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB供給量1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB供給量1.Location = New System.Drawing.Point(325, 185)
        Me.gcrB供給量1.Name = "gcrB供給量1"
        Me.gcrB供給量1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB供給量1.Size = New System.Drawing.Size(120, 24)
        Me.gcrB供給量1.TabIndex = 12
        Me.gcrB供給量1.Text = "999,999.99"
        Me.gcrB供給量1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB供給量1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBイコール1
        '
        Me.gccBイコール1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール1.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール1.ForeColor = System.Drawing.Color.White
        Me.gccBイコール1.Location = New System.Drawing.Point(299, 185)
        Me.gccBイコール1.Name = "gccBイコール1"
        Me.gccBイコール1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール1.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール1.TabIndex = 35
        Me.gccBイコール1.Text = "＝"
        Me.gccBイコール1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBイコール2
        '
        Me.gccBイコール2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール2.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール2.ForeColor = System.Drawing.Color.White
        Me.gccBイコール2.Location = New System.Drawing.Point(299, 208)
        Me.gccBイコール2.Name = "gccBイコール2"
        Me.gccBイコール2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール2.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール2.TabIndex = 36
        Me.gccBイコール2.Text = "＝"
        Me.gccBイコール2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBイコール3
        '
        Me.gccBイコール3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール3.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール3.ForeColor = System.Drawing.Color.White
        Me.gccBイコール3.Location = New System.Drawing.Point(299, 231)
        Me.gccBイコール3.Name = "gccBイコール3"
        Me.gccBイコール3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール3.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール3.TabIndex = 37
        Me.gccBイコール3.Text = "＝"
        Me.gccBイコール3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBイコール4
        '
        Me.gccBイコール4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール4.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール4.ForeColor = System.Drawing.Color.White
        Me.gccBイコール4.Location = New System.Drawing.Point(299, 254)
        Me.gccBイコール4.Name = "gccBイコール4"
        Me.gccBイコール4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール4.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール4.TabIndex = 38
        Me.gccBイコール4.Text = "＝"
        Me.gccBイコール4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBイコール5
        '
        Me.gccBイコール5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール5.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール5.ForeColor = System.Drawing.Color.White
        Me.gccBイコール5.Location = New System.Drawing.Point(299, 277)
        Me.gccBイコール5.Name = "gccBイコール5"
        Me.gccBイコール5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール5.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール5.TabIndex = 39
        Me.gccBイコール5.Text = "＝"
        Me.gccBイコール5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccBイコール6
        '
        Me.gccBイコール6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBイコール6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBイコール6.DisabledForeColor = System.Drawing.Color.White
        Me.gccBイコール6.ForeColor = System.Drawing.Color.White
        Me.gccBイコール6.Location = New System.Drawing.Point(299, 300)
        Me.gccBイコール6.Name = "gccBイコール6"
        Me.gccBイコール6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBイコール6.Size = New System.Drawing.Size(27, 24)
        Me.gccBイコール6.TabIndex = 40
        Me.gccBイコール6.Text = "＝"
        Me.gccBイコール6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccBイコール6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB供給量
        '
        Me.gccB供給量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB供給量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB供給量.DisabledForeColor = System.Drawing.Color.White
        Me.gccB供給量.ForeColor = System.Drawing.Color.White
        Me.gccB供給量.Location = New System.Drawing.Point(325, 162)
        Me.gccB供給量.Name = "gccB供給量"
        Me.gccB供給量.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB供給量.Size = New System.Drawing.Size(120, 24)
        Me.gccB供給量.TabIndex = 41
        Me.gccB供給量.Text = "供給量(ｇ)"
        Me.gccB供給量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB供給量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB小麦粉重量
        '
        Me.gccB小麦粉重量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB小麦粉重量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB小麦粉重量.DisabledForeColor = System.Drawing.Color.White
        Me.gccB小麦粉重量.ForeColor = System.Drawing.Color.White
        Me.gccB小麦粉重量.Location = New System.Drawing.Point(451, 162)
        Me.gccB小麦粉重量.Name = "gccB小麦粉重量"
        Me.gccB小麦粉重量.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB小麦粉重量.Size = New System.Drawing.Size(123, 24)
        Me.gccB小麦粉重量.TabIndex = 42
        Me.gccB小麦粉重量.Text = "小麦粉重量(ｇ)"
        Me.gccB小麦粉重量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB小麦粉重量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB供給量5
        '
        Me.gcrB供給量5.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB供給量5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB供給量5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB供給量5.Location = New System.Drawing.Point(325, 277)
        Me.gcrB供給量5.Name = "gcrB供給量5"
        Me.gcrB供給量5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB供給量5.Size = New System.Drawing.Size(120, 24)
        Me.gcrB供給量5.TabIndex = 53
        Me.gcrB供給量5.Text = "999.99"
        Me.gcrB供給量5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB供給量5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB供給量4
        '
        Me.gcrB供給量4.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB供給量4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB供給量4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB供給量4.Location = New System.Drawing.Point(325, 254)
        Me.gcrB供給量4.Name = "gcrB供給量4"
        Me.gcrB供給量4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB供給量4.Size = New System.Drawing.Size(120, 24)
        Me.gcrB供給量4.TabIndex = 43
        Me.gcrB供給量4.Text = "999.99"
        Me.gcrB供給量4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB供給量4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB供給量3
        '
        Me.gcrB供給量3.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB供給量3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB供給量3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB供給量3.Location = New System.Drawing.Point(325, 231)
        Me.gcrB供給量3.Name = "gcrB供給量3"
        Me.gcrB供給量3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB供給量3.Size = New System.Drawing.Size(120, 24)
        Me.gcrB供給量3.TabIndex = 33
        Me.gcrB供給量3.Text = "999.99"
        Me.gcrB供給量3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB供給量3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB供給量2
        '
        Me.gcrB供給量2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB供給量2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB供給量2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB供給量2.Location = New System.Drawing.Point(325, 208)
        Me.gcrB供給量2.Name = "gcrB供給量2"
        Me.gcrB供給量2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB供給量2.Size = New System.Drawing.Size(120, 24)
        Me.gcrB供給量2.TabIndex = 23
        Me.gcrB供給量2.Text = "999.99"
        Me.gcrB供給量2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB供給量2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrB供給量6
        '
        Me.gcrB供給量6.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB供給量6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB供給量6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB供給量6.Location = New System.Drawing.Point(325, 300)
        Me.gcrB供給量6.Name = "gcrB供給量6"
        Me.gcrB供給量6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB供給量6.Size = New System.Drawing.Size(120, 24)
        Me.gcrB供給量6.TabIndex = 63
        Me.gcrB供給量6.Text = "999.99"
        Me.gcrB供給量6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB供給量6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年1
        '
        Me.gccB学年1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年1.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年1.ForeColor = System.Drawing.Color.White
        Me.gccB学年1.Location = New System.Drawing.Point(6, 185)
        Me.gccB学年1.Name = "gccB学年1"
        Me.gccB学年1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年1.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年1.TabIndex = 48
        Me.gccB学年1.Text = "１"
        Me.gccB学年1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年6
        '
        Me.gccB学年6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年6.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年6.ForeColor = System.Drawing.Color.White
        Me.gccB学年6.Location = New System.Drawing.Point(6, 300)
        Me.gccB学年6.Name = "gccB学年6"
        Me.gccB学年6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年6.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年6.TabIndex = 49
        Me.gccB学年6.Text = "６"
        Me.gccB学年6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年5
        '
        Me.gccB学年5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年5.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年5.ForeColor = System.Drawing.Color.White
        Me.gccB学年5.Location = New System.Drawing.Point(6, 277)
        Me.gccB学年5.Name = "gccB学年5"
        Me.gccB学年5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年5.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年5.TabIndex = 50
        Me.gccB学年5.Text = "５"
        Me.gccB学年5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年4
        '
        Me.gccB学年4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年4.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年4.ForeColor = System.Drawing.Color.White
        Me.gccB学年4.Location = New System.Drawing.Point(6, 254)
        Me.gccB学年4.Name = "gccB学年4"
        Me.gccB学年4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年4.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年4.TabIndex = 51
        Me.gccB学年4.Text = "４"
        Me.gccB学年4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年3
        '
        Me.gccB学年3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年3.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年3.ForeColor = System.Drawing.Color.White
        Me.gccB学年3.Location = New System.Drawing.Point(6, 231)
        Me.gccB学年3.Name = "gccB学年3"
        Me.gccB学年3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年3.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年3.TabIndex = 52
        Me.gccB学年3.Text = "３"
        Me.gccB学年3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB学年2
        '
        Me.gccB学年2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB学年2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB学年2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB学年2.ForeColor = System.Drawing.Color.White
        Me.gccB学年2.Location = New System.Drawing.Point(6, 208)
        Me.gccB学年2.Name = "gccB学年2"
        Me.gccB学年2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB学年2.Size = New System.Drawing.Size(48, 24)
        Me.gccB学年2.TabIndex = 53
        Me.gccB学年2.Text = "２"
        Me.gccB学年2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccB学年2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Far, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody.Controls.Add(Me.gcfBリテラル2)
        Me.cntBody.Controls.Add(Me.gcfBリテラル1)
        Me.cntBody.Controls.Add(Me.gcnB個数6)
        Me.cntBody.Controls.Add(Me.gcnB個数5)
        Me.cntBody.Controls.Add(Me.gcnB個数4)
        Me.cntBody.Controls.Add(Me.gcnB個数3)
        Me.cntBody.Controls.Add(Me.gcnB個数2)
        Me.cntBody.Controls.Add(Me.gcnB食品規格2)
        Me.cntBody.Controls.Add(Me.gcnB個数1)
        Me.cntBody.Controls.Add(Me.gcnB食品規格3)
        Me.cntBody.Controls.Add(Me.gcnB食品規格4)
        Me.cntBody.Controls.Add(Me.gcnB食品規格5)
        Me.cntBody.Controls.Add(Me.gcnB食品規格6)
        Me.cntBody.Controls.Add(Me.gcnB食品規格1)
        Me.cntBody.Controls.Add(Me.gcnB小麦粉重量6)
        Me.cntBody.Controls.Add(Me.gcnB小麦粉重量5)
        Me.cntBody.Controls.Add(Me.gcnB小麦粉重量4)
        Me.cntBody.Controls.Add(Me.gcnB小麦粉重量3)
        Me.cntBody.Controls.Add(Me.gcnB小麦粉重量2)
        Me.cntBody.Controls.Add(Me.gccB学年2)
        Me.cntBody.Controls.Add(Me.gccB学年3)
        Me.cntBody.Controls.Add(Me.gcnB小麦粉重量1)
        Me.cntBody.Controls.Add(Me.gccB学年4)
        Me.cntBody.Controls.Add(Me.gccB学年5)
        Me.cntBody.Controls.Add(Me.gccB学年6)
        Me.cntBody.Controls.Add(Me.gccB学年1)
        Me.cntBody.Controls.Add(Me.gcrB供給量6)
        Me.cntBody.Controls.Add(Me.gcrB供給量2)
        Me.cntBody.Controls.Add(Me.gcrB供給量3)
        Me.cntBody.Controls.Add(Me.gcrB供給量4)
        Me.cntBody.Controls.Add(Me.gcrB供給量5)
        Me.cntBody.Controls.Add(Me.gccB小麦粉重量)
        Me.cntBody.Controls.Add(Me.gccB供給量)
        Me.cntBody.Controls.Add(Me.gccBイコール6)
        Me.cntBody.Controls.Add(Me.gccBイコール5)
        Me.cntBody.Controls.Add(Me.gccBイコール4)
        Me.cntBody.Controls.Add(Me.gccBイコール3)
        Me.cntBody.Controls.Add(Me.gccBイコール2)
        Me.cntBody.Controls.Add(Me.gccBイコール1)
        Me.cntBody.Controls.Add(Me.gcrB供給量1)
        Me.cntBody.Controls.Add(Me.gccBイコール)
        Me.cntBody.Controls.Add(Me.gccB個数)
        Me.cntBody.Controls.Add(Me.gccBかける4)
        Me.cntBody.Controls.Add(Me.gccBかける5)
        Me.cntBody.Controls.Add(Me.gccBかける6)
        Me.cntBody.Controls.Add(Me.gccBかける3)
        Me.cntBody.Controls.Add(Me.gccBかける2)
        Me.cntBody.Controls.Add(Me.gccBかける1)
        Me.cntBody.Controls.Add(Me.gbf米パン区分)
        Me.cntBody.Controls.Add(Me.gbf供給形態)
        Me.cntBody.Controls.Add(Me.gccB学年)
        Me.cntBody.Controls.Add(Me.gccB食品規格)
        Me.cntBody.Controls.Add(Me.gccBかける)
        Me.cntBody.Location = New System.Drawing.Point(3, 90)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(582, 380)
        Me.cntBody.TabIndex = 1
        '
        'gcfBリテラル2
        '
        Me.gcfBリテラル2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfBリテラル2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfBリテラル2.Location = New System.Drawing.Point(6, 352)
        Me.gcfBリテラル2.Name = "gcfBリテラル2"
        Me.gcfBリテラル2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfBリテラル2.Size = New System.Drawing.Size(573, 20)
        Me.gcfBリテラル2.TabIndex = 66
        Me.gcfBリテラル2.Text = "※ 小麦粉量が未入力の場合（供給量÷１．３８１８）で自動計算されます。"
        Me.gcfBリテラル2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcfBリテラル2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfBリテラル1
        '
        Me.gcfBリテラル1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfBリテラル1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfBリテラル1.Location = New System.Drawing.Point(6, 329)
        Me.gcfBリテラル1.Name = "gcfBリテラル1"
        Me.gcfBリテラル1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfBリテラル1.Size = New System.Drawing.Size(477, 20)
        Me.gcfBリテラル1.TabIndex = 65
        Me.gcfBリテラル1.Text = "※ 料理・献立では中学年（３年）の供給量を使用します。"
        Me.gcfBリテラル1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcfBリテラル1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'SKYS060_MainF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(591, 581)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.cntButtons1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYS060_MainF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CstrPGNAME
        CType(Me.gcnB小麦粉重量1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB小麦粉重量2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB小麦粉重量3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB小麦粉重量4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB小麦粉重量5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB小麦粉重量6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB食品規格1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB食品規格6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB食品規格5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB食品規格4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB食品規格3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB個数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB食品規格2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB個数2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB個数3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB個数4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB個数5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB個数6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons1.ResumeLayout(False)
        Me.cntButtons1.PerformLayout()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbf供給形態.ResumeLayout(False)
        Me.gbf供給形態.PerformLayout()
        Me.gbf米パン区分.ResumeLayout(False)
        Me.gbf米パン区分.PerformLayout()
        Me.cntBody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

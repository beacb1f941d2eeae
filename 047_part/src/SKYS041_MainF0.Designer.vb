<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYS041_MainF0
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
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberDecimalSeparatorDisplayField1 As GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalSeparatorDisplayField()
        Dim NumberDecimalPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberDecimalPartDisplayField()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.cmbB個数表示 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gcrB一個あたり容量 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB規格単価 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB分類 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB容量 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gctB発注コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcnB入数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gctB規格名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcrH個数表示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccH個数表示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrH食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccH仕入先 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrH仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcrH仕入先名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gctH食品コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccH食品コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gmrGrid = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcfB終売区分 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gctB終売 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfB発注主規格 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gctB発注主規格 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB分類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB終売区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB発注主規格 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB規格単価 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB一個あたり容量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB入数 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB容量 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB単位名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB献立コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB規格名称 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb登録_S1 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.cmbB個数表示, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcrB一個あたり容量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB規格単価, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB容量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB発注コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB入数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB規格名称, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntHead.SuspendLayout()
        CType(Me.gcrH仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.cntButtons1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbB個数表示
        '
        Me.cmbB個数表示.AlternateText.DisplayNull.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.AlternateText.Null.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.BackColor = System.Drawing.Color.Empty
        AutoCompleteHighlightStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.ForeColor = System.Drawing.Color.Empty
        Me.cmbB個数表示.AutoComplete.HighlightStyle = AutoCompleteHighlightStyle1
        Me.cmbB個数表示.AutoConvert = False
        Me.cmbB個数表示.BackColor = System.Drawing.Color.White
        Me.cmbB個数表示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbB個数表示.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbB個数表示.DisabledBackColor = System.Drawing.Color.White
        Me.cmbB個数表示.DisabledForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.DropDown.AllowResize = False
        Me.cmbB個数表示.DropDown.AutoWidth = True
        Me.cmbB個数表示.DropDown.Width = 93
        Me.cmbB個数表示.DropDownMaxHeight = 156
        Me.cmbB個数表示.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbB個数表示.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbB個数表示.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmbB個数表示.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB個数表示.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB個数表示.ListHeaderPane.Height = 23
        Me.cmbB個数表示.ListHeaderPane.Visible = False
        Me.cmbB個数表示.Location = New System.Drawing.Point(418, 29)
        Me.cmbB個数表示.MaxDropDownItems = 5
        Me.cmbB個数表示.Name = "cmbB個数表示"
        Me.GcShortcut1.SetShortcuts(Me.cmbB個数表示, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.cmbB個数表示.ShowContextMenu = False
        Me.cmbB個数表示.ShowGrippers = False
        Me.cmbB個数表示.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.cmbB個数表示.Size = New System.Drawing.Size(86, 24)
        Me.cmbB個数表示.Spin.Wrap = False
        Me.cmbB個数表示.TabIndex = 5
        Me.cmbB個数表示.UseCompatibleDrawing = True
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'gcrB一個あたり容量
        '
        Me.gcrB一個あたり容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcrB一個あたり容量.BackColor = System.Drawing.Color.White
        Me.gcrB一個あたり容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB一個あたり容量.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcrB一個あたり容量.DisabledBackColor = System.Drawing.Color.White
        Me.gcrB一個あたり容量.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {3, 3, 0}
        NumberDecimalPartDisplayField1.MaxDigits = 1
        NumberDecimalPartDisplayField1.MinDigits = 1
        Me.gcrB一個あたり容量.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField1, NumberDecimalSeparatorDisplayField1, NumberDecimalPartDisplayField1})
        Me.gcrB一個あたり容量.DropDown.AllowDrop = False
        Me.gcrB一個あたり容量.Enabled = False
        Me.gcrB一個あたり容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcrB一個あたり容量.Fields.DecimalPart.MinDigits = 1
        Me.gcrB一個あたり容量.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcrB一個あたり容量.Fields.IntegerPart.MaxDigits = 7
        Me.gcrB一個あたり容量.Fields.IntegerPart.MinDigits = 1
        Me.gcrB一個あたり容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrB一個あたり容量.ForeColor = System.Drawing.Color.Black
        Me.gcrB一個あたり容量.HighlightText = True
        Me.gcrB一個あたり容量.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcrB一個あたり容量.Location = New System.Drawing.Point(164, 29)
        Me.gcrB一個あたり容量.Name = "gcrB一個あたり容量"
        Me.gcrB一個あたり容量.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcrB一個あたり容量, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcrB一個あたり容量.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcrB一個あたり容量.Size = New System.Drawing.Size(129, 24)
        Me.gcrB一個あたり容量.Spin.AllowSpin = False
        Me.gcrB一個あたり容量.TabIndex = 3
        Me.gcrB一個あたり容量.TabStop = False
        Me.gcrB一個あたり容量.Value = New Decimal(New Integer() {12345678, 0, 0, 65536})
        Me.gcrB一個あたり容量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB規格単価
        '
        Me.gcnB規格単価.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB規格単価.BackColor = System.Drawing.Color.White
        Me.gcnB規格単価.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB規格単価.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB規格単価.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB規格単価.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB規格単価.DropDown.AllowDrop = False
        Me.gcnB規格単価.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB規格単価.Fields.DecimalPart.MinDigits = 2
        Me.gcnB規格単価.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB規格単価.Fields.IntegerPart.MaxDigits = 5
        Me.gcnB規格単価.Fields.IntegerPart.MinDigits = 1
        Me.gcnB規格単価.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB規格単価.ForeColor = System.Drawing.Color.Black
        Me.gcnB規格単価.HighlightText = True
        Me.gcnB規格単価.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB規格単価.Location = New System.Drawing.Point(503, 29)
        Me.gcnB規格単価.Name = "gcnB規格単価"
        Me.gcnB規格単価.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB規格単価, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB規格単価.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB規格単価.Size = New System.Drawing.Size(94, 24)
        Me.gcnB規格単価.Spin.AllowSpin = False
        Me.gcnB規格単価.TabIndex = 6
        Me.gcnB規格単価.Value = New Decimal(New Integer() {1234567, 0, 0, 131072})
        Me.gcnB規格単価.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB分類
        '
        Me.gcnB分類.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB分類.BackColor = System.Drawing.Color.White
        Me.gcnB分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB分類.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB分類.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB分類.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB分類.DropDown.AllowDrop = False
        Me.gcnB分類.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB分類.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB分類.Fields.IntegerPart.MaxDigits = 4
        Me.gcnB分類.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB分類.ForeColor = System.Drawing.Color.Black
        Me.gcnB分類.HighlightText = True
        Me.gcnB分類.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB分類.Location = New System.Drawing.Point(799, 29)
        Me.gcnB分類.Name = "gcnB分類"
        Me.gcnB分類.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB分類, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB分類.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB分類.Size = New System.Drawing.Size(56, 24)
        Me.gcnB分類.Spin.AllowSpin = False
        Me.gcnB分類.TabIndex = 9
        Me.gcnB分類.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcnB分類.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB容量
        '
        Me.gcnB容量.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB容量.BackColor = System.Drawing.Color.White
        Me.gcnB容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB容量.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB容量.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB容量.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB容量.DropDown.AllowDrop = False
        Me.gcnB容量.Fields.DecimalPart.MaxDigits = 1
        Me.gcnB容量.Fields.DecimalPart.MinDigits = 1
        Me.gcnB容量.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcnB容量.Fields.IntegerPart.MaxDigits = 7
        Me.gcnB容量.Fields.IntegerPart.MinDigits = 1
        Me.gcnB容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB容量.ForeColor = System.Drawing.Color.Black
        Me.gcnB容量.HighlightText = True
        Me.gcnB容量.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB容量.Location = New System.Drawing.Point(4, 29)
        Me.gcnB容量.Name = "gcnB容量"
        Me.gcnB容量.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB容量, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB容量.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB容量.Size = New System.Drawing.Size(106, 24)
        Me.gcnB容量.Spin.AllowSpin = False
        Me.gcnB容量.TabIndex = 1
        Me.gcnB容量.Value = New Decimal(New Integer() {12345678, 0, 0, 65536})
        Me.gcnB容量.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gctB発注コード
        '
        Me.gctB発注コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB発注コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gctB発注コード.BackColor = System.Drawing.Color.White
        Me.gctB発注コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB発注コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB発注コード.DisabledBackColor = System.Drawing.Color.White
        Me.gctB発注コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB発注コード.DropDown.AllowDrop = False
        Me.gctB発注コード.Format = "a#A"
        Me.gctB発注コード.HighlightText = True
        Me.gctB発注コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gctB発注コード.Location = New System.Drawing.Point(689, 29)
        Me.gctB発注コード.MaxLength = 12
        Me.gctB発注コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB発注コード.Name = "gctB発注コード"
        Me.gctB発注コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB発注コード.Size = New System.Drawing.Size(111, 24)
        Me.gctB発注コード.TabIndex = 8
        Me.gctB発注コード.Text = "123456789012"
        Me.gctB発注コード.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gcnB入数
        '
        Me.gcnB入数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB入数.BackColor = System.Drawing.Color.White
        Me.gcnB入数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB入数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB入数.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB入数.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB入数.DropDown.AllowDrop = False
        Me.gcnB入数.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB入数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB入数.Fields.IntegerPart.MaxDigits = 5
        Me.gcnB入数.Fields.IntegerPart.MinDigits = 1
        Me.gcnB入数.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB入数.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB入数.ForeColor = System.Drawing.Color.Black
        Me.gcnB入数.HighlightText = True
        Me.gcnB入数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB入数.Location = New System.Drawing.Point(109, 29)
        Me.gcnB入数.Name = "gcnB入数"
        Me.gcnB入数.NegativeColor = System.Drawing.Color.Black
        Me.gcnB入数.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB入数.Size = New System.Drawing.Size(56, 24)
        Me.gcnB入数.Spin.AllowSpin = False
        Me.gcnB入数.TabIndex = 2
        Me.gcnB入数.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.gcnB入数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gctB規格名称
        '
        Me.gctB規格名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB規格名称.BackColor = System.Drawing.Color.White
        Me.gctB規格名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB規格名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB規格名称.DisabledBackColor = System.Drawing.Color.White
        Me.gctB規格名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB規格名称.DropDown.AllowDrop = False
        Me.gctB規格名称.HighlightText = True
        Me.gctB規格名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB規格名称.Location = New System.Drawing.Point(292, 29)
        Me.gctB規格名称.MaxLength = 12
        Me.gctB規格名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB規格名称.Name = "gctB規格名称"
        Me.gctB規格名称.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB規格名称.Size = New System.Drawing.Size(127, 24)
        Me.gctB規格名称.TabIndex = 4
        Me.gctB規格名称.Text = "----*----1-E"
        Me.gctB規格名称.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cntHead.Controls.Add(Me.gcrH個数表示)
        Me.cntHead.Controls.Add(Me.gccH個数表示)
        Me.cntHead.Controls.Add(Me.gcrH食品名)
        Me.cntHead.Controls.Add(Me.gccH仕入先)
        Me.cntHead.Controls.Add(Me.gcrH仕入先コード)
        Me.cntHead.Controls.Add(Me.gcrH仕入先名)
        Me.cntHead.Controls.Add(Me.gctH食品コード)
        Me.cntHead.Controls.Add(Me.gccH食品コード)
        Me.cntHead.Location = New System.Drawing.Point(3, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(933, 81)
        Me.cntHead.TabIndex = 0
        '
        'gcrH個数表示
        '
        Me.gcrH個数表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrH個数表示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrH個数表示.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrH個数表示.Location = New System.Drawing.Point(570, 42)
        Me.gcrH個数表示.Name = "gcrH個数表示"
        Me.gcrH個数表示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrH個数表示.Size = New System.Drawing.Size(92, 24)
        Me.gcrH個数表示.TabIndex = 4
        Me.gcrH個数表示.Text = "xxxx-xxxx1"
        Me.gcrH個数表示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcrH個数表示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccH個数表示
        '
        Me.gccH個数表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH個数表示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH個数表示.DisabledForeColor = System.Drawing.Color.White
        Me.gccH個数表示.ForeColor = System.Drawing.Color.White
        Me.gccH個数表示.Location = New System.Drawing.Point(478, 42)
        Me.gccH個数表示.Name = "gccH個数表示"
        Me.gccH個数表示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH個数表示.Size = New System.Drawing.Size(93, 24)
        Me.gccH個数表示.TabIndex = 24
        Me.gccH個数表示.Text = "個数表示"
        Me.gccH個数表示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccH個数表示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrH食品名
        '
        Me.gcrH食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrH食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrH食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrH食品名.Location = New System.Drawing.Point(181, 6)
        Me.gcrH食品名.Name = "gcrH食品名"
        Me.gcrH食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrH食品名.Size = New System.Drawing.Size(286, 24)
        Me.gcrH食品名.TabIndex = 23
        Me.gcrH食品名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcrH食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcrH食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccH仕入先
        '
        Me.gccH仕入先.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH仕入先.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH仕入先.DisabledForeColor = System.Drawing.Color.White
        Me.gccH仕入先.ForeColor = System.Drawing.Color.White
        Me.gccH仕入先.Location = New System.Drawing.Point(5, 42)
        Me.gccH仕入先.Name = "gccH仕入先"
        Me.gccH仕入先.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH仕入先.Size = New System.Drawing.Size(110, 24)
        Me.gccH仕入先.TabIndex = 20
        Me.gccH仕入先.Text = "仕入先コード"
        Me.gccH仕入先.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccH仕入先.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrH仕入先コード
        '
        Me.gcrH仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcrH仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcrH仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrH仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcrH仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcrH仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrH仕入先コード.DropDown.AllowDrop = False
        Me.gcrH仕入先コード.Enabled = False
        Me.gcrH仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcrH仕入先コード.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcrH仕入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcrH仕入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcrH仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcrH仕入先コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcrH仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcrH仕入先コード.HighlightText = True
        Me.gcrH仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcrH仕入先コード.Location = New System.Drawing.Point(114, 42)
        Me.gcrH仕入先コード.Name = "gcrH仕入先コード"
        Me.gcrH仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcrH仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcrH仕入先コード.Size = New System.Drawing.Size(68, 24)
        Me.gcrH仕入先コード.Spin.AllowSpin = False
        Me.gcrH仕入先コード.TabIndex = 2
        Me.gcrH仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcrH仕入先名
        '
        Me.gcrH仕入先名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrH仕入先名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrH仕入先名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrH仕入先名.Location = New System.Drawing.Point(181, 42)
        Me.gcrH仕入先名.Name = "gcrH仕入先名"
        Me.gcrH仕入先名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrH仕入先名.Size = New System.Drawing.Size(286, 24)
        Me.gcrH仕入先名.TabIndex = 3
        Me.gcrH仕入先名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3"
        Me.gcrH仕入先名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcrH仕入先名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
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
        Me.gctH食品コード.Location = New System.Drawing.Point(114, 6)
        Me.gctH食品コード.MaxLength = 7
        Me.gctH食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctH食品コード.Name = "gctH食品コード"
        Me.gctH食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctH食品コード.Size = New System.Drawing.Size(68, 24)
        Me.gctH食品コード.TabIndex = 1
        Me.gctH食品コード.Text = "0000001"
        Me.gctH食品コード.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gccH食品コード
        '
        Me.gccH食品コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH食品コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH食品コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH食品コード.ForeColor = System.Drawing.Color.White
        Me.gccH食品コード.Location = New System.Drawing.Point(5, 6)
        Me.gccH食品コード.Name = "gccH食品コード"
        Me.gccH食品コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH食品コード.Size = New System.Drawing.Size(110, 24)
        Me.gccH食品コード.TabIndex = 2
        Me.gccH食品コード.Text = "食品コード"
        Me.gccH食品コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccH食品コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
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
        Me.gmrGrid.CurrentRowBorderLine = New GrapeCity.Win.MultiRow.Line(CType(11, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.Red)
        Me.gmrGrid.Location = New System.Drawing.Point(12, 99)
        Me.gmrGrid.MultiSelect = False
        Me.gmrGrid.Name = "gmrGrid"
        Me.gmrGrid.ReadOnly = True
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(CType(6, GrapeCity.Win.MultiRow.LineStyle), System.Drawing.Color.Black)
        CellStyle2.Border = Border1
        Me.gmrGrid.RowsDefaultHeaderCellStyle = CellStyle2
        Me.gmrGrid.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gmrGrid.Size = New System.Drawing.Size(922, 284)
        Me.gmrGrid.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
        Me.gmrGrid.TabIndex = 2
        Me.gmrGrid.UseCurrentCellBorderReverseColor = False
        Me.gmrGrid.UseCurrentRowBorderReverseColor = False
        Me.gmrGrid.ViewMode = CType(2, GrapeCity.Win.MultiRow.ViewMode)
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cntBody.Controls.Add(Me.gcfB終売区分)
        Me.cntBody.Controls.Add(Me.gctB終売)
        Me.cntBody.Controls.Add(Me.gcfB発注主規格)
        Me.cntBody.Controls.Add(Me.gctB発注主規格)
        Me.cntBody.Controls.Add(Me.gctB発注コード)
        Me.cntBody.Controls.Add(Me.gcnB分類)
        Me.cntBody.Controls.Add(Me.gccB分類)
        Me.cntBody.Controls.Add(Me.gccB終売区分)
        Me.cntBody.Controls.Add(Me.gccB発注主規格)
        Me.cntBody.Controls.Add(Me.gccB規格単価)
        Me.cntBody.Controls.Add(Me.gcnB規格単価)
        Me.cntBody.Controls.Add(Me.gctB規格名称)
        Me.cntBody.Controls.Add(Me.gcrB一個あたり容量)
        Me.cntBody.Controls.Add(Me.gccB一個あたり容量)
        Me.cntBody.Controls.Add(Me.gcnB入数)
        Me.cntBody.Controls.Add(Me.gccB入数)
        Me.cntBody.Controls.Add(Me.gcnB容量)
        Me.cntBody.Controls.Add(Me.cmbB個数表示)
        Me.cntBody.Controls.Add(Me.gccB容量)
        Me.cntBody.Controls.Add(Me.gccB単位名)
        Me.cntBody.Controls.Add(Me.gccB献立コード)
        Me.cntBody.Controls.Add(Me.gccB規格名称)
        Me.cntBody.Location = New System.Drawing.Point(9, 396)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(924, 60)
        Me.cntBody.TabIndex = 1
        '
        'gcfB終売区分
        '
        Me.gcfB終売区分.BackColor = System.Drawing.Color.White
        Me.gcfB終売区分.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcfB終売区分.Location = New System.Drawing.Point(856, 30)
        Me.gcfB終売区分.Name = "gcfB終売区分"
        Me.gcfB終売区分.Size = New System.Drawing.Size(49, 22)
        Me.gcfB終売区分.TabIndex = 10
        Me.gcfB終売区分.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcfB終売区分.UseVisualStyleBackColor = False
        '
        'gctB終売
        '
        Me.gctB終売.BackColor = System.Drawing.Color.White
        Me.gctB終売.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB終売.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB終売.Location = New System.Drawing.Point(854, 29)
        Me.gctB終売.Name = "gctB終売"
        Me.gctB終売.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gctB終売.Size = New System.Drawing.Size(52, 24)
        Me.gctB終売.TabIndex = 10
        Me.gctB終売.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gctB終売.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfB発注主規格
        '
        Me.gcfB発注主規格.BackColor = System.Drawing.Color.White
        Me.gcfB発注主規格.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcfB発注主規格.Location = New System.Drawing.Point(598, 30)
        Me.gcfB発注主規格.Name = "gcfB発注主規格"
        Me.gcfB発注主規格.Size = New System.Drawing.Size(91, 22)
        Me.gcfB発注主規格.TabIndex = 7
        Me.gcfB発注主規格.Text = "主発注"
        Me.gcfB発注主規格.UseVisualStyleBackColor = False
        '
        'gctB発注主規格
        '
        Me.gctB発注主規格.BackColor = System.Drawing.Color.White
        Me.gctB発注主規格.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB発注主規格.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB発注主規格.Location = New System.Drawing.Point(596, 29)
        Me.gctB発注主規格.Name = "gctB発注主規格"
        Me.gctB発注主規格.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gctB発注主規格.Size = New System.Drawing.Size(94, 24)
        Me.gctB発注主規格.TabIndex = 7
        Me.gctB発注主規格.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gctB発注主規格.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB分類
        '
        Me.gccB分類.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB分類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB分類.DisabledForeColor = System.Drawing.Color.White
        Me.gccB分類.ForeColor = System.Drawing.Color.White
        Me.gccB分類.Location = New System.Drawing.Point(799, 6)
        Me.gccB分類.Name = "gccB分類"
        Me.gccB分類.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB分類.Size = New System.Drawing.Size(56, 24)
        Me.gccB分類.TabIndex = 75
        Me.gccB分類.Text = "分類"
        Me.gccB分類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB分類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB終売区分
        '
        Me.gccB終売区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB終売区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB終売区分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB終売区分.ForeColor = System.Drawing.Color.White
        Me.gccB終売区分.Location = New System.Drawing.Point(854, 6)
        Me.gccB終売区分.Name = "gccB終売区分"
        Me.gccB終売区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB終売区分.Size = New System.Drawing.Size(52, 24)
        Me.gccB終売区分.TabIndex = 74
        Me.gccB終売区分.Text = "終売"
        Me.gccB終売区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB終売区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB発注主規格
        '
        Me.gccB発注主規格.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB発注主規格.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB発注主規格.DisabledForeColor = System.Drawing.Color.White
        Me.gccB発注主規格.ForeColor = System.Drawing.Color.White
        Me.gccB発注主規格.Location = New System.Drawing.Point(596, 6)
        Me.gccB発注主規格.Name = "gccB発注主規格"
        Me.gccB発注主規格.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB発注主規格.Size = New System.Drawing.Size(94, 24)
        Me.gccB発注主規格.TabIndex = 72
        Me.gccB発注主規格.Text = "発注主規格"
        Me.gccB発注主規格.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB発注主規格.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB規格単価
        '
        Me.gccB規格単価.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB規格単価.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB規格単価.DisabledForeColor = System.Drawing.Color.White
        Me.gccB規格単価.ForeColor = System.Drawing.Color.White
        Me.gccB規格単価.Location = New System.Drawing.Point(503, 6)
        Me.gccB規格単価.Name = "gccB規格単価"
        Me.gccB規格単価.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB規格単価.Size = New System.Drawing.Size(94, 24)
        Me.gccB規格単価.TabIndex = 17
        Me.gccB規格単価.Text = "規格単価"
        Me.gccB規格単価.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB規格単価.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB一個あたり容量
        '
        Me.gccB一個あたり容量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB一個あたり容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB一個あたり容量.DisabledForeColor = System.Drawing.Color.White
        Me.gccB一個あたり容量.ForeColor = System.Drawing.Color.White
        Me.gccB一個あたり容量.Location = New System.Drawing.Point(164, 6)
        Me.gccB一個あたり容量.Name = "gccB一個あたり容量"
        Me.gccB一個あたり容量.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB一個あたり容量.Size = New System.Drawing.Size(129, 24)
        Me.gccB一個あたり容量.TabIndex = 13
        Me.gccB一個あたり容量.Text = "一個あたり容量"
        Me.gccB一個あたり容量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB一個あたり容量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB入数
        '
        Me.gccB入数.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB入数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB入数.DisabledForeColor = System.Drawing.Color.White
        Me.gccB入数.ForeColor = System.Drawing.Color.White
        Me.gccB入数.Location = New System.Drawing.Point(109, 6)
        Me.gccB入数.Name = "gccB入数"
        Me.gccB入数.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB入数.Size = New System.Drawing.Size(56, 24)
        Me.gccB入数.TabIndex = 11
        Me.gccB入数.Text = "入数"
        Me.gccB入数.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB入数.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB容量
        '
        Me.gccB容量.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB容量.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB容量.DisabledForeColor = System.Drawing.Color.White
        Me.gccB容量.ForeColor = System.Drawing.Color.White
        Me.gccB容量.Location = New System.Drawing.Point(4, 6)
        Me.gccB容量.Name = "gccB容量"
        Me.gccB容量.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB容量.Size = New System.Drawing.Size(106, 24)
        Me.gccB容量.TabIndex = 9
        Me.gccB容量.Text = "容  量"
        Me.gccB容量.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB容量.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB単位名
        '
        Me.gccB単位名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB単位名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB単位名.DisabledForeColor = System.Drawing.Color.White
        Me.gccB単位名.ForeColor = System.Drawing.Color.White
        Me.gccB単位名.Location = New System.Drawing.Point(418, 6)
        Me.gccB単位名.Name = "gccB単位名"
        Me.gccB単位名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB単位名.Size = New System.Drawing.Size(86, 24)
        Me.gccB単位名.TabIndex = 8
        Me.gccB単位名.Text = "単位名"
        Me.gccB単位名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB単位名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB献立コード
        '
        Me.gccB献立コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB献立コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB献立コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccB献立コード.ForeColor = System.Drawing.Color.White
        Me.gccB献立コード.Location = New System.Drawing.Point(689, 6)
        Me.gccB献立コード.Name = "gccB献立コード"
        Me.gccB献立コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB献立コード.Size = New System.Drawing.Size(111, 24)
        Me.gccB献立コード.TabIndex = 7
        Me.gccB献立コード.Text = "発注コード"
        Me.gccB献立コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB献立コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gccB規格名称
        '
        Me.gccB規格名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB規格名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB規格名称.DisabledForeColor = System.Drawing.Color.White
        Me.gccB規格名称.ForeColor = System.Drawing.Color.White
        Me.gccB規格名称.Location = New System.Drawing.Point(292, 6)
        Me.gccB規格名称.Name = "gccB規格名称"
        Me.gccB規格名称.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB規格名称.Size = New System.Drawing.Size(127, 24)
        Me.gccB規格名称.TabIndex = 6
        Me.gccB規格名称.Text = "規格名称"
        Me.gccB規格名称.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB規格名称.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cntButtons1.Controls.Add(Me.gcb取消)
        Me.cntButtons1.Controls.Add(Me.gcb登録_S1)
        Me.cntButtons1.Controls.Add(Me.gcb前表示)
        Me.cntButtons1.Controls.Add(Me.gcb次表示)
        Me.cntButtons1.Controls.Add(Me.gcb削除)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(81, 462)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(777, 40)
        Me.cntButtons1.TabIndex = 6
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(515, 4)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(129, 33)
        Me.gcb取消.TabIndex = 13
        Me.gcb取消.Text = "取 消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb登録_S1
        '
        Me.gcb登録_S1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb登録_S1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録_S1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録_S1.Location = New System.Drawing.Point(260, 4)
        Me.gcb登録_S1.Name = "gcb登録_S1"
        Me.gcb登録_S1.PreventMultipleClick = True
        Me.gcb登録_S1.Size = New System.Drawing.Size(129, 33)
        Me.gcb登録_S1.TabIndex = 2
        Me.gcb登録_S1.Text = "登 録(F6)"
        Me.gcb登録_S1.UseVisualStyleBackColor = False
        '
        'gcb前表示
        '
        Me.gcb前表示.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb前表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示.Location = New System.Drawing.Point(132, 4)
        Me.gcb前表示.Name = "gcb前表示"
        Me.gcb前表示.PreventMultipleClick = True
        Me.gcb前表示.Size = New System.Drawing.Size(129, 33)
        Me.gcb前表示.TabIndex = 1
        Me.gcb前表示.Text = "前表示(F2)"
        Me.gcb前表示.UseVisualStyleBackColor = False
        '
        'gcb次表示
        '
        Me.gcb次表示.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb次表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示.Location = New System.Drawing.Point(4, 4)
        Me.gcb次表示.Name = "gcb次表示"
        Me.gcb次表示.PreventMultipleClick = True
        Me.gcb次表示.Size = New System.Drawing.Size(129, 33)
        Me.gcb次表示.TabIndex = 0
        Me.gcb次表示.Text = "次表示(F1)"
        Me.gcb次表示.UseVisualStyleBackColor = False
        '
        'gcb削除
        '
        Me.gcb削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(388, 4)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(129, 33)
        Me.gcb削除.TabIndex = 3
        Me.gcb削除.Text = "削 除 (F7)"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(643, 4)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(129, 33)
        Me.gcb終了.TabIndex = 5
        Me.gcb終了.Text = "終 了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'SKYS041_MainF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(943, 513)
        Me.Controls.Add(Me.cntButtons1)
        Me.Controls.Add(Me.gmrGrid)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYS041_MainF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "食品規格作成"
        CType(Me.cmbB個数表示, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcrB一個あたり容量, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB規格単価, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB容量, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB発注コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB入数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB規格名称, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntHead.ResumeLayout(False)
        CType(Me.gcrH仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gmrGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.cntButtons1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb削除 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb登録_S1 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb前表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb次表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccB規格名称 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB容量 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB単位名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB献立コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbB個数表示 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcNumberValidator1 As GrapeCity.Win.Editors.GcNumberValidator
    Friend WithEvents gcrH個数表示 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH個数表示 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrH食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH仕入先 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrH仕入先コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcrH仕入先名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctH食品コード As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccH食品コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB容量 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcrB一個あたり容量 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccB一個あたり容量 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB入数 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccB入数 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB規格名称 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccB終売区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfB終売区分 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gccB発注主規格 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfB発注主規格 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gccB規格単価 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB規格単価 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gctB発注コード As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcnB分類 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccB分類 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB発注主規格 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB終売 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme

End Class

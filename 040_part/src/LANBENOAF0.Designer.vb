<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LANBENOAF0
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField7 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcMouse1 = New GrapeCity.Win.Components.GcMouse(Me.components)
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コードTO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コードFR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc連番 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc食事区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn連番TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn連番FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcLabel5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn食事区分TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc学校コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfから = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc期間 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn食事区分FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc対象コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb印刷 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcbプレビュー = New GrapeCity.Win.Buttons.GcButton()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理内容1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc処理内容 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コードTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コードFR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn連番TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn連番FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分FR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntHead.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcMouse1
        '
        Me.GcMouse1.TargetForm = Me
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(523, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'GcShortcut1
        '
        '
        'gcn期間日TO
        '
        Me.gcn期間日TO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間日TO.BackColor = System.Drawing.Color.White
        Me.gcn期間日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 2
        Me.gcn期間日TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn期間日TO.DropDown.AllowDrop = False
        Me.gcn期間日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間日TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日TO.Fields.IntegerPart.MinDigits = 2
        Me.gcn期間日TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.HighlightText = True
        Me.gcn期間日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日TO.Location = New System.Drawing.Point(405, 36)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back}, New Object() {Me.gcn期間日TO, Me.gcn期間日TO, Me.gcn期間日TO, Me.gcn期間日TO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 13
        Me.gcn期間日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間日FR
        '
        Me.gcn期間日FR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間日FR.BackColor = System.Drawing.Color.White
        Me.gcn期間日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField2.MinDigits = 2
        Me.gcn期間日FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField2})
        Me.gcn期間日FR.DropDown.AllowDrop = False
        Me.gcn期間日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間日FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日FR.Fields.IntegerPart.MinDigits = 2
        Me.gcn期間日FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.HighlightText = True
        Me.gcn期間日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日FR.Location = New System.Drawing.Point(319, 36)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back}, New Object() {Me.gcn期間日FR, Me.gcn期間日FR, Me.gcn期間日FR, Me.gcn期間日FR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 10
        Me.gcn期間日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間月
        '
        Me.gcn期間月.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間月.BackColor = System.Drawing.Color.White
        Me.gcn期間月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間月.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField3.MinDigits = 2
        Me.gcn期間月.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField3})
        Me.gcn期間月.DropDown.AllowDrop = False
        Me.gcn期間月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間月.Fields.IntegerPart.MinDigits = 2
        Me.gcn期間月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間月.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月.HighlightText = True
        Me.gcn期間月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月.Location = New System.Drawing.Point(269, 36)
        Me.gcn期間月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間月.Name = "gcn期間月"
        Me.gcn期間月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back}, New Object() {Me.gcn期間月, Me.gcn期間月, Me.gcn期間月, Me.gcn期間月}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn期間月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月.Spin.AllowSpin = False
        Me.gcn期間月.TabIndex = 8
        Me.gcn期間月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間年
        '
        Me.gcn期間年.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間年.BackColor = System.Drawing.Color.White
        Me.gcn期間年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間年.DropDown.AllowDrop = False
        Me.gcn期間年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn期間年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn期間年.ForeColor = System.Drawing.Color.Black
        Me.gcn期間年.HighlightText = True
        Me.gcn期間年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間年.Location = New System.Drawing.Point(204, 36)
        Me.gcn期間年.Name = "gcn期間年"
        Me.gcn期間年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back}, New Object() {Me.gcn期間年, Me.gcn期間年, Me.gcn期間年, Me.gcn期間年}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn期間年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年.Spin.AllowSpin = False
        Me.gcn期間年.TabIndex = 6
        Me.gcn期間年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コードTO
        '
        Me.gcn学校コードTO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn学校コードTO.BackColor = System.Drawing.Color.White
        Me.gcn学校コードTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn学校コードTO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コードTO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コードTO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField4.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField4.MinDigits = 6
        Me.gcn学校コードTO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField4})
        Me.gcn学校コードTO.DropDown.AllowDrop = False
        Me.gcn学校コードTO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コードTO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn学校コードTO.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コードTO.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コードTO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn学校コードTO.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コードTO.HighlightText = True
        Me.gcn学校コードTO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コードTO.Location = New System.Drawing.Point(300, 7)
        Me.gcn学校コードTO.Name = "gcn学校コードTO"
        Me.gcn学校コードTO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn学校コードTO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back}, New Object() {Me.gcn学校コードTO, Me.gcn学校コードTO, Me.gcn学校コードTO, Me.gcn学校コードTO}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn学校コードTO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コードTO.Size = New System.Drawing.Size(60, 24)
        Me.gcn学校コードTO.Spin.AllowSpin = False
        Me.gcn学校コードTO.TabIndex = 4
        Me.gcn学校コードTO.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コードTO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コードFR
        '
        Me.gcn学校コードFR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn学校コードFR.BackColor = System.Drawing.Color.White
        Me.gcn学校コードFR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn学校コードFR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コードFR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コードFR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField5.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField5.MinDigits = 6
        Me.gcn学校コードFR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField5})
        Me.gcn学校コードFR.DropDown.AllowDrop = False
        Me.gcn学校コードFR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コードFR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn学校コードFR.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コードFR.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コードFR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn学校コードFR.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コードFR.HighlightText = True
        Me.gcn学校コードFR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コードFR.Location = New System.Drawing.Point(204, 7)
        Me.gcn学校コードFR.Name = "gcn学校コードFR"
        Me.gcn学校コードFR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn学校コードFR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back}, New Object() {Me.gcn学校コードFR, Me.gcn学校コードFR, Me.gcn学校コードFR, Me.gcn学校コードFR}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gcn学校コードFR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コードFR.Size = New System.Drawing.Size(60, 24)
        Me.gcn学校コードFR.Spin.AllowSpin = False
        Me.gcn学校コードFR.TabIndex = 2
        Me.gcn学校コードFR.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コードFR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntBody.Controls.Add(Me.gcc連番)
        Me.cntBody.Controls.Add(Me.gcc食事区分)
        Me.cntBody.Controls.Add(Me.GcLabel6)
        Me.cntBody.Controls.Add(Me.gcn連番TO)
        Me.cntBody.Controls.Add(Me.gcn連番FR)
        Me.cntBody.Controls.Add(Me.GcLabel5)
        Me.cntBody.Controls.Add(Me.gcn食事区分TO)
        Me.cntBody.Controls.Add(Me.gcc学校コード)
        Me.cntBody.Controls.Add(Me.gcn学校コードTO)
        Me.cntBody.Controls.Add(Me.GcLabel4)
        Me.cntBody.Controls.Add(Me.gcn学校コードFR)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.GcLabel2)
        Me.cntBody.Controls.Add(Me.gcfから)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.gcf日)
        Me.cntBody.Controls.Add(Me.gcn期間月)
        Me.cntBody.Controls.Add(Me.gcn期間年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcc期間)
        Me.cntBody.Controls.Add(Me.gcn食事区分FR)
        Me.cntBody.Controls.Add(Me.gcc対象コード)
        Me.cntBody.Location = New System.Drawing.Point(6, 94)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(510, 128)
        Me.cntBody.TabIndex = 2
        '
        'gcc連番
        '
        Me.gcc連番.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc連番.DisabledForeColor = System.Drawing.Color.White
        Me.gcc連番.ForeColor = System.Drawing.Color.White
        Me.gcc連番.Location = New System.Drawing.Point(111, 94)
        Me.gcc連番.Name = "gcc連番"
        Me.gcc連番.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc連番.Size = New System.Drawing.Size(93, 24)
        Me.gcc連番.TabIndex = 19
        Me.gcc連番.Text = "連番"
        Me.gcc連番.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc連番.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc食事区分
        '
        Me.gcc食事区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食事区分.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食事区分.ForeColor = System.Drawing.Color.White
        Me.gcc食事区分.Location = New System.Drawing.Point(111, 65)
        Me.gcc食事区分.Name = "gcc食事区分"
        Me.gcc食事区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食事区分.Size = New System.Drawing.Size(93, 24)
        Me.gcc食事区分.TabIndex = 15
        Me.gcc食事区分.Text = "食事区分"
        Me.gcc食事区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc食事区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel6
        '
        Me.GcLabel6.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel6.Location = New System.Drawing.Point(237, 94)
        Me.GcLabel6.Name = "GcLabel6"
        Me.GcLabel6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel6.Size = New System.Drawing.Size(23, 24)
        Me.GcLabel6.TabIndex = 21
        Me.GcLabel6.Text = "～"
        Me.GcLabel6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn連番TO
        '
        Me.gcn連番TO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn連番TO.BackColor = System.Drawing.Color.White
        Me.gcn連番TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn連番TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn連番TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField6.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField6.MinDigits = 0
        Me.gcn連番TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField6})
        Me.gcn連番TO.DropDown.AllowDrop = False
        Me.gcn連番TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn連番TO.Fields.IntegerPart.MaxDigits = 9
        Me.gcn連番TO.ForeColor = System.Drawing.Color.Black
        Me.gcn連番TO.HighlightText = True
        Me.gcn連番TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番TO.Location = New System.Drawing.Point(264, 94)
        Me.gcn連番TO.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番TO.Name = "gcn連番TO"
        Me.gcn連番TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn連番TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn連番TO.Spin.AllowSpin = False
        Me.gcn連番TO.TabIndex = 22
        Me.gcn連番TO.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn連番FR
        '
        Me.gcn連番FR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn連番FR.BackColor = System.Drawing.Color.White
        Me.gcn連番FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn連番FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn連番FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField7.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField7.MinDigits = 0
        Me.gcn連番FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField2, NumberIntegerPartDisplayField7})
        Me.gcn連番FR.DropDown.AllowDrop = False
        Me.gcn連番FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn連番FR.Fields.IntegerPart.MaxDigits = 9
        Me.gcn連番FR.ForeColor = System.Drawing.Color.Black
        Me.gcn連番FR.HighlightText = True
        Me.gcn連番FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番FR.Location = New System.Drawing.Point(204, 94)
        Me.gcn連番FR.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn連番FR.Name = "gcn連番FR"
        Me.gcn連番FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn連番FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn連番FR.Spin.AllowSpin = False
        Me.gcn連番FR.TabIndex = 20
        Me.gcn連番FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'GcLabel5
        '
        Me.GcLabel5.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel5.Location = New System.Drawing.Point(237, 65)
        Me.GcLabel5.Name = "GcLabel5"
        Me.GcLabel5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel5.Size = New System.Drawing.Size(23, 24)
        Me.GcLabel5.TabIndex = 17
        Me.GcLabel5.Text = "～"
        Me.GcLabel5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn食事区分TO
        '
        Me.gcn食事区分TO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn食事区分TO.BackColor = System.Drawing.Color.White
        Me.gcn食事区分TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食事区分TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食事区分TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.DropDown.AllowDrop = False
        Me.gcn食事区分TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn食事区分TO.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn食事区分TO.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.HighlightText = True
        Me.gcn食事区分TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分TO.Location = New System.Drawing.Point(264, 65)
        Me.gcn食事区分TO.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分TO.Name = "gcn食事区分TO"
        Me.gcn食事区分TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn食事区分TO.Spin.AllowSpin = False
        Me.gcn食事区分TO.TabIndex = 18
        Me.gcn食事区分TO.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc学校コード
        '
        Me.gcc学校コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc学校コード.DisabledForeColor = System.Drawing.Color.White
        Me.gcc学校コード.ForeColor = System.Drawing.Color.White
        Me.gcc学校コード.Location = New System.Drawing.Point(111, 7)
        Me.gcc学校コード.Name = "gcc学校コード"
        Me.gcc学校コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc学校コード.Size = New System.Drawing.Size(93, 24)
        Me.gcc学校コード.TabIndex = 1
        Me.gcc学校コード.Text = "学校コード"
        Me.gcc学校コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc学校コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel4
        '
        Me.GcLabel4.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel4.Location = New System.Drawing.Point(271, 7)
        Me.GcLabel4.Name = "GcLabel4"
        Me.GcLabel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel4.Size = New System.Drawing.Size(23, 24)
        Me.GcLabel4.TabIndex = 3
        Me.GcLabel4.Text = "～"
        Me.GcLabel4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel2
        '
        Me.GcLabel2.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel2.Location = New System.Drawing.Point(431, 36)
        Me.GcLabel2.Name = "GcLabel2"
        Me.GcLabel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel2.Size = New System.Drawing.Size(26, 24)
        Me.GcLabel2.TabIndex = 14
        Me.GcLabel2.Text = "日"
        Me.GcLabel2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfから
        '
        Me.gcfから.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfから.Location = New System.Drawing.Point(378, 36)
        Me.gcfから.Name = "gcfから"
        Me.gcfから.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfから.Size = New System.Drawing.Size(23, 24)
        Me.gcfから.TabIndex = 12
        Me.gcfから.Text = "～"
        Me.gcfから.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfから.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf日
        '
        Me.gcf日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日.Location = New System.Drawing.Point(345, 36)
        Me.gcf日.Name = "gcf日"
        Me.gcf日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日.Size = New System.Drawing.Size(26, 24)
        Me.gcf日.TabIndex = 11
        Me.gcf日.Text = "日"
        Me.gcf日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(295, 36)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 9
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(246, 36)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 7
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc期間
        '
        Me.gcc期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc期間.DisabledForeColor = System.Drawing.Color.White
        Me.gcc期間.ForeColor = System.Drawing.Color.White
        Me.gcc期間.Location = New System.Drawing.Point(111, 36)
        Me.gcc期間.Name = "gcc期間"
        Me.gcc期間.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc期間.Size = New System.Drawing.Size(93, 24)
        Me.gcc期間.TabIndex = 5
        Me.gcc期間.Text = "期間"
        Me.gcc期間.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc期間.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn食事区分FR
        '
        Me.gcn食事区分FR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn食事区分FR.BackColor = System.Drawing.Color.White
        Me.gcn食事区分FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食事区分FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食事区分FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.DropDown.AllowDrop = False
        Me.gcn食事区分FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn食事区分FR.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn食事区分FR.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.HighlightText = True
        Me.gcn食事区分FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分FR.Location = New System.Drawing.Point(204, 65)
        Me.gcn食事区分FR.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分FR.Name = "gcn食事区分FR"
        Me.gcn食事区分FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn食事区分FR.Spin.AllowSpin = False
        Me.gcn食事区分FR.TabIndex = 16
        Me.gcn食事区分FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc対象コード
        '
        Me.gcc対象コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象コード.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象コード.ForeColor = System.Drawing.Color.White
        Me.gcc対象コード.Location = New System.Drawing.Point(7, 7)
        Me.gcc対象コード.Name = "gcc対象コード"
        Me.gcc対象コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象コード.Size = New System.Drawing.Size(97, 24)
        Me.gcc対象コード.TabIndex = 0
        Me.gcc対象コード.Text = "【入力範囲】"
        Me.gcc対象コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc対象コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcStylePlus1
        '
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(366, 68)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(105, 27)
        Me.gcb終了.TabIndex = 8
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(250, 68)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(105, 27)
        Me.gcb取消.TabIndex = 7
        Me.gcb取消.Text = "取消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(6, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(97, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb印刷
        '
        Me.gcb印刷.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb印刷.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb印刷.Location = New System.Drawing.Point(134, 68)
        Me.gcb印刷.Name = "gcb印刷"
        Me.gcb印刷.PreventMultipleClick = True
        Me.gcb印刷.Size = New System.Drawing.Size(105, 27)
        Me.gcb印刷.TabIndex = 4
        Me.gcb印刷.Text = "印刷(F5)"
        Me.gcb印刷.UseVisualStyleBackColor = False
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntButtons.Controls.Add(Me.gcbプレビュー)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb印刷)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 224)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(510, 101)
        Me.cntButtons.TabIndex = 3
        '
        'gcbプレビュー
        '
        Me.gcbプレビュー.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbプレビュー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbプレビュー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbプレビュー.Location = New System.Drawing.Point(18, 68)
        Me.gcbプレビュー.Name = "gcbプレビュー"
        Me.gcbプレビュー.PreventMultipleClick = True
        Me.gcbプレビュー.Size = New System.Drawing.Size(105, 27)
        Me.gcbプレビュー.TabIndex = 3
        Me.gcbプレビュー.Text = "ﾌﾟﾚﾋﾞｭｰ(F4)"
        Me.gcbプレビュー.UseVisualStyleBackColor = False
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(129, 31)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(360, 1)
        Me.linライン1.TabIndex = 3
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(129, 55)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(360, 1)
        Me.linライン2.TabIndex = 28
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(129, 32)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(360, 24)
        Me.gcf操作案内2.TabIndex = 2
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(129, 8)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(360, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntHead
        '
        Me.cntHead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.[True]
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.[Default])
        Me.cntHead.Controls.Add(Me.GcLabel1)
        Me.cntHead.Controls.Add(Me.GcLabel3)
        Me.cntHead.Controls.Add(Me.gcf処理内容2)
        Me.cntHead.Controls.Add(Me.gcf処理内容1)
        Me.cntHead.Controls.Add(Me.gcc処理内容)
        Me.cntHead.Location = New System.Drawing.Point(6, 27)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(510, 65)
        Me.cntHead.TabIndex = 1
        '
        'GcLabel1
        '
        Me.GcLabel1.BackColor = System.Drawing.Color.Black
        Me.GcLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel1.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel1.Location = New System.Drawing.Point(129, 31)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel1.Size = New System.Drawing.Size(360, 1)
        Me.GcLabel1.TabIndex = 3
        Me.GcLabel1.Text = "～"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel3
        '
        Me.GcLabel3.BackColor = System.Drawing.Color.Black
        Me.GcLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel3.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel3.Location = New System.Drawing.Point(129, 55)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel3.Size = New System.Drawing.Size(360, 1)
        Me.GcLabel3.TabIndex = 4
        Me.GcLabel3.Text = "～"
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容2
        '
        Me.gcf処理内容2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容2.Location = New System.Drawing.Point(129, 32)
        Me.gcf処理内容2.Name = "gcf処理内容2"
        Me.gcf処理内容2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容2.Size = New System.Drawing.Size(360, 24)
        Me.gcf処理内容2.TabIndex = 2
        Me.gcf処理内容2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理内容2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理内容1
        '
        Me.gcf処理内容1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容1.Location = New System.Drawing.Point(129, 8)
        Me.gcf処理内容1.Name = "gcf処理内容1"
        Me.gcf処理内容1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容1.Size = New System.Drawing.Size(360, 24)
        Me.gcf処理内容1.TabIndex = 1
        Me.gcf処理内容1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" & _
            "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理内容1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc処理内容
        '
        Me.gcc処理内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理内容.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理内容.ForeColor = System.Drawing.Color.White
        Me.gcc処理内容.Location = New System.Drawing.Point(6, 6)
        Me.gcc処理内容.Name = "gcc処理内容"
        Me.gcc処理内容.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理内容.Size = New System.Drawing.Size(97, 24)
        Me.gcc処理内容.TabIndex = 0
        Me.gcc処理内容.Text = "【処理内容】"
        Me.gcc処理内容.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc処理内容.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'LANBENOAF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(523, 329)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "LANBENOAF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コードTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コードFR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcn連番TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn連番FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分FR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb印刷 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcn食事区分FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc対象コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn食事区分TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc学校コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コードTO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcLabel4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コードFR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc期間 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn連番FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc連番 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc食事区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn連番TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcbプレビュー As GrapeCity.Win.Buttons.GcButton
End Class

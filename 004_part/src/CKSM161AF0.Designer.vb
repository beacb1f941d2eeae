<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CKSM161AF0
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberSignDisplayField7 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField7 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField8 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField8 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn連番TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn連番FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食事区分TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コードTO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn学校コードFR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn食事区分FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.cnt食品名 = New GrapeCity.Win.Containers.GcContainer()
        Me.rdo正式名 = New System.Windows.Forms.RadioButton()
        Me.rdo略名 = New System.Windows.Forms.RadioButton()
        Me.gcc食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf連番範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf食費区分範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf学校コード範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfから = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb作成 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gcn連番TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn連番FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コードTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn学校コードFR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn食事区分FR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.cnt食品名.SuspendLayout()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn連番TO
        '
        Me.gcn連番TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn連番TO.BackColor = System.Drawing.Color.White
        Me.gcn連番TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn連番TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn連番TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField7.GroupSizes = New Integer(-1) {}
        NumberIntegerPartDisplayField7.MinDigits = 0
        Me.gcn連番TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField7, NumberIntegerPartDisplayField7})
        Me.gcn連番TO.DropDown.AllowDrop = False
        Me.gcn連番TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番TO.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn連番TO.Fields.IntegerPart.MaxDigits = 9
        Me.gcn連番TO.ForeColor = System.Drawing.Color.Black
        Me.gcn連番TO.HighlightText = True
        Me.gcn連番TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番TO.Location = New System.Drawing.Point(186, 102)
        Me.gcn連番TO.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番TO.Name = "gcn連番TO"
        Me.gcn連番TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn連番TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn連番TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn連番TO.Spin.AllowSpin = False
        Me.gcn連番TO.TabIndex = 16
        Me.gcn連番TO.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn連番FR
        '
        Me.gcn連番FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn連番FR.BackColor = System.Drawing.Color.White
        Me.gcn連番FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn連番FR, "【連番】")
        Me.gcn連番FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn連番FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField8.GroupSizes = New Integer(-1) {}
        NumberIntegerPartDisplayField8.MinDigits = 0
        Me.gcn連番FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField8, NumberIntegerPartDisplayField8})
        Me.gcn連番FR.DropDown.AllowDrop = False
        Me.gcn連番FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番FR.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn連番FR.Fields.IntegerPart.MaxDigits = 9
        Me.gcn連番FR.ForeColor = System.Drawing.Color.Black
        Me.gcn連番FR.HighlightText = True
        Me.gcn連番FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番FR.Location = New System.Drawing.Point(126, 102)
        Me.gcn連番FR.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn連番FR.Name = "gcn連番FR"
        Me.gcn連番FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn連番FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn連番FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn連番FR.Spin.AllowSpin = False
        Me.gcn連番FR.TabIndex = 15
        Me.gcn連番FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn食事区分TO
        '
        Me.gcn食事区分TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn食事区分TO.BackColor = System.Drawing.Color.White
        Me.gcn食事区分TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食事区分TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食事区分TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.DropDown.AllowDrop = False
        Me.gcn食事区分TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分TO.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn食事区分TO.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn食事区分TO.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分TO.HighlightText = True
        Me.gcn食事区分TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分TO.Location = New System.Drawing.Point(186, 73)
        Me.gcn食事区分TO.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分TO.Name = "gcn食事区分TO"
        Me.gcn食事区分TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食事区分TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn食事区分TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn食事区分TO.Spin.AllowSpin = False
        Me.gcn食事区分TO.TabIndex = 14
        Me.gcn食事区分TO.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コードTO
        '
        Me.gcn学校コードTO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn学校コードTO.BackColor = System.Drawing.Color.White
        Me.gcn学校コードTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn学校コードTO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コードTO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コードTO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(-1) {}
        NumberIntegerPartDisplayField2.MinDigits = 6
        Me.gcn学校コードTO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField2})
        Me.gcn学校コードTO.DropDown.AllowDrop = False
        Me.gcn学校コードTO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コードTO.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn学校コードTO.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コードTO.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コードTO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn学校コードTO.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コードTO.HighlightText = True
        Me.gcn学校コードTO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コードTO.Location = New System.Drawing.Point(222, 15)
        Me.gcn学校コードTO.Name = "gcn学校コードTO"
        Me.gcn学校コードTO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn学校コードTO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn学校コードTO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コードTO.Size = New System.Drawing.Size(60, 24)
        Me.gcn学校コードTO.Spin.AllowSpin = False
        Me.gcn学校コードTO.TabIndex = 2
        Me.gcn学校コードTO.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コードTO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn学校コードFR
        '
        Me.gcn学校コードFR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn学校コードFR.BackColor = System.Drawing.Color.White
        Me.gcn学校コードFR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn学校コードFR, "【学校コード】")
        Me.gcn学校コードFR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn学校コードFR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn学校コードFR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(-1) {}
        NumberIntegerPartDisplayField1.MinDigits = 6
        Me.gcn学校コードFR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn学校コードFR.DropDown.AllowDrop = False
        Me.gcn学校コードFR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn学校コードFR.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn学校コードFR.Fields.IntegerPart.MaxDigits = 6
        Me.gcn学校コードFR.Fields.IntegerPart.MinDigits = 6
        Me.gcn学校コードFR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn学校コードFR.ForeColor = System.Drawing.Color.Black
        Me.gcn学校コードFR.HighlightText = True
        Me.gcn学校コードFR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn学校コードFR.Location = New System.Drawing.Point(126, 15)
        Me.gcn学校コードFR.Name = "gcn学校コードFR"
        Me.gcn学校コードFR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn学校コードFR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn学校コードFR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn学校コードFR.Size = New System.Drawing.Size(60, 24)
        Me.gcn学校コードFR.Spin.AllowSpin = False
        Me.gcn学校コードFR.TabIndex = 0
        Me.gcn学校コードFR.Value = New Decimal(New Integer() {123, 0, 0, 0})
        Me.gcn学校コードFR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間日TO
        '
        Me.gcn期間日TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn期間日TO.BackColor = System.Drawing.Color.White
        Me.gcn期間日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.DropDown.AllowDrop = False
        Me.gcn期間日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日TO.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn期間日TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間日TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.HighlightText = True
        Me.gcn期間日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日TO.Location = New System.Drawing.Point(327, 44)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 10
        Me.gcn期間日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間日FR
        '
        Me.gcn期間日FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn期間日FR.BackColor = System.Drawing.Color.White
        Me.gcn期間日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.DropDown.AllowDrop = False
        Me.gcn期間日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日FR.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn期間日FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間日FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.HighlightText = True
        Me.gcn期間日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日FR.Location = New System.Drawing.Point(241, 44)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 7
        Me.gcn期間日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間月
        '
        Me.gcn期間月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn期間月.BackColor = System.Drawing.Color.White
        Me.gcn期間月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間月.DropDown.AllowDrop = False
        Me.gcn期間月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間月.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn期間月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間月.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間月.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間月.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月.HighlightText = True
        Me.gcn期間月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月.Location = New System.Drawing.Point(191, 44)
        Me.gcn期間月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn期間月.Name = "gcn期間月"
        Me.gcn期間月.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月.Spin.AllowSpin = False
        Me.gcn期間月.TabIndex = 5
        Me.gcn期間月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn期間年
        '
        Me.gcn期間年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn期間年.BackColor = System.Drawing.Color.White
        Me.gcn期間年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn期間年, "【作成日】")
        Me.gcn期間年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn期間年.DropDown.AllowDrop = False
        Me.gcn期間年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間年.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn期間年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn期間年.ForeColor = System.Drawing.Color.Black
        Me.gcn期間年.HighlightText = True
        Me.gcn期間年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間年.Location = New System.Drawing.Point(126, 44)
        Me.gcn期間年.Name = "gcn期間年"
        Me.gcn期間年.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年.Spin.AllowSpin = False
        Me.gcn期間年.TabIndex = 3
        Me.gcn期間年.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn食事区分FR
        '
        Me.gcn食事区分FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn食事区分FR.BackColor = System.Drawing.Color.White
        Me.gcn食事区分FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn食事区分FR, "【食事区分】")
        Me.gcn食事区分FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食事区分FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食事区分FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.DropDown.AllowDrop = False
        Me.gcn食事区分FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食事区分FR.Fields.IntegerPart.GroupSizes = New Integer(-1) {}
        Me.gcn食事区分FR.Fields.IntegerPart.MaxDigits = 1
        Me.gcn食事区分FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn食事区分FR.ForeColor = System.Drawing.Color.Black
        Me.gcn食事区分FR.HighlightText = True
        Me.gcn食事区分FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食事区分FR.Location = New System.Drawing.Point(126, 73)
        Me.gcn食事区分FR.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn食事区分FR.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分FR.Name = "gcn食事区分FR"
        Me.gcn食事区分FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食事区分FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn食事区分FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食事区分FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn食事区分FR.Spin.AllowSpin = False
        Me.gcn食事区分FR.TabIndex = 12
        Me.gcn食事区分FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn食事区分FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Auto, GrapeCity.Win.Common.TextWrapMode.Auto)
        Me.cntBody.Controls.Add(Me.cnt食品名)
        Me.cntBody.Controls.Add(Me.gcc食品名)
        Me.cntBody.Controls.Add(Me.gcf連番範囲)
        Me.cntBody.Controls.Add(Me.gcn連番TO)
        Me.cntBody.Controls.Add(Me.gcn連番FR)
        Me.cntBody.Controls.Add(Me.gcf食費区分範囲)
        Me.cntBody.Controls.Add(Me.gcn食事区分TO)
        Me.cntBody.Controls.Add(Me.gcn学校コードTO)
        Me.cntBody.Controls.Add(Me.gcf学校コード範囲)
        Me.cntBody.Controls.Add(Me.gcn学校コードFR)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.gcf日TO)
        Me.cntBody.Controls.Add(Me.gcfから)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.gcf日)
        Me.cntBody.Controls.Add(Me.gcn期間月)
        Me.cntBody.Controls.Add(Me.gcn期間年)
        Me.cntBody.Controls.Add(Me.gcf月)
        Me.cntBody.Controls.Add(Me.gcf年)
        Me.cntBody.Controls.Add(Me.gcn食事区分FR)
        Me.cntBody.Location = New System.Drawing.Point(3, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(470, 167)
        Me.cntBody.TabIndex = 7
        '
        'cnt食品名
        '
        Me.cnt食品名.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt食品名.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Auto, GrapeCity.Win.Common.TextWrapMode.Auto)
        Me.cnt食品名.Controls.Add(Me.rdo正式名)
        Me.cnt食品名.Controls.Add(Me.rdo略名)
        Me.cnt食品名.Location = New System.Drawing.Point(126, 132)
        Me.cnt食品名.Name = "cnt食品名"
        Me.cnt食品名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt食品名.Size = New System.Drawing.Size(200, 25)
        Me.cnt食品名.TabIndex = 18
        '
        'rdo正式名
        '
        Me.rdo正式名.AutoSize = True
        Me.rdo正式名.Location = New System.Drawing.Point(117, 3)
        Me.rdo正式名.Name = "rdo正式名"
        Me.rdo正式名.Size = New System.Drawing.Size(74, 20)
        Me.rdo正式名.TabIndex = 19
        Me.rdo正式名.TabStop = True
        Me.rdo正式名.Text = "正式名"
        Me.rdo正式名.UseVisualStyleBackColor = True
        '
        'rdo略名
        '
        Me.rdo略名.AutoSize = True
        Me.rdo略名.Location = New System.Drawing.Point(3, 1)
        Me.rdo略名.Name = "rdo略名"
        Me.rdo略名.Size = New System.Drawing.Size(58, 20)
        Me.rdo略名.TabIndex = 20
        Me.rdo略名.TabStop = True
        Me.rdo略名.Text = "略名"
        Me.rdo略名.UseVisualStyleBackColor = True
        '
        'gcc食品名
        '
        Me.gcc食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名.ForeColor = System.Drawing.Color.White
        Me.gcc食品名.Location = New System.Drawing.Point(6, 132)
        Me.gcc食品名.Name = "gcc食品名"
        Me.gcc食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名.Size = New System.Drawing.Size(120, 22)
        Me.gcc食品名.TabIndex = 17
        Me.gcc食品名.Text = "【食品名】"
        Me.gcc食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf連番範囲
        '
        Me.gcf連番範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf連番範囲.Location = New System.Drawing.Point(159, 102)
        Me.gcf連番範囲.Name = "gcf連番範囲"
        Me.gcf連番範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf連番範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf連番範囲.TabIndex = 43
        Me.gcf連番範囲.Text = "～"
        Me.gcf連番範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf連番範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf食費区分範囲
        '
        Me.gcf食費区分範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf食費区分範囲.Location = New System.Drawing.Point(159, 73)
        Me.gcf食費区分範囲.Name = "gcf食費区分範囲"
        Me.gcf食費区分範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf食費区分範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf食費区分範囲.TabIndex = 13
        Me.gcf食費区分範囲.Text = "～"
        Me.gcf食費区分範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf食費区分範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf学校コード範囲
        '
        Me.gcf学校コード範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf学校コード範囲.Location = New System.Drawing.Point(193, 15)
        Me.gcf学校コード範囲.Name = "gcf学校コード範囲"
        Me.gcf学校コード範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf学校コード範囲.Size = New System.Drawing.Size(23, 24)
        Me.gcf学校コード範囲.TabIndex = 1
        Me.gcf学校コード範囲.Text = "～"
        Me.gcf学校コード範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf学校コード範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf日TO
        '
        Me.gcf日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日TO.Location = New System.Drawing.Point(353, 44)
        Me.gcf日TO.Name = "gcf日TO"
        Me.gcf日TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf日TO.TabIndex = 11
        Me.gcf日TO.Text = "日"
        Me.gcf日TO.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日TO.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfから
        '
        Me.gcfから.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfから.Location = New System.Drawing.Point(300, 44)
        Me.gcfから.Name = "gcfから"
        Me.gcfから.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfから.Size = New System.Drawing.Size(23, 24)
        Me.gcfから.TabIndex = 9
        Me.gcfから.Text = "～"
        Me.gcfから.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfから.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf日
        '
        Me.gcf日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日.Location = New System.Drawing.Point(267, 44)
        Me.gcf日.Name = "gcf日"
        Me.gcf日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日.Size = New System.Drawing.Size(26, 24)
        Me.gcf日.TabIndex = 8
        Me.gcf日.Text = "日"
        Me.gcf日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf月
        '
        Me.gcf月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月.Location = New System.Drawing.Point(217, 44)
        Me.gcf月.Name = "gcf月"
        Me.gcf月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月.Size = New System.Drawing.Size(26, 24)
        Me.gcf月.TabIndex = 6
        Me.gcf月.Text = "月"
        Me.gcf月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf年
        '
        Me.gcf年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年.Location = New System.Drawing.Point(168, 44)
        Me.gcf年.Name = "gcf年"
        Me.gcf年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年.Size = New System.Drawing.Size(23, 24)
        Me.gcf年.TabIndex = 4
        Me.gcf年.Text = "年"
        Me.gcf年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Auto, GrapeCity.Win.Common.TextWrapMode.Auto)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb作成)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(3, 195)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(470, 100)
        Me.cntButtons.TabIndex = 8
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(111, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(345, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(111, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(345, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(108, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(339, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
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
        Me.gcc操作案内.Size = New System.Drawing.Size(100, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(108, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(339, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(171, 70)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(120, 27)
        Me.gcb取消.TabIndex = 6
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb作成
        '
        Me.gcb作成.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb作成.Location = New System.Drawing.Point(48, 70)
        Me.gcb作成.Name = "gcb作成"
        Me.gcb作成.PreventMultipleClick = True
        Me.gcb作成.Size = New System.Drawing.Size(120, 27)
        Me.gcb作成.TabIndex = 5
        Me.gcb作成.Text = "Excel(F3)"
        Me.gcb作成.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(294, 70)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(120, 27)
        Me.gcb終了.TabIndex = 7
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(476, 22)
        Me.TitleContainerCtrl1.TabIndex = 6
        Me.TitleContainerCtrl1.TabStop = False
        '
        'CKSM161AF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(476, 303)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "CKSM161AF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn連番TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn連番FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コードTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn学校コードFR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食事区分FR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.cnt食品名.ResumeLayout(False)
        Me.cnt食品名.PerformLayout()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb作成 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcf連番範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn連番TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn連番FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf食費区分範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn食事区分TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn学校コードTO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf学校コード範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コードFR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn食事区分FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cnt食品名 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents rdo正式名 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo略名 As System.Windows.Forms.RadioButton
    Friend WithEvents gcc食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme

End Class

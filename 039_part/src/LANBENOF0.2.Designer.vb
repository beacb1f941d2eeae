Partial Class LANBENOF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField3 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField4 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField5 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField6 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField7 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField7 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField8 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField8 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField9 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField10 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField11 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField12 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField13 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField13 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField14 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField14 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField15 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField15 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField16 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField16 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField17 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField17 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField18 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField18 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField19 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField19 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField20 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField20 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.gcn予定数量0_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量0_0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量0_0.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField1})
        Me.gcn予定数量0_0.DropDown.AllowDrop = False
        Me.gcn予定数量0_0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量0_0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量0_0.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量0_0.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量0_0.HighlightText = True
        Me.gcn予定数量0_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量0_0.Location = New System.Drawing.Point(65, 28)
        Me.gcn予定数量0_0.Name = "gcn予定数量0_0"
        Me.gcn予定数量0_0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量0_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量0_0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量0_0.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量0_0.Spin.AllowSpin = False
        Me.gcn予定数量0_0.TabIndex = 6
        Me.gcn予定数量0_0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量0_0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量0_1
        '
        Me.gcn予定数量0_1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量0_1.BackColor = System.Drawing.Color.White
        Me.gcn予定数量0_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量0_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量0_1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量0_1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField2, NumberIntegerPartDisplayField2})
        Me.gcn予定数量0_1.DropDown.AllowDrop = False
        Me.gcn予定数量0_1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量0_1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量0_1.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量0_1.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量0_1.HighlightText = True
        Me.gcn予定数量0_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量0_1.Location = New System.Drawing.Point(65, 51)
        Me.gcn予定数量0_1.Name = "gcn予定数量0_1"
        Me.gcn予定数量0_1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量0_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量0_1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量0_1.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量0_1.Spin.AllowSpin = False
        Me.gcn予定数量0_1.TabIndex = 16
        Me.gcn予定数量0_1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量0_1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量0_3
        '
        Me.gcn予定数量0_3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量0_3.BackColor = System.Drawing.Color.White
        Me.gcn予定数量0_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量0_3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量0_3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量0_3.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField3.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField3, NumberIntegerPartDisplayField3})
        Me.gcn予定数量0_3.DropDown.AllowDrop = False
        Me.gcn予定数量0_3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量0_3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量0_3.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量0_3.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量0_3.HighlightText = True
        Me.gcn予定数量0_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量0_3.Location = New System.Drawing.Point(65, 97)
        Me.gcn予定数量0_3.Name = "gcn予定数量0_3"
        Me.gcn予定数量0_3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量0_3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量0_3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量0_3.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量0_3.Spin.AllowSpin = False
        Me.gcn予定数量0_3.TabIndex = 36
        Me.gcn予定数量0_3.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量0_3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量0_2
        '
        Me.gcn予定数量0_2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量0_2.BackColor = System.Drawing.Color.White
        Me.gcn予定数量0_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量0_2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量0_2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量0_2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField4.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField4, NumberIntegerPartDisplayField4})
        Me.gcn予定数量0_2.DropDown.AllowDrop = False
        Me.gcn予定数量0_2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量0_2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量0_2.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量0_2.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量0_2.HighlightText = True
        Me.gcn予定数量0_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量0_2.Location = New System.Drawing.Point(65, 74)
        Me.gcn予定数量0_2.Name = "gcn予定数量0_2"
        Me.gcn予定数量0_2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量0_2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量0_2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量0_2.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量0_2.Spin.AllowSpin = False
        Me.gcn予定数量0_2.TabIndex = 26
        Me.gcn予定数量0_2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量0_2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量0_5
        '
        Me.gcn予定数量0_5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量0_5.BackColor = System.Drawing.Color.White
        Me.gcn予定数量0_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量0_5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量0_5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量0_5.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField5.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField5, NumberIntegerPartDisplayField5})
        Me.gcn予定数量0_5.DropDown.AllowDrop = False
        Me.gcn予定数量0_5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量0_5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量0_5.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量0_5.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量0_5.HighlightText = True
        Me.gcn予定数量0_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量0_5.Location = New System.Drawing.Point(65, 143)
        Me.gcn予定数量0_5.Name = "gcn予定数量0_5"
        Me.gcn予定数量0_5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量0_5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量0_5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量0_5.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量0_5.Spin.AllowSpin = False
        Me.gcn予定数量0_5.TabIndex = 56
        Me.gcn予定数量0_5.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量0_5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量0_4
        '
        Me.gcn予定数量0_4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量0_4.BackColor = System.Drawing.Color.White
        Me.gcn予定数量0_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量0_4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量0_4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量0_4.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField6.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField6, NumberIntegerPartDisplayField6})
        Me.gcn予定数量0_4.DropDown.AllowDrop = False
        Me.gcn予定数量0_4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量0_4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量0_4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量0_4.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量0_4.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量0_4.HighlightText = True
        Me.gcn予定数量0_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量0_4.Location = New System.Drawing.Point(65, 120)
        Me.gcn予定数量0_4.Name = "gcn予定数量0_4"
        Me.gcn予定数量0_4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量0_4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量0_4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量0_4.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量0_4.Spin.AllowSpin = False
        Me.gcn予定数量0_4.TabIndex = 46
        Me.gcn予定数量0_4.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量0_4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量1_5
        '
        Me.gcn予定数量1_5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量1_5.BackColor = System.Drawing.Color.White
        Me.gcn予定数量1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量1_5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量1_5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量1_5.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField7.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField7, NumberIntegerPartDisplayField7})
        Me.gcn予定数量1_5.DropDown.AllowDrop = False
        Me.gcn予定数量1_5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量1_5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量1_5.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量1_5.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量1_5.HighlightText = True
        Me.gcn予定数量1_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量1_5.Location = New System.Drawing.Point(119, 143)
        Me.gcn予定数量1_5.Name = "gcn予定数量1_5"
        Me.gcn予定数量1_5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量1_5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量1_5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量1_5.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量1_5.Spin.AllowSpin = False
        Me.gcn予定数量1_5.TabIndex = 57
        Me.gcn予定数量1_5.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量1_5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量1_4
        '
        Me.gcn予定数量1_4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量1_4.BackColor = System.Drawing.Color.White
        Me.gcn予定数量1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量1_4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量1_4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量1_4.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField8.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField8, NumberIntegerPartDisplayField8})
        Me.gcn予定数量1_4.DropDown.AllowDrop = False
        Me.gcn予定数量1_4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量1_4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量1_4.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量1_4.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量1_4.HighlightText = True
        Me.gcn予定数量1_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量1_4.Location = New System.Drawing.Point(119, 120)
        Me.gcn予定数量1_4.Name = "gcn予定数量1_4"
        Me.gcn予定数量1_4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量1_4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量1_4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量1_4.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量1_4.Spin.AllowSpin = False
        Me.gcn予定数量1_4.TabIndex = 47
        Me.gcn予定数量1_4.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量1_4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量1_3
        '
        Me.gcn予定数量1_3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量1_3.BackColor = System.Drawing.Color.White
        Me.gcn予定数量1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量1_3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量1_3.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量1_3.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField9.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn予定数量1_3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField9, NumberIntegerPartDisplayField9})
        Me.gcn予定数量1_3.DropDown.AllowDrop = False
        Me.gcn予定数量1_3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量1_3.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn予定数量1_3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量1_3.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量1_3.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量1_3.HighlightText = True
        Me.gcn予定数量1_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量1_3.Location = New System.Drawing.Point(119, 97)
        Me.gcn予定数量1_3.Name = "gcn予定数量1_3"
        Me.gcn予定数量1_3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量1_3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量1_3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量1_3.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量1_3.Spin.AllowSpin = False
        Me.gcn予定数量1_3.TabIndex = 37
        Me.gcn予定数量1_3.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量1_3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量1_2
        '
        Me.gcn予定数量1_2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量1_2.BackColor = System.Drawing.Color.White
        Me.gcn予定数量1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量1_2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量1_2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量1_2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField10.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField10, NumberIntegerPartDisplayField10})
        Me.gcn予定数量1_2.DropDown.AllowDrop = False
        Me.gcn予定数量1_2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量1_2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量1_2.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量1_2.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量1_2.HighlightText = True
        Me.gcn予定数量1_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量1_2.Location = New System.Drawing.Point(119, 74)
        Me.gcn予定数量1_2.Name = "gcn予定数量1_2"
        Me.gcn予定数量1_2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量1_2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量1_2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量1_2.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量1_2.Spin.AllowSpin = False
        Me.gcn予定数量1_2.TabIndex = 27
        Me.gcn予定数量1_2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量1_2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量1_1
        '
        Me.gcn予定数量1_1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量1_1.BackColor = System.Drawing.Color.White
        Me.gcn予定数量1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量1_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量1_1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量1_1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField11.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField11, NumberIntegerPartDisplayField11})
        Me.gcn予定数量1_1.DropDown.AllowDrop = False
        Me.gcn予定数量1_1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量1_1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量1_1.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量1_1.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量1_1.HighlightText = True
        Me.gcn予定数量1_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量1_1.Location = New System.Drawing.Point(119, 51)
        Me.gcn予定数量1_1.Name = "gcn予定数量1_1"
        Me.gcn予定数量1_1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量1_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量1_1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量1_1.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量1_1.Spin.AllowSpin = False
        Me.gcn予定数量1_1.TabIndex = 17
        Me.gcn予定数量1_1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量1_1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量1_0
        '
        Me.gcn予定数量1_0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量1_0.BackColor = System.Drawing.Color.White
        Me.gcn予定数量1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量1_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量1_0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量1_0.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField12.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField12, NumberIntegerPartDisplayField12})
        Me.gcn予定数量1_0.DropDown.AllowDrop = False
        Me.gcn予定数量1_0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量1_0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量1_0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量1_0.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量1_0.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量1_0.HighlightText = True
        Me.gcn予定数量1_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量1_0.Location = New System.Drawing.Point(119, 28)
        Me.gcn予定数量1_0.Name = "gcn予定数量1_0"
        Me.gcn予定数量1_0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量1_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量1_0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量1_0.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量1_0.Spin.AllowSpin = False
        Me.gcn予定数量1_0.TabIndex = 7
        Me.gcn予定数量1_0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量1_0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量3_5
        '
        Me.gcn予定数量3_5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量3_5.BackColor = System.Drawing.Color.White
        Me.gcn予定数量3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量3_5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量3_5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量3_5.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField13.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField13, NumberIntegerPartDisplayField13})
        Me.gcn予定数量3_5.DropDown.AllowDrop = False
        Me.gcn予定数量3_5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量3_5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量3_5.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量3_5.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量3_5.HighlightText = True
        Me.gcn予定数量3_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量3_5.Location = New System.Drawing.Point(227, 143)
        Me.gcn予定数量3_5.Name = "gcn予定数量3_5"
        Me.gcn予定数量3_5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量3_5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量3_5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量3_5.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量3_5.Spin.AllowSpin = False
        Me.gcn予定数量3_5.TabIndex = 59
        Me.gcn予定数量3_5.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量3_5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量3_4
        '
        Me.gcn予定数量3_4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量3_4.BackColor = System.Drawing.Color.White
        Me.gcn予定数量3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量3_4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量3_4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量3_4.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField14.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField14, NumberIntegerPartDisplayField14})
        Me.gcn予定数量3_4.DropDown.AllowDrop = False
        Me.gcn予定数量3_4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量3_4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量3_4.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量3_4.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量3_4.HighlightText = True
        Me.gcn予定数量3_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量3_4.Location = New System.Drawing.Point(227, 120)
        Me.gcn予定数量3_4.Name = "gcn予定数量3_4"
        Me.gcn予定数量3_4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量3_4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量3_4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量3_4.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量3_4.Spin.AllowSpin = False
        Me.gcn予定数量3_4.TabIndex = 49
        Me.gcn予定数量3_4.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量3_4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量3_3
        '
        Me.gcn予定数量3_3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量3_3.BackColor = System.Drawing.Color.White
        Me.gcn予定数量3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量3_3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量3_3.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量3_3.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField15.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn予定数量3_3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField15, NumberIntegerPartDisplayField15})
        Me.gcn予定数量3_3.DropDown.AllowDrop = False
        Me.gcn予定数量3_3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量3_3.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn予定数量3_3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量3_3.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量3_3.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量3_3.HighlightText = True
        Me.gcn予定数量3_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量3_3.Location = New System.Drawing.Point(227, 97)
        Me.gcn予定数量3_3.Name = "gcn予定数量3_3"
        Me.gcn予定数量3_3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量3_3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量3_3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量3_3.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量3_3.Spin.AllowSpin = False
        Me.gcn予定数量3_3.TabIndex = 39
        Me.gcn予定数量3_3.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量3_3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量3_2
        '
        Me.gcn予定数量3_2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量3_2.BackColor = System.Drawing.Color.White
        Me.gcn予定数量3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量3_2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量3_2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量3_2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField16.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField16, NumberIntegerPartDisplayField16})
        Me.gcn予定数量3_2.DropDown.AllowDrop = False
        Me.gcn予定数量3_2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量3_2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量3_2.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量3_2.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量3_2.HighlightText = True
        Me.gcn予定数量3_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量3_2.Location = New System.Drawing.Point(227, 74)
        Me.gcn予定数量3_2.Name = "gcn予定数量3_2"
        Me.gcn予定数量3_2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量3_2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量3_2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量3_2.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量3_2.Spin.AllowSpin = False
        Me.gcn予定数量3_2.TabIndex = 29
        Me.gcn予定数量3_2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量3_2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量3_1
        '
        Me.gcn予定数量3_1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量3_1.BackColor = System.Drawing.Color.White
        Me.gcn予定数量3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量3_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量3_1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量3_1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField17.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField17, NumberIntegerPartDisplayField17})
        Me.gcn予定数量3_1.DropDown.AllowDrop = False
        Me.gcn予定数量3_1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量3_1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量3_1.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量3_1.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量3_1.HighlightText = True
        Me.gcn予定数量3_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量3_1.Location = New System.Drawing.Point(227, 51)
        Me.gcn予定数量3_1.Name = "gcn予定数量3_1"
        Me.gcn予定数量3_1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量3_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量3_1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量3_1.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量3_1.Spin.AllowSpin = False
        Me.gcn予定数量3_1.TabIndex = 19
        Me.gcn予定数量3_1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量3_1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量3_0
        '
        Me.gcn予定数量3_0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量3_0.BackColor = System.Drawing.Color.White
        Me.gcn予定数量3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量3_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量3_0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量3_0.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField18.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField18, NumberIntegerPartDisplayField18})
        Me.gcn予定数量3_0.DropDown.AllowDrop = False
        Me.gcn予定数量3_0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量3_0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量3_0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量3_0.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量3_0.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量3_0.HighlightText = True
        Me.gcn予定数量3_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量3_0.Location = New System.Drawing.Point(227, 28)
        Me.gcn予定数量3_0.Name = "gcn予定数量3_0"
        Me.gcn予定数量3_0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量3_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量3_0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量3_0.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量3_0.Spin.AllowSpin = False
        Me.gcn予定数量3_0.TabIndex = 9
        Me.gcn予定数量3_0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量3_0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量2_5
        '
        Me.gcn予定数量2_5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量2_5.BackColor = System.Drawing.Color.White
        Me.gcn予定数量2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量2_5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量2_5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量2_5.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField19.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField19, NumberIntegerPartDisplayField19})
        Me.gcn予定数量2_5.DropDown.AllowDrop = False
        Me.gcn予定数量2_5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量2_5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量2_5.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量2_5.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量2_5.HighlightText = True
        Me.gcn予定数量2_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量2_5.Location = New System.Drawing.Point(173, 143)
        Me.gcn予定数量2_5.Name = "gcn予定数量2_5"
        Me.gcn予定数量2_5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量2_5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量2_5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量2_5.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量2_5.Spin.AllowSpin = False
        Me.gcn予定数量2_5.TabIndex = 58
        Me.gcn予定数量2_5.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量2_5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveWhitespace
        '
        'gcn予定数量2_4
        '
        Me.gcn予定数量2_4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Enabled
        Me.gcn予定数量2_4.BackColor = System.Drawing.Color.White
        Me.gcn予定数量2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量2_4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量2_4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量2_4.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField20.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField20, NumberIntegerPartDisplayField20})
        Me.gcn予定数量2_4.DropDown.AllowDrop = False
        Me.gcn予定数量2_4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量2_4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量2_4.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量2_4.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量2_4.HighlightText = True
        Me.gcn予定数量2_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量2_4.Location = New System.Drawing.Point(173, 120)
        Me.gcn予定数量2_4.Name = "gcn予定数量2_4"
        Me.gcn予定数量2_4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量2_4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量2_4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
    End Sub

End Class

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports GrapeCity.ActiveReports
Imports ProcessManagement.Common_V31

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Dim NumberSignDisplayField331 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField331 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField332 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField332 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField333 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField333 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField334 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField334 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField335 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField335 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField336 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField336 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField337 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField337 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField338 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField338 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField339 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField339 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField340 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField340 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField341 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField341 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField342 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField342 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField343 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField343 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField344 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField344 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField345 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField345 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField346 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField346 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField347 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField347 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField348 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField348 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        Dim NumberSignDisplayField349 As NumberSignDisplayField = New NumberSignDisplayField
        Dim NumberIntegerPartDisplayField349 As NumberIntegerPartDisplayField = New NumberIntegerPartDisplayField
        '
        'gcn予定数量2_4
        '
        Me.gcn予定数量2_4.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量2_4.Spin.AllowSpin = False
        Me.gcn予定数量2_4.TabIndex = 48
        Me.gcn予定数量2_4.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量2_4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量2_3
        '
        Me.gcn予定数量2_3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量2_3.BackColor = System.Drawing.Color.White
        Me.gcn予定数量2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量2_3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量2_3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量2_3.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField331.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_3.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField331, NumberIntegerPartDisplayField331})
        Me.gcn予定数量2_3.DropDown.AllowDrop = False
        Me.gcn予定数量2_3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量2_3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量2_3.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量2_3.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量2_3.HighlightText = True
        Me.gcn予定数量2_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量2_3.Location = New System.Drawing.Point(173, 97)
        Me.gcn予定数量2_3.Name = "gcn予定数量2_3"
        Me.gcn予定数量2_3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量2_3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量2_3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量2_3.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量2_3.Spin.AllowSpin = False
        Me.gcn予定数量2_3.TabIndex = 38
        Me.gcn予定数量2_3.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量2_3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量2_2
        '
        Me.gcn予定数量2_2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量2_2.BackColor = System.Drawing.Color.White
        Me.gcn予定数量2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量2_2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量2_2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量2_2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField332.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_2.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField332, NumberIntegerPartDisplayField332})
        Me.gcn予定数量2_2.DropDown.AllowDrop = False
        Me.gcn予定数量2_2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量2_2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量2_2.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量2_2.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量2_2.HighlightText = True
        Me.gcn予定数量2_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量2_2.Location = New System.Drawing.Point(173, 74)
        Me.gcn予定数量2_2.Name = "gcn予定数量2_2"
        Me.gcn予定数量2_2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量2_2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量2_2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量2_2.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量2_2.Spin.AllowSpin = False
        Me.gcn予定数量2_2.TabIndex = 28
        Me.gcn予定数量2_2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量2_2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量2_1
        '
        Me.gcn予定数量2_1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量2_1.BackColor = System.Drawing.Color.White
        Me.gcn予定数量2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量2_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量2_1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量2_1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField333.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_1.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField333, NumberIntegerPartDisplayField333})
        Me.gcn予定数量2_1.DropDown.AllowDrop = False
        Me.gcn予定数量2_1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量2_1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量2_1.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量2_1.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量2_1.HighlightText = True
        Me.gcn予定数量2_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量2_1.Location = New System.Drawing.Point(173, 51)
        Me.gcn予定数量2_1.Name = "gcn予定数量2_1"
        Me.gcn予定数量2_1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量2_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量2_1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量2_1.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量2_1.Spin.AllowSpin = False
        Me.gcn予定数量2_1.TabIndex = 18
        Me.gcn予定数量2_1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量2_1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量2_0
        '
        Me.gcn予定数量2_0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量2_0.BackColor = System.Drawing.Color.White
        Me.gcn予定数量2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量2_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量2_0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量2_0.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField334.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_0.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField334, NumberIntegerPartDisplayField334})
        Me.gcn予定数量2_0.DropDown.AllowDrop = False
        Me.gcn予定数量2_0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量2_0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量2_0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量2_0.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量2_0.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量2_0.HighlightText = True
        Me.gcn予定数量2_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量2_0.Location = New System.Drawing.Point(173, 28)
        Me.gcn予定数量2_0.Name = "gcn予定数量2_0"
        Me.gcn予定数量2_0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量2_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量2_0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量2_0.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量2_0.Spin.AllowSpin = False
        Me.gcn予定数量2_0.TabIndex = 8
        Me.gcn予定数量2_0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量2_0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量5_5
        '
        Me.gcn予定数量5_5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量5_5.BackColor = System.Drawing.Color.White
        Me.gcn予定数量5_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量5_5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量5_5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量5_5.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField335.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_5.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField335, NumberIntegerPartDisplayField335})
        Me.gcn予定数量5_5.DropDown.AllowDrop = False
        Me.gcn予定数量5_5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量5_5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量5_5.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量5_5.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量5_5.HighlightText = True
        Me.gcn予定数量5_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量5_5.Location = New System.Drawing.Point(335, 143)
        Me.gcn予定数量5_5.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量5_5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量5_5.Name = "gcn予定数量5_5"
        Me.gcn予定数量5_5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量5_5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量5_5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量5_5.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量5_5.Spin.AllowSpin = False
        Me.gcn予定数量5_5.TabIndex = 61
        Me.gcn予定数量5_5.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量5_5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量5_4
        '
        Me.gcn予定数量5_4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量5_4.BackColor = System.Drawing.Color.White
        Me.gcn予定数量5_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量5_4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量5_4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量5_4.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField336.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_4.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField336, NumberIntegerPartDisplayField336})
        Me.gcn予定数量5_4.DropDown.AllowDrop = False
        Me.gcn予定数量5_4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量5_4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量5_4.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量5_4.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量5_4.HighlightText = True
        Me.gcn予定数量5_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量5_4.Location = New System.Drawing.Point(335, 120)
        Me.gcn予定数量5_4.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量5_4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量5_4.Name = "gcn予定数量5_4"
        Me.gcn予定数量5_4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量5_4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量5_4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量5_4.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量5_4.Spin.AllowSpin = False
        Me.gcn予定数量5_4.TabIndex = 51
        Me.gcn予定数量5_4.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量5_4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量5_3
        '
        Me.gcn予定数量5_3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量5_3.BackColor = System.Drawing.Color.White
        Me.gcn予定数量5_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量5_3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量5_3.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量5_3.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField337.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn予定数量5_3.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField337, NumberIntegerPartDisplayField337})
        Me.gcn予定数量5_3.DropDown.AllowDrop = False
        Me.gcn予定数量5_3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量5_3.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn予定数量5_3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量5_3.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量5_3.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量5_3.HighlightText = True
        Me.gcn予定数量5_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量5_3.Location = New System.Drawing.Point(335, 97)
        Me.gcn予定数量5_3.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn予定数量5_3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量5_3.Name = "gcn予定数量5_3"
        Me.gcn予定数量5_3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量5_3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量5_3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量5_3.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量5_3.Spin.AllowSpin = False
        Me.gcn予定数量5_3.TabIndex = 41
        Me.gcn予定数量5_3.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量5_3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量5_2
        '
        Me.gcn予定数量5_2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量5_2.BackColor = System.Drawing.Color.White
        Me.gcn予定数量5_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量5_2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量5_2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量5_2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField338.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_2.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField338, NumberIntegerPartDisplayField338})
        Me.gcn予定数量5_2.DropDown.AllowDrop = False
        Me.gcn予定数量5_2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量5_2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量5_2.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量5_2.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量5_2.HighlightText = True
        Me.gcn予定数量5_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量5_2.Location = New System.Drawing.Point(335, 74)
        Me.gcn予定数量5_2.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量5_2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量5_2.Name = "gcn予定数量5_2"
        Me.gcn予定数量5_2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量5_2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量5_2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量5_2.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量5_2.Spin.AllowSpin = False
        Me.gcn予定数量5_2.TabIndex = 31
        Me.gcn予定数量5_2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量5_2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量5_1
        '
        Me.gcn予定数量5_1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量5_1.BackColor = System.Drawing.Color.White
        Me.gcn予定数量5_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量5_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量5_1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量5_1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField339.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_1.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField339, NumberIntegerPartDisplayField339})
        Me.gcn予定数量5_1.DropDown.AllowDrop = False
        Me.gcn予定数量5_1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量5_1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量5_1.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量5_1.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量5_1.HighlightText = True
        Me.gcn予定数量5_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量5_1.Location = New System.Drawing.Point(335, 51)
        Me.gcn予定数量5_1.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量5_1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量5_1.Name = "gcn予定数量5_1"
        Me.gcn予定数量5_1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量5_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量5_1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量5_1.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量5_1.Spin.AllowSpin = False
        Me.gcn予定数量5_1.TabIndex = 21
        Me.gcn予定数量5_1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量5_1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量5_0
        '
        Me.gcn予定数量5_0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量5_0.BackColor = System.Drawing.Color.White
        Me.gcn予定数量5_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量5_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量5_0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量5_0.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField340.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_0.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField340, NumberIntegerPartDisplayField340})
        Me.gcn予定数量5_0.DropDown.AllowDrop = False
        Me.gcn予定数量5_0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量5_0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量5_0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量5_0.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量5_0.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量5_0.HighlightText = True
        Me.gcn予定数量5_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量5_0.Location = New System.Drawing.Point(335, 28)
        Me.gcn予定数量5_0.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量5_0.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量5_0.Name = "gcn予定数量5_0"
        Me.gcn予定数量5_0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量5_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量5_0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量5_0.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量5_0.Spin.AllowSpin = False
        Me.gcn予定数量5_0.TabIndex = 11
        Me.gcn予定数量5_0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量5_0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量4_5
        '
        Me.gcn予定数量4_5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量4_5.BackColor = System.Drawing.Color.White
        Me.gcn予定数量4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量4_5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量4_5.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量4_5.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField341.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_5.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField341, NumberIntegerPartDisplayField341})
        Me.gcn予定数量4_5.DropDown.AllowDrop = False
        Me.gcn予定数量4_5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量4_5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量4_5.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量4_5.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量4_5.HighlightText = True
        Me.gcn予定数量4_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量4_5.Location = New System.Drawing.Point(281, 143)
        Me.gcn予定数量4_5.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量4_5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量4_5.Name = "gcn予定数量4_5"
        Me.gcn予定数量4_5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量4_5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量4_5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量4_5.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量4_5.Spin.AllowSpin = False
        Me.gcn予定数量4_5.TabIndex = 60
        Me.gcn予定数量4_5.Value = New Decimal(New Integer() {9, 0, 0, 0})
        Me.gcn予定数量4_5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量4_4
        '
        Me.gcn予定数量4_4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量4_4.BackColor = System.Drawing.Color.White
        Me.gcn予定数量4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量4_4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量4_4.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量4_4.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField342.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_4.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField342, NumberIntegerPartDisplayField342})
        Me.gcn予定数量4_4.DropDown.AllowDrop = False
        Me.gcn予定数量4_4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量4_4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量4_4.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量4_4.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量4_4.HighlightText = True
        Me.gcn予定数量4_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量4_4.Location = New System.Drawing.Point(281, 120)
        Me.gcn予定数量4_4.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量4_4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量4_4.Name = "gcn予定数量4_4"
        Me.gcn予定数量4_4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量4_4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量4_4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量4_4.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量4_4.Spin.AllowSpin = False
        Me.gcn予定数量4_4.TabIndex = 50
        Me.gcn予定数量4_4.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量4_4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量4_3
        '
        Me.gcn予定数量4_3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量4_3.BackColor = System.Drawing.Color.White
        Me.gcn予定数量4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量4_3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量4_3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量4_3.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField343.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_3.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField343, NumberIntegerPartDisplayField343})
        Me.gcn予定数量4_3.DropDown.AllowDrop = False
        Me.gcn予定数量4_3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量4_3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量4_3.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量4_3.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量4_3.HighlightText = True
        Me.gcn予定数量4_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量4_3.Location = New System.Drawing.Point(281, 97)
        Me.gcn予定数量4_3.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量4_3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量4_3.Name = "gcn予定数量4_3"
        Me.gcn予定数量4_3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量4_3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量4_3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量4_3.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量4_3.Spin.AllowSpin = False
        Me.gcn予定数量4_3.TabIndex = 40
        Me.gcn予定数量4_3.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量4_3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量4_2
        '
        Me.gcn予定数量4_2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量4_2.BackColor = System.Drawing.Color.White
        Me.gcn予定数量4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量4_2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量4_2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn予定数量4_2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField344.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_2.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField344, NumberIntegerPartDisplayField344})
        Me.gcn予定数量4_2.DropDown.AllowDrop = False
        Me.gcn予定数量4_2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量4_2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量4_2.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量4_2.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量4_2.HighlightText = True
        Me.gcn予定数量4_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量4_2.Location = New System.Drawing.Point(281, 74)
        Me.gcn予定数量4_2.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量4_2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量4_2.Name = "gcn予定数量4_2"
        Me.gcn予定数量4_2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量4_2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量4_2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量4_2.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量4_2.Spin.AllowSpin = False
        Me.gcn予定数量4_2.TabIndex = 30
        Me.gcn予定数量4_2.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量4_2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量4_1
        '
        Me.gcn予定数量4_1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量4_1.BackColor = System.Drawing.Color.White
        Me.gcn予定数量4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量4_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量4_1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量4_1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField345.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_1.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField345, NumberIntegerPartDisplayField345})
        Me.gcn予定数量4_1.DropDown.AllowDrop = False
        Me.gcn予定数量4_1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量4_1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量4_1.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量4_1.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量4_1.HighlightText = True
        Me.gcn予定数量4_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量4_1.Location = New System.Drawing.Point(281, 51)
        Me.gcn予定数量4_1.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量4_1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量4_1.Name = "gcn予定数量4_1"
        Me.gcn予定数量4_1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量4_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量4_1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量4_1.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量4_1.Spin.AllowSpin = False
        Me.gcn予定数量4_1.TabIndex = 20
        Me.gcn予定数量4_1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量4_1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn予定数量4_0
        '
        Me.gcn予定数量4_0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn予定数量4_0.BackColor = System.Drawing.Color.White
        Me.gcn予定数量4_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn予定数量4_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn予定数量4_0.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn予定数量4_0.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField346.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_0.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField346, NumberIntegerPartDisplayField346})
        Me.gcn予定数量4_0.DropDown.AllowDrop = False
        Me.gcn予定数量4_0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn予定数量4_0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn予定数量4_0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn予定数量4_0.Fields.IntegerPart.MinDigits = 1
        Me.gcn予定数量4_0.ForeColor = System.Drawing.Color.Black
        Me.gcn予定数量4_0.HighlightText = True
        Me.gcn予定数量4_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn予定数量4_0.Location = New System.Drawing.Point(281, 28)
        Me.gcn予定数量4_0.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn予定数量4_0.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn予定数量4_0.Name = "gcn予定数量4_0"
        Me.gcn予定数量4_0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn予定数量4_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn予定数量4_0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn予定数量4_0.Size = New System.Drawing.Size(55, 24)
        Me.gcn予定数量4_0.Spin.AllowSpin = False
        Me.gcn予定数量4_0.TabIndex = 10
        Me.gcn予定数量4_0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn予定数量4_0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象数0
        '
        Me.gcn対象数0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象数0.BackColor = System.Drawing.Color.White
        Me.gcn対象数0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象数0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象数0.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象数0.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField347.GroupSizes = New Integer(0) {}
        Me.gcn対象数0.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField347, NumberIntegerPartDisplayField347})
        Me.gcn対象数0.DropDown.AllowDrop = False
        Me.gcn対象数0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象数0.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象数0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn対象数0.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象数0.ForeColor = System.Drawing.Color.Black
        Me.gcn対象数0.HighlightText = True
        Me.gcn対象数0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象数0.Location = New System.Drawing.Point(389, 28)
        Me.gcn対象数0.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象数0.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象数0.Name = "gcn対象数0"
        Me.gcn対象数0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象数0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn対象数0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象数0.Size = New System.Drawing.Size(95, 24)
        Me.gcn対象数0.Spin.AllowSpin = False
        Me.gcn対象数0.TabIndex = 12
        Me.gcn対象数0.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn対象数0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象数1
        '
        Me.gcn対象数1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象数1.BackColor = System.Drawing.Color.White
        Me.gcn対象数1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象数1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象数1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn対象数1.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField348.GroupSizes = New Integer(0) {}
        Me.gcn対象数1.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField348, NumberIntegerPartDisplayField348})
        Me.gcn対象数1.DropDown.AllowDrop = False
        Me.gcn対象数1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象数1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象数1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn対象数1.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象数1.ForeColor = System.Drawing.Color.Black
        Me.gcn対象数1.HighlightText = True
        Me.gcn対象数1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象数1.Location = New System.Drawing.Point(389, 51)
        Me.gcn対象数1.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象数1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象数1.Name = "gcn対象数1"
        Me.gcn対象数1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象数1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn対象数1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象数1.Size = New System.Drawing.Size(95, 24)
        Me.gcn対象数1.Spin.AllowSpin = False
        Me.gcn対象数1.TabIndex = 22
        Me.gcn対象数1.Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.gcn対象数1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn対象数3
        '
        Me.gcn対象数3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn対象数3.BackColor = System.Drawing.Color.White
        Me.gcn対象数3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象数3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象数3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn対象数3.DisabledForeColor = System.Drawing.Color.White
        NumberIntegerPartDisplayField349.GroupSizes = New Integer(0) {}
        Me.gcn対象数3.DisplayFields.AddRange(New NumberDisplayField() {NumberSignDisplayField349, NumberIntegerPartDisplayField349})
        Me.gcn対象数3.DropDown.AllowDrop = False
        Me.gcn対象数3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象数3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象数3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn対象数3.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象数3.ForeColor = System.Drawing.Color.Black
        Me.gcn対象数3.HighlightText = True
        Me.gcn対象数3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象数3.Location = New System.Drawing.Point(389, 97)
        Me.gcn対象数3.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象数3.MinValue = New Decimal(New Integer() {0, 0, 0, Integer.MinValue})
        Me.gcn対象数3.Name = "gcn対象数3"
        Me.gcn対象数3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象数3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn対象数3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象数3.Size = New System.Drawing.Size(95, 24)
        Me.gcn対象数3.Spin.AllowSpin = False
        Me.gcn対象数3.TabIndex = 42
    End Sub

End Class

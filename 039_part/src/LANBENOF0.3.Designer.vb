Partial Class LANBENOF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim gcn対象数5_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn対象数5_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn対象数4_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn対象数4_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn教員数5_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn教員数5_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn教員数4_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn教員数4_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn教員数3_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn教員数3_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn教員数2_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn教員数2_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn教員数1_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn教員数1_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn教員数0_DisplayField7 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn教員数0_DisplayField8 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計0_DisplayField7 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計0_DisplayField8 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計1_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計1_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計3_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計3_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計2_DisplayField9 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計2_DisplayField10 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計5_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計5_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計4_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計4_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn食数計4_DisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn食数計4_DisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn合計対象数_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn合計対象数_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn合計教員数_DisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn合計教員数_DisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim gcn合計食数計_DisplayField11 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim gcn合計食数計_DisplayField12 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.gcn対象数3.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {9, 0, 0, 0}))
        Me.gcn対象数3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn対象数2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象数2.BackColor = System.Drawing.Color.White
        Me.gcn対象数2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象数2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象数2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象数2.DisabledForeColor = System.Drawing.Color.Black
        gcn対象数5_DisplayField12.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn対象数2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn対象数5_DisplayField11, gcn対象数5_DisplayField12})
        Me.gcn対象数2.DropDown.AllowDrop = False
        Me.gcn対象数2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象数2.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn対象数2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn対象数2.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象数2.ForeColor = System.Drawing.Color.Black
        Me.gcn対象数2.HighlightText = True
        Me.gcn対象数2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象数2.Location = New System.Drawing.Point(389, 74)
        Me.gcn対象数2.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象数2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象数2.Name = "gcn対象数2"
        Me.gcn対象数2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象数2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn対象数2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象数2.Size = New System.Drawing.Size(95, 24)
        Me.gcn対象数2.Spin.AllowSpin = False
        Me.gcn対象数2.TabIndex = 32
        Me.gcn対象数2.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn対象数2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn対象数5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象数5.BackColor = System.Drawing.Color.White
        Me.gcn対象数5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象数5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象数5.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象数5.DisabledForeColor = System.Drawing.Color.Black
        gcn対象数4_DisplayField10.GroupSizes = New Integer() {0}
        Me.gcn対象数5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn対象数4_DisplayField9, gcn対象数4_DisplayField10})
        Me.gcn対象数5.DropDown.AllowDrop = False
        Me.gcn対象数5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象数5.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn対象数5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn対象数5.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象数5.ForeColor = System.Drawing.Color.Black
        Me.gcn対象数5.HighlightText = True
        Me.gcn対象数5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象数5.Location = New System.Drawing.Point(389, 143)
        Me.gcn対象数5.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象数5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象数5.Name = "gcn対象数5"
        Me.gcn対象数5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象数5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn対象数5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象数5.Size = New System.Drawing.Size(95, 24)
        Me.gcn対象数5.Spin.AllowSpin = False
        Me.gcn対象数5.TabIndex = 62
        Me.gcn対象数5.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn対象数5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn対象数4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象数4.BackColor = System.Drawing.Color.White
        Me.gcn対象数4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象数4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象数4.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象数4.DisabledForeColor = System.Drawing.Color.Black
        gcn教員数5_DisplayField12.GroupSizes = New Integer() {0}
        Me.gcn対象数4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn教員数5_DisplayField11, gcn教員数5_DisplayField12})
        Me.gcn対象数4.DropDown.AllowDrop = False
        Me.gcn対象数4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象数4.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn対象数4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn対象数4.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象数4.ForeColor = System.Drawing.Color.Black
        Me.gcn対象数4.HighlightText = True
        Me.gcn対象数4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象数4.Location = New System.Drawing.Point(389, 120)
        Me.gcn対象数4.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象数4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象数4.Name = "gcn対象数4"
        Me.gcn対象数4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn対象数4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn対象数4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象数4.Size = New System.Drawing.Size(95, 24)
        Me.gcn対象数4.Spin.AllowSpin = False
        Me.gcn対象数4.TabIndex = 52
        Me.gcn対象数4.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn対象数4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn教員数5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn教員数5.BackColor = System.Drawing.Color.White
        Me.gcn教員数5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn教員数5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn教員数5.DisabledBackColor = System.Drawing.Color.White
        Me.gcn教員数5.DisabledForeColor = System.Drawing.Color.Black
        gcn教員数4_DisplayField12.GroupSizes = New Integer() {0}
        Me.gcn教員数5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn教員数4_DisplayField11, gcn教員数4_DisplayField12})
        Me.gcn教員数5.DropDown.AllowDrop = False
        Me.gcn教員数5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn教員数5.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn教員数5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn教員数5.Fields.IntegerPart.MinDigits = 1
        Me.gcn教員数5.ForeColor = System.Drawing.Color.Black
        Me.gcn教員数5.HighlightText = True
        Me.gcn教員数5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn教員数5.Location = New System.Drawing.Point(483, 143)
        Me.gcn教員数5.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn教員数5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn教員数5.Name = "gcn教員数5"
        Me.gcn教員数5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn教員数5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn教員数5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn教員数5.Size = New System.Drawing.Size(95, 24)
        Me.gcn教員数5.Spin.AllowSpin = False
        Me.gcn教員数5.TabIndex = 63
        Me.gcn教員数5.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn教員数5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn教員数4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn教員数4.BackColor = System.Drawing.Color.White
        Me.gcn教員数4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn教員数4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn教員数4.DisabledBackColor = System.Drawing.Color.White
        Me.gcn教員数4.DisabledForeColor = System.Drawing.Color.Black
        gcn教員数3_DisplayField10.GroupSizes = New Integer() {0}
        Me.gcn教員数4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn教員数3_DisplayField9, gcn教員数3_DisplayField10})
        Me.gcn教員数4.DropDown.AllowDrop = False
        Me.gcn教員数4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn教員数4.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn教員数4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn教員数4.Fields.IntegerPart.MinDigits = 1
        Me.gcn教員数4.ForeColor = System.Drawing.Color.Black
        Me.gcn教員数4.HighlightText = True
        Me.gcn教員数4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn教員数4.Location = New System.Drawing.Point(483, 120)
        Me.gcn教員数4.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn教員数4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn教員数4.Name = "gcn教員数4"
        Me.gcn教員数4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn教員数4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn教員数4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn教員数4.Size = New System.Drawing.Size(95, 24)
        Me.gcn教員数4.Spin.AllowSpin = False
        Me.gcn教員数4.TabIndex = 53
        Me.gcn教員数4.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn教員数4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn教員数3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn教員数3.BackColor = System.Drawing.Color.White
        Me.gcn教員数3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn教員数3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn教員数3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn教員数3.DisabledForeColor = System.Drawing.Color.White
        gcn教員数2_DisplayField10.GroupSizes = New Integer() {0}
        Me.gcn教員数3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn教員数2_DisplayField9, gcn教員数2_DisplayField10})
        Me.gcn教員数3.DropDown.AllowDrop = False
        Me.gcn教員数3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn教員数3.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn教員数3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn教員数3.Fields.IntegerPart.MinDigits = 1
        Me.gcn教員数3.ForeColor = System.Drawing.Color.Black
        Me.gcn教員数3.HighlightText = True
        Me.gcn教員数3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn教員数3.Location = New System.Drawing.Point(483, 97)
        Me.gcn教員数3.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn教員数3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn教員数3.Name = "gcn教員数3"
        Me.gcn教員数3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn教員数3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn教員数3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn教員数3.Size = New System.Drawing.Size(95, 24)
        Me.gcn教員数3.Spin.AllowSpin = False
        Me.gcn教員数3.TabIndex = 43
        Me.gcn教員数3.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn教員数3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn教員数2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn教員数2.BackColor = System.Drawing.Color.White
        Me.gcn教員数2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn教員数2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn教員数2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn教員数2.DisabledForeColor = System.Drawing.Color.Black
        gcn教員数1_DisplayField10.GroupSizes = New Integer() {0}
        Me.gcn教員数2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn教員数1_DisplayField9, gcn教員数1_DisplayField10})
        Me.gcn教員数2.DropDown.AllowDrop = False
        Me.gcn教員数2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn教員数2.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn教員数2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn教員数2.Fields.IntegerPart.MinDigits = 1
        Me.gcn教員数2.ForeColor = System.Drawing.Color.Black
        Me.gcn教員数2.HighlightText = True
        Me.gcn教員数2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn教員数2.Location = New System.Drawing.Point(483, 74)
        Me.gcn教員数2.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn教員数2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn教員数2.Name = "gcn教員数2"
        Me.gcn教員数2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn教員数2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn教員数2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn教員数2.Size = New System.Drawing.Size(95, 24)
        Me.gcn教員数2.Spin.AllowSpin = False
        Me.gcn教員数2.TabIndex = 33
        Me.gcn教員数2.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn教員数2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn教員数1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn教員数1.BackColor = System.Drawing.Color.White
        Me.gcn教員数1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn教員数1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn教員数1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn教員数1.DisabledForeColor = System.Drawing.Color.White
        gcn教員数0_DisplayField8.GroupSizes = New Integer() {0}
        Me.gcn教員数1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn教員数0_DisplayField7, gcn教員数0_DisplayField8})
        Me.gcn教員数1.DropDown.AllowDrop = False
        Me.gcn教員数1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn教員数1.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn教員数1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn教員数1.Fields.IntegerPart.MinDigits = 1
        Me.gcn教員数1.ForeColor = System.Drawing.Color.Black
        Me.gcn教員数1.HighlightText = True
        Me.gcn教員数1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn教員数1.Location = New System.Drawing.Point(483, 51)
        Me.gcn教員数1.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn教員数1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn教員数1.Name = "gcn教員数1"
        Me.gcn教員数1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn教員数1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn教員数1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn教員数1.Size = New System.Drawing.Size(95, 24)
        Me.gcn教員数1.Spin.AllowSpin = False
        Me.gcn教員数1.TabIndex = 23
        Me.gcn教員数1.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn教員数1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn教員数0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn教員数0.BackColor = System.Drawing.Color.White
        Me.gcn教員数0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn教員数0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn教員数0.DisabledBackColor = System.Drawing.Color.White
        Me.gcn教員数0.DisabledForeColor = System.Drawing.Color.Black
        gcn食数計0_DisplayField8.GroupSizes = New Integer() {0}
        Me.gcn教員数0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計0_DisplayField7, gcn食数計0_DisplayField8})
        Me.gcn教員数0.DropDown.AllowDrop = False
        Me.gcn教員数0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn教員数0.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn教員数0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn教員数0.Fields.IntegerPart.MinDigits = 1
        Me.gcn教員数0.ForeColor = System.Drawing.Color.Black
        Me.gcn教員数0.HighlightText = True
        Me.gcn教員数0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn教員数0.Location = New System.Drawing.Point(483, 28)
        Me.gcn教員数0.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn教員数0.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn教員数0.Name = "gcn教員数0"
        Me.gcn教員数0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn教員数0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn教員数0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn教員数0.Size = New System.Drawing.Size(95, 24)
        Me.gcn教員数0.Spin.AllowSpin = False
        Me.gcn教員数0.TabIndex = 13
        Me.gcn教員数0.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn教員数0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn食数計0.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn食数計0.BackColor = System.Drawing.Color.White
        Me.gcn食数計0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食数計0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食数計0.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食数計0.DisabledForeColor = System.Drawing.Color.Black
        gcn食数計1_DisplayField10.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計1_DisplayField9, gcn食数計1_DisplayField10})
        Me.gcn食数計0.DropDown.AllowDrop = False
        Me.gcn食数計0.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食数計0.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計0.Fields.IntegerPart.MaxDigits = 9
        Me.gcn食数計0.Fields.IntegerPart.MinDigits = 1
        Me.gcn食数計0.ForeColor = System.Drawing.Color.Black
        Me.gcn食数計0.HighlightText = True
        Me.gcn食数計0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食数計0.Location = New System.Drawing.Point(577, 28)
        Me.gcn食数計0.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn食数計0.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn食数計0.Name = "gcn食数計0"
        Me.gcn食数計0.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食数計0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn食数計0.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食数計0.Size = New System.Drawing.Size(95, 24)
        Me.gcn食数計0.Spin.AllowSpin = False
        Me.gcn食数計0.TabIndex = 14
        Me.gcn食数計0.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn食数計0.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn食数計1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn食数計1.BackColor = System.Drawing.Color.White
        Me.gcn食数計1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食数計1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食数計1.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn食数計1.DisabledForeColor = System.Drawing.Color.White
        gcn食数計3_DisplayField10.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計3_DisplayField9, gcn食数計3_DisplayField10})
        Me.gcn食数計1.DropDown.AllowDrop = False
        Me.gcn食数計1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食数計1.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計1.Fields.IntegerPart.MaxDigits = 9
        Me.gcn食数計1.Fields.IntegerPart.MinDigits = 1
        Me.gcn食数計1.ForeColor = System.Drawing.Color.Black
        Me.gcn食数計1.HighlightText = True
        Me.gcn食数計1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食数計1.Location = New System.Drawing.Point(577, 51)
        Me.gcn食数計1.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn食数計1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn食数計1.Name = "gcn食数計1"
        Me.gcn食数計1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食数計1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn食数計1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食数計1.Size = New System.Drawing.Size(95, 24)
        Me.gcn食数計1.Spin.AllowSpin = False
        Me.gcn食数計1.TabIndex = 24
        Me.gcn食数計1.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn食数計1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn食数計3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn食数計3.BackColor = System.Drawing.Color.White
        Me.gcn食数計3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食数計3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食数計3.DisabledBackColor = System.Drawing.Color.DimGray
        Me.gcn食数計3.DisabledForeColor = System.Drawing.Color.White
        gcn食数計2_DisplayField10.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計2_DisplayField9, gcn食数計2_DisplayField10})
        Me.gcn食数計3.DropDown.AllowDrop = False
        Me.gcn食数計3.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食数計3.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計3.Fields.IntegerPart.MaxDigits = 9
        Me.gcn食数計3.Fields.IntegerPart.MinDigits = 1
        Me.gcn食数計3.ForeColor = System.Drawing.Color.Black
        Me.gcn食数計3.HighlightText = True
        Me.gcn食数計3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食数計3.Location = New System.Drawing.Point(577, 97)
        Me.gcn食数計3.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn食数計3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn食数計3.Name = "gcn食数計3"
        Me.gcn食数計3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食数計3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn食数計3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食数計3.Size = New System.Drawing.Size(95, 24)
        Me.gcn食数計3.Spin.AllowSpin = False
        Me.gcn食数計3.TabIndex = 44
        Me.gcn食数計3.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn食数計3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn食数計2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn食数計2.BackColor = System.Drawing.Color.White
        Me.gcn食数計2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食数計2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食数計2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食数計2.DisabledForeColor = System.Drawing.Color.Black
        gcn食数計5_DisplayField12.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計5_DisplayField11, gcn食数計5_DisplayField12})
        Me.gcn食数計2.DropDown.AllowDrop = False
        Me.gcn食数計2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食数計2.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計2.Fields.IntegerPart.MaxDigits = 9
        Me.gcn食数計2.Fields.IntegerPart.MinDigits = 1
        Me.gcn食数計2.ForeColor = System.Drawing.Color.Black
        Me.gcn食数計2.HighlightText = True
        Me.gcn食数計2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食数計2.Location = New System.Drawing.Point(577, 74)
        Me.gcn食数計2.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn食数計2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn食数計2.Name = "gcn食数計2"
        Me.gcn食数計2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食数計2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn食数計2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食数計2.Size = New System.Drawing.Size(95, 24)
        Me.gcn食数計2.Spin.AllowSpin = False
        Me.gcn食数計2.TabIndex = 34
        Me.gcn食数計2.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn食数計2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn食数計5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn食数計5.BackColor = System.Drawing.Color.White
        Me.gcn食数計5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食数計5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食数計5.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食数計5.DisabledForeColor = System.Drawing.Color.Black
        gcn食数計4_DisplayField12.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計4_DisplayField11, gcn食数計4_DisplayField12})
        Me.gcn食数計5.DropDown.AllowDrop = False
        Me.gcn食数計5.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食数計5.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計5.Fields.IntegerPart.MaxDigits = 9
        Me.gcn食数計5.Fields.IntegerPart.MinDigits = 1
        Me.gcn食数計5.ForeColor = System.Drawing.Color.Black
        Me.gcn食数計5.HighlightText = True
        Me.gcn食数計5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食数計5.Location = New System.Drawing.Point(577, 143)
        Me.gcn食数計5.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn食数計5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn食数計5.Name = "gcn食数計5"
        Me.gcn食数計5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食数計5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn食数計5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食数計5.Size = New System.Drawing.Size(95, 24)
        Me.gcn食数計5.Spin.AllowSpin = False
        Me.gcn食数計5.TabIndex = 64
        Me.gcn食数計5.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn食数計5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn食数計4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn食数計4.BackColor = System.Drawing.Color.White
        Me.gcn食数計4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn食数計4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn食数計4.DisabledBackColor = System.Drawing.Color.White
        Me.gcn食数計4.DisabledForeColor = System.Drawing.Color.Black
        gcn食数計4_DisplayField2.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn食数計4_DisplayField1, gcn食数計4_DisplayField2})
        Me.gcn食数計4.DropDown.AllowDrop = False
        Me.gcn食数計4.Fields.DecimalPart.MaxDigits = 0
        Me.gcn食数計4.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn食数計4.Fields.IntegerPart.MaxDigits = 9
        Me.gcn食数計4.Fields.IntegerPart.MinDigits = 1
        Me.gcn食数計4.ForeColor = System.Drawing.Color.Black
        Me.gcn食数計4.HighlightText = True
        Me.gcn食数計4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn食数計4.Location = New System.Drawing.Point(577, 120)
        Me.gcn食数計4.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn食数計4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn食数計4.Name = "gcn食数計4"
        Me.gcn食数計4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn食数計4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn食数計4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn食数計4.Size = New System.Drawing.Size(95, 24)
        Me.gcn食数計4.Spin.AllowSpin = False
        Me.gcn食数計4.TabIndex = 54
        Me.gcn食数計4.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn食数計4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.GcTextBox2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.GcTextBox2.BackColor = System.Drawing.Color.White
        Me.GcTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcTextBox2.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GcTextBox2.DisabledBackColor = System.Drawing.Color.DimGray
        Me.GcTextBox2.DisabledForeColor = System.Drawing.Color.White
        Me.GcTextBox2.DropDown.AllowDrop = False
        Me.GcTextBox2.Enabled = False
        Me.GcTextBox2.HighlightText = True
        Me.GcTextBox2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.GcTextBox2.Location = New System.Drawing.Point(335, 166)
        Me.GcTextBox2.MaxLength = 40
        Me.GcTextBox2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.[Byte]
        Me.GcTextBox2.Name = "GcTextBox2"
        Me.GcShortcut1.SetShortcuts(Me.GcTextBox2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.GcTextBox2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.GcTextBox2.Size = New System.Drawing.Size(55, 24)
        Me.GcTextBox2.TabIndex = 65
        Me.GcTextBox2.Text = "合 計"
        Me.GcTextBox2.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        Me.gcn合計対象数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn合計対象数.BackColor = System.Drawing.Color.White
        Me.gcn合計対象数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn合計対象数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn合計対象数.DisabledBackColor = System.Drawing.Color.White
        Me.gcn合計対象数.DisabledForeColor = System.Drawing.Color.Black
        gcn合計対象数_DisplayField12.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn合計対象数.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn合計対象数_DisplayField11, gcn合計対象数_DisplayField12})
        Me.gcn合計対象数.DropDown.AllowDrop = False
        Me.gcn合計対象数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn合計対象数.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn合計対象数.Fields.IntegerPart.MaxDigits = 9
        Me.gcn合計対象数.Fields.IntegerPart.MinDigits = 1
        Me.gcn合計対象数.ForeColor = System.Drawing.Color.Black
        Me.gcn合計対象数.HighlightText = True
        Me.gcn合計対象数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn合計対象数.Location = New System.Drawing.Point(389, 166)
        Me.gcn合計対象数.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn合計対象数.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn合計対象数.Name = "gcn合計対象数"
        Me.gcn合計対象数.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn合計対象数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn合計対象数.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn合計対象数.Size = New System.Drawing.Size(95, 24)
        Me.gcn合計対象数.Spin.AllowSpin = False
        Me.gcn合計対象数.TabIndex = 66
        Me.gcn合計対象数.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn合計対象数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn合計教員数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn合計教員数.BackColor = System.Drawing.Color.White
        Me.gcn合計教員数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn合計教員数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn合計教員数.DisabledBackColor = System.Drawing.Color.White
        Me.gcn合計教員数.DisabledForeColor = System.Drawing.Color.Black
        gcn合計教員数_DisplayField2.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn合計教員数.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn合計教員数_DisplayField1, gcn合計教員数_DisplayField2})
        Me.gcn合計教員数.DropDown.AllowDrop = False
        Me.gcn合計教員数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn合計教員数.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn合計教員数.Fields.IntegerPart.MaxDigits = 9
        Me.gcn合計教員数.Fields.IntegerPart.MinDigits = 1
        Me.gcn合計教員数.ForeColor = System.Drawing.Color.Black
        Me.gcn合計教員数.HighlightText = True
        Me.gcn合計教員数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn合計教員数.Location = New System.Drawing.Point(483, 166)
        Me.gcn合計教員数.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn合計教員数.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn合計教員数.Name = "gcn合計教員数"
        Me.gcn合計教員数.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn合計教員数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn合計教員数.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn合計教員数.Size = New System.Drawing.Size(95, 24)
        Me.gcn合計教員数.Spin.AllowSpin = False
        Me.gcn合計教員数.TabIndex = 67
        Me.gcn合計教員数.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {1234, 0, 0, 0}))
        Me.gcn合計教員数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.gcn合計食数計.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn合計食数計.BackColor = System.Drawing.Color.White
        Me.gcn合計食数計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn合計食数計.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn合計食数計.DisabledBackColor = System.Drawing.Color.White
        Me.gcn合計食数計.DisabledForeColor = System.Drawing.Color.Black
        gcn合計食数計_DisplayField12.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn合計食数計.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {gcn合計食数計_DisplayField11, gcn合計食数計_DisplayField12})
        Me.gcn合計食数計.DropDown.AllowDrop = False
        Me.gcn合計食数計.Fields.DecimalPart.MaxDigits = 0
        Me.gcn合計食数計.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
        Me.gcn合計食数計.Fields.IntegerPart.MaxDigits = 9
        Me.gcn合計食数計.Fields.IntegerPart.MinDigits = 1
        Me.gcn合計食数計.ForeColor = System.Drawing.Color.Black
        Me.gcn合計食数計.HighlightText = True
        Me.gcn合計食数計.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn合計食数計.Location = New System.Drawing.Point(577, 166)
        Me.gcn合計食数計.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.gcn合計食数計.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn合計食数計.Name = "gcn合計食数計"
        Me.gcn合計食数計.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn合計食数計, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn合計食数計.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn合計食数計.Size = New System.Drawing.Size(95, 24)
        Me.gcn合計食数計.Spin.AllowSpin = False
        Me.gcn合計食数計.TabIndex = 68
        Me.gcn合計食数計.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Unsigned
        Me.cntBody1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Normal, GrapeCity.Win.Containers.CaptionOrientation.Normal, GrapeCity.Win.Common.TextWrapMode.DefaultWrap)
        Me.cntBody1.Controls.Add(Me.GcLabel2)
        Me.cntBody1.Controls.Add(Me.gcn連番TO)
        Me.cntBody1.Controls.Add(Me.gcn連番FR)
        Me.cntBody1.Controls.Add(Me.gcn印刷範囲日TO)
        Me.cntBody1.Controls.Add(Me.gcf文字8)
        Me.cntBody1.Controls.Add(Me.gcn印刷範囲日FR)
        Me.cntBody1.Controls.Add(Me.gcf文字7)
        Me.cntBody1.Controls.Add(Me.gct印刷ｾﾝﾀｰ名)
        Me.cntBody1.Controls.Add(Me.gct印刷学校名)
        Me.cntBody1.Controls.Add(Me.gcc印刷ｾﾝﾀｰ名)

    End Sub

End Class

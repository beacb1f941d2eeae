Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim AutoCompleteHighlightStyle1 As GrapeCity.Win.Editors.AutoCompleteHighlightStyle = New GrapeCity.Win.Editors.AutoCompleteHighlightStyle()
        Dim AutoCompleteHighlightStyle2 As GrapeCity.Win.Editors.AutoCompleteHighlightStyle = New GrapeCity.Win.Editors.AutoCompleteHighlightStyle()
        Me.gcnB成分13.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分13.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分13.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分13.HighlightText = True
        Me.gcnB成分13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分13.Location = New System.Drawing.Point(122, 370)
        Me.gcnB成分13.Name = "gcnB成分13"
        Me.gcnB成分13.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分13, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分13.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分13.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分13.Spin.AllowSpin = False
        Me.gcnB成分13.TabIndex = 56
        Me.gcnB成分13.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分13.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分14
        '
        Me.gcnB成分14.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分14.BackColor = System.Drawing.Color.White
        Me.gcnB成分14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分14.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分14.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分14.DropDown.AllowDrop = False
        Me.gcnB成分14.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分14.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分14.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分14.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分14.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分14.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分14.HighlightText = True
        Me.gcnB成分14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分14.Location = New System.Drawing.Point(122, 392)
        Me.gcnB成分14.Name = "gcnB成分14"
        Me.gcnB成分14.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分14, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分14.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分14.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分14.Spin.AllowSpin = False
        Me.gcnB成分14.TabIndex = 57
        Me.gcnB成分14.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分14.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分7
        '
        Me.gcnB成分7.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分7.BackColor = System.Drawing.Color.White
        Me.gcnB成分7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分7.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分7.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分7.DropDown.AllowDrop = False
        Me.gcnB成分7.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分7.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分7.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分7.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分7.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分7.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分7.HighlightText = True
        Me.gcnB成分7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分7.Location = New System.Drawing.Point(122, 238)
        Me.gcnB成分7.Name = "gcnB成分7"
        Me.gcnB成分7.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分7, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分7.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分7.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分7.Spin.AllowSpin = False
        Me.gcnB成分7.TabIndex = 50
        Me.gcnB成分7.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分7.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分20
        '
        Me.gcnB成分20.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分20.BackColor = System.Drawing.Color.White
        Me.gcnB成分20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分20.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分20.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分20.DropDown.AllowDrop = False
        Me.gcnB成分20.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分20.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分20.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分20.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分20.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分20.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分20.HighlightText = True
        Me.gcnB成分20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分20.Location = New System.Drawing.Point(122, 216)
        Me.gcnB成分20.Name = "gcnB成分20"
        Me.gcnB成分20.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分20, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分20.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分20.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分20.Spin.AllowSpin = False
        Me.gcnB成分20.TabIndex = 49
        Me.gcnB成分20.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分20.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分1
        '
        Me.gcnB成分1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分1.BackColor = System.Drawing.Color.White
        Me.gcnB成分1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分1.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分1.DropDown.AllowDrop = False
        Me.gcnB成分1.ExitOnLeftRightKey = GrapeCity.Win.Editors.ExitOnLeftRightKey.Left
        Me.gcnB成分1.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分1.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分1.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分1.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分1.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分1.HighlightText = True
        Me.gcnB成分1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分1.Location = New System.Drawing.Point(122, 18)
        Me.gcnB成分1.Name = "gcnB成分1"
        Me.gcnB成分1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分1.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分1.Spin.AllowSpin = False
        Me.gcnB成分1.TabIndex = 40
        Me.gcnB成分1.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'cmbB見積区分
        '
        Me.cmbB見積区分.AlternateText.DisplayNull.ForeColor = System.Drawing.Color.Black
        Me.cmbB見積区分.AlternateText.Null.ForeColor = System.Drawing.Color.Black
        Me.cmbB見積区分.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.BackColor = System.Drawing.Color.Empty
        AutoCompleteHighlightStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle1.ForeColor = System.Drawing.Color.Empty
        Me.cmbB見積区分.AutoComplete.HighlightStyle = AutoCompleteHighlightStyle1
        Me.cmbB見積区分.AutoConvert = False
        Me.cmbB見積区分.BackColor = System.Drawing.Color.White
        Me.cmbB見積区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbB見積区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbB見積区分.DisabledBackColor = System.Drawing.Color.White
        Me.cmbB見積区分.DisabledForeColor = System.Drawing.Color.Black
        Me.cmbB見積区分.DropDown.AllowResize = False
        Me.cmbB見積区分.DropDown.AutoWidth = True
        Me.cmbB見積区分.DropDown.Width = 104
        Me.cmbB見積区分.DropDownMaxHeight = 85
        Me.cmbB見積区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbB見積区分.ForeColor = System.Drawing.Color.Black
        Me.cmbB見積区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbB見積区分.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmbB見積区分.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmbB見積区分.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB見積区分.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB見積区分.ListHeaderPane.Height = 23
        Me.cmbB見積区分.ListHeaderPane.Visible = False
        Me.cmbB見積区分.Location = New System.Drawing.Point(192, 47)
        Me.cmbB見積区分.MaxDropDownItems = 5
        Me.cmbB見積区分.Name = "cmbB見積区分"
        Me.GcShortcut1.SetShortcuts(Me.cmbB見積区分, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.cmbB見積区分.ShowContextMenu = False
        Me.cmbB見積区分.ShowGrippers = False
        Me.cmbB見積区分.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.cmbB見積区分.Size = New System.Drawing.Size(104, 24)
        Me.cmbB見積区分.Spin.Wrap = False
        Me.cmbB見積区分.TabIndex = 25
        Me.cmbB見積区分.UseCompatibleDrawing = True
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'cmbB個数表示
        '
        Me.cmbB個数表示.AlternateText.DisplayNull.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.AlternateText.Null.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle2.BackColor = System.Drawing.Color.Empty
        AutoCompleteHighlightStyle2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        AutoCompleteHighlightStyle2.ForeColor = System.Drawing.Color.Empty
        Me.cmbB個数表示.AutoComplete.HighlightStyle = AutoCompleteHighlightStyle2
        Me.cmbB個数表示.AutoConvert = False
        Me.cmbB個数表示.BackColor = System.Drawing.Color.White
        Me.cmbB個数表示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbB個数表示.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbB個数表示.DisabledBackColor = System.Drawing.Color.White
        Me.cmbB個数表示.DisabledForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.DropDown.AllowResize = False
        Me.cmbB個数表示.DropDown.AutoWidth = True
        Me.cmbB個数表示.DropDown.Width = 96
        Me.cmbB個数表示.DropDownMaxHeight = 155
        Me.cmbB個数表示.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbB個数表示.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbB個数表示.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmbB個数表示.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmbB個数表示.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB個数表示.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB個数表示.ListHeaderPane.Height = 23
        Me.cmbB個数表示.ListHeaderPane.Visible = False
        Me.cmbB個数表示.Location = New System.Drawing.Point(399, 133)
        Me.cmbB個数表示.MaxDropDownItems = 5
        Me.cmbB個数表示.Name = "cmbB個数表示"
        Me.GcShortcut1.SetShortcuts(Me.cmbB個数表示, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.cmbB個数表示.ShowContextMenu = False
        Me.cmbB個数表示.ShowGrippers = False
        Me.cmbB個数表示.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.cmbB個数表示.Size = New System.Drawing.Size(96, 24)
        Me.cmbB個数表示.Spin.Wrap = False
        Me.cmbB個数表示.TabIndex = 10
        Me.cmbB個数表示.UseCompatibleDrawing = True
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'gctBカナ名
        '
        Me.gctBカナ名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBカナ名.BackColor = System.Drawing.Color.White
        Me.gctBカナ名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBカナ名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBカナ名.DisabledBackColor = System.Drawing.Color.White
        Me.gctBカナ名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBカナ名.DropDown.AllowDrop = False
        Me.gctBカナ名.HighlightText = True
        Me.gctBカナ名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.gctBカナ名.Location = New System.Drawing.Point(112, 41)
        Me.gctBカナ名.MaxLength = 6
        Me.gctBカナ名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBカナ名.Name = "gctBカナ名"
        Me.GcShortcut1.SetShortcuts(Me.gctBカナ名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBカナ名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBカナ名.Size = New System.Drawing.Size(65, 24)
        Me.gctBカナ名.TabIndex = 2
        Me.gctBカナ名.Text = "----*-"
        Me.gctBカナ名.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gcnB納入予定時
        '
        Me.gcnB納入予定時.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB納入予定時.BackColor = System.Drawing.Color.White
        Me.gcnB納入予定時.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB納入予定時.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB納入予定時.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB納入予定時.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB納入予定時.DropDown.AllowDrop = False
        Me.gcnB納入予定時.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB納入予定時.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB納入予定時.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB納入予定時.Fields.IntegerPart.MinDigits = 1
        Me.gcnB納入予定時.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB納入予定時.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB納入予定時.ForeColor = System.Drawing.Color.Black
        Me.gcnB納入予定時.HighlightText = True
        Me.gcnB納入予定時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB納入予定時.Location = New System.Drawing.Point(144, 95)
        Me.gcnB納入予定時.MaxValue = New Decimal(New Integer() {23, 0, 0, 0})
        Me.gcnB納入予定時.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcnB納入予定時.Name = "gcnB納入予定時"
        Me.gcnB納入予定時.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB納入予定時, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB納入予定時.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB納入予定時.Size = New System.Drawing.Size(30, 24)
        Me.gcnB納入予定時.Spin.AllowSpin = False
        Me.gcnB納入予定時.TabIndex = 33
        Me.gcnB納入予定時.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB納入予定分
        '
        Me.gcnB納入予定分.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB納入予定分.BackColor = System.Drawing.Color.White
        Me.gcnB納入予定分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB納入予定分.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB納入予定分.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB納入予定分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB納入予定分.DropDown.AllowDrop = False
        Me.gcnB納入予定分.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB納入予定分.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB納入予定分.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB納入予定分.Fields.IntegerPart.MinDigits = 1
        Me.gcnB納入予定分.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB納入予定分.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB納入予定分.ForeColor = System.Drawing.Color.Black
        Me.gcnB納入予定分.HighlightText = True
        Me.gcnB納入予定分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB納入予定分.Location = New System.Drawing.Point(219, 95)
        Me.gcnB納入予定分.MaxValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.gcnB納入予定分.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcnB納入予定分.Name = "gcnB納入予定分"
        Me.gcnB納入予定分.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB納入予定分, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB納入予定分.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB納入予定分.Size = New System.Drawing.Size(30, 24)
        Me.gcnB納入予定分.Spin.AllowSpin = False
        Me.gcnB納入予定分.TabIndex = 34
        Me.gcnB納入予定分.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB納入予定日
        '
        Me.gcnB納入予定日.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB納入予定日.BackColor = System.Drawing.Color.White
        Me.gcnB納入予定日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB納入予定日.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB納入予定日.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB納入予定日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB納入予定日.DropDown.AllowDrop = False
        Me.gcnB納入予定日.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB納入予定日.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB納入予定日.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB納入予定日.Fields.IntegerPart.MinDigits = 1
        Me.gcnB納入予定日.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB納入予定日.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB納入予定日.ForeColor = System.Drawing.Color.Black
        Me.gcnB納入予定日.HighlightText = True
        Me.gcnB納入予定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB納入予定日.Location = New System.Drawing.Point(219, 72)
        Me.gcnB納入予定日.Name = "gcnB納入予定日"
        Me.gcnB納入予定日.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB納入予定日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB納入予定日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB納入予定日.Size = New System.Drawing.Size(30, 24)
        Me.gcnB納入予定日.Spin.AllowSpin = False
        Me.gcnB納入予定日.TabIndex = 32
        Me.gcnB納入予定日.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gctBコメント1
        '
        Me.gctBコメント1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBコメント1.BackColor = System.Drawing.Color.White
        Me.gctBコメント1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBコメント1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBコメント1.DisabledBackColor = System.Drawing.Color.White
        Me.gctBコメント1.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBコメント1.DropDown.AllowDrop = False
        Me.gctBコメント1.HighlightText = True
        Me.gctBコメント1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctBコメント1.Location = New System.Drawing.Point(107, 21)
        Me.gctBコメント1.MaxLength = 20
        Me.gctBコメント1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBコメント1.Name = "gctBコメント1"
        Me.GcShortcut1.SetShortcuts(Me.gctBコメント1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBコメント1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBコメント1.Size = New System.Drawing.Size(181, 24)
        Me.gctBコメント1.TabIndex = 28
        Me.gctBコメント1.Text = "----*----1---------2"
        Me.gctBコメント1.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctBコメント2
        '
        Me.gctBコメント2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBコメント2.BackColor = System.Drawing.Color.White
        Me.gctBコメント2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBコメント2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBコメント2.DisabledBackColor = System.Drawing.Color.White
        Me.gctBコメント2.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBコメント2.DropDown.AllowDrop = False
        Me.gctBコメント2.HighlightText = True
        Me.gctBコメント2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctBコメント2.Location = New System.Drawing.Point(107, 44)
        Me.gctBコメント2.MaxLength = 20
        Me.gctBコメント2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBコメント2.Name = "gctBコメント2"
        Me.GcShortcut1.SetShortcuts(Me.gctBコメント2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBコメント2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBコメント2.Size = New System.Drawing.Size(181, 24)
        Me.gctBコメント2.TabIndex = 29
        Me.gctBコメント2.Text = "----*----1---------2"
        Me.gctBコメント2.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctBコメント3
        '
        Me.gctBコメント3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBコメント3.BackColor = System.Drawing.Color.White
        Me.gctBコメント3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBコメント3.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBコメント3.DisabledBackColor = System.Drawing.Color.White
        Me.gctBコメント3.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBコメント3.DropDown.AllowDrop = False
        Me.gctBコメント3.HighlightText = True
        Me.gctBコメント3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctBコメント3.Location = New System.Drawing.Point(308, 21)
        Me.gctBコメント3.MaxLength = 20
        Me.gctBコメント3.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBコメント3.Name = "gctBコメント3"
        Me.GcShortcut1.SetShortcuts(Me.gctBコメント3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBコメント3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBコメント3.Size = New System.Drawing.Size(181, 24)
        Me.gctBコメント3.TabIndex = 30
        Me.gctBコメント3.Text = "----*----1---------2"
        Me.gctBコメント3.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctBコメント4
        '
        Me.gctBコメント4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBコメント4.BackColor = System.Drawing.Color.White
        Me.gctBコメント4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBコメント4.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBコメント4.DisabledBackColor = System.Drawing.Color.White
        Me.gctBコメント4.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBコメント4.DropDown.AllowDrop = False
        Me.gctBコメント4.HighlightText = True
        Me.gctBコメント4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctBコメント4.Location = New System.Drawing.Point(308, 44)
        Me.gctBコメント4.MaxLength = 20
        Me.gctBコメント4.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBコメント4.Name = "gctBコメント4"
        Me.GcShortcut1.SetShortcuts(Me.gctBコメント4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBコメント4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBコメント4.Size = New System.Drawing.Size(181, 24)
        Me.gctBコメント4.TabIndex = 31
        Me.gctBコメント4.Text = "----*----1---------2"
        Me.gctBコメント4.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctBメーカー名
        '
        Me.gctBメーカー名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBメーカー名.BackColor = System.Drawing.Color.White
        Me.gctBメーカー名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBメーカー名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBメーカー名.DisabledBackColor = System.Drawing.Color.White
        Me.gctBメーカー名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBメーカー名.DropDown.AllowDrop = False
        Me.gctBメーカー名.HighlightText = True
        Me.gctBメーカー名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctBメーカー名.Location = New System.Drawing.Point(113, 333)
        Me.gctBメーカー名.MaxLength = 12
        Me.gctBメーカー名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBメーカー名.Name = "gctBメーカー名"
        Me.GcShortcut1.SetShortcuts(Me.gctBメーカー名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBメーカー名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBメーカー名.Size = New System.Drawing.Size(177, 24)
        Me.gctBメーカー名.TabIndex = 18
        Me.gctBメーカー名.Text = "----*----1-E"
        Me.gctBメーカー名.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctB略名1
        '
        Me.gctB略名1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctB略名1.BackColor = System.Drawing.Color.White
        Me.gctB略名1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB略名1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB略名1.DisabledBackColor = System.Drawing.Color.White
        Me.gctB略名1.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB略名1.DropDown.AllowDrop = False
        Me.gctB略名1.HighlightText = True
        Me.gctB略名1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB略名1.Location = New System.Drawing.Point(212, 41)
        Me.gctB略名1.MaxLength = 14
        Me.gctB略名1.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB略名1.Name = "gctB略名1"
        Me.GcShortcut1.SetShortcuts(Me.gctB略名1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB略名1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB略名1.Size = New System.Drawing.Size(131, 24)
        Me.gctB略名1.TabIndex = 3
        Me.gctB略名1.Text = "----*----1---E"
        Me.gctB略名1.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctB略名2
        '
        Me.gctB略名2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctB略名2.BackColor = System.Drawing.Color.White
        Me.gctB略名2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB略名2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB略名2.DisabledBackColor = System.Drawing.Color.White
        Me.gctB略名2.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB略名2.DropDown.AllowDrop = False
        Me.gctB略名2.HighlightText = True
        Me.gctB略名2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB略名2.Location = New System.Drawing.Point(364, 41)
        Me.gctB略名2.MaxLength = 14
        Me.gctB略名2.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB略名2.Name = "gctB略名2"
        Me.GcShortcut1.SetShortcuts(Me.gctB略名2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB略名2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB略名2.Size = New System.Drawing.Size(131, 24)
        Me.gctB略名2.TabIndex = 4
        Me.gctB略名2.Text = "----*----1---E"
        Me.gctB略名2.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctB発注用食品名
        '
        Me.gctB発注用食品名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctB発注用食品名.BackColor = System.Drawing.Color.White
        Me.gctB発注用食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB発注用食品名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB発注用食品名.DisabledBackColor = System.Drawing.Color.White
        Me.gctB発注用食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB発注用食品名.DropDown.AllowDrop = False
        Me.gctB発注用食品名.HighlightText = True
        Me.gctB発注用食品名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB発注用食品名.Location = New System.Drawing.Point(112, 87)
        Me.gctB発注用食品名.MaxLength = 30
        Me.gctB発注用食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB発注用食品名.Name = "gctB発注用食品名"
        Me.GcShortcut1.SetShortcuts(Me.gctB発注用食品名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctB発注用食品名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB発注用食品名.Size = New System.Drawing.Size(383, 24)
        Me.gctB発注用食品名.TabIndex = 6
        Me.gctB発注用食品名.Text = "----*----1----*----2----*----3"
        Me.gctB発注用食品名.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gctBひらがな名
        '
        Me.gctBひらがな名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gctBひらがな名.BackColor = System.Drawing.Color.White
        Me.gctBひらがな名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctBひらがな名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctBひらがな名.DisabledBackColor = System.Drawing.Color.White
        Me.gctBひらがな名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctBひらがな名.DropDown.AllowDrop = False
        Me.gctBひらがな名.HighlightText = True
        Me.gctBひらがな名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctBひらがな名.Location = New System.Drawing.Point(112, 64)
        Me.gctBひらがな名.MaxLength = 30
        Me.gctBひらがな名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctBひらがな名.Name = "gctBひらがな名"
        Me.GcShortcut1.SetShortcuts(Me.gctBひらがな名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gctBひらがな名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctBひらがな名.Size = New System.Drawing.Size(383, 24)
        Me.gctBひらがな名.TabIndex = 5
        Me.gctBひらがな名.Text = "----*----1----*----2----*----3"
        Me.gctBひらがな名.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gcnB成分16
        '
        Me.gcnB成分16.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分16.BackColor = System.Drawing.Color.White
        Me.gcnB成分16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分16.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分16.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分16.DropDown.AllowDrop = False
        Me.gcnB成分16.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分16.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分16.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分16.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分16.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分16.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分16.HighlightText = True
        Me.gcnB成分16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分16.Location = New System.Drawing.Point(122, 436)
        Me.gcnB成分16.Name = "gcnB成分16"
        Me.gcnB成分16.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分16, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分16.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分16.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分16.Spin.AllowSpin = False
        Me.gcnB成分16.TabIndex = 59
        Me.gcnB成分16.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分16.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分17
        '
        Me.gcnB成分17.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分17.BackColor = System.Drawing.Color.White
        Me.gcnB成分17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分17.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分17.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分17.DropDown.AllowDrop = False
        Me.gcnB成分17.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分17.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分17.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分17.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分17.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分17.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分17.HighlightText = True
        Me.gcnB成分17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分17.Location = New System.Drawing.Point(122, 458)
        Me.gcnB成分17.Name = "gcnB成分17"
        Me.gcnB成分17.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分17, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分17.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分17.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分17.Spin.AllowSpin = False
        Me.gcnB成分17.TabIndex = 60
        Me.gcnB成分17.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分17.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分3
        '
        Me.gcnB成分3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分3.BackColor = System.Drawing.Color.White
        Me.gcnB成分3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分3.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分3.DropDown.AllowDrop = False
        Me.gcnB成分3.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分3.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分3.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分3.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分3.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分3.HighlightText = True
        Me.gcnB成分3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分3.Location = New System.Drawing.Point(122, 106)
        Me.gcnB成分3.Name = "gcnB成分3"
        Me.gcnB成分3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分3.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分3.Spin.AllowSpin = False
        Me.gcnB成分3.TabIndex = 44
        Me.gcnB成分3.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分24
        '
        Me.gcnB成分24.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分24.BackColor = System.Drawing.Color.White
        Me.gcnB成分24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分24.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分24.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分24.DropDown.AllowDrop = False
        Me.gcnB成分24.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分24.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分24.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分24.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分24.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分24.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分24.HighlightText = True
        Me.gcnB成分24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分24.Location = New System.Drawing.Point(122, 84)
        Me.gcnB成分24.Name = "gcnB成分24"
        Me.gcnB成分24.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分24, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分24.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分24.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分24.Spin.AllowSpin = False
        Me.gcnB成分24.TabIndex = 43
        Me.gcnB成分24.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分24.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分23
        '
        Me.gcnB成分23.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分23.BackColor = System.Drawing.Color.White
        Me.gcnB成分23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分23.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分23.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分23.DropDown.AllowDrop = False
        Me.gcnB成分23.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分23.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分23.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分23.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分23.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分23.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分23.HighlightText = True
        Me.gcnB成分23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分23.Location = New System.Drawing.Point(122, 62)
        Me.gcnB成分23.Name = "gcnB成分23"
        Me.gcnB成分23.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分23, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分23.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分23.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分23.Spin.AllowSpin = False
        Me.gcnB成分23.TabIndex = 42
        Me.gcnB成分23.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分23.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Plus
        '
        'gcnB成分2
        '
        Me.gcnB成分2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Ignore
        Me.gcnB成分2.BackColor = System.Drawing.Color.White
        Me.gcnB成分2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分2.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分2.DropDown.AllowDrop = False
    End Sub

End Class

Option Explicit On

Imports GrapeCity.Win.Editors
Imports GrapeCity.ActiveReports

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''ｺﾝﾎﾟｰﾈﾝﾄ初期化
    '''</summary>
    '''<remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberSignDisplayField3 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.cntBody1.Controls.Add(Me.gcc印刷学校名)
        Me.cntBody1.Controls.Add(Me.gcc連番)
        Me.cntBody1.Controls.Add(Me.gcc印刷範囲)
        Me.cntBody1.Controls.Add(Me.gcn摘要日日TO)
        Me.cntBody1.Controls.Add(Me.gcf文字6)
        Me.cntBody1.Controls.Add(Me.gcn摘要日月TO)
        Me.cntBody1.Controls.Add(Me.gcn摘要日年TO)
        Me.cntBody1.Controls.Add(Me.gcf文字5)
        Me.cntBody1.Controls.Add(Me.gcf文字4)
        Me.cntBody1.Controls.Add(Me.gcc摘要範囲)
        Me.cntBody1.Controls.Add(Me.gcn摘要日日FR)
        Me.cntBody1.Controls.Add(Me.gcf文字3)
        Me.cntBody1.Controls.Add(Me.gcn摘要日月FR)
        Me.cntBody1.Controls.Add(Me.gcn摘要日年FR)
        Me.cntBody1.Controls.Add(Me.gcf文字2)
        Me.cntBody1.Controls.Add(Me.gcf文字1)
        Me.cntBody1.Controls.Add(Me.gcnスケジュールNo)
        Me.cntBody1.Controls.Add(Me.gcc試案コード)
        Me.cntBody1.Location = New System.Drawing.Point(6, 95)
        Me.cntBody1.Name = "cntBody1"
        Me.cntBody1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody1.Size = New System.Drawing.Size(678, 117)
        Me.cntBody1.TabIndex = 2
        '
        'GcLabel2
        '
        Me.GcLabel2.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel2.Location = New System.Drawing.Point(459, 34)
        Me.GcLabel2.Name = "GcLabel2"
        Me.GcLabel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel2.Size = New System.Drawing.Size(29, 24)
        Me.GcLabel2.TabIndex = 22
        Me.GcLabel2.Text = "～"
        Me.GcLabel2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcn連番TO
        '
        Me.gcn連番TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AllowInsert
        Me.gcn連番TO.BackColor = System.Drawing.Color.White
        Me.gcn連番TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn連番TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn連番TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 0
        Me.gcn連番TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField1})
        Me.gcn連番TO.DropDown.AllowDrop = False
        Me.gcn連番TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn連番TO.Fields.IntegerPart.MaxDigits = 9
        Me.gcn連番TO.ForeColor = System.Drawing.Color.Black
        Me.gcn連番TO.HighlightText = True
        Me.gcn連番TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番TO.Location = New System.Drawing.Point(492, 34)
        Me.gcn連番TO.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番TO.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番TO.Name = "gcn連番TO"
        Me.gcn連番TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn連番TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番TO.Size = New System.Drawing.Size(30, 24)
        Me.gcn連番TO.Spin.AllowSpin = False
        Me.gcn連番TO.TabIndex = 23
        Me.gcn連番TO.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.LeadingMinus
        '
        'gcn連番FR
        '
        Me.gcn連番FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AllowInsert
        Me.gcn連番FR.BackColor = System.Drawing.Color.White
        Me.gcn連番FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn連番FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn連番FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn連番FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField2.MinDigits = 0
        Me.gcn連番FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField2, NumberIntegerPartDisplayField2})
        Me.gcn連番FR.DropDown.AllowDrop = False
        Me.gcn連番FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn連番FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn連番FR.Fields.IntegerPart.MaxDigits = 9
        Me.gcn連番FR.ForeColor = System.Drawing.Color.Black
        Me.gcn連番FR.HighlightText = True
        Me.gcn連番FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn連番FR.Location = New System.Drawing.Point(425, 34)
        Me.gcn連番FR.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gcn連番FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn連番FR.Name = "gcn連番FR"
        Me.gcn連番FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn連番FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn連番FR.Size = New System.Drawing.Size(30, 24)
        Me.gcn連番FR.Spin.AllowSpin = False
        Me.gcn連番FR.TabIndex = 21
        Me.gcn連番FR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn連番FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.LeadingMinus
        '
        'gcf文字8
        '
        Me.gcf文字8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字8.Location = New System.Drawing.Point(521, 7)
        Me.gcf文字8.Name = "gcf文字8"
        Me.gcf文字8.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字8.Size = New System.Drawing.Size(42, 24)
        Me.gcf文字8.TabIndex = 19
        Me.gcf文字8.Text = "日迄"
        Me.gcf文字8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字7
        '
        Me.gcf文字7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字7.Location = New System.Drawing.Point(459, 7)
        Me.gcf文字7.Name = "gcf文字7"
        Me.gcf文字7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字7.Size = New System.Drawing.Size(29, 24)
        Me.gcf文字7.TabIndex = 17
        Me.gcf文字7.Text = "～"
        Me.gcf文字7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf文字7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc印刷ｾﾝﾀｰ名
        '
        Me.gcc印刷ｾﾝﾀｰ名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc印刷ｾﾝﾀｰ名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc印刷ｾﾝﾀｰ名.ForeColor = System.Drawing.Color.White
        Me.gcc印刷ｾﾝﾀｰ名.Location = New System.Drawing.Point(310, 88)
        Me.gcc印刷ｾﾝﾀｰ名.Name = "gcc印刷ｾﾝﾀｰ名"
        Me.gcc印刷ｾﾝﾀｰ名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc印刷ｾﾝﾀｰ名.Size = New System.Drawing.Size(116, 24)
        Me.gcc印刷ｾﾝﾀｰ名.TabIndex = 26
        Me.gcc印刷ｾﾝﾀｰ名.Text = "【印刷ｾﾝﾀｰ名】"
        Me.gcc印刷ｾﾝﾀｰ名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc印刷ｾﾝﾀｰ名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc印刷学校名
        '
        Me.gcc印刷学校名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc印刷学校名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc印刷学校名.ForeColor = System.Drawing.Color.White
        Me.gcc印刷学校名.Location = New System.Drawing.Point(310, 61)
        Me.gcc印刷学校名.Name = "gcc印刷学校名"
        Me.gcc印刷学校名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc印刷学校名.Size = New System.Drawing.Size(116, 24)
        Me.gcc印刷学校名.TabIndex = 24
        Me.gcc印刷学校名.Text = "【印刷学校名】"
        Me.gcc印刷学校名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc印刷学校名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc連番
        '
        Me.gcc連番.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc連番.DisabledForeColor = System.Drawing.Color.White
        Me.gcc連番.ForeColor = System.Drawing.Color.White
        Me.gcc連番.Location = New System.Drawing.Point(310, 34)
        Me.gcc連番.Name = "gcc連番"
        Me.gcc連番.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc連番.Size = New System.Drawing.Size(116, 24)
        Me.gcc連番.TabIndex = 20
        Me.gcc連番.Text = "【  連  番  】"
        Me.gcc連番.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc連番.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc印刷範囲
        '
        Me.gcc印刷範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc印刷範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc印刷範囲.ForeColor = System.Drawing.Color.White
        Me.gcc印刷範囲.Location = New System.Drawing.Point(310, 7)
        Me.gcc印刷範囲.Name = "gcc印刷範囲"
        Me.gcc印刷範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc印刷範囲.Size = New System.Drawing.Size(116, 24)
        Me.gcc印刷範囲.TabIndex = 15
        Me.gcc印刷範囲.Text = "【 印刷範囲 】"
        Me.gcc印刷範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc印刷範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字6
        '
        Me.gcf文字6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字6.Location = New System.Drawing.Point(264, 61)
        Me.gcf文字6.Name = "gcf文字6"
        Me.gcf文字6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字6.Size = New System.Drawing.Size(42, 24)
        Me.gcf文字6.TabIndex = 14
        Me.gcf文字6.Text = "日迄"
        Me.gcf文字6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字5
        '
        Me.gcf文字5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字5.Location = New System.Drawing.Point(214, 61)
        Me.gcf文字5.Name = "gcf文字5"
        Me.gcf文字5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字5.Size = New System.Drawing.Size(26, 24)
        Me.gcf文字5.TabIndex = 12
        Me.gcf文字5.Text = "月"
        Me.gcf文字5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字4
        '
        Me.gcf文字4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字4.Location = New System.Drawing.Point(165, 61)
        Me.gcf文字4.Name = "gcf文字4"
        Me.gcf文字4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字4.Size = New System.Drawing.Size(23, 24)
        Me.gcf文字4.TabIndex = 10
        Me.gcf文字4.Text = "年"
        Me.gcf文字4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc摘要範囲
        '
        Me.gcc摘要範囲.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc摘要範囲.DisabledForeColor = System.Drawing.Color.White
        Me.gcc摘要範囲.ForeColor = System.Drawing.Color.White
        Me.gcc摘要範囲.Location = New System.Drawing.Point(7, 34)
        Me.gcc摘要範囲.Name = "gcc摘要範囲"
        Me.gcc摘要範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc摘要範囲.Size = New System.Drawing.Size(116, 24)
        Me.gcc摘要範囲.TabIndex = 2
        Me.gcc摘要範囲.Text = "【 摘要範囲 】"
        Me.gcc摘要範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc摘要範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字3
        '
        Me.gcf文字3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字3.Location = New System.Drawing.Point(264, 34)
        Me.gcf文字3.Name = "gcf文字3"
        Me.gcf文字3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字3.Size = New System.Drawing.Size(42, 24)
        Me.gcf文字3.TabIndex = 8
        Me.gcf文字3.Text = "日～"
        Me.gcf文字3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字2
        '
        Me.gcf文字2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字2.Location = New System.Drawing.Point(214, 34)
        Me.gcf文字2.Name = "gcf文字2"
        Me.gcf文字2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字2.Size = New System.Drawing.Size(26, 24)
        Me.gcf文字2.TabIndex = 6
        Me.gcf文字2.Text = "月"
        Me.gcf文字2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf文字1
        '
        Me.gcf文字1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf文字1.Location = New System.Drawing.Point(165, 34)
        Me.gcf文字1.Name = "gcf文字1"
        Me.gcf文字1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf文字1.Size = New System.Drawing.Size(23, 24)
        Me.gcf文字1.TabIndex = 4
        Me.gcf文字1.Text = "年"
        Me.gcf文字1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf文字1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcnスケジュールNo
        '
        Me.gcnスケジュールNo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.AllowInsert
        Me.gcnスケジュールNo.BackColor = System.Drawing.Color.White
        Me.gcnスケジュールNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnスケジュールNo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcnスケジュールNo.DisabledBackColor = System.Drawing.Color.White
        Me.gcnスケジュールNo.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField3.MinDigits = 0
        Me.gcnスケジュールNo.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField3, NumberIntegerPartDisplayField3})
        Me.gcnスケジュールNo.DropDown.AllowDrop = False
        Me.gcnスケジュールNo.Fields.DecimalPart.MaxDigits = 0
        Me.gcnスケジュールNo.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnスケジュールNo.Fields.IntegerPart.MaxDigits = 7
        Me.gcnスケジュールNo.ForeColor = System.Drawing.Color.Black
        Me.gcnスケジュールNo.HighlightText = True
        Me.gcnスケジュールNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnスケジュールNo.Location = New System.Drawing.Point(123, 7)
        Me.gcnスケジュールNo.Name = "gcnスケジュールNo"
        Me.gcnスケジュールNo.NegativeColor = System.Drawing.Color.Black
        Me.gcnスケジュールNo.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnスケジュールNo.Size = New System.Drawing.Size(81, 24)
        Me.gcnスケジュールNo.Spin.AllowSpin = False
        Me.gcnスケジュールNo.TabIndex = 1
        Me.gcnスケジュールNo.Value = New Decimal(New Integer() {1234567, 0, 0, 0})
        Me.gcnスケジュールNo.ValueSign = GrapeCity.Win.Editors.ValueSignControl.LeadingMinus
        '
        'gcc試案コード
        '
        Me.gcc試案コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc試案コード.DisabledForeColor = System.Drawing.Color.White
        Me.gcc試案コード.ForeColor = System.Drawing.Color.White
        Me.gcc試案コード.Location = New System.Drawing.Point(7, 7)
        Me.gcc試案コード.Name = "gcc試案コード"
        Me.gcc試案コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc試案コード.Size = New System.Drawing.Size(116, 24)
        Me.gcc試案コード.TabIndex = 0
        Me.gcc試案コード.Text = "【試案コード】"
        Me.gcc試案コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc試案コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(550, 72)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(108, 27)
        Me.gcb終了.TabIndex = 8
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(437, 72)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(108, 27)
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
        Me.gcc操作案内.Size = New System.Drawing.Size(101, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcbEXCEL表
        '
        Me.gcbEXCEL表.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbEXCEL表.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbEXCEL表.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbEXCEL表.Location = New System.Drawing.Point(98, 72)
        Me.gcbEXCEL表.Name = "gcbEXCEL表"
        Me.gcbEXCEL表.PreventMultipleClick = True
        Me.gcbEXCEL表.Size = New System.Drawing.Size(108, 27)
        Me.gcbEXCEL表.TabIndex = 4
        Me.gcbEXCEL表.Text = "Excel(F3)"
        Me.gcbEXCEL表.UseVisualStyleBackColor = False
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Both
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.gcb印刷)
        Me.cntButtons.Controls.Add(Me.gcbプレビュー)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcbEXCEL表)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(6, 411)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(678, 107)
        Me.cntButtons.TabIndex = 4
        '
        'gcb印刷
        '
        Me.gcb印刷.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcb印刷.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb印刷.Location = New System.Drawing.Point(324, 72)
        Me.gcb印刷.Name = "gcb印刷"
        Me.gcb印刷.PreventMultipleClick = True
        Me.gcb印刷.Size = New System.Drawing.Size(108, 27)
        Me.gcb印刷.TabIndex = 6
        Me.gcb印刷.Text = "印刷(F5)"
        Me.gcb印刷.UseVisualStyleBackColor = False
        '
        'gcbプレビュー
        '
        Me.gcbプレビュー.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcbプレビュー.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcbプレビュー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcbプレビュー.Location = New System.Drawing.Point(211, 72)
        Me.gcbプレビュー.Name = "gcbプレビュー"
        Me.gcbプレビュー.PreventMultipleClick = True
        Me.gcbプレビュー.Size = New System.Drawing.Size(108, 27)
        Me.gcbプレビュー.TabIndex = 5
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
        Me.linライン1.Size = New System.Drawing.Size(540, 1)
        Me.linライン1.TabIndex = 3
        Me.linライン1.Text = "～"
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(129, 55)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(540, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.Text = "～"
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(129, 32)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(540, 24)
        Me.gcf操作案内2.TabIndex = 2
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(129, 8)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(540, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'cntHead
        '
        Me.cntHead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Both
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntHead.Controls.Add(Me.GcLabel1)
        Me.cntHead.Controls.Add(Me.GcLabel3)
        Me.cntHead.Controls.Add(Me.gcf処理内容2)
        Me.cntHead.Controls.Add(Me.gcf処理内容1)
        Me.cntHead.Controls.Add(Me.gcc処理内容)
        Me.cntHead.Location = New System.Drawing.Point(6, 27)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(678, 65)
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
        Me.GcLabel1.Size = New System.Drawing.Size(540, 1)
        Me.GcLabel1.TabIndex = 2
        Me.GcLabel1.Text = "～"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'GcLabel3
        '
        Me.GcLabel3.BackColor = System.Drawing.Color.Black
        Me.GcLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel3.DisabledForeColor = System.Drawing.Color.Black
        Me.GcLabel3.Location = New System.Drawing.Point(129, 55)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.GcLabel3.Size = New System.Drawing.Size(540, 1)
        Me.GcLabel3.TabIndex = 28
        Me.GcLabel3.Text = "～"
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf処理内容2
        '
        Me.gcf処理内容2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容2.Location = New System.Drawing.Point(129, 32)
        Me.gcf処理内容2.Name = "gcf処理内容2"
        Me.gcf処理内容2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容2.Size = New System.Drawing.Size(540, 24)
        Me.gcf処理内容2.TabIndex = 3
        Me.gcf処理内容2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理内容2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf処理内容1
        '
        Me.gcf処理内容1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理内容1.Location = New System.Drawing.Point(129, 8)
        Me.gcf処理内容1.Name = "gcf処理内容1"
        Me.gcf処理内容1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理内容1.Size = New System.Drawing.Size(540, 24)
        Me.gcf処理内容1.TabIndex = 1
        Me.gcf処理内容1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4xxxx-xxxx5xxxx-xxxx6xxxx-xxxx7xxxx-xxxx8x" &
    "xxx-xxxx9xxxx-xxxx0"
        Me.gcf処理内容1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理内容1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcc処理内容
        '
        Me.gcc処理内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理内容.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理内容.ForeColor = System.Drawing.Color.White
        Me.gcc処理内容.Location = New System.Drawing.Point(6, 6)
        Me.gcc処理内容.Name = "gcc処理内容"
        Me.gcc処理内容.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理内容.Size = New System.Drawing.Size(123, 24)
        Me.gcc処理内容.TabIndex = 0
        Me.gcc処理内容.Text = "【 処理内容 】"
        Me.gcc処理内容.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc処理内容.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'cntBody2
        '
        Me.cntBody2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Both
        Me.cntBody2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody2.Controls.Add(Me.gcn合計食数計)
        Me.cntBody2.Controls.Add(Me.gcn合計教員数)
        Me.cntBody2.Controls.Add(Me.gcn合計対象数)
        Me.cntBody2.Controls.Add(Me.GcTextBox2)
        Me.cntBody2.Controls.Add(Me.gcn食数計5)
        Me.cntBody2.Controls.Add(Me.gcn食数計4)
        Me.cntBody2.Controls.Add(Me.gcn食数計3)
        Me.cntBody2.Controls.Add(Me.gcn食数計2)
        Me.cntBody2.Controls.Add(Me.gcn食数計1)
        Me.cntBody2.Controls.Add(Me.gcn食数計0)
        Me.cntBody2.Controls.Add(Me.gcn教員数5)
        Me.cntBody2.Controls.Add(Me.gcn教員数4)
        Me.cntBody2.Controls.Add(Me.gcn教員数3)
        Me.cntBody2.Controls.Add(Me.gcn教員数2)
        Me.cntBody2.Controls.Add(Me.gcn教員数1)
        Me.cntBody2.Controls.Add(Me.gcn教員数0)
        Me.cntBody2.Controls.Add(Me.gcn対象数5)
        Me.cntBody2.Controls.Add(Me.gcn対象数4)
        Me.cntBody2.Controls.Add(Me.gcn対象数3)
        Me.cntBody2.Controls.Add(Me.gcn対象数2)
        Me.cntBody2.Controls.Add(Me.gcn対象数1)
        Me.cntBody2.Controls.Add(Me.gcn対象数0)
        Me.cntBody2.Controls.Add(Me.gcn予定数量5_5)
        Me.cntBody2.Controls.Add(Me.gcn予定数量5_4)
        Me.cntBody2.Controls.Add(Me.gcn予定数量5_3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量5_2)
        Me.cntBody2.Controls.Add(Me.gcn予定数量5_1)
        Me.cntBody2.Controls.Add(Me.gcn予定数量5_0)
        Me.cntBody2.Controls.Add(Me.gcn予定数量4_5)
        Me.cntBody2.Controls.Add(Me.gcn予定数量4_4)
        Me.cntBody2.Controls.Add(Me.gcn予定数量4_3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量4_2)
        Me.cntBody2.Controls.Add(Me.gcn予定数量4_1)
        Me.cntBody2.Controls.Add(Me.gcn予定数量4_0)
        Me.cntBody2.Controls.Add(Me.gcn予定数量3_5)
        Me.cntBody2.Controls.Add(Me.gcn予定数量3_4)
        Me.cntBody2.Controls.Add(Me.gcn予定数量3_3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量3_2)
        Me.cntBody2.Controls.Add(Me.gcn予定数量3_1)
        Me.cntBody2.Controls.Add(Me.gcn予定数量3_0)
        Me.cntBody2.Controls.Add(Me.gcn予定数量2_5)
        Me.cntBody2.Controls.Add(Me.gcn予定数量2_4)
        Me.cntBody2.Controls.Add(Me.gcn予定数量2_3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量2_2)
        Me.cntBody2.Controls.Add(Me.gcn予定数量2_1)
        Me.cntBody2.Controls.Add(Me.gcn予定数量2_0)
        Me.cntBody2.Controls.Add(Me.gcn予定数量1_5)
        Me.cntBody2.Controls.Add(Me.gcn予定数量1_4)
        Me.cntBody2.Controls.Add(Me.gcn予定数量1_3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量1_2)
        Me.cntBody2.Controls.Add(Me.gcn予定数量1_1)
        Me.cntBody2.Controls.Add(Me.gcn予定数量1_0)
        Me.cntBody2.Controls.Add(Me.gcn予定数量0_5)
        Me.cntBody2.Controls.Add(Me.gcn予定数量0_4)
        Me.cntBody2.Controls.Add(Me.gcn予定数量0_3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量0_2)
        Me.cntBody2.Controls.Add(Me.gcn予定数量0_1)
        Me.cntBody2.Controls.Add(Me.gct対象0)
        Me.cntBody2.Controls.Add(Me.gct対象5)
        Me.cntBody2.Controls.Add(Me.gct対象4)
        Me.cntBody2.Controls.Add(Me.gct対象3)
        Me.cntBody2.Controls.Add(Me.gct対象2)
        Me.cntBody2.Controls.Add(Me.gct対象1)
    End Sub
End Class

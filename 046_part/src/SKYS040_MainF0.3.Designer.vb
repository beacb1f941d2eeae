Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.gcnB成分2.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分2.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分2.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分2.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分2.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分2.HighlightText = True
        Me.gcnB成分2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分2.Location = New System.Drawing.Point(122, 40)
        Me.gcnB成分2.Name = "gcnB成分2"
        Me.gcnB成分2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分2.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分2.Spin.AllowSpin = False
        Me.gcnB成分2.TabIndex = 41
        Me.gcnB成分2.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnBグラム単価
        '
        Me.gcnBグラム単価.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnBグラム単価.BackColor = System.Drawing.Color.White
        Me.gcnBグラム単価.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnBグラム単価.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnBグラム単価.DisabledBackColor = System.Drawing.Color.White
        Me.gcnBグラム単価.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnBグラム単価.DropDown.AllowDrop = False
        Me.gcnBグラム単価.Fields.DecimalPart.MaxDigits = 4
        Me.gcnBグラム単価.Fields.DecimalPart.MinDigits = 4
        Me.gcnBグラム単価.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnBグラム単価.Fields.IntegerPart.MaxDigits = 4
        Me.gcnBグラム単価.Fields.IntegerPart.MinDigits = 1
        Me.gcnBグラム単価.Fields.SignPrefix.NegativePattern = ""
        Me.gcnBグラム単価.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnBグラム単価.ForeColor = System.Drawing.Color.Black
        Me.gcnBグラム単価.HighlightText = True
        Me.gcnBグラム単価.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnBグラム単価.Location = New System.Drawing.Point(112, 133)
        Me.gcnBグラム単価.Name = "gcnBグラム単価"
        Me.gcnBグラム単価.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnBグラム単価, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnBグラム単価.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnBグラム単価.Size = New System.Drawing.Size(92, 24)
        Me.gcnBグラム単価.Spin.AllowSpin = False
        Me.gcnBグラム単価.TabIndex = 8
        Me.gcnBグラム単価.Value = New Decimal(New Integer() {12341234, 0, 0, 262144})
        Me.gcnBグラム単価.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB廃棄率
        '
        Me.gcnB廃棄率.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB廃棄率.BackColor = System.Drawing.Color.White
        Me.gcnB廃棄率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB廃棄率.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB廃棄率.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB廃棄率.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB廃棄率.DropDown.AllowDrop = False
        Me.gcnB廃棄率.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB廃棄率.Fields.DecimalPart.MinDigits = 2
        Me.gcnB廃棄率.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB廃棄率.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB廃棄率.Fields.IntegerPart.MinDigits = 1
        Me.gcnB廃棄率.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB廃棄率.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB廃棄率.ForeColor = System.Drawing.Color.Black
        Me.gcnB廃棄率.HighlightText = True
        Me.gcnB廃棄率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB廃棄率.Location = New System.Drawing.Point(263, 133)
        Me.gcnB廃棄率.Name = "gcnB廃棄率"
        Me.gcnB廃棄率.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB廃棄率, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Return}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB廃棄率.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB廃棄率.Size = New System.Drawing.Size(57, 24)
        Me.gcnB廃棄率.Spin.AllowSpin = False
        Me.gcnB廃棄率.TabIndex = 9
        Me.gcnB廃棄率.Value = New Decimal(New Integer() {9999, 0, 0, 131072})
        Me.gcnB廃棄率.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB成分19
        '
        Me.gcnB成分19.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分19.BackColor = System.Drawing.Color.White
        Me.gcnB成分19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分19.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分19.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分19.DropDown.AllowDrop = False
        Me.gcnB成分19.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分19.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分19.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分19.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分19.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分19.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分19.HighlightText = True
        Me.gcnB成分19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分19.Location = New System.Drawing.Point(122, 502)
        Me.gcnB成分19.Name = "gcnB成分19"
        Me.gcnB成分19.NegativeColor = System.Drawing.Color.Black
        Me.gcnB成分19.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分19.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分19.Spin.AllowSpin = False
        Me.gcnB成分19.TabIndex = 62
        Me.gcnB成分19.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分19.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'cntBody1
        '
        Me.cntBody1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Slim
        Me.cntBody1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Right, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody1.Controls.Add(Me.gbf発注条件)
        Me.cntBody1.Controls.Add(Me.gbf一般情報)
        Me.cntBody1.Location = New System.Drawing.Point(3, 57)
        Me.cntBody1.Name = "cntBody1"
        Me.cntBody1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody1.Size = New System.Drawing.Size(504, 639)
        Me.cntBody1.TabIndex = 1
        '
        'gbf発注条件
        '
        Me.gbf発注条件.Controls.Add(Me.gccコメント2)
        Me.gbf発注条件.Controls.Add(Me.gccコメント3)
        Me.gbf発注条件.Controls.Add(Me.gccコメント4)
        Me.gbf発注条件.Controls.Add(Me.gccコメント1)
        Me.gbf発注条件.Controls.Add(Me.gcrB発注群名)
        Me.gbf発注条件.Controls.Add(Me.gcnB発注群)
        Me.gbf発注条件.Controls.Add(Me.gcnB納入予定時)
        Me.gbf発注条件.Controls.Add(Me.gcnB納入予定分)
        Me.gbf発注条件.Controls.Add(Me.gcnB納入予定日)
        Me.gbf発注条件.Controls.Add(Me.gcfB時)
        Me.gbf発注条件.Controls.Add(Me.gcfB分)
        Me.gbf発注条件.Controls.Add(Me.gcfB日前に納入)
        Me.gbf発注条件.Controls.Add(Me.gcf使用日の)
        Me.gbf発注条件.Controls.Add(Me.gccB納入時刻設定)
        Me.gbf発注条件.Controls.Add(Me.gccB発注群)
        Me.gbf発注条件.Controls.Add(Me.gccB納入予定日設定)
        Me.gbf発注条件.Controls.Add(Me.gctBコメント1)
        Me.gbf発注条件.Controls.Add(Me.gctBコメント2)
        Me.gbf発注条件.Controls.Add(Me.gctBコメント3)
        Me.gbf発注条件.Controls.Add(Me.gctBコメント4)
        Me.gbf発注条件.Controls.Add(Me.gccB規格条件コメント)
        Me.gbf発注条件.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf発注条件.Location = New System.Drawing.Point(9, 480)
        Me.gbf発注条件.Name = "gbf発注条件"
        Me.gbf発注条件.Size = New System.Drawing.Size(492, 152)
        Me.gbf発注条件.TabIndex = 20
        Me.gbf発注条件.TabStop = False
        Me.gbf発注条件.Text = "発注条件"
        '
        'gccコメント2
        '
        Me.gccコメント2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccコメント2.DisabledForeColor = System.Drawing.Color.Black
        Me.gccコメント2.Location = New System.Drawing.Point(87, 44)
        Me.gccコメント2.Name = "gccコメント2"
        Me.gccコメント2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccコメント2.Size = New System.Drawing.Size(18, 24)
        Me.gccコメント2.TabIndex = 54
        Me.gccコメント2.Text = "２"
        Me.gccコメント2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccコメント2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccコメント3
        '
        Me.gccコメント3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccコメント3.DisabledForeColor = System.Drawing.Color.Black
        Me.gccコメント3.Location = New System.Drawing.Point(288, 21)
        Me.gccコメント3.Name = "gccコメント3"
        Me.gccコメント3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccコメント3.Size = New System.Drawing.Size(18, 24)
        Me.gccコメント3.TabIndex = 53
        Me.gccコメント3.Text = "３"
        Me.gccコメント3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccコメント3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccコメント4
        '
        Me.gccコメント4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccコメント4.DisabledForeColor = System.Drawing.Color.Black
        Me.gccコメント4.Location = New System.Drawing.Point(288, 44)
        Me.gccコメント4.Name = "gccコメント4"
        Me.gccコメント4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccコメント4.Size = New System.Drawing.Size(18, 24)
        Me.gccコメント4.TabIndex = 52
        Me.gccコメント4.Text = "４"
        Me.gccコメント4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccコメント4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccコメント1
        '
        Me.gccコメント1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccコメント1.DisabledForeColor = System.Drawing.Color.Black
        Me.gccコメント1.Location = New System.Drawing.Point(87, 21)
        Me.gccコメント1.Name = "gccコメント1"
        Me.gccコメント1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccコメント1.Size = New System.Drawing.Size(18, 24)
        Me.gccコメント1.TabIndex = 51
        Me.gccコメント1.Text = "１"
        Me.gccコメント1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccコメント1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB発注群名
        '
        Me.gcrB発注群名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB発注群名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB発注群名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB発注群名.Location = New System.Drawing.Point(173, 117)
        Me.gcrB発注群名.Name = "gcrB発注群名"
        Me.gcrB発注群名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB発注群名.Size = New System.Drawing.Size(256, 24)
        Me.gcrB発注群名.TabIndex = 50
        Me.gcrB発注群名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcrB発注群名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcrB発注群名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnB発注群
        '
        Me.gcnB発注群.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB発注群.BackColor = System.Drawing.Color.White
        Me.gcnB発注群.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB発注群.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB発注群.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB発注群.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB発注群.DropDown.AllowDrop = False
        Me.gcnB発注群.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB発注群.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB発注群.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB発注群.Fields.IntegerPart.MinDigits = 1
        Me.gcnB発注群.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB発注群.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB発注群.ForeColor = System.Drawing.Color.Black
        Me.gcnB発注群.HighlightText = True
        Me.gcnB発注群.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB発注群.Location = New System.Drawing.Point(144, 117)
        Me.gcnB発注群.Name = "gcnB発注群"
        Me.gcnB発注群.NegativeColor = System.Drawing.Color.Black
        Me.gcnB発注群.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB発注群.Size = New System.Drawing.Size(30, 24)
        Me.gcnB発注群.Spin.AllowSpin = False
        Me.gcnB発注群.TabIndex = 35
        Me.gcnB発注群.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcfB時
        '
        Me.gcfB時.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfB時.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfB時.Location = New System.Drawing.Point(183, 95)
        Me.gcfB時.Name = "gcfB時"
        Me.gcfB時.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfB時.Size = New System.Drawing.Size(30, 24)
        Me.gcfB時.TabIndex = 45
        Me.gcfB時.Text = "時"
        Me.gcfB時.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcfB時.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfB分
        '
        Me.gcfB分.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfB分.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfB分.Location = New System.Drawing.Point(252, 95)
        Me.gcfB分.Name = "gcfB分"
        Me.gcfB分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfB分.Size = New System.Drawing.Size(120, 24)
        Me.gcfB分.TabIndex = 44
        Me.gcfB分.Text = "分　(08～18時)"
        Me.gcfB分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcfB分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfB日前に納入
        '
        Me.gcfB日前に納入.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfB日前に納入.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfB日前に納入.Location = New System.Drawing.Point(252, 72)
        Me.gcfB日前に納入.Name = "gcfB日前に納入"
        Me.gcfB日前に納入.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfB日前に納入.Size = New System.Drawing.Size(93, 24)
        Me.gcfB日前に納入.TabIndex = 43
        Me.gcfB日前に納入.Text = "日前に納入"
        Me.gcfB日前に納入.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcfB日前に納入.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf使用日の
        '
        Me.gcf使用日の.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf使用日の.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf使用日の.Location = New System.Drawing.Point(144, 72)
        Me.gcf使用日の.Name = "gcf使用日の"
        Me.gcf使用日の.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf使用日の.Size = New System.Drawing.Size(72, 24)
        Me.gcf使用日の.TabIndex = 42
        Me.gcf使用日の.Text = "使用日の"
        Me.gcf使用日の.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf使用日の.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB納入時刻設定
        '
        Me.gccB納入時刻設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB納入時刻設定.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB納入時刻設定.DisabledForeColor = System.Drawing.Color.White
        Me.gccB納入時刻設定.ForeColor = System.Drawing.Color.White
        Me.gccB納入時刻設定.Location = New System.Drawing.Point(6, 95)
        Me.gccB納入時刻設定.Name = "gccB納入時刻設定"
        Me.gccB納入時刻設定.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB納入時刻設定.Size = New System.Drawing.Size(132, 24)
        Me.gccB納入時刻設定.TabIndex = 41
        Me.gccB納入時刻設定.Text = "　〃　時刻設定"
        Me.gccB納入時刻設定.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB納入時刻設定.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB発注群
        '
        Me.gccB発注群.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB発注群.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB発注群.DisabledForeColor = System.Drawing.Color.White
        Me.gccB発注群.ForeColor = System.Drawing.Color.White
        Me.gccB発注群.Location = New System.Drawing.Point(6, 117)
        Me.gccB発注群.Name = "gccB発注群"
        Me.gccB発注群.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB発注群.Size = New System.Drawing.Size(132, 24)
        Me.gccB発注群.TabIndex = 40
        Me.gccB発注群.Text = "発 注 群"
        Me.gccB発注群.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB発注群.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB納入予定日設定
        '
        Me.gccB納入予定日設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB納入予定日設定.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB納入予定日設定.DisabledForeColor = System.Drawing.Color.White
        Me.gccB納入予定日設定.ForeColor = System.Drawing.Color.White
        Me.gccB納入予定日設定.Location = New System.Drawing.Point(6, 72)
        Me.gccB納入予定日設定.Name = "gccB納入予定日設定"
        Me.gccB納入予定日設定.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB納入予定日設定.Size = New System.Drawing.Size(132, 24)
        Me.gccB納入予定日設定.TabIndex = 39
        Me.gccB納入予定日設定.Text = "納入予定日設定"
        Me.gccB納入予定日設定.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB納入予定日設定.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB規格条件コメント
        '
        Me.gccB規格条件コメント.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB規格条件コメント.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB規格条件コメント.DisabledForeColor = System.Drawing.Color.White
        Me.gccB規格条件コメント.ForeColor = System.Drawing.Color.White
        Me.gccB規格条件コメント.Location = New System.Drawing.Point(6, 21)
        Me.gccB規格条件コメント.Name = "gccB規格条件コメント"
        Me.gccB規格条件コメント.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB規格条件コメント.Size = New System.Drawing.Size(80, 47)
        Me.gccB規格条件コメント.TabIndex = 5
        Me.gccB規格条件コメント.Text = "規格条件コメント"
        Me.gccB規格条件コメント.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB規格条件コメント.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        Me.gccB規格条件コメント.WrapMode = GrapeCity.Win.Common.TextWrapMode.CharWrap
        '
        'gbf一般情報
        '
        Me.gbf一般情報.Controls.Add(Me.gctBひらがな名)
        Me.gbf一般情報.Controls.Add(Me.cmbB個数表示)
        Me.gbf一般情報.Controls.Add(Me.gccB個数表示)
        Me.gbf一般情報.Controls.Add(Me.gbf消費税)
        Me.gbf一般情報.Controls.Add(Me.gbf容量単位)
        Me.gbf一般情報.Controls.Add(Me.gccB食品名_S2)
        Me.gbf一般情報.Controls.Add(Me.gbf発注サイクル)
        Me.gbf一般情報.Controls.Add(Me.gccBカナ名)
        Me.gbf一般情報.Controls.Add(Me.gbf基礎食品群)
        Me.gbf一般情報.Controls.Add(Me.gctBカナ名)
        Me.gbf一般情報.Controls.Add(Me.gctB食品名)
        Me.gbf一般情報.Controls.Add(Me.gccB略1)
        Me.gbf一般情報.Controls.Add(Me.gccB報告区分)
        Me.gbf一般情報.Controls.Add(Me.gccBグラム単価)
        Me.gbf一般情報.Controls.Add(Me.gbf各種区分設定)
        Me.gbf一般情報.Controls.Add(Me.gccB仕入先)
        Me.gbf一般情報.Controls.Add(Me.gccB発注用食品名)
        Me.gbf一般情報.Controls.Add(Me.gctBメーカー名)
        Me.gbf一般情報.Controls.Add(Me.gccBひらがな名)
        Me.gbf一般情報.Controls.Add(Me.gccB略2)
        Me.gbf一般情報.Controls.Add(Me.gccBメーカー名)
        Me.gbf一般情報.Controls.Add(Me.gctB略名1)
        Me.gbf一般情報.Controls.Add(Me.gcrB他月報名)
        Me.gbf一般情報.Controls.Add(Me.gctB略名2)
        Me.gbf一般情報.Controls.Add(Me.gcrB月報名)
        Me.gbf一般情報.Controls.Add(Me.gctB発注用食品名)
        Me.gbf一般情報.Controls.Add(Me.gcrB週報名)
        Me.gbf一般情報.Controls.Add(Me.gcnB月報)
        Me.gbf一般情報.Controls.Add(Me.gcnB仕入先コード)
        Me.gbf一般情報.Controls.Add(Me.gcnB他月報)
        Me.gbf一般情報.Controls.Add(Me.gcrB仕入先名)
        Me.gbf一般情報.Controls.Add(Me.gcnB週報)
        Me.gbf一般情報.Controls.Add(Me.gcnBグラム単価)
        Me.gbf一般情報.Controls.Add(Me.gccB週報)
        Me.gbf一般情報.Controls.Add(Me.gccB廃棄率)
        Me.gbf一般情報.Controls.Add(Me.gccB月報)
        Me.gbf一般情報.Controls.Add(Me.gcnB廃棄率)
        Me.gbf一般情報.Controls.Add(Me.gccB他月報)
        Me.gbf一般情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf一般情報.Location = New System.Drawing.Point(0, 1)
        Me.gbf一般情報.Name = "gbf一般情報"
        Me.gbf一般情報.Size = New System.Drawing.Size(501, 473)
        Me.gbf一般情報.TabIndex = 0
        Me.gbf一般情報.TabStop = False
        Me.gbf一般情報.Text = "一般情報"
        '
        'gccB個数表示
        '
        Me.gccB個数表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB個数表示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB個数表示.DisabledForeColor = System.Drawing.Color.White
        Me.gccB個数表示.ForeColor = System.Drawing.Color.White
        Me.gccB個数表示.Location = New System.Drawing.Point(319, 133)
        Me.gccB個数表示.Name = "gccB個数表示"
        Me.gccB個数表示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB個数表示.Size = New System.Drawing.Size(81, 24)
        Me.gccB個数表示.TabIndex = 23
        Me.gccB個数表示.Text = "個数表示"
        Me.gccB個数表示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB個数表示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gbf消費税
        '
        Me.gbf消費税.Controls.Add(Me.gccB消費税_非課税)
        Me.gbf消費税.Controls.Add(Me.gccB消費税_外税)
        Me.gbf消費税.Controls.Add(Me.gccB消費税_内税)
        Me.gbf消費税.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf消費税.Location = New System.Drawing.Point(9, 234)
        Me.gbf消費税.Name = "gbf消費税"
        Me.gbf消費税.Size = New System.Drawing.Size(105, 93)
        Me.gbf消費税.TabIndex = 14
        Me.gbf消費税.TabStop = False
        Me.gbf消費税.Text = "消費税"
        '
        'gccB消費税_非課税
        '
        Me.gccB消費税_非課税.AutoSize = True
        Me.gccB消費税_非課税.Location = New System.Drawing.Point(8, 65)
        Me.gccB消費税_非課税.Name = "gccB消費税_非課税"
        Me.gccB消費税_非課税.Size = New System.Drawing.Size(78, 19)
        Me.gccB消費税_非課税.TabIndex = 2
        Me.gccB消費税_非課税.TabStop = True
        Me.gccB消費税_非課税.Text = "非課税"
        Me.gccB消費税_非課税.UseVisualStyleBackColor = True
        '
        'gccB消費税_外税
        '
        Me.gccB消費税_外税.AutoSize = True
        Me.gccB消費税_外税.Location = New System.Drawing.Point(8, 19)
        Me.gccB消費税_外税.Name = "gccB消費税_外税"
        Me.gccB消費税_外税.Size = New System.Drawing.Size(62, 19)
        Me.gccB消費税_外税.TabIndex = 0
        Me.gccB消費税_外税.TabStop = True
        Me.gccB消費税_外税.Text = "外税"
        Me.gccB消費税_外税.UseVisualStyleBackColor = True
        '
        'gccB消費税_内税
        '
        Me.gccB消費税_内税.AutoSize = True
        Me.gccB消費税_内税.Location = New System.Drawing.Point(8, 42)
        Me.gccB消費税_内税.Name = "gccB消費税_内税"
        Me.gccB消費税_内税.Size = New System.Drawing.Size(62, 19)
        Me.gccB消費税_内税.TabIndex = 1
        Me.gccB消費税_内税.TabStop = True
        Me.gccB消費税_内税.Text = "内税"
        Me.gccB消費税_内税.UseVisualStyleBackColor = True
        '
        'gbf容量単位
        '
        Me.gbf容量単位.Controls.Add(Me.gccB容量単位_ml)
        Me.gbf容量単位.Controls.Add(Me.gccB容量単位_g)
        Me.gbf容量単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf容量単位.Location = New System.Drawing.Point(122, 234)
        Me.gbf容量単位.Name = "gbf容量単位"
        Me.gbf容量単位.Size = New System.Drawing.Size(105, 93)
        Me.gbf容量単位.TabIndex = 15
        Me.gbf容量単位.TabStop = False
        Me.gbf容量単位.Text = "容量単位"
        '
        'gccB容量単位_ml
        '
        Me.gccB容量単位_ml.AutoSize = True
        Me.gccB容量単位_ml.Location = New System.Drawing.Point(9, 42)
        Me.gccB容量単位_ml.Name = "gccB容量単位_ml"
        Me.gccB容量単位_ml.Size = New System.Drawing.Size(46, 19)
        Me.gccB容量単位_ml.TabIndex = 2
        Me.gccB容量単位_ml.TabStop = True
        Me.gccB容量単位_ml.Text = "ml"
        Me.gccB容量単位_ml.UseVisualStyleBackColor = True
        '
        'gccB容量単位_g
        '
        Me.gccB容量単位_g.AutoSize = True
        Me.gccB容量単位_g.Location = New System.Drawing.Point(9, 19)
        Me.gccB容量単位_g.Name = "gccB容量単位_g"
        Me.gccB容量単位_g.Size = New System.Drawing.Size(46, 19)
        Me.gccB容量単位_g.TabIndex = 1
        Me.gccB容量単位_g.TabStop = True
        Me.gccB容量単位_g.Text = "ｇ"
        Me.gccB容量単位_g.UseVisualStyleBackColor = True
        '
        'gccB食品名_S2
        '
        Me.gccB食品名_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB食品名_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB食品名_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB食品名_S2.ForeColor = System.Drawing.Color.White
        Me.gccB食品名_S2.Location = New System.Drawing.Point(3, 18)
        Me.gccB食品名_S2.Name = "gccB食品名_S2"
        Me.gccB食品名_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB食品名_S2.Size = New System.Drawing.Size(110, 24)
        Me.gccB食品名_S2.TabIndex = 1
        Me.gccB食品名_S2.Text = "食 品 名"
        Me.gccB食品名_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB食品名_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gbf発注サイクル
        '
        Me.gbf発注サイクル.Controls.Add(Me.gccB発注サイクル_上下旬)
        Me.gbf発注サイクル.Controls.Add(Me.gccB発注サイクル_日単位)
        Me.gbf発注サイクル.Controls.Add(Me.gccB発注サイクル_月単位)
        Me.gbf発注サイクル.Controls.Add(Me.gccB発注サイクル_週単位)
        Me.gbf発注サイクル.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf発注サイクル.Location = New System.Drawing.Point(358, 234)
        Me.gbf発注サイクル.Name = "gbf発注サイクル"
        Me.gbf発注サイクル.Size = New System.Drawing.Size(136, 123)
        Me.gbf発注サイクル.TabIndex = 17
        Me.gbf発注サイクル.TabStop = False
        Me.gbf発注サイクル.Text = "発注ｻｲｸﾙ"
        '
        'gccB発注サイクル_上下旬
        '
        Me.gccB発注サイクル_上下旬.AutoSize = True
        Me.gccB発注サイクル_上下旬.Location = New System.Drawing.Point(8, 88)
        Me.gccB発注サイクル_上下旬.Name = "gccB発注サイクル_上下旬"
        Me.gccB発注サイクル_上下旬.Size = New System.Drawing.Size(110, 19)
        Me.gccB発注サイクル_上下旬.TabIndex = 3
        Me.gccB発注サイクル_上下旬.TabStop = True
        Me.gccB発注サイクル_上下旬.Text = "月上・下旬"
        Me.gccB発注サイクル_上下旬.UseVisualStyleBackColor = True
        '
        'gccB発注サイクル_日単位
        '
        Me.gccB発注サイクル_日単位.AutoSize = True
        Me.gccB発注サイクル_日単位.Location = New System.Drawing.Point(8, 19)
        Me.gccB発注サイクル_日単位.Name = "gccB発注サイクル_日単位"
        Me.gccB発注サイクル_日単位.Size = New System.Drawing.Size(86, 19)
        Me.gccB発注サイクル_日単位.TabIndex = 0
        Me.gccB発注サイクル_日単位.TabStop = True
        Me.gccB発注サイクル_日単位.Text = "1日単位"
        Me.gccB発注サイクル_日単位.UseVisualStyleBackColor = True
        '
        'gccB発注サイクル_月単位
        '
        Me.gccB発注サイクル_月単位.AutoSize = True
        Me.gccB発注サイクル_月単位.Location = New System.Drawing.Point(8, 65)
        Me.gccB発注サイクル_月単位.Name = "gccB発注サイクル_月単位"
        Me.gccB発注サイクル_月単位.Size = New System.Drawing.Size(102, 19)
        Me.gccB発注サイクル_月単位.TabIndex = 2
        Me.gccB発注サイクル_月単位.TabStop = True
        Me.gccB発注サイクル_月単位.Text = "1ヶ月単位"
        Me.gccB発注サイクル_月単位.UseVisualStyleBackColor = True
        '
        'gccB発注サイクル_週単位
        '
        Me.gccB発注サイクル_週単位.AutoSize = True
        Me.gccB発注サイクル_週単位.Location = New System.Drawing.Point(8, 42)
        Me.gccB発注サイクル_週単位.Name = "gccB発注サイクル_週単位"
        Me.gccB発注サイクル_週単位.Size = New System.Drawing.Size(86, 19)
        Me.gccB発注サイクル_週単位.TabIndex = 1
        Me.gccB発注サイクル_週単位.TabStop = True
        Me.gccB発注サイクル_週単位.Text = "1週単位"
        Me.gccB発注サイクル_週単位.UseVisualStyleBackColor = True
        '
        'gccBカナ名
        '
        Me.gccBカナ名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBカナ名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBカナ名.DisabledForeColor = System.Drawing.Color.White
        Me.gccBカナ名.ForeColor = System.Drawing.Color.White
        Me.gccBカナ名.Location = New System.Drawing.Point(3, 41)
        Me.gccBカナ名.Name = "gccBカナ名"
        Me.gccBカナ名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBカナ名.Size = New System.Drawing.Size(110, 24)
        Me.gccBカナ名.TabIndex = 2
        Me.gccBカナ名.Text = "カ ナ 名"
        Me.gccBカナ名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccBカナ名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gbf基礎食品群
        '
        Me.gbf基礎食品群.Controls.Add(Me.cmbB基礎食品群)
        Me.gbf基礎食品群.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf基礎食品群.Location = New System.Drawing.Point(234, 234)
        Me.gbf基礎食品群.Name = "gbf基礎食品群"
        Me.gbf基礎食品群.Size = New System.Drawing.Size(118, 93)
        Me.gbf基礎食品群.TabIndex = 16
        Me.gbf基礎食品群.TabStop = False
        Me.gbf基礎食品群.Text = "基礎食品群"
        '
        'gctB食品名
        '
        Me.gctB食品名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctB食品名.BackColor = System.Drawing.Color.White
        Me.gctB食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctB食品名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctB食品名.DisabledBackColor = System.Drawing.Color.White
        Me.gctB食品名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctB食品名.DropDown.AllowDrop = False
        Me.gctB食品名.HighlightText = True
        Me.gctB食品名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gctB食品名.Location = New System.Drawing.Point(112, 18)
        Me.gctB食品名.MaxLength = 30
        Me.gctB食品名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctB食品名.Name = "gctB食品名"
        Me.gctB食品名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctB食品名.Size = New System.Drawing.Size(383, 24)
        Me.gctB食品名.TabIndex = 1
        Me.gctB食品名.Text = "----*----1----*----2----*----3"
        Me.gctB食品名.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gccB略1
        '
        Me.gccB略1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB略1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB略1.DisabledForeColor = System.Drawing.Color.White
        Me.gccB略1.ForeColor = System.Drawing.Color.White
        Me.gccB略1.Location = New System.Drawing.Point(176, 41)
        Me.gccB略1.Name = "gccB略1"
        Me.gccB略1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB略1.Size = New System.Drawing.Size(37, 24)
        Me.gccB略1.TabIndex = 4
        Me.gccB略1.Text = "略1"
        Me.gccB略1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB略1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB報告区分
        '
        Me.gccB報告区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB報告区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB報告区分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB報告区分.ForeColor = System.Drawing.Color.White
        Me.gccB報告区分.Location = New System.Drawing.Point(3, 156)
        Me.gccB報告区分.Name = "gccB報告区分"
        Me.gccB報告区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB報告区分.Size = New System.Drawing.Size(110, 24)
        Me.gccB報告区分.TabIndex = 5
        Me.gccB報告区分.Text = "報告区分"
        Me.gccB報告区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB報告区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccBグラム単価
        '
        Me.gccBグラム単価.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBグラム単価.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBグラム単価.DisabledForeColor = System.Drawing.Color.White
        Me.gccBグラム単価.ForeColor = System.Drawing.Color.White
        Me.gccBグラム単価.Location = New System.Drawing.Point(3, 133)
        Me.gccBグラム単価.Name = "gccBグラム単価"
        Me.gccBグラム単価.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBグラム単価.Size = New System.Drawing.Size(110, 24)
        Me.gccBグラム単価.TabIndex = 6
        Me.gccBグラム単価.Text = "ｇ 単 価"
        Me.gccBグラム単価.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccBグラム単価.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gbf各種区分設定
        '
        Me.gbf各種区分設定.Controls.Add(Me.gccB見積区分)
        Me.gbf各種区分設定.Controls.Add(Me.cmbB見積区分)
        Me.gbf各種区分設定.Controls.Add(Me.gcfB見本品添付)
        Me.gbf各種区分設定.Controls.Add(Me.gccB発注数指示)
        Me.gbf各種区分設定.Controls.Add(Me.gcrB発注数指示名)
        Me.gbf各種区分設定.Controls.Add(Me.gcfB学年別供給)
        Me.gbf各種区分設定.Controls.Add(Me.gcnB発注数指示)
        Me.gbf各種区分設定.Controls.Add(Me.cmbB産地区分)
        Me.gbf各種区分設定.Controls.Add(Me.gcfB配合)
        Me.gbf各種区分設定.Controls.Add(Me.gccB産地区分)
        Me.gbf各種区分設定.Controls.Add(Me.gcfB在庫区分)
        Me.gbf各種区分設定.Controls.Add(Me.gcfB調味料区分)
        Me.gbf各種区分設定.Controls.Add(Me.gcfB終売区分)
        Me.gbf各種区分設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf各種区分設定.Location = New System.Drawing.Point(9, 363)
        Me.gbf各種区分設定.Name = "gbf各種区分設定"
        Me.gbf各種区分設定.Size = New System.Drawing.Size(492, 108)
        Me.gbf各種区分設定.TabIndex = 19
        Me.gbf各種区分設定.TabStop = False
        Me.gbf各種区分設定.Text = "各種区分設定"
        '
        'gccB見積区分
        '
        Me.gccB見積区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB見積区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB見積区分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB見積区分.ForeColor = System.Drawing.Color.White
        Me.gccB見積区分.Location = New System.Drawing.Point(115, 47)
        Me.gccB見積区分.Name = "gccB見積区分"
        Me.gccB見積区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB見積区分.Size = New System.Drawing.Size(78, 24)
        Me.gccB見積区分.TabIndex = 43
        Me.gccB見積区分.Text = "見積区分"
        Me.gccB見積区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB見積区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfB見本品添付
        '
        Me.gcfB見本品添付.Location = New System.Drawing.Point(6, 47)
        Me.gcfB見本品添付.Name = "gcfB見本品添付"
        Me.gcfB見本品添付.Size = New System.Drawing.Size(110, 19)
        Me.gcfB見本品添付.TabIndex = 24
        Me.gcfB見本品添付.Text = "見本品添付"
        Me.gcfB見本品添付.UseVisualStyleBackColor = True
        '
        'gccB発注数指示
        '
        Me.gccB発注数指示.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB発注数指示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB発注数指示.DisabledForeColor = System.Drawing.Color.White
        Me.gccB発注数指示.ForeColor = System.Drawing.Color.White
        Me.gccB発注数指示.Location = New System.Drawing.Point(10, 75)
        Me.gccB発注数指示.Name = "gccB発注数指示"
        Me.gccB発注数指示.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB発注数指示.Size = New System.Drawing.Size(110, 24)
        Me.gccB発注数指示.TabIndex = 38
        Me.gccB発注数指示.Text = "発注数指示"
        Me.gccB発注数指示.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB発注数指示.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB発注数指示名
        '
        Me.gcrB発注数指示名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB発注数指示名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB発注数指示名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB発注数指示名.Location = New System.Drawing.Point(148, 75)
        Me.gcrB発注数指示名.Name = "gcrB発注数指示名"
        Me.gcrB発注数指示名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB発注数指示名.Size = New System.Drawing.Size(342, 24)
        Me.gcrB発注数指示名.TabIndex = 40
        Me.gcrB発注数指示名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcrB発注数指示名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcrB発注数指示名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfB学年別供給
        '
        Me.gcfB学年別供給.Enabled = False
        Me.gcfB学年別供給.Location = New System.Drawing.Point(70, 22)
        Me.gcfB学年別供給.Name = "gcfB学年別供給"
        Me.gcfB学年別供給.Size = New System.Drawing.Size(110, 19)
        Me.gcfB学年別供給.TabIndex = 20
        Me.gcfB学年別供給.TabStop = False
        Me.gcfB学年別供給.Text = "学年別供給"
        Me.gcfB学年別供給.UseVisualStyleBackColor = True
        '
        'gcnB発注数指示
        '
        Me.gcnB発注数指示.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB発注数指示.BackColor = System.Drawing.Color.White
        Me.gcnB発注数指示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB発注数指示.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnB発注数指示.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB発注数指示.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB発注数指示.DropDown.AllowDrop = False
        Me.gcnB発注数指示.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB発注数指示.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB発注数指示.Fields.IntegerPart.MaxDigits = 2
        Me.gcnB発注数指示.Fields.IntegerPart.MinDigits = 2
        Me.gcnB発注数指示.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB発注数指示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB発注数指示.ForeColor = System.Drawing.Color.Black
        Me.gcnB発注数指示.HighlightText = True
        Me.gcnB発注数指示.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB発注数指示.Location = New System.Drawing.Point(119, 75)
        Me.gcnB発注数指示.Name = "gcnB発注数指示"
        Me.gcnB発注数指示.NegativeColor = System.Drawing.Color.Black
        Me.gcnB発注数指示.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB発注数指示.Size = New System.Drawing.Size(30, 24)
        Me.gcnB発注数指示.Spin.AllowSpin = False
        Me.gcnB発注数指示.TabIndex = 27
        Me.gcnB発注数指示.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcfB配合
        '
        Me.gcfB配合.Enabled = False
        Me.gcfB配合.Location = New System.Drawing.Point(6, 22)
        Me.gcfB配合.Name = "gcfB配合"
        Me.gcfB配合.Size = New System.Drawing.Size(62, 19)
        Me.gcfB配合.TabIndex = 19
        Me.gcfB配合.TabStop = False
        Me.gcfB配合.Text = "配合"
        Me.gcfB配合.UseVisualStyleBackColor = True
        '
        'gccB産地区分
        '
        Me.gccB産地区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB産地区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB産地区分.DisabledForeColor = System.Drawing.Color.White
        Me.gccB産地区分.ForeColor = System.Drawing.Color.White
        Me.gccB産地区分.Location = New System.Drawing.Point(298, 47)
        Me.gccB産地区分.Name = "gccB産地区分"
        Me.gccB産地区分.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB産地区分.Size = New System.Drawing.Size(78, 24)
        Me.gccB産地区分.TabIndex = 26
        Me.gccB産地区分.Text = "産地区分"
        Me.gccB産地区分.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gccB産地区分.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfB在庫区分
        '
        Me.gcfB在庫区分.Location = New System.Drawing.Point(392, 22)
        Me.gcfB在庫区分.Name = "gcfB在庫区分"
        Me.gcfB在庫区分.Size = New System.Drawing.Size(94, 19)
        Me.gcfB在庫区分.TabIndex = 23
        Me.gcfB在庫区分.Text = "在庫区分"
        Me.gcfB在庫区分.UseVisualStyleBackColor = True
        '
        'gcfB調味料区分
        '
        Me.gcfB調味料区分.Location = New System.Drawing.Point(278, 22)
        Me.gcfB調味料区分.Name = "gcfB調味料区分"
        Me.gcfB調味料区分.Size = New System.Drawing.Size(110, 19)
        Me.gcfB調味料区分.TabIndex = 22
        Me.gcfB調味料区分.Text = "調味料区分"
        Me.gcfB調味料区分.UseVisualStyleBackColor = True
    End Sub
End Class

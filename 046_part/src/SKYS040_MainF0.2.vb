Imports GrapeCity.Win.Editors

Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'gcfB終売区分
        '
        Me.gcfB終売区分.Location = New System.Drawing.Point(182, 22)
        Me.gcfB終売区分.Name = "gcfB終売区分"
        Me.gcfB終売区分.Size = New System.Drawing.Size(94, 19)
        Me.gcfB終売区分.TabIndex = 21
        Me.gcfB終売区分.Text = "終売区分"
        Me.gcfB終売区分.UseVisualStyleBackColor = True
        '
        'gccB仕入先
        '
        Me.gccB仕入先.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB仕入先.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB仕入先.DisabledForeColor = System.Drawing.Color.White
        Me.gccB仕入先.ForeColor = System.Drawing.Color.White
        Me.gccB仕入先.Location = New System.Drawing.Point(3, 110)
        Me.gccB仕入先.Name = "gccB仕入先"
        Me.gccB仕入先.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB仕入先.Size = New System.Drawing.Size(110, 24)
        Me.gccB仕入先.TabIndex = 7
        Me.gccB仕入先.Text = "仕 入 先"
        Me.gccB仕入先.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB仕入先.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB発注用食品名
        '
        Me.gccB発注用食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB発注用食品名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB発注用食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gccB発注用食品名.ForeColor = System.Drawing.Color.White
        Me.gccB発注用食品名.Location = New System.Drawing.Point(3, 87)
        Me.gccB発注用食品名.Name = "gccB発注用食品名"
        Me.gccB発注用食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB発注用食品名.Size = New System.Drawing.Size(110, 24)
        Me.gccB発注用食品名.TabIndex = 8
        Me.gccB発注用食品名.Text = "発注用食品名"
        Me.gccB発注用食品名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccB発注用食品名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccBひらがな名
        '
        Me.gccBひらがな名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBひらがな名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBひらがな名.DisabledForeColor = System.Drawing.Color.White
        Me.gccBひらがな名.ForeColor = System.Drawing.Color.White
        Me.gccBひらがな名.Location = New System.Drawing.Point(3, 64)
        Me.gccBひらがな名.Name = "gccBひらがな名"
        Me.gccBひらがな名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBひらがな名.Size = New System.Drawing.Size(110, 24)
        Me.gccBひらがな名.TabIndex = 9
        Me.gccBひらがな名.Text = "ひらがな名"
        Me.gccBひらがな名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccBひらがな名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB略2
        '
        Me.gccB略2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB略2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB略2.DisabledForeColor = System.Drawing.Color.White
        Me.gccB略2.ForeColor = System.Drawing.Color.White
        Me.gccB略2.Location = New System.Drawing.Point(342, 41)
        Me.gccB略2.Name = "gccB略2"
        Me.gccB略2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB略2.Size = New System.Drawing.Size(24, 24)
        Me.gccB略2.TabIndex = 11
        Me.gccB略2.Text = "2"
        Me.gccB略2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB略2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccBメーカー名
        '
        Me.gccBメーカー名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccBメーカー名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBメーカー名.DisabledForeColor = System.Drawing.Color.White
        Me.gccBメーカー名.ForeColor = System.Drawing.Color.White
        Me.gccBメーカー名.Location = New System.Drawing.Point(6, 333)
        Me.gccBメーカー名.Name = "gccBメーカー名"
        Me.gccBメーカー名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBメーカー名.Size = New System.Drawing.Size(110, 24)
        Me.gccBメーカー名.TabIndex = 37
        Me.gccBメーカー名.Text = "メーカー名"
        Me.gccBメーカー名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccBメーカー名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB他月報名
        '
        Me.gcrB他月報名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB他月報名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB他月報名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB他月報名.Location = New System.Drawing.Point(203, 202)
        Me.gcrB他月報名.Name = "gcrB他月報名"
        Me.gcrB他月報名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB他月報名.Size = New System.Drawing.Size(292, 24)
        Me.gcrB他月報名.TabIndex = 32
        Me.gcrB他月報名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx" & "4"
        Me.gcrB他月報名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB他月報名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB月報名
        '
        Me.gcrB月報名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB月報名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB月報名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB月報名.Location = New System.Drawing.Point(203, 179)
        Me.gcrB月報名.Name = "gcrB月報名"
        Me.gcrB月報名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB月報名.Size = New System.Drawing.Size(292, 24)
        Me.gcrB月報名.TabIndex = 31
        Me.gcrB月報名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx" & "4"
        Me.gcrB月報名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB月報名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcrB週報名
        '
        Me.gcrB週報名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB週報名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB週報名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB週報名.Location = New System.Drawing.Point(203, 156)
        Me.gcrB週報名.Name = "gcrB週報名"
        Me.gcrB週報名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB週報名.Size = New System.Drawing.Size(292, 24)
        Me.gcrB週報名.TabIndex = 30
        Me.gcrB週報名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx" & "4"
        Me.gcrB週報名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB週報名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnB月報
        '
        Me.gcnB月報.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB月報.BackColor = System.Drawing.Color.White
        Me.gcnB月報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB月報.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnB月報.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB月報.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB月報.DropDown.AllowDrop = False
        Me.gcnB月報.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB月報.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB月報.Fields.IntegerPart.MaxDigits = 3
        Me.gcnB月報.Fields.IntegerPart.MinDigits = 3
        Me.gcnB月報.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB月報.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB月報.ForeColor = System.Drawing.Color.Black
        Me.gcnB月報.HighlightText = True
        Me.gcnB月報.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB月報.Location = New System.Drawing.Point(168, 179)
        Me.gcnB月報.Name = "gcnB月報"
        Me.gcnB月報.NegativeColor = System.Drawing.Color.Black
        Me.gcnB月報.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB月報.Size = New System.Drawing.Size(36, 24)
        Me.gcnB月報.Spin.AllowSpin = False
        Me.gcnB月報.TabIndex = 12
        Me.gcnB月報.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB仕入先コード
        '
        Me.gcnB仕入先コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB仕入先コード.BackColor = System.Drawing.Color.White
        Me.gcnB仕入先コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB仕入先コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnB仕入先コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB仕入先コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB仕入先コード.DropDown.AllowDrop = False
        Me.gcnB仕入先コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB仕入先コード.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB仕入先コード.Fields.IntegerPart.MaxDigits = 6
        Me.gcnB仕入先コード.Fields.IntegerPart.MinDigits = 6
        Me.gcnB仕入先コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB仕入先コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB仕入先コード.ForeColor = System.Drawing.Color.Black
        Me.gcnB仕入先コード.HighlightText = True
        Me.gcnB仕入先コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB仕入先コード.Location = New System.Drawing.Point(112, 110)
        Me.gcnB仕入先コード.Name = "gcnB仕入先コード"
        Me.gcnB仕入先コード.NegativeColor = System.Drawing.Color.Black
        Me.gcnB仕入先コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB仕入先コード.Size = New System.Drawing.Size(57, 24)
        Me.gcnB仕入先コード.Spin.AllowSpin = False
        Me.gcnB仕入先コード.TabIndex = 7
        Me.gcnB仕入先コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcnB他月報
        '
        Me.gcnB他月報.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB他月報.BackColor = System.Drawing.Color.White
        Me.gcnB他月報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB他月報.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnB他月報.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB他月報.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB他月報.DropDown.AllowDrop = False
        Me.gcnB他月報.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB他月報.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB他月報.Fields.IntegerPart.MaxDigits = 3
        Me.gcnB他月報.Fields.IntegerPart.MinDigits = 3
        Me.gcnB他月報.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB他月報.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB他月報.ForeColor = System.Drawing.Color.Black
        Me.gcnB他月報.HighlightText = True
        Me.gcnB他月報.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB他月報.Location = New System.Drawing.Point(168, 202)
        Me.gcnB他月報.Name = "gcnB他月報"
        Me.gcnB他月報.NegativeColor = System.Drawing.Color.Black
        Me.gcnB他月報.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB他月報.Size = New System.Drawing.Size(36, 24)
        Me.gcnB他月報.Spin.AllowSpin = False
        Me.gcnB他月報.TabIndex = 13
        Me.gcnB他月報.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcrB仕入先名
        '
        Me.gcrB仕入先名.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gcrB仕入先名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcrB仕入先名.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrB仕入先名.Location = New System.Drawing.Point(168, 110)
        Me.gcrB仕入先名.Name = "gcrB仕入先名"
        Me.gcrB仕入先名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrB仕入先名.Size = New System.Drawing.Size(327, 24)
        Me.gcrB仕入先名.TabIndex = 19
        Me.gcrB仕入先名.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx" & "4"
        Me.gcrB仕入先名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcrB仕入先名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnB週報
        '
        Me.gcnB週報.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB週報.BackColor = System.Drawing.Color.White
        Me.gcnB週報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB週報.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnB週報.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB週報.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB週報.DropDown.AllowDrop = False
        Me.gcnB週報.Fields.DecimalPart.MaxDigits = 0
        Me.gcnB週報.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcnB週報.Fields.IntegerPart.MaxDigits = 3
        Me.gcnB週報.Fields.IntegerPart.MinDigits = 3
        Me.gcnB週報.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB週報.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB週報.ForeColor = System.Drawing.Color.Black
        Me.gcnB週報.HighlightText = True
        Me.gcnB週報.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB週報.Location = New System.Drawing.Point(168, 156)
        Me.gcnB週報.Name = "gcnB週報"
        Me.gcnB週報.NegativeColor = System.Drawing.Color.Black
        Me.gcnB週報.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB週報.Size = New System.Drawing.Size(36, 24)
        Me.gcnB週報.Spin.AllowSpin = False
        Me.gcnB週報.TabIndex = 11
        Me.gcnB週報.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccB週報
        '
        Me.gccB週報.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB週報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB週報.DisabledForeColor = System.Drawing.Color.White
        Me.gccB週報.ForeColor = System.Drawing.Color.White
        Me.gccB週報.Location = New System.Drawing.Point(112, 156)
        Me.gccB週報.Name = "gccB週報"
        Me.gccB週報.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB週報.Size = New System.Drawing.Size(57, 24)
        Me.gccB週報.TabIndex = 26
        Me.gccB週報.Text = "週 報"
        Me.gccB週報.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB週報.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB廃棄率
        '
        Me.gccB廃棄率.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB廃棄率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB廃棄率.DisabledForeColor = System.Drawing.Color.White
        Me.gccB廃棄率.ForeColor = System.Drawing.Color.White
        Me.gccB廃棄率.Location = New System.Drawing.Point(203, 133)
        Me.gccB廃棄率.Name = "gccB廃棄率"
        Me.gccB廃棄率.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB廃棄率.Size = New System.Drawing.Size(61, 24)
        Me.gccB廃棄率.TabIndex = 21
        Me.gccB廃棄率.Text = "廃棄率"
        Me.gccB廃棄率.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB廃棄率.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB月報
        '
        Me.gccB月報.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB月報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB月報.DisabledForeColor = System.Drawing.Color.White
        Me.gccB月報.ForeColor = System.Drawing.Color.White
        Me.gccB月報.Location = New System.Drawing.Point(112, 179)
        Me.gccB月報.Name = "gccB月報"
        Me.gccB月報.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB月報.Size = New System.Drawing.Size(57, 24)
        Me.gccB月報.TabIndex = 25
        Me.gccB月報.Text = "月 報"
        Me.gccB月報.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB月報.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccB他月報
        '
        Me.gccB他月報.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccB他月報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB他月報.DisabledForeColor = System.Drawing.Color.White
        Me.gccB他月報.ForeColor = System.Drawing.Color.White
        Me.gccB他月報.Location = New System.Drawing.Point(112, 202)
        Me.gccB他月報.Name = "gccB他月報"
        Me.gccB他月報.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB他月報.Size = New System.Drawing.Size(57, 24)
        Me.gccB他月報.TabIndex = 24
        Me.gccB他月報.Text = "他月報"
        Me.gccB他月報.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB他月報.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons1.Controls.Add(Me.gcb食品規格作成_S3)
        Me.cntButtons1.Controls.Add(Me.gcb食品配合作成_S3)
        Me.cntButtons1.Controls.Add(Me.gcb学年別供給作成_S3)
        Me.cntButtons1.Controls.Add(Me.gcb登録_S2)
        Me.cntButtons1.Controls.Add(Me.gcb削除)
        Me.cntButtons1.Controls.Add(Me.gcb前表示)
        Me.cntButtons1.Controls.Add(Me.gcb次表示)
        Me.cntButtons1.Controls.Add(Me.gcb取消)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(510, 616)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(490, 80)
        Me.cntButtons1.TabIndex = 6
        '
        'gcb食品規格作成_S3
        '
        Me.gcb食品規格作成_S3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb食品規格作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb食品規格作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb食品規格作成_S3.Location = New System.Drawing.Point(105, 1)
        Me.gcb食品規格作成_S3.Name = "gcb食品規格作成_S3"
        Me.gcb食品規格作成_S3.PreventMultipleClick = True
        Me.gcb食品規格作成_S3.Size = New System.Drawing.Size(176, 25)
        Me.gcb食品規格作成_S3.TabIndex = 3
        Me.gcb食品規格作成_S3.Text = "食品規格作成(F3)"
        Me.gcb食品規格作成_S3.UseVisualStyleBackColor = False
        '
        'gcb食品配合作成_S3
        '
        Me.gcb食品配合作成_S3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb食品配合作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb食品配合作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb食品配合作成_S3.Location = New System.Drawing.Point(105, 25)
        Me.gcb食品配合作成_S3.Name = "gcb食品配合作成_S3"
        Me.gcb食品配合作成_S3.PreventMultipleClick = True
        Me.gcb食品配合作成_S3.Size = New System.Drawing.Size(176, 25)
        Me.gcb食品配合作成_S3.TabIndex = 4
        Me.gcb食品配合作成_S3.Text = "食品配合作成(F4)"
        Me.gcb食品配合作成_S3.UseVisualStyleBackColor = False
        '
        'gcb学年別供給作成_S3
        '
        Me.gcb学年別供給作成_S3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb学年別供給作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb学年別供給作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb学年別供給作成_S3.Location = New System.Drawing.Point(105, 49)
        Me.gcb学年別供給作成_S3.Name = "gcb学年別供給作成_S3"
        Me.gcb学年別供給作成_S3.PreventMultipleClick = True
        Me.gcb学年別供給作成_S3.Size = New System.Drawing.Size(176, 25)
        Me.gcb学年別供給作成_S3.TabIndex = 5
        Me.gcb学年別供給作成_S3.Text = "学年別供給作成(F11)"
        Me.gcb学年別供給作成_S3.UseVisualStyleBackColor = False
        '
        'gcb登録_S2
        '
        Me.gcb登録_S2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb登録_S2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb登録_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb登録_S2.Location = New System.Drawing.Point(280, 1)
        Me.gcb登録_S2.Name = "gcb登録_S2"
        Me.gcb登録_S2.PreventMultipleClick = True
        Me.gcb登録_S2.Size = New System.Drawing.Size(105, 37)
        Me.gcb登録_S2.TabIndex = 6
        Me.gcb登録_S2.Text = "登 録(F6)"
        Me.gcb登録_S2.UseVisualStyleBackColor = False
        '
        'gcb削除
        '
        Me.gcb削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb削除.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb削除.Location = New System.Drawing.Point(280, 37)
        Me.gcb削除.Name = "gcb削除"
        Me.gcb削除.PreventMultipleClick = True
        Me.gcb削除.Size = New System.Drawing.Size(105, 37)
        Me.gcb削除.TabIndex = 7
        Me.gcb削除.Text = "削 除(F7)"
        Me.gcb削除.UseVisualStyleBackColor = False
        '
        'gcb前表示
        '
        Me.gcb前表示.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb前表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb前表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb前表示.Location = New System.Drawing.Point(1, 37)
        Me.gcb前表示.Name = "gcb前表示"
        Me.gcb前表示.PreventMultipleClick = True
        Me.gcb前表示.Size = New System.Drawing.Size(105, 37)
        Me.gcb前表示.TabIndex = 2
        Me.gcb前表示.Text = "前表示(F2)"
        Me.gcb前表示.UseVisualStyleBackColor = False
        '
        'gcb次表示
        '
        Me.gcb次表示.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb次表示.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb次表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb次表示.Location = New System.Drawing.Point(1, 1)
        Me.gcb次表示.Name = "gcb次表示"
        Me.gcb次表示.PreventMultipleClick = True
        Me.gcb次表示.Size = New System.Drawing.Size(105, 37)
        Me.gcb次表示.TabIndex = 1
        Me.gcb次表示.Text = "次表示(F1)"
        Me.gcb次表示.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(384, 37)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(105, 37)
        Me.gcb取消.TabIndex = 9
        Me.gcb取消.Text = "取 消 (F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(384, 1)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(105, 37)
        Me.gcb終了.TabIndex = 8
        Me.gcb終了.Text = "終 了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'GcContainer1
        '
        Me.GcContainer1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.GcContainer1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.GcContainer1.Controls.Add(Me.gcb自動作成_S3)
        Me.GcContainer1.Controls.Add(Me.gcb一覧表示_S3)
        Me.GcContainer1.Location = New System.Drawing.Point(186, 3)
        Me.GcContainer1.Name = "GcContainer1"
        Me.GcContainer1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.GcContainer1.Size = New System.Drawing.Size(170, 51)
        Me.GcContainer1.TabIndex = 34
        '
        'gcb自動作成_S3
        '
        Me.gcb自動作成_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb自動作成_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb自動作成_S3.Location = New System.Drawing.Point(87, 0)
        Me.gcb自動作成_S3.Name = "gcb自動作成_S3"
        Me.gcb自動作成_S3.PreventMultipleClick = True
        Me.gcb自動作成_S3.Size = New System.Drawing.Size(81, 48)
        Me.gcb自動作成_S3.TabIndex = 2
        Me.gcb自動作成_S3.TabStop = False
        Me.gcb自動作成_S3.Text = "自動作成"
        Me.gcb自動作成_S3.UseVisualStyleBackColor = False
        '
        'gcb一覧表示_S3
        '
        Me.gcb一覧表示_S3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb一覧表示_S3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb一覧表示_S3.Location = New System.Drawing.Point(0, 0)
        Me.gcb一覧表示_S3.Name = "gcb一覧表示_S3"
        Me.gcb一覧表示_S3.PreventMultipleClick = True
        Me.gcb一覧表示_S3.Size = New System.Drawing.Size(81, 48)
        Me.gcb一覧表示_S3.TabIndex = 0
        Me.gcb一覧表示_S3.TabStop = False
        Me.gcb一覧表示_S3.Text = "一覧表示(F5)"
        Me.gcb一覧表示_S3.UseVisualStyleBackColor = False
        '
        'gclタイトル_S2
        '
        Me.gclタイトル_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gclタイトル_S2.DisabledForeColor = System.Drawing.Color.Black
        Me.gclタイトル_S2.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gclタイトル_S2.Location = New System.Drawing.Point(407, 3)
        Me.gclタイトル_S2.Name = "gclタイトル_S2"
        Me.gclタイトル_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gclタイトル_S2.Size = New System.Drawing.Size(166, 36)
        Me.gclタイトル_S2.TabIndex = 35
        Me.gclタイトル_S2.Text = CstrPGNAME
        Me.gclタイトル_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gclタイトル_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Enable
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Horizontal, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gctH参照コード)
        Me.cntHead.Controls.Add(Me.gctH食品コード)
        Me.cntHead.Controls.Add(Me.gccH参照コード)
        Me.cntHead.Controls.Add(Me.gccH食品コード_S2)
        Me.cntHead.Location = New System.Drawing.Point(3, 3)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(177, 51)
        Me.cntHead.TabIndex = 0
        '
        'gctH参照コード
        '
        Me.gctH参照コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gctH参照コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.gctH参照コード.BackColor = System.Drawing.Color.White
        Me.gctH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctH参照コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctH参照コード.DisabledBackColor = System.Drawing.Color.White
        Me.gctH参照コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gctH参照コード.DropDown.AllowDrop = False
        Me.gctH参照コード.Format = "A9"
        Me.gctH参照コード.HighlightText = True
        Me.gctH参照コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gctH参照コード.Location = New System.Drawing.Point(95, 23)
        Me.gctH参照コード.MaxLength = 7
        Me.gctH参照コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctH参照コード.Name = "gctH参照コード"
        Me.gctH参照コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctH参照コード.Size = New System.Drawing.Size(76, 24)
        Me.gctH参照コード.TabIndex = 2
        Me.gctH参照コード.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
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
        Me.gctH食品コード.Location = New System.Drawing.Point(95, 0)
        Me.gctH食品コード.MaxLength = 7
        Me.gctH食品コード.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctH食品コード.Name = "gctH食品コード"
        Me.gctH食品コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctH食品コード.Size = New System.Drawing.Size(76, 24)
        Me.gctH食品コード.TabIndex = 1
        Me.gctH食品コード.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gccH参照コード
        '
        Me.gccH参照コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH参照コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH参照コード.DisabledForeColor = System.Drawing.Color.White
        Me.gccH参照コード.ForeColor = System.Drawing.Color.White
        Me.gccH参照コード.Location = New System.Drawing.Point(0, 23)
        Me.gccH参照コード.Name = "gccH参照コード"
        Me.gccH参照コード.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH参照コード.Size = New System.Drawing.Size(96, 24)
        Me.gccH参照コード.TabIndex = 2
        Me.gccH参照コード.Text = "参照コード"
        Me.gccH参照コード.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH参照コード.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccH食品コード_S2
        '
        Me.gccH食品コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccH食品コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccH食品コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gccH食品コード_S2.ForeColor = System.Drawing.Color.White
        Me.gccH食品コード_S2.Location = New System.Drawing.Point(0, 0)
        Me.gccH食品コード_S2.Name = "gccH食品コード_S2"
        Me.gccH食品コード_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccH食品コード_S2.Size = New System.Drawing.Size(96, 24)
        Me.gccH食品コード_S2.TabIndex = 0
        Me.gccH食品コード_S2.Text = "食品コード"
        Me.gccH食品コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccH食品コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf成分単位Kcal
        '
        Me.gcf成分単位Kcal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位Kcal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位Kcal.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位Kcal.Location = New System.Drawing.Point(220, 18)
        Me.gcf成分単位Kcal.Name = "gcf成分単位Kcal"
        Me.gcf成分単位Kcal.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位Kcal.Size = New System.Drawing.Size(36, 23)
        Me.gcf成分単位Kcal.TabIndex = 82
        Me.gcf成分単位Kcal.Text = "kcal"
        Me.gcf成分単位Kcal.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf成分単位Kcal.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf成分単位g1
        '
        Me.gcf成分単位g1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位g1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位g1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位g1.Location = New System.Drawing.Point(220, 40)
        Me.gcf成分単位g1.Name = "gcf成分単位g1"
        Me.gcf成分単位g1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位g1.Size = New System.Drawing.Size(36, 133)
        Me.gcf成分単位g1.TabIndex = 83
        Me.gcf成分単位g1.Text = "ｇ"
        Me.gcf成分単位g1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf成分単位g1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf成分単位mg1
        '
        Me.gcf成分単位mg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位mg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位mg1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位mg1.Location = New System.Drawing.Point(220, 172)
        Me.gcf成分単位mg1.Name = "gcf成分単位mg1"
        Me.gcf成分単位mg1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位mg1.Size = New System.Drawing.Size(36, 133)
        Me.gcf成分単位mg1.TabIndex = 84
        Me.gcf成分単位mg1.Text = "㎎"
        Me.gcf成分単位mg1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf成分単位mg1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf成分単位mg2
        '
        Me.gcf成分単位mg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位mg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位mg2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位mg2.Location = New System.Drawing.Point(220, 370)
        Me.gcf成分単位mg2.Name = "gcf成分単位mg2"
        Me.gcf成分単位mg2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位mg2.Size = New System.Drawing.Size(36, 67)
        Me.gcf成分単位mg2.TabIndex = 85
        Me.gcf成分単位mg2.Text = "㎎"
        Me.gcf成分単位mg2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf成分単位mg2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf成分単位ug
        '
        Me.gcf成分単位ug.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位ug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位ug.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位ug.Location = New System.Drawing.Point(220, 304)
        Me.gcf成分単位ug.Name = "gcf成分単位ug"
        Me.gcf成分単位ug.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位ug.Size = New System.Drawing.Size(36, 67)
        Me.gcf成分単位ug.TabIndex = 86
        Me.gcf成分単位ug.Tag = ""
        Me.gcf成分単位ug.Text = "μg"
        Me.gcf成分単位ug.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf成分単位ug.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf成分単位g2
        '
        Me.gcf成分単位g2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位g2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位g2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位g2.Location = New System.Drawing.Point(220, 436)
        Me.gcf成分単位g2.Name = "gcf成分単位g2"
        Me.gcf成分単位g2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位g2.Size = New System.Drawing.Size(36, 67)
        Me.gcf成分単位g2.TabIndex = 87
        Me.gcf成分単位g2.Text = "ｇ"
        Me.gcf成分単位g2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf成分単位g2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gbfアレルギー
        '
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー27)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー26)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー25)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー24)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー23)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー22)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー21)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー20)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー19)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー18)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー17)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー16)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー15)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー14)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー13)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー12)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー11)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー10)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー9)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー8)
        Me.gbfアレルギー.Controls.Add(Me.gcf準ずるもの)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー7)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー6)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー5)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー4)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー3)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー2)
        Me.gbfアレルギー.Controls.Add(Me.gcfアレルギー1)
        Me.gbfアレルギー.Controls.Add(Me.gcf特定原材料)
        Me.gbfアレルギー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbfアレルギー.Location = New System.Drawing.Point(1, 1)
        Me.gbfアレルギー.Name = "gbfアレルギー"
        Me.gbfアレルギー.Size = New System.Drawing.Size(220, 444)
        Me.gbfアレルギー.TabIndex = 65
        Me.gbfアレルギー.TabStop = False
        Me.gbfアレルギー.Text = "ｱﾚﾙｷﾞｰ食品"
        '
        'gcfアレルギー27
        '
        Me.gcfアレルギー27.Location = New System.Drawing.Point(114, 411)
        Me.gcfアレルギー27.Name = "gcfアレルギー27"
        Me.gcfアレルギー27.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー27.TabIndex = 96
        Me.gcfアレルギー27.UseVisualStyleBackColor = True
        '
        'gcfアレルギー26
        '
        Me.gcfアレルギー26.Location = New System.Drawing.Point(114, 386)
        Me.gcfアレルギー26.Name = "gcfアレルギー26"
        Me.gcfアレルギー26.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー26.TabIndex = 95
        Me.gcfアレルギー26.UseVisualStyleBackColor = True
        '
        'gcfアレルギー25
        '
        Me.gcfアレルギー25.Location = New System.Drawing.Point(114, 361)
        Me.gcfアレルギー25.Name = "gcfアレルギー25"
        Me.gcfアレルギー25.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー25.TabIndex = 94
        Me.gcfアレルギー25.UseVisualStyleBackColor = True
        '
        'gcfアレルギー24
        '
        Me.gcfアレルギー24.Location = New System.Drawing.Point(114, 336)
        Me.gcfアレルギー24.Name = "gcfアレルギー24"
        Me.gcfアレルギー24.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー24.TabIndex = 93
        Me.gcfアレルギー24.UseVisualStyleBackColor = True
        '
        'gcfアレルギー23
        '
        Me.gcfアレルギー23.Location = New System.Drawing.Point(114, 311)
        Me.gcfアレルギー23.Name = "gcfアレルギー23"
        Me.gcfアレルギー23.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー23.TabIndex = 92
        Me.gcfアレルギー23.UseVisualStyleBackColor = True
        '
        'gcfアレルギー22
        '
        Me.gcfアレルギー22.Location = New System.Drawing.Point(114, 286)
        Me.gcfアレルギー22.Name = "gcfアレルギー22"
        Me.gcfアレルギー22.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー22.TabIndex = 91
        Me.gcfアレルギー22.UseVisualStyleBackColor = True
        '
        'gcfアレルギー21
        '
        Me.gcfアレルギー21.Location = New System.Drawing.Point(114, 261)
        Me.gcfアレルギー21.Name = "gcfアレルギー21"
        Me.gcfアレルギー21.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー21.TabIndex = 90
        Me.gcfアレルギー21.UseVisualStyleBackColor = True
        '
        'gcfアレルギー20
        '
        Me.gcfアレルギー20.Location = New System.Drawing.Point(114, 236)
        Me.gcfアレルギー20.Name = "gcfアレルギー20"
        Me.gcfアレルギー20.Size = New System.Drawing.Size(100, 19)
    End Sub

End Class

Imports GrapeCity.Win.Editors

Partial Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'gcfパン充足率5
        '
        Me.gcfパン充足率5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率5.Location = New System.Drawing.Point(440, 171)
        Me.gcfパン充足率5.Name = "gcfパン充足率5"
        Me.gcfパン充足率5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率5.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率5.TabIndex = 266
        Me.gcfパン充足率5.Text = "999.9%"
        Me.gcfパン充足率5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率6
        '
        Me.gcfパン充足率6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率6.Location = New System.Drawing.Point(440, 192)
        Me.gcfパン充足率6.Name = "gcfパン充足率6"
        Me.gcfパン充足率6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率6.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率6.TabIndex = 265
        Me.gcfパン充足率6.Text = "999.9%"
        Me.gcfパン充足率6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率7
        '
        Me.gcfパン充足率7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率7.Location = New System.Drawing.Point(440, 213)
        Me.gcfパン充足率7.Name = "gcfパン充足率7"
        Me.gcfパン充足率7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率7.TabIndex = 264
        Me.gcfパン充足率7.Text = "999.9%"
        Me.gcfパン充足率7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率8
        '
        Me.gcfパン充足率8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率8.Location = New System.Drawing.Point(440, 234)
        Me.gcfパン充足率8.Name = "gcfパン充足率8"
        Me.gcfパン充足率8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率8.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率8.TabIndex = 263
        Me.gcfパン充足率8.Text = "999.9%"
        Me.gcfパン充足率8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率25
        '
        Me.gcfパン充足率25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率25.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率25.Location = New System.Drawing.Point(440, 570)
        Me.gcfパン充足率25.Name = "gcfパン充足率25"
        Me.gcfパン充足率25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率25.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率25.TabIndex = 262
        Me.gcfパン充足率25.Text = "999.9%"
        Me.gcfパン充足率25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率22
        '
        Me.gcfパン充足率22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率22.Location = New System.Drawing.Point(440, 549)
        Me.gcfパン充足率22.Name = "gcfパン充足率22"
        Me.gcfパン充足率22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率22.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率22.TabIndex = 261
        Me.gcfパン充足率22.Text = "999.9%"
        Me.gcfパン充足率22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率21
        '
        Me.gcfパン充足率21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率21.Location = New System.Drawing.Point(440, 528)
        Me.gcfパン充足率21.Name = "gcfパン充足率21"
        Me.gcfパン充足率21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率21.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率21.TabIndex = 260
        Me.gcfパン充足率21.Text = "999.9%"
        Me.gcfパン充足率21.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率21.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率20
        '
        Me.gcfパン充足率20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率20.Location = New System.Drawing.Point(440, 507)
        Me.gcfパン充足率20.Name = "gcfパン充足率20"
        Me.gcfパン充足率20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率20.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率20.TabIndex = 259
        Me.gcfパン充足率20.Text = "999.9%"
        Me.gcfパン充足率20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率19
        '
        Me.gcfパン充足率19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率19.Location = New System.Drawing.Point(440, 486)
        Me.gcfパン充足率19.Name = "gcfパン充足率19"
        Me.gcfパン充足率19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率19.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率19.TabIndex = 258
        Me.gcfパン充足率19.Text = "999.9%"
        Me.gcfパン充足率19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率18
        '
        Me.gcfパン充足率18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率18.Location = New System.Drawing.Point(440, 465)
        Me.gcfパン充足率18.Name = "gcfパン充足率18"
        Me.gcfパン充足率18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率18.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率18.TabIndex = 257
        Me.gcfパン充足率18.Text = "999.9%"
        Me.gcfパン充足率18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率17
        '
        Me.gcfパン充足率17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率17.Location = New System.Drawing.Point(440, 444)
        Me.gcfパン充足率17.Name = "gcfパン充足率17"
        Me.gcfパン充足率17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率17.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率17.TabIndex = 256
        Me.gcfパン充足率17.Text = "999.9%"
        Me.gcfパン充足率17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率16
        '
        Me.gcfパン充足率16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率16.Location = New System.Drawing.Point(440, 423)
        Me.gcfパン充足率16.Name = "gcfパン充足率16"
        Me.gcfパン充足率16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率16.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率16.TabIndex = 255
        Me.gcfパン充足率16.Text = "999.9%"
        Me.gcfパン充足率16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率15
        '
        Me.gcfパン充足率15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率15.Location = New System.Drawing.Point(440, 402)
        Me.gcfパン充足率15.Name = "gcfパン充足率15"
        Me.gcfパン充足率15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率15.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率15.TabIndex = 254
        Me.gcfパン充足率15.Text = "999.9%"
        Me.gcfパン充足率15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率14
        '
        Me.gcfパン充足率14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率14.Location = New System.Drawing.Point(440, 381)
        Me.gcfパン充足率14.Name = "gcfパン充足率14"
        Me.gcfパン充足率14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率14.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率14.TabIndex = 253
        Me.gcfパン充足率14.Text = "999.9%"
        Me.gcfパン充足率14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率13
        '
        Me.gcfパン充足率13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率13.Location = New System.Drawing.Point(440, 360)
        Me.gcfパン充足率13.Name = "gcfパン充足率13"
        Me.gcfパン充足率13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率13.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率13.TabIndex = 252
        Me.gcfパン充足率13.Text = "999.9%"
        Me.gcfパン充足率13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率12
        '
        Me.gcfパン充足率12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率12.Location = New System.Drawing.Point(440, 339)
        Me.gcfパン充足率12.Name = "gcfパン充足率12"
        Me.gcfパン充足率12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率12.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率12.TabIndex = 251
        Me.gcfパン充足率12.Text = "999.9%"
        Me.gcfパン充足率12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率11
        '
        Me.gcfパン充足率11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率11.Location = New System.Drawing.Point(440, 318)
        Me.gcfパン充足率11.Name = "gcfパン充足率11"
        Me.gcfパン充足率11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率11.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率11.TabIndex = 250
        Me.gcfパン充足率11.Text = "999.9%"
        Me.gcfパン充足率11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率24
        '
        Me.gcfパン充足率24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率24.Location = New System.Drawing.Point(440, 255)
        Me.gcfパン充足率24.Name = "gcfパン充足率24"
        Me.gcfパン充足率24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率24.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率24.TabIndex = 249
        Me.gcfパン充足率24.Text = "999.9%"
        Me.gcfパン充足率24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率9
        '
        Me.gcfパン充足率9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率9.Location = New System.Drawing.Point(440, 276)
        Me.gcfパン充足率9.Name = "gcfパン充足率9"
        Me.gcfパン充足率9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率9.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率9.TabIndex = 248
        Me.gcfパン充足率9.Text = "999.9%"
        Me.gcfパン充足率9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率10
        '
        Me.gcfパン充足率10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率10.Location = New System.Drawing.Point(440, 297)
        Me.gcfパン充足率10.Name = "gcfパン充足率10"
        Me.gcfパン充足率10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率10.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率10.TabIndex = 247
        Me.gcfパン充足率10.Text = "999.9%"
        Me.gcfパン充足率10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値2
        '
        Me.gcfパン比較値2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値2.Location = New System.Drawing.Point(344, 87)
        Me.gcfパン比較値2.Name = "gcfパン比較値2"
        Me.gcfパン比較値2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値2.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値2.TabIndex = 246
        Me.gcfパン比較値2.Text = "+1234567.89"
        Me.gcfパン比較値2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値1
        '
        Me.gcfパン比較値1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値1.Location = New System.Drawing.Point(344, 66)
        Me.gcfパン比較値1.Name = "gcfパン比較値1"
        Me.gcfパン比較値1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値1.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値1.TabIndex = 245
        Me.gcfパン比較値1.Text = "+1234567.89"
        Me.gcfパン比較値1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値3
        '
        Me.gcfパン比較値3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値3.Location = New System.Drawing.Point(344, 108)
        Me.gcfパン比較値3.Name = "gcfパン比較値3"
        Me.gcfパン比較値3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値3.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値3.TabIndex = 244
        Me.gcfパン比較値3.Text = "+1234567.89"
        Me.gcfパン比較値3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値23
        '
        Me.gcfパン比較値23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値23.Location = New System.Drawing.Point(344, 129)
        Me.gcfパン比較値23.Name = "gcfパン比較値23"
        Me.gcfパン比較値23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値23.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値23.TabIndex = 243
        Me.gcfパン比較値23.Text = "+1234567.89"
        Me.gcfパン比較値23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値4
        '
        Me.gcfパン比較値4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値4.Location = New System.Drawing.Point(344, 150)
        Me.gcfパン比較値4.Name = "gcfパン比較値4"
        Me.gcfパン比較値4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値4.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値4.TabIndex = 242
        Me.gcfパン比較値4.Text = "+1234567.89"
        Me.gcfパン比較値4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値5
        '
        Me.gcfパン比較値5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値5.Location = New System.Drawing.Point(344, 171)
        Me.gcfパン比較値5.Name = "gcfパン比較値5"
        Me.gcfパン比較値5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値5.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値5.TabIndex = 241
        Me.gcfパン比較値5.Text = "+1234567.89"
        Me.gcfパン比較値5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値6
        '
        Me.gcfパン比較値6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値6.Location = New System.Drawing.Point(344, 192)
        Me.gcfパン比較値6.Name = "gcfパン比較値6"
        Me.gcfパン比較値6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値6.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値6.TabIndex = 240
        Me.gcfパン比較値6.Text = "+1234567.89"
        Me.gcfパン比較値6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値7
        '
        Me.gcfパン比較値7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値7.Location = New System.Drawing.Point(344, 213)
        Me.gcfパン比較値7.Name = "gcfパン比較値7"
        Me.gcfパン比較値7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値7.TabIndex = 239
        Me.gcfパン比較値7.Text = "+1234567.89"
        Me.gcfパン比較値7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値8
        '
        Me.gcfパン比較値8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値8.Location = New System.Drawing.Point(344, 234)
        Me.gcfパン比較値8.Name = "gcfパン比較値8"
        Me.gcfパン比較値8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値8.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値8.TabIndex = 238
        Me.gcfパン比較値8.Text = "+1234567.89"
        Me.gcfパン比較値8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値24
        '
        Me.gcfパン比較値24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値24.Location = New System.Drawing.Point(344, 255)
        Me.gcfパン比較値24.Name = "gcfパン比較値24"
        Me.gcfパン比較値24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値24.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値24.TabIndex = 237
        Me.gcfパン比較値24.Text = "+1234567.89"
        Me.gcfパン比較値24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値9
        '
        Me.gcfパン比較値9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値9.Location = New System.Drawing.Point(344, 276)
        Me.gcfパン比較値9.Name = "gcfパン比較値9"
        Me.gcfパン比較値9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値9.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値9.TabIndex = 236
        Me.gcfパン比較値9.Text = "+1234567.89"
        Me.gcfパン比較値9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値10
        '
        Me.gcfパン比較値10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値10.Location = New System.Drawing.Point(344, 297)
        Me.gcfパン比較値10.Name = "gcfパン比較値10"
        Me.gcfパン比較値10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値10.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値10.TabIndex = 235
        Me.gcfパン比較値10.Text = "+1234567.89"
        Me.gcfパン比較値10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値11
        '
        Me.gcfパン比較値11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値11.Location = New System.Drawing.Point(344, 318)
        Me.gcfパン比較値11.Name = "gcfパン比較値11"
        Me.gcfパン比較値11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値11.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値11.TabIndex = 234
        Me.gcfパン比較値11.Text = "+1234567.89"
        Me.gcfパン比較値11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値12
        '
        Me.gcfパン比較値12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値12.Location = New System.Drawing.Point(344, 339)
        Me.gcfパン比較値12.Name = "gcfパン比較値12"
        Me.gcfパン比較値12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値12.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値12.TabIndex = 233
        Me.gcfパン比較値12.Text = "+1234567.89"
        Me.gcfパン比較値12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値13
        '
        Me.gcfパン比較値13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値13.Location = New System.Drawing.Point(344, 360)
        Me.gcfパン比較値13.Name = "gcfパン比較値13"
        Me.gcfパン比較値13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値13.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値13.TabIndex = 232
        Me.gcfパン比較値13.Text = "+1234567.89"
        Me.gcfパン比較値13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値14
        '
        Me.gcfパン比較値14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値14.Location = New System.Drawing.Point(344, 381)
        Me.gcfパン比較値14.Name = "gcfパン比較値14"
        Me.gcfパン比較値14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値14.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値14.TabIndex = 231
        Me.gcfパン比較値14.Text = "+1234567.89"
        Me.gcfパン比較値14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値15
        '
        Me.gcfパン比較値15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値15.Location = New System.Drawing.Point(344, 402)
        Me.gcfパン比較値15.Name = "gcfパン比較値15"
        Me.gcfパン比較値15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値15.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値15.TabIndex = 230
        Me.gcfパン比較値15.Text = "+1234567.89"
        Me.gcfパン比較値15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値16
        '
        Me.gcfパン比較値16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値16.Location = New System.Drawing.Point(344, 423)
        Me.gcfパン比較値16.Name = "gcfパン比較値16"
        Me.gcfパン比較値16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値16.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値16.TabIndex = 229
        Me.gcfパン比較値16.Text = "+1234567.89"
        Me.gcfパン比較値16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値17
        '
        Me.gcfパン比較値17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値17.Location = New System.Drawing.Point(344, 444)
        Me.gcfパン比較値17.Name = "gcfパン比較値17"
        Me.gcfパン比較値17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値17.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値17.TabIndex = 228
        Me.gcfパン比較値17.Text = "+1234567.89"
        Me.gcfパン比較値17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値18
        '
        Me.gcfパン比較値18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値18.Location = New System.Drawing.Point(344, 465)
        Me.gcfパン比較値18.Name = "gcfパン比較値18"
        Me.gcfパン比較値18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値18.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値18.TabIndex = 227
        Me.gcfパン比較値18.Text = "+1234567.89"
        Me.gcfパン比較値18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値19
        '
        Me.gcfパン比較値19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値19.Location = New System.Drawing.Point(344, 486)
        Me.gcfパン比較値19.Name = "gcfパン比較値19"
        Me.gcfパン比較値19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値19.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値19.TabIndex = 226
        Me.gcfパン比較値19.Text = "+1234567.89"
        Me.gcfパン比較値19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値20
        '
        Me.gcfパン比較値20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値20.Location = New System.Drawing.Point(344, 507)
        Me.gcfパン比較値20.Name = "gcfパン比較値20"
        Me.gcfパン比較値20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値20.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値20.TabIndex = 225
        Me.gcfパン比較値20.Text = "+1234567.89"
        Me.gcfパン比較値20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値21
        '
        Me.gcfパン比較値21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値21.Location = New System.Drawing.Point(344, 528)
        Me.gcfパン比較値21.Name = "gcfパン比較値21"
        Me.gcfパン比較値21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値21.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値21.TabIndex = 224
        Me.gcfパン比較値21.Text = "+1234567.89"
        Me.gcfパン比較値21.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値21.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値22
        '
        Me.gcfパン比較値22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値22.Location = New System.Drawing.Point(344, 549)
        Me.gcfパン比較値22.Name = "gcfパン比較値22"
        Me.gcfパン比較値22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値22.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値22.TabIndex = 223
        Me.gcfパン比較値22.Text = "+1234567.89"
        Me.gcfパン比較値22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値25
        '
        Me.gcfパン比較値25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値25.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値25.Location = New System.Drawing.Point(344, 570)
        Me.gcfパン比較値25.Name = "gcfパン比較値25"
        Me.gcfパン比較値25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値25.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値25.TabIndex = 222
        Me.gcfパン比較値25.Text = "+1234567.89"
        Me.gcfパン比較値25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン充足率0
        '
        Me.gcfパン充足率0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率0.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率0.Location = New System.Drawing.Point(440, 45)
        Me.gcfパン充足率0.Name = "gcfパン充足率0"
        Me.gcfパン充足率0.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率0.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率0.TabIndex = 221
        Me.gcfパン充足率0.Text = "999.9%"
        Me.gcfパン充足率0.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率0.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値0
        '
        Me.gcfパン比較値0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値0.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値0.Location = New System.Drawing.Point(344, 45)
        Me.gcfパン比較値0.Name = "gcfパン比較値0"
        Me.gcfパン比較値0.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値0.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン比較値0.TabIndex = 219
        Me.gcfパン比較値0.Text = "+1234567.89"
        Me.gcfパン比較値0.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン比較値0.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン比較値
        '
        Me.gcfパン比較値.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン比較値.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン比較値.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン比較値.Location = New System.Drawing.Point(344, 23)
        Me.gcfパン比較値.Name = "gcfパン比較値"
        Me.gcfパン比較値.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン比較値.Size = New System.Drawing.Size(97, 23)
        Me.gcfパン比較値.TabIndex = 218
        Me.gcfパン比較値.Text = "比較値"
        Me.gcfパン比較値.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン比較値.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf米基準値
        '
        Me.gcf米基準値.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値.Location = New System.Drawing.Point(632, 23)
        Me.gcf米基準値.Name = "gcf米基準値"
        Me.gcf米基準値.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値.Size = New System.Drawing.Size(97, 23)
        Me.gcf米基準値.TabIndex = 166
        Me.gcf米基準値.Text = "基準値"
        Me.gcf米基準値.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値
        '
        Me.gcfパン基準値.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値.Location = New System.Drawing.Point(248, 23)
        Me.gcfパン基準値.Name = "gcfパン基準値"
        Me.gcfパン基準値.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値.Size = New System.Drawing.Size(97, 23)
        Me.gcfパン基準値.TabIndex = 84
        Me.gcfパン基準値.Text = "基準値"
        Me.gcfパン基準値.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf米基準値1
        '
        Me.gcf米基準値1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値1.Location = New System.Drawing.Point(632, 66)
        Me.gcf米基準値1.Name = "gcf米基準値1"
        Me.gcf米基準値1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値1.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値1.TabIndex = 217
        Me.gcf米基準値1.Text = "1234567.89"
        Me.gcf米基準値1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米基準値1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf米基準値2
        '
        Me.gcf米基準値2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値2.Location = New System.Drawing.Point(632, 87)
        Me.gcf米基準値2.Name = "gcf米基準値2"
        Me.gcf米基準値2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値2.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値2.TabIndex = 216
        Me.gcf米基準値2.Text = "1234567.89"
        Me.gcf米基準値2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米基準値2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf米基準値3
        '
        Me.gcf米基準値3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値3.Location = New System.Drawing.Point(632, 108)
        Me.gcf米基準値3.Name = "gcf米基準値3"
        Me.gcf米基準値3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値3.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値3.TabIndex = 215
        Me.gcf米基準値3.Text = "1234567.89"
        Me.gcf米基準値3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米基準値3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf米基準値23
        '
        Me.gcf米基準値23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値23.Location = New System.Drawing.Point(632, 129)
        Me.gcf米基準値23.Name = "gcf米基準値23"
        Me.gcf米基準値23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値23.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値23.TabIndex = 214
        Me.gcf米基準値23.Text = "1234567.89"
        Me.gcf米基準値23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米基準値23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf米基準値4
        '
        Me.gcf米基準値4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
    End Sub

End Class

Imports GrapeCity.Win.MultiRow

Partial Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''デザイナーサポートに必要なメソッドです。
    '''このメソッドの内容をコード エディターで変更しないでください。
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        'gcf米充足率5
        Me.gcf米充足率5.TabIndex = 320
        Me.gcf米充足率5.Text = "999.9%"
        Me.gcf米充足率5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率6
        Me.gcf米充足率6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率6.Location = New System.Drawing.Point(824, 192)
        Me.gcf米充足率6.Name = "gcf米充足率6"
        Me.gcf米充足率6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率6.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率6.TabIndex = 319
        Me.gcf米充足率6.Text = "999.9%"
        Me.gcf米充足率6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率7
        Me.gcf米充足率7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率7.Location = New System.Drawing.Point(824, 213)
        Me.gcf米充足率7.Name = "gcf米充足率7"
        Me.gcf米充足率7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率7.TabIndex = 318
        Me.gcf米充足率7.Text = "999.9%"
        Me.gcf米充足率7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率8
        Me.gcf米充足率8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率8.Location = New System.Drawing.Point(824, 234)
        Me.gcf米充足率8.Name = "gcf米充足率8"
        Me.gcf米充足率8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率8.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率8.TabIndex = 317
        Me.gcf米充足率8.Text = "999.9%"
        Me.gcf米充足率8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率25
        Me.gcf米充足率25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率25.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率25.Location = New System.Drawing.Point(824, 570)
        Me.gcf米充足率25.Name = "gcf米充足率25"
        Me.gcf米充足率25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率25.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率25.TabIndex = 316
        Me.gcf米充足率25.Text = "999.9%"
        Me.gcf米充足率25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率22
        Me.gcf米充足率22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率22.Location = New System.Drawing.Point(824, 549)
        Me.gcf米充足率22.Name = "gcf米充足率22"
        Me.gcf米充足率22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率22.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率22.TabIndex = 315
        Me.gcf米充足率22.Text = "999.9%"
        Me.gcf米充足率22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率21
        Me.gcf米充足率21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率21.Location = New System.Drawing.Point(824, 528)
        Me.gcf米充足率21.Name = "gcf米充足率21"
        Me.gcf米充足率21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率21.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率21.TabIndex = 314
        Me.gcf米充足率21.Text = "999.9%"
        Me.gcf米充足率21.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率21.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率20
        Me.gcf米充足率20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率20.Location = New System.Drawing.Point(824, 507)
        Me.gcf米充足率20.Name = "gcf米充足率20"
        Me.gcf米充足率20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率20.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率20.TabIndex = 313
        Me.gcf米充足率20.Text = "999.9%"
        Me.gcf米充足率20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率19
        Me.gcf米充足率19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率19.Location = New System.Drawing.Point(824, 486)
        Me.gcf米充足率19.Name = "gcf米充足率19"
        Me.gcf米充足率19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率19.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率19.TabIndex = 312
        Me.gcf米充足率19.Text = "999.9%"
        Me.gcf米充足率19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率18
        Me.gcf米充足率18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率18.Location = New System.Drawing.Point(824, 465)
        Me.gcf米充足率18.Name = "gcf米充足率18"
        Me.gcf米充足率18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率18.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率18.TabIndex = 311
        Me.gcf米充足率18.Text = "999.9%"
        Me.gcf米充足率18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率17
        Me.gcf米充足率17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率17.Location = New System.Drawing.Point(824, 444)
        Me.gcf米充足率17.Name = "gcf米充足率17"
        Me.gcf米充足率17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率17.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率17.TabIndex = 310
        Me.gcf米充足率17.Text = "999.9%"
        Me.gcf米充足率17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率16
        Me.gcf米充足率16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率16.Location = New System.Drawing.Point(824, 423)
        Me.gcf米充足率16.Name = "gcf米充足率16"
        Me.gcf米充足率16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率16.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率16.TabIndex = 309
        Me.gcf米充足率16.Text = "999.9%"
        Me.gcf米充足率16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率15
        Me.gcf米充足率15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率15.Location = New System.Drawing.Point(824, 402)
        Me.gcf米充足率15.Name = "gcf米充足率15"
        Me.gcf米充足率15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率15.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率15.TabIndex = 308
        Me.gcf米充足率15.Text = "999.9%"
        Me.gcf米充足率15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率14
        Me.gcf米充足率14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率14.Location = New System.Drawing.Point(824, 381)
        Me.gcf米充足率14.Name = "gcf米充足率14"
        Me.gcf米充足率14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率14.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率14.TabIndex = 307
        Me.gcf米充足率14.Text = "999.9%"
        Me.gcf米充足率14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率13
        Me.gcf米充足率13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率13.Location = New System.Drawing.Point(824, 360)
        Me.gcf米充足率13.Name = "gcf米充足率13"
        Me.gcf米充足率13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率13.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率13.TabIndex = 306
        Me.gcf米充足率13.Text = "999.9%"
        Me.gcf米充足率13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率12
        Me.gcf米充足率12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率12.Location = New System.Drawing.Point(824, 339)
        Me.gcf米充足率12.Name = "gcf米充足率12"
        Me.gcf米充足率12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率12.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率12.TabIndex = 305
        Me.gcf米充足率12.Text = "999.9%"
        Me.gcf米充足率12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率11
        Me.gcf米充足率11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率11.Location = New System.Drawing.Point(824, 318)
        Me.gcf米充足率11.Name = "gcf米充足率11"
        Me.gcf米充足率11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率11.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率11.TabIndex = 304
        Me.gcf米充足率11.Text = "999.9%"
        Me.gcf米充足率11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率24
        Me.gcf米充足率24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率24.Location = New System.Drawing.Point(824, 255)
        Me.gcf米充足率24.Name = "gcf米充足率24"
        Me.gcf米充足率24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率24.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率24.TabIndex = 303
        Me.gcf米充足率24.Text = "999.9%"
        Me.gcf米充足率24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率9
        Me.gcf米充足率9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率9.Location = New System.Drawing.Point(824, 276)
        Me.gcf米充足率9.Name = "gcf米充足率9"
        Me.gcf米充足率9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率9.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率9.TabIndex = 302
        Me.gcf米充足率9.Text = "999.9%"
        Me.gcf米充足率9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率10
        Me.gcf米充足率10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率10.Location = New System.Drawing.Point(824, 297)
        Me.gcf米充足率10.Name = "gcf米充足率10"
        Me.gcf米充足率10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率10.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率10.TabIndex = 301
        Me.gcf米充足率10.Text = "999.9%"
        Me.gcf米充足率10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値2
        Me.gcf米比較値2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値2.Location = New System.Drawing.Point(728, 87)
        Me.gcf米比較値2.Name = "gcf米比較値2"
        Me.gcf米比較値2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値2.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値2.TabIndex = 300
        Me.gcf米比較値2.Text = "+1234567.89"
        Me.gcf米比較値2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値1
        Me.gcf米比較値1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値1.Location = New System.Drawing.Point(728, 66)
        Me.gcf米比較値1.Name = "gcf米比較値1"
        Me.gcf米比較値1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値1.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値1.TabIndex = 299
        Me.gcf米比較値1.Text = "+1234567.89"
        Me.gcf米比較値1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値3
        Me.gcf米比較値3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値3.Location = New System.Drawing.Point(728, 108)
        Me.gcf米比較値3.Name = "gcf米比較値3"
        Me.gcf米比較値3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値3.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値3.TabIndex = 298
        Me.gcf米比較値3.Text = "+1234567.89"
        Me.gcf米比較値3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値23
        Me.gcf米比較値23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値23.Location = New System.Drawing.Point(728, 129)
        Me.gcf米比較値23.Name = "gcf米比較値23"
        Me.gcf米比較値23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値23.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値23.TabIndex = 297
        Me.gcf米比較値23.Text = "+1234567.89"
        Me.gcf米比較値23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値4
        Me.gcf米比較値4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値4.Location = New System.Drawing.Point(728, 150)
        Me.gcf米比較値4.Name = "gcf米比較値4"
        Me.gcf米比較値4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値4.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値4.TabIndex = 296
        Me.gcf米比較値4.Text = "+1234567.89"
        Me.gcf米比較値4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値5
        Me.gcf米比較値5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値5.Location = New System.Drawing.Point(728, 171)
        Me.gcf米比較値5.Name = "gcf米比較値5"
        Me.gcf米比較値5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値5.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値5.TabIndex = 295
        Me.gcf米比較値5.Text = "+1234567.89"
        Me.gcf米比較値5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値6
        Me.gcf米比較値6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値6.Location = New System.Drawing.Point(728, 192)
        Me.gcf米比較値6.Name = "gcf米比較値6"
        Me.gcf米比較値6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値6.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値6.TabIndex = 294
        Me.gcf米比較値6.Text = "+1234567.89"
        Me.gcf米比較値6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値7
        Me.gcf米比較値7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値7.Location = New System.Drawing.Point(728, 213)
        Me.gcf米比較値7.Name = "gcf米比較値7"
        Me.gcf米比較値7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値7.TabIndex = 293
        Me.gcf米比較値7.Text = "+1234567.89"
        Me.gcf米比較値7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値8
        Me.gcf米比較値8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値8.Location = New System.Drawing.Point(728, 234)
        Me.gcf米比較値8.Name = "gcf米比較値8"
        Me.gcf米比較値8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値8.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値8.TabIndex = 292
        Me.gcf米比較値8.Text = "+1234567.89"
        Me.gcf米比較値8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値24
        Me.gcf米比較値24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値24.Location = New System.Drawing.Point(728, 255)
        Me.gcf米比較値24.Name = "gcf米比較値24"
        Me.gcf米比較値24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値24.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値24.TabIndex = 291
        Me.gcf米比較値24.Text = "+1234567.89"
        Me.gcf米比較値24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値9
        Me.gcf米比較値9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値9.Location = New System.Drawing.Point(728, 276)
        Me.gcf米比較値9.Name = "gcf米比較値9"
        Me.gcf米比較値9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値9.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値9.TabIndex = 290
        Me.gcf米比較値9.Text = "+1234567.89"
        Me.gcf米比較値9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値10
        Me.gcf米比較値10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値10.Location = New System.Drawing.Point(728, 297)
        Me.gcf米比較値10.Name = "gcf米比較値10"
        Me.gcf米比較値10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値10.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値10.TabIndex = 289
        Me.gcf米比較値10.Text = "+1234567.89"
        Me.gcf米比較値10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値11
        Me.gcf米比較値11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値11.Location = New System.Drawing.Point(728, 318)
        Me.gcf米比較値11.Name = "gcf米比較値11"
        Me.gcf米比較値11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値11.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値11.TabIndex = 288
        Me.gcf米比較値11.Text = "+1234567.89"
        Me.gcf米比較値11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値12
        Me.gcf米比較値12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値12.Location = New System.Drawing.Point(728, 339)
        Me.gcf米比較値12.Name = "gcf米比較値12"
        Me.gcf米比較値12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値12.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値12.TabIndex = 287
        Me.gcf米比較値12.Text = "+1234567.89"
        Me.gcf米比較値12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値13
        Me.gcf米比較値13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値13.Location = New System.Drawing.Point(728, 360)
        Me.gcf米比較値13.Name = "gcf米比較値13"
        Me.gcf米比較値13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値13.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値13.TabIndex = 286
        Me.gcf米比較値13.Text = "+1234567.89"
        Me.gcf米比較値13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値14
        Me.gcf米比較値14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値14.Location = New System.Drawing.Point(728, 381)
        Me.gcf米比較値14.Name = "gcf米比較値14"
        Me.gcf米比較値14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値14.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値14.TabIndex = 285
        Me.gcf米比較値14.Text = "+1234567.89"
        Me.gcf米比較値14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値15
        Me.gcf米比較値15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値15.Location = New System.Drawing.Point(728, 402)
        Me.gcf米比較値15.Name = "gcf米比較値15"
        Me.gcf米比較値15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値15.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値15.TabIndex = 284
        Me.gcf米比較値15.Text = "+1234567.89"
        Me.gcf米比較値15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値16
        Me.gcf米比較値16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値16.Location = New System.Drawing.Point(728, 423)
        Me.gcf米比較値16.Name = "gcf米比較値16"
        Me.gcf米比較値16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値16.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値16.TabIndex = 283
        Me.gcf米比較値16.Text = "+1234567.89"
        Me.gcf米比較値16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値17
        Me.gcf米比較値17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値17.Location = New System.Drawing.Point(728, 444)
        Me.gcf米比較値17.Name = "gcf米比較値17"
        Me.gcf米比較値17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値17.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値17.TabIndex = 282
        Me.gcf米比較値17.Text = "+1234567.89"
        Me.gcf米比較値17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値18
        Me.gcf米比較値18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値18.Location = New System.Drawing.Point(728, 465)
        Me.gcf米比較値18.Name = "gcf米比較値18"
        Me.gcf米比較値18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値18.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値18.TabIndex = 281
        Me.gcf米比較値18.Text = "+1234567.89"
        Me.gcf米比較値18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値19
        Me.gcf米比較値19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値19.Location = New System.Drawing.Point(728, 486)
        Me.gcf米比較値19.Name = "gcf米比較値19"
        Me.gcf米比較値19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値19.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値19.TabIndex = 280
        Me.gcf米比較値19.Text = "+1234567.89"
        Me.gcf米比較値19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値20
        Me.gcf米比較値20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値20.Location = New System.Drawing.Point(728, 507)
        Me.gcf米比較値20.Name = "gcf米比較値20"
        Me.gcf米比較値20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値20.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値20.TabIndex = 279
        Me.gcf米比較値20.Text = "+1234567.89"
        Me.gcf米比較値20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値21
        Me.gcf米比較値21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値21.Location = New System.Drawing.Point(728, 528)
        Me.gcf米比較値21.Name = "gcf米比較値21"
        Me.gcf米比較値21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値21.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値21.TabIndex = 278
        Me.gcf米比較値21.Text = "+1234567.89"
        Me.gcf米比較値21.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値21.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値22
        Me.gcf米比較値22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値22.Location = New System.Drawing.Point(728, 549)
        Me.gcf米比較値22.Name = "gcf米比較値22"
        Me.gcf米比較値22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値22.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値22.TabIndex = 277
        Me.gcf米比較値22.Text = "+1234567.89"
        Me.gcf米比較値22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値25
        Me.gcf米比較値25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値25.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値25.Location = New System.Drawing.Point(728, 570)
        Me.gcf米比較値25.Name = "gcf米比較値25"
        Me.gcf米比較値25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値25.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値25.TabIndex = 276
        Me.gcf米比較値25.Text = "+1234567.89"
        Me.gcf米比較値25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米充足率0
        Me.gcf米充足率0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米充足率0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米充足率0.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米充足率0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf米充足率0.Location = New System.Drawing.Point(824, 45)
        Me.gcf米充足率0.Name = "gcf米充足率0"
        Me.gcf米充足率0.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米充足率0.Size = New System.Drawing.Size(97, 22)
        Me.gcf米充足率0.TabIndex = 275
        Me.gcf米充足率0.Text = "999.9%"
        Me.gcf米充足率0.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米充足率0.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値0
        Me.gcf米比較値0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値0.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値0.Location = New System.Drawing.Point(728, 45)
        Me.gcf米比較値0.Name = "gcf米比較値0"
        Me.gcf米比較値0.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値0.Size = New System.Drawing.Size(97, 22)
        Me.gcf米比較値0.TabIndex = 273
        Me.gcf米比較値0.Text = "+1234567.89"
        Me.gcf米比較値0.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcf米比較値0.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcf米比較値
        Me.gcf米比較値.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米比較値.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米比較値.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米比較値.Location = New System.Drawing.Point(728, 23)
        Me.gcf米比較値.Name = "gcf米比較値"
        Me.gcf米比較値.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米比較値.Size = New System.Drawing.Size(97, 23)
        Me.gcf米比較値.TabIndex = 272
        Me.gcf米比較値.Text = "比較値"
        Me.gcf米比較値.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米比較値.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率
        Me.gcfパン充足率.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率.Location = New System.Drawing.Point(440, 23)
        Me.gcfパン充足率.Name = "gcfパン充足率"
        Me.gcfパン充足率.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率.Size = New System.Drawing.Size(97, 23)
        Me.gcfパン充足率.TabIndex = 220
        Me.gcfパン充足率.Text = "充足率"
        Me.gcfパン充足率.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン充足率.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率1
        Me.gcfパン充足率1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率1.Location = New System.Drawing.Point(440, 66)
        Me.gcfパン充足率1.Name = "gcfパン充足率1"
        Me.gcfパン充足率1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率1.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率1.TabIndex = 271
        Me.gcfパン充足率1.Text = "999.9%"
        Me.gcfパン充足率1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率2
        Me.gcfパン充足率2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率2.Location = New System.Drawing.Point(440, 87)
        Me.gcfパン充足率2.Name = "gcfパン充足率2"
        Me.gcfパン充足率2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率2.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率2.TabIndex = 270
        Me.gcfパン充足率2.Text = "999.9%"
        Me.gcfパン充足率2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率3
        Me.gcfパン充足率3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率3.Location = New System.Drawing.Point(440, 108)
        Me.gcfパン充足率3.Name = "gcfパン充足率3"
        Me.gcfパン充足率3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率3.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率3.TabIndex = 269
        Me.gcfパン充足率3.Text = "999.9%"
        Me.gcfパン充足率3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率23
        Me.gcfパン充足率23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率23.Location = New System.Drawing.Point(440, 129)
        Me.gcfパン充足率23.Name = "gcfパン充足率23"
        Me.gcfパン充足率23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率23.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率23.TabIndex = 268
        Me.gcfパン充足率23.Text = "999.9%"
        Me.gcfパン充足率23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率4
        Me.gcfパン充足率4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン充足率4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfパン充足率4.Location = New System.Drawing.Point(440, 150)
        Me.gcfパン充足率4.Name = "gcfパン充足率4"
        Me.gcfパン充足率4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン充足率4.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン充足率4.TabIndex = 267
        Me.gcfパン充足率4.Text = "999.9%"
        Me.gcfパン充足率4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン充足率4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle

        'gcfパン充足率5
        Me.gcfパン充足率5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン充足率5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン充足率5.DisabledForeColor = System.Drawing.Color.Black

    End Sub

End Class

Partial Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナ-で必要です。
    'Windows フォーム デザイナ-を使用して変更できます。  
    'コード エディタ を使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'gcfパン基準値8
        '
        Me.gcfパン基準値8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値8.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値8.TabIndex = 154
        Me.gcfパン基準値8.Text = "1234567.89"
        Me.gcfパン基準値8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値25
        '
        Me.gcfパン基準値25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値25.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値25.Location = New System.Drawing.Point(248, 570)
        Me.gcfパン基準値25.Name = "gcfパン基準値25"
        Me.gcfパン基準値25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値25.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値25.TabIndex = 153
        Me.gcfパン基準値25.Text = "1234567.89"
        Me.gcfパン基準値25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値22
        '
        Me.gcfパン基準値22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値22.Location = New System.Drawing.Point(248, 549)
        Me.gcfパン基準値22.Name = "gcfパン基準値22"
        Me.gcfパン基準値22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値22.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値22.TabIndex = 152
        Me.gcfパン基準値22.Text = "1234567.89"
        Me.gcfパン基準値22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値21
        '
        Me.gcfパン基準値21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値21.Location = New System.Drawing.Point(248, 528)
        Me.gcfパン基準値21.Name = "gcfパン基準値21"
        Me.gcfパン基準値21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値21.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値21.TabIndex = 151
        Me.gcfパン基準値21.Text = "1234567.89"
        Me.gcfパン基準値21.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値21.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値20
        '
        Me.gcfパン基準値20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値20.Location = New System.Drawing.Point(248, 507)
        Me.gcfパン基準値20.Name = "gcfパン基準値20"
        Me.gcfパン基準値20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値20.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値20.TabIndex = 150
        Me.gcfパン基準値20.Text = "1234567.89"
        Me.gcfパン基準値20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値19
        '
        Me.gcfパン基準値19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値19.Location = New System.Drawing.Point(248, 486)
        Me.gcfパン基準値19.Name = "gcfパン基準値19"
        Me.gcfパン基準値19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値19.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値19.TabIndex = 149
        Me.gcfパン基準値19.Text = "1234567.89"
        Me.gcfパン基準値19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値18
        '
        Me.gcfパン基準値18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値18.Location = New System.Drawing.Point(248, 465)
        Me.gcfパン基準値18.Name = "gcfパン基準値18"
        Me.gcfパン基準値18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値18.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値18.TabIndex = 148
        Me.gcfパン基準値18.Text = "1234567.89"
        Me.gcfパン基準値18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値17
        '
        Me.gcfパン基準値17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値17.Location = New System.Drawing.Point(248, 444)
        Me.gcfパン基準値17.Name = "gcfパン基準値17"
        Me.gcfパン基準値17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値17.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値17.TabIndex = 147
        Me.gcfパン基準値17.Text = "1234567.89"
        Me.gcfパン基準値17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値16
        '
        Me.gcfパン基準値16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値16.Location = New System.Drawing.Point(248, 423)
        Me.gcfパン基準値16.Name = "gcfパン基準値16"
        Me.gcfパン基準値16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値16.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値16.TabIndex = 146
        Me.gcfパン基準値16.Text = "1234567.89"
        Me.gcfパン基準値16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値15
        '
        Me.gcfパン基準値15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値15.Location = New System.Drawing.Point(248, 402)
        Me.gcfパン基準値15.Name = "gcfパン基準値15"
        Me.gcfパン基準値15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値15.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値15.TabIndex = 145
        Me.gcfパン基準値15.Text = "1234567.89"
        Me.gcfパン基準値15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値14
        '
        Me.gcfパン基準値14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値14.Location = New System.Drawing.Point(248, 381)
        Me.gcfパン基準値14.Name = "gcfパン基準値14"
        Me.gcfパン基準値14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値14.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値14.TabIndex = 144
        Me.gcfパン基準値14.Text = "1234567.89"
        Me.gcfパン基準値14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値13
        '
        Me.gcfパン基準値13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値13.Location = New System.Drawing.Point(248, 360)
        Me.gcfパン基準値13.Name = "gcfパン基準値13"
        Me.gcfパン基準値13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値13.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値13.TabIndex = 143
        Me.gcfパン基準値13.Text = "1234567.89"
        Me.gcfパン基準値13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値12
        '
        Me.gcfパン基準値12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値12.Location = New System.Drawing.Point(248, 339)
        Me.gcfパン基準値12.Name = "gcfパン基準値12"
        Me.gcfパン基準値12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値12.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値12.TabIndex = 142
        Me.gcfパン基準値12.Text = "1234567.89"
        Me.gcfパン基準値12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値11
        '
        Me.gcfパン基準値11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値11.Location = New System.Drawing.Point(248, 318)
        Me.gcfパン基準値11.Name = "gcfパン基準値11"
        Me.gcfパン基準値11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値11.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値11.TabIndex = 141
        Me.gcfパン基準値11.Text = "1234567.89"
        Me.gcfパン基準値11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値24
        '
        Me.gcfパン基準値24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値24.Location = New System.Drawing.Point(248, 255)
        Me.gcfパン基準値24.Name = "gcfパン基準値24"
        Me.gcfパン基準値24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値24.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値24.TabIndex = 140
        Me.gcfパン基準値24.Text = "1234567.89"
        Me.gcfパン基準値24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値9
        '
        Me.gcfパン基準値9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値9.Location = New System.Drawing.Point(248, 276)
        Me.gcfパン基準値9.Name = "gcfパン基準値9"
        Me.gcfパン基準値9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値9.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値9.TabIndex = 139
        Me.gcfパン基準値9.Text = "1234567.89"
        Me.gcfパン基準値9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン基準値10
        '
        Me.gcfパン基準値10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値10.Location = New System.Drawing.Point(248, 297)
        Me.gcfパン基準値10.Name = "gcfパン基準値10"
        Me.gcfパン基準値10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値10.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値10.TabIndex = 138
        Me.gcfパン基準値10.Text = "1234567.89"
        Me.gcfパン基準値10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン基準値10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量2_S7
        '
        Me.gcfパン摂取量2_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量2_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量2_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量2_S7.Location = New System.Drawing.Point(152, 87)
        Me.gcfパン摂取量2_S7.Name = "gcfパン摂取量2_S7"
        Me.gcfパン摂取量2_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量2_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量2_S7.TabIndex = 137
        Me.gcfパン摂取量2_S7.Text = "1234567.89"
        Me.gcfパン摂取量2_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量2_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類3_S7
        '
        Me.gcf分類3_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類3_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類3_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類3_S7.Location = New System.Drawing.Point(12, 87)
        Me.gcf分類3_S7.Name = "gcf分類3_S7"
        Me.gcf分類3_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類3_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類3_S7.TabIndex = 136
        Me.gcf分類3_S7.Text = "牛　乳"
        Me.gcf分類3_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類3_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量1_S7
        '
        Me.gcfパン摂取量1_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量1_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量1_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量1_S7.Location = New System.Drawing.Point(152, 66)
        Me.gcfパン摂取量1_S7.Name = "gcfパン摂取量1_S7"
        Me.gcfパン摂取量1_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量1_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量1_S7.TabIndex = 135
        Me.gcfパン摂取量1_S7.Text = "1234567.89"
        Me.gcfパン摂取量1_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量1_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量3_S7
        '
        Me.gcfパン摂取量3_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量3_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量3_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量3_S7.Location = New System.Drawing.Point(152, 108)
        Me.gcfパン摂取量3_S7.Name = "gcfパン摂取量3_S7"
        Me.gcfパン摂取量3_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量3_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量3_S7.TabIndex = 134
        Me.gcfパン摂取量3_S7.Text = "1234567.89"
        Me.gcfパン摂取量3_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量3_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量23_S7
        '
        Me.gcfパン摂取量23_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量23_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量23_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量23_S7.Location = New System.Drawing.Point(152, 129)
        Me.gcfパン摂取量23_S7.Name = "gcfパン摂取量23_S7"
        Me.gcfパン摂取量23_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量23_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量23_S7.TabIndex = 133
        Me.gcfパン摂取量23_S7.Text = "1234567.89"
        Me.gcfパン摂取量23_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量23_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量4_S7
        '
        Me.gcfパン摂取量4_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量4_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量4_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量4_S7.Location = New System.Drawing.Point(152, 150)
        Me.gcfパン摂取量4_S7.Name = "gcfパン摂取量4_S7"
        Me.gcfパン摂取量4_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量4_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量4_S7.TabIndex = 132
        Me.gcfパン摂取量4_S7.Text = "1234567.89"
        Me.gcfパン摂取量4_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量4_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量5_S7
        '
        Me.gcfパン摂取量5_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量5_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量5_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量5_S7.Location = New System.Drawing.Point(152, 171)
        Me.gcfパン摂取量5_S7.Name = "gcfパン摂取量5_S7"
        Me.gcfパン摂取量5_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量5_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量5_S7.TabIndex = 131
        Me.gcfパン摂取量5_S7.Text = "1234567.89"
        Me.gcfパン摂取量5_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量5_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量6_S7
        '
        Me.gcfパン摂取量6_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量6_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量6_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量6_S7.Location = New System.Drawing.Point(152, 192)
        Me.gcfパン摂取量6_S7.Name = "gcfパン摂取量6_S7"
        Me.gcfパン摂取量6_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量6_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量6_S7.TabIndex = 130
        Me.gcfパン摂取量6_S7.Text = "1234567.89"
        Me.gcfパン摂取量6_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量6_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量7_S7
        '
        Me.gcfパン摂取量7_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量7_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量7_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量7_S7.Location = New System.Drawing.Point(152, 213)
        Me.gcfパン摂取量7_S7.Name = "gcfパン摂取量7_S7"
        Me.gcfパン摂取量7_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量7_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量7_S7.TabIndex = 129
        Me.gcfパン摂取量7_S7.Text = "1234567.89"
        Me.gcfパン摂取量7_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量7_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量8_S7
        '
        Me.gcfパン摂取量8_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量8_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量8_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量8_S7.Location = New System.Drawing.Point(152, 234)
        Me.gcfパン摂取量8_S7.Name = "gcfパン摂取量8_S7"
        Me.gcfパン摂取量8_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量8_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量8_S7.TabIndex = 128
        Me.gcfパン摂取量8_S7.Text = "1234567.89"
        Me.gcfパン摂取量8_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量8_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量24_S7
        '
        Me.gcfパン摂取量24_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量24_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量24_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量24_S7.Location = New System.Drawing.Point(152, 255)
        Me.gcfパン摂取量24_S7.Name = "gcfパン摂取量24_S7"
        Me.gcfパン摂取量24_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量24_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量24_S7.TabIndex = 127
        Me.gcfパン摂取量24_S7.Text = "1234567.89"
        Me.gcfパン摂取量24_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量24_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量9_S7
        '
        Me.gcfパン摂取量9_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量9_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量9_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量9_S7.Location = New System.Drawing.Point(152, 276)
        Me.gcfパン摂取量9_S7.Name = "gcfパン摂取量9_S7"
        Me.gcfパン摂取量9_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量9_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量9_S7.TabIndex = 126
        Me.gcfパン摂取量9_S7.Text = "1234567.89"
        Me.gcfパン摂取量9_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量9_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量10_S7
        '
        Me.gcfパン摂取量10_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量10_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量10_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量10_S7.Location = New System.Drawing.Point(152, 297)
        Me.gcfパン摂取量10_S7.Name = "gcfパン摂取量10_S7"
        Me.gcfパン摂取量10_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量10_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量10_S7.TabIndex = 125
        Me.gcfパン摂取量10_S7.Text = "1234567.89"
        Me.gcfパン摂取量10_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量10_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量11_S7
        '
        Me.gcfパン摂取量11_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量11_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量11_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量11_S7.Location = New System.Drawing.Point(152, 318)
        Me.gcfパン摂取量11_S7.Name = "gcfパン摂取量11_S7"
        Me.gcfパン摂取量11_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量11_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量11_S7.TabIndex = 124
        Me.gcfパン摂取量11_S7.Text = "1234567.89"
        Me.gcfパン摂取量11_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量11_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量12_S7
        '
        Me.gcfパン摂取量12_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量12_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量12_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量12_S7.Location = New System.Drawing.Point(152, 339)
        Me.gcfパン摂取量12_S7.Name = "gcfパン摂取量12_S7"
        Me.gcfパン摂取量12_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量12_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量12_S7.TabIndex = 123
        Me.gcfパン摂取量12_S7.Text = "1234567.89"
        Me.gcfパン摂取量12_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量12_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量13_S7
        '
        Me.gcfパン摂取量13_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量13_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量13_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量13_S7.Location = New System.Drawing.Point(152, 360)
        Me.gcfパン摂取量13_S7.Name = "gcfパン摂取量13_S7"
        Me.gcfパン摂取量13_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量13_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量13_S7.TabIndex = 122
        Me.gcfパン摂取量13_S7.Text = "1234567.89"
        Me.gcfパン摂取量13_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量13_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量14_S7
        '
        Me.gcfパン摂取量14_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量14_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量14_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量14_S7.Location = New System.Drawing.Point(152, 381)
        Me.gcfパン摂取量14_S7.Name = "gcfパン摂取量14_S7"
        Me.gcfパン摂取量14_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量14_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量14_S7.TabIndex = 121
        Me.gcfパン摂取量14_S7.Text = "1234567.89"
        Me.gcfパン摂取量14_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量14_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量15_S7
        '
        Me.gcfパン摂取量15_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量15_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量15_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量15_S7.Location = New System.Drawing.Point(152, 402)
        Me.gcfパン摂取量15_S7.Name = "gcfパン摂取量15_S7"
        Me.gcfパン摂取量15_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量15_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量15_S7.TabIndex = 120
        Me.gcfパン摂取量15_S7.Text = "1234567.89"
        Me.gcfパン摂取量15_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量15_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量16_S7
        '
        Me.gcfパン摂取量16_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量16_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量16_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量16_S7.Location = New System.Drawing.Point(152, 423)
        Me.gcfパン摂取量16_S7.Name = "gcfパン摂取量16_S7"
        Me.gcfパン摂取量16_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量16_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量16_S7.TabIndex = 119
        Me.gcfパン摂取量16_S7.Text = "1234567.89"
        Me.gcfパン摂取量16_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量16_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量17_S7
        '
        Me.gcfパン摂取量17_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量17_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量17_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量17_S7.Location = New System.Drawing.Point(152, 444)
        Me.gcfパン摂取量17_S7.Name = "gcfパン摂取量17_S7"
        Me.gcfパン摂取量17_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量17_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量17_S7.TabIndex = 118
        Me.gcfパン摂取量17_S7.Text = "1234567.89"
        Me.gcfパン摂取量17_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量17_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量18_S7
        '
        Me.gcfパン摂取量18_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量18_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量18_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量18_S7.Location = New System.Drawing.Point(152, 465)
        Me.gcfパン摂取量18_S7.Name = "gcfパン摂取量18_S7"
        Me.gcfパン摂取量18_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量18_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量18_S7.TabIndex = 117
        Me.gcfパン摂取量18_S7.Text = "1234567.89"
        Me.gcfパン摂取量18_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量18_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量19_S7
        '
        Me.gcfパン摂取量19_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量19_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量19_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量19_S7.Location = New System.Drawing.Point(152, 486)
        Me.gcfパン摂取量19_S7.Name = "gcfパン摂取量19_S7"
        Me.gcfパン摂取量19_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量19_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量19_S7.TabIndex = 116
        Me.gcfパン摂取量19_S7.Text = "1234567.89"
        Me.gcfパン摂取量19_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量19_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量20_S7
        '
        Me.gcfパン摂取量20_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量20_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量20_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量20_S7.Location = New System.Drawing.Point(152, 507)
        Me.gcfパン摂取量20_S7.Name = "gcfパン摂取量20_S7"
        Me.gcfパン摂取量20_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量20_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量20_S7.TabIndex = 115
        Me.gcfパン摂取量20_S7.Text = "1234567.89"
        Me.gcfパン摂取量20_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量20_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量21_S7
        '
        Me.gcfパン摂取量21_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量21_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量21_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量21_S7.Location = New System.Drawing.Point(152, 528)
        Me.gcfパン摂取量21_S7.Name = "gcfパン摂取量21_S7"
        Me.gcfパン摂取量21_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量21_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量21_S7.TabIndex = 114
        Me.gcfパン摂取量21_S7.Text = "1234567.89"
        Me.gcfパン摂取量21_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量21_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量22_S7
        '
        Me.gcfパン摂取量22_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量22_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量22_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量22_S7.Location = New System.Drawing.Point(152, 549)
        Me.gcfパン摂取量22_S7.Name = "gcfパン摂取量22_S7"
        Me.gcfパン摂取量22_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量22_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量22_S7.TabIndex = 113
        Me.gcfパン摂取量22_S7.Text = "1234567.89"
        Me.gcfパン摂取量22_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量22_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcfパン摂取量25_S7
        '
        Me.gcfパン摂取量25_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量25_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量25_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量25_S7.Location = New System.Drawing.Point(152, 570)
        Me.gcfパン摂取量25_S7.Name = "gcfパン摂取量25_S7"
        Me.gcfパン摂取量25_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量25_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量25_S7.TabIndex = 112
        Me.gcfパン摂取量25_S7.Text = "1234567.89"
        Me.gcfパン摂取量25_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.gcfパン摂取量25_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類24_S7
        '
        Me.gcf分類24_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類24_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類24_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類24_S7.Location = New System.Drawing.Point(12, 129)
        Me.gcf分類24_S7.Name = "gcf分類24_S7"
        Me.gcf分類24_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類24_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類24_S7.TabIndex = 110
        Me.gcf分類24_S7.Text = "麺(主食)"
        Me.gcf分類24_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類24_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類5_S7
        '
        Me.gcf分類5_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類5_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類5_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類5_S7.Location = New System.Drawing.Point(12, 150)
        Me.gcf分類5_S7.Name = "gcf分類5_S7"
        Me.gcf分類5_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類5_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類5_S7.TabIndex = 109
        Me.gcf分類5_S7.Text = "いも・でん粉類"
        Me.gcf分類5_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類5_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類6_S7
        '
        Me.gcf分類6_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類6_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類6_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類6_S7.Location = New System.Drawing.Point(12, 171)
        Me.gcf分類6_S7.Name = "gcf分類6_S7"
        Me.gcf分類6_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類6_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類6_S7.TabIndex = 108
        Me.gcf分類6_S7.Text = "砂　糖　類"
        Me.gcf分類6_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類6_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類7_S7
        '
        Me.gcf分類7_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類7_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類7_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類7_S7.Location = New System.Drawing.Point(12, 192)
        Me.gcf分類7_S7.Name = "gcf分類7_S7"
        Me.gcf分類7_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類7_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類7_S7.TabIndex = 107
        Me.gcf分類7_S7.Text = "油　脂　類"
        Me.gcf分類7_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類7_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類8_S7
        '
        Me.gcf分類8_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類8_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類8_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類8_S7.Location = New System.Drawing.Point(12, 213)
        Me.gcf分類8_S7.Name = "gcf分類8_S7"
        Me.gcf分類8_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類8_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類8_S7.TabIndex = 106
        Me.gcf分類8_S7.Text = "種　実　類"
        Me.gcf分類8_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類8_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類9_S7
        '
        Me.gcf分類9_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類9_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類9_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類9_S7.Location = New System.Drawing.Point(12, 234)
        Me.gcf分類9_S7.Name = "gcf分類9_S7"
        Me.gcf分類9_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類9_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類9_S7.TabIndex = 105
        Me.gcf分類9_S7.Text = "豆類"
        Me.gcf分類9_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類9_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類25_S7
        '
        Me.gcf分類25_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類25_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類25_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類25_S7.Location = New System.Drawing.Point(12, 255)
        Me.gcf分類25_S7.Name = "gcf分類25_S7"
        Me.gcf分類25_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類25_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類25_S7.TabIndex = 104
        Me.gcf分類25_S7.Text = "豆製品類"
        Me.gcf分類25_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類25_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類10_S7
        '
        Me.gcf分類10_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類10_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類10_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類10_S7.Location = New System.Drawing.Point(12, 276)
        Me.gcf分類10_S7.Name = "gcf分類10_S7"
        Me.gcf分類10_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類10_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類10_S7.TabIndex = 103
        Me.gcf分類10_S7.Text = "魚　介　類 "
        Me.gcf分類10_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類10_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類11_S7
        '
        Me.gcf分類11_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類11_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類11_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類11_S7.Location = New System.Drawing.Point(12, 297)
        Me.gcf分類11_S7.Name = "gcf分類11_S7"
        Me.gcf分類11_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類11_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類11_S7.TabIndex = 102
        Me.gcf分類11_S7.Text = "小魚類"
        Me.gcf分類11_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類11_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類12_S7
        '
        Me.gcf分類12_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類12_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類12_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類12_S7.Location = New System.Drawing.Point(12, 318)
        Me.gcf分類12_S7.Name = "gcf分類12_S7"
        Me.gcf分類12_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類12_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類12_S7.TabIndex = 101
        Me.gcf分類12_S7.Text = "獣鳥肉類"
        Me.gcf分類12_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類12_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類13_S7
        '
        Me.gcf分類13_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類13_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類13_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類13_S7.Location = New System.Drawing.Point(12, 339)
        Me.gcf分類13_S7.Name = "gcf分類13_S7"
        Me.gcf分類13_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類13_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類13_S7.TabIndex = 100
        Me.gcf分類13_S7.Text = "卵　類"
        Me.gcf分類13_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類13_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類14_S7
        '
        Me.gcf分類14_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類14_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類14_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類14_S7.Location = New System.Drawing.Point(12, 360)
        Me.gcf分類14_S7.Name = "gcf分類14_S7"
        Me.gcf分類14_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類14_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類14_S7.TabIndex = 99
        Me.gcf分類14_S7.Text = "乳製品類"
        Me.gcf分類14_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類14_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類15_S7
        '
        Me.gcf分類15_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類15_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類15_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類15_S7.Location = New System.Drawing.Point(12, 381)
        Me.gcf分類15_S7.Name = "gcf分類15_S7"
        Me.gcf分類15_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類15_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類15_S7.TabIndex = 98
        Me.gcf分類15_S7.Text = "緑黄色野菜類"
        Me.gcf分類15_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類15_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類16_S7
        '
        Me.gcf分類16_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類16_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類16_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類16_S7.Location = New System.Drawing.Point(12, 402)
        Me.gcf分類16_S7.Name = "gcf分類16_S7"
        Me.gcf分類16_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類16_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類16_S7.TabIndex = 97
        Me.gcf分類16_S7.Text = "その他の野菜類"
        Me.gcf分類16_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf分類16_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf分類17_S7
        '
        Me.gcf分類17_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類17_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class

Partial Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'gcf米基準値4
        '
        Me.gcf米基準値4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値4.Location = New System.Drawing.Point(632, 150)
        Me.gcf米基準値4.Name = "gcf米基準値4"
        Me.gcf米基準値4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値4.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値4.TabIndex = 213
        Me.gcf米基準値4.Text = "1234567.89"
        Me.gcf米基準値4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値5
        '
        Me.gcf米基準値5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値5.Location = New System.Drawing.Point(632, 171)
        Me.gcf米基準値5.Name = "gcf米基準値5"
        Me.gcf米基準値5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値5.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値5.TabIndex = 212
        Me.gcf米基準値5.Text = "1234567.89"
        Me.gcf米基準値5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値6
        '
        Me.gcf米基準値6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値6.Location = New System.Drawing.Point(632, 192)
        Me.gcf米基準値6.Name = "gcf米基準値6"
        Me.gcf米基準値6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値6.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値6.TabIndex = 211
        Me.gcf米基準値6.Text = "1234567.89"
        Me.gcf米基準値6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値7
        '
        Me.gcf米基準値7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値7.Location = New System.Drawing.Point(632, 213)
        Me.gcf米基準値7.Name = "gcf米基準値7"
        Me.gcf米基準値7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値7.TabIndex = 210
        Me.gcf米基準値7.Text = "1234567.89"
        Me.gcf米基準値7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値8
        '
        Me.gcf米基準値8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値8.Location = New System.Drawing.Point(632, 234)
        Me.gcf米基準値8.Name = "gcf米基準値8"
        Me.gcf米基準値8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値8.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値8.TabIndex = 209
        Me.gcf米基準値8.Text = "1234567.89"
        Me.gcf米基準値8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値25
        '
        Me.gcf米基準値25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値25.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値25.Location = New System.Drawing.Point(632, 570)
        Me.gcf米基準値25.Name = "gcf米基準値25"
        Me.gcf米基準値25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値25.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値25.TabIndex = 208
        Me.gcf米基準値25.Text = "1234567.89"
        Me.gcf米基準値25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値22
        '
        Me.gcf米基準値22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値22.Location = New System.Drawing.Point(632, 549)
        Me.gcf米基準値22.Name = "gcf米基準値22"
        Me.gcf米基準値22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値22.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値22.TabIndex = 207
        Me.gcf米基準値22.Text = "1234567.89"
        Me.gcf米基準値22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値21
        '
        Me.gcf米基準値21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値21.Location = New System.Drawing.Point(632, 528)
        Me.gcf米基準値21.Name = "gcf米基準値21"
        Me.gcf米基準値21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値21.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値21.TabIndex = 206
        Me.gcf米基準値21.Text = "1234567.89"
        Me.gcf米基準値21.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値21.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値20
        '
        Me.gcf米基準値20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値20.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値20.Location = New System.Drawing.Point(632, 507)
        Me.gcf米基準値20.Name = "gcf米基準値20"
        Me.gcf米基準値20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値20.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値20.TabIndex = 205
        Me.gcf米基準値20.Text = "1234567.89"
        Me.gcf米基準値20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値19
        '
        Me.gcf米基準値19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値19.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値19.Location = New System.Drawing.Point(632, 486)
        Me.gcf米基準値19.Name = "gcf米基準値19"
        Me.gcf米基準値19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値19.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値19.TabIndex = 204
        Me.gcf米基準値19.Text = "1234567.89"
        Me.gcf米基準値19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値18
        '
        Me.gcf米基準値18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値18.Location = New System.Drawing.Point(632, 465)
        Me.gcf米基準値18.Name = "gcf米基準値18"
        Me.gcf米基準値18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値18.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値18.TabIndex = 203
        Me.gcf米基準値18.Text = "1234567.89"
        Me.gcf米基準値18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値17
        '
        Me.gcf米基準値17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値17.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値17.Location = New System.Drawing.Point(632, 444)
        Me.gcf米基準値17.Name = "gcf米基準値17"
        Me.gcf米基準値17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値17.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値17.TabIndex = 202
        Me.gcf米基準値17.Text = "1234567.89"
        Me.gcf米基準値17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値16
        '
        Me.gcf米基準値16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値16.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値16.Location = New System.Drawing.Point(632, 423)
        Me.gcf米基準値16.Name = "gcf米基準値16"
        Me.gcf米基準値16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値16.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値16.TabIndex = 201
        Me.gcf米基準値16.Text = "1234567.89"
        Me.gcf米基準値16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値15
        '
        Me.gcf米基準値15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値15.Location = New System.Drawing.Point(632, 402)
        Me.gcf米基準値15.Name = "gcf米基準値15"
        Me.gcf米基準値15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値15.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値15.TabIndex = 200
        Me.gcf米基準値15.Text = "1234567.89"
        Me.gcf米基準値15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値14
        '
        Me.gcf米基準値14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値14.Location = New System.Drawing.Point(632, 381)
        Me.gcf米基準値14.Name = "gcf米基準値14"
        Me.gcf米基準値14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値14.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値14.TabIndex = 199
        Me.gcf米基準値14.Text = "1234567.89"
        Me.gcf米基準値14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値13
        '
        Me.gcf米基準値13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値13.Location = New System.Drawing.Point(632, 360)
        Me.gcf米基準値13.Name = "gcf米基準値13"
        Me.gcf米基準値13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値13.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値13.TabIndex = 198
        Me.gcf米基準値13.Text = "1234567.89"
        Me.gcf米基準値13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値12
        '
        Me.gcf米基準値12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値12.Location = New System.Drawing.Point(632, 339)
        Me.gcf米基準値12.Name = "gcf米基準値12"
        Me.gcf米基準値12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値12.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値12.TabIndex = 197
        Me.gcf米基準値12.Text = "1234567.89"
        Me.gcf米基準値12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値11
        '
        Me.gcf米基準値11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値11.Location = New System.Drawing.Point(632, 318)
        Me.gcf米基準値11.Name = "gcf米基準値11"
        Me.gcf米基準値11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値11.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値11.TabIndex = 196
        Me.gcf米基準値11.Text = "1234567.89"
        Me.gcf米基準値11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値24
        '
        Me.gcf米基準値24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値24.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値24.Location = New System.Drawing.Point(632, 255)
        Me.gcf米基準値24.Name = "gcf米基準値24"
        Me.gcf米基準値24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値24.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値24.TabIndex = 195
        Me.gcf米基準値24.Text = "1234567.89"
        Me.gcf米基準値24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値9
        '
        Me.gcf米基準値9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値9.Location = New System.Drawing.Point(632, 276)
        Me.gcf米基準値9.Name = "gcf米基準値9"
        Me.gcf米基準値9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値9.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値9.TabIndex = 194
        Me.gcf米基準値9.Text = "1234567.89"
        Me.gcf米基準値9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値10
        '
        Me.gcf米基準値10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値10.Location = New System.Drawing.Point(632, 297)
        Me.gcf米基準値10.Name = "gcf米基準値10"
        Me.gcf米基準値10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値10.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値10.TabIndex = 193
        Me.gcf米基準値10.Text = "1234567.89"
        Me.gcf米基準値10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量2_S7
        '
        Me.gcf米摂取量2_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量2_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量2_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量2_S7.Location = New System.Drawing.Point(536, 87)
        Me.gcf米摂取量2_S7.Name = "gcf米摂取量2_S7"
        Me.gcf米摂取量2_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量2_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量2_S7.TabIndex = 192
        Me.gcf米摂取量2_S7.Text = "1234567.89"
        Me.gcf米摂取量2_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量2_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量1_S7
        '
        Me.gcf米摂取量1_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量1_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量1_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量1_S7.Location = New System.Drawing.Point(536, 66)
        Me.gcf米摂取量1_S7.Name = "gcf米摂取量1_S7"
        Me.gcf米摂取量1_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量1_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量1_S7.TabIndex = 191
        Me.gcf米摂取量1_S7.Text = "1234567.89"
        Me.gcf米摂取量1_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量1_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量3_S7
        '
        Me.gcf米摂取量3_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量3_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量3_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量3_S7.Location = New System.Drawing.Point(536, 108)
        Me.gcf米摂取量3_S7.Name = "gcf米摂取量3_S7"
        Me.gcf米摂取量3_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量3_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量3_S7.TabIndex = 190
        Me.gcf米摂取量3_S7.Text = "1234567.89"
        Me.gcf米摂取量3_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量3_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量23_S7
        '
        Me.gcf米摂取量23_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量23_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量23_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量23_S7.Location = New System.Drawing.Point(536, 129)
        Me.gcf米摂取量23_S7.Name = "gcf米摂取量23_S7"
        Me.gcf米摂取量23_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量23_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量23_S7.TabIndex = 189
        Me.gcf米摂取量23_S7.Text = "1234567.89"
        Me.gcf米摂取量23_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量23_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量4_S7
        '
        Me.gcf米摂取量4_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量4_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量4_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量4_S7.Location = New System.Drawing.Point(536, 150)
        Me.gcf米摂取量4_S7.Name = "gcf米摂取量4_S7"
        Me.gcf米摂取量4_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量4_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量4_S7.TabIndex = 188
        Me.gcf米摂取量4_S7.Text = "1234567.89"
        Me.gcf米摂取量4_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量4_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量5_S7
        '
        Me.gcf米摂取量5_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量5_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量5_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量5_S7.Location = New System.Drawing.Point(536, 171)
        Me.gcf米摂取量5_S7.Name = "gcf米摂取量5_S7"
        Me.gcf米摂取量5_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量5_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量5_S7.TabIndex = 187
        Me.gcf米摂取量5_S7.Text = "1234567.89"
        Me.gcf米摂取量5_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量5_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量6_S7
        '
        Me.gcf米摂取量6_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量6_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量6_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量6_S7.Location = New System.Drawing.Point(536, 192)
        Me.gcf米摂取量6_S7.Name = "gcf米摂取量6_S7"
        Me.gcf米摂取量6_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量6_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量6_S7.TabIndex = 186
        Me.gcf米摂取量6_S7.Text = "1234567.89"
        Me.gcf米摂取量6_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量6_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量7_S7
        '
        Me.gcf米摂取量7_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量7_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量7_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量7_S7.Location = New System.Drawing.Point(536, 213)
        Me.gcf米摂取量7_S7.Name = "gcf米摂取量7_S7"
        Me.gcf米摂取量7_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量7_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量7_S7.TabIndex = 185
        Me.gcf米摂取量7_S7.Text = "1234567.89"
        Me.gcf米摂取量7_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量7_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量8_S7
        '
        Me.gcf米摂取量8_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量8_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量8_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量8_S7.Location = New System.Drawing.Point(536, 234)
        Me.gcf米摂取量8_S7.Name = "gcf米摂取量8_S7"
        Me.gcf米摂取量8_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量8_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量8_S7.TabIndex = 184
        Me.gcf米摂取量8_S7.Text = "1234567.89"
        Me.gcf米摂取量8_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量8_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量24_S7
        '
        Me.gcf米摂取量24_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量24_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量24_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量24_S7.Location = New System.Drawing.Point(536, 255)
        Me.gcf米摂取量24_S7.Name = "gcf米摂取量24_S7"
        Me.gcf米摂取量24_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量24_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量24_S7.TabIndex = 183
        Me.gcf米摂取量24_S7.Text = "1234567.89"
        Me.gcf米摂取量24_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量24_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量9_S7
        '
        Me.gcf米摂取量9_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量9_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量9_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量9_S7.Location = New System.Drawing.Point(536, 276)
        Me.gcf米摂取量9_S7.Name = "gcf米摂取量9_S7"
        Me.gcf米摂取量9_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量9_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量9_S7.TabIndex = 182
        Me.gcf米摂取量9_S7.Text = "1234567.89"
        Me.gcf米摂取量9_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量9_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量10_S7
        '
        Me.gcf米摂取量10_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量10_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量10_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量10_S7.Location = New System.Drawing.Point(536, 297)
        Me.gcf米摂取量10_S7.Name = "gcf米摂取量10_S7"
        Me.gcf米摂取量10_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量10_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量10_S7.TabIndex = 181
        Me.gcf米摂取量10_S7.Text = "1234567.89"
        Me.gcf米摂取量10_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量10_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量11_S7
        '
        Me.gcf米摂取量11_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量11_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量11_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量11_S7.Location = New System.Drawing.Point(536, 318)
        Me.gcf米摂取量11_S7.Name = "gcf米摂取量11_S7"
        Me.gcf米摂取量11_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量11_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量11_S7.TabIndex = 180
        Me.gcf米摂取量11_S7.Text = "1234567.89"
        Me.gcf米摂取量11_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量11_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量12_S7
        '
        Me.gcf米摂取量12_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量12_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量12_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量12_S7.Location = New System.Drawing.Point(536, 339)
        Me.gcf米摂取量12_S7.Name = "gcf米摂取量12_S7"
        Me.gcf米摂取量12_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量12_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量12_S7.TabIndex = 179
        Me.gcf米摂取量12_S7.Text = "1234567.89"
        Me.gcf米摂取量12_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量12_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量13_S7
        '
        Me.gcf米摂取量13_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量13_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量13_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量13_S7.Location = New System.Drawing.Point(536, 360)
        Me.gcf米摂取量13_S7.Name = "gcf米摂取量13_S7"
        Me.gcf米摂取量13_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量13_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量13_S7.TabIndex = 178
        Me.gcf米摂取量13_S7.Text = "1234567.89"
        Me.gcf米摂取量13_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量13_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量14_S7
        '
        Me.gcf米摂取量14_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量14_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量14_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量14_S7.Location = New System.Drawing.Point(536, 381)
        Me.gcf米摂取量14_S7.Name = "gcf米摂取量14_S7"
        Me.gcf米摂取量14_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量14_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量14_S7.TabIndex = 177
        Me.gcf米摂取量14_S7.Text = "1234567.89"
        Me.gcf米摂取量14_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量14_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量15_S7
        '
        Me.gcf米摂取量15_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量15_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量15_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量15_S7.Location = New System.Drawing.Point(536, 402)
        Me.gcf米摂取量15_S7.Name = "gcf米摂取量15_S7"
        Me.gcf米摂取量15_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量15_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量15_S7.TabIndex = 176
        Me.gcf米摂取量15_S7.Text = "1234567.89"
        Me.gcf米摂取量15_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量15_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量16_S7
        '
        Me.gcf米摂取量16_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量16_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量16_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量16_S7.Location = New System.Drawing.Point(536, 423)
        Me.gcf米摂取量16_S7.Name = "gcf米摂取量16_S7"
        Me.gcf米摂取量16_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量16_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量16_S7.TabIndex = 175
        Me.gcf米摂取量16_S7.Text = "1234567.89"
        Me.gcf米摂取量16_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量16_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量17_S7
        '
        Me.gcf米摂取量17_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量17_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量17_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量17_S7.Location = New System.Drawing.Point(536, 444)
        Me.gcf米摂取量17_S7.Name = "gcf米摂取量17_S7"
        Me.gcf米摂取量17_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量17_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量17_S7.TabIndex = 174
        Me.gcf米摂取量17_S7.Text = "1234567.89"
        Me.gcf米摂取量17_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量17_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量18_S7
        '
        Me.gcf米摂取量18_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量18_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量18_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量18_S7.Location = New System.Drawing.Point(536, 465)
        Me.gcf米摂取量18_S7.Name = "gcf米摂取量18_S7"
        Me.gcf米摂取量18_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量18_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量18_S7.TabIndex = 173
        Me.gcf米摂取量18_S7.Text = "1234567.89"
        Me.gcf米摂取量18_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量18_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量19_S7
        '
        Me.gcf米摂取量19_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量19_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量19_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量19_S7.Location = New System.Drawing.Point(536, 486)
        Me.gcf米摂取量19_S7.Name = "gcf米摂取量19_S7"
        Me.gcf米摂取量19_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量19_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量19_S7.TabIndex = 172
        Me.gcf米摂取量19_S7.Text = "1234567.89"
        Me.gcf米摂取量19_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量19_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量20_S7
        '
        Me.gcf米摂取量20_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量20_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量20_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量20_S7.Location = New System.Drawing.Point(536, 507)
        Me.gcf米摂取量20_S7.Name = "gcf米摂取量20_S7"
        Me.gcf米摂取量20_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量20_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量20_S7.TabIndex = 171
        Me.gcf米摂取量20_S7.Text = "1234567.89"
        Me.gcf米摂取量20_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量20_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量21_S7
        '
        Me.gcf米摂取量21_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量21_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量21_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量21_S7.Location = New System.Drawing.Point(536, 528)
        Me.gcf米摂取量21_S7.Name = "gcf米摂取量21_S7"
        Me.gcf米摂取量21_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量21_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量21_S7.TabIndex = 170
        Me.gcf米摂取量21_S7.Text = "1234567.89"
        Me.gcf米摂取量21_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量21_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量22_S7
        '
        Me.gcf米摂取量22_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量22_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量22_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量22_S7.Location = New System.Drawing.Point(536, 549)
        Me.gcf米摂取量22_S7.Name = "gcf米摂取量22_S7"
        Me.gcf米摂取量22_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量22_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量22_S7.TabIndex = 169
        Me.gcf米摂取量22_S7.Text = "1234567.89"
        Me.gcf米摂取量22_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量22_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量25_S7
        '
        Me.gcf米摂取量25_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量25_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量25_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量25_S7.Location = New System.Drawing.Point(536, 570)
        Me.gcf米摂取量25_S7.Name = "gcf米摂取量25_S7"
        Me.gcf米摂取量25_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量25_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量25_S7.TabIndex = 168
        Me.gcf米摂取量25_S7.Text = "1234567.89"
        Me.gcf米摂取量25_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量25_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米基準値0
        '
        Me.gcf米基準値0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米基準値0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米基準値0.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米基準値0.Location = New System.Drawing.Point(632, 45)
        Me.gcf米基準値0.Name = "gcf米基準値0"
        Me.gcf米基準値0.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米基準値0.Size = New System.Drawing.Size(97, 22)
        Me.gcf米基準値0.TabIndex = 167
        Me.gcf米基準値0.Text = "1234567.89"
        Me.gcf米基準値0.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米基準値0.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量0_S7
        '
        Me.gcf米摂取量0_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量0_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量0_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量0_S7.Location = New System.Drawing.Point(536, 45)
        Me.gcf米摂取量0_S7.Name = "gcf米摂取量0_S7"
        Me.gcf米摂取量0_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量0_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcf米摂取量0_S7.TabIndex = 164
        Me.gcf米摂取量0_S7.Text = "1234567.89"
        Me.gcf米摂取量0_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米摂取量0_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcf米摂取量_S7
        '
        Me.gcf米摂取量_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米摂取量_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米摂取量_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米摂取量_S7.Location = New System.Drawing.Point(536, 23)
        Me.gcf米摂取量_S7.Name = "gcf米摂取量_S7"
        Me.gcf米摂取量_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米摂取量_S7.Size = New System.Drawing.Size(97, 23)
        Me.gcf米摂取量_S7.TabIndex = 163
        Me.gcf米摂取量_S7.Text = "摂取量"
        Me.gcf米摂取量_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcf米摂取量_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値1
        '
        Me.gcfパン基準値1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値1.Location = New System.Drawing.Point(248, 66)
        Me.gcfパン基準値1.Name = "gcfパン基準値1"
        Me.gcfパン基準値1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値1.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値1.TabIndex = 162
        Me.gcfパン基準値1.Text = "1234567.89"
        Me.gcfパン基準値1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値2
        '
        Me.gcfパン基準値2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値2.Location = New System.Drawing.Point(248, 87)
        Me.gcfパン基準値2.Name = "gcfパン基準値2"
        Me.gcfパン基準値2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値2.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値2.TabIndex = 161
        Me.gcfパン基準値2.Text = "1234567.89"
        Me.gcfパン基準値2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値3
        '
        Me.gcfパン基準値3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値3.Location = New System.Drawing.Point(248, 108)
        Me.gcfパン基準値3.Name = "gcfパン基準値3"
        Me.gcfパン基準値3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値3.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値3.TabIndex = 160
        Me.gcfパン基準値3.Text = "1234567.89"
        Me.gcfパン基準値3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値23
        '
        Me.gcfパン基準値23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値23.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値23.Location = New System.Drawing.Point(248, 129)
        Me.gcfパン基準値23.Name = "gcfパン基準値23"
        Me.gcfパン基準値23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値23.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値23.TabIndex = 159
        Me.gcfパン基準値23.Text = "1234567.89"
        Me.gcfパン基準値23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値4
        '
        Me.gcfパン基準値4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値4.Location = New System.Drawing.Point(248, 150)
        Me.gcfパン基準値4.Name = "gcfパン基準値4"
        Me.gcfパン基準値4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値4.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値4.TabIndex = 158
        Me.gcfパン基準値4.Text = "1234567.89"
        Me.gcfパン基準値4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値5
        '
        Me.gcfパン基準値5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値5.Location = New System.Drawing.Point(248, 171)
        Me.gcfパン基準値5.Name = "gcfパン基準値5"
        Me.gcfパン基準値5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値5.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値5.TabIndex = 157
        Me.gcfパン基準値5.Text = "1234567.89"
        Me.gcfパン基準値5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値6
        '
        Me.gcfパン基準値6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値6.Location = New System.Drawing.Point(248, 192)
        Me.gcfパン基準値6.Name = "gcfパン基準値6"
        Me.gcfパン基準値6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値6.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値6.TabIndex = 156
        Me.gcfパン基準値6.Text = "1234567.89"
        Me.gcfパン基準値6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値7
        '
        Me.gcfパン基準値7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値7.Location = New System.Drawing.Point(248, 213)
        Me.gcfパン基準値7.Name = "gcfパン基準値7"
        Me.gcfパン基準値7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値7.TabIndex = 155
        Me.gcfパン基準値7.Text = "1234567.89"
        Me.gcfパン基準値7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン基準値7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcfパン基準値8
        '
        Me.gcfパン基準値8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値8.Location = New System.Drawing.Point(248, 234)
        Me.gcfパン基準値8.Name = "gcfパン基準値8"
    End Sub

End Class

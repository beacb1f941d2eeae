Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.gcfアレルギー20.TabIndex = 89
        Me.gcfアレルギー20.UseVisualStyleBackColor = True
        Me.gcfアレルギー19.Location = New System.Drawing.Point(114, 211)
        Me.gcfアレルギー19.Name = "gcfアレルギー19"
        Me.gcfアレルギー19.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー19.TabIndex = 88
        Me.gcfアレルギー19.UseVisualStyleBackColor = True
        Me.gcfアレルギー18.Location = New System.Drawing.Point(114, 186)
        Me.gcfアレルギー18.Name = "gcfアレルギー18"
        Me.gcfアレルギー18.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー18.TabIndex = 87
        Me.gcfアレルギー18.UseVisualStyleBackColor = True
        Me.gcfアレルギー17.Location = New System.Drawing.Point(8, 411)
        Me.gcfアレルギー17.Name = "gcfアレルギー17"
        Me.gcfアレルギー17.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー17.TabIndex = 86
        Me.gcfアレルギー17.UseVisualStyleBackColor = True
        Me.gcfアレルギー16.Location = New System.Drawing.Point(8, 386)
        Me.gcfアレルギー16.Name = "gcfアレルギー16"
        Me.gcfアレルギー16.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー16.TabIndex = 85
        Me.gcfアレルギー16.UseVisualStyleBackColor = True
        Me.gcfアレルギー15.Location = New System.Drawing.Point(8, 361)
        Me.gcfアレルギー15.Name = "gcfアレルギー15"
        Me.gcfアレルギー15.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー15.TabIndex = 84
        Me.gcfアレルギー15.UseVisualStyleBackColor = True
        Me.gcfアレルギー14.Location = New System.Drawing.Point(8, 336)
        Me.gcfアレルギー14.Name = "gcfアレルギー14"
        Me.gcfアレルギー14.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー14.TabIndex = 83
        Me.gcfアレルギー14.UseVisualStyleBackColor = True
        Me.gcfアレルギー13.Location = New System.Drawing.Point(8, 311)
        Me.gcfアレルギー13.Name = "gcfアレルギー13"
        Me.gcfアレルギー13.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー13.TabIndex = 82
        Me.gcfアレルギー13.UseVisualStyleBackColor = True
        Me.gcfアレルギー12.Location = New System.Drawing.Point(8, 286)
        Me.gcfアレルギー12.Name = "gcfアレルギー12"
        Me.gcfアレルギー12.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー12.TabIndex = 81
        Me.gcfアレルギー12.UseVisualStyleBackColor = True
        Me.gcfアレルギー11.Location = New System.Drawing.Point(8, 261)
        Me.gcfアレルギー11.Name = "gcfアレルギー11"
        Me.gcfアレルギー11.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー11.TabIndex = 80
        Me.gcfアレルギー11.UseVisualStyleBackColor = True
        Me.gcfアレルギー10.Location = New System.Drawing.Point(8, 236)
        Me.gcfアレルギー10.Name = "gcfアレルギー10"
        Me.gcfアレルギー10.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー10.TabIndex = 79
        Me.gcfアレルギー10.UseVisualStyleBackColor = True
        Me.gcfアレルギー9.Location = New System.Drawing.Point(8, 211)
        Me.gcfアレルギー9.Name = "gcfアレルギー9"
        Me.gcfアレルギー9.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー9.TabIndex = 78
        Me.gcfアレルギー9.UseVisualStyleBackColor = True
        Me.gcfアレルギー8.Location = New System.Drawing.Point(8, 186)
        Me.gcfアレルギー8.Name = "gcfアレルギー8"
        Me.gcfアレルギー8.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー8.TabIndex = 77
        Me.gcfアレルギー8.UseVisualStyleBackColor = True
        Me.gcf準ずるもの.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcf準ずるもの.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf準ずるもの.DisabledForeColor = System.Drawing.Color.White
        Me.gcf準ずるもの.ForeColor = System.Drawing.Color.White
        Me.gcf準ずるもの.Location = New System.Drawing.Point(8, 156)
        Me.gcf準ずるもの.Name = "gcf準ずるもの"
        Me.gcf準ずるもの.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf準ずるもの.Size = New System.Drawing.Size(205, 24)
        Me.gcf準ずるもの.TabIndex = 22
        Me.gcf準ずるもの.Text = "特定原材料に準ずるもの"
        Me.gcf準ずるもの.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf準ずるもの.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gcfアレルギー7.Location = New System.Drawing.Point(114, 104)
        Me.gcfアレルギー7.Name = "gcfアレルギー7"
        Me.gcfアレルギー7.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー7.TabIndex = 76
        Me.gcfアレルギー7.UseVisualStyleBackColor = True
        Me.gcfアレルギー6.Location = New System.Drawing.Point(114, 79)
        Me.gcfアレルギー6.Name = "gcfアレルギー6"
        Me.gcfアレルギー6.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー6.TabIndex = 75
        Me.gcfアレルギー6.UseVisualStyleBackColor = True
        Me.gcfアレルギー5.Location = New System.Drawing.Point(114, 54)
        Me.gcfアレルギー5.Name = "gcfアレルギー5"
        Me.gcfアレルギー5.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー5.TabIndex = 74
        Me.gcfアレルギー5.UseVisualStyleBackColor = True
        Me.gcfアレルギー4.Location = New System.Drawing.Point(8, 129)
        Me.gcfアレルギー4.Name = "gcfアレルギー4"
        Me.gcfアレルギー4.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー4.TabIndex = 73
        Me.gcfアレルギー4.UseVisualStyleBackColor = True
        Me.gcfアレルギー3.Location = New System.Drawing.Point(8, 104)
        Me.gcfアレルギー3.Name = "gcfアレルギー3"
        Me.gcfアレルギー3.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー3.TabIndex = 72
        Me.gcfアレルギー3.UseVisualStyleBackColor = True
        Me.gcfアレルギー2.Location = New System.Drawing.Point(8, 79)
        Me.gcfアレルギー2.Name = "gcfアレルギー2"
        Me.gcfアレルギー2.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー2.TabIndex = 71
        Me.gcfアレルギー2.UseVisualStyleBackColor = True
        Me.gcfアレルギー1.Location = New System.Drawing.Point(8, 54)
        Me.gcfアレルギー1.Name = "gcfアレルギー1"
        Me.gcfアレルギー1.Size = New System.Drawing.Size(100, 19)
        Me.gcfアレルギー1.TabIndex = 70
        Me.gcfアレルギー1.UseVisualStyleBackColor = True
        Me.gcf特定原材料.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcf特定原材料.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf特定原材料.DisabledForeColor = System.Drawing.Color.White
        Me.gcf特定原材料.ForeColor = System.Drawing.Color.White
        Me.gcf特定原材料.Location = New System.Drawing.Point(8, 24)
        Me.gcf特定原材料.Name = "gcf特定原材料"
        Me.gcf特定原材料.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf特定原材料.Size = New System.Drawing.Size(205, 24)
        Me.gcf特定原材料.TabIndex = 14
        Me.gcf特定原材料.Text = "特 定 原 材 料"
        Me.gcf特定原材料.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf特定原材料.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名1)
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位g2)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分2)
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位ug)
        Me.gbf栄養成分.Controls.Add(Me.gccB繊維)
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位mg2)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名2)
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位mg1)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名15)
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位g1)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名27)
        Me.gbf栄養成分.Controls.Add(Me.gcf成分単位Kcal)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名16)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名26)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名19)
        Me.gbf栄養成分.Controls.Add(Me.gccBたんぱく)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名20)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分1)
        Me.gbf栄養成分.Controls.Add(Me.gccBビタミン類)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分20)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名6)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分7)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名23)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分14)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名7)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分16)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名8)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分13)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名24)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分15)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名11)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分12)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名12)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分11)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名13)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分10)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名14)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分21)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名9)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分8)
        Me.gbf栄養成分.Controls.Add(Me.gccB無機質)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分22)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名3)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分19)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名4)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分18)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名5)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分17)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名25)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分6)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名22)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分9)
        Me.gbf栄養成分.Controls.Add(Me.gccB成分名18)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分5)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分4)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分23)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分3)
        Me.gbf栄養成分.Controls.Add(Me.gcnB成分24)
        Me.gbf栄養成分.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbf栄養成分.Location = New System.Drawing.Point(0, 1)
        Me.gbf栄養成分.Name = "gbf栄養成分"
        Me.gbf栄養成分.Size = New System.Drawing.Size(256, 551)
        Me.gbf栄養成分.TabIndex = 21
        Me.gbf栄養成分.TabStop = False
        Me.gbf栄養成分.Text = "栄養成分"
        Me.gcf成分単位.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf成分単位.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf成分単位.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf成分単位.Location = New System.Drawing.Point(220, 502)
        Me.gcf成分単位.Name = "gcf成分単位"
        Me.gcf成分単位.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf成分単位.Size = New System.Drawing.Size(36, 45)
        Me.gcf成分単位.TabIndex = 88
        Me.gcf成分単位.Text = " "
        Me.gcf成分単位.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf成分単位.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名1.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名1.Location = New System.Drawing.Point(6, 18)
        Me.gccB成分名1.Name = "gccB成分名1"
        Me.gccB成分名1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名1.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名1.TabIndex = 82
        Me.gccB成分名1.Text = "エネルギー"
        Me.gccB成分名1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB繊維.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB繊維.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB繊維.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB繊維.Location = New System.Drawing.Point(6, 458)
        Me.gccB繊維.Name = "gccB繊維"
        Me.gccB繊維.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB繊維.Size = New System.Drawing.Size(44, 45)
        Me.gccB繊維.TabIndex = 133
        Me.gccB繊維.Text = "食物" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "繊維"
        Me.gccB繊維.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gccB繊維.TextVAlign = GrapeCity.Win.Common.TextVAlign.Near
        Me.gccB繊維.WrapMode = GrapeCity.Win.Common.TextWrapMode.WordWrap
        Me.gccB成分名2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名2.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名2.Location = New System.Drawing.Point(6, 40)
        Me.gccB成分名2.Name = "gccB成分名2"
        Me.gccB成分名2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名2.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名2.TabIndex = 83
        Me.gccB成分名2.Text = "水　　分"
        Me.gccB成分名2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名15.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名15.Location = New System.Drawing.Point(35, 392)
        Me.gccB成分名15.Name = "gccB成分名15"
        Me.gccB成分名15.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名15.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名15.TabIndex = 132
        Me.gccB成分名15.Text = "Ｂ２"
        Me.gccB成分名15.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名15.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名27.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名27.Location = New System.Drawing.Point(49, 84)
        Me.gccB成分名27.Name = "gccB成分名27"
        Me.gccB成分名27.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名27.Size = New System.Drawing.Size(74, 23)
        Me.gccB成分名27.TabIndex = 84
        Me.gccB成分名27.Text = "植物性"
        Me.gccB成分名27.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名27.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名16.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名16.Location = New System.Drawing.Point(35, 414)
        Me.gccB成分名16.Name = "gccB成分名16"
        Me.gccB成分名16.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名16.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名16.TabIndex = 131
        Me.gccB成分名16.Text = "Ｃ"
        Me.gccB成分名16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名26.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名26.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名26.Location = New System.Drawing.Point(49, 62)
        Me.gccB成分名26.Name = "gccB成分名26"
        Me.gccB成分名26.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名26.Size = New System.Drawing.Size(74, 23)
        Me.gccB成分名26.TabIndex = 85
        Me.gccB成分名26.Text = "動物性"
        Me.gccB成分名26.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名26.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名19.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名19.Location = New System.Drawing.Point(49, 458)
        Me.gccB成分名19.Name = "gccB成分名19"
        Me.gccB成分名19.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名19.Size = New System.Drawing.Size(74, 23)
        Me.gccB成分名19.TabIndex = 130
        Me.gccB成分名19.Text = "水溶性"
        Me.gccB成分名19.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名19.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccBたんぱく.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccBたんぱく.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBたんぱく.DisabledForeColor = System.Drawing.Color.Black
        Me.gccBたんぱく.Location = New System.Drawing.Point(6, 62)
        Me.gccBたんぱく.Name = "gccBたんぱく"
        Me.gccBたんぱく.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBたんぱく.Size = New System.Drawing.Size(44, 45)
        Me.gccBたんぱく.TabIndex = 86
        Me.gccBたんぱく.Text = "たん" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ぱく" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.gccBたんぱく.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gccBたんぱく.TextVAlign = GrapeCity.Win.Common.TextVAlign.Near
        Me.gccBたんぱく.WrapMode = GrapeCity.Win.Common.TextWrapMode.WordWrap
        Me.gccB成分名20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名20.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名20.Location = New System.Drawing.Point(49, 480)
        Me.gccB成分名20.Name = "gccB成分名20"
        Me.gccB成分名20.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名20.Size = New System.Drawing.Size(74, 23)
        Me.gccB成分名20.TabIndex = 129
        Me.gccB成分名20.Text = "不溶性"
        Me.gccB成分名20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccBビタミン類.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccBビタミン類.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccBビタミン類.DisabledForeColor = System.Drawing.Color.Black
        Me.gccBビタミン類.Location = New System.Drawing.Point(6, 304)
        Me.gccBビタミン類.Name = "gccBビタミン類"
        Me.gccBビタミン類.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccBビタミン類.Size = New System.Drawing.Size(30, 133)
        Me.gccBビタミン類.TabIndex = 128
        Me.gccBビタミン類.Text = "ビ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "タ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ミ" & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ン"
        Me.gccBビタミン類.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gccBビタミン類.TextVAlign = GrapeCity.Win.Common.TextVAlign.Near
        Me.gccBビタミン類.WrapMode = GrapeCity.Win.Common.TextWrapMode.WordWrap
        Me.gccB成分名6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名6.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名6.Location = New System.Drawing.Point(35, 194)
        Me.gccB成分名6.Name = "gccB成分名6"
        Me.gccB成分名6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名6.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名6.TabIndex = 127
        Me.gccB成分名6.Text = "カルシウム"
        Me.gccB成分名6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名23.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名23.Location = New System.Drawing.Point(35, 216)
        Me.gccB成分名23.Name = "gccB成分名23"
        Me.gccB成分名23.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名23.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名23.TabIndex = 126
        Me.gccB成分名23.Text = "ﾏｸﾞﾈｼｳﾑ"
        Me.gccB成分名23.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名23.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名7.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名7.Location = New System.Drawing.Point(35, 238)
        Me.gccB成分名7.Name = "gccB成分名7"
        Me.gccB成分名7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名7.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名7.TabIndex = 125
        Me.gccB成分名7.Text = "リ　ン"
        Me.gccB成分名7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名8.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名8.Location = New System.Drawing.Point(35, 260)
        Me.gccB成分名8.Name = "gccB成分名8"
        Me.gccB成分名8.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名8.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名8.TabIndex = 124
        Me.gccB成分名8.Text = "鉄"
        Me.gccB成分名8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名24.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名24.Location = New System.Drawing.Point(35, 282)
        Me.gccB成分名24.Name = "gccB成分名24"
        Me.gccB成分名24.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名24.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名24.TabIndex = 123
        Me.gccB成分名24.Text = "亜鉛"
        Me.gccB成分名24.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名24.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名11.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名11.Location = New System.Drawing.Point(35, 304)
        Me.gccB成分名11.Name = "gccB成分名11"
        Me.gccB成分名11.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名11.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名11.TabIndex = 122
        Me.gccB成分名11.Text = "レチノール"
        Me.gccB成分名11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名12.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名12.Location = New System.Drawing.Point(35, 326)
        Me.gccB成分名12.Name = "gccB成分名12"
        Me.gccB成分名12.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名12.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名12.TabIndex = 121
        Me.gccB成分名12.Text = "βｶﾛﾃﾝ当量"
        Me.gccB成分名12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名13.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名13.Location = New System.Drawing.Point(35, 348)
        Me.gccB成分名13.Name = "gccB成分名13"
        Me.gccB成分名13.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名13.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名13.TabIndex = 120
        Me.gccB成分名13.Text = "ﾚﾁﾉｰﾙ当量"
        Me.gccB成分名13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名14.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名14.Location = New System.Drawing.Point(35, 370)
        Me.gccB成分名14.Name = "gccB成分名14"
        Me.gccB成分名14.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名14.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名14.TabIndex = 119
        Me.gccB成分名14.Text = "Ｂ１"
        Me.gccB成分名14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名9.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名9.Location = New System.Drawing.Point(35, 172)
        Me.gccB成分名9.Name = "gccB成分名9"
        Me.gccB成分名9.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名9.Size = New System.Drawing.Size(88, 23)
        Me.gccB成分名9.TabIndex = 118
        Me.gccB成分名9.Text = "ナトリウム"
        Me.gccB成分名9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB無機質.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB無機質.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB無機質.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB無機質.Location = New System.Drawing.Point(6, 172)
        Me.gccB無機質.Name = "gccB無機質"
        Me.gccB無機質.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB無機質.Size = New System.Drawing.Size(30, 133)
        Me.gccB無機質.TabIndex = 117
        Me.gccB無機質.Text = "　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "無" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "質"
        Me.gccB無機質.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gccB無機質.TextVAlign = GrapeCity.Win.Common.TextVAlign.Near
        Me.gccB無機質.WrapMode = GrapeCity.Win.Common.TextWrapMode.WordWrap
        Me.gccB成分名3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名3.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名3.Location = New System.Drawing.Point(6, 106)
        Me.gccB成分名3.Name = "gccB成分名3"
        Me.gccB成分名3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名3.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名3.TabIndex = 116
        Me.gccB成分名3.Text = "総　脂　質"
        Me.gccB成分名3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名4.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名4.Location = New System.Drawing.Point(6, 128)
        Me.gccB成分名4.Name = "gccB成分名4"
        Me.gccB成分名4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名4.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名4.TabIndex = 115
        Me.gccB成分名4.Text = "炭水化物"
        Me.gccB成分名4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名5.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名5.Location = New System.Drawing.Point(6, 150)
        Me.gccB成分名5.Name = "gccB成分名5"
        Me.gccB成分名5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名5.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名5.TabIndex = 114
        Me.gccB成分名5.Text = "灰　　分"
        Me.gccB成分名5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名25.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名25.Location = New System.Drawing.Point(6, 524)
        Me.gccB成分名25.Name = "gccB成分名25"
        Me.gccB成分名25.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名25.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名25.TabIndex = 113
        Me.gccB成分名25.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名25.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名22.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名22.Location = New System.Drawing.Point(6, 502)
        Me.gccB成分名22.Name = "gccB成分名22"
        Me.gccB成分名22.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名22.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名22.TabIndex = 112
        Me.gccB成分名22.Text = "その他"
        Me.gccB成分名22.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名22.TextVAlign = GrapeCity.Win.Common.TextVAlign.Far
        Me.gccB成分名18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gccB成分名18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccB成分名18.DisabledForeColor = System.Drawing.Color.Black
        Me.gccB成分名18.Location = New System.Drawing.Point(6, 436)
        Me.gccB成分名18.Name = "gccB成分名18"
    End Sub

End Class

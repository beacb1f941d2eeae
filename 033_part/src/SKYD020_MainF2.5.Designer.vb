Partial Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.gcf分類17_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類17_S7.Location = New System.Drawing.Point(12, 423)
        Me.gcf分類17_S7.Name = "gcf分類17_S7"
        Me.gcf分類17_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類17_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類17_S7.TabIndex = 96
        Me.gcf分類17_S7.Text = "果　実　類"
        Me.gcf分類17_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類17_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類18_S7
        '
        Me.gcf分類18_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類18_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類18_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類18_S7.Location = New System.Drawing.Point(12, 444)
        Me.gcf分類18_S7.Name = "gcf分類18_S7"
        Me.gcf分類18_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類18_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類18_S7.TabIndex = 95
        Me.gcf分類18_S7.Text = "藻　類"
        Me.gcf分類18_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類18_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類19_S7
        '
        Me.gcf分類19_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類19_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類19_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類19_S7.Location = New System.Drawing.Point(12, 465)
        Me.gcf分類19_S7.Name = "gcf分類19_S7"
        Me.gcf分類19_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類19_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類19_S7.TabIndex = 94
        Me.gcf分類19_S7.Text = "そ　の　他"
        Me.gcf分類19_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類19_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類20_S7
        '
        Me.gcf分類20_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類20_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類20_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類20_S7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf分類20_S7.Location = New System.Drawing.Point(12, 486)
        Me.gcf分類20_S7.Name = "gcf分類20_S7"
        Me.gcf分類20_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類20_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類20_S7.TabIndex = 93
        Me.gcf分類20_S7.Text = "その他(米・大麦製品)"
        Me.gcf分類20_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類20_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類21_S7
        '
        Me.gcf分類21_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類21_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類21_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類21_S7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf分類21_S7.Location = New System.Drawing.Point(12, 507)
        Me.gcf分類21_S7.Name = "gcf分類21_S7"
        Me.gcf分類21_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類21_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類21_S7.TabIndex = 92
        Me.gcf分類21_S7.Text = "その他(きのこ類)"
        Me.gcf分類21_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類21_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類22_S7
        '
        Me.gcf分類22_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類22_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類22_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類22_S7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcf分類22_S7.Location = New System.Drawing.Point(12, 528)
        Me.gcf分類22_S7.Name = "gcf分類22_S7"
        Me.gcf分類22_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類22_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類22_S7.TabIndex = 91
        Me.gcf分類22_S7.Text = "その他(調味・香辛料類)"
        Me.gcf分類22_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類22_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類23_S7
        '
        Me.gcf分類23_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類23_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類23_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類23_S7.Location = New System.Drawing.Point(12, 549)
        Me.gcf分類23_S7.Name = "gcf分類23_S7"
        Me.gcf分類23_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類23_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類23_S7.TabIndex = 90
        Me.gcf分類23_S7.Text = "その他(水分)"
        Me.gcf分類23_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類23_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類26_S7
        '
        Me.gcf分類26_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類26_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類26_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類26_S7.Location = New System.Drawing.Point(12, 570)
        Me.gcf分類26_S7.Name = "gcf分類26_S7"
        Me.gcf分類26_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類26_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類26_S7.TabIndex = 89
        Me.gcf分類26_S7.Text = "集計対象外"
        Me.gcf分類26_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類26_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類4_S7
        '
        Me.gcf分類4_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類4_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類4_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類4_S7.Location = New System.Drawing.Point(12, 108)
        Me.gcf分類4_S7.Name = "gcf分類4_S7"
        Me.gcf分類4_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類4_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類4_S7.TabIndex = 87
        Me.gcf分類4_S7.Text = "小麦粉・小麦製品"
        Me.gcf分類4_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類4_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類2_S7
        '
        Me.gcf分類2_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類2_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類2_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類2_S7.Location = New System.Drawing.Point(12, 66)
        Me.gcf分類2_S7.Name = "gcf分類2_S7"
        Me.gcf分類2_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類2_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類2_S7.TabIndex = 86
        Me.gcf分類2_S7.Text = "米・大麦類"
        Me.gcf分類2_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類2_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcfパン基準値0
        '
        Me.gcfパン基準値0.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン基準値0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン基準値0.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン基準値0.Location = New System.Drawing.Point(248, 45)
        Me.gcfパン基準値0.Name = "gcfパン基準値0"
        Me.gcfパン基準値0.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン基準値0.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン基準値0.TabIndex = 85
        Me.gcfパン基準値0.Text = "1234567.89"
        Me.gcfパン基準値0.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcfパン基準値0.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcfパン見出し_S7
        '
        Me.gcfパン見出し_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン見出し_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン見出し_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン見出し_S7.Location = New System.Drawing.Point(152, 1)
        Me.gcfパン見出し_S7.Name = "gcfパン見出し_S7"
        Me.gcfパン見出し_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン見出し_S7.Size = New System.Drawing.Size(385, 23)
        Me.gcfパン見出し_S7.TabIndex = 83
        Me.gcfパン見出し_S7.Text = " 【パン】"
        Me.gcfパン見出し_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfパン見出し_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf使用材料分類_S7
        '
        Me.gcf使用材料分類_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf使用材料分類_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf使用材料分類_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf使用材料分類_S7.Location = New System.Drawing.Point(12, 1)
        Me.gcf使用材料分類_S7.Name = "gcf使用材料分類_S7"
        Me.gcf使用材料分類_S7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf使用材料分類_S7.Size = New System.Drawing.Size(141, 45)
        Me.gcf使用材料分類_S7.TabIndex = 82
        Me.gcf使用材料分類_S7.Text = "　使用材料の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　分　　　類"
        Me.gcf使用材料分類_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf使用材料分類_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        Me.gcf使用材料分類_S7.WrapMode = GrapeCity.Win.Common.TextWrapMode.WrapByWord
        '
        'gcfパン摂取量0_S7
        '
        Me.gcfパン摂取量0_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量0_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量0_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量0_S7.Location = New System.Drawing.Point(152, 45)
        Me.gcfパン摂取量0_S7.Name = "gcfパン摂取量0_S7"
        Me.gcfパン摂取量0_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量0_S7.Size = New System.Drawing.Size(97, 22)
        Me.gcfパン摂取量0_S7.TabIndex = 15
        Me.gcfパン摂取量0_S7.Text = "1234567.89"
        Me.gcfパン摂取量0_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcfパン摂取量0_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcfパン摂取量_S7
        '
        Me.gcfパン摂取量_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfパン摂取量_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcfパン摂取量_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfパン摂取量_S7.Location = New System.Drawing.Point(152, 23)
        Me.gcfパン摂取量_S7.Name = "gcfパン摂取量_S7"
        Me.gcfパン摂取量_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfパン摂取量_S7.Size = New System.Drawing.Size(97, 23)
        Me.gcfパン摂取量_S7.TabIndex = 9
        Me.gcfパン摂取量_S7.Text = "摂取量"
        Me.gcfパン摂取量_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcfパン摂取量_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf分類1_S7
        '
        Me.gcf分類1_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf分類1_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf分類1_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf分類1_S7.Location = New System.Drawing.Point(12, 45)
        Me.gcf分類1_S7.Name = "gcf分類1_S7"
        Me.gcf分類1_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf分類1_S7.Size = New System.Drawing.Size(141, 22)
        Me.gcf分類1_S7.TabIndex = 5
        Me.gcf分類1_S7.Text = "パン・めん類"
        Me.gcf分類1_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf分類1_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gcf米見出し_S7
        '
        Me.gcf米見出し_S7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcf米見出し_S7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcf米見出し_S7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf米見出し_S7.Location = New System.Drawing.Point(536, 1)
        Me.gcf米見出し_S7.Name = "gcf米見出し_S7"
        Me.gcf米見出し_S7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcf米見出し_S7.Size = New System.Drawing.Size(385, 23)
        Me.gcf米見出し_S7.TabIndex = 165
        Me.gcf米見出し_S7.Text = " 【米飯】"
        Me.gcf米見出し_S7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf米見出し_S7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Bound
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Bottom, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Near, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons1.Controls.Add(Me.gcb表示対象切替)
        Me.cntButtons1.Controls.Add(Me.gcb戻り)
        Me.cntButtons1.Location = New System.Drawing.Point(280, 653)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(384, 43)
        Me.cntButtons1.TabIndex = 6
        '
        'gcb表示対象切替
        '
        Me.gcb表示対象切替.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb表示対象切替.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb表示対象切替.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb表示対象切替.Location = New System.Drawing.Point(183, 3)
        Me.gcb表示対象切替.Name = "gcb表示対象切替"
        Me.gcb表示対象切替.PreventMultipleClick = True
        Me.gcb表示対象切替.Size = New System.Drawing.Size(170, 33)
        Me.gcb表示対象切替.TabIndex = 6
        Me.gcb表示対象切替.Text = "表示対象切替(F12)"
        Me.gcb表示対象切替.UseVisualStyleBackColor = False
        '
        'gcb戻り
        '
        Me.gcb戻り.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gcb戻り.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb戻り.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb戻り.Location = New System.Drawing.Point(34, 3)
        Me.gcb戻り.Name = "gcb戻り"
        Me.gcb戻り.PreventMultipleClick = True
        Me.gcb戻り.Size = New System.Drawing.Size(150, 33)
        Me.gcb戻り.TabIndex = 5
        Me.gcb戻り.Text = "戻り(F10)"
        Me.gcb戻り.UseVisualStyleBackColor = False
        '
        'TitleContainerCtrl1
        '
        Me.TitleContainerCtrl1.AutoSize = True
        Me.TitleContainerCtrl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleContainerCtrl1.Enabled = False
        Me.TitleContainerCtrl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TitleContainerCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.TitleContainerCtrl1.MaximumSize = New System.Drawing.Size(0, 22)
        Me.TitleContainerCtrl1.MinimumSize = New System.Drawing.Size(0, 22)
        Me.TitleContainerCtrl1.Name = "TitleContainerCtrl1"
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(937, 22)
        Me.TitleContainerCtrl1.TabIndex = 7
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gcfガイド
        '
        Me.gcfガイド.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcfガイド.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfガイド.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcfガイド.Location = New System.Drawing.Point(666, 655)
        Me.gcfガイド.Name = "gcfガイド"
        Me.gcfガイド.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gcfガイド.Size = New System.Drawing.Size(264, 22)
        Me.gcfガイド.TabIndex = 8
        Me.gcfガイド.Text = "※該当する主食に数値がセットされます"
        Me.gcfガイド.TextHAlign = GrapeCity.Win.Common.TextHAlign.Near
        Me.gcfガイド.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        '
        'SKYD020_MainF2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(937, 701)
        Me.Controls.Add(Me.gcfガイド)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons1)
        Me.Controls.Add(Me.cntHead)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD020_MainF2"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = CstrPGNAME
        Me.cntHead.ResumeLayout(False)
        Me.cntBody.ResumeLayout(False)
        Me.cntButtons1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class LANBENOF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.cntBody2.Controls.Add(Me.gccHead5)
        Me.cntBody2.Controls.Add(Me.gccHead4)
        Me.cntBody2.Controls.Add(Me.gccHead3)
        Me.cntBody2.Controls.Add(Me.gcn予定数量0_0)
        Me.cntBody2.Controls.Add(Me.gccHead2)
        Me.cntBody2.Controls.Add(Me.gccHead1)
        Me.cntBody2.Location = New System.Drawing.Point(8, 215)
        Me.cntBody2.Name = "cntBody2"
        Me.cntBody2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody2.Size = New System.Drawing.Size(672, 193)
        Me.cntBody2.TabIndex = 3
        '
        'gccHead5
        '
        Me.gccHead5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccHead5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccHead5.DisabledForeColor = System.Drawing.Color.White
        Me.gccHead5.ForeColor = System.Drawing.Color.White
        Me.gccHead5.Location = New System.Drawing.Point(578, 3)
        Me.gccHead5.Name = "gccHead5"
        Me.gccHead5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccHead5.Size = New System.Drawing.Size(94, 24)
        Me.gccHead5.TabIndex = 4
        Me.gccHead5.Text = "食数計"
        Me.gccHead5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccHead5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        Me.gccHead5.WrapMode = GrapeCity.Win.Common.TextWrapMode.NoWrap
        '
        'gccHead4
        '
        Me.gccHead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccHead4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccHead4.DisabledForeColor = System.Drawing.Color.White
        Me.gccHead4.ForeColor = System.Drawing.Color.White
        Me.gccHead4.Location = New System.Drawing.Point(484, 3)
        Me.gccHead4.Name = "gccHead4"
        Me.gccHead4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccHead4.Size = New System.Drawing.Size(93, 24)
        Me.gccHead4.TabIndex = 3
        Me.gccHead4.Text = "教員数"
        Me.gccHead4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccHead4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        Me.gccHead4.WrapMode = GrapeCity.Win.Common.TextWrapMode.NoWrap
        '
        'gccHead3
        '
        Me.gccHead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccHead3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccHead3.DisabledForeColor = System.Drawing.Color.White
        Me.gccHead3.ForeColor = System.Drawing.Color.White
        Me.gccHead3.Location = New System.Drawing.Point(391, 3)
        Me.gccHead3.Name = "gccHead3"
        Me.gccHead3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccHead3.Size = New System.Drawing.Size(92, 24)
        Me.gccHead3.TabIndex = 2
        Me.gccHead3.Text = "対象数"
        Me.gccHead3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccHead3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        Me.gccHead3.WrapMode = GrapeCity.Win.Common.TextWrapMode.NoWrap
        '
        'gccHead2
        '
        Me.gccHead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccHead2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccHead2.DisabledForeColor = System.Drawing.Color.White
        Me.gccHead2.ForeColor = System.Drawing.Color.White
        Me.gccHead2.Location = New System.Drawing.Point(67, 3)
        Me.gccHead2.Name = "gccHead2"
        Me.gccHead2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccHead2.Size = New System.Drawing.Size(323, 24)
        Me.gccHead2.TabIndex = 1
        Me.gccHead2.Text = "対 象 別 予 定 数 量"
        Me.gccHead2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccHead2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        Me.gccHead2.WrapMode = GrapeCity.Win.Common.TextWrapMode.NoWrap
        '
        'gccHead1
        '
        Me.gccHead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccHead1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gccHead1.DisabledForeColor = System.Drawing.Color.White
        Me.gccHead1.ForeColor = System.Drawing.Color.White
        Me.gccHead1.Location = New System.Drawing.Point(1, 3)
        Me.gccHead1.Name = "gccHead1"
        Me.gccHead1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccHead1.Size = New System.Drawing.Size(65, 24)
        Me.gccHead1.TabIndex = 0
        Me.gccHead1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccHead1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        Me.gccHead1.WrapMode = GrapeCity.Win.Common.TextWrapMode.NoWrap
        '
        'LANBENOF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(691, 522)
        Me.Controls.Add(Me.cntBody2)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.cntBody1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "LANBENOF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.gcn摘要日日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要日月FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要日年FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要日日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要日月TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn摘要日年TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct印刷学校名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct印刷ｾﾝﾀｰ名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷範囲日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn印刷範囲日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct対象1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct対象2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct対象4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct対象3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct対象0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct対象5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量3_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量3_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量3_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量2_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量5_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量5_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量5_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量5_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量5_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量5_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量4_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量4_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量4_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量4_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn予定数量4_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象数0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象数3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象数2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象数5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象数4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn教員数5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn教員数4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn教員数3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn教員数2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn教員数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn教員数0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食数計0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食数計1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食数計3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食数計2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食数計5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn食数計4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn合計対象数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn合計教員数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn合計食数計, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody1.ResumeLayout(False)
        CType(Me.gcn連番TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn連番FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnスケジュールNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        Me.cntBody2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'gccB成分名18
        '
        Me.gccB成分名18.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccB成分名18.Size = New System.Drawing.Size(117, 23)
        Me.gccB成分名18.TabIndex = 111
        Me.gccB成分名18.Text = "塩　分"
        Me.gccB成分名18.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccB成分名18.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'cntBody2
        '
        Me.cntBody2.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody2.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody2.Controls.Add(Me.gbf栄養成分)
        Me.cntBody2.Location = New System.Drawing.Point(508, 57)
        Me.cntBody2.Name = "cntBody2"
        Me.cntBody2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody2.Size = New System.Drawing.Size(262, 556)
        Me.cntBody2.TabIndex = 2
        '
        'cntBody3
        '
        Me.cntBody3.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody3.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody3.Controls.Add(Me.gbfアレルギー)
        Me.cntBody3.Location = New System.Drawing.Point(774, 57)
        Me.cntBody3.Name = "cntBody3"
        Me.cntBody3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody3.Size = New System.Drawing.Size(224, 453)
        Me.cntBody3.TabIndex = 3
        '
        'gcb画面印刷
        '
        Me.gcb画面印刷.AutoSize = True
        Me.gcb画面印刷.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gcb画面印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb画面印刷.Location = New System.Drawing.Point(778, 541)
        Me.gcb画面印刷.Name = "gcb画面印刷"
        Me.gcb画面印刷.Size = New System.Drawing.Size(45, 39)
        Me.gcb画面印刷.TabIndex = 97

        '
        'cnt更新情報
        '
        Me.cnt更新情報.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cnt更新情報.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(89, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cnt更新情報.Controls.Add(Me.gcc最新更新日)
        Me.cnt更新情報.Controls.Add(Me.gcr最終更新日)
        Me.cnt更新情報.Location = New System.Drawing.Point(831, 520)
        Me.cnt更新情報.Name = "cnt更新情報"
        Me.cnt更新情報.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt更新情報.Size = New System.Drawing.Size(159, 60)
        Me.cnt更新情報.TabIndex = 4
        '
        'gcc最新更新日
        '
        Me.gcc最新更新日.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc最新更新日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc最新更新日.DisabledForeColor = System.Drawing.Color.White
        Me.gcc最新更新日.ForeColor = System.Drawing.Color.White
        Me.gcc最新更新日.Location = New System.Drawing.Point(12, 6)
        Me.gcc最新更新日.Name = "gcc最新更新日"
        Me.gcc最新更新日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc最新更新日.Size = New System.Drawing.Size(131, 24)
        Me.gcc最新更新日.TabIndex = 23
        Me.gcc最新更新日.Text = "最新更新日"
        Me.gcc最新更新日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc最新更新日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcr最終更新日
        '
        Me.gcr最終更新日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcr最終更新日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcr最終更新日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcr最終更新日.Location = New System.Drawing.Point(12, 30)
        Me.gcr最終更新日.Name = "gcr最終更新日"
        Me.gcr最終更新日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcr最終更新日.Size = New System.Drawing.Size(131, 23)
        Me.gcr最終更新日.TabIndex = 1
        Me.gcr最終更新日.Text = "yyyy年MM月dd日"
        Me.gcr最終更新日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcr最終更新日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcrシステム日付
        '
        Me.gcrシステム日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gcrシステム日付.DisabledForeColor = System.Drawing.Color.Black
        Me.gcrシステム日付.Location = New System.Drawing.Point(855, 15)
        Me.gcrシステム日付.Name = "gcrシステム日付"
        Me.gcrシステム日付.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcrシステム日付.Size = New System.Drawing.Size(131, 24)
        Me.gcrシステム日付.TabIndex = 43
        Me.gcrシステム日付.Text = "yyyy年MM月dd日"
        Me.gcrシステム日付.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gcrシステム日付.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'SKYS040_MainF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1002, 701)
        Me.Controls.Add(Me.gcrシステム日付)
        Me.Controls.Add(Me.cnt更新情報)
        Me.Controls.Add(Me.gcb画面印刷)
        Me.Controls.Add(Me.cntBody1)
        Me.Controls.Add(Me.cntBody3)
        Me.Controls.Add(Me.cntBody2)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.cntButtons1)
        Me.Controls.Add(Me.gclタイトル_S2)
        Me.Controls.Add(Me.GcContainer1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYS040_MainF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Me.CstrPGNAME
        CType(Me.cmbB基礎食品群, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbB産地区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbB見積区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbB個数表示, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBカナ名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB納入予定時, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB納入予定分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB納入予定日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBコメント1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBコメント2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBコメント3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBコメント4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBメーカー名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB略名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB略名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctB発注用食品名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctBひらがな名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnBグラム単価, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB廃棄率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB成分19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody1.ResumeLayout(False)
        Me.gbf発注条件.ResumeLayout(False)
        CType(Me.gcnB発注群, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbf一般情報.ResumeLayout(False)
        Me.gbf消費税.ResumeLayout(False)
        Me.gbf消費税.PerformLayout()
        Me.gbf容量単位.ResumeLayout(False)
        Me.gbf容量単位.PerformLayout()
        Me.gbf発注サイクル.ResumeLayout(False)
        Me.gbf発注サイクル.PerformLayout()
        Me.gbf基礎食品群.ResumeLayout(False)
        CType(Me.gctB食品名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbf各種区分設定.ResumeLayout(False)
        CType(Me.gcnB発注数指示, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB月報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB仕入先コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB他月報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcnB週報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons1.ResumeLayout(False)
        Me.GcContainer1.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        CType(Me.gctH参照コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbfアレルギー.ResumeLayout(False)
        Me.gbf栄養成分.ResumeLayout(False)
        Me.cntBody2.ResumeLayout(False)
        Me.cntBody3.ResumeLayout(False)
        Me.cnt更新情報.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OKYM601F0
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.chk配合子食品コード = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcb配合CSV = New GrapeCity.Win.Buttons.GcButton()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb実行 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.gccファイル名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gctファイル名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcf処理説明1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons1.SuspendLayout()
        CType(Me.gctファイル名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk配合子食品コード
        '
        Me.chk配合子食品コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk配合子食品コード.Location = New System.Drawing.Point(123, 90)
        Me.chk配合子食品コード.Name = "chk配合子食品コード"
        Me.chk配合子食品コード.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chk配合子食品コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chk配合子食品コード.Size = New System.Drawing.Size(30, 26)
        Me.chk配合子食品コード.TabIndex = 57
        Me.chk配合子食品コード.UseVisualStyleBackColor = True
        '
        'gcb配合CSV
        '
        Me.gcb配合CSV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb配合CSV.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb配合CSV.Location = New System.Drawing.Point(79, 15)
        Me.gcb配合CSV.Name = "gcb配合CSV"
        Me.gcb配合CSV.PreventMultipleClick = True
        Me.gcb配合CSV.Size = New System.Drawing.Size(117, 33)
        Me.gcb配合CSV.TabIndex = 0
        Me.gcb配合CSV.Text = "配合CSV (F3)"
        Me.gcb配合CSV.UseVisualStyleBackColor = False
        '
        'cntButtons1
        '
        Me.cntButtons1.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons1.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Top, GrapeCity.Win.Common.TextWrapMode.DefaultWrap)
        Me.cntButtons1.Controls.Add(Me.gcb配合CSV)
        Me.cntButtons1.Controls.Add(Me.gcb実行)
        Me.cntButtons1.Controls.Add(Me.gcb取消)
        Me.cntButtons1.Controls.Add(Me.gcb終了)
        Me.cntButtons1.Location = New System.Drawing.Point(6, 219)
        Me.cntButtons1.Name = "cntButtons1"
        Me.cntButtons1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons1.Size = New System.Drawing.Size(561, 57)
        Me.cntButtons1.TabIndex = 3
        '
        'gcb実行
        '
        Me.gcb実行.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb実行.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb実行.Location = New System.Drawing.Point(195, 15)
        Me.gcb実行.Name = "gcb実行"
        Me.gcb実行.PreventMultipleClick = True
        Me.gcb実行.Size = New System.Drawing.Size(97, 33)
        Me.gcb実行.TabIndex = 1
        Me.gcb実行.Text = "実行(F6)"
        Me.gcb実行.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(291, 15)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(97, 33)
        Me.gcb取消.TabIndex = 3
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(387, 15)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(97, 33)
        Me.gcb終了.TabIndex = 4
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(571, 22)
        Me.TitleContainerCtrl1.TabIndex = 4
        Me.TitleContainerCtrl1.TabStop = False
        '
        'gccファイル名
        '
        Me.gccファイル名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccファイル名.DisabledForeColor = System.Drawing.Color.White
        Me.gccファイル名.ForeColor = System.Drawing.Color.White
        Me.gccファイル名.Location = New System.Drawing.Point(27, 54)
        Me.gccファイル名.Name = "gccファイル名"
        Me.gccファイル名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccファイル名.Size = New System.Drawing.Size(95, 24)
        Me.gccファイル名.TabIndex = 26
        Me.gccファイル名.Text = "ファイル名"
        Me.gccファイル名.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccファイル名.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gctファイル名
        '
        Me.gctファイル名.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.DefaultTrueForMultiLineEditBox
        Me.gctファイル名.BackColor = System.Drawing.Color.White
        Me.gctファイル名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gctファイル名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gctファイル名.DisabledBackColor = System.Drawing.Color.White
        Me.gctファイル名.DisabledForeColor = System.Drawing.Color.Black
        Me.gctファイル名.DropDown.AllowDrop = False
        Me.gctファイル名.HighlightText = True
        Me.gctファイル名.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gctファイル名.Location = New System.Drawing.Point(123, 54)
        Me.gctファイル名.MaxLength = 256
        Me.gctファイル名.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gctファイル名.Name = "gctファイル名"
        Me.gctファイル名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gctファイル名.Size = New System.Drawing.Size(412, 24)
        Me.gctファイル名.TabIndex = 25
        Me.gctファイル名.Text = "----*----1----*----2----*----3----*----4----*"
        Me.gctファイル名.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'gcf処理説明1
        '
        Me.gcf処理説明1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明1.Location = New System.Drawing.Point(150, 90)
        Me.gcf処理説明1.Name = "gcf処理説明1"
        Me.gcf処理説明1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明1.Size = New System.Drawing.Size(381, 24)
        Me.gcf処理説明1.TabIndex = 58
        Me.gcf処理説明1.Text = "配合子食品コードがなく、配合割合が0以外の明細は"
        Me.gcf処理説明1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理説明1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明2
        '
        Me.gcf処理説明2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明2.Location = New System.Drawing.Point(150, 120)
        Me.gcf処理説明2.Name = "gcf処理説明2"
        Me.gcf処理説明2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明2.Size = New System.Drawing.Size(381, 24)
        Me.gcf処理説明2.TabIndex = 59
        Me.gcf処理説明2.Text = "取り込まずエラーにする"
        Me.gcf処理説明2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理説明2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明3
        '
        Me.gcf処理説明3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明3.Location = New System.Drawing.Point(150, 150)
        Me.gcf処理説明3.Name = "gcf処理説明3"
        Me.gcf処理説明3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明3.Size = New System.Drawing.Size(381, 24)
        Me.gcf処理説明3.TabIndex = 60
        Me.gcf処理説明3.Text = "（チェックを外した場合、上記はエラーにせず"
        Me.gcf処理説明3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理説明3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明4
        '
        Me.gcf処理説明4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明4.Location = New System.Drawing.Point(168, 180)
        Me.gcf処理説明4.Name = "gcf処理説明4"
        Me.gcf処理説明4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明4.Size = New System.Drawing.Size(363, 24)
        Me.gcf処理説明4.TabIndex = 61
        Me.gcf処理説明4.Text = "読み飛ばします）"
        Me.gcf処理説明4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理説明4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'OKYM601F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(571, 281)
        Me.Controls.Add(Me.gcf処理説明4)
        Me.Controls.Add(Me.gcf処理説明3)
        Me.Controls.Add(Me.gcf処理説明2)
        Me.Controls.Add(Me.gcf処理説明1)
        Me.Controls.Add(Me.chk配合子食品コード)
        Me.Controls.Add(Me.gccファイル名)
        Me.Controls.Add(Me.gctファイル名)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntButtons1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "OKYM601F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CstrTitleText
        Me.cntButtons1.ResumeLayout(False)
        CType(Me.gctファイル名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb配合CSV As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb実行 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gccファイル名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctファイル名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents chk配合子食品コード As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcf処理説明1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明4 As GrapeCity.Win.Buttons.GcLabel
End Class

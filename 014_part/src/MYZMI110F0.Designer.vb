<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MYZMI110F0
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcn対象年2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象年2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象月2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象月2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf範囲指定 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc処理選択 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn処理選択 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf処理選択 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象年月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象年1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象年1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn対象月1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf対象月1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc範囲指定 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn範囲指定FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf範囲指定範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn範囲指定TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcc集計方法 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn集計方法 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf集計方法 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntBodySub = New System.Windows.Forms.Panel()
        Me.gccセンター学校 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnセンター学校 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcfセンター学校 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc報告日付 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn報告年 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf報告年 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn報告月 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf報告月 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcn報告日 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcf報告日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc操作案内 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.linライン2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf操作案内2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb実行 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.cntBody.SuspendLayout()
        CType(Me.gcn対象年2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象月2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn処理選択, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象年1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn対象月1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn範囲指定FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn範囲指定TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn集計方法, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBodySub.SuspendLayout()
        CType(Me.gcnセンター学校, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn報告年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn報告月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn報告日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Default
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Default, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntBody.Controls.Add(Me.gcn対象年2)
        Me.cntBody.Controls.Add(Me.gcf対象年2)
        Me.cntBody.Controls.Add(Me.gcn対象月2)
        Me.cntBody.Controls.Add(Me.gcf対象月2)
        Me.cntBody.Controls.Add(Me.gcf範囲指定)
        Me.cntBody.Controls.Add(Me.gcc処理選択)
        Me.cntBody.Controls.Add(Me.gcn処理選択)
        Me.cntBody.Controls.Add(Me.gcf処理選択)
        Me.cntBody.Controls.Add(Me.gcc対象年月)
        Me.cntBody.Controls.Add(Me.gcn対象年1)
        Me.cntBody.Controls.Add(Me.gcf対象年1)
        Me.cntBody.Controls.Add(Me.gcn対象月1)
        Me.cntBody.Controls.Add(Me.gcf対象月1)
        Me.cntBody.Controls.Add(Me.gcc範囲指定)
        Me.cntBody.Controls.Add(Me.gcn範囲指定FR)
        Me.cntBody.Controls.Add(Me.gcf範囲指定範囲)
        Me.cntBody.Controls.Add(Me.gcn範囲指定TO)
        Me.cntBody.Controls.Add(Me.gcc集計方法)
        Me.cntBody.Controls.Add(Me.gcn集計方法)
        Me.cntBody.Controls.Add(Me.gcf集計方法)
        Me.cntBody.Controls.Add(Me.cntBodySub)
        Me.cntBody.Location = New System.Drawing.Point(3, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(718, 187)
        Me.cntBody.TabIndex = 1
        '
        'gcn対象年2
        '
        Me.gcn対象年2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象年2.BackColor = System.Drawing.Color.White
        Me.gcn対象年2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象年2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象年2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象年2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField1.MinDigits = 0
        Me.gcn対象年2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn対象年2.DropDown.AllowDrop = False
        Me.gcn対象年2.Enabled = False
        Me.gcn対象年2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象年2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象年2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn対象年2.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象年2.ForeColor = System.Drawing.Color.Black
        Me.gcn対象年2.HighlightText = True
        Me.gcn対象年2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象年2.Location = New System.Drawing.Point(279, 33)
        Me.gcn対象年2.Name = "gcn対象年2"
        Me.gcn対象年2.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象年2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象年2.Size = New System.Drawing.Size(42, 24)
        Me.gcn対象年2.Spin.AllowSpin = False
        Me.gcn対象年2.TabIndex = 4
        Me.gcn対象年2.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象年2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象年2
        '
        Me.gcf対象年2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象年2.Location = New System.Drawing.Point(324, 33)
        Me.gcf対象年2.Name = "gcf対象年2"
        Me.gcf対象年2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象年2.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象年2.TabIndex = 18
        Me.gcf対象年2.Text = "年"
        Me.gcf対象年2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象年2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象月2
        '
        Me.gcn対象月2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象月2.BackColor = System.Drawing.Color.White
        Me.gcn対象月2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象月2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象月2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象月2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField2.MinDigits = 0
        Me.gcn対象月2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField2})
        Me.gcn対象月2.DropDown.AllowDrop = False
        Me.gcn対象月2.Enabled = False
        Me.gcn対象月2.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象月2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象月2.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象月2.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象月2.ForeColor = System.Drawing.Color.Black
        Me.gcn対象月2.HighlightText = True
        Me.gcn対象月2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象月2.Location = New System.Drawing.Point(351, 33)
        Me.gcn対象月2.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcn対象月2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象月2.Name = "gcn対象月2"
        Me.gcn対象月2.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象月2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象月2.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象月2.Spin.AllowSpin = False
        Me.gcn対象月2.TabIndex = 5
        Me.gcn対象月2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象月2
        '
        Me.gcf対象月2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象月2.Location = New System.Drawing.Point(381, 33)
        Me.gcf対象月2.Name = "gcf対象月2"
        Me.gcf対象月2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象月2.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象月2.TabIndex = 20
        Me.gcf対象月2.Text = "月"
        Me.gcf対象月2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象月2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf範囲指定
        '
        Me.gcf範囲指定.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf範囲指定.Location = New System.Drawing.Point(280, 60)
        Me.gcf範囲指定.Name = "gcf範囲指定"
        Me.gcf範囲指定.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf範囲指定.Size = New System.Drawing.Size(370, 24)
        Me.gcf範囲指定.TabIndex = 16
        Me.gcf範囲指定.Text = "← 学校毎出力指定時のみ指定"
        Me.gcf範囲指定.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf範囲指定.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc処理選択
        '
        Me.gcc処理選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理選択.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理選択.ForeColor = System.Drawing.Color.White
        Me.gcc処理選択.Location = New System.Drawing.Point(5, 6)
        Me.gcc処理選択.Name = "gcc処理選択"
        Me.gcc処理選択.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理選択.Size = New System.Drawing.Size(120, 24)
        Me.gcc処理選択.TabIndex = 0
        Me.gcc処理選択.Text = "【処理選択】"
        Me.gcc処理選択.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc処理選択.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn処理選択
        '
        Me.gcn処理選択.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn処理選択.AlternateText.DisplayZero.Text = " "
        Me.gcn処理選択.BackColor = System.Drawing.Color.White
        Me.gcn処理選択.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn処理選択.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcn処理選択.DisabledBackColor = System.Drawing.Color.White
        Me.gcn処理選択.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn処理選択.DropDown.AllowDrop = False
        Me.gcn処理選択.Fields.DecimalPart.MaxDigits = 0
        Me.gcn処理選択.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn処理選択.Fields.IntegerPart.MaxDigits = 1
        Me.gcn処理選択.Fields.IntegerPart.MinDigits = 1
        Me.gcn処理選択.ForeColor = System.Drawing.Color.Black
        Me.gcn処理選択.HighlightText = True
        Me.gcn処理選択.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn処理選択.Location = New System.Drawing.Point(125, 6)
        Me.gcn処理選択.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcn処理選択.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gcn処理選択.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn処理選択.Name = "gcn処理選択"
        Me.gcn処理選択.NegativeColor = System.Drawing.Color.Black
        Me.gcn処理選択.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn処理選択.Size = New System.Drawing.Size(26, 24)
        Me.gcn処理選択.Spin.AllowSpin = False
        Me.gcn処理選択.TabIndex = 1
        Me.gcn処理選択.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn処理選択.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf処理選択
        '
        Me.gcf処理選択.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理選択.Location = New System.Drawing.Point(155, 6)
        Me.gcf処理選択.Name = "gcf処理選択"
        Me.gcf処理選択.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理選択.Size = New System.Drawing.Size(535, 24)
        Me.gcf処理選択.TabIndex = 2
        Me.gcf処理選択.Text = "← 1:センター合計、2:学校毎出力、3:小学校合計、4:中学校合計"
        Me.gcf処理選択.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf処理選択.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc対象年月
        '
        Me.gcc対象年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象年月.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象年月.ForeColor = System.Drawing.Color.White
        Me.gcc対象年月.Location = New System.Drawing.Point(5, 33)
        Me.gcc対象年月.Name = "gcc対象年月"
        Me.gcc対象年月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象年月.Size = New System.Drawing.Size(120, 24)
        Me.gcc対象年月.TabIndex = 3
        Me.gcc対象年月.Text = "【対象年月】"
        Me.gcc対象年月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc対象年月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象年1
        '
        Me.gcn対象年1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象年1.BackColor = System.Drawing.Color.White
        Me.gcn対象年1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象年1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象年1.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象年1.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField3.MinDigits = 0
        Me.gcn対象年1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField3})
        Me.gcn対象年1.DropDown.AllowDrop = False
        Me.gcn対象年1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象年1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象年1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn対象年1.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象年1.Fields.SignPrefix.NegativePattern = ""
        Me.gcn対象年1.ForeColor = System.Drawing.Color.Black
        Me.gcn対象年1.HighlightText = True
        Me.gcn対象年1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象年1.Location = New System.Drawing.Point(125, 33)
        Me.gcn対象年1.Name = "gcn対象年1"
        Me.gcn対象年1.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象年1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象年1.Size = New System.Drawing.Size(42, 24)
        Me.gcn対象年1.Spin.AllowSpin = False
        Me.gcn対象年1.TabIndex = 2
        Me.gcn対象年1.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn対象年1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象年1
        '
        Me.gcf対象年1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象年1.Location = New System.Drawing.Point(170, 33)
        Me.gcf対象年1.Name = "gcf対象年1"
        Me.gcf対象年1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象年1.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象年1.TabIndex = 5
        Me.gcf対象年1.Text = "年"
        Me.gcf対象年1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象年1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn対象月1
        '
        Me.gcn対象月1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn対象月1.BackColor = System.Drawing.Color.White
        Me.gcn対象月1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn対象月1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn対象月1.DisabledBackColor = System.Drawing.Color.White
        Me.gcn対象月1.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField4.GroupSizes = New Integer(0) {}
        NumberIntegerPartDisplayField4.MinDigits = 0
        Me.gcn対象月1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField4})
        Me.gcn対象月1.DropDown.AllowDrop = False
        Me.gcn対象月1.Enabled = False
        Me.gcn対象月1.Fields.DecimalPart.MaxDigits = 0
        Me.gcn対象月1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn対象月1.Fields.IntegerPart.MaxDigits = 2
        Me.gcn対象月1.Fields.IntegerPart.MinDigits = 1
        Me.gcn対象月1.Fields.SignPrefix.NegativePattern = ""
        Me.gcn対象月1.ForeColor = System.Drawing.Color.Black
        Me.gcn対象月1.HighlightText = True
        Me.gcn対象月1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn対象月1.Location = New System.Drawing.Point(197, 33)
        Me.gcn対象月1.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcn対象月1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn対象月1.Name = "gcn対象月1"
        Me.gcn対象月1.NegativeColor = System.Drawing.Color.Black
        Me.gcn対象月1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn対象月1.Size = New System.Drawing.Size(27, 24)
        Me.gcn対象月1.Spin.AllowSpin = False
        Me.gcn対象月1.TabIndex = 3
        Me.gcn対象月1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn対象月1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf対象月1
        '
        Me.gcf対象月1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf対象月1.Location = New System.Drawing.Point(227, 33)
        Me.gcf対象月1.Name = "gcf対象月1"
        Me.gcf対象月1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf対象月1.Size = New System.Drawing.Size(24, 24)
        Me.gcf対象月1.TabIndex = 7
        Me.gcf対象月1.Text = "月"
        Me.gcf対象月1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf対象月1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc範囲指定
        '
        Me.gcc範囲指定.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc範囲指定.DisabledForeColor = System.Drawing.Color.White
        Me.gcc範囲指定.ForeColor = System.Drawing.Color.White
        Me.gcc範囲指定.Location = New System.Drawing.Point(5, 60)
        Me.gcc範囲指定.Name = "gcc範囲指定"
        Me.gcc範囲指定.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc範囲指定.Size = New System.Drawing.Size(120, 24)
        Me.gcc範囲指定.TabIndex = 8
        Me.gcc範囲指定.Text = "【範囲指定】"
        Me.gcc範囲指定.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc範囲指定.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn範囲指定FR
        '
        Me.gcn範囲指定FR.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn範囲指定FR.AlternateText.DisplayZero.Text = " "
        Me.gcn範囲指定FR.BackColor = System.Drawing.Color.White
        Me.gcn範囲指定FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn範囲指定FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn範囲指定FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn範囲指定FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn範囲指定FR.DropDown.AllowDrop = False
        Me.gcn範囲指定FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn範囲指定FR.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn範囲指定FR.Fields.IntegerPart.MaxDigits = 6
        Me.gcn範囲指定FR.Fields.IntegerPart.MinDigits = 6
        Me.gcn範囲指定FR.ForeColor = System.Drawing.Color.Black
        Me.gcn範囲指定FR.HighlightText = True
        Me.gcn範囲指定FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn範囲指定FR.Location = New System.Drawing.Point(125, 60)
        Me.gcn範囲指定FR.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.gcn範囲指定FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn範囲指定FR.Name = "gcn範囲指定FR"
        Me.gcn範囲指定FR.NegativeColor = System.Drawing.Color.Black
        Me.gcn範囲指定FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn範囲指定FR.Size = New System.Drawing.Size(60, 24)
        Me.gcn範囲指定FR.Spin.AllowSpin = False
        Me.gcn範囲指定FR.TabIndex = 6
        Me.gcn範囲指定FR.Value = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.gcn範囲指定FR.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf範囲指定範囲
        '
        Me.gcf範囲指定範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf範囲指定範囲.Location = New System.Drawing.Point(188, 60)
        Me.gcf範囲指定範囲.Name = "gcf範囲指定範囲"
        Me.gcf範囲指定範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf範囲指定範囲.Size = New System.Drawing.Size(24, 24)
        Me.gcf範囲指定範囲.TabIndex = 10
        Me.gcf範囲指定範囲.Text = "～"
        Me.gcf範囲指定範囲.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf範囲指定範囲.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn範囲指定TO
        '
        Me.gcn範囲指定TO.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn範囲指定TO.AlternateText.DisplayZero.Text = " "
        Me.gcn範囲指定TO.BackColor = System.Drawing.Color.White
        Me.gcn範囲指定TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn範囲指定TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn範囲指定TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn範囲指定TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn範囲指定TO.DropDown.AllowDrop = False
        Me.gcn範囲指定TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn範囲指定TO.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn範囲指定TO.Fields.IntegerPart.MaxDigits = 6
        Me.gcn範囲指定TO.Fields.IntegerPart.MinDigits = 6
        Me.gcn範囲指定TO.ForeColor = System.Drawing.Color.Black
        Me.gcn範囲指定TO.HighlightText = True
        Me.gcn範囲指定TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn範囲指定TO.Location = New System.Drawing.Point(215, 60)
        Me.gcn範囲指定TO.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.gcn範囲指定TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn範囲指定TO.Name = "gcn範囲指定TO"
        Me.gcn範囲指定TO.NegativeColor = System.Drawing.Color.Black
        Me.gcn範囲指定TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn範囲指定TO.Size = New System.Drawing.Size(60, 24)
        Me.gcn範囲指定TO.Spin.AllowSpin = False
        Me.gcn範囲指定TO.TabIndex = 7
        Me.gcn範囲指定TO.Value = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.gcn範囲指定TO.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcc集計方法
        '
        Me.gcc集計方法.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc集計方法.DisabledForeColor = System.Drawing.Color.White
        Me.gcc集計方法.ForeColor = System.Drawing.Color.White
        Me.gcc集計方法.Location = New System.Drawing.Point(5, 87)
        Me.gcc集計方法.Name = "gcc集計方法"
        Me.gcc集計方法.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc集計方法.Size = New System.Drawing.Size(120, 24)
        Me.gcc集計方法.TabIndex = 12
        Me.gcc集計方法.Text = "【集計方法】"
        Me.gcc集計方法.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc集計方法.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn集計方法
        '
        Me.gcn集計方法.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn集計方法.BackColor = System.Drawing.Color.White
        Me.gcn集計方法.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn集計方法.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcn集計方法.DisabledBackColor = System.Drawing.Color.White
        Me.gcn集計方法.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn集計方法.DropDown.AllowDrop = False
        Me.gcn集計方法.Fields.DecimalPart.MaxDigits = 0
        Me.gcn集計方法.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn集計方法.Fields.IntegerPart.MaxDigits = 1
        Me.gcn集計方法.Fields.IntegerPart.MinDigits = 1
        Me.gcn集計方法.ForeColor = System.Drawing.Color.Black
        Me.gcn集計方法.HighlightText = True
        Me.gcn集計方法.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn集計方法.Location = New System.Drawing.Point(125, 87)
        Me.gcn集計方法.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcn集計方法.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.gcn集計方法.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn集計方法.Name = "gcn集計方法"
        Me.gcn集計方法.NegativeColor = System.Drawing.Color.Black
        Me.gcn集計方法.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn集計方法.Size = New System.Drawing.Size(26, 24)
        Me.gcn集計方法.Spin.AllowSpin = False
        Me.gcn集計方法.TabIndex = 8
        Me.gcn集計方法.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcn集計方法.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf集計方法
        '
        Me.gcf集計方法.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf集計方法.Location = New System.Drawing.Point(155, 87)
        Me.gcf集計方法.Name = "gcf集計方法"
        Me.gcf集計方法.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf集計方法.Size = New System.Drawing.Size(535, 24)
        Me.gcf集計方法.TabIndex = 14
        Me.gcf集計方法.Text = "← 主食無し献立 (1:含まない、2:含む、3:含み実施日数には含まない）"
        Me.gcf集計方法.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf集計方法.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntBodySub
        '
        Me.cntBodySub.Controls.Add(Me.gccセンター学校)
        Me.cntBodySub.Controls.Add(Me.gcnセンター学校)
        Me.cntBodySub.Controls.Add(Me.gcfセンター学校)
        Me.cntBodySub.Controls.Add(Me.gcc報告日付)
        Me.cntBodySub.Controls.Add(Me.gcn報告年)
        Me.cntBodySub.Controls.Add(Me.gcf報告年)
        Me.cntBodySub.Controls.Add(Me.gcn報告月)
        Me.cntBodySub.Controls.Add(Me.gcf報告月)
        Me.cntBodySub.Controls.Add(Me.gcn報告日)
        Me.cntBodySub.Controls.Add(Me.gcf報告日)
        Me.cntBodySub.Location = New System.Drawing.Point(0, 118)
        Me.cntBodySub.Name = "cntBodySub"
        Me.cntBodySub.Size = New System.Drawing.Size(718, 65)
        Me.cntBodySub.TabIndex = 15
        '
        'gccセンター学校
        '
        Me.gccセンター学校.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gccセンター学校.DisabledForeColor = System.Drawing.Color.White
        Me.gccセンター学校.ForeColor = System.Drawing.Color.White
        Me.gccセンター学校.Location = New System.Drawing.Point(5, 6)
        Me.gccセンター学校.Name = "gccセンター学校"
        Me.gccセンター学校.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gccセンター学校.Size = New System.Drawing.Size(120, 24)
        Me.gccセンター学校.TabIndex = 0
        Me.gccセンター学校.Text = "【ｾﾝﾀｰ学校】"
        Me.gccセンター学校.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccセンター学校.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcnセンター学校
        '
        Me.gcnセンター学校.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcnセンター学校.BackColor = System.Drawing.Color.White
        Me.gcnセンター学校.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnセンター学校.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcnセンター学校.DisabledBackColor = System.Drawing.Color.White
        Me.gcnセンター学校.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnセンター学校.DropDown.AllowDrop = False
        Me.gcnセンター学校.Fields.DecimalPart.MaxDigits = 0
        Me.gcnセンター学校.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnセンター学校.Fields.IntegerPart.MaxDigits = 1
        Me.gcnセンター学校.Fields.IntegerPart.MinDigits = 1
        Me.gcnセンター学校.ForeColor = System.Drawing.Color.Black
        Me.gcnセンター学校.HighlightText = True
        Me.gcnセンター学校.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnセンター学校.Location = New System.Drawing.Point(125, 6)
        Me.gcnセンター学校.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcnセンター学校.MaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.gcnセンター学校.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcnセンター学校.Name = "gcnセンター学校"
        Me.gcnセンター学校.NegativeColor = System.Drawing.Color.Black
        Me.gcnセンター学校.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnセンター学校.Size = New System.Drawing.Size(26, 24)
        Me.gcnセンター学校.Spin.AllowSpin = False
        Me.gcnセンター学校.TabIndex = 9
        Me.gcnセンター学校.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.gcnセンター学校.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcfセンター学校
        '
        Me.gcfセンター学校.DisabledForeColor = System.Drawing.Color.Black
        Me.gcfセンター学校.Location = New System.Drawing.Point(155, 6)
        Me.gcfセンター学校.Name = "gcfセンター学校"
        Me.gcfセンター学校.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcfセンター学校.Size = New System.Drawing.Size(535, 24)
        Me.gcfセンター学校.TabIndex = 2
        Me.gcfセンター学校.Text = "← センター用の学校 (1:含まない、2:含む)"
        Me.gcfセンター学校.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcfセンター学校.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc報告日付
        '
        Me.gcc報告日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc報告日付.DisabledForeColor = System.Drawing.Color.White
        Me.gcc報告日付.ForeColor = System.Drawing.Color.White
        Me.gcc報告日付.Location = New System.Drawing.Point(5, 33)
        Me.gcc報告日付.Name = "gcc報告日付"
        Me.gcc報告日付.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc報告日付.Size = New System.Drawing.Size(120, 24)
        Me.gcc報告日付.TabIndex = 3
        Me.gcc報告日付.Text = "【報告日付】"
        Me.gcc報告日付.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc報告日付.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn報告年
        '
        Me.gcn報告年.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn報告年.AlternateText.DisplayZero.Text = " "
        Me.gcn報告年.BackColor = System.Drawing.Color.White
        Me.gcn報告年.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn報告年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn報告年.DisabledBackColor = System.Drawing.Color.White
        Me.gcn報告年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn報告年.DropDown.AllowDrop = False
        Me.gcn報告年.Fields.DecimalPart.MaxDigits = 0
        Me.gcn報告年.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn報告年.Fields.IntegerPart.MaxDigits = 4
        Me.gcn報告年.Fields.IntegerPart.MinDigits = 1
        Me.gcn報告年.ForeColor = System.Drawing.Color.Black
        Me.gcn報告年.HighlightText = True
        Me.gcn報告年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn報告年.Location = New System.Drawing.Point(125, 33)
        Me.gcn報告年.Name = "gcn報告年"
        Me.gcn報告年.NegativeColor = System.Drawing.Color.Black
        Me.gcn報告年.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn報告年.Size = New System.Drawing.Size(42, 24)
        Me.gcn報告年.Spin.AllowSpin = False
        Me.gcn報告年.TabIndex = 10
        Me.gcn報告年.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gcn報告年.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf報告年
        '
        Me.gcf報告年.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf報告年.Location = New System.Drawing.Point(170, 33)
        Me.gcf報告年.Name = "gcf報告年"
        Me.gcf報告年.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf報告年.Size = New System.Drawing.Size(24, 24)
        Me.gcf報告年.TabIndex = 5
        Me.gcf報告年.Text = "年"
        Me.gcf報告年.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf報告年.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn報告月
        '
        Me.gcn報告月.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn報告月.AlternateText.DisplayZero.Text = " "
        Me.gcn報告月.BackColor = System.Drawing.Color.White
        Me.gcn報告月.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn報告月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn報告月.DisabledBackColor = System.Drawing.Color.White
        Me.gcn報告月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn報告月.DropDown.AllowDrop = False
        Me.gcn報告月.Fields.DecimalPart.MaxDigits = 0
        Me.gcn報告月.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn報告月.Fields.IntegerPart.MaxDigits = 2
        Me.gcn報告月.Fields.IntegerPart.MinDigits = 1
        Me.gcn報告月.ForeColor = System.Drawing.Color.Black
        Me.gcn報告月.HighlightText = True
        Me.gcn報告月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn報告月.Location = New System.Drawing.Point(197, 33)
        Me.gcn報告月.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcn報告月.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn報告月.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn報告月.Name = "gcn報告月"
        Me.gcn報告月.NegativeColor = System.Drawing.Color.Black
        Me.gcn報告月.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn報告月.Size = New System.Drawing.Size(27, 24)
        Me.gcn報告月.Spin.AllowSpin = False
        Me.gcn報告月.TabIndex = 11
        Me.gcn報告月.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn報告月.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf報告月
        '
        Me.gcf報告月.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf報告月.Location = New System.Drawing.Point(227, 33)
        Me.gcf報告月.Name = "gcf報告月"
        Me.gcf報告月.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf報告月.Size = New System.Drawing.Size(24, 24)
        Me.gcf報告月.TabIndex = 7
        Me.gcf報告月.Text = "月"
        Me.gcf報告月.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf報告月.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcn報告日
        '
        Me.gcn報告日.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Disable
        Me.gcn報告日.AlternateText.DisplayZero.Text = " "
        Me.gcn報告日.BackColor = System.Drawing.Color.White
        Me.gcn報告日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn報告日.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn報告日.DisabledBackColor = System.Drawing.Color.White
        Me.gcn報告日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn報告日.DropDown.AllowDrop = False
        Me.gcn報告日.Fields.DecimalPart.MaxDigits = 0
        Me.gcn報告日.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn報告日.Fields.IntegerPart.MaxDigits = 2
        Me.gcn報告日.Fields.IntegerPart.MinDigits = 1
        Me.gcn報告日.ForeColor = System.Drawing.Color.Black
        Me.gcn報告日.HighlightText = True
        Me.gcn報告日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn報告日.Location = New System.Drawing.Point(254, 33)
        Me.gcn報告日.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Character
        Me.gcn報告日.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn報告日.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn報告日.Name = "gcn報告日"
        Me.gcn報告日.NegativeColor = System.Drawing.Color.Black
        Me.gcn報告日.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn報告日.Size = New System.Drawing.Size(27, 24)
        Me.gcn報告日.Spin.AllowSpin = False
        Me.gcn報告日.TabIndex = 12
        Me.gcn報告日.Value = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn報告日.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcf報告日
        '
        Me.gcf報告日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf報告日.Location = New System.Drawing.Point(284, 33)
        Me.gcf報告日.Name = "gcf報告日"
        Me.gcf報告日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf報告日.Size = New System.Drawing.Size(24, 24)
        Me.gcf報告日.TabIndex = 9
        Me.gcf報告日.Text = "日"
        Me.gcf報告日.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf報告日.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Default
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.Default, GrapeCity.Win.Containers.CaptionOrientation.Default, GrapeCity.Win.Common.TextWrapMode.Default)
        Me.cntButtons.Controls.Add(Me.gcc操作案内)
        Me.cntButtons.Controls.Add(Me.linライン1)
        Me.cntButtons.Controls.Add(Me.linライン2)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcf操作案内2)
        Me.cntButtons.Controls.Add(Me.gcb実行)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(3, 211)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(718, 108)
        Me.cntButtons.TabIndex = 2
        '
        'gcc操作案内
        '
        Me.gcc操作案内.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc操作案内.DisabledForeColor = System.Drawing.Color.White
        Me.gcc操作案内.ForeColor = System.Drawing.Color.White
        Me.gcc操作案内.Location = New System.Drawing.Point(5, 6)
        Me.gcc操作案内.Name = "gcc操作案内"
        Me.gcc操作案内.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc操作案内.Size = New System.Drawing.Size(120, 24)
        Me.gcc操作案内.TabIndex = 0
        Me.gcc操作案内.Text = "【操作案内】"
        Me.gcc操作案内.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcc操作案内.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン1
        '
        Me.linライン1.BackColor = System.Drawing.Color.Black
        Me.linライン1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン1.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン1.Location = New System.Drawing.Point(125, 29)
        Me.linライン1.Name = "linライン1"
        Me.linライン1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン1.Size = New System.Drawing.Size(570, 1)
        Me.linライン1.TabIndex = 2
        Me.linライン1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'linライン2
        '
        Me.linライン2.BackColor = System.Drawing.Color.Black
        Me.linライン2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linライン2.DisabledForeColor = System.Drawing.Color.Black
        Me.linライン2.Location = New System.Drawing.Point(125, 53)
        Me.linライン2.Name = "linライン2"
        Me.linライン2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.linライン2.Size = New System.Drawing.Size(570, 1)
        Me.linライン2.TabIndex = 4
        Me.linライン2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Right
        Me.linライン2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(125, 6)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(495, 24)
        Me.gcf操作案内1.TabIndex = 1
        Me.gcf操作案内1.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf操作案内2
        '
        Me.gcf操作案内2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内2.Location = New System.Drawing.Point(125, 30)
        Me.gcf操作案内2.Name = "gcf操作案内2"
        Me.gcf操作案内2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内2.Size = New System.Drawing.Size(495, 24)
        Me.gcf操作案内2.TabIndex = 3
        Me.gcf操作案内2.Text = "xxxx-xxxx1xxxx-xxxx2xxxx-xxxx3xxxx-xxxx4"
        Me.gcf操作案内2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb実行
        '
        Me.gcb実行.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb実行.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb実行.Location = New System.Drawing.Point(390, 70)
        Me.gcb実行.Name = "gcb実行"
        Me.gcb実行.PreventMultipleClick = True
        Me.gcb実行.Size = New System.Drawing.Size(105, 27)
        Me.gcb実行.TabIndex = 13
        Me.gcb実行.Text = "Excel(F3)"
        Me.gcb実行.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(495, 70)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(105, 27)
        Me.gcb取消.TabIndex = 14
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(600, 70)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(105, 27)
        Me.gcb終了.TabIndex = 15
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(724, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'MYZMI110F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(724, 324)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MYZMI110F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "栄養管理報告書"
        Me.cntBody.ResumeLayout(False)
        CType(Me.gcn対象年2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象月2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn処理選択, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象年1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn対象月1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn範囲指定FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn範囲指定TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn集計方法, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBodySub.ResumeLayout(False)
        CType(Me.gcnセンター学校, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn報告年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn報告月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn報告日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn報告日 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn報告月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn報告年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf報告日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf報告月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf報告年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb実行 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcc処理選択 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象年月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理選択 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn処理選択 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntBodySub As System.Windows.Forms.Panel
    Friend WithEvents gcc報告日付 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccセンター学校 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc集計方法 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc範囲指定 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象年1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象年1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象月1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象月1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf範囲指定範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn範囲指定TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn範囲指定FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf集計方法 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn集計方法 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcfセンター学校 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnセンター学校 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf範囲指定 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象年2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象年2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn対象月2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf対象月2 As GrapeCity.Win.Buttons.GcLabel
End Class

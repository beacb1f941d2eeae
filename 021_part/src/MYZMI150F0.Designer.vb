<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MYZMI150F0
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
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn期間日TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間日FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年FR = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間月TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn期間年TO = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gct食品コードTO = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gct食品コードFR = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcf五訂食品範囲 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb作成 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.cnt食品名 = New GrapeCity.Win.Containers.GcContainer()
        Me.rdo正式名 = New System.Windows.Forms.RadioButton()
        Me.rdo略名 = New System.Windows.Forms.RadioButton()
        Me.cnt作成方法 = New GrapeCity.Win.Containers.GcContainer()
        Me.rdo発注データ = New System.Windows.Forms.RadioButton()
        Me.rdo納入データ = New System.Windows.Forms.RadioButton()
        Me.gcc食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc作成方法 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日TO = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf月FR = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf年FR = New GrapeCity.Win.Buttons.GcLabel()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間月TO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn期間年TO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        CType(Me.gct食品コードTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gct食品コードFR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnt食品名.SuspendLayout()
        Me.cnt作成方法.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn期間日TO
        '
        Me.gcn期間日TO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間日TO.BackColor = System.Drawing.Color.White
        Me.gcn期間日TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {0}
        Me.gcn期間日TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField1})
        Me.gcn期間日TO.DropDown.AllowDrop = False
        Me.gcn期間日TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日TO.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn期間日TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間日TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日TO.HighlightText = True
        Me.gcn期間日TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日TO.Location = New System.Drawing.Point(264, 45)
        Me.gcn期間日TO.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日TO.Name = "gcn期間日TO"
        Me.gcn期間日TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間日TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日TO.Spin.AllowSpin = False
        Me.gcn期間日TO.TabIndex = 10
        Me.gcn期間日TO.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日TO.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn期間日FR
        '
        Me.gcn期間日FR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間日FR.BackColor = System.Drawing.Color.White
        Me.gcn期間日FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間日FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間日FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間日FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {0}
        Me.gcn期間日FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField2})
        Me.gcn期間日FR.DropDown.AllowDrop = False
        Me.gcn期間日FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間日FR.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn期間日FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間日FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間日FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間日FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間日FR.HighlightText = True
        Me.gcn期間日FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間日FR.Location = New System.Drawing.Point(264, 15)
        Me.gcn期間日FR.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.gcn期間日FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間日FR.Name = "gcn期間日FR"
        Me.gcn期間日FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間日FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間日FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間日FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間日FR.Spin.AllowSpin = False
        Me.gcn期間日FR.TabIndex = 4
        Me.gcn期間日FR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.gcn期間日FR.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn期間月FR
        '
        Me.gcn期間月FR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間月FR.BackColor = System.Drawing.Color.White
        Me.gcn期間月FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間月FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間月FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間月FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {0}
        Me.gcn期間月FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField3})
        Me.gcn期間月FR.DropDown.AllowDrop = False
        Me.gcn期間月FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間月FR.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn期間月FR.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間月FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間月FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間月FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月FR.HighlightText = True
        Me.gcn期間月FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月FR.Location = New System.Drawing.Point(207, 15)
        Me.gcn期間月FR.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月FR.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間月FR.Name = "gcn期間月FR"
        Me.gcn期間月FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間月FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間月FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月FR.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月FR.Spin.AllowSpin = False
        Me.gcn期間月FR.TabIndex = 2
        Me.gcn期間月FR.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月FR.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn期間年FR
        '
        Me.gcn期間年FR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間年FR.BackColor = System.Drawing.Color.White
        Me.gcn期間年FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn期間年FR, "【作成開始日】")
        Me.gcn期間年FR.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間年FR.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間年FR.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField4.GroupSizes = New Integer() {0}
        Me.gcn期間年FR.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField4})
        Me.gcn期間年FR.DropDown.AllowDrop = False
        Me.gcn期間年FR.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間年FR.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn期間年FR.Fields.IntegerPart.MaxDigits = 4
        Me.gcn期間年FR.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間年FR.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間年FR.ForeColor = System.Drawing.Color.Black
        Me.gcn期間年FR.HighlightText = True
        Me.gcn期間年FR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間年FR.Location = New System.Drawing.Point(136, 15)
        Me.gcn期間年FR.Name = "gcn期間年FR"
        Me.gcn期間年FR.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間年FR, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間年FR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年FR.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年FR.Spin.AllowSpin = False
        Me.gcn期間年FR.TabIndex = 0
        Me.gcn期間年FR.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年FR.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn期間月TO
        '
        Me.gcn期間月TO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間月TO.BackColor = System.Drawing.Color.White
        Me.gcn期間月TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn期間月TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間月TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間月TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField5.GroupSizes = New Integer() {0}
        Me.gcn期間月TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField5})
        Me.gcn期間月TO.DropDown.AllowDrop = False
        Me.gcn期間月TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間月TO.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn期間月TO.Fields.IntegerPart.MaxDigits = 2
        Me.gcn期間月TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間月TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間月TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間月TO.HighlightText = True
        Me.gcn期間月TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間月TO.Location = New System.Drawing.Point(207, 45)
        Me.gcn期間月TO.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月TO.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gcn期間月TO.Name = "gcn期間月TO"
        Me.gcn期間月TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間月TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間月TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間月TO.Size = New System.Drawing.Size(26, 24)
        Me.gcn期間月TO.Spin.AllowSpin = False
        Me.gcn期間月TO.TabIndex = 8
        Me.gcn期間月TO.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.gcn期間月TO.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gcn期間年TO
        '
        Me.gcn期間年TO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gcn期間年TO.BackColor = System.Drawing.Color.White
        Me.gcn期間年TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gcn期間年TO, "　　【終了日】")
        Me.gcn期間年TO.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn期間年TO.DisabledBackColor = System.Drawing.Color.White
        Me.gcn期間年TO.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField6.GroupSizes = New Integer() {0}
        Me.gcn期間年TO.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField6})
        Me.gcn期間年TO.DropDown.AllowDrop = False
        Me.gcn期間年TO.Fields.DecimalPart.MaxDigits = 0
        Me.gcn期間年TO.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.gcn期間年TO.Fields.IntegerPart.MaxDigits = 4
        Me.gcn期間年TO.Fields.IntegerPart.MinDigits = 1
        Me.gcn期間年TO.Fields.SignPrefix.NegativePattern = ""
        Me.gcn期間年TO.ForeColor = System.Drawing.Color.Black
        Me.gcn期間年TO.HighlightText = True
        Me.gcn期間年TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn期間年TO.Location = New System.Drawing.Point(136, 45)
        Me.gcn期間年TO.Name = "gcn期間年TO"
        Me.gcn期間年TO.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn期間年TO, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.gcn期間年TO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn期間年TO.Size = New System.Drawing.Size(42, 24)
        Me.gcn期間年TO.Spin.AllowSpin = False
        Me.gcn期間年TO.TabIndex = 6
        Me.gcn期間年TO.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        Me.gcn期間年TO.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(130, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), CType(1, GrapeCity.Win.Common.TextHAlign), CType(2, GrapeCity.Win.Common.TextVAlign), CType(0, GrapeCity.Win.Common.TextEffect), CType(0, GrapeCity.Win.Containers.CaptionOrientation), CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cntBody.Controls.Add(Me.gct食品コードTO)
        Me.cntBody.Controls.Add(Me.gct食品コードFR)
        Me.cntBody.Controls.Add(Me.gcf五訂食品範囲)
        Me.cntBody.Controls.Add(Me.gcn期間月TO)
        Me.cntBody.Controls.Add(Me.gcn期間年TO)
        Me.cntBody.Controls.Add(Me.gcf月TO)
        Me.cntBody.Controls.Add(Me.gcf年TO)
        Me.cntBody.Controls.Add(Me.gcb取消)
        Me.cntBody.Controls.Add(Me.gcb作成)
        Me.cntBody.Controls.Add(Me.gcb終了)
        Me.cntBody.Controls.Add(Me.cnt食品名)
        Me.cntBody.Controls.Add(Me.cnt作成方法)
        Me.cntBody.Controls.Add(Me.gcc食品名)
        Me.cntBody.Controls.Add(Me.gcc作成方法)
        Me.cntBody.Controls.Add(Me.gcn期間日TO)
        Me.cntBody.Controls.Add(Me.gcf日TO)
        Me.cntBody.Controls.Add(Me.gcn期間日FR)
        Me.cntBody.Controls.Add(Me.gcf日)
        Me.cntBody.Controls.Add(Me.gcn期間月FR)
        Me.cntBody.Controls.Add(Me.gcn期間年FR)
        Me.cntBody.Controls.Add(Me.gcf月FR)
        Me.cntBody.Controls.Add(Me.gcf年FR)
        Me.cntBody.Location = New System.Drawing.Point(3, 24)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(528, 219)
        Me.cntBody.TabIndex = 1
        '
        'gct食品コードTO
        '
        Me.gct食品コードTO.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct食品コードTO.BackColor = System.Drawing.Color.White
        Me.gct食品コードTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct食品コードTO.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コードTO.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コードTO.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コードTO.DropDown.AllowDrop = False
        Me.gct食品コードTO.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コードTO.HighlightText = True
        Me.gct食品コードTO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コードTO.Location = New System.Drawing.Point(252, 75)
        Me.gct食品コードTO.MaxLength = 7
        Me.gct食品コードTO.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct食品コードTO.Name = "gct食品コードTO"
        Me.gct食品コードTO.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コードTO.Size = New System.Drawing.Size(65, 24)
        Me.gct食品コードTO.TabIndex = 14
        Me.gct食品コードTO.Text = "ZZZZZZZ"
        Me.gct食品コードTO.WrapMode = CType(0, GrapeCity.Win.Editors.WrapMode)
        '
        'gct食品コードFR
        '
        Me.gct食品コードFR.AcceptsCrLf = CType(2, GrapeCity.Win.Editors.CrLfMode)
        Me.gct食品コードFR.BackColor = System.Drawing.Color.White
        Me.gct食品コードFR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntBody.SetCaptionText(Me.gct食品コードFR, "【五訂食品範囲】")
        Me.gct食品コードFR.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct食品コードFR.DisabledBackColor = System.Drawing.Color.White
        Me.gct食品コードFR.DisabledForeColor = System.Drawing.Color.Black
        Me.gct食品コードFR.DropDown.AllowDrop = False
        Me.gct食品コードFR.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gct食品コードFR.HighlightText = True
        Me.gct食品コードFR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gct食品コードFR.Location = New System.Drawing.Point(136, 75)
        Me.gct食品コードFR.MaxLength = 7
        Me.gct食品コードFR.MaxLengthUnit = CType(1, GrapeCity.Win.Editors.LengthUnit)
        Me.gct食品コードFR.Name = "gct食品コードFR"
        Me.gct食品コードFR.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct食品コードFR.Size = New System.Drawing.Size(65, 24)
        Me.gct食品コードFR.TabIndex = 12
        Me.gct食品コードFR.Text = "ZZZZZZZ"
        Me.gct食品コードFR.WrapMode = CType(0, GrapeCity.Win.Editors.WrapMode)
        '
        'gcf五訂食品範囲
        '
        Me.gcf五訂食品範囲.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf五訂食品範囲.Location = New System.Drawing.Point(213, 75)
        Me.gcf五訂食品範囲.Name = "gcf五訂食品範囲"
        Me.gcf五訂食品範囲.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf五訂食品範囲.Size = New System.Drawing.Size(26, 24)
        Me.gcf五訂食品範囲.TabIndex = 13
        Me.gcf五訂食品範囲.Text = "～"
        Me.gcf五訂食品範囲.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf五訂食品範囲.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf月TO
        '
        Me.gcf月TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月TO.Location = New System.Drawing.Point(234, 45)
        Me.gcf月TO.Name = "gcf月TO"
        Me.gcf月TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf月TO.TabIndex = 9
        Me.gcf月TO.Text = "月"
        Me.gcf月TO.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf月TO.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf年TO
        '
        Me.gcf年TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年TO.Location = New System.Drawing.Point(178, 45)
        Me.gcf年TO.Name = "gcf年TO"
        Me.gcf年TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年TO.Size = New System.Drawing.Size(23, 24)
        Me.gcf年TO.TabIndex = 7
        Me.gcf年TO.Text = "年"
        Me.gcf年TO.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf年TO.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(201, 177)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(120, 27)
        Me.gcb取消.TabIndex = 20
        Me.gcb取消.Text = "取消(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb作成
        '
        Me.gcb作成.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb作成.Location = New System.Drawing.Point(78, 177)
        Me.gcb作成.Name = "gcb作成"
        Me.gcb作成.PreventMultipleClick = True
        Me.gcb作成.Size = New System.Drawing.Size(120, 27)
        Me.gcb作成.TabIndex = 19
        Me.gcb作成.Text = "Excel(F3)"
        Me.gcb作成.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(324, 177)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(120, 27)
        Me.gcb終了.TabIndex = 21
        Me.gcb終了.Text = "終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'cnt食品名
        '
        Me.cnt食品名.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cnt食品名.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), CType(1, GrapeCity.Win.Common.TextHAlign), CType(2, GrapeCity.Win.Common.TextVAlign), CType(0, GrapeCity.Win.Common.TextEffect), CType(0, GrapeCity.Win.Containers.CaptionOrientation), CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cnt食品名.Controls.Add(Me.rdo正式名)
        Me.cnt食品名.Controls.Add(Me.rdo略名)
        Me.cnt食品名.Location = New System.Drawing.Point(136, 135)
        Me.cnt食品名.Name = "cnt食品名"
        Me.cnt食品名.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt食品名.Size = New System.Drawing.Size(200, 25)
        Me.cnt食品名.TabIndex = 18
        '
        'rdo正式名
        '
        Me.rdo正式名.AutoSize = True
        Me.rdo正式名.Location = New System.Drawing.Point(117, 3)
        Me.rdo正式名.Name = "rdo正式名"
        Me.rdo正式名.Size = New System.Drawing.Size(74, 20)
        Me.rdo正式名.TabIndex = 1
        Me.rdo正式名.TabStop = True
        Me.rdo正式名.Text = "正式名"
        Me.rdo正式名.UseVisualStyleBackColor = True
        '
        'rdo略名
        '
        Me.rdo略名.AutoSize = True
        Me.rdo略名.Location = New System.Drawing.Point(3, 1)
        Me.rdo略名.Name = "rdo略名"
        Me.rdo略名.Size = New System.Drawing.Size(58, 20)
        Me.rdo略名.TabIndex = 0
        Me.rdo略名.TabStop = True
        Me.rdo略名.Text = "略名"
        Me.rdo略名.UseVisualStyleBackColor = True
        '
        'cnt作成方法
        '
        Me.cnt作成方法.ApplyCaptionFormat = CType(1, GrapeCity.Win.Containers.ApplyToChild)
        Me.cnt作成方法.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), CType(1, GrapeCity.Win.Common.TextHAlign), CType(2, GrapeCity.Win.Common.TextVAlign), CType(0, GrapeCity.Win.Common.TextEffect), CType(0, GrapeCity.Win.Containers.CaptionOrientation), CType(0, GrapeCity.Win.Common.TextWrapMode))
        Me.cnt作成方法.Controls.Add(Me.rdo発注データ)
        Me.cnt作成方法.Controls.Add(Me.rdo納入データ)
        Me.cnt作成方法.Location = New System.Drawing.Point(136, 105)
        Me.cnt作成方法.Name = "cnt作成方法"
        Me.cnt作成方法.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cnt作成方法.Size = New System.Drawing.Size(317, 25)
        Me.cnt作成方法.TabIndex = 16
        '
        'rdo発注データ
        '
        Me.rdo発注データ.AutoSize = True
        Me.rdo発注データ.Location = New System.Drawing.Point(162, 3)
        Me.rdo発注データ.Name = "rdo発注データ"
        Me.rdo発注データ.Size = New System.Drawing.Size(154, 20)
        Me.rdo発注データ.TabIndex = 1
        Me.rdo発注データ.TabStop = True
        Me.rdo発注データ.Text = "発注ﾃﾞｰﾀより作成"
        Me.rdo発注データ.UseVisualStyleBackColor = True
        '
        'rdo納入データ
        '
        Me.rdo納入データ.AutoSize = True
        Me.rdo納入データ.Location = New System.Drawing.Point(3, 1)
        Me.rdo納入データ.Name = "rdo納入データ"
        Me.rdo納入データ.Size = New System.Drawing.Size(154, 20)
        Me.rdo納入データ.TabIndex = 0
        Me.rdo納入データ.TabStop = True
        Me.rdo納入データ.Text = "納入ﾃﾞｰﾀより作成"
        Me.rdo納入データ.UseVisualStyleBackColor = True
        '
        'gcc食品名
        '
        Me.gcc食品名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc食品名.DisabledForeColor = System.Drawing.Color.White
        Me.gcc食品名.ForeColor = System.Drawing.Color.White
        Me.gcc食品名.Location = New System.Drawing.Point(6, 135)
        Me.gcc食品名.Name = "gcc食品名"
        Me.gcc食品名.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc食品名.Size = New System.Drawing.Size(130, 24)
        Me.gcc食品名.TabIndex = 17
        Me.gcc食品名.Text = "【食品名】"
        Me.gcc食品名.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc食品名.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcc作成方法
        '
        Me.gcc作成方法.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc作成方法.DisabledForeColor = System.Drawing.Color.White
        Me.gcc作成方法.ForeColor = System.Drawing.Color.White
        Me.gcc作成方法.Location = New System.Drawing.Point(6, 105)
        Me.gcc作成方法.Name = "gcc作成方法"
        Me.gcc作成方法.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc作成方法.Size = New System.Drawing.Size(130, 24)
        Me.gcc作成方法.TabIndex = 15
        Me.gcc作成方法.Text = "【作成方法】"
        Me.gcc作成方法.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcc作成方法.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf日TO
        '
        Me.gcf日TO.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日TO.Location = New System.Drawing.Point(290, 45)
        Me.gcf日TO.Name = "gcf日TO"
        Me.gcf日TO.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日TO.Size = New System.Drawing.Size(26, 24)
        Me.gcf日TO.TabIndex = 11
        Me.gcf日TO.Text = "日"
        Me.gcf日TO.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf日TO.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf日
        '
        Me.gcf日.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf日.Location = New System.Drawing.Point(290, 15)
        Me.gcf日.Name = "gcf日"
        Me.gcf日.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf日.Size = New System.Drawing.Size(26, 24)
        Me.gcf日.TabIndex = 5
        Me.gcf日.Text = "日"
        Me.gcf日.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf日.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf月FR
        '
        Me.gcf月FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf月FR.Location = New System.Drawing.Point(234, 15)
        Me.gcf月FR.Name = "gcf月FR"
        Me.gcf月FR.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf月FR.Size = New System.Drawing.Size(26, 24)
        Me.gcf月FR.TabIndex = 3
        Me.gcf月FR.Text = "月"
        Me.gcf月FR.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf月FR.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gcf年FR
        '
        Me.gcf年FR.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf年FR.Location = New System.Drawing.Point(178, 15)
        Me.gcf年FR.Name = "gcf年FR"
        Me.gcf年FR.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf年FR.Size = New System.Drawing.Size(23, 24)
        Me.gcf年FR.TabIndex = 1
        Me.gcf年FR.Text = "年"
        Me.gcf年FR.TextHAlign = CType(1, GrapeCity.Win.Common.TextHAlign)
        Me.gcf年FR.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(534, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'MYZMI150F0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(534, 248)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MYZMI150F0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        CType(Me.gcn期間日TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間日FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間月TO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn期間年TO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        CType(Me.gct食品コードTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gct食品コードFR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnt食品名.ResumeLayout(False)
        Me.cnt食品名.PerformLayout()
        Me.cnt作成方法.ResumeLayout(False)
        Me.cnt作成方法.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb作成 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月FR As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年FR As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt作成方法 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents rdo発注データ As System.Windows.Forms.RadioButton
    Friend WithEvents rdo納入データ As System.Windows.Forms.RadioButton
    Friend WithEvents gcc作成方法 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
    Friend WithEvents cnt食品名 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents rdo正式名 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo略名 As System.Windows.Forms.RadioButton
    Friend WithEvents gcc食品名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年TO As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf五訂食品範囲 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gct食品コードTO As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gct食品コードFR As GrapeCity.Win.Editors.GcTextBox
End Class

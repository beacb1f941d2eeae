<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKYD010_MainF4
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
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gcn料理コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn出来上り量4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn出来上り量3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn出来上り量2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn出来上り量1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn正味使用量4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn正味使用量3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn正味使用量2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn正味使用量1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcn使用釜数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf操作案内1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb更新 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc料理コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gct料理名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc対象名4_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象名3_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象名2_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象名1_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc出来上り量_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc正味使用量_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc対象名_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc使用釜数_S1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        CType(Me.gcn料理コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn出来上り量4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn出来上り量3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn出来上り量2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn出来上り量1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn正味使用量4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn正味使用量3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn正味使用量2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn正味使用量1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcn使用釜数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons.SuspendLayout()
        Me.cntHead.SuspendLayout()
        CType(Me.gct料理名称, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcn料理コード
        '
        Me.gcn料理コード.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn料理コード.BackColor = System.Drawing.Color.White
        Me.gcn料理コード.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn料理コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gcn料理コード.DisabledBackColor = System.Drawing.Color.White
        Me.gcn料理コード.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn料理コード.DropDown.AllowDrop = False
        Me.gcn料理コード.Fields.DecimalPart.MaxDigits = 0
        Me.gcn料理コード.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn料理コード.Fields.IntegerPart.MaxDigits = 7
        Me.gcn料理コード.Fields.IntegerPart.MinDigits = 7
        Me.gcn料理コード.Fields.SignPrefix.NegativePattern = ""
        Me.gcn料理コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcn料理コード.ForeColor = System.Drawing.Color.Black
        Me.gcn料理コード.HighlightText = True
        Me.gcn料理コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn料理コード.Location = New System.Drawing.Point(72, 0)
        Me.gcn料理コード.Name = "gcn料理コード"
        Me.gcn料理コード.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn料理コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn料理コード.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn料理コード.Size = New System.Drawing.Size(66, 24)
        Me.gcn料理コード.Spin.AllowSpin = False
        Me.gcn料理コード.TabIndex = 1
        Me.gcn料理コード.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn出来上り量4
        '
        Me.gcn出来上り量4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn出来上り量4.AllowDeleteToNull = True
        Me.gcn出来上り量4.BackColor = System.Drawing.Color.White
        Me.gcn出来上り量4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn出来上り量4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn出来上り量4.DisabledBackColor = System.Drawing.Color.White
        Me.gcn出来上り量4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量4.DropDown.AllowDrop = False
        Me.gcn出来上り量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn出来上り量4.Fields.DecimalPart.MinDigits = 2
        Me.gcn出来上り量4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn出来上り量4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn出来上り量4.Fields.IntegerPart.MinDigits = 1
        Me.gcn出来上り量4.ForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量4.HighlightText = True
        Me.gcn出来上り量4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn出来上り量4.Location = New System.Drawing.Point(320, 94)
        Me.gcn出来上り量4.Name = "gcn出来上り量4"
        Me.gcn出来上り量4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn出来上り量4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn出来上り量4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn出来上り量4.Size = New System.Drawing.Size(73, 24)
        Me.gcn出来上り量4.Spin.AllowSpin = False
        Me.gcn出来上り量4.TabIndex = 16
        Me.gcn出来上り量4.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn出来上り量4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn出来上り量3
        '
        Me.gcn出来上り量3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn出来上り量3.AllowDeleteToNull = True
        Me.gcn出来上り量3.BackColor = System.Drawing.Color.White
        Me.gcn出来上り量3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn出来上り量3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn出来上り量3.DisabledBackColor = System.Drawing.Color.White
        Me.gcn出来上り量3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量3.DropDown.AllowDrop = False
        Me.gcn出来上り量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn出来上り量3.Fields.DecimalPart.MinDigits = 2
        Me.gcn出来上り量3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn出来上り量3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn出来上り量3.Fields.IntegerPart.MinDigits = 1
        Me.gcn出来上り量3.ForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量3.HighlightText = True
        Me.gcn出来上り量3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn出来上り量3.Location = New System.Drawing.Point(248, 94)
        Me.gcn出来上り量3.Name = "gcn出来上り量3"
        Me.gcn出来上り量3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn出来上り量3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn出来上り量3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn出来上り量3.Size = New System.Drawing.Size(73, 24)
        Me.gcn出来上り量3.Spin.AllowSpin = False
        Me.gcn出来上り量3.TabIndex = 15
        Me.gcn出来上り量3.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn出来上り量3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn出来上り量2
        '
        Me.gcn出来上り量2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn出来上り量2.AllowDeleteToNull = True
        Me.gcn出来上り量2.BackColor = System.Drawing.Color.White
        Me.gcn出来上り量2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn出来上り量2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn出来上り量2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn出来上り量2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量2.DropDown.AllowDrop = False
        Me.gcn出来上り量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn出来上り量2.Fields.DecimalPart.MinDigits = 2
        Me.gcn出来上り量2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn出来上り量2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn出来上り量2.Fields.IntegerPart.MinDigits = 1
        Me.gcn出来上り量2.ForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量2.HighlightText = True
        Me.gcn出来上り量2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn出来上り量2.Location = New System.Drawing.Point(176, 94)
        Me.gcn出来上り量2.Name = "gcn出来上り量2"
        Me.gcn出来上り量2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn出来上り量2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn出来上り量2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn出来上り量2.Size = New System.Drawing.Size(73, 24)
        Me.gcn出来上り量2.Spin.AllowSpin = False
        Me.gcn出来上り量2.TabIndex = 14
        Me.gcn出来上り量2.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn出来上り量2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn出来上り量1
        '
        Me.gcn出来上り量1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn出来上り量1.AllowDeleteToNull = True
        Me.gcn出来上り量1.BackColor = System.Drawing.Color.White
        Me.gcn出来上り量1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn出来上り量1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn出来上り量1.DisabledBackColor = System.Drawing.Color.White
        Me.gcn出来上り量1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量1.DropDown.AllowDrop = False
        Me.gcn出来上り量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn出来上り量1.Fields.DecimalPart.MinDigits = 2
        Me.gcn出来上り量1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn出来上り量1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn出来上り量1.Fields.IntegerPart.MinDigits = 1
        Me.gcn出来上り量1.ForeColor = System.Drawing.Color.Black
        Me.gcn出来上り量1.HighlightText = True
        Me.gcn出来上り量1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn出来上り量1.Location = New System.Drawing.Point(104, 94)
        Me.gcn出来上り量1.Name = "gcn出来上り量1"
        Me.gcn出来上り量1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn出来上り量1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn出来上り量1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn出来上り量1.Size = New System.Drawing.Size(73, 24)
        Me.gcn出来上り量1.Spin.AllowSpin = False
        Me.gcn出来上り量1.TabIndex = 13
        Me.gcn出来上り量1.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn出来上り量1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn正味使用量4
        '
        Me.gcn正味使用量4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn正味使用量4.AllowDeleteToNull = True
        Me.gcn正味使用量4.BackColor = System.Drawing.Color.White
        Me.gcn正味使用量4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn正味使用量4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn正味使用量4.DisabledBackColor = System.Drawing.Color.White
        Me.gcn正味使用量4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量4.DropDown.AllowDrop = False
        Me.gcn正味使用量4.Enabled = False
        Me.gcn正味使用量4.Fields.DecimalPart.MaxDigits = 2
        Me.gcn正味使用量4.Fields.DecimalPart.MinDigits = 2
        Me.gcn正味使用量4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn正味使用量4.Fields.IntegerPart.MaxDigits = 4
        Me.gcn正味使用量4.Fields.IntegerPart.MinDigits = 1
        Me.gcn正味使用量4.ForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量4.HighlightText = True
        Me.gcn正味使用量4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn正味使用量4.Location = New System.Drawing.Point(320, 71)
        Me.gcn正味使用量4.Name = "gcn正味使用量4"
        Me.gcn正味使用量4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn正味使用量4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn正味使用量4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn正味使用量4.Size = New System.Drawing.Size(73, 24)
        Me.gcn正味使用量4.Spin.AllowSpin = False
        Me.gcn正味使用量4.TabIndex = 11
        Me.gcn正味使用量4.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn正味使用量4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn正味使用量3
        '
        Me.gcn正味使用量3.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn正味使用量3.AllowDeleteToNull = True
        Me.gcn正味使用量3.BackColor = System.Drawing.Color.White
        Me.gcn正味使用量3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn正味使用量3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn正味使用量3.DisabledBackColor = System.Drawing.Color.White
        Me.gcn正味使用量3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量3.DropDown.AllowDrop = False
        Me.gcn正味使用量3.Enabled = False
        Me.gcn正味使用量3.Fields.DecimalPart.MaxDigits = 2
        Me.gcn正味使用量3.Fields.DecimalPart.MinDigits = 2
        Me.gcn正味使用量3.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn正味使用量3.Fields.IntegerPart.MaxDigits = 4
        Me.gcn正味使用量3.Fields.IntegerPart.MinDigits = 1
        Me.gcn正味使用量3.ForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量3.HighlightText = True
        Me.gcn正味使用量3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn正味使用量3.Location = New System.Drawing.Point(248, 71)
        Me.gcn正味使用量3.Name = "gcn正味使用量3"
        Me.gcn正味使用量3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn正味使用量3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn正味使用量3.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn正味使用量3.Size = New System.Drawing.Size(73, 24)
        Me.gcn正味使用量3.Spin.AllowSpin = False
        Me.gcn正味使用量3.TabIndex = 10
        Me.gcn正味使用量3.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn正味使用量3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn正味使用量2
        '
        Me.gcn正味使用量2.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn正味使用量2.AllowDeleteToNull = True
        Me.gcn正味使用量2.BackColor = System.Drawing.Color.White
        Me.gcn正味使用量2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn正味使用量2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn正味使用量2.DisabledBackColor = System.Drawing.Color.White
        Me.gcn正味使用量2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量2.DropDown.AllowDrop = False
        Me.gcn正味使用量2.Enabled = False
        Me.gcn正味使用量2.Fields.DecimalPart.MaxDigits = 2
        Me.gcn正味使用量2.Fields.DecimalPart.MinDigits = 2
        Me.gcn正味使用量2.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn正味使用量2.Fields.IntegerPart.MaxDigits = 4
        Me.gcn正味使用量2.Fields.IntegerPart.MinDigits = 1
        Me.gcn正味使用量2.ForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量2.HighlightText = True
        Me.gcn正味使用量2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn正味使用量2.Location = New System.Drawing.Point(176, 71)
        Me.gcn正味使用量2.Name = "gcn正味使用量2"
        Me.gcn正味使用量2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn正味使用量2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn正味使用量2.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn正味使用量2.Size = New System.Drawing.Size(73, 24)
        Me.gcn正味使用量2.Spin.AllowSpin = False
        Me.gcn正味使用量2.TabIndex = 9
        Me.gcn正味使用量2.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn正味使用量2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn正味使用量1
        '
        Me.gcn正味使用量1.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn正味使用量1.AllowDeleteToNull = True
        Me.gcn正味使用量1.BackColor = System.Drawing.Color.White
        Me.gcn正味使用量1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn正味使用量1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn正味使用量1.DisabledBackColor = System.Drawing.Color.White
        Me.gcn正味使用量1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量1.DropDown.AllowDrop = False
        Me.gcn正味使用量1.Enabled = False
        Me.gcn正味使用量1.Fields.DecimalPart.MaxDigits = 2
        Me.gcn正味使用量1.Fields.DecimalPart.MinDigits = 2
        Me.gcn正味使用量1.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn正味使用量1.Fields.IntegerPart.MaxDigits = 4
        Me.gcn正味使用量1.Fields.IntegerPart.MinDigits = 1
        Me.gcn正味使用量1.ForeColor = System.Drawing.Color.Black
        Me.gcn正味使用量1.HighlightText = True
        Me.gcn正味使用量1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn正味使用量1.Location = New System.Drawing.Point(104, 71)
        Me.gcn正味使用量1.Name = "gcn正味使用量1"
        Me.gcn正味使用量1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn正味使用量1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn正味使用量1.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn正味使用量1.Size = New System.Drawing.Size(73, 24)
        Me.gcn正味使用量1.Spin.AllowSpin = False
        Me.gcn正味使用量1.TabIndex = 8
        Me.gcn正味使用量1.Value = New Decimal(New Integer() {123456, 0, 0, 131072})
        Me.gcn正味使用量1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gcn使用釜数
        '
        Me.gcn使用釜数.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcn使用釜数.BackColor = System.Drawing.Color.White
        Me.gcn使用釜数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcn使用釜数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcn使用釜数.DisabledBackColor = System.Drawing.Color.White
        Me.gcn使用釜数.DisabledForeColor = System.Drawing.Color.Black
        Me.gcn使用釜数.DropDown.AllowDrop = False
        Me.gcn使用釜数.Fields.DecimalPart.MaxDigits = 0
        Me.gcn使用釜数.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcn使用釜数.Fields.IntegerPart.MaxDigits = 2
        Me.gcn使用釜数.Fields.IntegerPart.MinDigits = 1
        Me.gcn使用釜数.ForeColor = System.Drawing.Color.Black
        Me.gcn使用釜数.HighlightText = True
        Me.gcn使用釜数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcn使用釜数.Location = New System.Drawing.Point(104, 0)
        Me.gcn使用釜数.Name = "gcn使用釜数"
        Me.gcn使用釜数.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcn使用釜数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcn使用釜数.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcn使用釜数.Size = New System.Drawing.Size(58, 24)
        Me.gcn使用釜数.Spin.AllowSpin = False
        Me.gcn使用釜数.TabIndex = 1
        Me.gcn使用釜数.Value = Nothing
        Me.gcn使用釜数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'GcStylePlus1
        '
        '
        'cntButtons
        '
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Center, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.TopSide, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntButtons.Controls.Add(Me.gcf操作案内1)
        Me.cntButtons.Controls.Add(Me.gcb更新)
        Me.cntButtons.Controls.Add(Me.gcb取消)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(54, 249)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(414, 81)
        Me.cntButtons.TabIndex = 3
        '
        'gcf操作案内1
        '
        Me.gcf操作案内1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf操作案内1.Location = New System.Drawing.Point(3, 3)
        Me.gcf操作案内1.Name = "gcf操作案内1"
        Me.gcf操作案内1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf操作案内1.Size = New System.Drawing.Size(402, 24)
        Me.gcf操作案内1.TabIndex = 8
        Me.gcf操作案内1.Text = "項目を入力して[登録更新]ボタンを押してください。"
        Me.gcf操作案内1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gcf操作案内1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcb更新
        '
        Me.gcb更新.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb更新.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb更新.Location = New System.Drawing.Point(21, 48)
        Me.gcb更新.Name = "gcb更新"
        Me.gcb更新.PreventMultipleClick = True
        Me.gcb更新.Size = New System.Drawing.Size(120, 27)
        Me.gcb更新.TabIndex = 0
        Me.gcb更新.Text = "登録更新(F6)"
        Me.gcb更新.UseVisualStyleBackColor = False
        '
        'gcb取消
        '
        Me.gcb取消.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb取消.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb取消.Location = New System.Drawing.Point(141, 48)
        Me.gcb取消.Name = "gcb取消"
        Me.gcb取消.PreventMultipleClick = True
        Me.gcb取消.Size = New System.Drawing.Size(120, 27)
        Me.gcb取消.TabIndex = 1
        Me.gcb取消.Text = "取消し(F9)"
        Me.gcb取消.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(261, 48)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(120, 27)
        Me.gcb終了.TabIndex = 2
        Me.gcb終了.Text = "中止終了(F10)"
        Me.gcb終了.UseVisualStyleBackColor = False
        '
        'cntHead
        '
        Me.cntHead.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntHead.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Justify, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.TopSide, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntHead.Controls.Add(Me.gcc料理コード_S2)
        Me.cntHead.Controls.Add(Me.gcn料理コード)
        Me.cntHead.Controls.Add(Me.gct料理名称)
        Me.cntHead.Location = New System.Drawing.Point(27, 44)
        Me.cntHead.Name = "cntHead"
        Me.cntHead.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntHead.Size = New System.Drawing.Size(474, 26)
        Me.cntHead.TabIndex = 0
        '
        'gcc料理コード_S2
        '
        Me.gcc料理コード_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc料理コード_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc料理コード_S2.DisabledForeColor = System.Drawing.Color.White
        Me.gcc料理コード_S2.ForeColor = System.Drawing.Color.White
        Me.gcc料理コード_S2.Location = New System.Drawing.Point(0, 0)
        Me.gcc料理コード_S2.Name = "gcc料理コード_S2"
        Me.gcc料理コード_S2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc料理コード_S2.Size = New System.Drawing.Size(73, 24)
        Me.gcc料理コード_S2.TabIndex = 0
        Me.gcc料理コード_S2.Text = "料理ｺｰﾄﾞ"
        Me.gcc料理コード_S2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc料理コード_S2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gct料理名称
        '
        Me.gct料理名称.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gct料理名称.BackColor = System.Drawing.Color.White
        Me.gct料理名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gct料理名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.gct料理名称.DisabledBackColor = System.Drawing.Color.White
        Me.gct料理名称.DisabledForeColor = System.Drawing.Color.Black
        Me.gct料理名称.DropDown.AllowDrop = False
        Me.gct料理名称.HighlightText = True
        Me.gct料理名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gct料理名称.Location = New System.Drawing.Point(137, 0)
        Me.gct料理名称.MaxLength = 40
        Me.gct料理名称.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gct料理名称.Name = "gct料理名称"
        Me.gct料理名称.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gct料理名称.Size = New System.Drawing.Size(330, 24)
        Me.gct料理名称.TabIndex = 2
        Me.gct料理名称.Text = "----*----1----*----2----*----3----*----4"
        Me.gct料理名称.WrapMode = GrapeCity.Win.Editors.WrapMode.None
        '
        'cntBody
        '
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.All
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(150, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Justify, GrapeCity.Win.Common.TextVAlign.Center, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.TopSide, GrapeCity.Win.Common.TextWrapMode.None)
        Me.cntBody.Controls.Add(Me.gcn出来上り量4)
        Me.cntBody.Controls.Add(Me.gcn出来上り量3)
        Me.cntBody.Controls.Add(Me.gcn出来上り量2)
        Me.cntBody.Controls.Add(Me.gcn出来上り量1)
        Me.cntBody.Controls.Add(Me.gcn正味使用量4)
        Me.cntBody.Controls.Add(Me.gcn正味使用量3)
        Me.cntBody.Controls.Add(Me.gcn正味使用量2)
        Me.cntBody.Controls.Add(Me.gcn正味使用量1)
        Me.cntBody.Controls.Add(Me.gcn使用釜数)
        Me.cntBody.Controls.Add(Me.gcc対象名4_S1)
        Me.cntBody.Controls.Add(Me.gcc対象名3_S1)
        Me.cntBody.Controls.Add(Me.gcc対象名2_S1)
        Me.cntBody.Controls.Add(Me.gcc対象名1_S1)
        Me.cntBody.Controls.Add(Me.gcc出来上り量_S1)
        Me.cntBody.Controls.Add(Me.gcc正味使用量_S1)
        Me.cntBody.Controls.Add(Me.gcc対象名_S1)
        Me.cntBody.Controls.Add(Me.gcc使用釜数_S1)
        Me.cntBody.Location = New System.Drawing.Point(60, 102)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(411, 132)
        Me.cntBody.TabIndex = 2
        '
        'gcc対象名4_S1
        '
        Me.gcc対象名4_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象名4_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc対象名4_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象名4_S1.ForeColor = System.Drawing.Color.White
        Me.gcc対象名4_S1.Location = New System.Drawing.Point(320, 48)
        Me.gcc対象名4_S1.Name = "gcc対象名4_S1"
        Me.gcc対象名4_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象名4_S1.Size = New System.Drawing.Size(73, 24)
        Me.gcc対象名4_S1.TabIndex = 6
        Me.gcc対象名4_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc対象名4_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc対象名3_S1
        '
        Me.gcc対象名3_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象名3_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc対象名3_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象名3_S1.ForeColor = System.Drawing.Color.White
        Me.gcc対象名3_S1.Location = New System.Drawing.Point(248, 48)
        Me.gcc対象名3_S1.Name = "gcc対象名3_S1"
        Me.gcc対象名3_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象名3_S1.Size = New System.Drawing.Size(73, 24)
        Me.gcc対象名3_S1.TabIndex = 5
        Me.gcc対象名3_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc対象名3_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc対象名2_S1
        '
        Me.gcc対象名2_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象名2_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc対象名2_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象名2_S1.ForeColor = System.Drawing.Color.White
        Me.gcc対象名2_S1.Location = New System.Drawing.Point(176, 48)
        Me.gcc対象名2_S1.Name = "gcc対象名2_S1"
        Me.gcc対象名2_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象名2_S1.Size = New System.Drawing.Size(73, 24)
        Me.gcc対象名2_S1.TabIndex = 4
        Me.gcc対象名2_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc対象名2_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc対象名1_S1
        '
        Me.gcc対象名1_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象名1_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc対象名1_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象名1_S1.ForeColor = System.Drawing.Color.White
        Me.gcc対象名1_S1.Location = New System.Drawing.Point(104, 48)
        Me.gcc対象名1_S1.Name = "gcc対象名1_S1"
        Me.gcc対象名1_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象名1_S1.Size = New System.Drawing.Size(73, 24)
        Me.gcc対象名1_S1.TabIndex = 3
        Me.gcc対象名1_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc対象名1_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc出来上り量_S1
        '
        Me.gcc出来上り量_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc出来上り量_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc出来上り量_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc出来上り量_S1.ForeColor = System.Drawing.Color.White
        Me.gcc出来上り量_S1.Location = New System.Drawing.Point(0, 94)
        Me.gcc出来上り量_S1.Name = "gcc出来上り量_S1"
        Me.gcc出来上り量_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc出来上り量_S1.Size = New System.Drawing.Size(105, 24)
        Me.gcc出来上り量_S1.TabIndex = 12
        Me.gcc出来上り量_S1.Text = "出来上り量"
        Me.gcc出来上り量_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc出来上り量_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc正味使用量_S1
        '
        Me.gcc正味使用量_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc正味使用量_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc正味使用量_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc正味使用量_S1.ForeColor = System.Drawing.Color.White
        Me.gcc正味使用量_S1.Location = New System.Drawing.Point(0, 71)
        Me.gcc正味使用量_S1.Name = "gcc正味使用量_S1"
        Me.gcc正味使用量_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc正味使用量_S1.Size = New System.Drawing.Size(105, 24)
        Me.gcc正味使用量_S1.TabIndex = 7
        Me.gcc正味使用量_S1.Text = "正味使用量"
        Me.gcc正味使用量_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc正味使用量_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc対象名_S1
        '
        Me.gcc対象名_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc対象名_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc対象名_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc対象名_S1.ForeColor = System.Drawing.Color.White
        Me.gcc対象名_S1.Location = New System.Drawing.Point(0, 48)
        Me.gcc対象名_S1.Name = "gcc対象名_S1"
        Me.gcc対象名_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc対象名_S1.Size = New System.Drawing.Size(105, 24)
        Me.gcc対象名_S1.TabIndex = 2
        Me.gcc対象名_S1.Text = "対象名"
        Me.gcc対象名_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc対象名_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
        '
        'gcc使用釜数_S1
        '
        Me.gcc使用釜数_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc使用釜数_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcc使用釜数_S1.DisabledForeColor = System.Drawing.Color.White
        Me.gcc使用釜数_S1.ForeColor = System.Drawing.Color.White
        Me.gcc使用釜数_S1.Location = New System.Drawing.Point(0, 0)
        Me.gcc使用釜数_S1.Name = "gcc使用釜数_S1"
        Me.gcc使用釜数_S1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc使用釜数_S1.Size = New System.Drawing.Size(105, 24)
        Me.gcc使用釜数_S1.TabIndex = 0
        Me.gcc使用釜数_S1.Text = "使用釜数"
        Me.gcc使用釜数_S1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Justify
        Me.gcc使用釜数_S1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Center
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(525, 22)
        Me.TitleContainerCtrl1.TabIndex = 4
        Me.TitleContainerCtrl1.TabStop = False
        '
        'SKYD010_MainF4
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(525, 340)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntHead)
        Me.Controls.Add(Me.cntButtons)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "SKYD010_MainF4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "出来上り量・釜数登録"
        CType(Me.gcn料理コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn出来上り量4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn出来上り量3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn出来上り量2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn出来上り量1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn正味使用量4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn正味使用量3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn正味使用量2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn正味使用量1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcn使用釜数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntButtons.ResumeLayout(False)
        Me.cntHead.ResumeLayout(False)
        CType(Me.gct料理名称, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntBody.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gct料理名称 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcc料理コード_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn料理コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc使用釜数_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents gcn正味使用量1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn使用釜数 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc対象名4_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象名3_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象名2_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象名1_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc出来上り量_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc正味使用量_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc対象名_S1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb更新 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcn出来上り量4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn出来上り量3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn出来上り量2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn出来上り量1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn正味使用量4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn正味使用量3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn正味使用量2 As GrapeCity.Win.Editors.GcNumber
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NGSM600NF0
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップする。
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
        Me.chkリスト = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.chkアレルギー = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.chkすべて = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.chk五訂 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.chkひらがな = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.chk発注サイクル = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntBody = New GrapeCity.Win.Containers.GcContainer()
        Me.cntButtons = New GrapeCity.Win.Containers.GcContainer()
        Me.gcf処理説明14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcc処理説明 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf処理説明1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcb実行 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.TitleContainerCtrl1 = New ItsV8Tools.TitleContainerCtrl()
        Me.cntBody.SuspendLayout()
        Me.cntButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkリスト
        '
        Me.chkリスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkリスト.Location = New System.Drawing.Point(115, 2)
        Me.chkリスト.Name = "chkリスト"
        Me.chkリスト.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chkリスト, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chkリスト.Size = New System.Drawing.Size(203, 26)
        Me.chkリスト.TabIndex = 0
        Me.chkリスト.Text = "更新リスト出力"
        Me.chkリスト.UseVisualStyleBackColor = True
        '
        'chkアレルギー
        '
        Me.chkアレルギー.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkアレルギー.Location = New System.Drawing.Point(115, 24)
        Me.chkアレルギー.Name = "chkアレルギー"
        Me.chkアレルギー.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chkアレルギー, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chkアレルギー.Size = New System.Drawing.Size(234, 26)
        Me.chkアレルギー.TabIndex = 1
        Me.chkアレルギー.Text = "アレルギー情報の受け取り"
        Me.chkアレルギー.UseVisualStyleBackColor = True
        '
        'chkすべて
        '
        Me.chkすべて.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkすべて.Location = New System.Drawing.Point(115, 50)
        Me.chkすべて.Name = "chkすべて"
        Me.chkすべて.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chkすべて, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chkすべて.Size = New System.Drawing.Size(234, 26)
        Me.chkすべて.TabIndex = 2
        Me.chkすべて.Text = "すべての食品を更新"
        Me.chkすべて.UseVisualStyleBackColor = True
        '
        'chk五訂
        '
        Me.chk五訂.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk五訂.Location = New System.Drawing.Point(115, 76)
        Me.chk五訂.Name = "chk五訂"
        Me.chk五訂.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chk五訂, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chk五訂.Size = New System.Drawing.Size(387, 26)
        Me.chk五訂.TabIndex = 3
        Me.chk五訂.Text = "五訂標準食品は、栄養価・アレルギーのみ更新"
        Me.chk五訂.UseVisualStyleBackColor = True
        '
        'chkひらがな
        '
        Me.chkひらがな.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkひらがな.Location = New System.Drawing.Point(115, 102)
        Me.chkひらがな.Name = "chkひらがな"
        Me.chkひらがな.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chkひらがな, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chkひらがな.Size = New System.Drawing.Size(387, 26)
        Me.chkひらがな.TabIndex = 4
        Me.chkひらがな.Text = "ひらがな、ひらがな略名の受け取り"
        Me.chkひらがな.UseVisualStyleBackColor = True
        '
        'chk発注サイクル
        '
        Me.chk発注サイクル.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk発注サイクル.Location = New System.Drawing.Point(115, 128)
        Me.chk発注サイクル.Name = "chk発注サイクル"
        Me.chk発注サイクル.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.GcShortcut1.SetShortcuts(Me.chk発注サイクル, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Up}, New Object() {Me.GcShortcut1}, New String() {"PreviousControl"}))
        Me.chk発注サイクル.Size = New System.Drawing.Size(387, 26)
        Me.chk発注サイクル.TabIndex = 5
        Me.chk発注サイクル.Text = "発注サイクルの受け取り"
        Me.chk発注サイクル.UseVisualStyleBackColor = True
        '
        'cntBody
        '
        Me.cntBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntBody.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Add
        Me.cntBody.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(159, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Leading, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntBody.Controls.Add(Me.chk発注サイクル)
        Me.cntBody.Controls.Add(Me.chkひらがな)
        Me.cntBody.Controls.Add(Me.chk五訂)
        Me.cntBody.Controls.Add(Me.chkすべて)
        Me.cntBody.Controls.Add(Me.chkアレルギー)
        Me.cntBody.Controls.Add(Me.chkリスト)
        Me.cntBody.Location = New System.Drawing.Point(3, 27)
        Me.cntBody.Name = "cntBody"
        Me.cntBody.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntBody.Size = New System.Drawing.Size(555, 159)
        Me.cntBody.TabIndex = 1
        '
        'cntButtons
        '
        Me.cntButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntButtons.ApplyCaptionFormat = GrapeCity.Win.Containers.ApplyToChild.Add
        Me.cntButtons.CaptionFormat = New GrapeCity.Win.Containers.CaptionFormat(120, 0, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer)), System.Drawing.Color.White, System.Drawing.Color.White, New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextHAlign.Left, GrapeCity.Win.Common.TextVAlign.Middle, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Containers.CaptionOrientation.Leading, GrapeCity.Win.Common.TextWrapMode.NoWrap)
        Me.cntButtons.Controls.Add(Me.gcf処理説明14)
        Me.cntButtons.Controls.Add(Me.gcf処理説明13)
        Me.cntButtons.Controls.Add(Me.gcf処理説明12)
        Me.cntButtons.Controls.Add(Me.gcf処理説明11)
        Me.cntButtons.Controls.Add(Me.gcf処理説明10)
        Me.cntButtons.Controls.Add(Me.gcf処理説明9)
        Me.cntButtons.Controls.Add(Me.gcf処理説明8)
        Me.cntButtons.Controls.Add(Me.gcf処理説明7)
        Me.cntButtons.Controls.Add(Me.gcf処理説明6)
        Me.cntButtons.Controls.Add(Me.gcf処理説明5)
        Me.cntButtons.Controls.Add(Me.gcf処理説明4)
        Me.cntButtons.Controls.Add(Me.gcf処理説明3)
        Me.cntButtons.Controls.Add(Me.gcf処理説明2)
        Me.cntButtons.Controls.Add(Me.gcc処理説明)
        Me.cntButtons.Controls.Add(Me.gcf処理説明1)
        Me.cntButtons.Controls.Add(Me.gcb実行)
        Me.cntButtons.Controls.Add(Me.gcb終了)
        Me.cntButtons.Location = New System.Drawing.Point(3, 187)
        Me.cntButtons.Name = "cntButtons"
        Me.cntButtons.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.cntButtons.Size = New System.Drawing.Size(555, 349)
        Me.cntButtons.TabIndex = 2
        '
        'gcf処理説明14
        '
        Me.gcf処理説明14.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明14.Location = New System.Drawing.Point(120, 280)
        Me.gcf処理説明14.Name = "gcf処理説明14"
        Me.gcf処理説明14.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明14.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明14.TabIndex = 21
        Me.gcf処理説明14.Text = "ない場合は、チェックをはずしてください。"
        Me.gcf処理説明14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明13
        '
        Me.gcf処理説明13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明13.Location = New System.Drawing.Point(120, 259)
        Me.gcf処理説明13.Name = "gcf処理説明13"
        Me.gcf処理説明13.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明13.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明13.TabIndex = 20
        Me.gcf処理説明13.Text = "★発注サイクルを受け取らない場合、又は提供されてい"
        Me.gcf処理説明13.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明13.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明12
        '
        Me.gcf処理説明12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明12.Location = New System.Drawing.Point(120, 237)
        Me.gcf処理説明12.Name = "gcf処理説明12"
        Me.gcf処理説明12.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明12.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明12.TabIndex = 19
        Me.gcf処理説明12.Text = "供されていない場合は、チェックをはずしてください。"
        Me.gcf処理説明12.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明12.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明11
        '
        Me.gcf処理説明11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明11.Location = New System.Drawing.Point(120, 216)
        Me.gcf処理説明11.Name = "gcf処理説明11"
        Me.gcf処理説明11.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明11.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明11.TabIndex = 18
        Me.gcf処理説明11.Text = "★ひらがな、ひらがな略名を受け取らない場合、又は提"
        Me.gcf処理説明11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明10
        '
        Me.gcf処理説明10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明10.Location = New System.Drawing.Point(120, 195)
        Me.gcf処理説明10.Name = "gcf処理説明10"
        Me.gcf処理説明10.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明10.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明10.TabIndex = 17
        Me.gcf処理説明10.Text = "情報も更新する場合は、チェックをはずしてください。"
        Me.gcf処理説明10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明9
        '
        Me.gcf処理説明9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明9.Location = New System.Drawing.Point(120, 174)
        Me.gcf処理説明9.Name = "gcf処理説明9"
        Me.gcf処理説明9.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明9.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明9.TabIndex = 16
        Me.gcf処理説明9.Text = "★五訂標準食品で、通常通り栄養価・アレルギー以外の"
        Me.gcf処理説明9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明8
        '
        Me.gcf処理説明8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明8.Location = New System.Drawing.Point(120, 153)
        Me.gcf処理説明8.Name = "gcf処理説明8"
        Me.gcf処理説明8.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明8.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明8.TabIndex = 15
        Me.gcf処理説明8.Text = "されている食品は更新しません）"
        Me.gcf処理説明8.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明8.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明7
        '
        Me.gcf処理説明7.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明7.Location = New System.Drawing.Point(120, 132)
        Me.gcf処理説明7.Name = "gcf処理説明7"
        Me.gcf処理説明7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明7.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明7.TabIndex = 14
        Me.gcf処理説明7.Text = "クを付けてください（通常は給食会以外の仕入先が指定"
        Me.gcf処理説明7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明6
        '
        Me.gcf処理説明6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明6.Location = New System.Drawing.Point(120, 111)
        Me.gcf処理説明6.Name = "gcf処理説明6"
        Me.gcf処理説明6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明6.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明6.TabIndex = 13
        Me.gcf処理説明6.Text = "★ダウンロードした全ての食品を更新する場合はチェッ"
        Me.gcf処理説明6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明5
        '
        Me.gcf処理説明5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明5.Location = New System.Drawing.Point(120, 90)
        Me.gcf処理説明5.Name = "gcf処理説明5"
        Me.gcf処理説明5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明5.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明5.TabIndex = 12
        Me.gcf処理説明5.Text = "いない場合は、チェックをはずしてください。"
        Me.gcf処理説明5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明4
        '
        Me.gcf処理説明4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明4.Location = New System.Drawing.Point(120, 69)
        Me.gcf処理説明4.Name = "gcf処理説明4"
        Me.gcf処理説明4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明4.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明4.TabIndex = 11
        Me.gcf処理説明4.Text = "★アレルギー情報を受け取らない場合、又は提供されて"
        Me.gcf処理説明4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明3
        '
        Me.gcf処理説明3.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明3.Location = New System.Drawing.Point(120, 48)
        Me.gcf処理説明3.Name = "gcf処理説明3"
        Me.gcf処理説明3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明3.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明3.TabIndex = 10
        Me.gcf処理説明3.Text = "★一覧表が不要の場合は、チェックをはずしてください。"
        Me.gcf処理説明3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明2
        '
        Me.gcf処理説明2.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明2.Location = New System.Drawing.Point(120, 27)
        Me.gcf処理説明2.Name = "gcf処理説明2"
        Me.gcf処理説明2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明2.Size = New System.Drawing.Size(429, 22)
        Me.gcf処理説明2.TabIndex = 9
        Me.gcf処理説明2.Text = "加・更新を行います。"
        Me.gcf処理説明2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcc処理説明
        '
        Me.gcc処理説明.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.gcc処理説明.DisabledForeColor = System.Drawing.Color.White
        Me.gcc処理説明.ForeColor = System.Drawing.Color.White
        Me.gcc処理説明.Location = New System.Drawing.Point(12, 6)
        Me.gcc処理説明.Name = "gcc処理説明"
        Me.gcc処理説明.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcc処理説明.Size = New System.Drawing.Size(100, 24)
        Me.gcc処理説明.TabIndex = 0
        Me.gcc処理説明.Text = "【処理説明】"
        Me.gcc処理説明.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcc処理説明.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcf処理説明1
        '
        Me.gcf処理説明1.DisabledForeColor = System.Drawing.Color.Black
        Me.gcf処理説明1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.gcf処理説明1.Location = New System.Drawing.Point(120, 6)
        Me.gcf処理説明1.Name = "gcf処理説明1"
        Me.gcf処理説明1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.gcf処理説明1.Size = New System.Drawing.Size(429, 24)
        Me.gcf処理説明1.TabIndex = 1
        Me.gcf処理説明1.Text = "ダウンロードした新規食品データ（食品・規格・配合）の追"
        Me.gcf処理説明1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gcf処理説明1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gcb実行
        '
        Me.gcb実行.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb実行.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb実行.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb実行.Location = New System.Drawing.Point(171, 318)
        Me.gcb実行.Name = "gcb実行"
        Me.gcb実行.PreventMultipleClick = True
        Me.gcb実行.Size = New System.Drawing.Size(96, 27)
        Me.gcb実行.TabIndex = 0
        Me.gcb実行.Text = "実行(F6)"
        Me.gcb実行.UseVisualStyleBackColor = False
        '
        'gcb終了
        '
        Me.gcb終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcb終了.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gcb終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcb終了.Location = New System.Drawing.Point(273, 318)
        Me.gcb終了.Name = "gcb終了"
        Me.gcb終了.PreventMultipleClick = True
        Me.gcb終了.Size = New System.Drawing.Size(96, 27)
        Me.gcb終了.TabIndex = 1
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
        Me.TitleContainerCtrl1.Size = New System.Drawing.Size(561, 22)
        Me.TitleContainerCtrl1.TabIndex = 0
        Me.TitleContainerCtrl1.TabStop = False
        '
        'NGSM600NF0
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(561, 546)
        Me.Controls.Add(Me.cntBody)
        Me.Controls.Add(Me.cntButtons)
        Me.Controls.Add(Me.TitleContainerCtrl1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "NGSM600NF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票範囲指定"
        Me.cntBody.ResumeLayout(False)
        Me.cntButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc処理説明 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb実行 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents chkリスト As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents chkアレルギー As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents chkすべて As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents chk五訂 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents chkひらがな As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcf処理説明2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明12 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明11 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明10 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明8 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents chk発注サイクル As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcf処理説明14 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理説明13 As GrapeCity.Win.Buttons.GcLabel
End Class

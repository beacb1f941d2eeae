Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim autoCompleteHighlightStyle1 As GrapeCity.Win.Editors.AutoCompleteHighlightStyle = New GrapeCity.Win.Editors.AutoCompleteHighlightStyle()
        Dim autoCompleteHighlightStyle2 As GrapeCity.Win.Editors.AutoCompleteHighlightStyle = New GrapeCity.Win.Editors.AutoCompleteHighlightStyle()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.cmbB基礎食品群 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.cmbB産地区分 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gcnB成分4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分9 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分6 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分18 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分22 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分8 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分21 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分10 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分11 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分12 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分15 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分13 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分14 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分7 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分20 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cmbB見積区分 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.cmbB個数表示 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gctBカナ名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcnB納入予定時 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB納入予定分 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB納入予定日 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gctBコメント1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctBコメント2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctBコメント3 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctBコメント4 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctBメーカー名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB略名1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB略名2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctB発注用食品名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctBひらがな名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gcnB成分16 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分17 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分24 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分23 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnBグラム単価 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB廃棄率 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB成分19 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cntBody1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gbf発注条件 = New System.Windows.Forms.GroupBox()
        Me.gccコメント2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccコメント3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccコメント4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccコメント1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB発注群名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnB発注群 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcfB時 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfB分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfB日前に納入 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf使用日の = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB納入時刻設定 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB発注群 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB納入予定日設定 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB規格条件コメント = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf一般情報 = New System.Windows.Forms.GroupBox()
        Me.gccB個数表示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf消費税 = New System.Windows.Forms.GroupBox()
        Me.gccB消費税_非課税 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB消費税_外税 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB消費税_内税 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gbf容量単位 = New System.Windows.Forms.GroupBox()
        Me.gccB容量単位_ml = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB容量単位_g = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB食品名_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf発注サイクル = New System.Windows.Forms.GroupBox()
        Me.gccB発注サイクル_上下旬 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB発注サイクル_日単位 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB発注サイクル_月単位 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccB発注サイクル_週単位 = New GrapeCity.Win.Buttons.GcRadioButton()
        Me.gccBカナ名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf基礎食品群 = New System.Windows.Forms.GroupBox()
        Me.gctB食品名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccB略1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB報告区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBグラム単価 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf各種区分設定 = New System.Windows.Forms.GroupBox()
        Me.gccB見積区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfB見本品添付 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gccB発注数指示 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB発注数指示名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfB学年別供給 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcnB発注数指示 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcfB配合 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gccB産地区分 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfB在庫区分 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfB調味料区分 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfB終売区分 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gccB仕入先 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB発注用食品名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBひらがな名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB略2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBメーカー名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB他月報名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB月報名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrB週報名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnB月報 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB仕入先コード = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcnB他月報 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gcrB仕入先名 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcnB週報 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccB週報 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB廃棄率 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB月報 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB他月報 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcStylePlus1 = New GrapeCity.Win.Components.GcStylePlus()
        Me.cntButtons1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb食品規格作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb食品配合作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb学年別供給作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb登録_S2 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb削除 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb前表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb次表示 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb取消 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb終了 = New GrapeCity.Win.Buttons.GcButton()
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.GcContainer1 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb自動作成_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gcb一覧表示_S3 = New GrapeCity.Win.Buttons.GcButton()
        Me.gclタイトル_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntHead = New GrapeCity.Win.Containers.GcContainer()
        Me.gctH参照コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gctH食品コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccH参照コード = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccH食品コード_S2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf成分単位Kcal = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf成分単位g1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf成分単位mg1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf成分単位mg2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf成分単位ug = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcf成分単位g2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbfアレルギー = New System.Windows.Forms.GroupBox()
        Me.gcfアレルギー27 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー26 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー25 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー24 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー23 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー22 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー21 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー20 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー19 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー18 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー17 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー16 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー15 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー14 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー13 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー12 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー11 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー10 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー9 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー8 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcf準ずるもの = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcfアレルギー7 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー6 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー5 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー4 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー3 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー2 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcfアレルギー1 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gcf特定原材料 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gbf栄養成分 = New System.Windows.Forms.GroupBox()
        Me.gcf成分単位 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB繊維 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名15 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名27 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名26 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名19 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBたんぱく = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBビタミン類 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名23 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名24 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名12 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名13 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB無機質 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名25 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名22 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccB成分名18 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cntBody2 = New GrapeCity.Win.Containers.GcContainer()
        Me.cntBody3 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcb画面印刷 = New ItsV8Tools.FormPrintButtom()
        Me.cnt更新情報 = New GrapeCity.Win.Containers.GcContainer()
        Me.gcc最新更新日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcr最終更新日 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gcrシステム日付 = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.cmbB基礎食品群, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbB産地区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbB見積区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbB個数表示, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBカナ名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB納入予定時, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB納入予定分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB納入予定日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBコメント1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBコメント2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBコメント3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBコメント4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBメーカー名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB略名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB略名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctB発注用食品名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctBひらがな名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnBグラム単価, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB廃棄率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB成分19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntBody1.SuspendLayout()
        Me.gbf発注条件.SuspendLayout()
        CType(Me.gcnB発注群, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbf一般情報.SuspendLayout()
        Me.gbf消費税.SuspendLayout()
        Me.gbf容量単位.SuspendLayout()
        Me.gbf発注サイクル.SuspendLayout()
        Me.gbf基礎食品群.SuspendLayout()
        CType(Me.gctB食品名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbf各種区分設定.SuspendLayout()
        CType(Me.gcnB発注数指示, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB月報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB仕入先コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB他月報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcnB週報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntButtons1.SuspendLayout()
        Me.GcContainer1.SuspendLayout()
        Me.cntHead.SuspendLayout()
        CType(Me.gctH参照コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gctH食品コード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbfアレルギー.SuspendLayout()
        Me.gbf栄養成分.SuspendLayout()
        Me.cntBody2.SuspendLayout()
        Me.cntBody3.SuspendLayout()
        Me.cnt更新情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbB基礎食品群
        '
        CType(Me.cmbB基礎食品群.AlternateText, GrapeCity.Win.Editors.TextBoxAlternateText).DisplayNull.ForeColor = System.Drawing.Color.Black
        CType(Me.cmbB基礎食品群.AlternateText, GrapeCity.Win.Editors.TextBoxAlternateText).Null.ForeColor = System.Drawing.Color.Black
        Me.cmbB基礎食品群.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        autoCompleteHighlightStyle1.BackColor = System.Drawing.Color.Empty
        autoCompleteHighlightStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        autoCompleteHighlightStyle1.ForeColor = System.Drawing.Color.Empty
        Me.cmbB基礎食品群.AutoComplete.HighlightStyle = autoCompleteHighlightStyle1
        Me.cmbB基礎食品群.AutoConvert = False
        Me.cmbB基礎食品群.BackColor = System.Drawing.Color.White
        Me.cmbB基礎食品群.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbB基礎食品群.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbB基礎食品群.DisabledBackColor = System.Drawing.Color.White
        Me.cmbB基礎食品群.DisabledForeColor = System.Drawing.Color.Black
        Me.cmbB基礎食品群.DropDown.AllowResize = False
        Me.cmbB基礎食品群.DropDown.AutoWidth = True
        Me.cmbB基礎食品群.DropDown.Width = 111
        Me.cmbB基礎食品群.DropDownMaxHeight = 155
        Me.cmbB基礎食品群.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbB基礎食品群.ForeColor = System.Drawing.Color.Black
        Me.cmbB基礎食品群.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbB基礎食品群.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmbB基礎食品群.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmbB基礎食品群.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB基礎食品群.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB基礎食品群.ListHeaderPane.Height = 23
        Me.cmbB基礎食品群.ListHeaderPane.Visible = False
        Me.cmbB基礎食品群.Location = New System.Drawing.Point(3, 19)
        Me.cmbB基礎食品群.MaxDropDownItems = 5
        Me.cmbB基礎食品群.Name = "cmbB基礎食品群"
        Me.GcShortcut1.SetShortcuts(Me.cmbB基礎食品群, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.cmbB基礎食品群.ShowContextMenu = False
        Me.cmbB基礎食品群.ShowGrippers = False
        Me.cmbB基礎食品群.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.cmbB基礎食品群.Size = New System.Drawing.Size(111, 24)
        Me.cmbB基礎食品群.Spin.Wrap = False
        Me.cmbB基礎食品群.TabIndex = 0
        Me.cmbB基礎食品群.UseCompatibleDrawing = True
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'cmbB産地区分
        '
        CType(Me.cmbB産地区分.AlternateText, GrapeCity.Win.Editors.TextBoxAlternateText).DisplayNull.ForeColor = System.Drawing.Color.Black
        CType(Me.cmbB産地区分.AlternateText, GrapeCity.Win.Editors.TextBoxAlternateText).Null.ForeColor = System.Drawing.Color.Black
        Me.cmbB産地区分.AutoComplete.CandidateListItemFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        autoCompleteHighlightStyle2.BackColor = System.Drawing.Color.Empty
        autoCompleteHighlightStyle2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        autoCompleteHighlightStyle2.ForeColor = System.Drawing.Color.Empty
        Me.cmbB産地区分.AutoComplete.HighlightStyle = autoCompleteHighlightStyle2
        Me.cmbB産地区分.AutoConvert = False
        Me.cmbB産地区分.BackColor = System.Drawing.Color.White
        Me.cmbB産地区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbB産地区分.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbB産地区分.DisabledBackColor = System.Drawing.Color.White
        Me.cmbB産地区分.DisabledForeColor = System.Drawing.Color.Black
        Me.cmbB産地区分.DropDown.AllowResize = False
        Me.cmbB産地区分.DropDown.AutoWidth = True
        Me.cmbB産地区分.DropDown.Width = 115
        Me.cmbB産地区分.DropDownMaxHeight = 118
        Me.cmbB産地区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbB産地区分.ForeColor = System.Drawing.Color.Black
        Me.cmbB産地区分.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbB産地区分.ListDisabledItemStyle.BackColor = System.Drawing.Color.White
        Me.cmbB産地区分.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.cmbB産地区分.ListGridLines.HorizontalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB産地区分.ListGridLines.VerticalLines = New GrapeCity.Win.Editors.Line(GrapeCity.Win.Editors.LineStyle.None, System.Drawing.Color.Empty)
        Me.cmbB産地区分.ListHeaderPane.Height = 23
        Me.cmbB産地区分.ListHeaderPane.Visible = False
        Me.cmbB産地区分.Location = New System.Drawing.Point(375, 47)
        Me.cmbB産地区分.MaxDropDownItems = 5
        Me.cmbB産地区分.Name = "cmbB産地区分"
        Me.GcShortcut1.SetShortcuts(Me.cmbB産地区分, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.cmbB産地区分.ShowContextMenu = False
        Me.cmbB産地区分.ShowGrippers = False
        Me.cmbB産地区分.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.cmbB産地区分.Size = New System.Drawing.Size(115, 24)
        Me.cmbB産地区分.Spin.Wrap = False
        Me.cmbB産地区分.TabIndex = 26
        Me.cmbB産地区分.UseCompatibleDrawing = True
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'gcnB成分4
        '
        Me.gcnB成分4.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分4.BackColor = System.Drawing.Color.White
        Me.gcnB成分4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分4.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分4.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分4.DropDown.AllowDrop = False
        Me.gcnB成分4.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分4.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分4.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分4.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分4.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分4.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分4.HighlightText = True
        Me.gcnB成分4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分4.Location = New System.Drawing.Point(122, 128)
        Me.gcnB成分4.Name = "gcnB成分4"
        Me.gcnB成分4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分4.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分4.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分4.Spin.AllowSpin = False
        Me.gcnB成分4.TabIndex = 45
        Me.gcnB成分4.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分5
        '
        Me.gcnB成分5.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分5.BackColor = System.Drawing.Color.White
        Me.gcnB成分5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分5.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分5.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分5.DropDown.AllowDrop = False
        Me.gcnB成分5.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分5.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分5.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分5.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分5.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分5.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分5.HighlightText = True
        Me.gcnB成分5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分5.Location = New System.Drawing.Point(122, 150)
        Me.gcnB成分5.Name = "gcnB成分5"
        Me.gcnB成分5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分5.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分5.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分5.Spin.AllowSpin = False
        Me.gcnB成分5.TabIndex = 46
        Me.gcnB成分5.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分9
        '
        Me.gcnB成分9.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分9.BackColor = System.Drawing.Color.White
        Me.gcnB成分9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分9.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分9.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分9.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分9.DropDown.AllowDrop = False
        Me.gcnB成分9.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分9.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分9.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分9.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分9.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分9.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分9.HighlightText = True
        Me.gcnB成分9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分9.Location = New System.Drawing.Point(122, 172)
        Me.gcnB成分9.Name = "gcnB成分9"
        Me.gcnB成分9.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分9, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分9.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分9.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分9.Spin.AllowSpin = False
        Me.gcnB成分9.TabIndex = 47
        Me.gcnB成分9.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分9.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分6
        '
        Me.gcnB成分6.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分6.BackColor = System.Drawing.Color.White
        Me.gcnB成分6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分6.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分6.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分6.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分6.DropDown.AllowDrop = False
        Me.gcnB成分6.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分6.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分6.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分6.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分6.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分6.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分6.HighlightText = True
        Me.gcnB成分6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分6.Location = New System.Drawing.Point(122, 194)
        Me.gcnB成分6.Name = "gcnB成分6"
        Me.gcnB成分6.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分6, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分6.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分6.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分6.Spin.AllowSpin = False
        Me.gcnB成分6.TabIndex = 48
        Me.gcnB成分6.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分6.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分18
        '
        Me.gcnB成分18.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分18.BackColor = System.Drawing.Color.White
        Me.gcnB成分18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分18.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分18.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分18.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分18.DropDown.AllowDrop = False
        Me.gcnB成分18.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分18.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分18.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分18.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分18.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分18.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分18.HighlightText = True
        Me.gcnB成分18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分18.Location = New System.Drawing.Point(122, 480)
        Me.gcnB成分18.Name = "gcnB成分18"
        Me.gcnB成分18.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分18, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分18.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分18.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分18.Spin.AllowSpin = False
        Me.gcnB成分18.TabIndex = 61
        Me.gcnB成分18.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分18.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分22
        '
        Me.gcnB成分22.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分22.BackColor = System.Drawing.Color.White
        Me.gcnB成分22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分22.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分22.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分22.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分22.DropDown.AllowDrop = False
        Me.gcnB成分22.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分22.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分22.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分22.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分22.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分22.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分22.HighlightText = True
        Me.gcnB成分22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分22.Location = New System.Drawing.Point(122, 524)
        Me.gcnB成分22.Name = "gcnB成分22"
        Me.gcnB成分22.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分22, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分22.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分22.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分22.Spin.AllowSpin = False
        Me.gcnB成分22.TabIndex = 63
        Me.gcnB成分22.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分22.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分8
        '
        Me.gcnB成分8.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分8.BackColor = System.Drawing.Color.White
        Me.gcnB成分8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分8.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分8.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分8.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分8.DropDown.AllowDrop = False
        Me.gcnB成分8.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分8.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分8.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分8.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分8.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分8.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分8.HighlightText = True
        Me.gcnB成分8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分8.Location = New System.Drawing.Point(122, 260)
        Me.gcnB成分8.Name = "gcnB成分8"
        Me.gcnB成分8.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分8, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分8.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分8.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分8.Spin.AllowSpin = False
        Me.gcnB成分8.TabIndex = 51
        Me.gcnB成分8.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分8.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分21
        '
        Me.gcnB成分21.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分21.BackColor = System.Drawing.Color.White
        Me.gcnB成分21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分21.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分21.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分21.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分21.DropDown.AllowDrop = False
        Me.gcnB成分21.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分21.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分21.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分21.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分21.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分21.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分21.HighlightText = True
        Me.gcnB成分21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分21.Location = New System.Drawing.Point(122, 282)
        Me.gcnB成分21.Name = "gcnB成分21"
        Me.gcnB成分21.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分21, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分21.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分21.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分21.Spin.AllowSpin = False
        Me.gcnB成分21.TabIndex = 52
        Me.gcnB成分21.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分21.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分10
        '
        Me.gcnB成分10.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分10.BackColor = System.Drawing.Color.White
        Me.gcnB成分10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分10.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分10.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分10.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分10.DropDown.AllowDrop = False
        Me.gcnB成分10.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分10.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分10.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分10.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分10.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分10.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分10.HighlightText = True
        Me.gcnB成分10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分10.Location = New System.Drawing.Point(122, 304)
        Me.gcnB成分10.Name = "gcnB成分10"
        Me.gcnB成分10.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分10, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分10.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分10.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分10.Spin.AllowSpin = False
        Me.gcnB成分10.TabIndex = 53
        Me.gcnB成分10.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分10.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分11
        '
        Me.gcnB成分11.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分11.BackColor = System.Drawing.Color.White
        Me.gcnB成分11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分11.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分11.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分11.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分11.DropDown.AllowDrop = False
        Me.gcnB成分11.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分11.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分11.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分11.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分11.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分11.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分11.HighlightText = True
        Me.gcnB成分11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分11.Location = New System.Drawing.Point(122, 326)
        Me.gcnB成分11.Name = "gcnB成分11"
        Me.gcnB成分11.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分11, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分11.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分11.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分11.Spin.AllowSpin = False
        Me.gcnB成分11.TabIndex = 54
        Me.gcnB成分11.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分11.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分12
        '
        Me.gcnB成分12.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分12.BackColor = System.Drawing.Color.White
        Me.gcnB成分12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分12.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分12.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分12.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分12.DropDown.AllowDrop = False
        Me.gcnB成分12.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分12.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分12.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分12.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分12.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分12.Fields.SignPrefix.NegativePattern = ""
        Me.gcnB成分12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分12.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分12.HighlightText = True
        Me.gcnB成分12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分12.Location = New System.Drawing.Point(122, 348)
        Me.gcnB成分12.Name = "gcnB成分12"
        Me.gcnB成分12.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分12, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分12.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分12.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分12.Spin.AllowSpin = False
        Me.gcnB成分12.TabIndex = 55
        Me.gcnB成分12.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分12.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分15
        '
        Me.gcnB成分15.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分15.BackColor = System.Drawing.Color.White
        Me.gcnB成分15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分15.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分15.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分15.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分15.DropDown.AllowDrop = False
        Me.gcnB成分15.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分15.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分15.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gcnB成分15.Fields.IntegerPart.MaxDigits = 8
        Me.gcnB成分15.Fields.IntegerPart.MinDigits = 1
        Me.gcnB成分15.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gcnB成分15.ForeColor = System.Drawing.Color.Black
        Me.gcnB成分15.HighlightText = True
        Me.gcnB成分15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gcnB成分15.Location = New System.Drawing.Point(122, 414)
        Me.gcnB成分15.Name = "gcnB成分15"
        Me.gcnB成分15.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.gcnB成分15, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.GcShortcut1}, New String() {"NextControl"}))
        Me.gcnB成分15.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.gcnB成分15.Size = New System.Drawing.Size(99, 23)
        Me.gcnB成分15.Spin.AllowSpin = False
        Me.gcnB成分15.TabIndex = 58
        Me.gcnB成分15.Value = New Decimal(New Integer() {1234567812, 0, 0, 131072})
        Me.gcnB成分15.ValueSign = GrapeCity.Win.Editors.ValueSignControl.PositiveOnly
        '
        'gcnB成分13
        '
        Me.gcnB成分13.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Cut
        Me.gcnB成分13.BackColor = System.Drawing.Color.White
        Me.gcnB成分13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gcnB成分13.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.gcnB成分13.DisabledBackColor = System.Drawing.Color.White
        Me.gcnB成分13.DisabledForeColor = System.Drawing.Color.Black
        Me.gcnB成分13.DropDown.AllowDrop = False
        Me.gcnB成分13.Fields.DecimalPart.MaxDigits = 2
        Me.gcnB成分13.Fields.DecimalPart.MinDigits = 2
        Me.gcnB成分13.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class

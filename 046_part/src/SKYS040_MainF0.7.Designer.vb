Partial Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    Friend WithEvents gccB発注サイクル_週単位 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccB発注サイクル_日単位 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccB容量単位_ml As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccB容量単位_g As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccB消費税_非課税 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccB消費税_内税 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccB消費税_外税 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcrB他月報名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB月報名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcrB週報名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB月報 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB他月報 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcnB週報 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcb食品規格作成_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb食品配合作成_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb学年別供給作成_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb登録_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb削除 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb前表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb次表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcf成分単位g2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf成分単位ug As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf成分単位mg2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf成分単位mg1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf成分単位g1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf成分単位Kcal As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gbfアレルギー As System.Windows.Forms.GroupBox
    Friend WithEvents gcfアレルギー27 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー26 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー25 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー24 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー23 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー22 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー21 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー20 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー19 As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gcfアレルギー18 As GrapeCity.Win.Buttons.GcCheckBox

End Class

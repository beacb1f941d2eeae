Partial Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcnH料理コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents gmrGrid1_食品一覧 As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents cntBody1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons3 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消_S4 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb一覧表示_S1 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了_S4 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb登録_S1 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb前表示_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb削除_S4 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb次表示_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cntButtons1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gccH料理コード_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH参照コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnH参照コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcfB1料理分類名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB1料理分類_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB1料理分類コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccB1配布用料理名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB1配布用料理名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccB1料理カナ名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB1料理カナ名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccB1ひらがな料理名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB1ひらがな料理名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccB1料理名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB1料理名称 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcb自動作成_S1 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb標準料理_S1 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gclタイトル_S9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gmrGrid0_掛率 As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents gcb出来上り量釜数_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb工程入力_S3 As GrapeCity.Win.Buttons.GcButton
End Class

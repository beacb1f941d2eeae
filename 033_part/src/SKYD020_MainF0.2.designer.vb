Partial Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcnH献立コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents gmrGrid1_料理食品一覧 As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents cntBody1 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cntButtons3 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消_S4 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了_S4 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb登録_S1 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb前表示_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb削除_S4 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb次表示_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccH献立コード_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccH参照コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnH参照コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcfB1献立分類名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccB1献立分類 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcnB1献立分類コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccB1献立名_S2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gctB1献立名称1 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gclタイトル_S9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gmrGrid0_掛率 As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents gcb料理作成_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb指示書入力_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb食品作成_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb規格作成_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gmrGrid2_合計 As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents cntButtons2 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcbアレルギー表示_S3 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb行挿入_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb行移動_S2 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb行削除_S2 As GrapeCity.Win.Buttons.GcButton
End Class

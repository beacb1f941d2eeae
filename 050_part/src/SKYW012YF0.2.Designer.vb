Partial Class SKYW012YF0
    Inherits System.Windows.Forms.Form

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcf単価区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gmrGrid As GrapeCity.Win.MultiRow.GcMultiRow
    Friend WithEvents cntFoot As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcb食品範囲集計 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb挿入 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb略名表示 As System.Windows.Forms.CheckBox
    Friend WithEvents gcb前表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcf税区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb次表示 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb削除 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb更新 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb一覧照会 As NotSelectableGcButton
    Friend WithEvents gcb仕入先一括変更 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents cnt学校 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn学校コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr学校名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents cntグループ As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcnグループ As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcrグループ名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents cnt仕入先 As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcn仕入先コード As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcr仕入先名 As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents cnt食品コード As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gct食品コードTO As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gct食品コードFR As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gcf食品コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents pnl表示区分 As System.Windows.Forms.Panel
    Friend WithEvents grb表示区分_見積分類順 As System.Windows.Forms.RadioButton
    Friend WithEvents grb表示区分_仕入先順 As System.Windows.Forms.RadioButton
    Friend WithEvents grb表示区分_使用日順 As System.Windows.Forms.RadioButton
    Friend WithEvents grb表示区分_食品順 As System.Windows.Forms.RadioButton
    Friend WithEvents cnt対象区分 As GrapeCity.Win.Containers.GcContainer
End Class

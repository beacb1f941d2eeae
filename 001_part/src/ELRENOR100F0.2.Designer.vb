Partial Class ELRENOR100F0
    Inherits System.Windows.Forms.Form

    Friend WithEvents GcMouse1 As GrapeCity.Win.Components.GcMouse
    Friend WithEvents TitleContainerCtrl1 As ItsV8Tools.TitleContainerCtrl
    Friend WithEvents cntBody As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents gcc文字 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcStylePlus1 As GrapeCity.Win.Components.GcStylePlus
    Friend WithEvents cntButtons As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents linライン1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents linライン2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf操作案内1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb印刷 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcc操作案内 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcb取消 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcb終了 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gcn食事区分FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc対象コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcLabel2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcfから As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間日FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf日 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn期間月 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcn期間年 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcf月 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf年 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccいいえ2 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccはい2 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents cntHead As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcf処理内容1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc処理内容 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc料理名 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cnt略名 As Panel
    Friend WithEvents GcLabel5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn食事区分TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc学校コード As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コードTO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcLabel4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn学校コードFR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc期間 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn連番FR As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gcc連番 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcc食事区分 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel6 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gcn連番TO As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents cnt配合内訳 As Panel
    Friend WithEvents gccはい1 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gccいいえ1 As GrapeCity.Win.Buttons.GcRadioButton
    Friend WithEvents gcbプレビュー As GrapeCity.Win.Buttons.GcButton

    Private _コマンドライン引数 As String()

    Public Property コマンドライン引数 As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(value As String())
            _コマンドライン引数 = value
        End Set
    End Property
End Class

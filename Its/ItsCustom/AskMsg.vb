' AskMsg は名前空間：種別と、確認メッセージのモジュール（AskMsg.MessageDsp で呼ぶ）を持つ。
' クラスにすると、Imports ItsCustom.AskMsg と ItsAppBase.SysMsg を並べて取り込む画面で MessageDsp() が曖昧になる。
Namespace ItsCustom.AskMsg

    ''' <summary>メッセージ種別：終了の確認（1）と取消の確認（2）</summary>
    Public Enum 種別
        終了確認 = 1
        終了 = 1
        終了確認Return = 1
        ''' <summary>
        ''' Every name from 終了確認 to Q終了確認 shares the value 1, and every name from 取消確認 on shares the
        ''' value 2, so any alias picks the same dictionary entry.
        ''' </summary>
        ThisEndWithoutStorage = 1
        終了確認メッセージ = 1
        終了処理確認 = 1
        Q00009 = 1
        Q_終了 = 1
        確認メッセージ = 1
        終了時問合せ = 1
        F_Termination = 1
        Q30_ウィンドウを閉じる = 1
        MO = 1
        終了処理 = 1
        PgEnd = 1
        PgClose = 1
        Q040_終了確認 = 1
        プログラム終了 = 1
        終了時 = 1
        Q終了確認 = 1
        取消確認 = 2
        取消 = 2
        入力取消 = 2
        復旧 = 2
        エラー取消 = 2
        クリア確認 = 2
        取消確認メッセージ = 2
        処理取消確認 = 2
        qあり打消 = 2
        Cancel = 2
        Q取消確認 = 2
    End Enum

    ''' <summary>確認メッセージ（OK／キャンセル）。種別で文言を選び、押されたボタンを返す。</summary>
    Public Module 確認メッセージ

        ''' <summary>
        ''' The dictionary is keyed by enum value, so the two named entries serve all the aliases;
        ''' keys 11 and 12 have no named member and are reached only by casting a number.
        ''' </summary>
        Private ReadOnly P文言 As New Dictionary(Of 種別, String) From {
            {種別.終了確認, "終了します。よろしいですか？"},
            {種別.取消確認, "入力内容を取り消します。よろしいですか？"},
            {CType(11, 種別), "入力内容を取り消します。よろしいですか？"},
            {CType(12, 種別), "終了します。よろしいですか？"}}

        Public Function MessageDsp(ByVal enm種別 As 種別, ByVal strタイトル As String) As DialogResult
            ' A value with no entry, such as CType(3, 種別), makes the indexer throw
            ' KeyNotFoundException before any box is shown.
            Return MessageBox.Show(P文言(enm種別), strタイトル, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        End Function

        ''' <summary>画面を閉じるときの確認</summary>
        Public Function CloseMessageDsp(ByVal strタイトル As String) As DialogResult
            Return MessageDsp(種別.終了確認, strタイトル)
        End Function

    End Module

End Namespace

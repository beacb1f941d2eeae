'================================================================================
'*  機能：SKYNY050BEクラス
'================================================================================
Public Class SKYNY050BE

    'アプリケーションのメインエントリーポイントです。
    <STAThread()> _
    Public Shared Sub Main(ByVal strCommand() As String)

        ' Exceptions from startup, the form or shutdown are shown through ErrMsgDsp instead of
        ' escaping Main.
        Try
            '標準起動コード
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)

            'ｱﾌﾟﾘ起動ﾁｪｯｸ
            Using frm As New SKYNY050F0
                Dim Command As String = String.Empty
                ' Startup gets only the first argument, or an empty string when there are none.
                If strCommand.Length > 0 Then
                    Command = strCommand(0)
                End If
                ' The form runs only when Startup returns Ok; otherwise it is disposed without
                ' being shown.
                If ItsAppBase.Common.Startup(Command) = ItsAppBase.SysConst.Returns.Ok Then
                    Try
                        'アプリケーション開始
                        frm.コマンドライン引数 = strCommand
                        ' The form gets the full argument array, and Run blocks until the form
                        ' closes.
                        Application.Run(frm)
                    Finally
                        'アプリケーション終了
                        ItsAppBase.Common.Finished()
                        ' Finished runs even if Run throws.
                        Application.Exit()
                    End Try
                End If
            End Using
        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

End Class

' Runs the SKYD020_MainF0 form as the program's entry point, but only if Common.Startup succeeds
' when given the first command-line argument. Any exception raised here goes to Common.ErrMsgDsp.
Imports ItsAppBase

Public Class SKYD020_MainBE

    ' *** アセンブリＢＥクラスのエントリポイント ***

    ' アセンブリ起動時に実行されるメソッド
    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Using my単発帳票Form As New SKYD020_MainF0
                Dim strStartId As String = String.Empty
                If strCommand.Length > 0 Then
                    strStartId = strCommand(0)
                End If
                If Common.Startup(strStartId) = SysConst.Returns.SUCCESS Then
                    Try
                        ' The form receives the whole argument array, not just the first element
                        ' used for startup.
                        my単発帳票Form.コマンドライン引数 = strCommand
                        Application.Run(my単発帳票Form)
                    Finally
                        ' This cleanup runs even when the form throws, and the exception then
                        ' still reaches the outer handler.
                        Common.Finished()
                        Application.Exit()
                    End Try
                End If
            End Using
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

End Class

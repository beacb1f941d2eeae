Imports ItsAppBase

Public Class SKYS060_MainBE
    Public Shared Sub Main(ByVal strCommand() As String)

        Dim strCmd As String = String.Empty
        Try
            ' Runs before the form is constructed, since SetCompatibleTextRenderingDefault throws
            ' once a window exists.
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)

            Using f As New SKYS060_MainF0

                ' Only the first argument goes to Common.Startup. Any non-zero result means the
                ' form is never shown.
                If strCommand.Length > 0 Then strCmd = strCommand(0)
                If Common.Startup(strCmd) = 0 Then

                    Try

                        ' The form gets the whole argument array, not just the first entry.
                        f.コマンドライン引数 = strCommand
                        f.IN_食品コード = ""

                        Application.Run(f)

                    Finally
                        ' Cleanup runs whether Run returns or throws, but only after a successful
                        ' Startup.
                        Common.Finished()
                        Application.Exit()

                    End Try

                End If
            End Using
        Catch ex As Exception
            ' Errors from startup, the form or cleanup are shown here, not rethrown.
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
End Class

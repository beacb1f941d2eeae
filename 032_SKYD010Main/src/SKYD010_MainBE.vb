' Starts the application: the first command-line argument goes to Common.Startup, and only a
' normal result runs the main form with the full argument array.
Imports ItsAppBase

Public Class SKYD010_MainBE

    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
            '基幹起動処理
            Using objF0 As New SKYD010_MainF0
                Dim 起動プロセス As String = String.Empty
                ' With no arguments, an empty string is passed to startup.
                If strCommand.Length > 0 Then
                    起動プロセス = strCommand(0)
                End If
                If Common.Startup(起動プロセス) = ItsAppBase.SysConst.Returns.Normally Then
                    Try
                        objF0.コマンドライン引数 = strCommand
                        System.Windows.Forms.Application.Run(objF0)
                    Finally
                        ' Runs even when the form throws, and the exception still reaches the
                        ' outer handler.
                        Common.Finished()
                        System.Windows.Forms.Application.Exit()
                    End Try
                End If
            End Using
        Catch Ex As Exception
            Common.ErrMsgDsp(Ex)
        End Try
    End Sub

End Class

''' <summary>
''' Starts the application: enables visual styles, and runs the main form only if
''' ItsAppBase.Common.Startup returns OK for the first command-line argument. The form receives the
''' whole argument array, Finished and Application.Exit follow it in a Finally, and any exception is
''' shown by ErrMsgDsp.
''' </summary>
Public Class SKYS041_MainBE


    Public Shared Sub Main(ByVal strCommand As String())
        ' 例外処理呼び出し
        Try

            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            'Common.Startup を呼び出して起動条件を満たさなかった場合は何もしない
            Using objMainForm As New SKYS041_MainF0
                Dim strCommandLine As String
                strCommandLine = String.Empty
                ' With no arguments, Startup gets String.Empty instead of indexing an empty array.
                If strCommand.Length > 0 Then
                    strCommandLine = strCommand(0)
                End If
                If (ItsAppBase.Common.Startup(strCommandLine) = ItsAppBase.SysConst.Returns.OK) Then
                    Try
                        objMainForm.コマンドライン引数 = strCommand
                        'オール表示用
                        objMainForm.IN_食品コード = ""

                        'アプリケーションをウィンドウで実行します。
                        System.Windows.Forms.Application.Run(objMainForm)

                    Finally
                        ' This runs even when Run throws, so cleanup happens before the outer
                        ' Catch shows the error.
                        ItsAppBase.Common.Finished()
                        System.Windows.Forms.Application.Exit()

                    End Try
                End If
            End Using

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub
End Class

Imports ItsEntity
Imports ItsAppBase
Imports ItsPrintBase

Public Class LANBENOBE

    ''' <summary>
    ''' Windows Forms needs the entry thread in a single-threaded apartment.
    ''' </summary>
    <System.STAThread()>
    Public Shared Sub Main(ByVal strCommand() As String)

        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)

            Using F0 As New LANBENOF0

                ' Only the first argument is the startup command, a program ID optionally followed
                ' by a comma and a parameter. With no arguments it stays empty.
                Dim pPARAM As String = String.Empty
                If strCommand.Length > 0 Then
                    pPARAM = strCommand(0)
                End If

                ' Startup fills Common's shared program information and has already shown its own
                ' message when it fails, so the program just exits.
                If Common.Startup(pPARAM) <> SysConst.Returns.Success Then
                    Exit Sub
                End If

                ' The Finally runs Finished even when print setup fails and Exit Sub leaves early,
                ' so every exit after a successful startup clears the pooled connections.
                Try
                    Using obj As New W印刷設定
                        If PrintCommon.Startup(PrintCommon.ReportType.プレビュー, Common.GetProgramID(pPARAM), obj) <> SysConst.Returns.Success Then
                            Exit Sub
                        End If
                        F0.W印刷設定 = obj
                        F0.コマンドライン引数 = strCommand

                        ' Application.Run blocks until the main form closes, and the print
                        ' settings stay undisposed until then.
                        Application.Run(F0)
                    End Using
                Finally
                    Common.Finished()
                    Application.Exit()
                End Try

            End Using

        Catch ex As Exception
            ' Any exception, including one from startup, is logged and shown by ErrMsgDsp.
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

End Class

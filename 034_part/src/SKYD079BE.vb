' Starts the application: the first command-line argument, if present, is passed to startup as the
' input file path, and the value of Program.パラメータ1 then selects which of two forms runs the
' message loop. Whichever form runs, cleanup follows it, and exceptions go to the shared error
' display.
Option Compare Text
Option Explicit On

Imports ItsAppBase


Public Class SKYD079BE

    <STAThread>
    Public Shared Sub Main(ByVal strCommand() As String)

        Try
            System.Windows.Forms.Application.EnableVisualStyles()
            ' Both settings must be applied before any form is created, because
            ' SetCompatibleTextRenderingDefault throws once a window exists.
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            Dim strFilePath As String = String.Empty '入力ファイルパス
            If strCommand.Length > 0 Then strFilePath = strCommand(0)

            If Common.Startup(strFilePath) = SysConst.Returns.OK Then
                ' Only "0" selects SKYD079F0; any other value selects SKYD079F1.
                If Program.パラメータ1 = "0" Then
                    Using frmMainForm As New SKYD079F0
                        Try
                            frmMainForm.コマンドライン引数 = strCommand
                            System.Windows.Forms.Application.Run(frmMainForm)
                        Finally
                            ' Runs even when Run throws, so cleanup happens before the outer Catch
                            ' shows the error.
                            Common.Finished()
                            System.Windows.Forms.Application.Exit()
                        End Try
                    End Using
                Else
                    Using frmMainForm As New SKYD079F1
                        Try
                            frmMainForm.コマンドライン引数 = strCommand
                            System.Windows.Forms.Application.Run(frmMainForm)
                        Finally
                            Common.Finished()
                            System.Windows.Forms.Application.Exit()
                        End Try
                    End Using
                End If
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

End Class

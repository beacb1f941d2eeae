' Starts the desktop app by creating the OKYM601F0 form, passing the first command-line argument
' to Common.Startup, and running the form only when Startup reports success; any exception is
' routed to Common.ErrMsgDsp.
Option Strict On
Option Explicit On

Imports ItsAppBase

Public Class OKYM601BE
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread>
    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            ' The form exists before Startup runs, and Using disposes it even when Startup fails.
            Using objParent As OKYM601F0 = New OKYM601F0
                Dim strKidou As String = String.Empty

                ' With no arguments, Startup receives an empty string.
                If strCommand.Length > 0 Then
                    strKidou = strCommand(0)
                End If

                '起動関数
                If Common.Startup(strKidou) = SysConst.Returns.Success Then
                    ' The Finally block makes Common.Finished run even if the form's message loop
                    ' throws.
                    Try
                        ' The form gets the whole argument array, not just the first element.
                        objParent.コマンドライン引数 = strCommand

                        Application.Run(objParent)

                    Finally
                        '終了
                        Common.Finished()

                        Call Application.Exit()
                    End Try
                End If
            End Using
        Catch ex As Exception
            'エラー処理
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
End Class

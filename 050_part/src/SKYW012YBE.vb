Option Strict On
Option Explicit On

Imports ItsAppBase

Public Class SKYW012YBE
    ''' <summary>
    ''' Windows Forms requires a single-threaded apartment.
    ''' </summary>
    <STAThread>
    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Using objParent As SKYW012YF0 = New SKYW012YF0
                ' The first argument is the startup command. Without one it stays empty.
                Dim strKidou As String = String.Empty

                If strCommand.Length > 0 Then
                    strKidou = strCommand(0)
                End If

                '起動関数
                If Common.Startup(strKidou) = SysConst.Returns.SUCCESS Then
                    ' The form opens only after a successful startup. Finished then always
                    ' follows, even if the form throws.
                    Try
                        objParent.コマンドライン引数 = strCommand

                        ' Blocks until the form closes.
                        Application.Run(objParent)

                    Finally
                        '終了
                        Common.Finished()

                        ' Ends any other message loops that are still running.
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

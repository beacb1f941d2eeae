' Entry point that starts the application framework with the first command-line argument as the
' function ID. It runs the main form only when startup returns zero, then calls the framework's
' shutdown even if the form throws. Any exception is passed to the framework's error display.
Option Strict On
Option Explicit On

Imports ItsAppBase

Public Class SKYNY030BE

    ' ********************************************************************************
    ' *  開始処理
    ' ********************************************************************************
    <System.STAThread()>
    Shared Sub Main(ByVal strCommand() As String)

        Try

            Windows.Forms.Application.EnableVisualStyles()
            Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            '// Formハンドルの取得()

            Using hForm As SKYNY030F0 = New SKYNY030F0        '//メインフォーム作成

                Dim strKinouId As String = String.Empty

                ' With no arguments the function ID stays empty and is still passed to Startup.
                If (strCommand.Length > 0) Then
                    strKinouId = strCommand(0)
                End If

                If ItsAppBase.Common.Startup(strKinouId) = 0 Then
                    Try
                        ' The arguments are set before Run, so they are already in place when the
                        ' form starts.
                        hForm.コマンドライン引数 = strCommand        '// コマンドライン引数をセット
                        System.Windows.Forms.Application.Run(hForm)
                    Finally
                        ' This sits in Finally, so shutdown runs even if Run throws; the exception
                        ' still reaches the outer Catch.
                        ItsAppBase.Common.Finished()
                        Windows.Forms.Application.Exit()
                    End Try
                End If

            End Using

        Catch ex As Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try

    End Sub

End Class

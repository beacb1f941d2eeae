' Starts the Windows Forms application: the first command-line argument goes to Common.Startup,
' and only on an OK result does SKYX110F0 run as the main form with the full argument array.
' Common.Finished and Application.Exit follow once the form closes or throws, and any exception is
' shown through Common.ErrMsgDsp.
Imports ItsAppBase
Imports ItsControls
Imports ItsEntity
Imports ItsSearch

''' <summary>
''' NAME	:SKYX110BE
''' IRA仕訳元帳データ作成
''' </summary>
''' <remarks></remarks>
Public Class SKYX110BE

    ''' <summary>
    ''' メインクラス
    ''' </summary>
    ''' <param name="strCommand">コマンド引数</param>
    ''' <remarks></remarks>
    <STAThread>
    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            Application.EnableVisualStyles()
            ' This must run before any window exists, which is why it precedes constructing the
            ' form.
            Application.SetCompatibleTextRenderingDefault(False)
            Using 処理 As SKYX110F0 = New SKYX110F0()

                '~V0.00 UPD START-----------------------------------------------------------------------------------------------------
                Dim command As String = String.Empty
                ' With no arguments, Startup receives an empty string, and arguments after the
                ' first never reach it.
                If strCommand.Length > 0 Then
                    command = strCommand(0)
                End If
                ' A non-OK result leaves before Finished runs, though Using still disposes the
                ' form.
                If Common.Startup(command) <> SysConst.Returns.OK Then
                    Exit Sub
                End If
                '~V0.00 UPD END-------------------------------------------------------------------------------------------------------

                Try

                    処理.コマンドライン引数 = strCommand
                    'メインフォーム起動
                    Application.Run(処理)

                Finally
                    '~V0.00 UPD START---------------------------------------------------------------------------------------------------------
                    Common.Finished()
                    '~V0.00 UPD END-----------------------------------------------------------------------------------------------------------

                    Application.Exit()
                End Try
            End Using

        Catch oExcept As Exception

            'エラーメッセージ表示
            Common.ErrMsgDsp(oExcept)

        End Try
    End Sub

End Class

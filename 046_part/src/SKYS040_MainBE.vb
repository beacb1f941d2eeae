''' <summary>
''' Entry point: applies the visual-style settings, creates the main form, and passes the first
''' command-line argument to ItsAppBase.Common.Startup. Only when Startup returns Normal does it
''' hand the full arguments to the form, clear its food code, run the message loop and always call
''' Finished afterwards. Any exception, including one thrown from inside the loop, is reported
''' through ErrMsgDsp.
''' </summary>
Public Class SKYS040_MainBE

    ''' <summary>メイン処理</summary>
    ''' <param name="strCommand">コマンドライン値</param>
    Public Shared Sub Main(ByVal strCommand() As String)

        Try
            ' ActiveX の初期化
            System.Windows.Forms.Application.EnableVisualStyles()
            ' Must run before the form below is constructed, because this setting cannot be
            ' changed once any window exists.
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            ' 画面起動
            Using Frm画面 As New SKYS040_MainF0

                ' Stays empty when no arguments are given, so Startup never indexes an empty
                ' array.
                Dim StrPrmCmd As String = String.Empty

                ' パラメータ設定
                If strCommand.Length > 0 Then StrPrmCmd = strCommand(0)

                ' 初期処理
                ' ※初期処理メソッド内でメッセージを表示する場合、
                '   NET40の初期処理メソッドを呼び出さないと実行時、エラーになります。
                If ItsAppBase.Common.Startup(StrPrmCmd) = ItsAppBase.SysConst.Returns.Normal Then
                    ' The Finally block runs Finished even when Run throws; the exception then
                    ' reaches the outer Catch.
                    Try

                        Frm画面.コマンドライン引数() = strCommand

                        ' 2019.03
                        Frm画面.IN_食品コード() = ""

                        ' 画面表示
                        System.Windows.Forms.Application.Run(Frm画面)
                    Finally
                        ' 終了処理
                        ItsAppBase.Common.Finished()
                        ' ActiveX の解放
                        System.Windows.Forms.Application.Exit()
                    End Try

                End If

            End Using


        Catch ex As System.Exception
            ' エラー処理
            ItsAppBase.Common.ErrMsgDsp(ex)

        End Try


    End Sub

End Class

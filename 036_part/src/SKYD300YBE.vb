' Serves as the application's entry point. It takes the first command-line argument, if any, as a
' program ID and passes the main form and that ID to Startup. It then derives a report ID with
' GetProgramID and sets up preview print settings with PrintCommon.Startup. On success, it gives
' the settings and all arguments to the form and runs the message loop. Finished and
' Application.Exit run in a Finally block, so they execute even if print setup fails or the form
' is never shown.
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsEntity
Imports ItsPrintBase

Public Class SKYD300YBE

    ''' <summary>
    ''' メイン 処理
    ''' </summary>
    ''' <param name="strCommand">コマンドライン引数</param>
    <STAThread()>
    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            ' These two calls come before the form is created, because
            ' SetCompatibleTextRenderingDefault throws once any window exists.
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
            'メインフォームの処理
            Using frmMain As New SKYD300YF0
                ' Stays empty when no arguments are given, and is passed to Startup and
                ' GetProgramID in that state.
                Dim strProgramID As String = String.Empty
                '案内画面呼び出し(コマンドライン引数にて)
                If 0 < strCommand.Length Then
                    strProgramID = strCommand(0)
                End If
                'メインフォームを起動
                If Startup(frmMain, strProgramID) = Returns.iOK Then
                    ' This block is reached only when Startup returns iOK. Its Finally runs
                    ' cleanup after Run returns or if print setup throws.
                    Try
                        ''印刷共通データセット生成
                        Dim strRptID As String = String.Empty
                        '区分判定
                        strRptID = GetProgramID(strProgramID)
                        ' The settings are disposed as soon as Run returns, so the form must not
                        ' hold them beyond its own lifetime.
                        Using prmPrint As New W印刷設定
                            '印刷エンティティにデータを格納
                            If PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, strRptID, prmPrint) = Returns.iOK Then
                                'メインフォームに渡す
                                frmMain.W印刷設定 = prmPrint

                                'コマンドライン引数取得
                                frmMain.コマンドライン引数 = strCommand
                                'メインフォームを表示
                                Application.Run(frmMain)
                            End If
                        End Using
                    Finally
                        '終了処理
                        Finished()
                        Application.Exit()
                    End Try
                End If
            End Using
        Catch ex As Exception
            'エラー表示
            ErrMsgDsp(ex)
        End Try
    End Sub

End Class

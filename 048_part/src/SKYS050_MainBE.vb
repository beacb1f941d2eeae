' Starts the program by setting visual-style defaults, creating the main form, and running it only
' if Startup returns RET_OK for the first argument. Finished runs after the form closes, even
' after an error, and any exception goes to ErrMsgDsp.
Option Strict Off

Imports ItsAppBase
Imports System.Windows.Forms
Imports ItsAppBase.Common

''' <summary> 
''' クラス名: SKYS050_Main 
''' </summary>
''' <remarks>起動クラス</remarks>
Public Class SKYS050_MainBE
    Public Shared Sub Main(ByVal strCommand() As String)
        Try
            'プロセス全体に関わる初期設定を行なう
            System.Windows.Forms.Application.EnableVisualStyles()
            ' This must run before any window is created, so it comes before the form is
            ' constructed.
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            'メイン処理の呼び出し
            Using frmSKYS050_MainF0 As SKYS050_MainF0 = New SKYS050_MainF0()
                Dim strCommandLine As String = String.Empty
                ' Only the first argument reaches Startup; with no arguments, an empty string is
                ' passed.
                If (strCommand.Length > 0) Then
                    strCommandLine = strCommand(0)
                End If

                'アプリケーションの開始
                If ItsAppBase.Common.Startup(strCommandLine) = SysConst.Returns.RET_OK Then
                    Try
                        'コマンドライン引数を取得し、フォームへセットする
                        frmSKYS050_MainF0.コマンドライン引数 = strCommand
                        frmSKYS050_MainF0.IN_食品コード = ""

                        'フォーム表示
                        Application.Run(frmSKYS050_MainF0)
                    Finally
                        'アプリケーションの終了
                        ItsAppBase.Common.Finished()
                        Application.Exit()
                    End Try
                End If
            End Using

        Catch ex As Exception
            'エラー処理
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

End Class

' Starts the application: once common startup accepts the first command-line argument (empty when
' none), it loads print settings for the derived program ID, hands them and all arguments to the
' form, runs it, then calls the shutdown routines.
Imports ItsEntity
Imports ItsAppBase
Imports ItsPrintBase

Public Class OKYS210BE

	<System.STAThread()> _
	Public Shared Sub Main(ByVal strCommand() As String)

		Try
			Application.EnableVisualStyles()
			Application.SetCompatibleTextRenderingDefault(False)

			Using F0 As New OKYS210F0

				Dim pPARAM As String = String.Empty
				If strCommand.Length > 0 Then
					pPARAM = strCommand(0)
				End If

				' Failing here exits before the inner Try, so Common.Finished is skipped.
				If Common.Startup(F0, pPARAM) <> SysConst.Returns.Success Then
					Exit Sub
				End If

				Try

					'起動プログラムID取得
					Dim strPrgID As String = String.Empty
					strPrgID = Common.GetProgramID(pPARAM)

					Using obj As New W印刷設定
						If PrintCommon.Startup(PrintCommon.ReportType.Only_A4_Un_Pattern, strPrgID, obj) <> SysConst.Returns.Success Then
							Exit Sub
						End If
						F0.W印刷設定 = obj

						F0.コマンドライン引数 = strCommand

						Application.Run(F0)
					End Using

				Finally
					Common.Finished()
					Application.Exit()
				End Try

			End Using

		Catch ex As Exception
			Common.ErrMsgDsp(ex)
		End Try

	End Sub

End Class

''' <summary>
''' Starts the Windows Forms application: it reads an optional menu id from the first command-line
''' argument and runs the shared startup. Only if startup succeeds does it show the main form, then
''' it always runs the shared shutdown; any exception goes to the shared error display.
''' </summary>
Public Class KMMM601BE
    <STAThread()> _
    Public Shared Sub Main(ByVal strCommand() As String)

        Try
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            Dim frmMn As New OKYM601F0
            Using frmMn

                Dim strMenuId As String = String.Empty
                If strCommand.Length > 0 Then
                    strMenuId = strCommand(0)
                End If

                ' On any non-SUCCESS result the form is never shown and is only disposed.
                If ItsAppBase.Common.Startup(strMenuId) = ItsAppBase.SysConst.Returns.SUCCESS Then
                    Try

                        frmMn.コマンドライン引数 = strCommand

                        System.Windows.Forms.Application.Run(frmMn)

                    Finally

                        ' Finally runs shutdown even when the form throws; that exception still
                        ' reaches the outer Catch afterwards.
                        ItsAppBase.Common.Finished()
                        System.Windows.Forms.Application.Exit()
                    End Try
                End If

            End Using

        Catch ex As System.Exception
            ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

End Class

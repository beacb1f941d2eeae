Imports ItsEntity

Namespace ItsPrint_AR

    ''' <summary>
    ''' 帳票の印刷・プレビュー
    ''' </summary>
    Public Class PrintOpen

        ''' <summary>印刷区分</summary>
        Public Enum PrintMode
            ''' <summary>印刷設定（W印刷設定.プレビュー）に従う</summary>
            Normal
            ''' <summary>プレビュー</summary>
            Preview
            ''' <summary>印刷</summary>
            Print
            ''' <summary>
            ''' Execute, Printer and ImmediatePrint have no branch of their own: PrintAction prints
            ''' for every mode except Preview, and except Normal with preview set.
            ''' </summary>
            Execute
            Printer
            ImmediatePrint
        End Enum

        ''' <summary>
        ''' データテーブルを帳票に結び付けて実行し、プレビューまたは印刷する
        ''' </summary>
        ''' <remarks>印刷はページ画像を"print"フォルダへ書き出す（プリンタが無いため、印刷ダイアログ・進行状況の指定は使わない）</remarks>
        Public Shared Sub PrintAction(ByVal enmMode As PrintMode, ByVal strTitle As String,
                                      ByVal objReport As GrapeCity.ActiveReports.SectionReport,
                                      ByVal objSetting As W印刷設定, ByVal objDT As DataTable, ByVal frmOwner As Form,
                                      ByVal blnPrintDialog As Boolean, ByVal blnProgressDialog As Boolean)
            ' The data source has to be set before Run, which builds the pages into Document.
            objReport.DataSource = objDT
            objReport.Run()
            ' 書き出すファイルの名前：帳票ID、無ければプログラムID
            Dim strName As String = If(objSetting IsNot Nothing AndAlso objSetting.帳票ID <> String.Empty, objSetting.帳票ID, ItsAppBase.Common.ProgramID)
            ' When both the report ID and the program ID are empty, the document keeps its own
            ' name.
            If strName <> String.Empty Then objReport.Document.Name = strName
            ' Preview always opens the viewer. Normal opens it only when a setting is given with
            ' プレビュー True, so Normal with Nothing prints.
            If enmMode = PrintMode.Preview OrElse (enmMode = PrintMode.Normal AndAlso objSetting IsNot Nothing AndAlso objSetting.プレビュー) Then
                ' The viewer is modal over frmOwner and is disposed when it is closed.
                Using frm As New GrapeCity.ActiveReports.ReportViewer(objReport.Document, strTitle)
                    frm.ShowDialog(frmOwner)
                End Using
            Else
                objReport.Document.Print()
            End If
        End Sub

    End Class

End Namespace

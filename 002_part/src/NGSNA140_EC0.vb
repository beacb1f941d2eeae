Imports ItsAppBase
Imports ItsEditFile

''' <summary>
''' 学校給食予定献立表（三大栄養価六群用）の Excel 出力。
''' 原本シートの 2 行目に年月・センター名・学校名、5 行目から 1 食品 1 行の明細を書く。
''' </summary>
Public Class NGSNA140_EC0 : Implements System.IDisposable

    ''' <summary>
    ''' First sheet row of the detail block; the array written at the end starts here in column A.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 5
    ''' <summary>
    ''' Array order is sheet column order from column A. Entries from index 3 on are read from the
    ''' DataTable by these names, while the first three are filled by hand.
    ''' </summary>
    Private ReadOnly CstrMeisai As String() = {"日付", "曜日", "献立名", "料理名", "食品名", "分量", "食品群", "エネルギー", "たんぱく質", "脂質"}

    Private PobjEXCEL As New Excel

#Region " IDisposable Support "
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' Disposes the Excel helper once; disposedValue is set on every call, so later calls do
    ''' nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Call PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>Export
    ''' データ出力処理
    ''' </summary>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable) As SysConst.Returns

        Dim strOrgName As String = System.IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
        Dim strExcelName As String = System.IO.Path.Combine(Common.KONPath, Common.v8ExcelName)

        Try
            ' An Excel instance is created only to take its COM type. If Excel is not registered,
            ' this throws and the Catch below reports it.
            Dim typApp As Type = CreateObject("Excel.Application").GetType()
            If PobjEXCEL.StartUp() <> SysConst.Returns.Normal Then Return SysConst.Returns.ErrSystem

            '***** エクセルの存在チェック／使用中チェック *****
            Dim strMsg As String = String.Empty
            ' The template-missing check wins over the in-use check, so only one message is shown
            ' and nothing is copied.
            If System.IO.File.Exists(strOrgName) = False Then
                strMsg = "原本EXCELファイルが存在しません。"
            ElseIf PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                strMsg = "出力EXCELファイルが使用中です。"
            End If
            If strMsg <> String.Empty Then
                SysMsg.MessageID = SysMsg.ID.INTERNAL_CHECK_ERR
                SysMsg.MessageItem1 = strMsg
                SysMsg.MessageItem2 = Common.ProgramName
                Call SysMsg.MessageDsp()
                Return SysConst.Returns.ErrSystem
            End If

            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strExcelName))
            ' Overwrite is on, so an earlier output file is replaced by a fresh template copy.
            System.IO.File.Copy(strOrgName, strExcelName, True)

            Dim appExcel As Object = Nothing
            Dim wksWorkBook As Object = Nothing
            Dim wksSheet As Object = Nothing
            Try
                appExcel = Activator.CreateInstance(typApp)
                wksWorkBook = appExcel.Workbooks.Open(strExcelName)
                wksSheet = wksWorkBook.Worksheets.Item(Common.v8ExcelSheetName)

                'ヘッダー
                wksSheet.Range("B2").Value = objヘッダー.摘要年月.ToString("yyyy年M月")
                wksSheet.Range("F2").Value = objヘッダー.センター名
                ' The school name is taken from the first row. An empty table throws here and ends
                ' in the exception handler with ErrSystem.
                wksSheet.Range("I2").Value = SysValope.ObjToStr(dttData.Rows(0).Item("学校名"))

                '明細 (日が替わった行にだけ日付・曜日・献立名を書く)
                Dim objMeisai(dttData.Rows.Count - 1, CstrMeisai.Length - 1) As Object
                ' MinValue makes the first row always count as a new day.
                Dim dtmBef As Date = Date.MinValue
                For intRow As Integer = 0 To dttData.Rows.Count - 1
                    Dim dtrDR As DataRow = dttData.Rows(intRow)
                    Dim dtm日付 As Date = CDate(dtrDR.Item("日付"))
                    ' Only neighbouring rows are compared, so rows must come sorted by date. With
                    ' two consecutive rows of the same 日付, the second leaves columns A to C blank.
                    If dtm日付 <> dtmBef Then
                        objMeisai(intRow, 0) = dtm日付.ToString("M/d")
                        objMeisai(intRow, 1) = dtm日付.ToString("ddd", New Globalization.CultureInfo("ja-JP"))
                        objMeisai(intRow, 2) = SysValope.ObjToStr(dtrDR.Item("献立名"))
                        dtmBef = dtm日付
                    End If
                    For intCol As Integer = 3 To CstrMeisai.Length - 1
                        objMeisai(intRow, intCol) = dtrDR.Item(CstrMeisai(intCol))
                    Next
                Next
                ' One COM call writes the whole block: with 3 rows it fills A5:J7, the 10 columns
                ' of CstrMeisai.
                wksSheet.Range(wksSheet.Cells(CintMeisaiTopRow, 1), wksSheet.Cells(CintMeisaiTopRow + dttData.Rows.Count - 1, CstrMeisai.Length)).Value = objMeisai

                '名前を付けて保存
                If PobjEXCEL.ExcelSaveAs(appExcel, wksWorkBook, strExcelName) <> SysConst.Returns.Normal Then Return SysConst.Returns.ErrSystem
            Finally
                ' Release order is sheet, workbook, application. Errors here are swallowed so
                ' cleanup cannot replace the return value or the reported exception.
                Try
                    PobjEXCEL.Fnc_Release_Object(wksSheet, Excel.ReleaseCOM.FinalRelease)
                    wksWorkBook.Close()
                    PobjEXCEL.Fnc_Release_Object(wksWorkBook, Excel.ReleaseCOM.FinalRelease)
                    appExcel.Quit()
                    PobjEXCEL.Fnc_Release_Object(appExcel, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
            End Try
        Catch ex As Exception
            '例外エラー
            SysMsg.MessageID = SysMsg.ID.EXCP_ERR
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Call Common.OutAppLog(ex)
            Return SysConst.Returns.ErrSystem
        End Try

        ' Only the success path reaches this; every failure has already returned above.
        Call PobjEXCEL.FileStart(strExcelName)

        Return SysConst.Returns.Normal
    End Function

    ''' <summary>clsヘッダー
    ''' ヘッダークラス
    ''' </summary>
    Public Class clsヘッダー
        Public Property 摘要年月 As Date
        Public Property センター名 As String
    End Class

End Class

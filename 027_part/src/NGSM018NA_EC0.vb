Imports ItsEditFile
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.Common
Imports ItsAppBase.SysValope

''' <summary>
''' 献立表(案)複合表示 EXCEL出力: writes the rows of NGSM018NAS200Get対象データ (one line per day, dish and food, with the
''' blend breakdown lines) onto the template's sheet, from row CintMeisaiTopRow.
''' </summary>
Public Class NGSM018NA_EC0
    Implements IDisposable

#Region "定数"
    Private Const CintMeisaiTopRow As Integer = 6   '明細データ開始縦位置
    ''' <summary>
    ''' Column count of the array built in Sub_Set_明細, and it must match the indexes 0 to 5 written
    ''' there.
    ''' </summary>
    Private Const CintMeisaiColNum As Integer = 6   '明細列数 (A～F)

    Private Class DT列名
        Public Const 試案名 As String = "試案名"
        Public Const 対象名 As String = "対象名"
        Public Const 日付 As String = "日付"
        Public Const 曜日 As String = "曜日"
        Public Const 料理名 As String = "料理名"
        Public Const 食品名 As String = "食品名"
        Public Const 分量 As String = "分量"
        Public Const 個数 As String = "個数"
        Public Const 内訳区分 As String = "内訳区分"
    End Class
#End Region

    ''' <summary>
    ''' Owned by this instance and released in Dispose; Export calls its StartUp before any file
    ''' check.
    ''' </summary>
    Private PobjEXCEL As New Excel
    Private disposedValue As Boolean = False

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' EXCEL出力: copies the template to the output, fills it and saves it. Complete, or Err after a message.
    ''' </summary>
    Public Function Export(ByVal dttData As DataTable) As Returns
        ' The template is never written: it is copied over the output path, and only that copy is
        ' filled.
        Dim strOrgExcelFullName As String = IO.Path.Combine(FilePath, v8ExcelOrgName)  '  EXCEL原本フルパス
        Dim strExcelFullName As String = IO.Path.Combine(KONPath, v8ExcelName) '      EXCEL出力フルパス
        Dim objEXCEL_APP As Object = Nothing
        Dim objEXCEL_BOOK As Object = Nothing
        Dim objEXCEL_SHEET As Object = Nothing
        Try
            If PobjEXCEL.StartUp <> Returns.Complete Then Return Returns.Err
            If Not IO.File.Exists(strOrgExcelFullName) Then
                MessageID = ID.CustomWarning_Msg
                MessageItem1 = "原本EXCELファイルが存在しません。"
                MessageItem2 = ProgramName
                MessageDsp()
                Return Returns.Err
            End If
            If PobjEXCEL.CheckFileUsing(strExcelFullName) Then
                MessageID = ID.CustomWarning_Msg
                MessageItem1 = "出力EXCELファイルが使用中です。"
                MessageItem2 = ProgramName
                MessageDsp()
                Return Returns.Err
            End If
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strExcelFullName))
            IO.File.Copy(strOrgExcelFullName, strExcelFullName, True)

            objEXCEL_APP = CreateObject("Excel.Application")
            objEXCEL_BOOK = objEXCEL_APP.Workbooks.Open(strExcelFullName)
            objEXCEL_SHEET = objEXCEL_BOOK.Worksheets.Item(v8ExcelSheetName)
            ' Close and Quit run in Finally, so Excel is shut down even when filling or saving
            ' throws.
            Try
                Call Sub_Set_ヘッダー(objEXCEL_SHEET, dttData)
                Call Sub_Set_明細(objEXCEL_SHEET, dttData)
                ' A save failure returns Err after Finally has closed the book, so FileStart below
                ' runs only after a successful save.
                If PobjEXCEL.ExcelSaveAs(objEXCEL_APP, objEXCEL_BOOK, strExcelFullName) <> Returns.Complete Then
                    Return Returns.Err
                End If
            Finally
                objEXCEL_BOOK.Close()
                objEXCEL_APP.Quit()
            End Try
        Catch ex As Exception
            ' Any exception is shown with its message and logged, and the method returns Err.
            MessageID = ID.ExceptionError_Msg
            MessageItem1 = ex.Message
            MessageItem2 = "例外発生"
            MessageDsp()
            OutAppLog(ex)
            Return Returns.Err
        End Try

        PobjEXCEL.FileStart(strExcelFullName)
        Return Returns.Complete
    End Function

    ''' <summary>ヘッダー: 試案名 (B2), 対象名 (B3), 印刷範囲 (E2).</summary>
    Private Sub Sub_Set_ヘッダー(ByVal objSheet As Object, ByVal dttData As DataTable)
        ' Needs at least one row, because Rows(0) throws on an empty table.
        Dim dtrFR As DataRow = dttData.Rows(0)
        Dim dtrTO As DataRow = dttData.Rows(dttData.Rows.Count - 1)
        objSheet.Range("B2").Value = ObjToStr(dtrFR(DT列名.試案名))
        objSheet.Range("B3").Value = ObjToStr(dtrFR(DT列名.対象名))
        ' The leading apostrophe keeps Excel from turning the text into a date; the period ends
        ' are the first and last rows as they stand in the table.
        objSheet.Range("E2").Value = "'" & CDate(dtrFR(DT列名.日付)).ToString("yyyy/MM/dd") & "～" & CDate(dtrTO(DT列名.日付)).ToString("yyyy/MM/dd")
    End Sub

    ''' <summary>
    ''' 明細: 日付・曜日 on the first line of a day, 料理名 on the first line of a dish, 食品名 (breakdown lines indented),
    ''' 分量 and 個数 (blank when 0).
    ''' </summary>
    Private Sub Sub_Set_明細(ByVal objSheet As Object, ByVal dttData As DataTable)
        ' One element per sheet cell, rows.Count by 6; elements left Nothing come out blank when
        ' the block is written at the end.
        Dim objSet明細DT(dttData.Rows.Count - 1, CintMeisaiColNum - 1) As Object
        Dim str日付_Old As String = String.Empty
        Dim str料理_Old As String = String.Empty
        Dim i As Integer = 0
        For Each r As DataRow In dttData.Rows
            ' Days are compared as M/d text, so consecutive rows of the same day group together.
            Dim str日付 As String = CDate(r(DT列名.日付)).ToString("M/d")
            If str日付 <> str日付_Old Then
                objSet明細DT(i, 0) = "'" & str日付
                objSet明細DT(i, 1) = ObjToStr(r(DT列名.曜日))
                ' Resetting the dish on a new day makes the dish name print again even when it
                ' repeats; for example, rows (day 1, 汁), (day 1, 汁), (day 2, 汁) show the date and
                ' 汁 only on the first and third rows.
                str料理_Old = Nothing
            End If
            If ObjToStr(r(DT列名.料理名)) <> str料理_Old Then objSet明細DT(i, 2) = ObjToStr(r(DT列名.料理名))
            objSet明細DT(i, 3) = If(ObjToInt(r(DT列名.内訳区分)) = 1, "　（", "") & ObjToStr(r(DT列名.食品名)) & If(ObjToInt(r(DT列名.内訳区分)) = 1, "）", "")
            ' A zero 分量 or 個数 leaves the cell blank instead of showing 0.
            If ObjToDec(r(DT列名.分量)) <> 0 Then objSet明細DT(i, 4) = ObjToDec(r(DT列名.分量))
            If ObjToDec(r(DT列名.個数)) <> 0 Then objSet明細DT(i, 5) = ObjToDec(r(DT列名.個数))
            str日付_Old = str日付
            str料理_Old = ObjToStr(r(DT列名.料理名))
            i += 1
        Next
        Dim objCells As Object = objSheet.Cells
        ' The range spans rows 6 to 5 + row count and columns A to F, the same shape as the array;
        ' for example, 3 rows give A6:F8.
        objSheet.Range(objCells(CintMeisaiTopRow, 1), objCells(CintMeisaiTopRow + dttData.Rows.Count - 1, CintMeisaiColNum)).Value = objSet明細DT
    End Sub
End Class

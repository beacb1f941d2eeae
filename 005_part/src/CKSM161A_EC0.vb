' Fills an Excel report from a copy of a template workbook and then opens the result. Export
' checks the template and output files, copies the template to the output path, and opens the copy
' through late-bound COM. It writes the header onto the template sheet, then copies that sheet
' once per sheet number in the data. Each copy is filled page by page: a page header block plus a
' 38-row detail grid. Finally the template sheet is deleted, the workbook is saved, and every COM
' reference is released before Excel quits.
Imports ItsAppBase
Imports ItsEditFile

''' <summary>
''' Holds one helper (PobjEXCEL) for the life of the instance, so callers should dispose the
''' instance once Export has returned.
''' </summary>
Public Class CKSM161A_EC0 : Implements System.IDisposable

    ''' <summary>
    ''' Height of one printed page block, in rows: page n (0-based) starts at worksheet row 46*n+1,
    ''' e.g. page 2 starts at row 93.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 46
    ''' <summary>
    ''' Offset of the first detail row inside a page block, so page n's details start at row 46*n+9.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 9
    ''' <summary>
    ''' Number of detail lines buffered before a flush; rows 9 to 46 of a page block, exactly
    ''' filling it.
    ''' </summary>
    Private Const CintMeisaiRowNum As Integer = 38
    ''' <summary>
    ''' Detail blocks per page across the sheet; with 1, every flush moves on to the next page.
    ''' </summary>
    Private Const CintMeisaiSplitNum As Integer = 1
    ''' <summary>
    ''' Column stride between side-by-side detail blocks; block k starts at column 36*k+2.
    ''' </summary>
    Private Const CintSplitColNum As Integer = 36
    Private Const CintMeisaiLeftCol As Integer = 2


    ''' <summary>
    ''' Shared helper used for Excel start-up, file-in-use checks, COM release, saving and opening
    ''' the finished file; disposed in Dispose.
    ''' </summary>
    Private PobjEXCEL As New Excel

    ''' <summary>_Class
    ''' Class 初期化処理
    ''' </summary>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Public Sub New()
        Call Initialize()
    End Sub

    ''' <summary>Class_Terminate
    ''' Class 初期化処理
    ''' </summary>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Sub Initialize()
    End Sub

    ''' <summary>Class_Terminate
    ''' Class 終了時処理
    ''' </summary>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes repeated Dispose calls harmless; the helper is released only on the
        ' explicit (disposing) path.
        If Not Me.disposedValue Then
            If disposing Then
                Call PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なモデルを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>Export
    ''' データ出力処理(2008EXCEL)
    ''' </summary>
    ''' <param name="objヘッダー">ヘッダークラス</param>
    ''' <param name="dttData">データテーブル</param>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable) As SysConst.Returns

        Dim strOrgName As String
        Dim strExcelName As String

        Try
            ' Template path and output path come from shared settings; their extensions may be
            ' corrected below.
            strOrgName = System.IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            strExcelName = System.IO.Path.Combine(Common.KONPath, Common.v8ExcelName)
            ' Only the COM Type is taken here; the working Excel instance is created later with
            ' Activator.CreateInstance.
            Dim typApp As Type = CreateObject("Excel.Application").GetType()

            ' StartUp has to succeed before ExcelFileExtension is read on the next line.
            If PobjEXCEL.StartUp() <> SysConst.Returns.COMP Then
                Return SysConst.Returns.ERR
            End If

            Dim strExcelFileExtension As String = PobjEXCEL.ExcelFileExtension

            ' Comparisons evaluate left to right, so this is (extension = expected) = False; e.g.
            ' "dir\report.xls" with ".xlsx" expected becomes "dir\report.xlsx".
            If System.IO.Path.GetExtension(strOrgName).ToLower = strExcelFileExtension = False Then
                strOrgName = System.IO.Path.GetDirectoryName(strOrgName) & "\" & System.IO.Path.GetFileNameWithoutExtension(strOrgName) & strExcelFileExtension
            End If

            If System.IO.Path.GetExtension(strExcelName).ToLower = strExcelFileExtension = False Then
                strExcelName = System.IO.Path.GetDirectoryName(strExcelName) & "\" & System.IO.Path.GetFileNameWithoutExtension(strExcelName) & strExcelFileExtension
            End If

            '***** エクセルのOPEN／クローズ／存在チェック *****
            If Fnc_CHK_ExcelFile(typApp, strOrgName, strExcelName) <> SysConst.Returns.COMP Then
                ' A failed pre-check returns CANCEL rather than ERR, because Fnc_CHK_ExcelFile has
                ' already shown its own message.
                Return SysConst.Returns.CANCEL
            End If

            ' Any old output file is deleted and the template is copied over it, so each run
            ' starts from an unfilled template.
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strExcelName)) = False Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strExcelName))
            End If
            System.IO.File.Delete(strExcelName)
            System.IO.File.Copy(strOrgName, strExcelName, True)

            Dim appExcel As New Object
            Dim wksWorkBooks As Object
            Dim wksWorkBook As Object
            Dim wksSheets As Object
            Dim wksSheet As Object
            Dim wksSheet0 As Object
            Dim wksRange As Object
            Try
                appExcel = Activator.CreateInstance(typApp)
                wksWorkBooks = appExcel.Workbooks
                wksWorkBook = wksWorkBooks.Open(strExcelName)
                wksSheets = wksWorkBook.Worksheets
                ' The template sheet stays the source for every copied sheet until it is deleted
                ' after the details are filled.
                Dim wksSheetOrg As Object = wksSheets.Item(Common.v8ExcelSheetName)

                ' The header is written onto the template before any copy is made, so every copied
                ' sheet inherits the center name and allergy headings.
                Call Sub_Set_ヘッダー(wksSheetOrg, objヘッダー)

                ' The first sheet's name comes from row 0, so an empty table throws here and the
                ' outer handler returns ERR.
                Dim strSheetName As String = SysValope.ObjToStr(dttData.Rows(0).Item("シート名"))
                Call Sub_Copy_シート(wksSheets, strSheetName)
                wksSheet = wksSheets.Item(strSheetName)
                wksSheet.Select()

                ' Screen updating is off only while details are written; the Finally restores it
                ' even if filling fails.
                appExcel.ScreenUpdating = False
                Try
                    Call Sub_Set_明細(wksSheets, wksSheet, dttData, objヘッダー)
                Finally
                    appExcel.ScreenUpdating = True
                End Try

                wksSheet0 = wksSheets.Item(Common.v8ExcelSheetName)
                ' Alerts are suppressed so that deleting the template sheet does not stop for a
                ' confirmation prompt.
                appExcel.DisplayAlerts = False
                wksSheet0.Delete()
                appExcel.DisplayAlerts = True

                ' Selecting the first sheet and cell A1 before saving makes the saved workbook
                ' open at the top of the first sheet.
                wksSheet = wksSheets.Item(1)
                wksSheet.Select()
                Try
                    wksRange = wksSheet.Range("A1")
                    wksRange.Select()
                Finally
                    Try
                        PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
                    Catch ex As Exception
                    End Try
                End Try

                '名前を付けて保存
                If PobjEXCEL.ExcelSaveAs(appExcel, wksWorkBook, strExcelName) <> SysConst.Returns.COMP Then Return SysConst.Returns.ERR
            Finally
                ' Each release is wrapped on its own, so one failure, or a variable still Nothing
                ' after an early error, does not stop the remaining releases or Quit.
                Try
                    PobjEXCEL.Fnc_Release_Object(wksSheet, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(wksSheets, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(wksSheet0, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    ' The workbook was already saved, so it is closed without saving again.
                    wksWorkBook.Close(False)
                    PobjEXCEL.Fnc_Release_Object(wksWorkBook, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(wksWorkBooks, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    ' Quit runs only after the workbook and collection references are released,
                    ' ending the Excel instance created for this export.
                    appExcel.Quit()
                    PobjEXCEL.Fnc_Release_Object(appExcel, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
            End Try
        Catch ex As Exception
            '例外エラー
            SysMsg.MessageID = SysMsg.ID.EXCP_ERR
            ' The message combines the failing method, the source and the text of the exception,
            ' and the exception is also written to the application log.
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf & _
                                  ex.Source & SysConst.Chars.CrLf & _
                                  ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Call Common.OutAppLog(ex)
            Return SysConst.Returns.ERR
        End Try

        ' Only a fully successful run reaches this call; every earlier Return, including a failed
        ' save, skips opening the file.
        Call PobjEXCEL.FileStart(strExcelName)

        Return SysConst.Returns.COMP
    End Function

    ''' <summary>Fnc_CHK_ExcelFile
    ''' Excelファイルの存在チェック/使用中チェック
    ''' </summary>
    ''' <param name="typClassType">Type</param>
    ''' <param name="strOrgExcelName">String</param>
    ''' <param name="strExcelName">String</param>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, _
                                       ByVal strOrgExcelName As String, _
                                       ByVal strExcelName As String) As SysConst.Returns

        Dim strMsg As String = String.Empty

        Try
            ' Each check records its message and throws; the shared Catch below shows that
            ' message, so only the first failing check is reported.
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If

            If System.IO.File.Exists(strOrgExcelName) = False Then
                strMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMsg)
            End If

            ' Both the template and the output path must be free, since the output is deleted and
            ' overwritten and the template is copied.
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
                strMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

            If PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                strMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

        Catch ex As Exception
            ' An unexpected exception from a check lands here too, with strMsg still holding
            ' whatever was set before it.
            SysMsg.MessageID = SysMsg.ID.INTERNAL_CHECK_ERR
            SysMsg.MessageItem1 = strMsg
            SysMsg.MessageItem2 = Common.ProgramName
            Call SysMsg.MessageDsp()
            Call Common.OutAppLog(ex)
            Return SysConst.Returns.ERR
        End Try

        Return SysConst.Returns.COMP
    End Function

    ''' <summary>Sub_Set_ヘッダー
    ''' ヘッダーデータ出力
    ''' </summary>
    ''' <param name="objSheet">objectオブジェクト</param>
    ''' <param name="objヘッダー">clsヘッダークラス</param>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Sub Sub_Set_ヘッダー(ByVal objSheet As Object, _
                            ByVal objヘッダー As clsヘッダー)

        Dim wksRange As Object

        Try
            ' The center name is written to Y3 of the sheet passed in, which is the template
            ' sheet.
            wksRange = objSheet.Range("Y3")
            wksRange.Value = objヘッダー.センター名
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        Dim intStartCol As Integer = 9
        Dim intEndCol As Integer = 35
        Dim intArrCount As Integer = 0
        Dim strArlNo As String = String.Empty
        For intCol As Integer = intStartCol To intEndCol
            If intArrCount < objヘッダー.dttアレルギー名.Rows.Count Then
                strArlNo = SysValope.ObjToStr(objヘッダー.dttアレルギー名.Rows(intArrCount).Item("HOUNAME"))
            Else
                strArlNo = String.Empty
            End If

            Try
                wksRange = objSheet.Cells(5, intCol)
                wksRange.Value = strArlNo
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
            End Try

            intArrCount += 1
        Next

    End Sub
    '

    ''' <summary>Sub_Set_明細
    ''' 明細データ作成
    ''' </summary>
    ''' <param name="objSheets">Sheets</param>
    ''' <param name="objSheet">Workbook</param>
    ''' <param name="dttData">データテーブル</param>
    ''' <param name="objヘッダー">clsヘッダークラス</param>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Sub Sub_Set_明細(ByVal objSheets As Object, _
                             ByVal objSheet As Object, _
                             ByVal dttData As DataTable, _
                             ByVal objヘッダー As clsヘッダー)

        Dim wksRange As Object
        '明細数分作成する
        Dim strMeisai As String() = {"料理名", "食品名", "アレルギー", "", _
                                     "正味重量", "個数", "単位", _
                                     "アレルギー1", "アレルギー2", "アレルギー3", "アレルギー4", "アレルギー5", "アレルギー6", "アレルギー7", "アレルギー8", "アレルギー9", "アレルギー10", _
                                     "アレルギー11", "アレルギー12", "アレルギー13", "アレルギー14", "アレルギー15", "アレルギー16", "アレルギー17", "アレルギー18", "アレルギー19", "アレルギー20", _
                                     "アレルギー21", "アレルギー22", "アレルギー23", "アレルギー24", "アレルギー25", "アレルギー26", "アレルギー27", "アレルギー28", "アレルギー29", "太字"}

        ' One row per detail line and one column per strMeisai entry (37). Column positions follow
        ' strMeisai, so the empty entry leaves a blank column and the last entry (太字) carries the
        ' bold flag.
        Dim objMeisai(CintMeisaiRowNum - 1, strMeisai.Length - 1) As Object
        Dim objWorkDT As New DataTable

        ' intSplitCnt is passed as the page index and intRowCnt as the side-by-side block index;
        ' with one block per page, intRowCnt goes back to 0 after every flush.
        Dim intSplitCnt As Integer = 0 '分割数カウンタ
        Dim intRowCnt As Integer = 0 '行カウンタ
        Dim intLineCnt As Integer = 0 '明細行カウンタ
        ' The -1 starting values mean "no previous row", so the first row never triggers a flush.
        Dim intBefSheetNo As Integer = -1
        Dim intBefPageNo As Integer = -1
        Dim strShName As String = SysValope.ObjToStr(objSheet.Name)
        Dim dtrLast As DataRow = Nothing

        For Each dtrDR As DataRow In dttData.Rows
            ' And binds tighter than Or, so a flush happens when 38 lines are buffered, or when
            ' 頁NO differs from the previous row (not on the first row). E.g. 40 rows on one page:
            ' the 39th row flushes page 0, and rows 39 and 40 go to page 1.
            If intLineCnt = CintMeisaiRowNum Or _
                        Not (SysValope.ObjToInt(dtrDR.Item("頁NO")) = intBefPageNo) And _
                        intBefPageNo > -1 Then
                ' The page header is built from dtrLast, the last row of the block being flushed,
                ' not from the current row that starts the next block.
                If intRowCnt = 0 Then Call Sub_Set_ページ(objSheet, intSplitCnt, dtrLast)
                Call Sub_Set_明細データ(objSheet, intSplitCnt, intRowCnt, objMeisai)
                ' A fresh buffer is needed so that lines left over from the flushed block do not
                ' show up in a shorter next block.
                objMeisai = New Object(CintMeisaiRowNum - 1, strMeisai.Length - 1) {}
                intLineCnt = 0

                intRowCnt += 1

                If intRowCnt = CintMeisaiSplitNum Then
                    intRowCnt = 0
                    intSplitCnt += 1
                End If

                ' A change of sheet is only checked inside a flush, so a new SHEETNO has to come
                ' with a new 頁NO or a full buffer to start a new sheet.
                If Not (SysValope.ObjToInt(dtrDR.Item("SHEETNO")) = intBefSheetNo) Then
                    Try
                        wksRange = objSheet.Range("A1")
                        wksRange.Select()
                    Finally
                        Try
                            PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
                        Catch ex As Exception
                        End Try

                        Try
                            ' The finished sheet's reference is released before objSheet is
                            ' pointed at the new copy.
                            PobjEXCEL.Fnc_Release_Object(objSheet, Excel.ReleaseCOM.FinalRelease)
                        Catch ex As Exception
                        End Try
                    End Try

                    Dim strSheetName2 As String = SysValope.ObjToStr(dtrDR.Item("シート名"))
                    Call Sub_Copy_シート(objSheets, strSheetName2)
                    objSheet = objSheets.Item(strSheetName2)
                    objSheet.Select()
                    intSplitCnt = 0
                    intRowCnt = 0
                    intLineCnt = 0
                End If
                '
            End If
            ' These values are saved after the flush check, so the next row is compared with this
            ' one.
            intBefSheetNo = SysValope.ObjToInt(dtrDR.Item("SHEETNO"))
            intBefPageNo = SysValope.ObjToInt(dtrDR.Item("頁NO"))

            dtrLast = dtrDR
            For intColLoop As Integer = 0 To strMeisai.Length - 1
                Dim strMeisaiName As String = strMeisai(intColLoop)
                ' Empty names and names missing from the table leave their cells Nothing, which
                ' are written as blank cells.
                If Not strMeisaiName = String.Empty Then
                    If dttData.Columns.Contains(strMeisaiName) Then
                        If strMeisaiName = "個数" Then
                            ' A 個数 of zero is left blank instead of being written as 0.
                            If Not (SysValope.ObjToDec(dtrDR.Item(strMeisaiName)) = 0) Then
                                objMeisai(intLineCnt, intColLoop) = dtrDR.Item(strMeisaiName)
                            End If
                        Else
                            objMeisai(intLineCnt, intColLoop) = dtrDR.Item(strMeisaiName)
                        End If
                    End If
                End If
            Next
            intLineCnt += 1
        Next

        '最終行処理
        If Not objMeisai(0, 0) Is Nothing Then
            ' The first cell of the buffer (料理名 of its first line) is tested to see whether any
            ' lines are left to write after the loop.
            If intRowCnt = 0 Then Call Sub_Set_ページ(objSheet, intSplitCnt, dtrLast)
            Call Sub_Set_明細データ(objSheet, intSplitCnt, intRowCnt, objMeisai)
        End If
    End Sub
    '

    ''' <summary>Sub_Set_ページ
    ''' ページ出力
    ''' </summary>
    ''' <param name="objSheet">Worksheet</param>
    ''' <param name="intPage">int</param>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Sub Sub_Set_ページ(ByVal objSheet As Object, _
                               ByVal intPage As Integer, _
                               ByVal dtrDR As DataRow)

        Dim wksRange As Object
        Dim wksRange2 As Object
        ' Example for page 1: the block starts at row 47.
        Dim intAddressRow As Integer = CintPageRowNum * intPage + 1

        Try
            ' Page 0 already exists in the template. Later pages copy rows 1 to 46 and insert them
            ' at the page's first row, which brings the borders and layout along.
            If Not intPage = 0 Then
                '２ページ目以降の場合は罫線を作るために罫線があるラインをコピー
                wksRange = objSheet.Rows("1:" & CintPageRowNum.ToString)
                wksRange2 = objSheet.Rows(intAddressRow.ToString & ":" & intAddressRow.ToString)
                wksRange.copy()
                ' Insert, while the copied rows are on the clipboard, adds them as new rows and
                ' shifts the existing rows down.
                wksRange2.Insert()
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange2, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        '明細部分クリア
        intAddressRow = CintPageRowNum * intPage + CintMeisaiTopRow
        ' The inserted rows are a copy of page 0 as already filled, so detail rows 46n+9 to 46n+46
        ' are cleared (e.g. rows 55 to 92 on page 1) while formatting is kept.
        Dim intAddressRow2 As Integer = CintPageRowNum * intPage + CintPageRowNum
        Try
            wksRange = objSheet.Rows(intAddressRow.ToString & ":" & intAddressRow2.ToString)
            wksRange.ClearContents()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 2  ''２行目(メニュー)
        Try
            wksRange = objSheet.Range("B" & intAddressRow.ToString)
            ' Header cells sit at fixed offsets from the page's first row: B and C of row 2 hold
            ' the menu code and name, and C and K of row 3 hold the second name and the date.
            ' Every value is trimmed on the right.
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("献立コード")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 2  ''２行目(メニュー)
        Try
            wksRange = objSheet.Range("C" & intAddressRow.ToString)
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("献立名1")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 3  ''３行目(副菜)
        Try
            wksRange = objSheet.Range("C" & intAddressRow.ToString)
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("献立名2")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 3 ''３行目(献立日)
        Try
            wksRange = objSheet.Range("K" & intAddressRow.ToString)
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("献立日")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        'ページ部分自動転記
        ''学校名
        intAddressRow = CintPageRowNum * intPage + 1 '１行目
        Try
            ''学校名
            wksRange = objSheet.Range("S" & intAddressRow.ToString)
            ' Row 1 holds the school name in S and the child code in X.
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("学校名")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 1 '１行目
        Try
            '児童コード
            wksRange = objSheet.Range("X" & intAddressRow.ToString)
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("児童コード")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 2 ''２行目
        Try
            '学年
            wksRange = objSheet.Range("X" & intAddressRow.ToString)
            ' Row 2 holds the grade in X, the class in Z and the child name in AC.
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("学年")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 2 ''２行目
        Try
            '学級
            wksRange = objSheet.Range("Z" & intAddressRow.ToString)
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("クラス")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 2 ''２行目
        Try
            '児童名
            wksRange = objSheet.Range("AC" & intAddressRow.ToString)
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("児童名")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intAddressRow = CintPageRowNum * intPage + 5 ''５行目
        Try
            '対象名
            wksRange = objSheet.Range("F" & intAddressRow.ToString)
            ' Row 5, column F, holds the target name for the page.
            wksRange.Value = SysValope.ObjToStr(dtrDR.Item("対象名")).TrimEnd()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>Sub_Set_明細データ
    ''' 明細データ作成
    ''' </summary>
    ''' <param name="objSheet">Worksheet</param>
    ''' <param name="intPage">int</param>
    ''' <param name="intSplit">int</param>
    ''' <param name="objSet明細DT">Objectオブジェクト</param>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Sub Sub_Set_明細データ(ByVal objSheet As Object, ByVal intPage As Integer, ByVal intSplit As Integer, ByVal objSet明細DT As Object(,))

        Dim wksCells As Object
        Dim wksCells2 As Object
        Dim wksCells3 As Object
        Dim wksRange As Object

        Try
            ' For page 1 and block 0 the grid starts at column 2 (B) and row 55.
            Dim intAddressCol As Integer = intSplit * CintSplitColNum + 2
            Dim intAddressRow As Integer = intPage * CintPageRowNum + CintMeisaiTopRow

            wksCells = objSheet.Cells
            wksCells2 = wksCells(intAddressRow, intAddressCol)
            ' The range spans 38 rows and 36 columns, one column fewer than the buffer, so the
            ' trailing 太字 column falls outside the written block. For page 0, block 0, this is
            ' B9:AK46.
            wksCells3 = wksCells(intAddressRow + CintMeisaiRowNum - 1, intAddressCol + objSet明細DT.GetLength(1) - 2)
            wksRange = objSheet.Range(wksCells2, wksCells3)
            ' Assigning the 2-D array writes the whole block in one COM call instead of cell by
            ' cell.
            wksRange.Value = objSet明細DT
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try

            For intRowLoop As Integer = intAddressRow To intAddressRow + CintMeisaiRowNum - 1
                ' The last buffer column is the bold flag for the same line.
                Dim obj太字 As Object = objSet明細DT(intRowLoop - intAddressRow, objSet明細DT.GetLength(1) - 1)
                Try
                    ' Bold is set on columns B:C of each detail row. That matches block 0, the
                    ' only block used while one block per page is configured; any flag other than
                    ' 1, including an empty line, clears bold.
                    wksRange = objSheet.Range("B" & intRowLoop.ToString & ":C" & intRowLoop.ToString)
                    If SysValope.ObjToInt(obj太字) = 1 Then
                        wksRange.Font.bold = True
                    Else
                        wksRange.Font.bold = False
                    End If
                Finally
                    Try
                        PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
                    Catch ex As Exception
                    End Try
                End Try
            Next

        Finally
            ' The Finally releases wksRange again; like the other releases, that call is wrapped
            ' so a failure does not stop the releases after it.
            Try
                PobjEXCEL.Fnc_Release_Object(wksRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(wksCells2, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(wksCells3, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(wksCells, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try
    End Sub
    '

    ''' <summary>Sub_Copy_シート
    ''' シートのコピー
    ''' </summary>
    ''' <param name="objSheets">Sheets</param>
    ''' <param name="strSheetName">シート名</param>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Private Sub Sub_Copy_シート(ByVal objSheets As Object, _
                                ByVal strSheetName As String)

        Dim wksSheet0 As Object
        Dim wksSheet1 As Object
        Dim wksSheetC As Object

        Try
            wksSheet0 = objSheets.Item(Common.v8ExcelSheetName)
            ' The template is copied after the current last sheet, so the new copy is then the
            ' last sheet and is taken by Count.
            wksSheet1 = objSheets.Item(objSheets.Count)
            wksSheet0.Copy(After:=wksSheet1)
            wksSheetC = objSheets.Item(objSheets.Count)
            Dim ints As Integer = SysValope.ObjToInt(objSheets.Item(objSheets.Count))
            ' Excel rejects a name already used in the workbook, so sheet names in the data must
            ' be unique; the error reaches Export's handler.
            wksSheetC.Name = strSheetName
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(wksSheet0, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(wksSheet1, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(wksSheetC, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try
    End Sub
    '

    ''' <summary>clsヘッダー
    ''' ヘッダークラス
    ''' </summary>
    ''' <remarks>
    ''' メニュー表　ヘッダークラス
    ''' </remarks>
    Public Class clsヘッダー
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Center name that Sub_Set_ヘッダー writes to Y3 of the template sheet.
        ''' </summary>
        Public Property センター名() As String
            Get
                Return _センター名
            End Get
            Set(ByVal Value As String)
                _センター名 = Value
            End Set
        End Property
        Private _センター名 As String

        ''' <summary>
        ''' Table whose HOUNAME column fills the allergy headings in row 5; it must be set before
        ''' Export, since Sub_Set_ヘッダー reads its Rows directly.
        ''' </summary>
        Public Property dttアレルギー名() As DataTable
            Get
                Return _dttアレルギー名
            End Get
            Set(ByVal Value As DataTable)
                _dttアレルギー名 = Value
            End Set
        End Property
        Private _dttアレルギー名 As DataTable

    End Class

End Class

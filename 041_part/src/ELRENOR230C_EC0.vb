' Produces an Excel workbook from a DataTable by copying a template workbook and filling one
' worksheet for each consecutive run of rows that share the same SDKYMD date, SDKSYOKB and
' SDKKONKB values. Export prepares the paths, validates the files through Fnc_CHK_ExcelFile, opens
' the copy in a new Excel instance and passes the sheets to Sub_Set_明細. Sub_Set_明細 buffers rows
' into 36-row pages and hands each finished group to Sub_Set_シート. Sub_Set_シート clones the template
' sheet, names it and, for each page, calls Sub_Set_ページ for the header block and then
' Sub_Set_明細データ for the detail grid. The template sheet is then deleted, the book is saved and
' opened, and every COM object is released in Finally blocks through PobjEXCEL.
Imports System.IO
Imports ItsEditFile
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope

''' <summary>
''' Owns one PobjEXCEL helper for its whole lifetime, and Dispose releases it, so dispose an
''' instance once Export has returned.
''' </summary>
Public Class ELRENOR230C_EC0
    Implements IDisposable

#Region "定数-"
    ''' <summary>
    ''' One page block is 43 sheet rows, and page n starts at row 43n+1, so page 1 starts at row 44.
    ''' Every row offset used below is added to 43n.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 43    '１ページ辺りの行数
    ''' <summary>
    ''' Detail rows start at offset 8 of each block. With 36 detail rows they end at offset 43, the
    ''' last row of the block.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 8   '明細最初の行．
    Private Const CintMeisaiRowNum As Integer = 36  '明細行数．
    Private Const CintMeisaiSplitNum As Integer = 1 '明細分割数．
    ''' <summary>
    ''' The detail column is split*21 + 2. Sub_Set_明細 keeps the split index at 0, so details always
    ''' start in column B.
    ''' </summary>
    Private Const CintSplitColNum As Integer = 21   '明細１列分の列数．
    Private Const CintMeisaiLeftCol As Integer = 2  '明細１列目のB列．
    ''' <summary>
    ''' Used in place of SDKYMD wherever that value cannot be converted to a date: when grouping
    ''' rows, when writing the header date and when building sheet names.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#

#End Region

#Region "列挙-"
    Private Enum Enumヘッダー表示
        表示
        非表示
    End Enum

#End Region

#Region "クラス-"
    Public Class clsヘッダー
        Public Property センター名 As String
    End Class

    ''' <summary>
    ''' One filled page of a group: the 43-row block it goes to, its split index, the source row
    ''' whose fields fill the page header, and the 36-row by 12-column detail array.
    ''' </summary>
    Private Class cls出力情報
        Public Property ページ番号 As Integer
        Public Property 列番号 As Integer
        Public Property ヘッダー情報 As DataRow
        Public Property 出力データ As Object(,)
    End Class

#End Region

    ''' <summary>
    ''' Shared by all methods. Startup, file-in-use checks, saving, opening the result and COM
    ''' release all go through this helper.
    ''' </summary>
    Private PobjEXCEL As New Excel

    Public Sub New()
        Initialize()
    End Sub

    Private Sub Initialize()
    End Sub
#Region "終了処理-"

#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue makes repeated calls harmless. The helper is disposed only on the explicit
        ' path where disposing is True.
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Excel出力"
    ''' <summary>
    ''' Returns Success after the book is saved and opened. It returns localError when the checks in
    ''' Fnc_CHK_ExcelFile fail, and Err when startup or saving fails or any exception is caught
    ''' below.
    ''' </summary>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable) As Returns
        Dim objXLAPP As Type
        Dim strOrgExcelName As String
        Dim strExcelName As String

        Try
            ' The template is taken from FilePath and the output goes under KONPath. Both names
            ' are adjusted to the helper's extension below.
            strOrgExcelName = System.IO.Path.Combine(FilePath, v8ExcelOrgName)
            strExcelName = System.IO.Path.Combine(KONPath, v8ExcelName)
            ' Only the COM type is kept from this object. Fnc_CHK_ExcelFile checks it for Nothing,
            ' and Activator.CreateInstance uses it to start the instance that opens the copy.
            objXLAPP = CreateObject("Excel.Application").GetType()

            ' ExcelFileExtension is read only after StartUp has succeeded.
            If PobjEXCEL.StartUp <> Returns.Success Then Return Returns.Err
            Dim strExt = PobjEXCEL.ExcelFileExtension
            ' Only the path's extension is lowercased for the comparison. For example, with strExt
            ' ".xlsx" the name "a.xls" becomes "a.xlsx" in the same directory, while "a.XLSX" is
            ' left unchanged.
            If Not (System.IO.Path.GetExtension(strOrgExcelName).ToLower = strExt) Then
                '指定したExcelファイル名の拡張子が定数の拡張子と異なれば ...
                '変換してください！！！...
                strOrgExcelName = System.IO.Path.GetDirectoryName(strOrgExcelName) & "\" _
                    & System.IO.Path.GetFileNameWithoutExtension(strOrgExcelName) & strExt
            End If
            If Not (System.IO.Path.GetExtension(strExcelName).ToLower = strExt) Then
                '指定したExcelファイル名の拡張子が定数の拡張子と異なれば ...
                '変換してください！！！...
                strExcelName = System.IO.Path.GetDirectoryName(strExcelName) & "\" _
                    & System.IO.Path.GetFileNameWithoutExtension(strExcelName) & strExt
            End If
            ' This runs after the extension change so that the existence and in-use checks test
            ' the files that are actually copied and written.
            If Fnc_CHK_ExcelFile(objXLAPP, strOrgExcelName, strExcelName) <> Returns.Success Then Return Returns.localError

            ' The output directory is created on demand. File.Delete does nothing when the file is
            ' absent, so the output always starts as a fresh copy of the template.
            If Not Directory.Exists(Path.GetDirectoryName(strExcelName)) Then
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
            End If
            File.Delete(strExcelName)
            File.Copy(strOrgExcelName, strExcelName, True)

            Dim objEXCEL As Object = New Object
            Dim objBOOKS As Object
            Dim objBOOK As Object
            Dim objSheet As Object
            Dim objSheets As Object
            Dim objSheetOrg As Object
            Try
                objEXCEL = Activator.CreateInstance(objXLAPP)  'Excelを起動．（起動中のExcelを取得では無い．）
                objBOOKS = objEXCEL.Workbooks                   'ここでExcelを表示させると動きが見えます．
                ' The copy is opened, not the template, so the template file itself is never
                ' written.
                objBOOK = objBOOKS.Open(strExcelName)           'ブックを開く．
                objSheets = objBOOK.Worksheets
                ' v8ExcelSheetName names the template sheet that Sub_Set_シート clones for every
                ' group and that is deleted once all groups are written.
                objSheet = objSheets.Item(v8ExcelSheetName)
                objSheetOrg = objSheet
                objSheet.Select()

                objEXCEL.ScreenUpdating = False                 '画面更新を停止する．（表示を停止するのではない．）
                Try
                    '定型部の処理
                    Sub_Set_明細(objSheet, dttData, objSheets)                          '明細データ設定．
                Finally
                    ' Restored in Finally so that an exception while filling does not leave the
                    ' instance with screen updating off.
                    objEXCEL.ScreenUpdating = True
                End Try

                objSheetOrg = objSheets.Item(v8ExcelSheetName)     '1つのシートを複数列に展開した後，原本シートを削除する．
                ' DisplayAlerts is off around Delete so that Excel does not stop on its delete
                ' confirmation, and it is switched back on straight after.
                objEXCEL.DisplayAlerts = False
                objSheetOrg.Delete()
                objEXCEL.DisplayAlerts = True
                objSheet = objSheets.Item(1)
                objSheet.Select()

                'シート削除後は以外はシートオブジェクトの取得をし直した方が良い．

                '保存処理．
                If PobjEXCEL.ExcelSaveAs(objEXCEL, objBOOK, strExcelName) <> Returns.Success Then Return Returns.Err
            Finally
                '後処理．
                Try
                    ' Each release has its own Try so that one failure does not stop the rest.
                    ' Objects go from innermost to outermost, the book is closed before it is
                    ' released and the application quits last. This also runs when the save fails
                    ' and Export returns Err.
                    PobjEXCEL.Fnc_Release_Object(objSheet, Excel.ReleaseCOM.FinalRelease)                          '後処理はExcelライブラリの後処理関数を使用する．
                Catch pException As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objSheetOrg, Excel.ReleaseCOM.FinalRelease)
                Catch pException As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objSheets, Excel.ReleaseCOM.FinalRelease)                         '後処理はExcelライブラリの後処理関数を使用する．
                Catch pException As Exception
                End Try
                Try
                    objBOOK.Close()
                    PobjEXCEL.Fnc_Release_Object(objBOOK, Excel.ReleaseCOM.FinalRelease)
                Catch pException As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objBOOKS, Excel.ReleaseCOM.FinalRelease)
                Catch pException As Exception
                End Try
                Try
                    objEXCEL.Quit()
                    PobjEXCEL.Fnc_Release_Object(objEXCEL, Excel.ReleaseCOM.FinalRelease)
                Catch pException As Exception
                End Try
            End Try
        Catch pException As Exception
            ' Any exception from the filling, deleting or saving steps ends here. It is shown as a
            ' system error with its target, source and message, logged, and Export returns Err
            ' without opening the file.
            With pException
                MessageID = ID.Err_System
                MessageItem1 = .TargetSite.ToString & SysConst.Chars.CrLf & _
                               .Source & SysConst.Chars.CrLf & _
                               .Message
                MessageItem2 = "例外発生"
                MessageDsp()
                OutAppLog(pException)
                Export = Returns.Err
            End With
            Exit Function
        End Try
        ' Reached only when no exception occurred and the save succeeded; each early Return skips
        ' it.
        PobjEXCEL.FileStart(strExcelName)
        Return Returns.Success
    End Function

    ''' <summary>
    ''' Excel印刷前処理．
    ''' Excelファイルの存在，アプリケーションオブジェクトの取得．
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, _
                                       ByVal strOrgExcelName As String, _
                                       ByVal strExcelName As String) As Returns
        ' The checks run in order, and the first one that fails sets strMsg and throws. The catch
        ' turns that into one data-error message together with ProgramName, logs it and returns
        ' Err, which Export reports as localError.
        Dim strMsg As String = String.Empty
        Try
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If
            If Not File.Exists(strOrgExcelName) Then
                strMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMsg)
            End If
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
                '原本Excelファイルが使用中ならばエラー
                strMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If
            ' The output file is checked as well because Export deletes and overwrites it next.
            If PobjEXCEL.CheckFileUsing(strExcelName) Then
                '出力Excelファイルが使用中ならばエラー
                strMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If
        Catch pException As Exception
            MessageID = ID.Err_Data
            MessageItem1 = strMsg
            MessageItem2 = ProgramName
            MessageDsp()                                     '例外メッセージ．
            OutAppLog(pException)                            '例外ログ．

            Return Returns.Err
        End Try

        Return Returns.Success
    End Function

    ''' <summary>
    ''' Excelシート設定．
    ''' </summary>
    ''' <param name="objSheet"></param>
    ''' <param name="objヘッダー"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_ヘッダー(ByVal objSheet As Object, ByVal objヘッダー As clsヘッダー)
    End Sub

    Private Sub Sub_Set_明細(ByVal objSheet As Object, ByVal dttData As DataTable, ByVal objSheets As Object)
        ' True until the first row has been seen. That row always differs from the initial key
        ' (the default date, -1 and an empty string) and must open a group without writing
        ' anything.
        Dim bolFirst = True
        ' Maps each array column to a DataTable column. The two empty names never match a column,
        ' so array columns 1 and 2 stay Nothing and those sheet columns are left blank.
        Dim colData() As String = {"WK3SDMSNAME", "", "", _
                                   "WK3SDMKIKAKU", _
                                   "WK3SDMSURYO1", "WK3SDMSURYO2", "WK3SDMSURYO3", "WK3SDMSURYO4", _
                                   "WK3SDMKOUNYU", "WK3SDMKOUNYU2", _
                                   "WK3SDMTANI", _
                                   "WK3SDMKNAME"}
        ' Buffer for one page: 36 rows by 12 columns, written to the sheet in a single assignment.
        Dim objOutput(CintMeisaiRowNum - 1, colData.Length - 1) As Object
        Dim intPage As Integer = 0
        Dim intSplit As Integer = 0
        Dim i As Integer = 0        '明細正常書き込み数．
        Dim dblSaveTime As Date
        Dim dblTime As Date
        Dim lng食事区分 As Long = -1
        Dim str献立区分 As String = String.Empty
        Dim strTYOUMIRYO As String = String.Empty
        Dim dtr_previous As DataRow = Nothing
        ' Finished pages of the current group. The list is created when a group starts and handed
        ' to Sub_Set_シート when the group ends.
        Dim lst出力情報 As List(Of cls出力情報) = Nothing

        For Each dtrDR As DataRow In dttData.Rows

            If ObjTryToDate(dtrDR("SDKYMD"), dblTime) <> Returns.Success Then dblTime = CdtmErr_日付

            ' A full buffer is flushed only when the next row arrives, so a group of exactly 36
            ' rows still has its page pending at the group change or at loop end. Example: row 37
            ' of a group goes to page 1, buffer row 0.
            If i = CintMeisaiRowNum Then
                'データ作成
                Dim cls出力情報 As New cls出力情報
                cls出力情報.ページ番号 = intPage
                cls出力情報.列番号 = intSplit
                cls出力情報.ヘッダー情報 = dtr_previous
                ' The page keeps a reference to this array, and the ReDim below allocates a new
                ' array instead of clearing this one, so the stored page is not overwritten.
                cls出力情報.出力データ = objOutput
                lst出力情報.Add(cls出力情報)

                '明細域の内容クリア．
                ReDim objOutput(CintMeisaiRowNum - 1, colData.Length - 1)
                i = 0 'カウント数初期化
                intPage += 1 '次ページ
            End If

            ' Rows are grouped only while the date, SDKSYOKB and SDKKONKB match the previous row.
            ' The same key appearing again after a different one starts another group and another
            ' sheet.
            If dblSaveTime = dblTime And lng食事区分 = ObjToLng(dtrDR("SDKSYOKB")) And str献立区分 = ObjToStr(dtrDR("SDKKONKB")) Then
                '同一データ
            Else
                If bolFirst = False Then


                    ' The Nothing test skips an empty buffer. This happens when the previous group
                    ' ended exactly on a 36-row boundary and its last page was already flushed at
                    ' the top of the loop.
                    If Not objOutput(0, 0) Is Nothing Then
                        Dim cls出力情報 As New cls出力情報
                        cls出力情報.ページ番号 = intPage
                        cls出力情報.列番号 = intSplit
                        cls出力情報.ヘッダー情報 = dtr_previous
                        cls出力情報.出力データ = objOutput
                        lst出力情報.Add(cls出力情報)
                    End If
                    '書き込み処理
                    Sub_Set_シート(objSheets, lst出力情報)

                    ReDim objOutput(CintMeisaiRowNum - 1, colData.Length - 1)
                Else
                    bolFirst = False
                    ' The first row only records its key. The statements after this If still run
                    ' and open the first group.
                    lng食事区分 = ObjToLng(dtrDR("SDKSYOKB"))
                    str献立区分 = ObjToStr(dtrDR("SDKKONKB"))
                End If
                ' Every group starts with a fresh page list, buffer row 0 and page 0, so page
                ' numbers restart on each sheet.
                lst出力情報 = New List(Of cls出力情報)
                i = 0
                intPage = 0
            End If

            ' Columns missing from the table are stored as Nothing. For WK3SDMKNAME, a
            ' WK3SDMTYOUMIRYO value of "9" prefixes the name with "※  ". WK3SDMTYOUMIRYO is read
            ' whenever any listed column exists.
            For ii = 0 To colData.Length - 1
                Dim strData As String = colData(ii)
                If dttData.Columns.Contains(strData) Then
                    strTYOUMIRYO = ObjToStr(dtrDR("WK3SDMTYOUMIRYO"))
                    If strData = "WK3SDMKNAME" Then
                        If strTYOUMIRYO = "9" Then
                            objOutput(i, ii) = "※  " & ObjToStr(dtrDR(strData))
                        Else
                            objOutput(i, ii) = ObjToStr(dtrDR(strData))
                        End If
                    Else
                        objOutput(i, ii) = ObjToStr(dtrDR(strData))
                    End If
                Else
                    objOutput(i, ii) = Nothing
                End If
            Next

            If ObjTryToDate(dtrDR("SDKYMD"), dblTime) <> Returns.Success Then dblTime = CdtmErr_日付
            ' Remembers this row's key for the comparison on the next row. dtr_previous is the row
            ' later used for the page header and the sheet name.
            dblSaveTime = dblTime
            lng食事区分 = ObjToLng(dtrDR("SDKSYOKB"))
            str献立区分 = ObjToStr(dtrDR("SDKKONKB"))
            dtr_previous = dtrDR
            ' Counts the rows placed in the current buffer, from 0 up to 36.
            i += 1
        Next
        ' Flushes the final buffer and writes the last group. With an empty table, nothing is
        ' written.
        If Not objOutput(0, 0) Is Nothing Then
            Dim cls出力情報 As New cls出力情報
            cls出力情報.ページ番号 = intPage
            cls出力情報.列番号 = intSplit
            cls出力情報.ヘッダー情報 = dtr_previous
            cls出力情報.出力データ = objOutput
            lst出力情報.Add(cls出力情報)

            '書き込み処理
            Sub_Set_シート(objSheets, lst出力情報)
        End If


    End Sub


    ''' <summary>
    ''' Builds the suffix added after the yyyyMMdd sheet name. SDKSYOKB values 1, 2 and 3 give "_朝",
    ''' "_昼" and "_晩", and other values keep the passed text; an SDKKONKB other than "0" is then
    ''' appended after "_". Examples: 1 and "001" give "_朝_001", 3 and "0" give "_晩", and the pair 2
    ''' and "000" leaves the suffix empty.
    ''' </summary>
    Private Sub Sub_Set_シート名(ByRef lng食事区分 As Long, ByRef str献立区分 As String, ByRef strSheetName As String)

        If lng食事区分 = 2 And str献立区分 = "000" Then
        Else

            Select Case lng食事区分
                Case 1
                    strSheetName = "_朝"
                Case 2
                    strSheetName = "_昼"
                Case 3
                    strSheetName = "_晩"
            End Select
            If Not str献立区分 = "0" Then
                strSheetName = strSheetName & "_" & str献立区分
            End If
        End If
        strSheetName = strSheetName
    End Sub

    ''' <summary>
    ''' Excelシート設定．
    ''' </summary>
    ''' <param name="objSheet"></param>
    ''' <param name="intPage"></param>
    ''' <param name="dtrDR"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_ページ(ByVal objSheet As Object, ByVal intPage As Integer, ByVal dtrDR As DataRow)

        ' Prepares the 43-row block for page intPage and fills its header from dtrDR; the values
        ' come from the group's last row on that page.
        Dim objRange As Object
        Dim objRows2 As Object
        Dim intRowSplit As Integer
        Dim intRown As Integer
        Dim intRow As Integer
        Dim intRow2 As Integer

        '縦2つコピー．
        intRowSplit = CintPageRowNum * intPage + 1
        ' Every page after the first gets a copy of rows 1 to 43, which repeats the layout of the
        ' first block. For example, page 2 is pasted starting at row 87.
        If Not intPage = 0 Then
            Try
                objRange = objSheet.Rows("1:" & CintPageRowNum.ToString)
                objRows2 = objSheet.Rows(intRowSplit.ToString & ":" & intRowSplit.ToString)
                objRange.Copy(objRows2)
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(objRows2, Excel.ReleaseCOM.FinalRelease)
                Catch pException As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
                Catch pException As Exception
                End Try
            End Try
        End If


        ' Clears the block's detail rows, offsets 8 to 43. For page 1 that is rows 51 to 86, which
        ' removes detail values carried over by the copy.
        intRowSplit = CintPageRowNum * intPage + 8
        intRown = CintPageRowNum * intPage + CintPageRowNum
        Try
            objRange = objSheet.Rows(intRowSplit.ToString & ":" & intRown.ToString)
            objRange.ClearContents()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try

        intRowSplit = CintPageRowNum * intPage
        intRow = intRowSplit + 1
        Try
            objRange = objSheet.Range("R" & intRow.ToString)
            objRange.Value = Date.Today.ToString("yyyy/MM/dd")
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("U" & intRow.ToString)
            objRange.Value = CStr(intPage + 1) & "　頁"
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try

        ' Row 4 of the block holds the SDKYMD date in D and the SEITO counts in N, O, P, Q, S and
        ' T. A count of 0 is written as an empty string so the cell shows blank.
        intRow2 = intRowSplit + 3
        '算定日（年月日）
        Try
            objRange = objSheet.Range("D" & intRow2.ToString)
            ' As in the grouping code, an SDKYMD that is not a date falls back to CdtmErr_日付.
            Dim dtmSDKYMD As Date
            If ObjTryToDate(dtrDR("SDKYMD"), dtmSDKYMD) <> Returns.Success Then dtmSDKYMD = CdtmErr_日付
            ' dddd writes the weekday name in the current culture.
            objRange.Value = dtmSDKYMD.ToString("M月 d日 dddd")
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        '成人1
        Try
            objRange = objSheet.Range("N" & intRow2.ToString)
            If ObjToInt(dtrDR("SEITO1")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SEITO1"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        '成人2(1)
        Try
            objRange = objSheet.Range("O" & intRow2.ToString)
            If ObjToInt(dtrDR("SEITO21")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SEITO21"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        '成人2(2)
        Try
            objRange = objSheet.Range("P" & intRow2.ToString)
            If ObjToInt(dtrDR("SEITO22")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SEITO22"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        '成人2(3)
        Try
            objRange = objSheet.Range("Q" & intRow2.ToString)
            If ObjToInt(dtrDR("SEITO23")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SEITO23"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        '小学生
        Try
            objRange = objSheet.Range("S" & intRow2.ToString)
            If ObjToInt(dtrDR("SEITO3")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SEITO3"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        '幼児
        Try
            objRange = objSheet.Range("T" & intRow2.ToString)
            If ObjToInt(dtrDR("SEITO4")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SEITO4"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try

        '献立名称．
        Dim intRow3 As Integer = intRowSplit + 4
        ' Row 5 of the block holds SDKKONNM in C and the SYOKU counts. O and P are always emptied,
        ' and a zero count again becomes blank.
        Try
            objRange = objSheet.Range("C" & intRow3.ToString)
            objRange.Value = ObjToStr(dtrDR("SDKKONNM"))
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try

        Try
            objRange = objSheet.Range("N" & intRow3.ToString)
            If ObjToInt(dtrDR("SYOKU1")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SYOKU1"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("O" & intRow3.ToString)
            objRange.Value = String.Empty
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("P" & intRow3.ToString)
            objRange.Value = String.Empty
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("Q" & intRow3.ToString)
            If ObjToInt(dtrDR("SYOKU2")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SYOKU2"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("S" & intRow3.ToString)
            If ObjToInt(dtrDR("SYOKU3")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SYOKU3"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("S" & intRow3.ToString)
            If ObjToInt(dtrDR("SYOKU3")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SYOKU3"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
        Try
            objRange = objSheet.Range("T" & intRow3.ToString)
            If ObjToInt(dtrDR("SYOKU4")) = 0 Then
                objRange.Value = String.Empty
            Else
                objRange.Value = ObjToInt(dtrDR("SYOKU4"))
            End If
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Excelデータ設定．
    ''' </summary>
    ''' <param name="objSheet"></param>
    ''' <param name="intPage"></param>
    ''' <param name="intSplit"></param>
    ''' <param name="objSet明細DT"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_明細データ(ByVal objSheet As Object, ByVal intPage As Integer, ByVal intSplit As Integer, ByVal objSet明細DT(,) As Object)

        ' Writes the whole detail array in one Range.Value assignment instead of cell by cell.
        Dim objCells As Object
        Dim objRangeStart As Object
        Dim objRangeEnd As Object
        Dim objRange As Object

        Try
            ' The top-left cell is row 43*page+8, column 21*split+2, and the bottom-right cell
            ' adds 35 rows and 11 columns for the 12-column array. Example: page 1 with split 0
            ' fills rows 51 to 86, columns B to M.
            Dim intCol As Integer = intSplit * CintSplitColNum + CintMeisaiLeftCol
            Dim intStartRow As Integer = intPage * CintPageRowNum + CintMeisaiTopRow
            objCells = objSheet.Cells
            objRangeStart = objCells(intStartRow, intCol)
            objRangeEnd = objCells(intStartRow + CintMeisaiRowNum - 1, intCol + objSet明細DT.GetLength(1) - 1)
            objRange = objSheet.Range(objRangeStart, objRangeEnd)
            objRange.Value = objSet明細DT

        Finally
            ' The range and its corner cells are released even if the assignment throws.
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objRangeStart, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objRangeEnd, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCells, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Writes one group onto a new copy of the template sheet, one page block for each list entry.
    ''' </summary>
    Private Sub Sub_Set_シート(ByVal objSheets As Object, ByVal listデータ As List(Of cls出力情報))
        Dim objSheetOrg As Object
        Dim objSheetP As Object
        Dim objSheet As Object
        Dim sdkymd As Date
        Try
            objSheetOrg = objSheets.Item(v8ExcelSheetName)                       'シートは未選択のはず．
            objSheetP = objSheets.Item(objSheets.Count)                          'シートは未選択のはず．
            objSheetOrg.Copy(After:=objSheetP)   '最終シートの後ろにコピーすることで，オリジナルのシート位置は維持しようとする．


            For i As Integer = 0 To listデータ.Count - 1
                Dim cls出力情報 As cls出力情報 = listデータ(i)

                If i = 0 Then
                    ' The copy was placed after the last sheet, so Item(Count) is the new copy.
                    ' Only the first entry sets objSheet, so every later page of the list goes
                    ' into this same sheet.
                    objSheet = objSheets.Item(objSheets.Count)                           'シートは未選択のはず．
                    Dim sheetName As String = String.Empty
                    ' The sheet name is the yyyyMMdd date from the first entry's header row plus
                    ' the Sub_Set_シート名 suffix. Excel rejects a name that another sheet in the book
                    ' already uses.
                    If ObjTryToDate(cls出力情報.ヘッダー情報("SDKYMD"), sdkymd) <> Returns.Success Then sdkymd = CdtmErr_日付
                    Dim lng食事区分 As Long = ObjToLng(cls出力情報.ヘッダー情報("SDKSYOKB"))
                    Dim str献立区分 As String = ObjToStr(cls出力情報.ヘッダー情報("SDKKONKB"))
                    Sub_Set_シート名(lng食事区分, str献立区分, sheetName)
                    objSheet.Name = sdkymd.ToString("yyyyMMdd") & sheetName

                End If
                ' Sub_Set_ページ clears the block's detail rows, so the detail array must be written
                ' after it.
                Sub_Set_ページ(objSheet, cls出力情報.ページ番号, cls出力情報.ヘッダー情報)
                Sub_Set_明細データ(objSheet, cls出力情報.ページ番号, cls出力情報.列番号, cls出力情報.出力データ)

            Next
        Finally
            ' The template reference, the last-sheet reference and the filled sheet are released
            ' whether or not writing succeeded.
            Try
                PobjEXCEL.Fnc_Release_Object(objSheetOrg, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objSheetP, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet, Excel.ReleaseCOM.FinalRelease)
            Catch pException As Exception
            End Try
        End Try
    End Sub
#End Region

End Class

' Produces a paged Excel report from a DataTable by copying a template workbook to an output path,
' filling it through late-bound COM automation, saving it and opening the result. Export drives
' the flow: it validates paths via Fnc_CHK_ExcelFile, opens the copied book, then calls
' Sub_Set_ヘッダー once and Sub_Set_明細. Sub_Set_明細 buffers rows into 27-line blocks and, for each
' block, calls Sub_Set_ページ before Sub_Set_明細データ. Each page occupies a 38-row band of one sheet, so
' every cell position is computed as 38 × page index plus a fixed offset into the template. COM
' objects taken from Excel are released through the shared PobjEXCEL helper in Finally blocks, and
' that helper is disposed with this class.
Imports System
Imports ItsEditFile
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.Common
Imports ItsAppBase.SysValope
Imports ItsCustom.Calendar

Public Class CALDARIX_EC0
    Implements IDisposable
    ''' <summary>
    ''' Height of one page band in sheet rows; page p spans rows 38p+1 to 38p+38, and template rows
    ''' 1–38 are the pattern copied for later pages.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 38 'ページ内明細行数

    ''' <summary>
    ''' Offset of the first detail line within a page band, so page 1's details start at row 38+12 =
    ''' 50.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 12 '明細データ開始縦位置
    ''' <summary>
    ''' Detail lines per page; this is also the first dimension of the buffer handed to
    ''' Sub_Set_明細データ and the count that forces a page break.
    ''' </summary>
    Private Const CintMeisaiRowNum As Integer = 27 '明細行数
    Private Const CintMeisaiSplitNum As Integer = 1    '1:1行1明細　2:1行2明細

    Private Const CintSplitColNum As Integer = 12
    Private Const CintMeisaiLeftCol As Integer = 2


    ''' <summary>
    ''' Column names read from the first data row to fill the per-page header cells.
    ''' </summary>
    Private Class DT列名
        Public Const センター学校コード As String = "センター学校コード"
        Public Const センター学校名 As String = "センター学校名"
        Public Const TEL As String = "TEL"
        Public Const FAX As String = "FAX"
        Public Const 対象年月 As String = "対象年月"
    End Class
    Public Class clsヘッダー

    End Class

    ''' <summary>
    ''' Helper that starts Excel, saves, releases COM references and opens the result; it is shared
    ''' by the methods here and disposed in Dispose(Boolean).
    ''' </summary>
    Private PobjEXCEL As New Excel
    ''' <summary>
    ''' Fallback for an unparseable 対象年月, so that the era conversion and month output still receive
    ''' a valid date.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#

    Private disposedValue As Boolean = False


    Public Sub New()
        Initialize()
    End Sub

    Private Sub Initialize()


    End Sub

    ''' <summary>
    ''' PobjEXCEL is disposed only on an explicit Dispose call, not from a finalizer, and the flag
    ''' makes repeat calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Returns OK after the book is saved and opened. Returns 処理 when the file checks fail, after
    ''' the warning has already been shown. Returns Err when PobjEXCEL.StartUp or saving does not
    ''' return OK, or when any exception occurs; exceptions are shown and logged here rather than
    ''' rethrown.
    ''' </summary>
    Public Function Export(objヘッダー As clsヘッダー, dttData As DataTable) As Returns

        Dim strOrgExcelFullName As String '   EXCEL原本フルパス
        Dim strExcelFullName As String '      EXCEL出力フルパス

        Try
            strOrgExcelFullName = IO.Path.Combine(FilePath, v8ExcelOrgName)  '  EXCEL原本フルパス
            strExcelFullName = IO.Path.Combine(KONPath, v8ExcelName) '      EXCEL出力フルパス

            'Excelの型取得
            Dim typClassType As Type = CreateObject("Excel.Application").GetType()

            'Excelオブジェクトの生成
            If PobjEXCEL.StartUp <> Returns.OK Then
                Return Returns.Err
            End If

            'ファイルの拡張子の設定
            Dim strFileExtension As String = PobjEXCEL.ExcelFileExtension
            ' Forces the template and output names onto the extension the helper reports,
            ' comparing case-insensitively on the path side; a template named ABC with any other
            ' extension becomes ABC plus the reported extension in the same folder.
            If IO.Path.GetExtension(strOrgExcelFullName).ToLower <> strFileExtension Then
                strOrgExcelFullName = IO.Path.GetDirectoryName(strOrgExcelFullName) & "\" & IO.Path.GetFileNameWithoutExtension(strOrgExcelFullName) & strFileExtension
            End If
            If IO.Path.GetExtension(strExcelFullName).ToLower <> strFileExtension Then
                strExcelFullName = IO.Path.GetDirectoryName(strExcelFullName) & "\" & IO.Path.GetFileNameWithoutExtension(strExcelFullName) & strFileExtension
            End If

            'Excel原本ファイルの存在チェック 
            If Fnc_CHK_ExcelFile(typClassType, strOrgExcelFullName, strExcelFullName) <> Returns.OK Then
                'EXCEL原本ファイルの有無や使用中をチェックする

                Return Returns.処理
            End If

            'ディレクトリが無い場合は作成
            If IO.Directory.Exists(IO.Path.GetDirectoryName(strExcelFullName)) = False Then
                ' Ensures the output folder exists before the delete and copy below, which would
                ' otherwise throw.
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strExcelFullName))
            End If

            '古いExcelを削除
            IO.File.Delete(strExcelFullName)

            '元のExcelファイルをコピー
            IO.File.Copy(strOrgExcelFullName, strExcelFullName, True)


            'ローカル変数宣言
            Dim objEXCEL_APP As Object = New Object '   アプリケーション
            ' These stay Nothing until assigned, so the Finally block can release whichever ones
            ' were actually obtained.
            Dim objEXCEL_BOOK As Object = Nothing '     ブック
            Dim objEXCEL_BOOKS As Object = Nothing '    複数ブック
            Dim objEXCEL_SHEET As Object = Nothing '    シート
            Dim objEXCEL_SHEETS As Object = Nothing '   複数シート
            Dim objEXCEL_SHEET1 As Object = Nothing '   先頭シート
            Dim objEXCEL_SELECT As Object = Nothing '   選択範囲

            Try
                ' A new Excel instance is created from the type resolved above, and it is quit in
                ' the outer Finally.
                objEXCEL_APP = Activator.CreateInstance(typClassType)
                'アプリケーション
                '開くブックを選択
                objEXCEL_BOOKS = objEXCEL_APP.Workbooks

                'ブックを開く
                objEXCEL_BOOK = objEXCEL_BOOKS.Open(strExcelFullName)
                objEXCEL_SHEETS = objEXCEL_BOOK.Worksheets


                'シートを選択
                objEXCEL_SHEET = objEXCEL_SHEETS.Item(v8ExcelSheetName)

                ' The template sheet is selected by its configured name, and all header and detail
                ' writes go to this one sheet.
                objEXCEL_SHEET.Select()

                '画面更新OFF
                objEXCEL_APP.ScreenUpdating = False

                ' Screen updating is restored in Finally so that a failure while filling cells
                ' does not leave Excel frozen before it is quit.
                Try
                    Call Sub_Set_ヘッダー(objEXCEL_SHEET, objヘッダー)
                    Call Sub_Set_明細(objEXCEL_SHEET, dttData, objヘッダー)

                Finally
                    '画面更新ON
                    objEXCEL_APP.ScreenUpdating = True

                End Try

                ' The first sheet and cell A1 are selected so that the saved book opens at its
                ' top-left.
                Try
                    objEXCEL_SHEET1 = objEXCEL_SHEETS.Item(1)

                    objEXCEL_SHEET1.Select()
                    ''シートの開始位置を設定
                    objEXCEL_SELECT = objEXCEL_SHEET1.Range("A1")
                    objEXCEL_SELECT.Select()

                Finally
                    '解放
                    Try
                        PobjEXCEL.Fnc_Release_Object(objEXCEL_SELECT, Excel.ReleaseCOM.FinalRelease)
                    Catch ex As Exception
                    End Try
                    Try
                        PobjEXCEL.Fnc_Release_Object(objEXCEL_SHEET1, Excel.ReleaseCOM.FinalRelease)
                    Catch ex As Exception
                    End Try
                End Try


                'Excel出力処理
                If PobjEXCEL.ExcelSaveAs(objEXCEL_APP, objEXCEL_BOOK, strExcelFullName) <> Returns.OK Then
                    ' Returning here still runs the outer Finally, so the book is closed and Excel
                    ' is quit even when saving fails.
                    Return Returns.Err
                End If

            Finally
                '解放
                Try
                    ' Each release sits in its own Try so that one failure does not skip the rest.
                    ' The order is sheet, sheets, book (closed first), books, then the application
                    ' (quit first).
                    PobjEXCEL.Fnc_Release_Object(objEXCEL_SHEET, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objEXCEL_SHEETS, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    objEXCEL_BOOK.Close()
                    PobjEXCEL.Fnc_Release_Object(objEXCEL_BOOK, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objEXCEL_BOOKS, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    objEXCEL_APP.Quit()
                    PobjEXCEL.Fnc_Release_Object(objEXCEL_APP, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
            End Try

        Catch ex As Exception
            MessageID = ID.ExceptionError_Msg
            MessageItem1 = ex.TargetSite.ToString & Chars.CrLf & ex.Source & Chars.CrLf & ex.Message
            MessageItem2 = "例外発生"

            MessageDsp()
            OutAppLog(ex)
            Return Returns.Err
        End Try


        ' Reached only on success, after all COM references are released and Excel has been quit.
        PobjEXCEL.FileStart(strExcelFullName)

        Return Returns.OK
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: Excel type, template existence, template in use, output in use.
    ''' The first failure throws with its message, which the Catch shows as a warning alongside
    ''' ProgramName, logs, and turns into Err.
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, ByVal strOrgExcelName As String, ByVal strExcelName As String) As Returns
        Dim strMSG As String = String.Empty '   メッセージ格納域
        Try
            ' EXCELクラスタイプの存在チェック
            If typClassType Is Nothing Then
                strMSG = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMSG)
            End If


            'Excel原本ファイルの存在チェック
            If IO.File.Exists(strOrgExcelName) = False Then
                strMSG = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMSG)
            End If

            ' EXCEL原本ファイルのオープンチェック
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
                strMSG = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMSG)
            End If

            ' EXCEL出力ファイルのオープンチェック
            If PobjEXCEL.CheckFileUsing(strExcelName) Then
                strMSG = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMSG)
            End If


        Catch ex As Exception
            MessageID = ID.CustomWarning_Msg
            MessageItem1 = strMSG
            MessageItem2 = ProgramName
            MessageDsp()
            OutAppLog(ex)
            Return Returns.Err
        End Try
        Return Returns.OK
    End Function


    ''' <summary>
    ''' Writes today's date in Japanese era form to G3 of the first page band; later pages receive
    ''' it through the row copy in Sub_Set_ページ.
    ''' </summary>
    Private Sub Sub_Set_ヘッダー(
          ByVal objSheet As Object,
          ByVal objヘッダー As clsヘッダー)

        Dim objSET As Object = Nothing                          '   Excel出力位置格納
        Dim strGENGOU As String = String.Empty
        Dim strGENGOU_Short As String = String.Empty            '   戻り1:元号（省略形）
        Dim intYY As Integer = 0                                '   戻り2:年
        Dim strGENGOU_YY As String = String.Empty               '   戻り3:元号+年

        Get和暦情報(Date.Today,
                   strGENGOU,
                   strGENGOU_Short,
                   intYY,
                   strGENGOU_YY)
        Try
            'オブジェクト位置設定
            objSET = objSheet.Range("G3")

            ' The leading apostrophe makes Excel store the value as text instead of parsing it as
            ' a date or number.
            objSET.Value = "'" & strGENGOU & "  " &
                                            intYY.ToString("0") & " 年  " &
                                            Date.Today.Month.ToString("0") & " 月  " &
                                            Date.Today.Day.ToString("0") & " 日  "

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try


    End Sub

    ''' <summary>
    ''' Splits the rows into pages of up to 27 detail lines, starting a new page when the line count
    ''' is full or when 分類コード changes from the previous row. Header values for every page come from
    ''' the table's first row, and each row must carry 分類コード, 分類名 and 使用日.
    ''' </summary>
    Private Sub Sub_Set_明細(ByVal objSheet As Object,
                         ByVal dttData As DataTable,
                         ByVal objヘッダー As clsヘッダー)


        ' Positions in this array are sheet column offsets from column B. Empty names leave their
        ' column blank, so the buffer is 10 columns wide and fills columns B to K.
        Dim strMeisaiColName() As String = {"使用日", "品名", "コード", "容量", "", "数量_整数部", "数量_小数部", "単位", "", ""}
        Dim objSet明細DT(CintMeisaiRowNum - 1, strMeisaiColName.Length - 1) As Object

        Dim intPage As Integer = 0
        Dim intMeisaiRow As Integer = 0

        ' -1 marks that no row has been read yet, so the first row never triggers a category page
        ' break.
        Dim i分類コード_Old As Integer = -1
        Dim str分類名_Old As String = String.Empty
        Dim str使用日_old As String = String.Empty

        For Each r As DataRow In dttData.Rows
            ' Flushes the buffered page before this row is placed; for example, after 27 lines, or
            ' when codes go 1, 1, 2, the third row starts page 1.
            If intMeisaiRow = CintMeisaiRowNum Or
                ((ObjToInt(r("分類コード")) <> i分類コード_Old) And i分類コード_Old > -1) Then
                'ページ設定
                Call Sub_Set_ページ(objSheet, intPage, str分類名_Old, dttData.Rows(0))
                '明細データ設定
                Call Sub_Set_明細データ(objSheet, intPage, objSet明細DT)

                ' A new buffer is allocated so that cells left unset on the next page are written
                ' as empty, clearing leftovers.
                objSet明細DT = New Object(CintMeisaiRowNum - 1, strMeisaiColName.Length - 1) {}

                intPage = intPage + 1
                intMeisaiRow = 0
            End If

            For i = 0 To strMeisaiColName.Length - 1
                Select Case strMeisaiColName(i)
                    Case String.Empty
                        'データ項目がない場合　スルー

                    Case Else 'データ項目がある場合
                        If dttData.Columns.Contains(strMeisaiColName(i)) Then
                            If strMeisaiColName(i) = "使用日" Then
                                ' When 使用日 differs from the previous row and this is not the
                                ' page's first line, one extra line is skipped to leave a blank
                                ' line between date groups; for dates A, A, B the lines used are
                                ' 0, 1 and 3. Because 使用日 is the first column, the skip happens
                                ' before any of this row's cells are stored.
                                If intMeisaiRow <> 0 And ObjToStr(r(strMeisaiColName(i))) <> str使用日_old Then
                                    intMeisaiRow = intMeisaiRow + 1
                                    'ページ終わり？
                                    If intMeisaiRow = CintMeisaiRowNum Then
                                        'ページ設定
                                        Call Sub_Set_ページ(objSheet, intPage, str分類名_Old, dttData.Rows(0))
                                        '明細データ設定
                                        Call Sub_Set_明細データ(objSheet, intPage, objSet明細DT)

                                        objSet明細DT = New Object(CintMeisaiRowNum - 1, strMeisaiColName.Length - 1) {}

                                        intPage = intPage + 1
                                        intMeisaiRow = 0
                                    End If

                                End If
                            End If


                            ' Columns absent from the table are skipped, leaving their cells as
                            ' Nothing.
                            objSet明細DT(intMeisaiRow, i) = r(strMeisaiColName(i)).ToString
                        End If

                End Select
            Next

            ' These values are remembered after the row is buffered, so the category name passed
            ' on a flush is that of the rows already on the page, not of the row that triggered
            ' the flush.
            i分類コード_Old = ObjToInt(r("分類コード"))
            str分類名_Old = ObjToStr(r("分類名"))
            str使用日_old = ObjToStr(r("使用日"))

            intMeisaiRow = intMeisaiRow + 1

        Next

        ' Flushes the last partial page. Element (0,0) holds 使用日 of the page's first line, so an
        ' empty table writes nothing and produces no page.
        If objSet明細DT(0, 0) IsNot Nothing Then
            'ページ設定
            Call Sub_Set_ページ(objSheet, intPage, str分類名_Old, dttData.Rows(0))
            '明細データ設定
            Call Sub_Set_明細データ(objSheet, intPage, objSet明細DT)
        End If


    End Sub

    ''' <summary>
    ''' Prepares page band intPage: copies the template rows for pages after the first, clears the
    ''' band's detail area, and writes the center code, name, TEL, FAX, target year-month and
    ''' category name from the given row.
    ''' </summary>
    Private Sub Sub_Set_ページ(ByVal objSheet As Object, ByVal intPage As Integer, str分類名 As String, ByVal dtrDR As DataRow)
        Dim objSET As Object = Nothing  'Excel出力位置格納
        Dim objCOPY As Object = Nothing '行コピー

        Dim intROW_Start As Integer
        Dim intROW_End As Integer


        Dim strGENGOU As String = String.Empty
        Dim strGENGOU_Short As String = String.Empty
        Dim intYY As Integer = 0
        Dim strGENGOU_YY As String = String.Empty

        Dim 対象年月 As Date

        If ObjTryToDate(dtrDR(DT列名.対象年月), 対象年月) = Returns.OK Then
        Else
            対象年月 = CdtmErr_日付
        End If


        Get和暦情報(対象年月,
                   strGENGOU,
                   strGENGOU_Short,
                   intYY,
                   strGENGOU_YY)

        If intPage > 0 Then

            ' Copying rows 1–38 onto the band's first row pastes the whole band, including page
            ' 0's already-filled header and details; the detail area is cleared right after. For
            ' page 2, the paste starts at row 77.
            intROW_Start = CintPageRowNum * intPage + 1

            Try
                'コピー
                objCOPY = objSheet.[Rows]("1:" & CintPageRowNum.ToString)
                objSET = objSheet.[Rows](intROW_Start.ToString & ":" & intROW_Start.ToString)
                '行コピー
                objCOPY.Copy(objSET)

            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objCOPY, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
            End Try
        End If

        ' Clears detail rows 12–38 of the band (rows 88–114 for page 2), so only the buffer
        ' written next remains.
        intROW_Start = CintPageRowNum * intPage + 12
        intROW_End = CintPageRowNum * intPage + CintPageRowNum
        Try
            objSET = objSheet.[Rows](intROW_Start.ToString & ":" & intROW_End.ToString)
            objSET.ClearContents()
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        ' Header cells sit at fixed band offsets: K5 code, F6 name, G7 TEL, G8 FAX, B10 year-month
        ' and D10 category. On page 1, for example, the code goes to K43.
        intROW_Start = CintPageRowNum * intPage + 5
        Try
            'オブジェクト設定
            objSET = objSheet.Range("K" & intROW_Start.ToString)

            objSET.Value = ObjToInt(dtrDR(DT列名.センター学校コード))

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intROW_Start = CintPageRowNum * intPage + 6
        Try
            'オブジェクト設定
            objSET = objSheet.Range("F" & intROW_Start.ToString)

            objSET.Value = ObjToStr(dtrDR(DT列名.センター学校名))

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intROW_Start = CintPageRowNum * intPage + 7
        Try
            'オブジェクト設定
            objSET = objSheet.Range("G" & intROW_Start.ToString)

            objSET.Value = ObjToStr(dtrDR(DT列名.TEL))

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try


        intROW_Start = CintPageRowNum * intPage + 8
        Try
            'オブジェクト設定
            objSET = objSheet.Range("G" & intROW_Start.ToString)

            objSET.Value = ObjToStr(dtrDR(DT列名.FAX))

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intROW_Start = CintPageRowNum * intPage + 10

        Try
            'オブジェクト設定
            objSET = objSheet.Range("B" & intROW_Start.ToString)

            objSET.Value = "'" & strGENGOU & "  " &
                                            intYY.ToString("0") & " 年  " &
                                            対象年月.Month.ToString("0") & " 月分"
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

        intROW_Start = CintPageRowNum * intPage + 10

        Try
            'オブジェクト設定
            objSET = objSheet.Range("D" & intROW_Start.ToString)

            objSET.Value = str分類名.TrimEnd
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Writes the whole 27×10 buffer in one Range.Value assignment instead of cell by cell.
    ''' </summary>
    Private Sub Sub_Set_明細データ(ByVal objSheet As Object, ByVal intPage As Integer, ByVal objSet明細DT(,) As Object)
        Dim objRange As Object = Nothing                '   セル範囲
        Dim objRangeS As Object = Nothing
        Dim objRangeE As Object = Nothing

        Dim objSET As Object = Nothing


        Try
            Dim intSET_Row_Col As Integer = CintMeisaiLeftCol
            Dim intSET_Row_Row As Integer = intPage * CintPageRowNum + CintMeisaiTopRow

            objRange = objSheet.Cells

            objRangeS = objRange(intSET_Row_Row, intSET_Row_Col)
            ' The bottom-right corner is 26 rows down and the column count minus one across; for
            ' page 1 the target is B50:K76.
            objRangeE = objRange(intSET_Row_Row + CintMeisaiRowNum - 1, intSET_Row_Col + objSet明細DT.GetLength(1) - 1)

            objSET = objSheet.Range(objRangeS, objRangeE)

            objSET.Value = objSet明細DT
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSET, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objRangeS, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objRangeE, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception
            End Try

        End Try

    End Sub

End Class

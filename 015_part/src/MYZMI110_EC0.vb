' Fills a two-sheet Excel report from a DataTable through late-bound COM automation. Export copies
' a template workbook to the output path, opens the copy, and resets row heights and cells on the
' front (表) and back (裏) sheets. It then duplicates the first page block of each sheet once for
' every extra page in IN_頁数, with a manual page break above each copy. Only after that does it
' walk the table rows, routing each one by its TYPE and SEQNO columns to a header, category-name
' or nutrient writer, and each writer works out its cell rows from the row's page number. Finally
' the workbook is saved, each COM object is released, Excel quits and the finished file is opened.
Imports System.IO

Imports ItsAppBase
Imports ItsEditFile
Imports ItsCustom

''' <summary>
''' Holds one helper Excel object for its whole lifetime; dispose the instance after Export so that
''' helper is released.
''' </summary>
Public Class MYZMI110_EC0
    Implements IDisposable

#Region " 定数定義 "

    '****************************************
    '  定数定義
    '****************************************


    ' 読込パラメータクラス　-----------------------------
    Private Class DT列名
        ''' <summary>
        ''' Column names read from each DataTable row: DOCNO is the zero-based page index, TYPE
        ''' chooses the writer, SEQNO chooses the item within it, and the DATE, TEXT and DOUBLE
        ''' columns carry the values written.
        ''' </summary>
        Public Const 頁数 As String = "DOCNO"
        Public Const 明細区分 As String = "TYPE"
        Public Const 行番号 As String = "SEQNO"

        Public Const 日付1 As String = "DATE_1"
        Public Const 日付2 As String = "DATE_2"

        Public Const 文字列1 As String = "TEXT_1"
        Public Const 文字列2 As String = "TEXT_2"

        Public Const 数値1 As String = "DOUBLE_1"
        Public Const 数値2 As String = "DOUBLE_2"
        Public Const 数値3 As String = "DOUBLE_3"
    End Class

    '-----------------------------------------------------
    Private Const CintPageRow_表 As Integer = 46
    ''' <summary>
    ''' Rows in one printed page block of the front sheet (46) and of the back sheet (30); page
    ''' copies, page breaks and every cell address derived from DOCNO step by these amounts, so they
    ''' must match the template's page layout.
    ''' </summary>
    Private Const CintPageRow_裏 As Integer = 30

    ''' <summary>
    ''' Fixed label text written across B6:H6 and B7:H7 of the back sheet during its initialization,
    ''' before the pages are copied.
    ''' </summary>
    Private Const Cstr給食材料費_小学校 As String = "１日１人当たり　小学校　　　　　円"
    Private Const Cstr給食材料費_中学校 As String = "１日１人当たり　中学校　　　　　円"

    ' 改ページ
    Private Const cxlManual As Integer = -4135

#End Region

#Region " 宣言 "

    '****************************************
    '  宣言
    '****************************************

    Private PobjEXCEL As New Excel
    ''' <summary>
    ''' Number of page blocks to build on each sheet; Export copies the first block for pages 2 up
    ''' to this value, so 0 or 1 leaves only the template's single page. Only DOCNO values from 0 to
    ''' IN_頁数 - 1 fall inside a prepared block.
    ''' </summary>
    Public Property IN_頁数 As Integer

    '****************************************
#End Region

#Region " 初期処理・後始末 "

    '****************************************
    '  初期処理・後始末
    '****************************************

    Public Sub New()
        ' デフォルトコンストラクタ
        Initialize()
    End Sub

    ''' <summary>
    ''' Called from the constructor; it sets nothing, so all state comes from the field
    ''' initializers.
    ''' </summary>
    Private Sub Initialize()
        ' 初期設定

        '-------------------------------------------------
    End Sub


    ''' <summary>
    ''' Disposes the helper Excel object only on an explicit Dispose; a second call finds
    ''' disposedValue already True and does nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' Visual Basic が正しく実装できるように追加されたコード。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' Tells the runtime that no finalization work remains once explicit cleanup has run.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#End Region

#Region " Excel単票出力処理 "

    '****************************************
    '  Excel単票出力処理
    '****************************************
    Public Overloads Function Export(ByVal objDT As DataTable) As SysConst.Returns

        ' Return codes: -1 when the helper cannot start, saving fails or any exception is caught;
        ' 3 when the file checks fail; 0 after the workbook is saved and opened.
        Dim strExcelOrgPath As String
        Dim strExcelOutPath As String

        Try
            strExcelOrgPath = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            strExcelOutPath = Path.Combine(Common.KONPath, Common.v8ExcelName)

            ' ＣＯＭコンポーネントの生成 ---------------------------------------------
            Dim typClassType As Type = CreateObject("Excel.Application").GetType()

            ' Stops before any file is touched when the helper fails to start.
            If PobjEXCEL.StartUp <> SysConst.Returns.Success Then
                Return -1
            End If

            ' 機能チェック -----------------------------------------------------------
            Dim strExcelExtension As String = PobjEXCEL.ExcelFileExtension

            ' ファイル名から拡張子を取り除く　⇒　テンプレートの拡張子を付加
            If Path.GetExtension(strExcelOrgPath).ToLower <> strExcelExtension Then
                ' Puts the helper's extension on the template name and keeps its folder and base
                ' name, so "form.xls" with a reported ".xlsx" becomes "form.xlsx". Only the file's
                ' own extension is lowercased before the comparison.
                strExcelOrgPath = Path.GetDirectoryName(strExcelOrgPath) & "\" & Path.GetFileNameWithoutExtension(strExcelOrgPath) & strExcelExtension
            End If

            If Path.GetExtension(strExcelOutPath).ToLower <> strExcelExtension Then
                ' Applies the same rewrite to the output name, so the template and the output copy
                ' always share one extension.
                strExcelOutPath = Path.GetDirectoryName(strExcelOutPath) & "\" & Path.GetFileNameWithoutExtension(strExcelOutPath) & strExcelExtension
            End If

            ' ＣＯＭコンポーネント生成、原本およびセーブファイルの存在と使用中チェック
            If Fnc_CHK_ExcelFile(typClassType, strExcelOrgPath, strExcelOutPath) <> SysConst.Returns.Success Then
                ' The check has already shown its message and logged, so Export returns here
                ' without touching the output file.
                Return 3
            End If

            ' ファイルの複製
            If Not Directory.Exists(Path.GetDirectoryName(strExcelOutPath)) Then
                ' Creates a missing output folder so the delete and copy below have a directory to
                ' work in.
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelOutPath))
            End If
            ' Deleting the old output and then copying with overwrite means each run starts from
            ' an unmodified template; File.Delete does not throw when the file is absent.
            File.Delete(strExcelOutPath)
            File.Copy(strExcelOrgPath, strExcelOutPath, True)


            ' --------------------------------------------------------------------------
            ' ---- エクセルオブジェクト生成
            ' --------------------------------------------------------------------------
            Dim objExcel As New Object
            Dim objBooks As Object
            Dim objSheet1 As Object
            Dim objSheet2 As Object
            Dim objSheet3 As Object
            Dim objBook As Object
            Try
                ' Excelアプリケーションの生成
                objExcel = Activator.CreateInstance(typClassType)

                ' Workbooksオブジェクトの生成
                objBooks = objExcel.Workbooks

                ' Opens the copy, not the template, so the template itself is never written to.
                objBook = objBooks.Open(strExcelOutPath)

                ' シートオブジェクト生成
                objSheet1 = objBook.Worksheets

                ' アニメーション停止
                objExcel.ScreenUpdating = False

                ' ScreenUpdating is turned off above and turned back on in this block's Finally,
                ' even if filling the sheets throws.
                Try

                    ' ---------------------------------------------------------------------------------------
                    'シート選択　表
                    ' ---------------------------------------------------------------------------------------
                    objSheet2 = objSheet1.Item(Common.v8ExcelSheetName(1))
                    objSheet2.Select()

                    ' 行の高さほか初期化
                    Sub_INI_表(objSheet2)

                    ' --------------------------------------
                    ' ページをコピー
                    If Me.IN_頁数 > 1 Then
                        ' The first block is reset before it is copied, so each copy inherits the
                        ' reset heights and cleared cells. Page i starts at row 46 × (i − 1) + 1,
                        ' so page 3 starts at row 93, and it gets a manual break there.
                        For i As Integer = 2 To Me.IN_頁数
                            Sub_Copy_ページ(objSheet2, i, CintPageRow_表)
                            Sub_SET_改ページ(objSheet2, i, CintPageRow_表)
                        Next
                    End If

                    ' ---------------------------------------------------------------------------------------
                    'シート選択　裏
                    ' ---------------------------------------------------------------------------------------
                    objSheet3 = objSheet1.Item(Common.v8ExcelSheetName(2))
                    objSheet3.Select()

                    Sub_INI_裏(objSheet3)

                    ' --------------------------------------
                    ' ページをコピー
                    If Me.IN_頁数 > 1 Then
                        ' The back sheet repeats this with 30-row blocks, so page 2 starts at row
                        ' 31. All copying must finish before any data is written, or page 1's
                        ' values would be duplicated into the later pages.
                        For i As Integer = 2 To Me.IN_頁数
                            Sub_Copy_ページ(objSheet3, i, CintPageRow_裏)
                            Sub_SET_改ページ(objSheet3, i, CintPageRow_裏)
                        Next
                    End If

                    Dim intDOCNO As Integer, intTYPE As Integer, intSEQNO As Integer

                    ' Rows are handled in table order, so a later row aimed at the same cell
                    ' overwrites an earlier one. TYPE 0 with SEQNO 3 goes to the back sheet's
                    ' category name, other TYPE 0 rows go to the front header, TYPE 4 and 5 go to
                    ' the nutrient grid, and every other TYPE is ignored.
                    For ii As Integer = 0 To objDT.Rows.Count - 1
                        With objDT.Rows(ii)
                            intDOCNO = SysValope.ObjToInt(.Item(DT列名.頁数))
                            intTYPE = SysValope.ObjToInt(.Item(DT列名.明細区分))
                            intSEQNO = SysValope.ObjToInt(.Item(DT列名.行番号))
                            Select Case intTYPE
                                Case 0
                                    If intSEQNO <> 3 Then
                                        Call Sub_SET_ヘッダー(objSheet2, objDT.Rows(ii))
                                    Else
                                        Call Sub_SET_対象区分名(objSheet3, objDT.Rows(ii))
                                    End If

                                Case 4, 5
                                    Call Sub_SET_栄養量(objSheet3, objDT.Rows(ii))
                            End Select

                        End With
                    Next

                Finally
                    ' アニメーション開始
                    objExcel.ScreenUpdating = True
                End Try


                Dim WorkObj As Object
                Try
                    ' 表シートにフォーカス
                    objSheet2.Select()

                    'シートの最初にカーソルをもってくる
                    WorkObj = objSheet2.Range("A1")
                    ' Leaving A1 of the front sheet selected makes the saved workbook open at its
                    ' top-left; the Finally releases WorkObj whether or not the selection
                    ' succeeded.
                    WorkObj.Select()

                Finally
                    Try
                        PobjEXCEL.Fnc_Release_Object(WorkObj, Excel.ReleaseCOM.Release_Only)
                    Catch ex As Exception
                    End Try
                End Try

                ' A failed save returns -1, but the Finally below still closes the book and quits
                ' Excel.
                If PobjEXCEL.ExcelSaveAs(objExcel, objBook, strExcelOutPath) <> SysConst.Returns.Success Then
                    Return -1
                End If

            Finally
                ' 各 COM オブジェクトにより内部参照カウントをデクリメントし、参照カウントが 0 になると、
                ' Runtime Callable Wrapper (RCW) が System.__ComObject 型の場合に解放されます。
                Try
                    ' Objects are released from the inside out: the sheets, the Worksheets
                    ' collection, the workbook, the Workbooks collection, then the application.
                    ' Each release has its own Try, so one failing call does not skip the rest.
                    PobjEXCEL.Fnc_Release_Object(objSheet2, Excel.ReleaseCOM.Release_Only)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objSheet3, Excel.ReleaseCOM.Release_Only)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objSheet1, Excel.ReleaseCOM.Release_Only)
                Catch ex As Exception
                End Try

                Try
                    ' Close(False) drops any changes made after ExcelSaveAs, so the saved file
                    ' stays as it was written.
                    objBook.Close(False)
                    PobjEXCEL.Fnc_Release_Object(objBook, Excel.ReleaseCOM.Release_Only)
                Catch ex As Exception
                End Try

                Try
                    PobjEXCEL.Fnc_Release_Object(objBooks, Excel.ReleaseCOM.Release_Only)
                Catch ex As Exception
                End Try

                Try
                    ' Quit ends the Excel instance started by Activator.CreateInstance before its
                    ' last reference is released.
                    objExcel.Quit()
                    PobjEXCEL.Fnc_Release_Object(objExcel, Excel.ReleaseCOM.Release_Only)
                Catch ex As Exception
                End Try
            End Try

        Catch ex As Exception

            ' Any exception above is shown in one dialog with the failing method, its source and
            ' its message. It is then logged and Export returns -1 before the output is opened.
            SysMsg.MessageID = SysMsg.ID.登録処理中にエラー
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf & _
                ex.Source & SysConst.Chars.CrLf & ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()

            Common.OutAppLog(ex)
            Return -1
        End Try

        ' Reached only on the success path; opens the finished output file through the helper.
        PobjEXCEL.FileStart(strExcelOutPath)

        Return 0

    End Function

    '****************************************
    '  Excelファイルチェック
    '****************************************
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, ByVal strOrgExcelName As String, ByVal strExcelName As String) As SysConst.Returns

        ' Holds the text for the rule that failed. Each check sets it before throwing, so the
        ' Catch shows that exact reason along with the program name.
        Dim strルール説明 As String = String.Empty

        Try
            ' ＣＯＭコンポーネント生成
            If typClassType Is Nothing Then
                strルール説明 = "Excelアプリケーションが認識できません。"
                Throw New Exception(strルール説明)
            End If

            ' 原本Excelファイルの存在チェック
            If Not File.Exists(strOrgExcelName) Then
                strルール説明 = "原本EXCELファイルが存在しません。"
                Throw New Exception(strルール説明)
            End If

            ' 原本Excelファイルの使用中チェック
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
                strルール説明 = "原本EXCELファイルが使用中です。"
                Throw New Exception(strルール説明)
            End If

            ' 出力Excelファイルの重複チェック
            If PobjEXCEL.CheckFileUsing(strExcelName) Then
                strルール説明 = "出力EXCELファイルが使用中です。"
                Throw New Exception(strルール説明)
            End If

        Catch ex As Exception

            SysMsg.MessageID = SysMsg.ID.文字列のエラー
            SysMsg.MessageItem1 = strルール説明
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()

            Common.OutAppLog(ex)
            ' Export treats this -1 like any other non-success result and returns 3.
            Return -1
        End Try

        Return 0

    End Function

    '****************************************
    '  行の高さほか初期化
    '****************************************
    Private Sub Sub_INI_表(objSheet As Object)
        ' 行の高さ初期化
        Call Sub_SET_高さ(objSheet, "A1", "H1", 19.5)
        ' Each call sets whole rows between columns A and H. Together they reset rows 1–4, 6–17
        ' and 18–46 of the first front page, and row 5 keeps its template height.
        Call Sub_SET_高さ(objSheet, "A2", "H2", 13.5)
        Call Sub_SET_高さ(objSheet, "A3", "H3", 17.25)
        Call Sub_SET_高さ(objSheet, "A4", "H4", 13.5)
        Call Sub_SET_高さ(objSheet, "A6", "H17", 15)
        Call Sub_SET_高さ(objSheet, "A18", "H46", 19.5)

        ' 基本セルの値クリア
        Call Sub_CLR_Cel(objSheet, "G5", "H5")
        ' G5, G8 and G9 are where the header writer puts page 0's date, year and school name; they
        ' are cleared so every copied page starts blank.
        Call Sub_CLR_Cel(objSheet, "G8", "H8")
        Call Sub_CLR_Cel(objSheet, "G9", "H9")

    End Sub

    '****************************************
    '  行の高さほか初期化
    '****************************************
    Private Sub Sub_INI_裏(objSheet As Object)
        ' 行の高さ初期化
        Call Sub_SET_高さ(objSheet, "A1", "H1", 13.5)
        Call Sub_SET_高さ(objSheet, "A2", "H2", 14.25)
        ' Rows 3–30 of the back page share one height, which covers the nutrient rows 16–30 filled
        ' later.
        Call Sub_SET_高さ(objSheet, "A3", "H30", 21.75)

        ' 基本セルの値クリア
        Call Sub_CLR_Cel(objSheet, "B2", "E2")
        ' B2 is where the category name for page 0 is written, so B2:E2 is cleared before the
        ' block is copied.
        Call Sub_CLR_Cel(objSheet, "B5", "H5")

        ' 固定値
        Call Sub_Set_CellValue2(objSheet, "B6", "H6", Cstr給食材料費_小学校)
        Call Sub_Set_CellValue2(objSheet, "B7", "H7", Cstr給食材料費_中学校)
    End Sub

    '****************************************
    '****************************************
    Private Sub Sub_SET_ヘッダー(objSheet As Object, dtRow As DataRow)

        ' Writes one front-page header item. The page block starts at row DOCNO × 46 + 1, so for
        ' DOCNO 1 it is row 47: SEQNO 1 puts the school name in G55 and the year in G54, and SEQNO
        ' 2 puts the entry person in G56.
        Dim intDOCNO As Integer, intSEQNO As Integer
        Dim strHAFU As String
        Dim intROW As Integer = 0

        intDOCNO = SysValope.ObjToInt(dtRow.Item(DT列名.頁数))
        intSEQNO = SysValope.ObjToInt(dtRow.Item(DT列名.行番号))

        intROW = intDOCNO * CintPageRow_表 + 1

        Select Case intSEQNO
            Case 0
                ' 日付（元）
                Dim dtDATE As DateTime
                ' The date is written only when DATE_2 converts to a date; otherwise the cells
                ' keep their initialized value. The text Calendar.Get和暦情報 leaves in strHAFU comes
                ' before the month and day, and the result is written across G and H.
                If SysValope.ObjTryToDate(dtRow.Item(DT列名.日付2), dtDATE) = SysConst.Returns.Success Then
                    Calendar.Get和暦情報(dtDATE, strHAFU)
                    Sub_Set_CellValue2(objSheet, "G" & (intROW + 4).ToString, "H" & (intROW + 4).ToString, strHAFU & dtDATE.ToString("M月d日"))
                End If

            Case 1
                '  学校 名称
                Call Sub_Set_CellValue(objSheet, "G" & (intROW + 8).ToString, dtRow.Item(DT列名.文字列1))

                '  学校 年度
                Call Sub_Set_CellValue(objSheet, "G" & (intROW + 7).ToString, dtRow.Item(DT列名.文字列2))

            Case 2
                '  入力者
                Call Sub_Set_CellValue(objSheet, "G" & (intROW + 9).ToString, dtRow.Item(DT列名.文字列1))

        End Select
    End Sub


    '****************************************
    '  対象区分名　文字列
    '****************************************
    Private Sub Sub_SET_対象区分名(objSheet As Object, dtRow As DataRow)

        Dim intDOCNO As Integer, intSEQNO As Integer
        Dim intROW As Integer = 0

        intDOCNO = SysValope.ObjToInt(dtRow.Item(DT列名.頁数))
        intSEQNO = SysValope.ObjToInt(dtRow.Item(DT列名.行番号))

        ' The back-page block starts at DOCNO × 30 + 1, so the category text goes in column B of
        ' the block's second row, for example B32 for DOCNO 1.
        intROW = intDOCNO * CintPageRow_裏 + 1

        ' 対象区分名　文字列
        Call Sub_Set_CellValue(objSheet, "B" & (intROW + 1).ToString, dtRow.Item(DT列名.文字列1))

    End Sub

    '****************************************
    '  栄養量
    '****************************************
    Private Sub Sub_SET_栄養量(objSheet As Object, dtRow As DataRow)

        Dim intDOCNO As Integer, intTYPE As Integer, intSEQNO As Integer
        Dim decDOUBLE1 As Decimal, decDOUBLE2 As Decimal, decDOUBLE3 As Decimal
        Dim strMOJI1 As String = String.Empty
        Dim strMOJI2 As String = String.Empty
        Dim intROW As Integer

        intDOCNO = SysValope.ObjToInt(dtRow.Item(DT列名.頁数))
        intTYPE = SysValope.ObjToInt(dtRow.Item(DT列名.明細区分))
        intSEQNO = SysValope.ObjToInt(dtRow.Item(DT列名.行番号))

        decDOUBLE1 = SysValope.ObjToDec(dtRow.Item(DT列名.数値1))

        decDOUBLE2 = SysValope.ObjToDec(dtRow.Item(DT列名.数値2))

        decDOUBLE3 = SysValope.ObjToDec(dtRow.Item(DT列名.数値3))

        ' TYPE 4 writes to columns B and C and TYPE 5 to columns F and G, giving two side-by-side
        ' sets of nutrient values.
        If intTYPE = 4 Then
            strMOJI1 = "B"
            strMOJI2 = "C"
        Else
            strMOJI1 = "F"
            strMOJI2 = "G"
        End If

        ' SEQNO 0–13 picks a row 15 to 29 below the block start. SEQNO 3 sits at +24, after the
        ' +18 to +23 rows used by SEQNO 4–9, and a SEQNO outside 0–13 writes nothing.
        intROW = intDOCNO * CintPageRow_裏 + 1

        ' 栄養量
        If intSEQNO >= 0 And intSEQNO <= 13 Then

            Select Case intSEQNO
                Case 0
                    ' Each format has a positive section followed by space-only sections, so
                    ' negative and zero values print as a single space. The leading apostrophe
                    ' makes Excel keep the result as text; for example, DOUBLE_1 = 1234.56 on
                    ' DOCNO 0, TYPE 4 puts "1,235 kcal" in B16.
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 15).ToString, "'" & decDOUBLE1.ToString("#,###; ; ; ") & " kcal")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 15).ToString, "'" & decDOUBLE2.ToString("#,###; ; ; "))

                Case 1
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 16).ToString, "'" & decDOUBLE1.ToString("#,##0.0; ; ; ") & " g")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 16).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 2
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 17).ToString, "'" & decDOUBLE1.ToString("#,##0.0; ; ; ") & " g")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 17).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 3
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 24).ToString, "'" & decDOUBLE1.ToString("#,##0.0; ; ; ") & " g")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 24).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 4
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 18).ToString, "'" & decDOUBLE1.ToString("#,###; ; ; ") & " mg")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 18).ToString, "'" & decDOUBLE2.ToString("#,###; ; ; "))

                Case 5
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 19).ToString, "'" & decDOUBLE1.ToString("#,##0.0; ; ; ") & " mg")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 19).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 6
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 20).ToString, "'" & decDOUBLE1.ToString("#,###; ; ; ") & " μg")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 20).ToString, "'" & decDOUBLE2.ToString("#,###; ; ; "))

                Case 7
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 21).ToString, "'" & decDOUBLE1.ToString("#,##0.00; ; ; ") & " mg")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 21).ToString, "'" & decDOUBLE2.ToString("#,##0.00; ; ; "))

                Case 8
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 22).ToString, "'" & decDOUBLE1.ToString("#,##0.0; ; ; ") & " mg")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 22).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 9
                    Call Sub_Set_CellValue(objSheet, strMOJI1 & (intROW + 23).ToString, "'" & decDOUBLE1.ToString("#,###.0; ; ; ") & " mg")
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 23).ToString, "'" & decDOUBLE2.ToString("#,###.0; ; ; "))

                Case 10
                    ' SEQNO 10–13 fill only the second column (C or G) in rows +26 to +29;
                    ' DOUBLE_1 is not written for them.
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 26).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 11
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 27).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 12
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 28).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))

                Case 13
                    Call Sub_Set_CellValue(objSheet, strMOJI2 & (intROW + 29).ToString, "'" & decDOUBLE2.ToString("#,##0.0; ; ; "))
            End Select
        End If

    End Sub

    '****************************************
    '****************************************
    Private Sub Sub_Copy_ページ(objSheet As Object, intPage As Integer, intMaxPage As Integer)

        Dim objRowsFROM As Object
        Dim objRowsTO As Object

        Dim intCopyRow As Integer

        ' The destination is the first row of page intPage, intMaxPage × (intPage − 1) + 1; for
        ' back page 2 that is 30 × 1 + 1 = 31. Copying rows 1 to intMaxPage onto a one-row
        ' destination pastes the whole block from that row down, formatting included.
        intCopyRow = intMaxPage * (intPage - 1) + 1

        Try
            objRowsFROM = objSheet.Rows("1:" & intMaxPage.ToString)

            ' ページ内容
            objRowsTO = objSheet.Rows(intCopyRow.ToString & ":" & intCopyRow.ToString)
            objRowsFROM.Copy(objRowsTO)

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRowsTO, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objRowsFROM, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    '****************************************
    '****************************************
    Private Sub Sub_SET_改ページ(objSheet As Object, intPage As Integer, intMaxPage As Integer)
        Dim objRow As Object
        Dim intCopyRow As Integer
        ' Uses the same first-row formula as Sub_Copy_ページ, so the manual break set through
        ' cxlManual falls exactly above each copied block.
        intCopyRow = intMaxPage * (intPage - 1) + 1

        Try
            objRow = objSheet.Range("A" & intCopyRow.ToString & ":" & "H" & intCopyRow.ToString)
            objRow.PageBreak = cxlManual
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRow, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
        End Try
    End Sub

    '****************************************
    '****************************************
    Private Sub Sub_SET_高さ(objSheet As Object, strCelFR As String, strCelTO As String, decHeight As Decimal)

        Dim objRange As Object

        Try
            ' RowHeight applies to every row the range touches, so "A6" to "H17" sets rows 6–17.
            ' The range is released in the Finally even if the assignment throws.
            objRange = objSheet.Range(strCelFR & ":" & strCelTO)
            objRange.RowHeight = decHeight
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
        End Try
    End Sub

    '****************************************
    '****************************************
    Private Sub Sub_CLR_Cel(objSheet As Object, strCelFR As String, strCelTO As String)

        Dim objRange As Object

        Try
            objRange = objSheet.Range(strCelFR & ":" & strCelTO)
            ' Assigning an empty string to the range empties every cell in it.
            objRange.value = String.Empty
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
        End Try
    End Sub

    '****************************************
    ' セル内容を表示
    '****************************************
    Private Sub Sub_Set_CellValue(objSheet As Object, _
                                  strCellAddress As String, _
                                  objValue As Object)

        Dim objRange As Object
        Try
            ' Writes one cell by its address, then releases the range so no COM reference outlives
            ' the call.
            objRange = objSheet.Range(strCellAddress)
            objRange.Value = objValue
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    '****************************************
    ' セル内容を表示
    '****************************************
    Private Sub Sub_Set_CellValue2(objSheet As Object, _
                                     strCellAddressFR As String, _
                                     strCellAddressTO As String, _
                                     objValue As Object)

        Dim objRange As Object
        Try
            ' Writes the same value into every cell of the from–to range, such as the header date
            ' across G and H.
            objRange = objSheet.Range(strCellAddressFR & ":" & strCellAddressTO)
            objRange.Value = objValue
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release_Only)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    '****************************************
#End Region

End Class

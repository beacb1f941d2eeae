' Produces an Excel allergen report by copying a template workbook to an output path, filling it
' through late-bound Excel COM calls, saving it and opening it. Export drives the whole run: it
' checks both files and writes the header onto the first sheet. It then clones that sheet as a
' template named 雛形, groups the input rows, and buffers them into a 32-row by 36-column array that
' is written one page at a time. Each page occupies 35 rows of Sheet1, and each new page is made
' by copying the template's first 35 rows below the previous page. Every COM object taken from
' Excel is handed to the shared PobjEXCEL helper for release, each in its own Try so one failure
' does not block the others.
Option Explicit On

Imports ItsCustom
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports System.Runtime.InteropServices.Marshal

''' <summary>
''' Pages are stacked vertically on one sheet with a stride of CintPageRowNum (35) rows. Row 2 of a
''' page holds header values, row 3 the 27 allergen names, and rows 4 to 35 the 32 detail rows,
''' which is why the detail buffer's last row index is CintSplitColNum (31).
''' </summary>
Public Class ELRENOR700_EC0
    Implements IDisposable

#Region "定数宣言"

    '/* 明細１ページ内の行数 */
    Private Const CintPageRowNum As Integer = 35

    '/* 明細展開 開始行 */
    Private Const CintMeisaiTopRow As Integer = 10
    '/* 献立名--> 行間隔 */
    Private Const CintKONMeisaiRowSu As Integer = 7

    '/* 明細最終行 */
    Private Const CintMeisaiFootRow As Integer = 52
    '/* 明細１ページの行数 */
    Private Const CintMeisaiRowNum As Integer = 40

    '/* 1ページ分食材種類 */
    Private Const CintSplitColNum As Integer = 31
    '/* 1ページ分食材種類2 */
    Private Const CintSplitColNum_EIYO As Integer = 21

    Private Const CintSplitRowNum_EIYO As Integer = 42

    '/* 用度 */
    Public Const PstrShok90 As String = "90"
    '/* コード検索方法 */
    Public Const PintKenky999 As Integer = 999
    '/* 補足情報 */
    Public Const PintHoknjo999 As Integer = 999
    '/* 栄養素数 */
    Public Const PintEiyousoSu As Integer = 39

    '/* 日付エラー時の値 */
    Private Const CdtmErr_日付 As Date = #1/1/1900#
#End Region

#Region "列挙体"
    ''' <summary>
    ''' Numeric values of Excel's own alignment, line-style, border-weight and border-index
    ''' constants, kept here because every Excel object in this class is late bound as Object and
    ''' receives plain integers.
    ''' </summary>
    Private Enum XlVAlign As Integer
        xlVAlignBottom = -4107
        xlVAlignCenter = -4108
        xlVAlignDistributed = -4117
        xlVAlignJustify = -4130
        xlVAlignTop = -4160
    End Enum


    Private Enum XlHAlign As Integer
        xlHAlignCenter = -4108
        xlHAlignCenterAcrossSelection = 7
        xlHAlignDistributed = -4117
        xlHAlignFill = 5
        xlHAlignGeneral = 1
        xlHAlignJustify = -4130
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum


    Private Enum XlLineStyle As Integer
        xlContinuous = 1
        xlDashDot = 4
        xlDashDotDot = 5
        xlSlantDashDot = 13
        xlDash = -4115
        xlDot = -4118
        xlDouble = -4119
        xlLineStyleNone = -4142
    End Enum


    Private Enum XlBorderWeight As Integer
        xlMedium = -4138
        xlHairline = 1
        xlThin = 2
        xlThick = 4
    End Enum


    Private Enum XlBordersIndex As Integer
        None = -1
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
    End Enum

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Helper that starts Excel, reports its file extension, checks whether a file is in use,
    ''' saves, releases COM references and opens the finished file; it is disposed in Dispose(True).
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel
    Private Pdec税率 As Decimal

    ''' <summary>
    ''' Excel number formats with four sections (positive; negative; zero; text) whose trailing
    ''' sections hold a single space, so negative, zero and text values print blank; e.g. 総重量 shows
    ''' 1.5 as (1.50) and 0 as a space.
    ''' </summary>
    Public Class clsフォーマット
        Public Const 総重量 As String = "(##0.00); ; ; "
        Public Const 正味重量 As String = "##0.00; ; ; "
        Public Const 単体 As String = "#,##0.00; ; ; "
        Public Const 単価 As String = "#,0.00; ; ; "
        Public Const 廃棄率 As String = "#0; ; ; "
        Public Const エネルギー As String = "####; ; ; "
        Public Const 蛋白質 As String = "##0.0; ; ; "
        Public Const 脂質 As String = "##0.0; ; ; "
        Public Const カルシウム As String = "####; ; ; "
        Public Const 鉄分 As String = "#0.0; ; ; "
        Public Const ビタミンＢ１ As String = "#0.00; ; ; "
        Public Const ビタミンＢ２ As String = "#0.00; ; ; "
        Public Const ビタミンＣ As String = "####; ; ; "
        Public Const 塩分 As String = "#0.0; ; ; "
        Public Const 食物繊維 As String = "##0.0; ; ; "
        Public Const 加熱区分 As String = "0; ; ; "
        Public Const 仕入先 As String = "0000000; ; ; "
        ''' <summary>
        ''' The negative section is empty rather than a space, so a negative shows nothing at all
        ''' while zero still shows a space.
        ''' </summary>
        Public Const 充足率 As String = "0;; ; "
        Public Const ﾅﾄﾘｳﾑ As String = "####; ; ; "
        Public Const ﾏｸﾞﾈｼｳﾑ As String = "####; ; ; "
        Public Const 亜鉛 As String = "##0.0; ; ; "
        Public Const ビタミンＡ As String = "####; ; ; "
        Public Const 水分 As String = "##0.0; ; ; "
        Public Const 炭水化物 As String = "##0.0; ; ; "
        Public Const 灰分 As String = "##0.0; ; ; "
        Public Const リン As String = "####; ; ; "

        Public Const その他 As String = "#0.00; ; ; "

    End Class

    ''' <summary>
    ''' Caller-supplied header values: 試案コード is written to column H of each page's second row, and
    ''' 摘要年 and 摘要月 are joined into the first day of that month to derive the year and month shown
    ''' in column B.
    ''' </summary>
    Public Class clsヘッダー
        Property 試案コード As Integer
        Property 摘要年 As String
        Property 摘要月 As String
    End Class

#End Region

    ''' <summary>
    ''' Becomes True on the first Dispose call, so a later call does not dispose PobjEXCEL again.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    Public Sub New()
        Initialize()
    End Sub

    Private Sub Initialize()

    End Sub

    ''' <summary>
    ''' Releases PobjEXCEL only when called from the public Dispose (disposing = True); the flag is
    ''' set in either case, so a repeated call does nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.PobjEXCEL.Dispose()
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
    ''' 処理
    ''' </summary>
    Public Function Export(ByVal objヘッダー As clsヘッダー,
                           ByVal dttDT As DataTable) As Returns

        ' Returns RTN_CANCEL when the file check fails, and RTN_ERROR when Excel will not start,
        ' the save fails or any exception is caught. dttDT needs at least one row, because its
        ' first row feeds the header. It needs SIMYMD, SIMSYOKB, SIMYOBIKBN1, SIMKONKB, 行, 曜日, 区分,
        ' 献立名, 料理名, SIANNAME, ARERUGI1 to ARERUGI27 and ARERUGINM1 to ARERUGINM27.
        Dim typClassType As System.Type

        Dim objBooks As Object
        Dim objBook As Object
        Dim objSheets As Object
        Dim objSheet As Object
        Dim objRange As Object
        Dim objRangeN As Object
        Dim objSikiSheet As Object

        Dim intPage As Integer

        Dim strOrg帳票名 As String
        Dim str帳票名 As String

        Dim int列 As Integer

        Try

            'オリジナルのファイルパスを格納
            strOrg帳票名 = System.IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            'ファイルパスを格納
            str帳票名 = System.IO.Path.Combine(Common.KONPath, Common.v8ExcelName)


            ' An Excel instance is created here only to obtain its COM type. That type is checked
            ' for Nothing in Fnc_CHK_ExcelFile and later given to Activator.CreateInstance to make
            ' the instance that is actually filled.
            typClassType = CreateObject("Excel.Application").GetType()

            'Excel(EXE)の起動
            If Me.PobjEXCEL.StartUp() <> Returns.RTN_SUCCESS Then Return Returns.RTN_ERROR

            Dim strExt As String = Me.PobjEXCEL.ExcelFileExtension

            '原本の拡張子が一致していない場合に補正する
            If System.IO.Path.GetExtension(strOrg帳票名).ToLower <> strExt Then
                ' Rebuilds the template path as directory, backslash, base name and the running
                ' Excel's extension; e.g. a template X.xls becomes X.xlsx when ExcelFileExtension
                ' is .xlsx. The output path is corrected the same way below.
                strOrg帳票名 =
                    System.IO.Path.GetDirectoryName(strOrg帳票名) _
                    & "\" _
                    & System.IO.Path.GetFileNameWithoutExtension(strOrg帳票名) _
                    & strExt
            End If

            '出力対象の拡張子が一致していない場合に補正する
            If System.IO.Path.GetExtension(str帳票名).ToLower <> strExt Then
                str帳票名 =
                    System.IO.Path.GetDirectoryName(str帳票名) _
                    & "\" _
                    & System.IO.Path.GetFileNameWithoutExtension(str帳票名) _
                    & strExt
            End If

            'EXCEL原本チェック
            If Fnc_CHK_ExcelFile(typClassType, strOrg帳票名, str帳票名) <> Returns.RTN_SUCCESS _
                Then Return Returns.RTN_CANCEL

            'ディレクトリが存在しない場合
            If System.IO.Directory.Exists(
                System.IO.Path.GetDirectoryName(str帳票名)) = False Then
                'ディレクトリを作成
                System.IO.Directory.CreateDirectory(
                    System.IO.Path.GetDirectoryName(str帳票名))
            End If

            '出力用EXCELを初期化
            System.IO.File.Delete(str帳票名)

            '原本のEXCELをコピー
            System.IO.File.Copy(strOrg帳票名, str帳票名, True)

            ' Assigned before the inner Try so the Finally block always has something to call Quit
            ' on; if CreateInstance fails, that call fails inside its own Try and is ignored. The
            ' workbook opened next is always a fresh copy, because the output file was deleted and
            ' recopied from the template above.
            Dim objExcelApp = New Object

            Try

                'アプリケーションオブジェクトの生成
                objExcelApp = Activator.CreateInstance(typClassType)   'エクセル生成　サーバー

                'ワークブックスを得る
                objBooks = objExcelApp.Workbooks()
                'ワークブックを取得
                objBook = objBooks.Open(str帳票名)

                'ワークブックｽからワークシートｽを得る
                objSheets = objBook.Worksheets()


                ' Screen updates are suspended while cells are written and are restored in the
                ' Finally below even when filling throws.
                objExcelApp.ScreenUpdating = False
                'ヘッダー*********************************************************************ヘッダー
                Try

                    'ワークシートを取得
                    objSheet = objSheets.item(1)
                    'ワークシートを選択
                    objSheet.Select()

                    'ヘッダー部編集
                    Call Sub_SetExcel_ヘッダー(objSheet, objヘッダー, 0, dttDT.Rows(0))

                    'テンプレートをコピー
                    Call Sub_Copy_シート(objSheets, "雛形")

                    '一意のデータリスト作成
                    Dim objDataVIew As New System.Data.DataView(dttDT)

                    ' 一意のデータを複製
                    Dim tmp_DataTable As DataTable = Nothing
                    ' Distinct combinations of the four key columns define the groups. Each group
                    ' is later reselected from the full view, so all detail rows sharing one date,
                    ' SIMSYOKB, SIMYOBIKBN1 and SIMKONKB are written together.
                    tmp_DataTable = objDataVIew.ToTable(True, "SIMYMD", "SIMSYOKB", "SIMYOBIKBN1", "SIMKONKB")

                    ' intPage counts 35-row pages from 0; int列 is the next free row of the detail
                    ' buffer, not a sheet column.
                    intPage = 0             'ページ番号(0～)
                    int列 = 0               '帳票の列番号(0～)

                    Dim iDate As Date   '日付

                    Dim iCol As Integer

                    ' Detail buffer sized 32 by 36: the first index is the row within the page (0
                    ' to 31) and the second is the sheet column A to AJ, matching the range
                    ' Sub_SetExcel_明細 writes; e.g. index (0, 9) lands in column J.
                    Dim objMeisai(CintSplitColNum, 35) As Object

                    For Each i As DataRow In tmp_DataTable.Rows

                        Call ObjTryToDate(i("SIMYMD"), iDate)
                        Dim iSyo = ObjToInt(i("SIMSYOKB"))
                        Dim iYou = ObjToInt(i("SIMYOBIKBN1"))
                        Dim iKonKb = ObjToInt(i("SIMKONKB"))

                        Dim dttTemp As DataTable = Nothing

                        ' The same DataView serves every group: setting RowFilter replaces the
                        ' previous group's filter. The date is concatenated in its default string
                        ' form inside quotes, while the three codes are compared as integers.
                        objDataVIew.RowFilter = "SIMYMD = '" & iDate & "' " _
                             & " And SIMSYOKB = " & iSyo _
                             & " And SIMYOBIKBN1 = " & iYou _
                             & " And SIMKONKB = " & iKonKb

                        ' Ascending 行 puts any row whose 行 is 0 first, so a group's menu-name line
                        ' is buffered before its dish lines.
                        objDataVIew.Sort = "行 asc"

                        dttTemp = objDataVIew.ToTable

                        For Each j As DataRow In dttTemp.Rows
                            ' A 行 of 0 marks a menu line that fills columns A to E with day,
                            ' weekday, 区分, the two-digit SIMKONKB and the menu name. For SIMKONKB,
                            ' 3 becomes 03 and 0 becomes a blank through the format's zero
                            ' section.
                            If ObjToInt(j("行")) = 0 Then
                                objMeisai(int列, 0) = iDate.Day
                                objMeisai(int列, 1) = j("曜日").ToString
                                objMeisai(int列, 2) = j("区分").ToString
                                objMeisai(int列, 3) = ObjToInt(j("SIMKONKB")).ToString("00; ; ; ")
                                objMeisai(int列, 4) = j("献立名").ToString

                                objMeisai(int列, 8) = "'"
                                For iCol = 0 To 26
                                    objMeisai(int列, iCol + 9) = "'" & ObjToStr(j("ARERUGI" & (iCol + 1).ToString))
                                Next

                                int列 = int列 + 1

                                ' When int列 passes 31, all 32 buffer rows are full. The buffer is
                                ' written to the current page, the template is copied as the next
                                ' page, and int列 and the buffer are reset before the next row.
                                If int列 > CintSplitColNum Then   '1ページ31横 最大
                                    'ワークシートを取得
                                    objSheet = objSheets.item("Sheet1")
                                    objSheet.Select()

                                    '詳細部編集
                                    Call Sub_SetExcel_明細(objSheet, objMeisai, intPage)

                                    '次ページへ
                                    intPage = intPage + 1
                                    'テンプレートをコピー
                                    Call Sub_Copy_ページ(objSheets, intPage)

                                    int列 = 0               '帳票の行番号

                                    Dim iRow_Count As Integer
                                    Dim iCol_Count As Integer

                                    ' Every cell is cleared because the final page is written with
                                    ' the whole array; otherwise rows left from the previous page
                                    ' would reappear below a shorter final page.
                                    For iRow_Count = 0 To objMeisai.GetLength(1) - 1
                                        For iCol_Count = 0 To objMeisai.GetLength(0) - 1
                                            objMeisai(iCol_Count, iRow_Count) = Nothing
                                        Next
                                    Next

                                End If
                            Else
                                ' A dish line that starts a fresh page repeats the group's day,
                                ' weekday, 区分 and SIMKONKB, so the continued group stays
                                ' identifiable. Otherwise only the dish name in column F and the
                                ' allergen values are filled.
                                If int列 = 0 Then
                                    objMeisai(int列, 0) = iDate.Day
                                    objMeisai(int列, 1) = j("曜日").ToString
                                    objMeisai(int列, 2) = j("区分").ToString
                                    objMeisai(int列, 3) = ObjToInt(j("SIMKONKB")).ToString("00; ; ; ")
                                End If

                                objMeisai(int列, 5) = j("料理名")
                                objMeisai(int列, 8) = "'"
                                For iCol = 0 To 26
                                    objMeisai(int列, iCol + 9) = ObjToStr(j("ARERUGI" & (iCol + 1).ToString))
                                Next

                                int列 = int列 + 1

                                If int列 > CintSplitColNum Then   '1ページ31横 最大 

                                    'ワークシートを取得
                                    objSheet = objSheets.item("Sheet1")
                                    objSheet.Select()

                                    '詳細部編集
                                    Call Sub_SetExcel_明細(objSheet, objMeisai, intPage)

                                    '次ページへ
                                    intPage = intPage + 1
                                    'テンプレートをコピー
                                    Call Sub_Copy_ページ(objSheets, intPage)

                                    int列 = 0               '帳票の行番号

                                    Dim iRow_Count As Integer
                                    Dim iCol_Count As Integer

                                    For iRow_Count = 0 To objMeisai.GetLength(1) - 1
                                        For iCol_Count = 0 To objMeisai.GetLength(0) - 1
                                            objMeisai(iCol_Count, iRow_Count) = Nothing
                                        Next
                                    Next

                                End If
                            End If

                        Next

                        'ワークシートを取得
                        objSheet = objSheets.item("Sheet1")
                        ' After each group, a thin bottom border goes under the last buffer row
                        ' filled (int列 - 1) on the current page, separating it from the next
                        ' group. The border reaches the sheet at once, although the row values are
                        ' written later in one block.
                        objSheet.Select()

                        'ライン
                        Call Sub_SetExcel_罫線(objSheet, intPage, int列 - 1)

                    Next

                    '明細追加
                    If int列 <> 0 Then
                        'ワークシートを取得
                        objSheet = objSheets.item("Sheet1")
                        ' Rows left in the buffer are written as the final page. When int列 is 0,
                        ' the page copied after the last full page holds nothing, so
                        ' Sub_Delete_ページ removes its 35 rows instead.
                        objSheet.Select()

                        '詳細部編集
                        Call Sub_SetExcel_明細(objSheet, objMeisai, intPage)
                    Else
                        'ページ削除
                        Call Sub_Delete_ページ(objSheet, intPage)
                    End If

                    'テンプレートを削除
                    objSikiSheet = objSheets.item("雛形")
                    ' Alerts are off only around the delete, so Excel does not stop to ask for
                    ' confirmation before removing the 雛形 template sheet.
                    objExcelApp.DisplayAlerts = False
                    objSikiSheet.Delete()
                    objExcelApp.DisplayAlerts = True

                    ' Leaves the saved workbook opened at the first sheet with A1 selected.
                    objSheet = objSheets.item(1)
                    objSheet.Select()
                    objRange = objSheet.Range("A1")
                    objRange.Select()
                    Me.PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.Release)

                Finally
                    objExcelApp.ScreenUpdating = True
                End Try

                ' ExcelSaveAs receives both the application and the workbook; a failed save
                ' returns RTN_ERROR, and the outer Finally still closes the book and quits Excel.
                If Me.PobjEXCEL.ExcelSaveAs(
                    objExcelApp, objBook, str帳票名
                   ) <> Returns.RTN_SUCCESS Then Return Returns.RTN_ERROR

            Finally

                '変数開放
                Try
                    ' Each release sits in its own Try so an exception from one does not stop the
                    ' rest. The workbook is closed before its reference is released, and Excel is
                    ' quit before the application reference is released.
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objSheets, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objSikiSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    objBook.Close()
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objBook, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objBooks, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    objExcelApp.Quit()
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objExcelApp, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objRange, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    Me.PobjEXCEL.Fnc_Release_Object(
                         objRangeN, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try

        Catch ex As Exception

            'システムエラー発生によるエラーメッセージの表示
            SysMsg.MessageID = SysMsg.ID.E1007
            ' The message joins the failing method, the exception source and its text on separate
            ' lines, is shown under message ID E1007, and the exception is also written to the
            ' application log.
            SysMsg.MessageItem1 = ex.TargetSite.ToString _
                            & Chars.CrLf & ex.Source & Chars.CrLf & ex.Message

            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()

            'アプリケーションログの出力
            Call Common.OutAppLog(ex)

            Return Returns.RTN_ERROR
        End Try

        '出力したEXCELを開く
        Call Me.PobjEXCEL.FileStart(str帳票名)

        ' Reached only when the Try finished without returning, after the finished workbook was
        ' passed to FileStart to be opened.
        Return Returns.RTN_SUCCESS

    End Function

    ''' <summary>
    ''' 
    ''' 指定されたEXCELファイルの存在チェック
    ''' (原本のEXCELがない、出力先EXCELが使用中などの確認なので個別関数とする)
    ''' </summary>
    ''' <param name="typClassType">EXCEL起動種別</param>
    ''' <param name="strOrgExcelName">原本EXCELファイル名</param>
    ''' <param name="strExcelName">出力先EXCELファイル名</param>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As System.Type,
                                       ByVal strOrgExcelName As String,
                                       ByVal strExcelName As String) As Returns

        ' Runs four checks in order: Excel type present, template exists, template not in use,
        ' output not in use. The first failure throws with its message; the Catch shows it under
        ' E1002 with Common.ProgramName, logs it and returns RTN_ERROR, which Export turns into
        ' RTN_CANCEL.
        Dim strMsg As String = String.Empty

        Try
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If

            '原本が存在しない場合
            If System.IO.File.Exists(strOrgExcelName) = False Then
                strMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMsg)
            End If

            '原本が使用中の場合
            If Me.PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
                strMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

            '出力EXCELが使用中の場合
            If Me.PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                strMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

        Catch ex As Exception

            SysMsg.MessageID = SysMsg.ID.E1002
            SysMsg.MessageItem1 = strMsg
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            'アプリケーションログの出力
            Call Common.OutAppLog(ex)

            Return Returns.RTN_ERROR

        End Try

        Return Returns.RTN_SUCCESS

    End Function

    ''' <summary>
    ''' シートのコピー
    ''' </summary>
    Private Sub Sub_Copy_シート(ByVal objSheets As Object,
                             ByVal strSheetName As String)

        ' Copies the first sheet after the current last sheet, so the copy is always the new last
        ' sheet and takes strSheetName. Export calls this after writing the header, so the 雛形
        ' template already carries page 1's header.
        Dim objSheet As Object
        Dim objNextSheet As Object
        Dim objNewSheet As Object

        Try
            objSheet = objSheets.item(1)
            objNextSheet = objSheets.item(objSheets.Count)
            objSheet.copy(After:=objNextSheet)
            objNewSheet = objSheets.item(objSheets.Count)
            objNewSheet.Name = strSheetName
        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objNextSheet, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objNewSheet, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub


    ''' <summary>
    ''' ページのコピー
    ''' </summary>
    Private Sub Sub_Copy_ページ(ByVal objSheets As Object, ByVal intPage As Integer)

        ' Page intPage starts at sheet row 35 × intPage + 1; e.g. page 2 starts at row 71. The
        ' template's rows 1 to 35 are pasted there, and Excel extends the single destination row
        ' to the full 35-row block.
        Dim objTemplate As Object
        Dim objPageNo As Object
        Dim objSheet As Object
        Dim intRow As Integer

        intRow = (CintPageRowNum * intPage) + 1

        Try

            objTemplate = objSheets.Item("雛形").Rows("1:" & CintPageRowNum.ToString)
            objSheet = objSheets.Item("Sheet1").Rows(intRow.ToString & ":" & intRow.ToString)
            objTemplate.Copy(objSheet)

            'ページ番号
            objPageNo = objSheets.Item("Sheet1").Range("AI" & (intRow + 1).ToString)
            ' Replaces the page number copied from the template, which holds 1, with intPage + 1
            ' in column AI of the page's second row; e.g. page 2 writes 3 into AI72.
            objPageNo.Value = intPage + 1

        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objTemplate, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objPageNo, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the 35 rows of page intPage; e.g. page 2 removes rows 71 to 105. Export uses it when
    ''' the last copied page received no rows.
    ''' </summary>
    Private Sub Sub_Delete_ページ(ByVal objSheet As Object, ByVal intPage As Integer)

        Dim objRow As Object
        Dim objRange As Object

        Dim intRow As Integer
        Dim intRow2 As Integer

        intRow = (CintPageRowNum * intPage) + 1
        intRow2 = intRow + CintPageRowNum - 1

        Try

            objRow = objSheet.Rows(intRow.ToString & ":" & intRow2.ToString)
            objRow.delete()

        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRow, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try
    End Sub


    ''' <summary>
    ''' 明細の編集
    ''' </summary>
    Private Sub Sub_SetExcel_明細(ByVal objSheet As Object,
                                  ByVal obj明細 As Object(,),
                                  ByVal intPage As Integer)

        ' Writes the whole 32 × 36 buffer in one assignment to rows 4 to 35 of the page and
        ' columns A to AJ; e.g. page 1 gets A39:AJ70. The range size follows the array's
        ' dimensions, so CintSplitColNum and the column span have to change together.
        Dim objRange As Object

        Dim intRow1 As Integer
        Dim intRow2 As Integer

        Try

            intRow1 = (intPage * CintPageRowNum) + 4
            intRow2 = (intPage * CintPageRowNum) + CintPageRowNum

            objRange = objSheet.Range("A" & intRow1 & ":AJ" & intRow2)
            objRange.Value = obj明細
        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' ライン
    ''' </summary>
    Private Sub Sub_SetExcel_罫線(ByVal objSheet As Object,
                              ByVal intPage As Integer,
                              ByVal int行数 As Integer)

        ' Draws a thin bottom edge across A to AK on detail row int行数 of the page, i.e. sheet row
        ' 35 × intPage + 4 + int行数; e.g. page 0 with int行数 4 marks row 8.
        Dim objRange, objBorder As Object

        Dim intRow1 As Integer

        Try

            intRow1 = (intPage * CintPageRowNum) + 4 + int行数

            objRange = objSheet.Range("A" & intRow1 & ":AK" & intRow1)
            objBorder = objRange.Borders(XlBordersIndex.xlEdgeBottom)
            objBorder.LineStyle = XlLineStyle.xlContinuous
            objBorder.Weight = XlBorderWeight.xlThin

        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objBorder, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Sets fixed row heights relative to a page's first row (35 × intページ数). Rows 1 to 5 each get
    ''' their own height, rows 6 to 9 share 11.25, and rows CintMeisaiTopRow (10) to 54 share 12.75;
    ''' for page 1 the first height applies to row 36.
    ''' </summary>
    Private Sub Sub_Set_CellHight(ByVal objSheet As Object,
                                  ByVal intページ数 As Integer)

        Dim objRangeN As Object
        Dim int行 As Integer
        '*****************************************************セルの高さの設定*******************************************

        Try
            int行 = intページ数 * CintPageRowNum

            '1行
            objRangeN = objSheet.Range("A" & (int行 + 1) & ":A" & (int行 + 1))
            objRangeN.RowHeight = 9.75

            '2行
            objRangeN = objSheet.Range("A" & (int行 + 2) & ":A" & (int行 + 2))
            objRangeN.RowHeight = 18.0

            '3行
            objRangeN = objSheet.Range("A" & (int行 + 3) & ":A" & (int行 + 3))
            objRangeN.RowHeight = 10.5

            '4行
            objRangeN = objSheet.Range("A" & (int行 + 4) & ":A" & (int行 + 4))
            objRangeN.RowHeight = 13.0

            '5行
            objRangeN = objSheet.Range("A" & (int行 + 5) & ":A" & (int行 + 5))
            objRangeN.RowHeight = 8.25

            '6～9行

            objRangeN = objSheet.Range("A" & (int行 + 6) & ":A" & (int行 + 9))
            objRangeN.RowHeight = 11.25

            objRangeN = objSheet.Range("A" & (int行 + CintMeisaiTopRow) & ":A" & (int行 + 54))
            objRangeN.RowHeight = 12.75

        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRangeN, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' 
    ''' 献立情報の編集
    ''' </summary>
    Private Sub Sub_SetExcel_献立情報(ByVal objSheet As Object,
                                    ByVal drRow As DataRow,
                                    ByVal objヘッダー As clsヘッダー,
                                    ByVal intPage As Integer,
                                    ByVal intKon As Integer
                                   )

        ' Draws one seven-row menu block starting at 35 × intPage + 10 + 7 × intKon; e.g. page 0
        ' with intKon 2 starts at row 24. B is merged over the first two rows for the date, meal
        ' and code label and over the last five for the menu name. Rows +5 and +6 get the inner
        ' and closing borders and the 献 立 合 計 caption.
        Dim objRange As Object
        Dim objBorder As Object

        Dim strCol1 As String
        Dim int献立コード As Integer
        Dim int行 As Integer
        Dim dtm製造予定日 As Date

        Try

            strCol1 = String.Empty
            int献立コード = ObjToInt(drRow("SIAKCODE"))

            '献立
            int行 = (intPage * CintPageRowNum) + CintMeisaiTopRow + (intKon * CintKONMeisaiRowSu)

            ' When SIAYMD does not convert, the date falls back to CdtmErr_日付, so the label still
            ' gets a day and weekday.
            If ObjTryToDate(
                    drRow("SIAYMD"),
                    dtm製造予定日) <> Returns.RTN_SUCCESS Then
                dtm製造予定日 = ELRENOR700_EC0.CdtmErr_日付
            End If

            Dim iWeek As DayOfWeek = dtm製造予定日.DayOfWeek
            Dim iWeek2 As DayOfWeek = dtm製造予定日.DayOfWeek

            Dim strStrjd As String = dtm製造予定日.ToString("ddd")
            Dim iTemp = dtm製造予定日.Day

            ' The label holds the day, 日 and the culture's short weekday name in parentheses. Then
            ' follow a meal word chosen by SIASYOKB (1 朝, 2 昼, 3 晩, anything else four spaces) and
            ' the menu code; e.g. day 5, SIASYOKB 2 and code 123 give 5日(weekday) 昼 123.
            strCol1 = iTemp.ToString & "日(" & strStrjd & ")"

            iTemp = ObjToInt(drRow("SIASYOKB"))
            Select Case iTemp
                Case 1
                    strCol1 = strCol1 & " 朝 " & CStr(int献立コード)
                Case 2
                    strCol1 = strCol1 & " 昼 " & CStr(int献立コード)
                Case 3
                    strCol1 = strCol1 & " 晩 " & CStr(int献立コード)
                Case Else
                    strCol1 = strCol1 & "    " & CStr(int献立コード)
            End Select

            objRange = objSheet.Range("B" & int行 & ":B" & (int行 + 1))
            objRange.Merge()

            objRange = objSheet.Range("B" & int行)
            objRange.Value = strCol1

            objRange = objSheet.Range("B" & int行 & ":B" & (int行 + 1))
            objBorder = objRange.Borders(XlBordersIndex.xlEdgeBottom)
            objBorder.LineStyle = XlLineStyle.xlContinuous
            objBorder.Weight = XlBorderWeight.xlHairline

            objRange = objSheet.Range("B" & (int行 + 2) & ":B" & (int行 + 6))
            objRange.Merge()

            objRange = objSheet.Range("B" & (int行 + 2))
            objRange.Value = ObjToStr(drRow("SIAKONNM"))

            objRange = objSheet.Range("C" & (int行 + 5) & ":X" & (int行 + 5))
            objBorder = objRange.Borders(XlBordersIndex.xlEdgeBottom)
            objBorder.LineStyle = XlLineStyle.xlContinuous
            objBorder.Weight = XlBorderWeight.xlThin

            objRange = objSheet.Range("C" & (int行 + 6))
            objRange.HorizontalAlignment = XlHAlign.xlHAlignCenter
            objRange.Value = "献 立 合 計"

            ' The border across B to X on the block's last row closes the block with a thin line
            ' under both the merged menu name and the total caption.
            objRange = objSheet.Range("B" & int行 & ":X" & (int行 + 6))
            objBorder = objRange.Borders(XlBordersIndex.xlEdgeBottom)
            objBorder.LineStyle = XlLineStyle.xlContinuous
            objBorder.Weight = XlBorderWeight.xlThin

        Finally
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                Me.PobjEXCEL.Fnc_Release_Object(objBorder, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' ヘッダー情報の編集
    ''' </summary>
    Private Sub Sub_SetExcel_ヘッダー(ByVal objSheet As Object,
                                    ByVal objヘッダー As clsヘッダー,
                                    ByVal intページ数 As Integer,
                                    ByVal drRow As DataRow  'ARIG300、ARIG301からの値を格納
                                   )

        ' Writes one page's header in row 35 × intページ数 + 2: the year and month in B, 試案コード in H,
        ' the run date as yyyy.MM.dd in AC, the page number in AI and SIANNAME in J. The 27
        ' ARERUGINM names go across J to AJ of the next row. Multiplication and addition bind
        ' tighter than &, so page 0 gives B2.
        Dim objRange As Object

        Dim str和暦 As String

        Dim obj栄養素(,) As Object

        Dim i3 As Integer
        Dim dtToday As Date

        Try

            '共通情報の編集
            str和暦 = String.Empty
            ' dtToday starts at Date's default value (year 1, January), so unless ObjTryToDate
            ' assigns it, column B shows 1 年 1 月度.
            dtToday = Nothing

            '/------------帳票表示-------------/
            '日付データ変換
            If ObjTryToDate(
              objヘッダー.摘要年 & "/" & objヘッダー.摘要月 & "/01",
              dtToday
             ) = Returns.RTN_SUCCESS Then

                str和暦 = String.Empty
                If Calendar.Get和暦情報(
                    dtToday, str和暦
                   ) = Returns.RTN_SUCCESS Then
                    str和暦 = str和暦 & "度" & dtToday.Month & "月"
                End If

            End If

            objRange = objSheet.range("B" & intページ数 * CintPageRowNum + 2)
            objRange.value = dtToday.Year & " 年 " _
                            & dtToday.Month & " 月度"

            objRange = objSheet.range("H" & intページ数 * CintPageRowNum + 2)
            objRange.value = objヘッダー.試案コード

            objRange = objSheet.range("AC" & intページ数 * CintPageRowNum + 2)
            objRange.value = DateTime.Now.ToString("yyyy.MM.dd")

            objRange = objSheet.Range("AI" & intページ数 * CintPageRowNum + 2)
            objRange.Value = intページ数 + 1

            objRange = objSheet.range("J" & intページ数 * CintPageRowNum + 2)
            objRange.value = drRow("SIANNAME").ToString

            ' A 1 × 27 array lets a single Value assignment fill J to AJ of one row, ARERUGINM1
            ' going to J and ARERUGINM27 to AJ.
            ReDim obj栄養素(0, 26)

            For i3 = 1 To 27
                obj栄養素(0, i3 - 1) = drRow("ARERUGINM" & i3.ToString).ToString
            Next

            objRange = objSheet.Range("J" & ((intページ数 * CintPageRowNum) + 3) & ":AJ" & ((intページ数 * CintPageRowNum) + 3))
            objRange.value = obj栄養素


        Finally

            Try
                Me.PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Cuts a substring by Shift_JIS byte positions, with iStart 1-based and iByteSize counting
    ''' bytes. For a one-byte letter followed by a two-byte kana, MidB(s, 2, 2) returns the kana. A
    ''' start or size beyond the encoded length makes GetString throw.
    ''' </summary>
    Public Shared Function MidB(ByVal stTarget As String,
                                ByVal iStart As Integer,
                                ByVal iByteSize As Integer) As String

        Dim oSourceEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim byteValue As Byte() = oSourceEncoding.GetBytes(stTarget)
        Return oSourceEncoding.GetString(byteValue, iStart - 1, iByteSize)

    End Function

    ''' <summary>
    ''' Counts the bytes of the text in Shift_JIS, so a one-byte letter plus a two-byte kana gives 3
    ''' where Len would give 2.
    ''' </summary>
    Public Shared Function LenB(ByVal stTarget As String) As Integer

        Dim oSourceEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        Return oSourceEncoding.GetByteCount(stTarget)

    End Function

End Class

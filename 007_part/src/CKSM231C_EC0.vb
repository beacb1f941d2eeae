' Produces a multi-sheet Excel report from a DataTable of menu detail rows. It copies a template
' workbook to an output path, fills the copy through late-bound COM Excel, and then opens the
' result for the user. Export validates and prepares the files, opens the copy and hands the sheet
' collection to Sub_Set_ExcelData. That method walks the rows once, starts a new sheet (a copy of
' the template sheet) for each run of rows sharing date, meal type and menu code, and starts a new
' 43-row page within that sheet every 36 detail rows. Each page's header cells are written
' directly from its first data row plus an order-target name resolved from the two public
' properties, while detail values are buffered in a 36 by 21 array and written in one range
' assignment. The template sheet must stay in the workbook until all data is set, because every
' new sheet and page is copied from it; Export deletes it afterwards and then saves.
Option Explicit On

Imports System.IO
Imports ItsAppBase

''' <summary>
''' Owns one ItsEditFile.Excel helper for its whole life, so dispose the instance after Export to
''' dispose that helper too. Set 発注対象区分 and 発注対象コード before calling Export, since every page header
''' reads them.
''' </summary>
Public Class CKSM231C_EC0
    Implements IDisposable

#Region "クラス定数"

    ''' <summary>
    ''' Page height in sheet rows. The template's rows 1 to 43 are copied as one block per extra
    ''' page, and page n starts at row (n-1)*43+1, so page 2 starts at row 44. The header row
    ''' divided by this value also gives the printed page number.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 43    '1ページ当たりの明細数
    ''' <summary>
    ''' Offset of the first detail row within a page, counting the header row as 1. Detail starts 7
    ''' rows below each page's header row: sheet row 8 on page 1 and row 51 on page 2.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 8   '明細開始行番号
    ''' <summary>
    ''' Detail rows per page and the first dimension of the buffer. Since 8 + 36 - 1 = 43, the
    ''' detail block ends on the last row of each page.
    ''' </summary>
    Private Const CintMeisaiRowNum As Integer = 36  '明細行数
    '分割項目数(必ず奇数とする)
    Private Const CintSplitColNum As Integer = 21
    Private Const CintMeisaiLeftCol As Integer = 2  '明細左上項目番号
    '日付エラー時の既定値
    Private Const CdtmErr_日付 As Date = #1/1/1900#

#End Region
#Region "クラス変数"

    'EXCELクラス
    Private PobjEXCEL As New ItsEditFile.Excel
    '対象献立パラメータ
    Private PintTaiPtn As Integer
    Private PstrCName As String

#End Region
#Region " IDisposable Support "

    ''' <summary>
    ''' Guards against disposing the Excel helper twice when Dispose is called more than once.
    ''' </summary>
    Private disposedValue As Boolean = False   ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Runs only on an explicit Dispose call; with disposing False the managed helper
                ' is left alone.
                PobjEXCEL.Dispose()
            End If
        End If
        ' Set even when disposing is False, so a later Dispose(True) no longer disposes the
        ' helper.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは Visual Basic でユーザーが追加するコードです。
    ' このコードは削除したり変更したりしないでください。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Disposable(ByVal disposing As Boolean) に記述してください。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
#Region "クラスの処理"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New()
        Call Initialize()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Initialize()
    End Sub

    ''' <summary>
    ''' Selects which master lookup Sub_Set_H発注対象名 uses (1 to 4). Any other value, including the
    ''' default 0, leaves the header's order-target name blank.
    ''' </summary>
    Private _発注対象区分 As Integer
    Public Property 発注対象区分() As Integer
        Get
            Return Me._発注対象区分
        End Get
        Set(ByVal Value As Integer)
            Me._発注対象区分 = Value
        End Set
    End Property

    ''' <summary>
    ''' Key passed to that lookup; for 区分 2 and 3 it instead chooses among the abbreviated names in
    ''' parameter record 0.
    ''' </summary>
    Private _発注対象コード As Integer
    Public Property 発注対象コード() As Integer
        Get
            Return Me._発注対象コード
        End Get
        Set(ByVal Value As Integer)
            Me._発注対象コード = Value
        End Set
    End Property

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 帳票に出力処理
    ''' </summary>
    ''' <param name="dttData">対象データ</param>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function Export(ByVal dttData As DataTable) As SysConst.Returns
        Dim objExcelApp As System.Type  'エクセルアプリケーション
        Dim objBooks As Object          'EXCEL ブックス
        Dim objBook As Object           'EXCEL ブック
        Dim objSheets As Object         'EXCEL シート群
        Dim objSheet As Object          'EXCEL シート
        ' Used twice: first as an alias of the selected template sheet, then set to the template
        ' sheet again just before that sheet is deleted.
        Dim objOrgSheet As Object       'EXCEL 原本シート

        Dim strOrgExcelName As String      'エクセル原本ファイル名
        Dim strExcelName As String      'エクセルファイル名

        Try
            ' The template is read from Common.FilePath and the copy is written under
            ' Common.KONPath; only the copy is opened and saved.
            strOrgExcelName = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            strExcelName = Path.Combine(Common.KONPath, Common.v8ExcelName)
            ' Only the COM type is kept from this call. The Excel instance that fills the workbook
            ' is created later with Activator.CreateInstance.
            objExcelApp = CreateObject("Excel.Application").GetType()

            'ExcelのOpen
            If PobjEXCEL.StartUp() <> SysConst.Returns.Success Then Return SysConst.Returns.Failure

            ' Compared against the lowercased file extensions, so the helper's extension must
            ' itself be lower case for an existing matching extension to be kept.
            Dim strExt As String = PobjEXCEL.ExcelFileExtension

            'ファイル名に拡張子が含まれていない場合は拡張子追加
            If Path.GetExtension(strOrgExcelName).ToLower <> strExt Then
                strOrgExcelName = Path.GetDirectoryName(strOrgExcelName) & "\" & Path.GetFileNameWithoutExtension(strOrgExcelName) & strExt
            End If
            If Path.GetExtension(strExcelName).ToLower <> strExt Then
                strExcelName = Path.GetDirectoryName(strExcelName) & "\" & Path.GetFileNameWithoutExtension(strExcelName) & strExt
            End If

            'Excelファイルの存在チェック＆使用中チェック
            If Fnc_CHK_ExcelFile(objExcelApp, strOrgExcelName, strExcelName) <> SysConst.Returns.Success Then Return SysConst.Returns.Ups

            ' The output folder must exist before copying, because File.Copy throws when the
            ' target directory is missing.
            If Directory.Exists(Path.GetDirectoryName(strExcelName)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
            End If

            'ファイル消去・ファイルコピー
            File.Delete(strExcelName)
            ' Overwrite is allowed. The Delete just before does nothing when the file is absent,
            ' and the in-use check has already stopped the run if the output file was locked.
            File.Copy(strOrgExcelName, strExcelName, True)

            ' Gives the Finally block an object to work on if CreateInstance throws; the Quit and
            ' release on it then fail silently inside their own Try.
            Dim xlApp As Object = New Object

            Try
                '新しいExcelアプリケーションを作成
                xlApp = Activator.CreateInstance(objExcelApp)

                'ブックの取得・オープン
                objBooks = xlApp.Workbooks
                ' Opens the copy, never the template, so all edits and the final save go to the
                ' output file.
                objBook = objBooks.Open(strExcelName)
                'シート群オブジェクトの取得
                objSheets = objBook.Worksheets
                'シートの取得
                objSheet = objSheets.Item(Common.v8ExcelSheetName)
                objOrgSheet = objSheet

                ' Makes the template sheet active before the data pass starts adding sheets.
                objSheet.Select()

                '画面更新を一時OFF
                xlApp.ScreenUpdating = False

                ' This Finally restores ScreenUpdating even if the data pass throws. The exception
                ' then reaches the outer Catch after the COM objects below are released.
                Try
                    'データセット処理
                    Call Sub_Set_ExcelData(objSheets, dttData)
                Finally
                    '画面更新をON
                    xlApp.ScreenUpdating = True
                End Try

                ' The template sheet is deleted only after every sheet and page has been copied
                ' from it. Sub_Set_NewSheet and Sub_Set_NewPage look it up by name on every call,
                ' so deleting it earlier would break them.
                objOrgSheet = objSheets.Item(Common.v8ExcelSheetName)
                ' Suppresses Excel's delete confirmation so the unattended Delete does not wait on
                ' a dialog; alerts are switched back on straight after.
                xlApp.DisplayAlerts = False
                objOrgSheet.Delete()
                xlApp.DisplayAlerts = True

                ' Index of the sheet to activate before saving.
                Dim intNo As Integer = 1
                ' Drops the reference to the template sheet, which no longer exists, before the
                ' variable is reused.
                Try : PobjEXCEL.Fnc_Release_Object(objSheet) : Catch ex As Exception : End Try
                ' After the deletion, index 1 is the first remaining sheet, so the saved workbook
                ' opens on that sheet.
                objSheet = objSheets.Item(intNo)
                objSheet.Select()

                '上書き保存
                If PobjEXCEL.ExcelSaveAs(xlApp, objBook, strExcelName) <> SysConst.Returns.Success Then Return SysConst.Returns.Failure


            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objSheet) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objOrgSheet) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objSheets) : Catch ex As Exception : End Try
                ' Close(False) discards any changes not written by ExcelSaveAs, so after an early
                ' failure the output file keeps only what was last saved.
                Try : objBook.Close(False) : PobjEXCEL.Fnc_Release_Object(objBook) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objBooks) : Catch ex As Exception : End Try
                ' Quit ends the Excel process started by CreateInstance. Each release step has its
                ' own empty Catch, so one failing step cannot skip the rest.
                Try : xlApp.Quit() : PobjEXCEL.Fnc_Release_Object(xlApp) : Catch ex As Exception : End Try

            End Try

        Catch ex As Exception
            '例外が発生した時の処理
            SysMsg.MessageID = SysMsg.ID.MSG
            ' Joins the failing method, source and message on separate lines for the common
            ' message display; the exception is also written to the application log.
            SysMsg.MessageItem1 = ex.TargetSite.ToString _
                   & SysConst.Chars.CrLf & ex.Source _
                   & SysConst.Chars.CrLf & ex.Message
            SysMsg.MessageItem2 = "例外発生"

            SysMsg.MessageDsp()

            Common.OutAppLog(ex)

            ' Returning here also skips FileStart, so the output file is not opened for the user
            ' after an exception.
            Return SysConst.Returns.Failure
        End Try

        'Excelをユーザーに渡す
        PobjEXCEL.FileStart(strExcelName)
        ' Reached only when every step succeeded. Ups (file check) and Failure (startup, save,
        ' exception) return earlier, while their Finally blocks still quit and release Excel, and
        ' FileStart runs only on this path.
        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' Validates the environment before any file is touched. Each failed check throws, so all cases
    ''' share one Catch that shows strMsg with the program name, logs and returns Failure, which
    ''' Export reports as Ups. If CheckFileUsing itself throws, strMsg is still empty when shown.
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As System.Type, _
                                       ByVal strOrgExcelName As String, _
                                       ByVal strExcelName As String) As SysConst.Returns
        Dim strMsg As String = String.Empty

        Try
            'EXCELの起動確認
            If typClassType Is Nothing Then strMsg = "Excelアプリケーションが認識できません。" : Throw New Exception(strMsg)
            '原本存在確認
            If File.Exists(strOrgExcelName) = False Then strMsg = "原本EXCELファイルが存在しません。" : Throw New Exception(strMsg)
            '原本使用中？
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then strMsg = "原本EXCELファイルが使用中です。" : Throw New Exception(strMsg)
            '出力ファイル使用中？
            If PobjEXCEL.CheckFileUsing(strExcelName) Then strMsg = "出力EXCELファイルが使用中です。" : Throw New Exception(strMsg)

        Catch ex As Exception

            SysMsg.MessageID = SysMsg.ID.EXC
            SysMsg.MessageItem1 = strMsg
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()

            Common.OutAppLog(ex)

            Return SysConst.Returns.Failure

        End Try

        Return SysConst.Returns.Success

    End Function

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 対象献立データセット
    ''' </summary>
    ''' <param name="objSheets">データセット.EXCELシート群</param>
    ''' <param name="dttData">対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_ExcelData(ByVal objSheets As Object, _
                                  ByVal dttData As DataTable)
        ' Name of the sheet being filled. Every flush and header call targets the sheet by this
        ' name, so it is set before the new sheet is created.
        Dim strDate As String = String.Empty
        ' 1-based sheet row of the row being processed. After a header it jumps to the header row
        ' + 7, the first detail row.
        Dim intCnt As Integer
        ' 1-based count of detail rows on the current page, including the one being placed. It is
        ' 0 only before the first data row, which forces the first group break.
        Dim intRcnt As Integer
        ' 1-based page number within the current sheet. Flushes pass intPage - 1 because
        ' Sub_Set_明細データ takes a zero-based page index.
        Dim intPage As Integer
        ' Keys of the previous row; a change in any of the three starts a new sheet. Rows must
        ' therefore arrive grouped by date, meal type and menu code: a group that reappears later
        ' would ask Excel for a second sheet with a name already in use, which Excel rejects.
        Dim dtmKeep日付 As Date
        Dim intKeep食種区分 As Integer = 0
        Dim strKeep献立名 As String = String.Empty
        ' Detail buffer for one page: 36 rows by 21 columns, indexed by row on the page and column
        ' offset from B. Elements left Nothing go into the sheet as they are through the bulk
        ' assignment.
        Dim objSet明細DT(CintMeisaiRowNum - 1, CintSplitColNum - 1) As Object
        ' Zero-based index into the buffer, kept in step with intRcnt - 1.
        Dim intRow As Integer
        Dim dtmSDKYMD As Date

        ' Rows are processed in the DataTable's order; an empty table creates no sheet and buffers
        ' nothing.
        For Each dtrDR As DataRow In dttData.Rows
            'DBNULL対策
            If SysValope.ObjTryToDate(dtrDR.Item(DT列名.SDKYMD), dtmSDKYMD) <> SysConst.Returns.Success Then dtmSDKYMD = CdtmErr_日付

            ' Uses Or, so all four operands are evaluated on every row. The menu code is compared
            ' as a string here while the sheet name uses its integer value, so "0" and "000" start
            ' different groups.
            If intRcnt = 0 Or
               dtmKeep日付 <> dtmSDKYMD Or
               intKeep食種区分 <> SysValope.ObjToInt(dtrDR.Item(DT列名.SDKSYOKB)) Or
               strKeep献立名 <> SysValope.ObjToStr(dtrDR.Item(DT列名.SDKKONKB)) Then

                '前献立のシートが存在する場合は、明細を確定する
                If IsNothing(objSet明細DT(0, 0)) = False OrElse
                   IsNothing(objSet明細DT(0, 1)) = False OrElse
                   IsNothing(objSet明細DT(0, 2)) = False Then
                    ' Flushes the last page of the previous group before switching sheets. The
                    ' test on buffer row 0 skips the flush when nothing is buffered; of the three
                    ' tested columns, Sub_Set_明細行 fills only column 0.
                    Call Sub_Set_明細データ(objSheets, strDate, intPage - 1, objSet明細DT)
                    ' ReDim without Preserve gives an all-Nothing buffer, so rows from the
                    ' previous page cannot carry into the next one.
                    ReDim objSet明細DT(CintMeisaiRowNum - 1, CintSplitColNum - 1)
                End If

                'シート名の編集
                strDate = dtmSDKYMD.ToString("yyyyMMdd")
                ' Meal type 2 with menu code text exactly "000" is named by date alone. Every
                ' other combination gets a meal suffix (1 as 朝, 2 as 昼, anything else as 夕),
                ' followed by "_" and the integer menu code when that is nonzero. For example,
                ' type 1 with "005" gives yyyyMMdd_朝_5, and type 2 with "0" gives yyyyMMdd_昼. An
                ' unreadable date was already replaced by CdtmErr_日付, so such rows are named with
                ' that date.
                If SysValope.ObjToInt(dtrDR.Item(DT列名.SDKSYOKB)) = 2 And SysValope.ObjToStr(dtrDR.Item(DT列名.SDKKONKB)) = "000" Then
                Else
                    Select Case SysValope.ObjToInt(dtrDR.Item(DT列名.SDKSYOKB))
                        Case 1 : strDate = strDate & "_朝"
                        Case 2 : strDate = strDate & "_昼"
                        Case Else : strDate = strDate & "_夕"
                    End Select
                    If SysValope.ObjToInt(dtrDR.Item(DT列名.SDKKONKB)) <> 0 Then
                        strDate = strDate & "_" & SysValope.ObjToInt(dtrDR.Item(DT列名.SDKKONKB)).ToString
                    End If
                End If

                '新規シートの作成
                Call Sub_Set_NewSheet(objSheets, strDate)
                'カウンターリセット
                intCnt = 1 : intRcnt = 1 : intPage = 1
                'ヘッダー情報セット
                Call Sub_Set_Header(objSheets, strDate, intCnt, dtrDR)
                '行位置の更新
                intCnt = intCnt + CintMeisaiTopRow - 1
                'ワーク変数クリア
                intRow = 0
            End If

            '1ページの明細行数を超えた場合
            If intCnt <> CintMeisaiTopRow And intRcnt > CintMeisaiRowNum Then
                '前ページのデータをセット
                If IsNothing(objSet明細DT(0, 0)) = False OrElse
                   IsNothing(objSet明細DT(0, 1)) = False OrElse
                   IsNothing(objSet明細DT(0, 2)) = False Then
                    ' Reached when the 37th row of a page arrives, so the buffer holds exactly 36
                    ' rows. They are written to zero-based page intPage - 1 before the page number
                    ' advances.
                    Call Sub_Set_明細データ(objSheets, strDate, intPage - 1, objSet明細DT)
                    ReDim objSet明細DT(CintMeisaiRowNum - 1, CintSplitColNum - 1)
                End If

                'ページ数更新
                intPage = intPage + 1
                '改ページ設定
                Call Sub_Set_NewPage(objSheets, strDate, (intPage - 1) * CintPageRowNum + 1)
                '行位置の更新
                intCnt = (intPage - 1) * CintPageRowNum + 1
                ' Trace for a long group: the first header sits at row 1 and details fill rows 8
                ' to 43. The 37th row finds intRcnt 37, flushes page 1, copies the template block
                ' to row 44 with a page break, writes the header there and resumes details at row
                ' 51. That is the same row Sub_Set_明細データ computes as 1 * 43 + 8.
                intRcnt = 1
                'ワーク変数クリア
                intRow = 0
                'ヘッダー情報セット
                Call Sub_Set_Header(objSheets, strDate, intCnt, dtrDR)
                '行位置の更新
                intCnt = intCnt + CintMeisaiTopRow - 1
            End If

            '明細データをワークにセット
            Call Sub_Set_明細行(objSet明細DT, intRow, dtrDR)

            'データ退避
            dtmKeep日付 = dtmSDKYMD
            ' Saved after the row is buffered, so the next row compares against this one, using
            ' the same conversions as the comparison.
            intKeep食種区分 = SysValope.ObjToInt(dtrDR.Item(DT列名.SDKSYOKB))
            strKeep献立名 = SysValope.ObjToStr(dtrDR.Item(DT列名.SDKKONKB))
            'カウンターカウントアップ
            intCnt = intCnt + 1 : intRcnt = intRcnt + 1 : intRow = intRow + 1

        Next

        '最後のページのデータをセット
        If IsNothing(objSet明細DT(0, 0)) = False OrElse
           IsNothing(objSet明細DT(0, 1)) = False OrElse
           IsNothing(objSet明細DT(0, 2)) = False Then
            ' Writes the last, possibly partial, page after the loop; buffer rows past the data
            ' stay Nothing.
            Call Sub_Set_明細データ(objSheets, strDate, intPage - 1, objSet明細DT)
            ReDim objSet明細DT(CintMeisaiRowNum - 1, CintSplitColNum - 1)
        End If


    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' シートの作成
    ''' </summary>
    ''' <param name="objSheets">データセット.EXCELシート群</param>
    ''' <param name="strSheetName">作成するシート名称</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_NewSheet(ByVal objSheets As Object, _
                                 ByVal strSheetName As String)
        ' Copies the template sheet to the end of the workbook and renames the copy.
        ' Copy(After:=last sheet) places the copy last, so Item(Count) read again afterwards is
        ' the new sheet. The template is found by name on every call, so it must still exist. A
        ' name that Excel refuses raises an error, which propagates to Export.
        Dim objExSht As Object = Nothing    '原本シート
        Dim objWkSht As Object = Nothing    '作業シート
        Dim objOutSht As Object = Nothing   '作成シート

        Try
            '原本シート参照取得
            objExSht = objSheets.Item(Common.v8ExcelSheetName)

            '最終シートを取得
            objWkSht = objSheets.Item(objSheets.Count)

            '原本シートを最終シートの直後にコピー
            objExSht.Copy(After:=objWkSht)

            'コピーしたシート(最終シート)を取得
            objOutSht = objSheets.Item(objSheets.Count)

            '貼り付け先シートの名前を設定
            objOutSht.Name = strSheetName

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objOutSht) : Catch ex As Exception : End Try
            ' Released in reverse order of acquisition; objSheets belongs to the caller and is not
            ' released here.
            Try : PobjEXCEL.Fnc_Release_Object(objWkSht) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objExSht) : Catch ex As Exception : End Try

        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 改頁設定
    ''' </summary>
    ''' <param name="objSheets">データセット.EXCELシート群</param>
    ''' <param name="strSheetName">セット対象シート名称</param>
    ''' <param name="intRow">改ページをセットする行位置</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_NewPage(ByVal objSheets As Object, _
                                ByVal strSheetName As String, _
                                ByVal intRow As Integer)
        ' Builds a later page of a sheet by copying template rows 1 to 43 (header layout with its
        ' placeholders and an empty detail area) so the block's top lands at intRow. It then adds
        ' a manual horizontal page break there. The caller passes (page - 1) * 43 + 1, so page 2
        ' gets row 44.
        Dim objExSht As Object = Nothing    '原本シート
        Dim objWkRows As Object = Nothing   '作業行範囲
        Dim objOutSht As Object = Nothing   '作成シート
        Dim objOutRow As Object = Nothing   '出力先行範囲
        Dim objHPBrk As Object = Nothing    '水平改頁範囲

        Try
            '原本シート参照取得
            objExSht = objSheets.Item(Common.v8ExcelSheetName)
            '原本シートの1ページ分の行範囲
            objWkRows = objExSht.Rows("1:" & CintPageRowNum.ToString)

            objOutSht = objSheets.Item(strSheetName)
            objOutRow = objOutSht.Rows(intRow.ToString & ":" & intRow.ToString)
            ' Copying a 43-row block to a single destination row fills rows intRow to intRow + 42.
            objWkRows.Copy(objOutRow)

            'set as page break
            objHPBrk = objOutSht.HPageBreaks
            ' HPageBreaks.Add places the break above the given row, so the new printed page begins
            ' exactly at intRow.
            objHPBrk.Add(objOutRow)

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objHPBrk) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objOutRow) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objOutSht) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objWkRows) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objExSht) : Catch ex As Exception : End Try

        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' ヘッダーデータセット
    ''' </summary>
    ''' <param name="objSheets">データセット.EXCELシート群</param>
    ''' <param name="strSheetName">セット対象シート名称</param>
    ''' <param name="intCurRow">ヘッダー行番号</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_Header(ByVal objSheets As Object, _
                               ByVal strSheetName As String, _
                               ByVal intCurRow As Integer, _
                               ByVal dtrDR As DataRow)
        'EXCELシート
        Dim objSheet As Object = Nothing

        ' Header cells are placed relative to intCurRow, the page's first row, so the same offsets
        ' serve row 1, row 44, row 87 and so on. Every writer receives this one sheet object,
        ' which is released once afterwards.
        Try
            'シートの取得
            objSheet = objSheets.Item(strSheetName)

            '献立献立日付
            Call Sub_Set_H日付(objSheet, intCurRow, dtrDR)
            '献立名称
            Call Sub_Set_H献立名称(objSheet, intCurRow, dtrDR)
            'システム日付セット
            Call Sub_Set_Hシステム日付(objSheet, intCurRow, dtrDR)
            'ページ番号
            Call Sub_Set_H頁番号(objSheet, intCurRow, dtrDR)
            '発注対象名
            Call Sub_Set_H発注対象名(objSheet, intCurRow, dtrDR)
            '人数
            Call Sub_Set_H人数(objSheet, intCurRow, dtrDR)

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objSheet) : Catch ex As Exception : End Try

        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 献立日付セット
    ''' </summary>
    ''' <param name="objSheet">データセット.EXCELシート</param>
    ''' <param name="intCurRow">ヘッダー行番号</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_H日付(ByVal objSheet As Object, _
                              ByVal intCurRow As Integer, _
                              ByVal dtrDR As DataRow)
        'EXCELシート
        Dim objExRange As Object = Nothing
        Dim strValue As String
        ' Unreadable dates fall back to CdtmErr_日付, so the header then shows that date's month,
        ' day and weekday.
        Dim dtmSDKYMD As Date

        'DBNULL対策
        If SysValope.ObjTryToDate(dtrDR.Item(DT列名.SDKYMD), dtmSDKYMD) <> SysConst.Returns.Success Then dtmSDKYMD = CdtmErr_日付

        Try
            ' Column D at header row + 2 holds template text with mm, dd and aa markers, replaced
            ' by month, day and abbreviated weekday without zero padding. Each later page gets
            ' fresh markers from its copy of the template rows.
            objExRange = objSheet.Range("D" & CStr(intCurRow + 2))
            strValue = SysValope.ObjToStr(objExRange.Value)
            strValue = strValue.Replace("mm", dtmSDKYMD.Month.ToString)
            strValue = strValue.Replace("dd", dtmSDKYMD.Day.ToString)
            ' The abbreviation follows the current thread culture, for example 月 under Japanese
            ' culture.
            strValue = strValue.Replace("aa", dtmSDKYMD.ToString("ddd"))
            objExRange.Value = strValue

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

        End Try

    End Sub


    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 献立名称セット
    ''' </summary>
    ''' <param name="objSheet">データセット.EXCELシート</param>
    ''' <param name="intCurRow">ヘッダー行番号</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_H献立名称(ByVal objSheet As Object, _
                                  ByVal intCurRow As Integer, _
                                  ByVal dtrDR As DataRow)
        'EXCELシート
        Dim objExRange As Object = Nothing

        Try
            ' Menu name goes to column C at header row + 3.
            objExRange = objSheet.Range("C" & CStr(intCurRow + 3))
            objExRange.Value = SysValope.ObjToStr(dtrDR.Item(DT列名.SDKKONNM))

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

        End Try

    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' システム日付セット
    ''' </summary>
    ''' <param name="objSheet">データセット.EXCELシート</param>
    ''' <param name="intCurRow">ヘッダー行番号</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_Hシステム日付(ByVal objSheet As Object, _
                                       ByVal intCurRow As Integer, _
                                       ByVal dtrDR As DataRow)
        'EXCELシート
        Dim objExRange As Object = Nothing

        Try
            objExRange = objSheet.Range("R" & intCurRow.ToString)
            ' The print date is today's date, not the menu date, written as text in yyyy/M/d form
            ' in column R of the header row.
            objExRange.Value = Date.Today.ToString("yyyy/M/d")

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

        End Try

    End Sub


    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 頁番号セット
    ''' </summary>
    ''' <param name="objSheet">データセット.EXCELシート</param>
    ''' <param name="intCurRow">ヘッダー行番号</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_H頁番号(ByVal objSheet As Object, _
                                ByVal intCurRow As Integer, _
                                ByVal dtrDR As DataRow)

        'EXCELシート
        Dim objExRange As Object = Nothing

        Try
            objExRange = objSheet.Range("U" & intCurRow.ToString)

            ' Page n's header is at row (n-1)*43+1, so the quotient is 1/43 for page 1 and 44/43
            ' for page 2. NumRound_Up of it is written, followed by a full-width space (U+3000)
            ' and 頁.
            objExRange.Value = SysValope.NumRound_Up(CDec(intCurRow / CintPageRowNum)).ToString & ChrW(12288) & "頁"

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

        End Try

    End Sub

    ''' <summary>
    ''' Resolves the order-target label from the two public properties, not from the data row, and
    ''' writes it to column B at header row + 1. An unmatched 区分 or code, or a lookup not returning
    ''' Success, leaves the label empty. The master lookups run again for every page header.
    ''' </summary>
    Private Sub Sub_Set_H発注対象名(ByVal objSheet As Object, _
                                ByVal intCurRow As Integer, _
                                ByVal dtrDR As DataRow)
        Dim strValue As String = String.Empty
        Using objMst As New ItsCustom.Master
            Select Case 発注対象区分
                Case 1
                    Using objSchool As New ItsEntity.FDSCHOOLHD
                        ' 区分 1: school header record keyed by 発注対象コード; its abbreviated name is
                        ' used.
                        If objMst.GetFDSCHOOLHD(発注対象コード, objSchool) = SysConst.Returns.Success Then
                            strValue = objSchool.SCHRYAKUNM
                        End If
                    End Using

                Case 2
                    Using objPara As New ItsEntity.FDPARAF
                        ' 区分 2: parameter record 0 sets the labelling mode. PARTAISYOKBN "0" maps
                        ' codes 1 to 4 to the four abbreviated names; "1" maps code 2 to 児童 and
                        ' code 3 to 生徒. Other codes or modes give an empty label.
                        If objMst.GetFDPARAF(0, objPara) = SysConst.Returns.Success Then
                            If objPara.PARTAISYOKBN = "0" Then
                                Select Case 発注対象コード
                                    Case 1 : strValue = objPara.PARTAISYORYAK1
                                    Case 2 : strValue = objPara.PARTAISYORYAK2
                                    Case 3 : strValue = objPara.PARTAISYORYAK3
                                    Case 4 : strValue = objPara.PARTAISYORYAK4
                                End Select
                            ElseIf objPara.PARTAISYOKBN = "1" Then
                                If 発注対象コード = 2 Then
                                    strValue = "児童"
                                ElseIf 発注対象コード = 3 Then
                                    strValue = "生徒"
                                End If
                            End If
                        End If
                    End Using

                Case 3
                    Using objPara As New ItsEntity.FDPARAF
                        ' 区分 3: code 2 joins abbreviated names 2 and 3 with a slash, code 3 uses
                        ' name 4, and every other code, including 0, falls back to name 1.
                        If objMst.GetFDPARAF(0, objPara) = SysConst.Returns.Success Then
                            If 発注対象コード = 2 Then
                                strValue = objPara.PARTAISYORYAK2
                                strValue = strValue & "/" & objPara.PARTAISYORYAK3
                            ElseIf 発注対象コード = 3 Then
                                strValue = objPara.PARTAISYORYAK4
                            Else
                                strValue = objPara.PARTAISYORYAK1
                            End If
                        End If
                    End Using

                Case 4
                    Using objHko As New ItsEntity.FDHOUKOK
                        ' 区分 4: record keyed by the fixed value 42 and 発注対象コード; its HOUNAME is
                        ' used.
                        If objMst.GetFDHOUKOK(42, 発注対象コード, objHko) = SysConst.Returns.Success Then
                            strValue = objHko.HOUNAME
                        End If
                    End Using
            End Select
        End Using

        Dim objExRange As Object = Nothing
        Try
            ' Written even when empty, replacing whatever the template has in that cell.
            objExRange = objSheet.Range("B" & CStr(intCurRow + 1))
            objExRange.Value = strValue
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try
        End Try
    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 人数セット
    ''' </summary>
    ''' <param name="objSheet">データセット.EXCELシート</param>
    ''' <param name="intCurRow">ヘッダー行番号</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_H人数(ByVal objSheet As Object, _
                                ByVal intCurRow As Integer, _
                                ByVal dtrDR As DataRow)
        'EXCELシート
        Dim objExRange As Object = Nothing
        Dim intValue As Integer

        ' Head counts come from the page's first data row. Each count is written only when
        ' ObjToInt gives a nonzero value; otherwise the template cell is left as it is. Student
        ' counts go on header row + 2 in columns N, O, P, Q, S and T, and staff counts on row + 3
        ' in N, Q, S and T.
        If SysValope.ObjToInt(dtrDR.Item(DT列名.Seito1)) <> 0 Then
            Try
                objExRange = objSheet.Range("N" & CStr(intCurRow + 2))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Seito1))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku1)) <> 0 Then
            Try
                objExRange = objSheet.Range("N" & CStr(intCurRow + 3))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku1))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        ' Group 2 has three student columns (O, P, Q) but one staff count, which shares column Q
        ' one row lower.
        If SysValope.ObjToInt(dtrDR.Item(DT列名.Seito2_1)) <> 0 Then
            Try
                objExRange = objSheet.Range("O" & CStr(intCurRow + 2))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Seito2_1))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Seito2_2)) <> 0 Then
            Try
                objExRange = objSheet.Range("P" & CStr(intCurRow + 2))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Seito2_2))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Seito2_3)) <> 0 Then
            Try
                objExRange = objSheet.Range("Q" & CStr(intCurRow + 2))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Seito2_3))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku2)) <> 0 Then
            Try
                objExRange = objSheet.Range("Q" & CStr(intCurRow + 3))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku2))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Seito3)) <> 0 Then
            Try
                objExRange = objSheet.Range("S" & CStr(intCurRow + 2))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Seito3))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku3)) <> 0 Then
            Try
                objExRange = objSheet.Range("S" & CStr(intCurRow + 3))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku3))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Seito4)) <> 0 Then
            Try
                objExRange = objSheet.Range("T" & CStr(intCurRow + 2))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Seito4))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        If SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku4)) <> 0 Then
            Try
                objExRange = objSheet.Range("T" & CStr(intCurRow + 3))
                objExRange.Value = SysValope.ObjToInt(dtrDR.Item(DT列名.Syoku4))

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

        ' A nonzero milk-exclusion count adds a label at K, row + 3, and the count followed by 人
        ' at K and L, row + 4. Zero adds nothing.
        intValue = SysValope.ObjToInt(dtrDR.Item(DT列名.MilkJogai))
        If intValue <> 0 Then
            Try
                objExRange = objSheet.Range("K" & CStr(intCurRow + 3))
                objExRange.Value = "牛乳除外計"

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
            Try
                objExRange = objSheet.Range("K" & CStr(intCurRow + 4))
                objExRange.Value = intValue

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
            Try
                objExRange = objSheet.Range("L" & CStr(intCurRow + 4))
                objExRange.Value = "人"

            Finally
                'EXCELの解放(必ず解放すること)
                Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try

            End Try
        End If

    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 明細項目セット
    ''' </summary>
    ''' <param name="objSet明細DT">セット対象データ</param>
    ''' <param name="intRow">行位置</param>
    ''' <param name="dtrDR">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_明細行(ByRef objSet明細DT(,) As Object, _
                               ByVal intRow As Integer, _
                               ByVal dtrDR As DataRow)

        ' Column 0 keeps its leading spaces when the row has a material code, or when it is the
        ' ditto line (two full-width spaces then 〃). Other rows without a code are left-aligned by
        ' TrimStart.
        If SysValope.ObjToInt(dtrDR.Item(DT列名.SDMRCODE)) = 0 And _
           SysValope.ObjToStr(dtrDR.Item(DT列名.SDMSNAME)) <> ChrW(12288) & ChrW(12288) & "〃" Then
            '材料コードが無く、食品名が"〃"でない場合は先頭の空白を除く
            objSet明細DT(intRow, 0) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMSNAME)).TrimStart

        Else
            objSet明細DT(intRow, 0) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMSNAME))
        End If

        ' Buffer column c lands in sheet column B + c: 0 to B, 3 to E, 4 to 9 to F to K, 10 to L,
        ' 11 to M, 14 to P and 17 to S. The other columns stay Nothing.
        objSet明細DT(intRow, 3) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMKIKAKU)).Trim

        ' Quantities and purchase amounts are stored only when not DBNull, so a missing value
        ' leaves the cell Nothing instead of a converted value.
        If dtrDR.Item(DT列名.SDMSURYO_1) IsNot DBNull.Value Then
            objSet明細DT(intRow, 4) = SysValope.ObjToDec(dtrDR.Item(DT列名.SDMSURYO_1))
        End If

        If dtrDR.Item(DT列名.SDMSURYO_2) IsNot DBNull.Value Then
            objSet明細DT(intRow, 5) = SysValope.ObjToDec(dtrDR.Item(DT列名.SDMSURYO_2))
        End If

        If dtrDR.Item(DT列名.SDMSURYO_3) IsNot DBNull.Value Then
            objSet明細DT(intRow, 6) = SysValope.ObjToDec(dtrDR.Item(DT列名.SDMSURYO_3))
        End If

        If dtrDR.Item(DT列名.SDMSURYO_4) IsNot DBNull.Value Then
            objSet明細DT(intRow, 7) = SysValope.ObjToDec(dtrDR.Item(DT列名.SDMSURYO_4))
        End If

        If dtrDR.Item(DT列名.SDMKOUNYU) IsNot DBNull.Value Then
            objSet明細DT(intRow, 8) = SysValope.ObjToDec(dtrDR.Item(DT列名.SDMKOUNYU))
        End If

        If dtrDR.Item(DT列名.SDMKOUNYU2) IsNot DBNull.Value Then
            objSet明細DT(intRow, 9) = SysValope.ObjToDec(dtrDR.Item(DT列名.SDMKOUNYU2))
        End If

        objSet明細DT(intRow, 10) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMTANI))

        ' Seasoning flag "9" prefixes the process name with ※ (U+203B) and two spaces.
        If SysValope.ObjToStr(dtrDR.Item(DT列名.SDMTYOUMIRYO)) = "9" Then
            objSet明細DT(intRow, 11) = ChrW(8251) & "  " & SysValope.ObjToStr(dtrDR.Item(DT列名.SDMKNAME))
        Else
            objSet明細DT(intRow, 11) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMKNAME))
        End If

        objSet明細DT(intRow, 14) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMSITASYORI))
        objSet明細DT(intRow, 17) = SysValope.ObjToStr(dtrDR.Item(DT列名.SDMTUKURIKATA))

    End Sub

    ' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 明細情報セット
    ''' </summary>
    ''' <param name="objSheets">データセット.EXCELシート群</param>
    ''' <param name="strSheetName">セット対象シート名称</param>
    ''' <param name="intPage">セット対象ページ</param>
    ''' <param name="objSet明細DT">セット対象データ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub Sub_Set_明細データ(ByVal objSheets As Object, _
                                   ByVal strSheetName As String, _
                                   ByVal intPage As Integer, _
                                   ByVal objSet明細DT(,) As Object)
        'EXCELシート
        Dim objSheet As Object = Nothing
        ' Writes a whole page of buffered detail in one Range.Value assignment. The target range
        ' matches the array shape: 36 rows by GetLength(1) = 21 columns.
        Dim intColIndex As Integer
        Dim intRowIndex As Integer
        Dim objOutCells As Object = Nothing
        Dim objFrCel As Object = Nothing
        Dim objToCel As Object = Nothing
        Dim objExRange As Object = Nothing

        Try
            'シートの取得
            objSheet = objSheets.Item(strSheetName)

            '開始セル列の設定
            intColIndex = 2
            ' Zero-based page p starts its detail at row p * 43 + 8: row 8 for the first page, 51
            ' for the second, 94 for the third. The range ends 35 rows lower and spans columns 2
            ' to 22 (B to V).
            intRowIndex = intPage * CintPageRowNum + CintMeisaiTopRow
            objOutCells = objSheet.Cells
            objFrCel = objOutCells(intRowIndex, intColIndex)
            objToCel = objOutCells(intRowIndex + CintMeisaiRowNum - 1, intColIndex + objSet明細DT.GetLength(1) - 1)

            '明細データセット
            objExRange = objSheet.Range(objFrCel, objToCel)
            ' Rows never filled on a partial page are Nothing in the array and are assigned
            ' together with the rest.
            objExRange.Value = objSet明細DT

        Finally
            'EXCELの解放(必ず解放すること)
            Try : PobjEXCEL.Fnc_Release_Object(objExRange) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objFrCel) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objToCel) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objOutCells) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objSheet) : Catch ex As Exception : End Try

        End Try
    End Sub


#End Region

#Region "列挙体定義"

    'データテーブル列名
    Private Class DT列名
        ''' <summary>
        ''' Input column names. The date, meal type and menu code columns form the sheet grouping
        ''' key and the sheet name.
        ''' </summary>
        Public Const SDKYMD As String = "SDKYMD"              '献立日付
        Public Const SDKSYOKB As String = "SDKSYOKB"          '食事区分
        Public Const SDKKONKB As String = "SDKKONKB"          '献立区分
        Public Const SDKKCODE As String = "SDKKCODE"          '給食コード
        Public Const SDKKONNM As String = "SDKKONNM"          '献立名称

        ''' <summary>
        ''' Head count columns, read once per page header from the first row of that page.
        ''' </summary>
        Public Const Seito1 As String = "Seito1"              '人数1 生徒数
        Public Const Syoku1 As String = "Syoku1"              '人数1 職員数
        Public Const Seito2_1 As String = "Seito2_1"          '人数2.1 生徒数
        Public Const Seito2_2 As String = "Seito2_2"          '人数2.2 生徒数
        Public Const Seito2_3 As String = "Seito2_3"          '人数2.3 生徒数
        Public Const Syoku2 As String = "Syoku2"              '人数2 職員数
        Public Const Seito3 As String = "Seito3"              '人数3 生徒数
        Public Const Syoku3 As String = "Syoku3"              '人数3 職員数
        Public Const Seito4 As String = "Seito4"              '人数4 生徒数
        Public Const Syoku4 As String = "Syoku4"              '人数4 職員数

        Public Const MilkJogai As String = "MilkJogai"              '牛乳除外人数

        ''' <summary>
        ''' Detail columns; SDMRCODE is used only to decide whether the food name is trimmed.
        ''' </summary>
        Public Const SDMRCODE As String = "SDMRCODE"          '材料コード
        Public Const SDMSCODE As String = "SDMSCODE"          '食品コード
        Public Const SDMSNAME As String = "SDMSNAME"          '食品名
        Public Const SDMKIKAKU As String = "SDMKIKAKU"        '規格1
        Public Const SDMSURYO_1 As String = "SDMSURYO_1"      '数量（純使用量）
        Public Const SDMSURYO_2 As String = "SDMSURYO_2"      '数量（歩留量1）
        Public Const SDMSURYO_3 As String = "SDMSURYO_3"      '数量（歩留量2）
        Public Const SDMSURYO_4 As String = "SDMSURYO_4"      '数量（貯蔵廃棄量）
        Public Const SDMKOUNYU As String = "SDMKOUNYU"    '購入量
        Public Const SDMKOUNYU2 As String = "SDMKOUNYU2"  '購入量2
        Public Const SDMTANI As String = "SDMTANI"            '単位
        Public Const SDMTYOUMIRYO As String = "SDMTYOUMIRYO"  '調味量区分
        Public Const SDMKNAME As String = "SDMKNAME"          '工程名
        Public Const SDMSITASYORI As String = "SDMSITASYORI"  '仕下ろし加熱
        Public Const SDMTUKURIKATA As String = "SDMTUKURIKATA" '混合調味料調理方法
    End Class

    ' EXCEL列番号
    Private Class XLS列
        ''' <summary>
        ''' Zero-based offsets counted from sheet column B, the same way detail buffer columns are
        ''' placed.
        ''' </summary>
        Public Const B As Integer = 0      '献立名称
        Public Const C As Integer = 1
        Public Const D As Integer = 2     '材料コード
        Public Const E As Integer = 3      '食品名
        Public Const F As Integer = 4     '規格
        Public Const G As Integer = 5     '数量 純使用量
        Public Const H As Integer = 6     '数量 歩留量1
        Public Const I As Integer = 7     '数量 歩留量2
        Public Const J As Integer = 8     '数量 貯蔵廃棄率
        Public Const K As Integer = 9     '購入量1
        Public Const L As Integer = 10     '購入量2
        Public Const M As Integer = 11     '単位
        Public Const N As Integer = 12     '工程登録
        Public Const O As Integer = 13     '仕下ろし加熱
        Public Const P As Integer = 14     '混合調味料
        Public Const Q As Integer = 15
        Public Const R As Integer = 16
        Public Const S As Integer = 17
        Public Const T As Integer = 18
        Public Const U As Integer = 19
    End Class


#End Region


End Class

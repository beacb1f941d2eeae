' Fills an Excel report from a DataTable. It copies a template workbook to an output path, opens
' the copy through late-bound COM, writes a header block and detail rows, saves it, and then opens
' the result. Export drives the flow: it checks the files with Fnc_CHK_ExcelFile, then calls
' Sub_Set_ヘッダー before Sub_Set_明細. Sub_Set_明細 buffers rows 40 at a time through Sub_Set_明細行 and
' writes out each full buffer with Sub_Set_ページ and Sub_Set_明細データ. Each page is a 51-row block, and
' pages after the first are copies of rows 1 to 51, so the header must be written before the first
' copy is made.
Imports System.IO
Imports ItsAppBase

Public Class MYZMI150_EC0
    Implements System.IDisposable

    ''' <summary>
    ''' Height of one printed page block. It is both the size of the row range copied for a new page
    ''' and the row offset between pages, so the template's page layout must be exactly this many
    ''' rows tall.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 51
    ''' <summary>
    ''' Row of the first detail line within each page block. Page n's details start at row 51*n+6.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 6       '明細の開始行
    ''' <summary>
    ''' Rows per page. It sizes the buffer array and is the count that triggers a page break in
    ''' Sub_Set_明細.
    ''' </summary>
    Private Const CintMeisaiRowNum As Integer = 40      '明細の行数
    Private Const CintMeisaiSplitNum As Integer = 1     '明細の分割数
    Private Const CintSplitColNum As Integer = 16       '列の間隔数
    Private Const CintMeisaiLeftCol As Integer = 2      '明細の開始列

    ''' <summary>
    ''' Excel helper used across the class for startup, the file extension, in-use checks, COM
    ''' release, saving and opening the finished file. It is released only through Dispose(True).
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel

    Private disposedValue As Boolean = False          ' 重複する呼び出しを検出するには

    Public Sub New()
        ''初期処理
        Call Initialize()
    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
    End Sub

    ' IDisposable

    ''' <summary>
    ''' オブジェクトを破棄
    ''' </summary>
    ''' <param name="disposing">マネージ状態のオブジェクトを破棄する場合は true</param>
    ''' <remarks></remarks>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Repeated Dispose calls do nothing after the first, so PobjEXCEL is disposed at most
        ' once.
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If
        End If
        ' The flag is set even when disposing is False, so a later Dispose(True) will no longer
        ' dispose PobjEXCEL.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードです。正しく実行するために追加されました。
    ''' <summary>
    ''' オブジェクトの解放
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


    ''' <summary>
    ''' エクスポート
    ''' </summary>
    ''' <param name="objヘッダー">ヘッダ情報</param>
    ''' <param name="dttData">データ</param>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Public Function Export(ByVal objヘッダー As clsヘッダー, _
                           ByVal dttData As DataTable) As SysConst.Returns

        ' After the extension adjustment below, this points to the template workbook, which is
        ' never opened; only its copy at strExcelName is edited.
        Dim strOrgExcelName As String 'ExcelSheet原本名
        Dim strExcelName As String    'ExcelSheet名

        'エクセルを操作するのに必要なCOMオブジェクトを宣言
        Dim xlBooks As Object = Nothing
        Dim xlBook As Object = Nothing
        '対象のシートを操作するのに必要なCOMオブジェクトを宣言
        Dim xlSheets As Object = Nothing
        Dim xlSheet As Object = Nothing
        Dim xlRange2 As Object = Nothing

        Try
            'ファイル名の設定
            strOrgExcelName = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            strExcelName = Path.Combine(Common.KONPath, Common.v8ExcelName)

            ' The Excel COM type is taken here and later passed to Activator.CreateInstance to
            ' start the instance that edits the workbook. Fnc_CHK_ExcelFile rejects a Nothing
            ' type.
            Dim typClassType As Type = CreateObject("Excel.Application").GetType()

            ' 起動
            If PobjEXCEL.StartUp() <> SysConst.Returns.Success Then
                ' Fail here means the helper could not start. It differs from the Cancel returned
                ' when the file checks fail.
                Return SysConst.Returns.Fail
            End If
            Dim strFileEXT As String = PobjEXCEL.ExcelFileExtension
            ' Both paths are forced to the helper's extension, keeping folder and base name. For
            ' example, with ".xlsx" a configured name dir\a.xls becomes dir\a.xlsx. The comparison
            ' lowercases only the file's extension.
            If Path.GetExtension(strOrgExcelName).ToLower <> strFileEXT Then
                strOrgExcelName = Path.GetDirectoryName(strOrgExcelName) & "\" & Path.GetFileNameWithoutExtension(strOrgExcelName) & strFileEXT
            End If
            If Path.GetExtension(strExcelName).ToLower <> strFileEXT Then
                strExcelName = Path.GetDirectoryName(strExcelName) & "\" & Path.GetFileNameWithoutExtension(strExcelName) & strFileEXT
            End If
            'Ｅｘｃｅｌファイル存在チェック
            If Fnc_CHK_ExcelFile(typClassType, strOrgExcelName, strExcelName) <> SysConst.Returns.Success Then
                ' Fnc_CHK_ExcelFile has already shown its own message, so the caller gets Cancel
                ' without a second error dialog.
                Return SysConst.Returns.Cancel
            End If
            'フォルダがない場合には作成
            If Directory.Exists(Path.GetDirectoryName(strExcelName)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
            End If

            'Excelファイルを原本からコピーする
            System.IO.File.Delete(strExcelName)
            System.IO.File.Copy(strOrgExcelName, strExcelName, True)

            'エクセルを操作するのに必要なCOMオブジェクトを宣言
            Dim xlApp As New Object()

            Try
                ' Every call on xlApp and the objects taken from it is late-bound. Each object
                ' taken here is released in reverse order in the Finally below.
                xlApp = Activator.CreateInstance(typClassType)
                'エクセルファイルを開く
                xlBooks = xlApp.Workbooks
                xlBook = xlBooks.Open(strExcelName)

                xlSheets = xlBook.Worksheets
                ' The sheet is looked up by the name in Common. If that name is missing from the
                ' template, the exception reaches the outer Catch after COM cleanup.
                xlSheet = xlSheets.Item(Common.v8ExcelSheetName)

                xlSheet.Select()
                '描画処理中断の開始
                xlApp.ScreenUpdating = False

                ' The Finally turns screen updating back on even when writing fails. The exception
                ' then still propagates to the outer handler.
                Try
                    'ヘッダーの書き込み
                    Call Sub_Set_ヘッダー(xlSheet, objヘッダー)

                    'データの書き込み
                    Call Sub_Set_明細(xlSheets, xlSheet, dttData, objヘッダー)
                Finally
                    '描画処理中断の終了
                    xlApp.ScreenUpdating = True
                End Try

                Dim xlRange As Object = Nothing
                Try
                    ' Selects the first worksheet and its A1 cell before saving, so the saved file
                    ' opens at that position rather than at the last cell written.
                    xlRange = xlSheets.Item(1)
                    xlRange.Select()
                    xlRange2 = xlRange.Range("A1")
                    xlRange2.Select()
                Finally
                    Try
                        ' Each release has its own Try so that one failing release does not skip
                        ' the next one.
                        PobjEXCEL.Fnc_Release_Object(Of Object)(xlRange2, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                    Try
                        PobjEXCEL.Fnc_Release_Object(Of Object)(xlRange, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                End Try

                'ファイル保存　（パスワード・共有・別名保存）
                If PobjEXCEL.ExcelSaveAs(xlApp, xlBook, strExcelName) <> SysConst.Returns.Success Then
                    Return SysConst.Returns.Fail
                End If

            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlSheets, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    ' The book is closed without saving because the save has already been done by
                    ' ExcelSaveAs. Excel is quit last, after all its child objects are released.
                    xlBook.Close(False)
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlBook, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlBooks, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    xlApp.Quit()
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlApp, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try

            End Try

        Catch ex As Exception
            ' Catches any exception from the steps above, including ones rethrown after the inner
            ' Finally cleanup. It reports the failing method, source and message, logs the
            ' exception and returns Fail.
            SysMsg.MessageID = SysMsg.ID.ID1007
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf & _
                                  ex.Source & SysConst.Chars.CrLf & _
                                  ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return SysConst.Returns.Fail
        End Try

        'Excelファイル操作
        PobjEXCEL.FileStart(strExcelName)
        Return SysConst.Returns.Success

    End Function

#Region "ファイル操作"


    ''' <summary>
    ''' Excelファイルのチェック
    ''' </summary>
    ''' <param name="strOrgExcelName"></param>
    ''' <param name="strExcelName"></param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, _
                                       ByVal strOrgExcelName As String, ByVal strExcelName As String) As SysConst.Returns

        ' Holds the user-facing reason. Each check throws so that every failure takes the same
        ' report-and-log path in the Catch.
        Dim strMessage As String = String.Empty

        Try
            If typClassType Is Nothing Then
                strMessage = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMessage)
            End If
            'ファイル存在チェック
            If File.Exists(strOrgExcelName) = False Then
                strMessage = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMessage)
            End If

            ' The template is rejected if it is in use. The output file is checked too, because
            ' Export deletes and overwrites it.
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
                strMessage = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMessage)
            End If

            If PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                strMessage = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMessage)
            End If


        Catch ex As Exception
            SysMsg.MessageID = SysMsg.ID.ID1002
            SysMsg.MessageItem1 = strMessage
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            ' Any failed check returns Fail, which Export turns into Cancel.
            Return SysConst.Returns.Fail
        End Try

        Return SysConst.Returns.Success

    End Function

#End Region


#Region "エクセル操作"


    ''' <summary>
    ''' ヘッダーの設定
    ''' </summary>
    ''' <param name="objヘッダー"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_ヘッダー(ByVal objSheet As Object, _
                                 ByVal objヘッダー As clsヘッダー)
        Dim objRange As Object          'セル


        Try
            'タイトル
            objRange = objSheet.Range("B2")
            ' Reads the first row of the header table, so dttヘッダ用 must hold at least one row with
            ' 作成年月日FR, 作成年月日TO and 作成方法. B2 gets the two dates joined by " ～ ".
            objRange.Value = SysValope.ObjToStr(objヘッダー.dttヘッダ用.Rows(0).Item("作成年月日FR")) & " ～ " & SysValope.ObjToStr(objヘッダー.dttヘッダ用.Rows(0).Item("作成年月日TO"))
            ' Each cell reference is released before the variable is reused. Otherwise the earlier
            ' COM reference would stay alive with no variable holding it.
            PobjEXCEL.Fnc_Release_Object(Of Object)(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            objRange = objSheet.Range("G2")
            objRange.Value = SysValope.ObjToStr(objヘッダー.dttヘッダ用.Rows(0).Item("作成方法"))
            PobjEXCEL.Fnc_Release_Object(Of Object)(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            objRange = objSheet.Range("J2")
            ' Page 1's number. Later pages are copies of this block and get their own number from
            ' Sub_Set_ページ.
            objRange.Value = "1頁"

        Finally
            '破棄
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' 明細の設定
    ''' </summary>
    ''' <param name="dttData"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_明細(ByVal objSheets As Object, ByVal objSheet As Object,
                             ByVal dttData As DataTable, ByVal objヘッダー As clsヘッダー)

        'XLS列値変数
        Dim l_XLS列() As String = {DT列名.食品コード, DT列名.材料名, DT列名.規格名, DT列名.業者名, DT列名.税区分, _
                                   DT列名.規格単価, DT列名.単位, DT列名.kg当たり単位, DT列名.備考, DT列名.分類区分}
        '入力値
        Dim l_値(0 To CintMeisaiRowNum - 1, 0 To l_XLS列.Length - 1) As Object
        '開始・終了のセルを範囲指定するためのセル
        Dim objRange As Object

        ' Starts a new page only when a 41st row arrives, not when the 40th row fills the buffer.
        ' With exactly 40 rows, only one page is produced and no blank second page appears.
        Const 定数No = 1

        Dim l_intPage As Integer = 0 '印刷する帳票ページ
        Dim l_intRow As Integer = 0  '明細行に相当する
        Dim l_intRID As Integer = 0  'データテーブルのインデックス

        Dim l_strSheet名 As String      'シート名
        Dim l_strFileName As String     'ファイル名称

        ' The buffer is always a full 40 by 10 array. On the last page the unused rows are empty
        ' and overwrite the detail cells copied from page 1. For example, 85 rows give page 0
        ' (rows 1–40), page 1 (41–80) and page 2 (5 filled, 35 empty).
        l_strSheet名 = SysValope.ObjToStr(objSheet.Name)

        For Each l_dtrDR As DataRow In dttData.Rows

            '次のシートにデータを載せる
            If l_intRow = CintMeisaiRowNum Then
                'ヘッダー情報入力
                Call Sub_Set_ページ(objSheet, l_intPage, dttData.Rows(0))

                'データ出力
                Call Sub_Set_明細データ(objSheet, l_intPage, l_値)

                '行数(データ)の初期化
                ReDim l_値(0 To CintMeisaiRowNum - 1, 0 To l_XLS列.Length - 1)
                ' Page, buffer row and array index all restart together. l_intRow and l_intRID
                ' always hold the same value.
                l_intPage += 1
                l_intRow = 0
                l_intRID = 0
            End If

            'データ項目配列
            Call Sub_Set_明細行(l_値, l_intRID, l_dtrDR)

            'レコードカウント（シート別）
            l_intRow += 1

            l_intRID += 1
        Next

        ' Writes the last, partly filled buffer. An empty table skips this, so only the header and
        ' the template's first page remain.
        If l_intRow > 0 Then
            'ヘッダー情報入力
            Call Sub_Set_ページ(objSheet, l_intPage, dttData.Rows(0))
            'データ出力
            Call Sub_Set_明細データ(objSheet, l_intPage, l_値)
        End If

    End Sub

    ''' <summary>
    ''' ページの設定
    ''' </summary>
    ''' <param name="intPage">ページ数</param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_ページ(ByVal objSheet As Object, _
                               ByVal intPage As Integer, _
                               ByVal dtrDR As DataRow)
        Dim objRange1 As Object          'セル
        Dim objRange2 As Object          'セル
        ' The insertion row for page n is 51*n+1. For example, page 1 inserts at row 52 and page 2
        ' at row 103.
        Dim intPastRow As Integer

        '貼付位置
        intPastRow = (CintPageRowNum * intPage) + 1

        Try
            ' Page 0 is the template itself, so nothing is copied for it.
            If intPage <> 0 Then
                objRange1 = objSheet.Rows("1:" & CintPageRowNum.ToString)
                objRange2 = objSheet.Rows(intPastRow.ToString & ":" & intPastRow.ToString)
                ' Copies rows 1–51, which already hold the header and page 0's details. Inserting
                ' the copied rows at the next free block pushes nothing useful down, because pages
                ' are added in order at the end.
                objRange1.copy()
                objRange2.Insert()
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange1, ItsEditFile.Excel.ReleaseCOM.Release)
                ' The page number goes in column J, one row below the block top. For example, page
                ' 1 gets "2頁" in J53 and page 2 gets "3頁" in J104.
                objRange1 = objSheet.Range("J" & SysValope.ObjToStr(CintPageRowNum * intPage + 2))
                objRange1.Value = SysValope.ObjToStr(intPage + 1) & "頁"
            End If

        Finally
            '破棄
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange2, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange1, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' 明細行の設定
    ''' </summary>
    ''' <param name="objSet明細DT">シート別の行数(明細品数)</param>
    ''' <param name="intRow">明細行数</param>
    ''' <param name="dtrDR">対象の印刷対象データテーブル行</param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_明細行(ByRef objSet明細DT As Object(,), _
                               ByVal intRow As Integer, _
                               ByVal dtrDR As DataRow)
        '分類区分が「減額」または「請求額」の場合以外出力
        If SysValope.ObjToInt(dtrDR.Item(DT列名.分類区分)) = 0 Then
            ' A nonzero 分類区分 leaves the food code, unit price and per-kg cells empty, while the
            ' text columns are still filled.
            objSet明細DT(intRow, XLS列.B) = SysValope.ObjToStr(dtrDR.Item(DT列名.食品コード))
        End If
        objSet明細DT(intRow, XLS列.C) = SysValope.ObjToStr(dtrDR.Item(DT列名.材料名))
        objSet明細DT(intRow, XLS列.D) = SysValope.ObjToStr(dtrDR.Item(DT列名.規格名))
        objSet明細DT(intRow, XLS列.E) = SysValope.ObjToStr(dtrDR.Item(DT列名.業者名))
        objSet明細DT(intRow, XLS列.F) = SysValope.ObjToStr(dtrDR.Item(DT列名.税区分))
        '分類区分が「減額」または「請求額」の場合以外出力
        If dtrDR.Item(DT列名.規格単価) IsNot System.DBNull.Value Then       'Nothingチェック
            If SysValope.ObjToInt(dtrDR.Item(DT列名.分類区分)) = 0 Then
                objSet明細DT(intRow, XLS列.G) = SysValope.ObjToDec(dtrDR.Item(DT列名.規格単価))
            End If
        End If
        objSet明細DT(intRow, XLS列.H) = SysValope.ObjToStr(dtrDR.Item(DT列名.単位))
        '分類区分が「減額」または「請求額」の場合以外出力
        If dtrDR.Item(DT列名.kg当たり単位) IsNot System.DBNull.Value Then       'Nothingチェック
            If SysValope.ObjToInt(dtrDR.Item(DT列名.分類区分)) = 0 Then
                objSet明細DT(intRow, XLS列.I) = SysValope.ObjToDec(dtrDR.Item(DT列名.kg当たり単位))
            End If
        End If
        ' Array column 9 is never set here, so column K of each detail block is written empty.
        objSet明細DT(intRow, XLS列.J) = SysValope.ObjToStr(dtrDR.Item(DT列名.備考))

    End Sub

    ''' <summary>
    ''' 明細データの設定
    ''' </summary>
    ''' <param name="intPage">ページ数</param>
    ''' <param name="objSet明細DT">印字する一覧データテーブル</param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_明細データ(ByVal objSheet As Object, _
                                   ByVal intPage As Integer, _
                                   ByVal objSet明細DT As Object(,))
        '開始・終了のセルを範囲指定するためのセル
        Dim objRange As Object
        Dim objRange2 As Object
        Dim objRange3 As Object
        Dim objRange4 As Object

        ' For page 0, the start row is 0*51+6 = 6, so a 40 by 10 array fills B6:K45.
        Try
            '開始列
            Dim int開始列 As Integer = 2
            '開始行
            Dim int開始行 As Integer = (intPage * CintPageRowNum) + CintMeisaiTopRow

            objRange = objSheet.Cells
            objRange2 = objRange(int開始行, int開始列)
            ' Worked example for page 1: int開始行 = 51 + 6 = 57. The array is 40 by 10, so the range is
            ' B57:K96.
            objRange3 = objRange(int開始行 + CintMeisaiRowNum - 1, int開始列 + objSet明細DT.GetLength(1) - 1)
            objRange4 = objSheet.Range(objRange2, objRange3)
            ' Assigning the whole 2-D array writes every cell of the block in one COM call.
            ' Element (0,0) lands at the top-left cell.
            objRange4.Value = objSet明細DT


        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange4, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange2, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange3, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objRange, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try

        End Try

    End Sub
#End Region


#Region "EXCEL列定数"

    ''' <summary>
    ''' EXCEL列定数
    ''' </summary>
    ''' <remarks></remarks>
    Private Class XLS列
        ''' <summary>
        ''' Index into the buffer's second dimension. The index is named after the sheet column it
        ''' lands in, because details start at column B (index 0 is column 2).
        ''' </summary>
        Public Const B As Integer = 0         '食品コード
        Public Const C As Integer = 1         '材料名
        Public Const D As Integer = 2         '規格名
        Public Const E As Integer = 3         '業者名
        Public Const F As Integer = 4         '税区分
        Public Const G As Integer = 5         '規格単価
        Public Const H As Integer = 6         '単位
        Public Const I As Integer = 7         'kg当たり単位
        Public Const J As Integer = 8         '備考
    End Class

#End Region


#Region "データフィールド名定数"
    ''' <summary>
    ''' Column names read from the data rows. DataRow.Item with a name the table does not have
    ''' throws, so these must match the DataTable exactly.
    ''' </summary>
    Private Class DT列名
        Public Const 食品コード As String = "食品コード"
        Public Const 材料名 As String = "材料名"
        Public Const 規格名 As String = "規格名"
        Public Const 業者名 As String = "業者名"
        Public Const 税区分 As String = "税区分"
        Public Const 規格単価 As String = "規格単価"
        Public Const 単位 As String = "単位"
        Public Const kg当たり単位 As String = "kg当たり単位"
        Public Const 備考 As String = "備考"
        Public Const 分類区分 As String = "分類区分"
    End Class
#End Region

#Region "クラス定義"
    ''' <summary>ヘッダー情報</summary>
    ''' <remarks></remarks>
    Public Class clsヘッダー
        ''' <summary>
        ''' Only row 0 of this table is read, for the report title cells.
        ''' </summary>
        Public Property dttヘッダ用 As DataTable

    End Class
#End Region

End Class

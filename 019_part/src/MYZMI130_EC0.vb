' Writes a DataTable of dated menu rows into an Excel workbook copied from a template, with one
' sheet per Monday-to-Friday span and a five-column block for each weekday. Export is the only
' public entry: it checks and copies the template, opens it through COM, calls Sub_Set_ExcelData,
' deletes listed sheets and the template sheet, saves, releases the COM objects and passes the
' file to PobjEXCEL.FileStart. Sub_Set_ExcelData copies the template sheet for each span and fills
' header and footer cells directly, while detail rows collect in a 40-by-25 array written in one
' assignment. Set 人数予定量表示 before Export, because the helpers read it.
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope
Imports ItsAppBase.DateOpe
Imports ItsEditFile

''' ------------------------------------------------------------
''' <summary>
''' 献立表個人別用のEXCEL出力処理を行うクラスです
''' </summary>
''' ------------------------------------------------------------
Public Class MYZMI130_EC0
    Implements IDisposable


    ''' ------------------------------------------------------------
    ''' <summary>
    '''     EXPORT項目名リテラル
    ''' </summary>
    ''' ------------------------------------------------------------
    Private Class DT列名
        ''' <summary>
        ''' Column names read from the input DataTable; each one must exist in dttData, since
        ''' DataRow.Item throws for an unknown column name.
        ''' </summary>
        Public Const 対象区分名 As String = "対象区分名"
        Public Const 作成年月 As String = "作成年月"
        Public Const 試案名 As String = "試案名"
        Public Const センター名 As String = "センター名"
        Public Const 日付 As String = "日付"
        Public Const 曜日 As String = "曜日"
        Public Const CALMSG As String = "CALMSG"
        Public Const 献立名 As String = "献立名"
        Public Const 人数 As String = "人数"
        Public Const 行数 As String = "行数"
        Public Const 材料名 As String = "材料名"
        Public Const 一人分 As String = "一人分"
        Public Const 予定量 As String = "予定量"
        Public Const 単位 As String = "単位"
        ''' <summary>
        ''' EIYO1 to EIYO7 fill the left footer column and EIYO8 to EIYO13 plus NEDAN fill the right
        ''' one, in the row order given by EIYO左列 and EIYO右列.
        ''' </summary>
        Public Const EIYO1 As String = "EIYO1"
        Public Const EIYO2 As String = "EIYO2"
        Public Const EIYO3 As String = "EIYO3"
        Public Const EIYO4 As String = "EIYO4"
        Public Const EIYO5 As String = "EIYO5"
        Public Const EIYO6 As String = "EIYO6"
        Public Const EIYO7 As String = "EIYO7"
        Public Const EIYO8 As String = "EIYO8"
        Public Const EIYO9 As String = "EIYO9"
        Public Const EIYO10 As String = "EIYO10"
        Public Const EIYO11 As String = "EIYO11"
        Public Const EIYO12 As String = "EIYO12"
        Public Const EIYO13 As String = "EIYO13"
        Public Const NEDAN As String = "NEDAN"
    End Class

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     EXCELセル位置リテラル
    ''' </summary>
    ''' ------------------------------------------------------------
    Private Class XLS列
        ''' <summary>
        ''' Zero-based column indexes into the 25-column detail buffer. A, F, K, P and U (0, 5, 10,
        ''' 15, 20) are the first columns of the Monday to Friday blocks, and Sub_Set_ExcelData
        ''' checks row 0 of these to see whether the buffer holds anything.
        ''' </summary>
        Public Const A As Integer = 0
        Public Const B As Integer = 1
        Public Const C As Integer = 2
        Public Const D As Integer = 3
        Public Const E As Integer = 4
        Public Const F As Integer = 5
        Public Const G As Integer = 6
        Public Const H As Integer = 7
        Public Const I As Integer = 8
        Public Const J As Integer = 9
        Public Const K As Integer = 10
        Public Const L As Integer = 11
        Public Const M As Integer = 12
        Public Const N As Integer = 13
        Public Const O As Integer = 14
        Public Const P As Integer = 15
        Public Const Q As Integer = 16
        Public Const R As Integer = 17
        Public Const S As Integer = 18
        Public Const T As Integer = 19
        Public Const U As Integer = 20
        Public Const V As Integer = 21
        Public Const W As Integer = 22
        Public Const X As Integer = 23
        Public Const Y As Integer = 24
    End Class

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     栄養価項目左列リテラル
    ''' </summary>
    ''' ------------------------------------------------------------
    Private Class EIYO左列
        ''' <summary>
        ''' Row indexes of the 7-by-1 array written to the left footer cells: index 0 lands in row
        ''' 47 and index 6 in row 53.
        ''' </summary>
        Public Const エネルギー As Integer = 0
        Public Const たんぱく質 As Integer = 1
        Public Const 脂肪 As Integer = 2
        Public Const 食塩相当量 As Integer = 3
        Public Const カルシウム As Integer = 4
        Public Const マグネシウム As Integer = 5
        Public Const 鉄 As Integer = 6
    End Class

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     栄養価項目右列リテラル
    ''' </summary>
    ''' ------------------------------------------------------------
    Private Class EIYO右列
        ''' <summary>
        ''' Row indexes of the right footer array, written to the same rows 47 to 53, two columns to
        ''' the right of the left array.
        ''' </summary>
        Public Const 亜鉛 As Integer = 0
        Public Const ﾋﾞﾀﾐﾝＡ As Integer = 1
        Public Const ﾋﾞﾀﾐﾝB1 As Integer = 2
        Public Const ﾋﾞﾀﾐﾝB2 As Integer = 3
        Public Const ﾋﾞﾀﾐﾝＣ As Integer = 4
        Public Const 食物繊維 As Integer = 5
        Public Const 一食単価 As Integer = 6
    End Class

    ''' <summary>
    ''' Values of the 人数予定量表示 property: 印字する writes the head count and planned amounts, and 印字しない
    ''' skips those cells.
    ''' </summary>
    Private Enum 人数予定量表示区分
        印字する = 0
        印字しない = 1
    End Enum

#Region "定数定義"
    ''' <summary>
    ''' Rows per page in the template; the footer's last row, 53, matches it.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 53
    ''' <summary>
    ''' The detail area starts at row 7 and spans 40 rows, so it covers rows 7 to 46 and ends just
    ''' above the footer at row 47.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 7
    Private Const CintMeisaiRowNum As Integer = 40
    ''' <summary>
    ''' The 25 buffer columns are five weekday blocks of five columns each, A through Y.
    ''' </summary>
    Private Const CintMeisaiColNum As Integer = 25
    Private Const CintMeisaiLeftCol As Integer = 1
    ''' <summary>
    ''' Fallback used when a 日付 value cannot be parsed; its day of month is 1, so such a day header
    ''' prints 1日.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#

    ''' <summary>
    ''' Helper used by every method for start-up, file checks, saving and releasing COM references;
    ''' Dispose releases it.
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel
    Private PintTaiPtn As Integer
    Private PstrCName As String

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     Disposeが呼び出されたかを表すフラグ
    ''' </summary>
    ''' ------------------------------------------------------------
    Private disposedValue As Boolean = False

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     アンマネージリソースの解放
    ''' </summary>
    ''' <param name="disposing">マネージリソースも解放するときTrue</param>
    ''' ------------------------------------------------------------
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes every Dispose call after the first do nothing.
        If Not Me.disposedValue Then
            If disposing Then
                Me.PobjEXCEL.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ''' ------------------------------------------------------------
    ''' <summary>
    '''     初期処理
    ''' </summary>
    ''' ------------------------------------------------------------
    Private Sub Initialize()
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     終了処理
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードは Visual Basic でこのクラスを正しく実装できるように追加されました。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     コンストラクタ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Sub New()
        Call Initialize()
    End Sub
#End Region

#End Region

#Region "メソッド群"

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     人数予定量表示(0:する, 1:しない)
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Property 人数予定量表示 As Integer

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     EXCEL出力処理。<para></para>
    '''     EXCEL出力処理を行う
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Function Export(dttData As DataTable) As Returns
        ' objMIBOOK ends up holding the Excel application instance, objMISHEETS the opened
        ' workbook and objMI_APL its Worksheets collection. The Finally block releases them in the
        ' order sheets, collection, workbook, application.
        Dim objMISHEET As Object
        Dim objMISHEET_WK As Object
        Dim objMIBOOK As Object
        Dim objWORKBOOKS As Object
        Dim objMISHEETS As Object
        Dim objMI_APL As Object
        Dim strExcelOrgName As String
        Dim strExcelName As String

        Try
            ' The template path and the output path are built from shared folder and file-name
            ' values, and either may have its extension replaced below.
            strExcelOrgName = IO.Path.Combine(FilePath, v8ExcelOrgName)
            strExcelName = IO.Path.Combine(KONPath, v8ExcelName)

            'Excelオブジェクト生成
            Dim typClassType As Type = CreateObject("Excel.Application").GetType()

            '原本ファイル選択
            If PobjEXCEL.StartUp <> Returns.Succeed Then
                ' A failed start-up returns Failure without showing any message from this method.
                Return Returns.Failure
            End If

            'ファイル拡張子チェック
            Dim strExcelFileExtension As String = PobjEXCEL.ExcelFileExtension
            ' Forces both paths to the helper's extension, comparing the path extension in lower
            ' case; for example, a template ending in .XLS, with a helper extension of .xlsx,
            ' becomes the same folder and name ending in .xlsx.
            If IO.Path.GetExtension(strExcelOrgName).ToLower <> strExcelFileExtension Then
                strExcelOrgName = IO.Path.GetDirectoryName(strExcelOrgName) & "\" & IO.Path.GetFileNameWithoutExtension(strExcelOrgName) & strExcelFileExtension
            End If
            If IO.Path.GetExtension(strExcelName).ToLower <> strExcelFileExtension Then
                strExcelName = IO.Path.GetDirectoryName(strExcelName) & "\" & IO.Path.GetFileNameWithoutExtension(strExcelName) & strExcelFileExtension
            End If

            '２．エクセルブック複製
            If Fnc_CHK_ExcelFile(typClassType, strExcelOrgName, strExcelName) <> Returns.Succeed Then
                ' Fnc_CHK_ExcelFile reports its own failures, and this method turns them into Stop
                ' rather than Failure, so a refused run is distinguished from an exception.
                Return Returns.Stop
            End If

            'フォルダが存在しなかったら作成
            If Not IO.Directory.Exists(IO.Path.GetDirectoryName(strExcelName)) Then
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strExcelName))
            End If

            '事前にファイルがあったら削除
            IO.File.Delete(strExcelName)

            '指定されたエクセルファイルをコピー
            IO.File.Copy(strExcelOrgName, strExcelName, True)

            ''３．エクセルファイルオープン
            objMIBOOK = New Object                   'EXCELブック用
            ' Names of sheets to delete after filling. Sub_Set_ExcelData grows the array with
            ' ReDim Preserve, and its single starting slot stays Nothing when no sheet is listed.
            Dim objMISHEET_DEL(0) As Object

            Try
                ' The working Excel instance is created from the type obtained above, and the
                ' copied output file is opened in it.
                objMIBOOK = Activator.CreateInstance(typClassType)                      'EXCELアプリケーション生成
                objWORKBOOKS = objMIBOOK.Workbooks                                      'EXCELブック生成
                objMISHEETS = objWORKBOOKS.Open(strExcelName)
                objMI_APL = objMISHEETS.Worksheets          'ワークシートを代入
                ' A sheet named v8ExcelSheetName must exist in the template, because every output
                ' sheet is a copy of it.
                objMISHEET = objMI_APL.Item(v8ExcelSheetName)
                objMISHEET_WK = objMISHEET
                objMISHEET.Select()

                ' Screen updating is off only while the sheets are filled, and the inner Finally
                ' turns it back on even if filling throws.
                objMIBOOK.ScreenUpdating = False
                Try
                    'シート毎に出力処理
                    Call Sub_Set_ExcelData(objMI_APL, dttData, objMISHEET_DEL)
                Finally
                    objMIBOOK.ScreenUpdating = True
                End Try

                ' Deletes each listed sheet and skips Nothing entries. DisplayAlerts is off around
                ' Delete so that Excel does not stop for a confirmation prompt.
                For intCnt As Integer = 0 To objMISHEET_DEL.Length - 1
                    If objMISHEET_DEL(intCnt) IsNot Nothing Then
                        objMISHEET_WK = objMI_APL.Item(objMISHEET_DEL(intCnt).ToString().Trim())
                        objMIBOOK.DisplayAlerts = False
                        objMISHEET_WK.Delete()
                        objMIBOOK.DisplayAlerts = True
                    End If
                Next intCnt


                'ワークシートを削除
                objMISHEET_WK = objMI_APL.Item(v8ExcelSheetName)
                objMIBOOK.DisplayAlerts = False
                objMISHEET_WK.Delete()
                objMIBOOK.DisplayAlerts = True

                '先頭シートを取得
                Dim intSheetFirst As Integer = 1
                ' COM sheet collections are one-based, so index 1 is the first remaining sheet;
                ' selecting it makes it the active sheet when the file is saved.
                objMISHEET = objMI_APL.Item(intSheetFirst)
                objMISHEET.Select()

                ''５．エクセルファイル保存
                If PobjEXCEL.ExcelSaveAs(objMIBOOK, objMISHEETS, strExcelName) <> Returns.Succeed Then
                    ' A failed save returns Failure, but the Finally block still closes the
                    ' workbook and quits Excel.
                    Return Returns.Failure
                End If
            Finally
                '使用したオブジェクト開放（シート→アプリ→ブック）
                Try : PobjEXCEL.Fnc_Release_Object(objMISHEET, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objMISHEET_WK, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objMI_APL, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                ' Close(False) discards pending changes, because ExcelSaveAs has already written
                ' the file.
                Try : objMISHEETS.Close(False) : PobjEXCEL.Fnc_Release_Object(objMISHEETS, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objWORKBOOKS, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                ' Quit runs last, after the sheets, collection and workbook taken from this
                ' application have been released.
                Try : objMIBOOK.Quit() : PobjEXCEL.Fnc_Release_Object(objMIBOOK, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            End Try

        Catch ex As Exception
            ' An exception from any step above is shown with I1007 together with its target,
            ' source and message, then logged and returned as Failure; the file is not started.
            MessageID = ID.I1007
            MessageItem1 = ex.TargetSite.ToString _
                         & Chars.CrLf & ex.Source _
                         & Chars.CrLf & ex.Message
            MessageItem2 = "例外発生"
            MessageDsp()
            OutAppLog(ex)
            Return Returns.Failure
        End Try

        ' Reached only when no exception was thrown and the save succeeded.
        PobjEXCEL.FileStart(strExcelName)

        Return Returns.Succeed
    End Function
#End Region

#Region "private関数"

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     EXCEL出力事前チェック処理
    ''' </summary>
    ''' <param name="typClassType">
    '''     エクセルアプリケーション
    ''' </param>
    ''' <param name="strOrgExcelName">
    '''     原本ファイル名
    ''' </param>
    ''' <param name="strExcelName">
    '''     出力ファイル名
    ''' </param>
    ''' <returns>
    '''     <para>0:正常,9:エラー</para>
    ''' </returns>
    ''' <remarks>
    '''     <para>作  成：2013/01/30</para>
    ''' </remarks>
    ''' -------------------------------------------------------------
    Private Function Fnc_CHK_ExcelFile(typClassType As Type, strOrgExcelName As String, strExcelName As String) As Returns
        ' strMsg carries the reason for the first failing check into the Catch, where it becomes
        ' MessageItem1.
        Dim strMsg As String = String.Empty    'エラーメッセージ用

        '事前チェック
        Try
            'エクセルアプリケーションがあるか
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If

            '原本ファイルの存在チェック
            If Not IO.File.Exists(strOrgExcelName) Then
                strMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMsg)
            End If

            '原本ファイルが使用されていないか
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
                strMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

            '出力ファイルが使用されていないか
            If PobjEXCEL.CheckFileUsing(strExcelName) Then
                strMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

        Catch ex As Exception
            ' Each failed check ends here with I1002 and the program name, and is logged; the
            ' caller sees only Failure.
            MessageID = ID.I1002
            MessageItem1 = strMsg
            MessageItem2 = ProgramName
            MessageDsp()
            OutAppLog(ex)
            Return Returns.Failure
        End Try

        Return Returns.Succeed
    End Function

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     エクセルシートにデータを設定
    ''' </summary>
    ''' <param name="objSheets">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dttData">
    '''     出力データ
    ''' </param>
    ''' <param name="objSheetDEL">
    ''' シート削除用
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_ExcelData(objSheets As Object, dttData As DataTable, ByRef objSheetDEL As Object())
        ' strSheetName names the current output sheet. When a new sheet starts it still holds the
        ' previous name, which is where the pending buffer is flushed.
        Dim strSheetName As String = String.Empty
        ' intMaxRow counts processed dates from 1 and is compared only with 1, to detect the first
        ' date.
        Dim intMaxRow As Integer = 1
        Dim intMeisaiRow As Integer = 0
        ' flgHasData records whether any row on the current sheet had a menu name or a non-zero
        ' count or nutrient value; a flushed sheet that ends without it is listed for deletion.
        Dim flgHasData As Boolean = False
        Dim intCountSheet As Integer = 0
        ' Detail buffer of 40 rows by 25 columns, written to A7:Y46 by Sub_Set_明細データ; each date
        ' fills its weekday's five columns from row 0.
        Dim objMeisaiDT(CintMeisaiRowNum - 1, CintMeisaiColNum - 1) As Object

        'データをシートに出力
        Dim ODV As New DataView(dttData)
        Dim ODT As DataTable = Nothing
        ' Distinct date and weekday pairs, in the order they first appear in dttData, so the
        ' caller's row order decides which dates share a sheet.
        ODT = ODV.ToTable(True, DT列名.日付, DT列名.曜日)

        Dim drCur As DataRow
        Dim dtmDay As DateTime
        Dim strDay As String
        For Each drCur In ODT.Rows
            ' An unparsable date falls back to CdtmErr_日付, and that fallback value is then used in
            ' the row filter below.
            If ObjTryToDate(drCur.Item(DT列名.日付), dtmDay) <> Returns.Succeed Then
                dtmDay = CdtmErr_日付
            End If
            strDay = ObjToStr(drCur.Item(DT列名.曜日)).Trim

            Dim ODV2 As New DataView(dttData)
            Dim ODT2 As DataTable = Nothing
            ' Selects the rows of this date by putting the date's text form, in quotes, into the
            ' filter expression.
            ODV2.RowFilter = DT列名.日付 & " = '" & dtmDay & "'"
            ODT2 = ODV2.ToTable()

            '同じ日付の毎にシートを作成
            intMeisaiRow = 0

            ' Each row of the date becomes one detail line, so a date can supply at most 40 rows;
            ' a 41st would index past the buffer.
            For Each drcur2 As DataRow In ODT2.Rows
                ' And binds tighter than Or, so a new sheet starts on a date's first row when it
                ' is either the first date overall or a Monday. Later dates that are not Mondays
                ' join the current sheet; for example, Wednesday, Thursday, Friday, Monday,
                ' Tuesday gives two sheets.
                If intMeisaiRow = 0 And intMaxRow = 1 Or intMeisaiRow = 0 And strDay = "月曜" Then
                    '同じ行にデータがある場合、ヘッダー名を書き出す
                    If objMeisaiDT(0, XLS列.A) IsNot Nothing _
                            OrElse objMeisaiDT(0, XLS列.F) IsNot Nothing _
                            OrElse objMeisaiDT(0, XLS列.K) IsNot Nothing _
                            OrElse objMeisaiDT(0, XLS列.P) IsNot Nothing _
                            OrElse objMeisaiDT(0, XLS列.U) IsNot Nothing Then

                        'シート名を月曜の日付から作成する為の変数にセット
                        Call Sub_Set_明細データ(objSheets, strSheetName, objMeisaiDT)
                        ' The buffer is cleared only after it has been flushed, so the new sheet's
                        ' rows start empty.
                        ReDim objMeisaiDT(CintMeisaiRowNum - 1, CintMeisaiColNum - 1)

                        'ヘッダーが設定する時にシートがある場合の回避
                        If flgHasData = False Then
                            ' Lists the flushed sheet only if none of its rows set flgHasData. At
                            ' count 1, the ReDim keeps the single slot and overwrites the initial
                            ' Nothing; at count 2 it grows the array to two entries.
                            intCountSheet += 1
                            ReDim Preserve objSheetDEL(intCountSheet - 1)  '事前に作成したシートを後で削除する
                            objSheetDEL(intCountSheet - 1) = strSheetName
                        End If

                    End If

                    'ヘッダー部品を設定
                    strSheetName = dtmDay.ToString("yyyy.MM.dd") & "～"
                    ' The name is the span's first date as year.month.day followed by ～. The
                    ' template is copied to the end under that name, and its title cells are
                    ' filled from this row.
                    Call Sub_Set_NewSheet(objSheets, strSheetName)
                    Call Sub_Set_Header(objSheets, strSheetName, drcur2)
                    ' The new sheet starts with no qualifying row; Sub_Set_明細行 sets the flag
                    ' again.
                    flgHasData = False
                End If

                '献立毎に設定する項目：ヘッダーとフッター処理
                If intMeisaiRow = 0 Then
                    '明細ヘッダーにデータを設定
                    Call Sub_Set_Header_日毎(objSheets, strSheetName, drcur2, strDay)

                    'フッター部品を設定
                    Call Sub_Set_Footer_日毎(objSheets, strSheetName, drcur2, strDay)

                End If

                '明細データ設定
                Call Sub_Set_明細行(objMeisaiDT, intMeisaiRow, drcur2, strDay, flgHasData)

                ' Header and footer cells for a date come only from its first row; later rows add
                ' detail lines only.
                intMeisaiRow += 1
            Next
            ' Counted once per date, not per row, so only the first date passes the intMaxRow = 1
            ' test.
            intMaxRow += 1
        Next

        ' Flushes the last sheet's buffer, because no later Monday will do it; this final sheet is
        ' not added to the deletion list.
        If objMeisaiDT(0, XLS列.A) IsNot Nothing _
                    OrElse objMeisaiDT(0, XLS列.F) IsNot Nothing _
                    OrElse objMeisaiDT(0, XLS列.K) IsNot Nothing _
                    OrElse objMeisaiDT(0, XLS列.P) IsNot Nothing _
                    OrElse objMeisaiDT(0, XLS列.U) IsNot Nothing Then

            Call Sub_Set_明細データ(objSheets, strSheetName, objMeisaiDT)
            ReDim objMeisaiDT(CintMeisaiRowNum - 1, CintMeisaiColNum - 1)
        End If

    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     シートのコピー作成
    ''' </summary>
    ''' <param name="objSheets">
    '''     エクセルシート
    ''' </param>
    ''' <param name="strSheetName">
    '''     シート名
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_NewSheet(objSheets As Object, strSheetName As String)
        Dim objPageSrc As Object = Nothing
        Dim objPageDest As Object = Nothing
        Dim objSheet As Object = Nothing

        Try
            ' The template is looked up by name on every call, so it must remain until all sheets
            ' have been made.
            objPageSrc = objSheets.Item(v8ExcelSheetName)
            objPageDest = objSheets.Item(objSheets.Count)
            ' Copy with After set to the last sheet appends the copy at the end, so the item at
            ' Count afterwards is the new sheet.
            objPageSrc.Copy(After:=objPageDest)
            ' Excel rejects a sheet name that another sheet already has, so the rename below
            ' throws for a repeated name.
            objSheet = objSheets.Item(objSheets.Count)
            'シート名設定
            objSheet.Name = strSheetName
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objPageDest, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objPageSrc, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     新規ページ作成
    ''' </summary>
    ''' <param name="objSheets">
    '''     エクセルシート
    ''' </param>
    ''' <param name="strSheetName">
    '''     シート名
    ''' </param>
    ''' <param name="intRow">
    '''     開始行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_NewPage(objSheets As Object, strSheetName As String, ByVal intRow As Integer)
        Dim objPageSrc As Object = Nothing
        Dim objPageDest As Object = Nothing
        Dim objSheet As Object = Nothing
        Dim objRange As Object = Nothing
        Dim objPageBreak As Object = Nothing

        Try
            objPageSrc = objSheets.Item(v8ExcelSheetName)
            objPageDest = objPageSrc.Rows("1:" & CintPageRowNum.ToString)

            'シート位置設定
            objSheet = objSheets.Item(strSheetName)
            objRange = objSheet.Rows(intRow.ToString & ":" & intRow.ToString)
            objPageDest.Copy(objRange)

            '改ページ設定
            objPageBreak = objSheet.HPageBreaks
            objPageBreak.Add(objRange)

        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objPageBreak, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objPageDest, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objPageSrc, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     ヘッダー情報設定
    ''' </summary>
    ''' <param name="objSheets">
    '''     エクセルシート
    ''' </param>
    ''' <param name="strSheetName">
    '''     シート名
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_Header(objSheets As Object, strSheetName As String, dtrDR As DataRow)
        Dim objSheet As Object = Nothing

        Try
            ' Looks up the sheet by name and fills A1, B1, K1 and S1 from the given row;
            ' Sub_Set_ExcelData passes the first row of a new sheet.
            objSheet = objSheets.Item(strSheetName)

            '対象区分
            Call Sub_Set_H対象区分名(objSheet, dtrDR)

            '作成年月
            Call Sub_Set_H作成年月(objSheet, dtrDR)

            '試案名
            Call Sub_Set_H試案名(objSheet, dtrDR)

            'センター名
            Call Sub_Set_Hセンター名(objSheet, dtrDR)

        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     対象区分名設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_H対象区分名(objSheet As Object, dtrDR As DataRow)
        Dim objRange As Object = Nothing
        Try
            'A1
            objRange = objSheet.Range("A1")
            ' Only this title cell trims its text; the other title cells write the text as read.
            objRange.Value = ObjToStr(dtrDR.Item(DT列名.対象区分名)).Trim
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     作成年月設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_H作成年月(objSheet As Object, dtrDR As DataRow)
        Dim objRange As Object = Nothing
        Try
            'B1
            objRange = objSheet.Range("B1")
            objRange.Value = ObjToStr(dtrDR.Item(DT列名.作成年月))
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     試案名設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_H試案名(objSheet As Object, dtrDR As DataRow)
        Dim objRange As Object = Nothing
        Try
            objRange = objSheet.Range("K1")
            objRange.Value = ObjToStr(dtrDR.Item(DT列名.試案名))
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     センター名設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_Hセンター名(objSheet As Object, dtrDR As DataRow)
        Dim objRange As Object = Nothing
        Try
            objRange = objSheet.Range("S1")
            objRange.Value = ObjToStr(dtrDR.Item(DT列名.センター名))
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub


    ''' ------------------------------------------------------------
    ''' <summary>
    ''' ヘッダー日毎に表示
    ''' </summary>
    ''' ------------------------------------------------------------
    ''' <remarks></remarks>
    Private Sub Sub_Set_Header_日毎(objSheets As Object, strSheetName As String, dtrDR As DataRow, str曜日 As String)
        Dim objSheet As Object = Nothing

        Try
            ' Fills rows 2 and 3 of the weekday's block: event text, day number and (when enabled)
            ' head count in row 2, and the menu name in row 3.
            objSheet = objSheets.Item(strSheetName)

            '行事名
            Call Sub_Set_H行事名(objSheet, dtrDR, str曜日)

            '日付
            Call Sub_Set_H日付(objSheet, dtrDR, str曜日)

            '人数
            If 人数予定量表示 = 人数予定量表示区分.印字する Then
                ' With the property at its default of 0 the head count is written; with 1 the cell
                ' is skipped.
                Call Sub_Set_H人数(objSheet, dtrDR, str曜日)
            End If

            '献立名
            Call Sub_Set_H献立名(objSheet, dtrDR, str曜日)

        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 行事名設定
    ''' </summary>
    ''' <param name="objSheet"></param>
    ''' <param name="dtrDR"></param>
    ''' ------------------------------------------------------------
    ''' <remarks></remarks>
    Private Sub Sub_Set_H行事名(objSheet As Object, dtrDR As DataRow, str曜日 As String)
        Dim objRange As Object = Nothing
        Dim strCol As String

        Try
            ' Maps each weekday to the first column of its block (A, F, K, P or U); only these
            ' five weekday texts set strCol.
            Select Case str曜日
                Case "月曜"
                    strCol = "A"
                Case "火曜"
                    strCol = "F"
                Case "水曜"
                    strCol = "K"
                Case "木曜"
                    strCol = "P"
                Case "金曜"
                    strCol = "U"
            End Select

            ' Event text goes in row 2 of the block's first column, the same column that row 3
            ' uses for the menu name.
            objRange = objSheet.Range(strCol & "2")
            objRange.Value = ObjToStr(dtrDR.Item(DT列名.CALMSG))
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 日付設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    ''' <remarks></remarks>
    Private Sub Sub_Set_H日付(objSheet As Object, dtrDR As DataRow, str曜日 As String)
        Dim objRange As Object = Nothing
        Dim strCol As String
        Dim dtmSurveyDay As DateTime
        Try
            ' The day number goes in the block's second column (B, G, L, Q or V) of row 2.
            Select Case str曜日
                Case "月曜"
                    strCol = "B"
                Case "火曜"
                    strCol = "G"
                Case "水曜"
                    strCol = "L"
                Case "木曜"
                    strCol = "Q"
                Case "金曜"
                    strCol = "V"
            End Select

            If ObjTryToDate(dtrDR.Item(DT列名.日付), dtmSurveyDay) <> Returns.Succeed Then
                dtmSurveyDay = CdtmErr_日付
            End If
            objRange = objSheet.Range(strCol & "2")
            ' Writes only the day of the month followed by 日; for example, a date on the 15th
            ' prints 15日.
            objRange.Value = dtmSurveyDay.Day.ToString & "日"
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 人数設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' <param name="str曜日"></param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_H人数(objSheet As Object, dtrDR As DataRow, str曜日 As String)
        Dim objRange As Object = Nothing
        Dim strCol As String

        Try
            ' The head count goes in the block's fourth column (D, I, N, S or X) of row 2.
            Select Case str曜日
                Case "月曜"
                    strCol = "D"
                Case "火曜"
                    strCol = "I"
                Case "水曜"
                    strCol = "N"
                Case "木曜"
                    strCol = "S"
                Case "金曜"
                    strCol = "X"
            End Select

            Dim data人数 As Integer = ObjToInt(dtrDR.Item(DT列名.人数))
            ' A count of zero is not written, so the cell keeps what the template has.
            If data人数 <> 0 Then
                objRange = objSheet.Range(strCol & "2")
                objRange.Value = data人数
            End If

        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 献立名設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_H献立名(objSheet As Object, dtrDR As DataRow, str曜日 As String)
        Dim objRange As Object = Nothing
        Dim strCol As String
        Try
            Select Case str曜日
                Case "月曜"
                    strCol = "A"
                Case "火曜"
                    strCol = "F"
                Case "水曜"
                    strCol = "K"
                Case "木曜"
                    strCol = "P"
                Case "金曜"
                    strCol = "U"
            End Select

            ' The menu name goes in row 3 of the block's first column.
            objRange = objSheet.Range(strCol & "3")
            objRange.Value = ObjToStr(dtrDR.Item(DT列名.献立名))
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     フッター情報設定 
    ''' </summary>
    ''' <param name="objSheets">
    '''     エクセルシート
    ''' </param>
    ''' <param name="strSheetName">
    '''     シート名
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' <param name="str曜日"></param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_Footer_日毎(objSheets As Object, strSheetName As String, dtrDR As DataRow, str曜日 As String)
        ' Two 7-by-1 arrays, so that each can be assigned to a seven-cell column range in one
        ' call; the row indexes come from EIYO左列 and EIYO右列.
        Dim objEIYOLeft(6, 0) As Object '栄養価左項目用
        Dim objEIYORight(6, 0) As Object '栄養価右項目用
        objEIYOLeft(EIYO左列.エネルギー, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO1))
        objEIYOLeft(EIYO左列.たんぱく質, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO2))
        objEIYOLeft(EIYO左列.脂肪, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO3))
        objEIYOLeft(EIYO左列.食塩相当量, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO4))
        objEIYOLeft(EIYO左列.カルシウム, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO5))
        objEIYOLeft(EIYO左列.マグネシウム, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO6))
        objEIYOLeft(EIYO左列.鉄, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO7))

        objEIYORight(EIYO右列.亜鉛, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO8))
        objEIYORight(EIYO右列.ﾋﾞﾀﾐﾝＡ, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO9))
        objEIYORight(EIYO右列.ﾋﾞﾀﾐﾝB1, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO10))
        objEIYORight(EIYO右列.ﾋﾞﾀﾐﾝB2, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO11))
        objEIYORight(EIYO右列.ﾋﾞﾀﾐﾝＣ, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO12))
        objEIYORight(EIYO右列.食物繊維, 0) = ObjToDec(dtrDR.Item(DT列名.EIYO13))
        ' The last row of the right array holds NEDAN rather than a nutrient value.
        objEIYORight(EIYO右列.一食単価, 0) = ObjToDec(dtrDR.Item(DT列名.NEDAN))

        Dim objSheet As Object = Nothing
        Try
            ' Both footer columns are written from the date's first row, once per date.
            objSheet = objSheets.Item(strSheetName)
            '栄養価
            Call Sub_Set_栄養価_左(objSheet, objEIYOLeft, str曜日)
            '栄養価
            Call Sub_Set_栄養価_右(objSheet, objEIYORight, str曜日)

        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     フッタ情報（栄養価/左側）設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="objSet栄養左DT">
    '''     栄養価データ
    ''' </param>
    ''' <param name="str曜日"></param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_栄養価_左(objSheet As Object, ByRef objSet栄養左DT(,) As Object, str曜日 As String)
        Dim objRange As Object = Nothing
        Dim strCol As String
        Try
            ' Left values go to the block's second column (B, G, L, Q or V), rows 47 to 53.
            Select Case str曜日
                Case "月曜"
                    strCol = "B"
                Case "火曜"
                    strCol = "G"
                Case "水曜"
                    strCol = "L"
                Case "木曜"
                    strCol = "Q"
                Case "金曜"
                    strCol = "V"
            End Select

            objRange = objSheet.Range(strCol & "47:" & strCol & "53")

            ' A 7-row, 1-column array assigned to a 7-cell vertical range puts index 0 in row 47
            ' and index 6 in row 53.
            objRange.Value = objSet栄養左DT
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     フッタ情報（栄養価/右側）設定
    ''' </summary>
    ''' <param name="objSheet">
    '''     エクセルシート
    ''' </param>
    ''' <param name="objSet栄養右DT">
    '''     栄養価データ
    ''' </param>
    ''' <param name="str曜日"></param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_栄養価_右(objSheet As Object, ByRef objSet栄養右DT(,) As Object, str曜日 As String)
        Dim objRange As Object = Nothing
        Dim strCol As String
        Try
            ' Right values go to the block's fourth column (D, I, N, S or X), in the same rows 47
            ' to 53.
            Select Case str曜日
                Case "月曜"
                    strCol = "D"
                Case "火曜"
                    strCol = "I"
                Case "水曜"
                    strCol = "N"
                Case "木曜"
                    strCol = "S"
                Case "金曜"
                    strCol = "X"
            End Select

            objRange = objSheet.Range(strCol & "47:" & strCol & "53")
            objRange.Value = objSet栄養右DT
        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    '''     明細行情報設定
    ''' </summary>
    ''' <param name="objSet明細DT">
    '''     エクセルシート
    ''' </param>
    ''' <param name="intRow">
    '''     エクセル行
    ''' </param>
    ''' <param name="dtrDR">
    '''     データ行
    ''' </param>
    ''' <param name="str曜日"></param>
    ''' ------------------------------------------------------------
    Private Sub Sub_Set_明細行(ByRef objSet明細DT(,) As Object, intRow As Integer, dtrDR As DataRow, str曜日 As String, ByRef flgデータ有 As Boolean)
        Dim intstartcol As Integer
        ' intstartcol is the first buffer column of the block: 0, 5, 10, 15 or 20 for Monday to
        ' Friday. Any other weekday text keeps the default of 0.
        Select Case str曜日
            Case "月曜"
                intstartcol = 0
            Case "火曜"
                intstartcol = 5
            Case "水曜"
                intstartcol = 10
            Case "木曜"
                intstartcol = 15
            Case "金曜"
                intstartcol = 20
        End Select
        '材料名
        objSet明細DT(intRow, intstartcol) = ObjToStr(dtrDR.Item(DT列名.材料名))

        ' The amounts and the unit are set only when the ingredient name is not blank, at block
        ' offsets 1, 2 and 4; offset 3 is not written. For example, for 水曜 the name goes to column
        ' 10, the per-person amount to 11, the planned amount to 12 and the unit to 14.
        If ObjToStr(dtrDR.Item(DT列名.材料名)).Trim <> "" Then
            '一人分
            objSet明細DT(intRow, intstartcol + 1) = ObjToDec(dtrDR.Item(DT列名.一人分))

            '予定量
            If 人数予定量表示 = 人数予定量表示区分.印字する Then
                ' When the property is not 0, the buffer cell for the planned amount stays
                ' Nothing.
                objSet明細DT(intRow, intstartcol + 2) = ObjToDec(dtrDR.Item(DT列名.予定量))
            End If

            '単位
            objSet明細DT(intRow, intstartcol + 4) = ObjToStr(dtrDR.Item(DT列名.単位))
        End If

        ' Sets the caller's flag when this row has a menu name, or a non-zero 人数, 行数 or EIYO1 to
        ' EIYO6. This method only ever sets the flag; Sub_Set_ExcelData clears it when a new sheet
        ' starts.
        If ObjToStr(dtrDR.Item(DT列名.献立名)).Trim <> "" OrElse
            ObjToDec(dtrDR.Item(DT列名.人数)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.行数)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.EIYO1)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.EIYO2)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.EIYO3)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.EIYO4)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.EIYO5)) <> Decimal.Zero OrElse
            ObjToDec(dtrDR.Item(DT列名.EIYO6)) <> Decimal.Zero Then

            flgデータ有 = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole 40-by-25 detail buffer, 1,000 cells, to the named sheet with a single
    ''' Range.Value assignment.
    ''' </summary>
    Private Sub Sub_Set_明細データ(objSheets As Object, strSheetName As String, objSet明細DT(,) As Object)
        Dim objSheet As Object = Nothing
        Dim objCells As Object = Nothing
        Dim objRANGE1 As Object = Nothing
        Dim objRANGE2 As Object = Nothing
        Dim objRANGE As Object = Nothing

        Try
            objSheet = objSheets.Item(strSheetName)

            '明細データの開始、終了行列を求める
            Dim intマスタ列 As Integer = 1
            Dim intマスタ行 As Integer = CintMeisaiTopRow
            objCells = objSheet.Cells
            ' Cells(7, 1) is A7, and Cells(7 + 40 - 1, 1 + 25 - 1) = Cells(46, 25) is Y46, so the
            ' target range A7:Y46 has the same shape as the buffer.
            objRANGE1 = objCells(intマスタ行, intマスタ列)
            objRANGE2 = objCells(intマスタ行 + CintMeisaiRowNum - 1,
                                 intマスタ列 + objSet明細DT.GetLength(1) - 1)

            objRANGE = objSheet.Range(objRANGE1, objRANGE2)
            objRANGE.Value = objSet明細DT

        Finally
            '使用したオブジェクト開放
            Try : PobjEXCEL.Fnc_Release_Object(objRANGE, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objRANGE1, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objRANGE2, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objCells, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub
#End Region

End Class

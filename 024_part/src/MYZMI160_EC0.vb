''' <summary>
''' Fills an Excel report from a DataTable by copying a template workbook to an output path, opening
''' it through late-bound Excel automation, and producing one worksheet per SHEETNO group. Export
''' drives the sequence: it checks the files, copies the template, writes header values onto the
''' template sheet, lets Sub_Set_ExcelData clone and fill the sheets, deletes the template sheet,
''' saves, releases the COM objects it holds and opens the result. Sub_Set_ExcelData walks the rows
''' in order. At each SHEETNO change it flushes the buffered detail rows of the previous group,
''' clones the template sheet via Sub_Set_NewSheet and writes that sheet's heading via
''' Sub_Set_Header. Detail rows are gathered by Sub_Set_明細行 into one 2-D buffer, which Sub_Set_明細データ
''' assigns to the sheet in a single range write, while PobjEXCEL is shared by the methods for
''' startup, in-use checks, COM release and saving.
''' </summary>
Public Class MYZMI160_EC0
    Implements IDisposable

    ''' <summary>
    ''' First sheet row of the detail block; buffer row 0 is written to this row.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 9
    ''' <summary>
    ''' Number of detail rows the template provides (rows 9 to 46); a group with more rows gets
    ''' extra sheet rows inserted and a taller buffer.
    ''' </summary>
    Private Const CintMeisaiRowNum As Integer = 38
    ''' <summary>
    ''' Column count of the detail buffer: three text columns, one slot left empty at index 3, four
    ''' value columns, 29 allergen columns and one trailing slot, covering sheet columns B through
    ''' AM.
    ''' </summary>
    Private Const CintSplitColNum As Integer = 38
    ''' <summary>
    ''' Column B; buffer column index k is written to sheet column 2 + k.
    ''' </summary>
    Private Const CintMeisaiLeftCol As Integer = 2

    ''' <summary>
    ''' Number of numbered allergen columns (アレルギー1 to アレルギー29) per detail row, and of allergen
    ''' titles placed in header row 5, columns J (10) to AL (38).
    ''' </summary>
    Private Const Cintアレルギー添え字Max As Integer = 29

    ''' <summary>
    ''' Values written once onto the template sheet before it is cloned, so every generated sheet
    ''' inherits them.
    ''' </summary>
    Public Class clsヘッダー

        Public Property センター名 As String
        ''' <summary>
        ''' Must not be Nothing; its HOUNAME column supplies up to 29 allergen titles, taken in row
        ''' order.
        ''' </summary>
        Public Property dttアレルギー名 As DataTable

    End Class

    ''' <summary>
    ''' Helper used for Excel startup, the file extension, in-use checks, COM release, saving and
    ''' opening the file; it is disposed by Dispose(True).
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ''' <summary>
    ''' Column names expected in the data table; アレルギー is also the prefix of the numbered allergen
    ''' columns read in Sub_Set_明細行.
    ''' </summary>
    Private Class DT列名
        Public Const SHEETNO As String = "SHEETNO"
        Public Const シート名 As String = "シート名"
        Public Const 献立コード As String = "献立コード"
        Public Const 献立名 As String = "献立名"
        Public Const 献立日 As String = "献立日"
        Public Const 対象名 As String = "対象名"
        Public Const 行区分 As String = "行区分"
        Public Const 料理名 As String = "料理名"
        Public Const 食品名 As String = "食品名"
        Public Const アレルギー As String = "アレルギー"
        Public Const ダミー As String = "ダミー"
        Public Const 正味重量 As String = "正味重量"
        Public Const 個数 As String = "個数"
        Public Const 単位 As String = "単位"
        Public Const 単価 As String = "単価"
    End Class

    ''' <summary>
    ''' Zero-based offsets from column B into a detail buffer row; for example, J = 8 is the first
    ''' allergen column.
    ''' </summary>
    Private Class XLS列
        Public Const B As Integer = 0
        Public Const C As Integer = 1
        Public Const D As Integer = 2
        Public Const E As Integer = 3
        Public Const F As Integer = 4
        Public Const G As Integer = 5
        Public Const H As Integer = 6
        Public Const I As Integer = 7
        Public Const J As Integer = 8
    End Class

    ''' <summary>
    ''' クラスの処理初期化
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Call Initialize()
    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     メンバー変数を初期化します。 </summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub Initialize()


    End Sub

    ''' <summary>
    ''' Releases PobjEXCEL only on the first call made with disposing True; later calls do nothing
    ''' because disposedValue is already set.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

                PobjEXCEL.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードは、
    ' このコードは、破棄可能パターンを正しく実装できるように追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップコードを上の Dispose(ByVal として入力します
        ' ディスポーザブル) メソッド。

        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


    ''' <summary>
    ''' Returns Success after saving and opening the file, ParameterError when the file checks fail
    ''' (the reason has already been shown), and Fault when Excel cannot start, the save fails or an
    ''' exception occurs; dttData rows are expected to be grouped by SHEETNO.
    ''' </summary>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable) As ItsAppBase.SysConst.Returns

        Dim strOrgFileName As String
        Dim strExcelFileName As String
        Dim strExtension As String
        Dim objExcel As Type
        Dim objTARGET As Object
        Dim objXCLBOOK As Object
        Dim objXCLBOOKS As Object
        Dim objXCLSHEETSDEL As Object
        Dim objXCLSHEET As Object
        Dim objXCLRANGE As Object
        Dim objWorkSheet As Object
        Dim objSheets_Src As Object

        Try

            ' The template path comes from the configured file folder and the output path from the
            ' KON folder; both are then given the extension PobjEXCEL uses.
            strOrgFileName = IO.Path.Combine(ItsAppBase.Common.FilePath, ItsAppBase.Common.v8ExcelOrgName)
            strExcelFileName = IO.Path.Combine(ItsAppBase.Common.KONPath, ItsAppBase.Common.v8ExcelName)

            ' The Excel COM type is taken from a late-bound instance and is later passed to
            ' Activator.CreateInstance to start the working Excel.
            objExcel = CreateObject("Excel.Application").GetType()
            If PobjEXCEL.StartUp() <> ItsAppBase.SysConst.Returns.Success Then
                Return ItsAppBase.SysConst.Returns.Fault
            End If

            '-- ﾒｲﾝｸﾗｽで設定したmyc.inzが使用する拡張子とあっているか確認
            strExtension = PobjEXCEL.ExcelFileExtension
            ' Only the extension is swapped: a name ending in .xls, with an extension setting of
            ' .xlsx, becomes the same folder and base name ending in .xlsx. Only the path side is
            ' lower-cased before the comparison.
            If IO.Path.GetExtension(strOrgFileName).ToLower() <> strExtension Then
                strOrgFileName = IO.Path.GetDirectoryName(strOrgFileName) _
                                            & "\" & IO.Path.GetFileNameWithoutExtension(strOrgFileName) _
                                            & strExtension
            End If
            If IO.Path.GetExtension(strExcelFileName).ToLower() <> strExtension Then
                strExcelFileName = IO.Path.GetDirectoryName(strExcelFileName) _
                                            & "\" & IO.Path.GetFileNameWithoutExtension(strExcelFileName) _
                                            & strExtension
            End If

            '-- EXCELファイルのチェック
            If Fnc_CHK_ExcelFile(objExcel, strOrgFileName, strExcelFileName) <> ItsAppBase.SysConst.Returns.Success Then
                ' Fnc_CHK_ExcelFile has already shown the alert and written the log, so only the
                ' code is returned here.
                Return ItsAppBase.SysConst.Returns.ParameterError
            End If

            '--- 出力先フォルダ がない場合 新規作成      
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strExcelFileName)) = False Then
                ' The folder is created before the delete below, because File.Delete throws when
                ' the folder is missing but not when only the file is missing.
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strExcelFileName))
            End If

            '--- 原本ファイルを出力先へコピー
            '・必ずコピーを行うこと。(ロード方法として改編するとExcel.exeが残ることとなる。)

            '-- ファイルの削除
            System.IO.File.Delete(strExcelFileName)

            '-- ファイルのコピー
            System.IO.File.Copy(strOrgFileName, strExcelFileName, True)
            '■■■1件だけ登録では作業のながれはつぎのとうり
            '・原本ファイルをコピー
            '・出力先ファイルを開く
            '・EXCELにデータを書き込む。
            '・上書き保存

            '---EXCEL操作開始
            Dim objSheet_Src As Object

            objTARGET = New Object

            Try
                '------------------------------------------------------------------------------------------------
                objTARGET = Activator.CreateInstance(objExcel)

                '-- BOOKを開く
                objXCLBOOKS = objTARGET.Workbooks
                ' The output copy is opened, not the template, so the template file is never
                ' written.
                objXCLBOOK = objXCLBOOKS.Open(strExcelFileName)
                objSheets_Src = objXCLBOOK.Worksheets

                objSheet_Src = objSheets_Src.Item(ItsAppBase.Common.v8ExcelSheetName)
                ' Header values go onto the template sheet before any clone is made, so each
                ' generated sheet carries the centre name and the allergen titles.
                Sub_Set_ヘッダー(objSheet_Src, objヘッダー)

                objXCLSHEET = objSheets_Src.Item(ItsAppBase.Common.v8ExcelSheetName)
                objXCLSHEET.Select()

                ' ScreenUpdating is restored in the Finally, so Excel shows updates again even if
                ' filling throws.
                objTARGET.ScreenUpdating = False
                Try
                    Sub_Set_ExcelData(objSheets_Src, dttData)
                Finally
                    objTARGET.ScreenUpdating = True
                End Try


                ' The template sheet is removed only after every group sheet has been cloned from
                ' it; with alerts off, Excel deletes it without asking for confirmation.
                objXCLSHEETSDEL = objSheets_Src.Item(ItsAppBase.Common.v8ExcelSheetName)        ' 作業シートを削除

                objTARGET.DisplayAlerts = False
                objXCLSHEETSDEL.Delete()
                objTARGET.DisplayAlerts = True

                '-- 先頭のシート選択する
                Try
                    ' The first remaining sheet and its A1 cell are selected, so the saved book
                    ' opens at that position.
                    objWorkSheet = objSheets_Src.Item(1)
                    objWorkSheet.Select()

                    objXCLRANGE = objWorkSheet.Range("A1")
                    objXCLRANGE.Select()
                Finally
                    Try
                        PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRANGE, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                    Try
                        PobjEXCEL.Fnc_Release_Object(Of Object)(objWorkSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                End Try

                ' Returning here still runs the Finally below, which closes the book and quits
                ' Excel.
                If PobjEXCEL.ExcelSaveAs(objTARGET, objXCLBOOK, strExcelFileName) <> ItsAppBase.SysConst.Returns.Success Then
                    Return ItsAppBase.SysConst.Returns.Fault
                End If

            Finally
                ' Objects are released from the innermost to the application, each in its own Try,
                ' so one failure or a variable never assigned does not stop the rest.
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLSHEET, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objSheet_Src, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objSheets_Src, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLSHEETSDEL, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    ' The book is closed without saving, since ExcelSaveAs has already written the
                    ' file.
                    objXCLBOOK.Close(False)
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLBOOK, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLBOOKS, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    ' Quit ends the Excel instance started by Activator.CreateInstance, before its
                    ' reference is released.
                    objTARGET.Quit()
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objTARGET, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try

        Catch ex As Exception

            ' Any exception shows a system error built from the failing member, source and
            ' message, is logged, and yields Fault without opening the file.
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Err_Sys
            ItsAppBase.SysMsg.MessageItem1 = ex.TargetSite.ToString & ItsAppBase.SysConst.Chars.CrLf & ex.Source & ItsAppBase.SysConst.Chars.CrLf & ex.Message
            ItsAppBase.SysMsg.MessageItem2 = "例外発生"
            ItsAppBase.SysMsg.MessageDsp()
            ItsAppBase.Common.OutAppLog(ex)
            Return ItsAppBase.SysConst.Returns.Fault

        End Try

        '-- 後処理
        Call PobjEXCEL.FileStart(strExcelFileName)

        ' This is reached only when the save succeeded and no exception occurred, after the file
        ' has been passed to FileStart.
        Return ItsAppBase.SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' EXCELファイルチェック
    ''' </summary>
    ''' <param name="typClassType"></param>
    ''' <param name="strOrgExcelName"></param>
    ''' <param name="strExcelName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, ByVal strOrgExcelName As String, ByVal strExcelName As String) As ItsAppBase.SysConst.Returns

        ' Holds the text shown to the user; it is set just before each Throw so the Catch can
        ' display it.
        Dim strErrMsg As String = String.Empty

        ' The checks run in order and stop at the first failure: Excel type, template existence,
        ' template in use, then output in use.
        Try

            '-- Excel
            If typClassType Is Nothing Then
                strErrMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strErrMsg)
            End If

            '-- EXCELファイル確認
            If System.IO.File.Exists(strOrgExcelName) = False Then
                strErrMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strErrMsg)
            End If
            '-- ファイル使用中チェック
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
                strErrMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strErrMsg)
            End If
            '-- ファイル使用中チェック
            If PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                ' The output path is checked because Export deletes and overwrites this file next.
                strErrMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strErrMsg)
            End If

        Catch ex As Exception
            '-- Msg
            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.Alert
            ' Shown as an alert together with the program name, then logged; the caller receives
            ' Fault.
            ItsAppBase.SysMsg.MessageItem1 = strErrMsg
            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
            ItsAppBase.SysMsg.MessageDsp()
            '-- Err Log
            '--- ログ出力
            Call ItsAppBase.Common.OutAppLog(ex)

            Return ItsAppBase.SysConst.Returns.Fault

        End Try

        Return ItsAppBase.SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' シートへのヘッダー設定
    ''' </summary>
    ''' <param name="objSheet"></param>
    ''' <param name="objヘッダー"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_ヘッダー(ByVal objSheet As Object, ByVal objヘッダー As clsヘッダー)

        Dim objXCLRange1 As Object

        Try
            'センター名
            objXCLRange1 = objSheet.Range("Y3")
            ' The centre name goes to Y3 of the template sheet.
            objXCLRange1.Value = objヘッダー.センター名

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

        Dim intRow As Integer
        Dim intIndex As Integer
        Dim intMax As Integer
        Dim intSet As Integer
        Dim strTemp As String
        ' Row 5, columns 10 (J) to 38 (AL), receives the allergen titles: 29 columns, the same
        ' number as Cintアレルギー添え字Max and the buffer's allergen columns.
        intIndex = 10
        intMax = 38
        intSet = 0
        strTemp = String.Empty
        For intRow = intIndex To intMax
            ' Columns past the end of the table are written as empty text. With 3 allergen rows,
            ' J5 to L5 get names and M5 to AL5 are cleared; table rows after the 29th are ignored.
            If intSet < objヘッダー.dttアレルギー名.Rows.Count Then
                strTemp = ItsAppBase.SysValope.ObjToStr(objヘッダー.dttアレルギー名.Rows.Item(intSet).Item("HOUNAME"))
            Else
                strTemp = String.Empty
            End If

            Try
                objXCLRange1 = objSheet.Cells(5, intRow)
                objXCLRange1.Value = strTemp
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try
            ' intSet indexes the table row while intRow is the sheet column, so the two advance
            ' together.
            intSet = intSet + 1
        Next

    End Sub

    ''' <summary>
    ''' シートへのデータ設定
    ''' </summary>
    ''' <param name="objSheets"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_ExcelData(ByVal objSheets As Object, ByVal dttData As DataTable)

        ' strSheetName and intRowCount keep the previous group's sheet name and row count until
        ' its buffer is flushed at the next SHEETNO change.
        Dim strSheetName As String
        strSheetName = String.Empty
        Dim intMeisaiRow As Integer
        Dim intCount As Integer
        ' intSheetRowMax holds the SHEETNO of the previous row and is used to detect a group
        ' change.
        Dim intSheetRowMax As Integer
        intSheetRowMax = 0
        Dim intRowCount As Integer
        intRowCount = 0

        Dim dtvData As New DataView(dttData)
        Dim strFilter As String
        strFilter = String.Empty
        Dim intRowMax As Integer
        intRowMax = 0

        ' The detail buffer starts at the template's 38 rows by 38 columns; slots left Nothing
        ' produce empty cells when the buffer is assigned.
        Dim objMeisaiData(,) As Object = New Object(CintMeisaiRowNum - 1, CintSplitColNum - 1) {}
        Dim intMeisaiRowCount As Integer

        For Each dtrDR As DataRow In dttData.Rows
            Dim intSheetno As Integer
            intSheetno = ItsAppBase.SysValope.ObjToInt(dtrDR.Item(DT列名.SHEETNO))

            '▼初回時 または シート番号ブレーク               
            If intCount = 0 Or Not intSheetRowMax = intSheetno Then

                ' A group starts on the first row or when SHEETNO differs from the previous row
                ' only, so rows of one SHEETNO must be contiguous.
                strFilter = "SHEETNO = " & intSheetno.ToString

                '絞込
                dtvData.RowFilter = strFilter

                ' The filter counts the group's rows before any of them is buffered (for example
                ' 45 rows for one SHEETNO), so the sheet and the buffer can be sized in advance.
                intRowMax = dtvData.ToTable.Rows.Count
                '3段目以降献立の場合は、最大行数で再定義する

                If intMeisaiRow = 0 AndAlso intRowMax > CintMeisaiRowNum Then
                    ' Only the first group can enlarge the buffer here, because intMeisaiRow is 0
                    ' only before the first group is set up; later groups are sized when the
                    ' previous buffer is flushed.
                    ReDim objMeisaiData(intRowMax - 1, CintSplitColNum - 1)
                End If

                '明細が存在する場合
                If (Not objMeisaiData(0, 0) Is Nothing) _
                      OrElse (Not objMeisaiData(0, 1) Is Nothing) _
                      OrElse (Not objMeisaiData(0, 2) Is Nothing) Then
                    ' Row 0 tells whether the previous group buffered anything. That group is
                    ' flushed with the previous sheet name and row count, which are overwritten
                    ' just below.
                    Call Sub_Set_明細データ(objSheets, strSheetName, objMeisaiData, intRowCount)

                    '3段目以降献立の場合は再定義する
                    If intRowMax > CintMeisaiRowNum Then
                        ' The fresh buffer is sized for the new group: its row count when above
                        ' 38, otherwise 38, matching the rows Sub_Set_NewSheet provides.
                        ReDim objMeisaiData(intRowMax - 1, CintSplitColNum - 1)
                    Else
                        ReDim objMeisaiData(CintMeisaiRowNum - 1, CintSplitColNum - 1)
                    End If

                End If

                'シート名取得
                strSheetName = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.シート名))

                'シート追加
                Call Sub_Set_NewSheet(objSheets, strSheetName, intRowMax)

                ' intMeisaiRow and intCount become non-zero here, which stops the first-group
                ' tests from firing again.
                intMeisaiRow = 1
                intCount = 1
                'ヘッダー挿入
                Call Sub_Set_Header(objSheets, strSheetName, dtrDR)
                intMeisaiRow = intMeisaiRow + CintMeisaiTopRow - 1

                ' Buffer rows restart at index 0 for each group.
                intMeisaiRowCount = 0
            End If

            '--- 明細データ設定
            Call Sub_Set_明細行(objMeisaiData, intMeisaiRowCount, dtrDR)

            ' Both values are remembered for the next row's break test and for the flush at the
            ' next group.
            intSheetRowMax = intSheetno
            intRowCount = intRowMax

            intMeisaiRow = intMeisaiRow + 1
            intCount = intCount + 1
            intMeisaiRowCount = intMeisaiRowCount + 1

        Next

        '--- 明細データ設定
        If (Not objMeisaiData(0, 0) Is Nothing) _
                    OrElse (Not objMeisaiData(0, 1) Is Nothing) _
                    OrElse (Not objMeisaiData(0, 2) Is Nothing) Then
            ' The last group has no following break, so its buffer is flushed here with its own
            ' row count; with no input rows, nothing is flushed and no sheet is added.
            Call Sub_Set_明細データ(objSheets, strSheetName, objMeisaiData, intRowMax)
            '--- 明細データクリア
            ReDim objMeisaiData(CintMeisaiRowNum - 1, CintSplitColNum - 1)
        End If

    End Sub

    ''' <summary>
    ''' シート追加
    ''' </summary>
    ''' <param name="objSheets"></param>
    ''' <param name="strSheetName"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_NewSheet(ByVal objSheets As Object, ByVal strSheetName As String, ByVal intMeisaiRowCount As Integer)

        Dim objCHECKSHEET As Object
        Dim objNewSHEET As Object
        Dim objNewSHEETN As Object

        Try

            ' The template sheet is found by its configured name, and each call clones it to the
            ' end of the book.
            objCHECKSHEET = objSheets.Item(ItsAppBase.Common.v8ExcelSheetName)


            '◆1⇒2
            objNewSHEET = objSheets.Item(objSheets.Count)
            ' Copy After the current last sheet makes the clone the new last sheet, which is why
            ' Item(Count) is read again afterwards.
            objCHECKSHEET.Copy(After:=objNewSHEET)

            '2⇒3
            objNewSHEETN = objSheets.Item(objSheets.Count)
            ' The sheet name comes from the group's シート名; Excel raises an error if the name is
            ' invalid or already used in the book.
            objNewSHEETN.Name = strSheetName

            '3段以上献立の場合は
            If intMeisaiRowCount > CintMeisaiRowNum Then
                '行を追加
                For intCnt As Integer = 1 To intMeisaiRowCount - CintMeisaiRowNum

                    ' One sheet row is inserted per data row above 38. For example, 41 rows
                    ' inserts 3, extending the detail block from rows 9–46 to rows 9–49.
                    Call Sub_EXCEL_行追加(objNewSHEETN)

                Next
            End If
            '◆

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objNewSHEETN, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objNewSHEET, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objCHECKSHEET, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' シートへのヘッダー設定
    ''' </summary>
    ''' <param name="objSheets"></param>
    ''' <param name="strSheetName"></param>
    ''' <param name="dtrDR"></param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_Header(ByVal objSheets As Object, ByVal strSheetName As String, ByVal dtrDR As DataRow)

        Dim objXCLSHEET As Object
        Dim objXCLRange1 As Object

        Try

            ' The sheet is looked up by the name just assigned in Sub_Set_NewSheet, and the values
            ' come from the group's first data row.
            objXCLSHEET = objSheets.Item(strSheetName)

            Try
                '献立コード
                objXCLRange1 = objXCLSHEET.Range("B2")
                ' Menu code, name, date and target go to the fixed template cells B2, C2, K3 and
                ' F5, each converted to text.
                objXCLRange1.Value = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.献立コード))
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try

            Try
                '献立名
                objXCLRange1 = objXCLSHEET.Range("C2")
                objXCLRange1.Value = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.献立名))
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try

            Try
                '献立日
                objXCLRange1 = objXCLSHEET.Range("K3")
                objXCLRange1.Value = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.献立日))
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try

            Try
                '対象名
                objXCLRange1 = objXCLSHEET.Range("F5")
                objXCLRange1.Value = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.対象名))
            Finally
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
            End Try

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLSHEET, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Fills buffer row intRow: indexes 0–2 hold text, 3 stays empty, 4–7 hold weight, count, unit
    ''' and price, and 8–36 hold the 29 allergen columns, while 37 stays empty.
    ''' </summary>
    Private Sub Sub_Set_明細行(ByRef objSet明細DT(,) As Object, ByVal intRow As Integer, ByVal dtrDR As DataRow)

        '料理名
        objSet明細DT(intRow, 0) = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.料理名))
        '食品名
        objSet明細DT(intRow, 1) = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.食品名))
        'アレルギー
        objSet明細DT(intRow, 2) = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.アレルギー))

        '正味重量
        If Not dtrDR.Item(DT列名.正味重量) Is DBNull.Value Then
            ' Numbers are converted only when the value is present; a null leaves the slot
            ' Nothing, so the cell stays blank.
            objSet明細DT(intRow, 4) = ItsAppBase.SysValope.ObjToDec(dtrDR.Item(DT列名.正味重量))
        End If

        '個数
        If Not dtrDR.Item(DT列名.個数) Is DBNull.Value Then
            objSet明細DT(intRow, 5) = ItsAppBase.SysValope.ObjToDec(dtrDR.Item(DT列名.個数))
        End If

        '単位
        objSet明細DT(intRow, 6) = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.単位))

        '単価
        If Not dtrDR.Item(DT列名.単価) Is DBNull.Value Then
            objSet明細DT(intRow, 7) = ItsAppBase.SysValope.ObjToDec(dtrDR.Item(DT列名.単価))

        End If

        'アレルギー群
        For intCnt As Integer = 1 To Cintアレルギー添え字Max

            ' アレルギー1 lands at index 8 (column J) and アレルギー29 at index 36 (column AL), under the
            ' titles written in row 5; a missing column in the row throws.
            objSet明細DT(intRow, 8 + intCnt - 1) = ItsAppBase.SysValope.ObjToStr(dtrDR.Item(DT列名.アレルギー & intCnt.ToString))

        Next
    End Sub

    ''' <summary>
    ''' Writes the whole buffer in one assignment; intMeisaiRowCount must match the buffer's row
    ''' count so that the target range and the array have the same shape.
    ''' </summary>
    Private Sub Sub_Set_明細データ(ByVal objSheets As Object, ByVal strSheetName As String, ByVal objSet明細DT(,) As Object, ByVal intMeisaiRowCount As Integer)

        Dim objXCLSHEET As Object
        Dim objXCLCELLS As Object
        Dim objStart As Object
        Dim objEnd As Object
        Dim objXCLRange1 As Object

        Dim intLeftCol As Integer
        Dim intTopRow As Integer
        intLeftCol = CintMeisaiLeftCol          '----データを入れる開始列
        intTopRow = CintMeisaiTopRow            '----データを入れる開始行
        Dim intBottomRow As Integer
        ' By default the range covers rows 9 to 46.
        intBottomRow = intTopRow + CintMeisaiRowNum - 1                             'データを入れる最大行
        Dim intRightCol As Integer
        ' The right column follows the buffer width: 2 + 38 - 1 = 39 (AM).
        intRightCol = intLeftCol + objSet明細DT.GetLength(1) - 1

        Try

            objXCLSHEET = objSheets.Item(strSheetName)
            objXCLSHEET.Select()

            '3段以上献立の場合は
            If intMeisaiRowCount > CintMeisaiRowNum Then
                ' For example, 45 rows gives bottom row 9 + 45 - 1 = 53, matching the rows
                ' inserted by Sub_Set_NewSheet.
                intBottomRow = intTopRow + intMeisaiRowCount - 1             'データを入れる最大行
            End If

            objXCLCELLS = objXCLSHEET.Cells
            objStart = objXCLCELLS(intTopRow, intLeftCol)
            objEnd = objXCLCELLS(intBottomRow, intRightCol)

            '範囲決定&明細クリア
            objXCLRange1 = objXCLSHEET.Range(objStart, objEnd)

            '明細DT設定
            objXCLRange1.Value = objSet明細DT

            'アクティブ状態の解除
            PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
            ' The range object is released before the variable is reused for A1, which is selected
            ' so the filled block is not left selected.
            objXCLRange1 = objXCLSHEET.Range("A1")
            objXCLRange1.Select()

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLRange1, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objStart, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objEnd, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLCELLS, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLSHEET, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Copies row 10 and inserts the copy above it, shifting the rows below down, so the detail
    ''' block gains one row with the template's formatting; the copied contents are overwritten by
    ''' the later buffer write.
    ''' </summary>
    Private Sub Sub_EXCEL_行追加(ByVal objSheet As Object)

        Dim objXCLROWS As Object

        Try
            objXCLROWS = objSheet.Rows("10:10")

            'EXCEL上の行追加
            objXCLROWS.Copy()
            objXCLROWS.Insert(ItsAppBase.SysConst.XlDirection.xlDown)

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(Of Object)(objXCLROWS, ItsEditFile.Excel.ReleaseCOM.Release)
            Catch ex As Exception
            End Try
        End Try

    End Sub


End Class

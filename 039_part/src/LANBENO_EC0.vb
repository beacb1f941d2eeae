Imports System.IO
Imports ItsAppBase

''' <summary>
''' 献立使用材料表（EXCEL出力）
''' </summary>
''' <remarks>原本（v8ExcelOrgName）のシート v8ExcelSheetName に、日毎の料理・食品と対象別の使用量・金額を書き込む</remarks>
Public Class LANBENO_EC0

    Private Const CintMeisaiTopRow As Integer = 7       '明細の開始行
    Private Const CintMeisaiColCount As Integer = 11    '明細の列数（日付・料理名・食品名・仕入先・使用量１～４・使用量計・単価・金額）
    Private Const CstrDISH As String = "0000000"        '料理行の食品コード

    ''' <summary>
    ''' ヘッダー情報
    ''' </summary>
    Public Class clsヘッダー
        ''' <summary>
        ''' Targets 1 to 4 here match the SIMTAIKB values 1 to 4 in the detail table and the sheet
        ''' columns E to H.
        ''' </summary>
        Public 対象名1 As String
        Public 対象名2 As String
        Public 対象名3 As String
        Public 対象名4 As String
        Public 対象人数1 As Integer
        Public 対象人数2 As Integer
        Public 対象人数3 As Integer
        Public 対象人数4 As Integer
        Public 人数合計 As Integer
        Public 印刷学校名 As String
        Public 印刷ｾﾝﾀｰ名 As String
        Public パターン区分 As String
        ''' <summary>
        ''' The rate is a percentage. Sub_Set_明細 turns it into a multiplier.
        ''' </summary>
        Public 税率 As Decimal
        Public 学年人数1 As Integer
        Public 学年人数2 As Integer
        Public 学年人数3 As Integer
        Public 学年人数4 As Integer
        Public 学年人数5 As Integer
        Public 学年人数6 As Integer
        Public 教員数 As Integer
    End Class

    ''' <summary>
    ''' エクスポート
    ''' </summary>
    ''' <param name="objヘッダー">ヘッダー情報</param>
    ''' <param name="dttMainDT">日毎のデータ（LANBENOS000Get対象データ）</param>
    ''' <param name="dttSubDT">日毎・対象毎の料理と食品（LANBENOS100Get対象データ_詳細）</param>
    ''' <returns>処理結果</returns>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttMainDT As DataTable, ByVal dttSubDT As DataTable) As SysConst.Returns

        ' Common.Startup resolved these folders from the ini file, and both end with a separator.
        Dim strOrgExcelName As String = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)   'ExcelSheet原本名
        Dim strExcelName As String = Path.Combine(Common.KONPath, Common.v8ExcelName)         'ExcelSheet名

        Using objEXCEL As New ItsEditFile.Excel

            ' The references are declared outside the inner Try so that its Finally can release
            ' whichever of them were obtained.
            Dim xlApp As Object = Nothing
            Dim xlBooks As Object = Nothing
            Dim xlBook As Object = Nothing
            Dim xlSheet As Object = Nothing

            Try
                ' 起動
                If objEXCEL.StartUp() <> SysConst.Returns.Success Then
                    Return SysConst.Returns.Fail
                End If
                ' Both names are forced to the extension the Excel helper reports. For example, a
                ' template named x.xls becomes x.xlsx when ExcelFileExtension is ".xlsx".
                Dim strFileEXT As String = objEXCEL.ExcelFileExtension
                If Path.GetExtension(strOrgExcelName).ToLower <> strFileEXT Then
                    strOrgExcelName = Path.Combine(Path.GetDirectoryName(strOrgExcelName), Path.GetFileNameWithoutExtension(strOrgExcelName) & strFileEXT)
                End If
                If Path.GetExtension(strExcelName).ToLower <> strFileEXT Then
                    strExcelName = Path.Combine(Path.GetDirectoryName(strExcelName), Path.GetFileNameWithoutExtension(strExcelName) & strFileEXT)
                End If
                'Ｅｘｃｅｌファイル存在チェック
                If File.Exists(strOrgExcelName) = False OrElse objEXCEL.CheckFileUsing(strExcelName) = True Then
                    ' Only the output file is checked for being in use. The text names a missing
                    ' template when the template is missing, and otherwise the output file in use.
                    SysMsg.MessageID = SysMsg.ID.ID1002
                    SysMsg.MessageItem1 = If(File.Exists(strOrgExcelName), "出力EXCELファイルが使用中です。", "原本EXCELファイルが存在しません。")
                    SysMsg.MessageItem2 = Common.ProgramName
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.Fail
                End If
                'フォルダがない場合には作成
                If Directory.Exists(Path.GetDirectoryName(strExcelName)) = False Then
                    Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
                End If

                'Excelファイルを原本からコピーする
                File.Delete(strExcelName)
                ' The old output is replaced by a fresh copy of the template, so no rows from an
                ' earlier run remain. File.Delete does nothing when the file is absent.
                File.Copy(strOrgExcelName, strExcelName, True)

                Try
                    ' Late binding starts a separate Excel instance. The sheet is found by the
                    ' first name in the program's comma-separated sheet list.
                    xlApp = CreateObject("Excel.Application")
                    xlBooks = xlApp.Workbooks
                    xlBook = xlBooks.Open(strExcelName)
                    xlSheet = xlBook.Worksheets.Item(Common.v8ExcelSheetName)

                    ' Screen updating is off only while writing. The Finally turns it back on even
                    ' if a write throws.
                    xlApp.ScreenUpdating = False
                    Try
                        Call Sub_Set_ヘッダー(xlSheet, objヘッダー)
                        Call Sub_Set_明細(xlSheet, objヘッダー, dttMainDT, dttSubDT)
                    Finally
                        xlApp.ScreenUpdating = True
                    End Try

                    'ファイル保存
                    If objEXCEL.ExcelSaveAs(xlApp, xlBook, strExcelName) <> SysConst.Returns.Success Then
                        ' Returning here still runs the outer Finally, so the COM objects are
                        ' released before the caller sees Fail.
                        Return SysConst.Returns.Fail
                    End If

                Finally
                    ' Release goes child before parent: sheet, workbook (closed first), Workbooks
                    ' collection, then the application (quit first). Each step has its own Try so
                    ' that one failure does not skip the rest.
                    Try
                        objEXCEL.Fnc_Release_Object(Of Object)(xlSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                    Try
                        xlBook.Close()
                        objEXCEL.Fnc_Release_Object(Of Object)(xlBook, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                    Try
                        objEXCEL.Fnc_Release_Object(Of Object)(xlBooks, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                    Try
                        xlApp.Quit()
                        objEXCEL.Fnc_Release_Object(Of Object)(xlApp, ItsEditFile.Excel.ReleaseCOM.Release)
                    Catch ex As Exception
                    End Try
                End Try

            Catch ex As Exception
                ' An exception from start-up, copying or the Excel work is shown and logged. The
                ' export then returns Fail without opening the file.
                SysMsg.MessageID = SysMsg.ID.ID1007
                SysMsg.MessageItem1 = ex.Message
                SysMsg.MessageItem2 = "例外発生"
                SysMsg.MessageDsp()
                Common.OutAppLog(ex)
                Return SysConst.Returns.Fail
            End Try

            'Excelファイル操作
            objEXCEL.FileStart(strExcelName)
        End Using
        ' Success is reached only after the workbook was saved and handed to FileStart.
        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' ヘッダーの設定（センター名・学校名・作成日、対象名と人数、学年人数と教員数）
    ''' </summary>
    Private Sub Sub_Set_ヘッダー(ByVal objSheet As Object, ByVal objヘッダー As clsヘッダー)
        With objヘッダー
            objSheet.Range("B2").Value = .印刷ｾﾝﾀｰ名
            objSheet.Range("E2").Value = .印刷学校名
            ' The date is written as text in this fixed format, not as a date value.
            objSheet.Range("J2").Value = Date.Today.ToString("yyyy年MM月dd日")
            ' One two-row array fills E3:I4 in a single call. Row 3 gets the four target names and
            ' the total label, and row 4 gets their counts and 人数合計, which is written as supplied,
            ' not summed.
            objSheet.Range("E3:I4").Value = New Object(,) {{ .対象名1, .対象名2, .対象名3, .対象名4, "合計"},
                                                          { .対象人数1, .対象人数2, .対象人数3, .対象人数4, .人数合計}}
            ' One row of seven cells: the six grade counts, then the teacher count.
            objSheet.Range("C5:I5").Value = New Object(,) {{ .学年人数1, .学年人数2, .学年人数3, .学年人数4, .学年人数5, .学年人数6, .教員数}}
        End With
    End Sub

    ''' <summary>
    ''' 明細の設定：日毎に料理名の行、その食品の行（対象１～４の使用量 kg = 一人当り g × 人数 / 1000、金額 = 一人当り単価 × 人数 × 税込）
    ''' </summary>
    Private Sub Sub_Set_明細(ByVal objSheet As Object, ByVal objヘッダー As clsヘッダー,
                            ByVal dttMainDT As DataTable, ByVal dttSubDT As DataTable)

        ' Index 0 is padding so that a target code from 1 to 4 picks its head count directly.
        Dim int人数() As Integer = {0, objヘッダー.対象人数1, objヘッダー.対象人数2, objヘッダー.対象人数3, objヘッダー.対象人数4}
        ' A percent rate becomes a factor. For example, 10 gives 1.10, and 0 gives 1.
        Dim dec税込 As Decimal = 1 + objヘッダー.税率 / 100
        ' Rows of varying length are collected first and copied into one rectangular array later,
        ' so the sheet is written in a single call.
        Dim l_行 As New List(Of Object())

        ' Each day gives a heading row with the date and both menu names, followed by its dish and
        ' food rows.
        For Each drDay As DataRow In dttMainDT.Rows
            Dim dtm日付 As Date = CDate(drDay("SIMYMD"))
            ' Startup sets the ja-JP culture, so "ddd" gives a Japanese weekday. Short rows fill
            ' only columns A and B.
            l_行.Add(New Object() {dtm日付.ToString("M/d(ddd)"), SysValope.ObjToStr(drDay("KONNM1")) & "　" & SysValope.ObjToStr(drDay("KONNM2"))})
            ' The line list comes only from target 1's rows for that day, ordered by 食品順. The
            ' filter writes the date literal month-first.
            Dim dvDV As New DataView(dttSubDT, "SIMYMD = #" & dtm日付.ToString("MM/dd/yyyy") & "# AND SIMTAIKB = 1", "食品順", DataViewRowState.CurrentRows)
            For Each drvLine As DataRowView In dvDV
                ' A row whose food code equals CstrDISH becomes a dish heading with only its dish
                ' name in column B and no quantities.
                If SysValope.ObjToStr(drvLine("SIMSCODE")) = CstrDISH Then
                    l_行.Add(New Object() {Nothing, SysValope.ObjToStr(drvLine("SIMRYORIMEI"))})
                    Continue For
                End If
                ' A food row has 11 cells, A to K, and the date and dish columns (indexes 0 and 1)
                ' stay empty.
                Dim obj行(CintMeisaiColCount - 1) As Object
                obj行(2) = SysValope.ObjToStr(drvLine("FODNAME"))
                obj行(3) = SysValope.ObjToStr(drvLine("SIRRYAKUNM"))
                Dim dec使用量計 As Decimal = 0, dec金額 As Decimal = 0, dec単価 As Decimal = 0
                ' All targets' rows with the same day and 食品順 make up one food line. A target code
                ' outside 1 to 4 is skipped.
                For Each drTarget As DataRow In dttSubDT.Select("SIMYMD = #" & dtm日付.ToString("MM/dd/yyyy") & "# AND 食品順 = " & SysValope.ObjToInt(drvLine("食品順")))
                    Dim int対象 As Integer = SysValope.ObjToInt(drTarget("SIMTAIKB"))
                    If int対象 < 1 OrElse int対象 > 4 Then Continue For
                    ' Usage is in kg, rounded to 2 places. For example, 35 g per head for 120
                    ' people gives 35 × 120 / 1000 = 4.2, written to index 3 + target (E to H).
                    Dim dec使用量 As Decimal = SysValope.NumRound(SysValope.ObjToDec(drTarget("SIYORYO2")) * int人数(int対象) / 1000, 2)
                    obj行(3 + int対象) = dec使用量
                    ' The total adds the already rounded values, so it matches the sum of the E to
                    ' H cells.
                    dec使用量計 += dec使用量
                    ' Cost adds the unrounded per-head price times the head count. Tax and
                    ' rounding are applied once, to the total.
                    dec金額 += SysValope.ObjToDec(drTarget("SIMYOTEI")) * int人数(int対象)
                    ' The unit price shown is the highest per-head price among the targets.
                    dec単価 = Math.Max(dec単価, SysValope.ObjToDec(drTarget("SIMYOTEI")))
                Next
                obj行(8) = dec使用量計
                obj行(9) = dec単価
                ' For example, 50 yen for 100 plus 120 people gives 11000, and with 1.10 tax this
                ' becomes 12100, rounded to whole yen.
                obj行(10) = SysValope.NumRound(dec金額 * dec税込, 0)
                l_行.Add(obj行)
            Next
        Next
        ' With no rows the array and range below would be empty, so nothing is written.
        If l_行.Count = 0 Then Exit Sub

        ' Entries a short row does not reach stay Nothing.
        Dim l_値(0 To l_行.Count - 1, 0 To CintMeisaiColCount - 1) As Object
        For intRow As Integer = 0 To l_行.Count - 1
            For intCol As Integer = 0 To l_行(intRow).Length - 1
                l_値(intRow, intCol) = l_行(intRow)(intCol)
            Next
        Next
        ' The range starts at A7. For example, 30 rows fill A7:K36.
        Dim objRange As Object = objSheet.Range(objSheet.Cells(CintMeisaiTopRow, 1),
                                                objSheet.Cells(CintMeisaiTopRow + l_行.Count - 1, CintMeisaiColCount))
        objRange.Value = l_値

    End Sub

End Class

Imports System.IO
Imports ItsAppBase

''' <summary>
''' 献立構成票（家庭栄養）（Excel）
''' 献立登録表（SKYD020SB00）の行を明細に、その合計・栄養素基準（FDKIJUN）・充足率を下に書く。
''' </summary>
Public Class Com01_EC0
    Implements System.IDisposable

    Private Const CintMeisaiTopRow As Integer = 6       '明細の開始行
    ''' <summary>
    ''' Nutrient i goes to column 4 + i, so the 13 nutrients fill columns D to P.
    ''' </summary>
    Private Const CintSeibunCol As Integer = 4          '栄養素の開始列

    ''' <summary>明細の栄養素列（献立登録表の列名）と、その基準値の列（FDKIJUN、+ で合計）</summary>
    Private ReadOnly Pstr栄養素() As String = {"エネルギー", "たんぱく質", "脂質", "カルシウム", "マグネシウム", "鉄", "亜鉛",
                                             "ビタミンA", "ビタミンB1", "ビタミンB2", "ビタミンC", "食物繊維", "食塩相当量"}
    ''' <summary>
    ''' Parallel to Pstr栄養素 by index. Each entry names KIJSEIBN columns, and a + entry sums them;
    ''' for example, たんぱく質 at index 1 reads KIJSEIBN3 + KIJSEIBN4.
    ''' </summary>
    Private ReadOnly Pstr基準列() As String = {"1", "3+4", "5+6", "10", "25", "12", "26", "16", "17", "18", "19", "21+22", "20"}

    ''' <summary>
    ''' Owned helper, released in Dispose; Fnc_Copy_原本 starts it before Export uses it to save and
    ''' open the file.
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel

    Private disposedValue As Boolean = False

#Region " IDisposable Support "
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' エクスポート
    ''' </summary>
    ''' <param name="dttData">献立登録表の行</param>
    ''' <param name="dtt基準">栄養素基準（KIJCODE = 対象区分）</param>
    Public Function Export(ByVal dttData As DataTable, ByVal dtt基準 As DataTable) As SysConst.Returns

        Dim xlApp As Object = Nothing
        Dim xlBook As Object = Nothing

        Try
            Dim strExcelName As String = Path.Combine(Common.KONPath, Common.v8ExcelName)
            ' On Fail the message has already been shown by Fnc_Copy_原本, so this only returns.
            If Fnc_Copy_原本(strExcelName) <> SysConst.Returns.Success Then
                Return SysConst.Returns.Fail
            End If

            Try
                xlApp = CreateObject("Excel.Application")
                xlBook = xlApp.Workbooks.Open(strExcelName)
                Dim xlSheet As Object = xlBook.Worksheets.Item(Common.v8ExcelSheetName(1))
                ' Screen updating is off while cells are written one by one, and Finally restores
                ' it even if writing throws.
                xlApp.ScreenUpdating = False
                Try
                    ' The header comes from the first row, so an empty table throws here and ends
                    ' in the outer Catch.
                    Dim dtrTop As DataRow = dttData.Rows(0)
                    xlSheet.Range("B2").Value = SysValope.ObjToStr(dtrTop("献立コード")) & "　" & _
                                                SysValope.ObjToStr(dtrTop("献立名1")) & "　" & SysValope.ObjToStr(dtrTop("献立名2"))
                    xlSheet.Range("B3").Value = SysValope.ObjToStr(dtrTop("対象名"))

                    '明細（配合内訳の行は合計に入れない）
                    Dim dec合計(Pstr栄養素.Length - 1) As Decimal
                    Dim intRow As Integer = CintMeisaiTopRow
                    For Each dtrRow As DataRow In dttData.Rows
                        xlSheet.Cells(intRow, 1).Value = SysValope.ObjToStr(dtrRow("料理名"))
                        xlSheet.Cells(intRow, 2).Value = SysValope.ObjToStr(dtrRow("食品名"))
                        ' Rows with 行区分 1 show only 料理名 and 食品名, yet their nutrient values are
                        ' still added to the totals below.
                        If SysValope.ObjToInt(dtrRow("行区分")) <> 1 Then
                            xlSheet.Cells(intRow, 3).Value = SysValope.ObjToDec(dtrRow("使用量"))
                        End If
                        ' Rows with 行区分 9 show 使用量 but add nothing to the totals and show no
                        ' nutrient values.
                        If SysValope.ObjToInt(dtrRow("行区分")) <> 9 Then
                            For intIdx As Integer = 0 To Pstr栄養素.Length - 1
                                Dim dec値 As Decimal = SysValope.ObjToDec(dtrRow(Pstr栄養素(intIdx)))
                                dec合計(intIdx) += dec値
                                If SysValope.ObjToInt(dtrRow("行区分")) <> 1 Then
                                    xlSheet.Cells(intRow, CintSeibunCol + intIdx).Value = dec値
                                End If
                            Next
                        End If
                        intRow += 1
                    Next

                    '合計・基準値・充足率
                    Dim dtr基準() As DataRow = dtt基準.Select("KIJCODE = " & SysValope.ObjToInt(dtrTop("対象区分")).ToString)
                    ' One blank row separates the details from the totals: with 10 detail rows
                    ' written from row 6, 合計 lands on row 17, 基準値 on 18 and 充足率 on 19.
                    intRow += 1
                    xlSheet.Cells(intRow, 2).Value = "合計"
                    xlSheet.Cells(intRow + 1, 2).Value = "基準値"
                    xlSheet.Cells(intRow + 2, 2).Value = "充足率(%)"
                    For intIdx As Integer = 0 To Pstr栄養素.Length - 1
                        xlSheet.Cells(intRow, CintSeibunCol + intIdx).Value = dec合計(intIdx)
                        ' Only the first row whose KIJCODE equals the integer 対象区分 is used; with
                        ' none, 基準値 and 充足率 stay blank beside their labels.
                        If dtr基準.Length > 0 Then
                            Dim dec基準 As Decimal = 0
                            For Each str列 As String In Pstr基準列(intIdx).Split("+"c)
                                dec基準 += SysValope.ObjToDec(dtr基準(0)("KIJSEIBN" & str列))
                            Next
                            xlSheet.Cells(intRow + 1, CintSeibunCol + intIdx).Value = dec基準
                            If dec基準 <> 0 Then
                                ' Skipped when the 基準値 is 0 to avoid dividing by zero; for
                                ' example, a total of 550 against 2200 gives 25.0.
                                xlSheet.Cells(intRow + 2, CintSeibunCol + intIdx).Value = Math.Round(dec合計(intIdx) / dec基準 * 100, 1)
                            End If
                        End If
                    Next
                Finally
                    xlApp.ScreenUpdating = True
                End Try

                ' A save failure returns Fail after Finally closes Excel, so FileStart below runs
                ' only after a successful save.
                If PobjEXCEL.ExcelSaveAs(xlApp, xlBook, strExcelName) <> SysConst.Returns.Success Then
                    Return SysConst.Returns.Fail
                End If
            Finally
                ' Close and Quit are each wrapped on their own, so a failure in one, or a Nothing
                ' object after a failed Open, does not stop the other or replace the exception
                ' already in flight.
                Try
                    xlBook.Close()
                Catch ex As Exception
                End Try
                Try
                    xlApp.Quit()
                Catch ex As Exception
                End Try
            End Try

            PobjEXCEL.FileStart(strExcelName)
            Return SysConst.Returns.Success

        Catch ex As Exception
            SysMsg.MessageID = SysMsg.ID.ID1007
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return SysConst.Returns.Fail
        End Try

    End Function

    ''' <summary>
    ''' 原本を出力先へ写す（原本がない・使用中ならメッセージを出して Fail）
    ''' </summary>
    Private Function Fnc_Copy_原本(ByVal strExcelName As String) As SysConst.Returns
        ' The template is under FilePath and the output under KONPath; the template itself is only
        ' copied, never opened.
        Dim strOrgExcelName As String = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
        Dim strMessage As String = String.Empty
        ' 保存形式（システム設定）の読込
        If PobjEXCEL.StartUp() <> SysConst.Returns.Success Then
            Return SysConst.Returns.Fail
        End If
        ' A missing template is reported before the in-use check, so at most one message is shown.
        If File.Exists(strOrgExcelName) = False Then
            strMessage = "原本EXCELファイルが存在しません。"
        ElseIf PobjEXCEL.CheckFileUsing(strExcelName) Then
            strMessage = "出力EXCELファイルが使用中です。"
        End If
        If strMessage <> String.Empty Then
            SysMsg.MessageID = SysMsg.ID.ID1002
            SysMsg.MessageItem1 = strMessage
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Return SysConst.Returns.Fail
        End If
        Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
        ' CreateDirectory does nothing when the folder exists, and Copy overwrites any earlier
        ' output.
        File.Copy(strOrgExcelName, strExcelName, True)
        Return SysConst.Returns.Success
    End Function

End Class

Imports System.IO
Imports ItsAppBase

''' <summary>
''' 献立作成　栄養価グラフ（Excel）
''' 表示対象の栄養価を目標値と並べ、充足率を棒（■ 1 つ = 10%）で表す。4 対象の重量・価格も書く。
''' </summary>
Public Class SKYD020_EC0
    Implements System.IDisposable

    ''' <summary>
    ''' The 13 nutrient rows run from row 5 to 17; after one blank row, the four 重量・価格 rows fill
    ''' rows 19 to 22.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 5       '栄養価明細の開始行
    ''' <summary>
    ''' Caps the bar at 20 squares, which at 10% per square means 200%.
    ''' </summary>
    Private Const CintMaxBar As Integer = 20            '棒の最大長（200%）

    Private PobjEXCEL As New ItsEditFile.Excel

    Private disposedValue As Boolean = False

#Region "受け渡し"
    ''' <summary>
    ''' ヘッダ情報
    ''' </summary>
    Public Class clsヘッダー
        Public 献立名 As String
        ''' <summary>表示対象（0～3）</summary>
        Public 表示対象 As Integer
        ''' <summary>対象名称（0～3）</summary>
        Public 対象名称 As String()
    End Class

    ''' <summary>
    ''' 栄養価（献立合計・目標値）
    ''' </summary>
    Public Structure 成分Info
        ''' <summary>
        ''' Numbered fields are summed in pairs for たんぱく質, 脂質 and 食物繊維; the rest map one to one to a
        ''' sheet row.
        ''' </summary>
        Public dec1エネルギー As Decimal
        Public dec3蛋白質_植物性 As Decimal
        Public dec4蛋白質_動物性 As Decimal
        Public dec5脂質_動物性 As Decimal
        Public dec6脂質_植物性 As Decimal
        Public dec10無機質_カルシウム As Decimal
        Public dec12無機質_鉄 As Decimal
        Public dec16レチノール当量 As Decimal
        Public dec17ビタミン_Ｂ１ As Decimal
        Public dec18ビタミン_Ｂ２ As Decimal
        Public dec19ビタミン_Ｃ As Decimal
        Public dec20塩分相当量 As Decimal
        Public dec21植物繊維_水溶性 As Decimal
        Public dec22植物繊維_不溶性 As Decimal
        Public dec25マグネシウム As Decimal
        Public dec26亜鉛 As Decimal
    End Structure

    ''' <summary>
    ''' 重量・価格（対象ごと）
    ''' </summary>
    Public Structure 重量価格Info
        Public dec価格 As Decimal
        Public dec重量 As Decimal
    End Structure
#End Region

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
    ''' <param name="objヘッダー">ヘッダ情報</param>
    ''' <param name="obj成分">献立合計（対象 0～3）</param>
    ''' <param name="obj目標">目標値（対象 0～3）</param>
    ''' <param name="obj重量価格">重量・価格（対象 0～3）</param>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal obj成分() As 成分Info, _
                           ByVal obj目標() As 成分Info, ByVal obj重量価格() As 重量価格Info) As SysConst.Returns

        Dim xlApp As Object = Nothing
        Dim xlBooks As Object = Nothing
        Dim xlBook As Object = Nothing
        Dim xlSheet As Object = Nothing

        Try
            Dim strExcelName As String = Path.Combine(Common.KONPath, Common.v8ExcelName)
            ' When the copy step fails, its message is already shown, so Export only returns Fail.
            If Fnc_Copy_原本(strExcelName) <> SysConst.Returns.Success Then
                Return SysConst.Returns.Fail
            End If

            Try
                xlApp = CreateObject("Excel.Application")
                xlBooks = xlApp.Workbooks
                xlBook = xlBooks.Open(strExcelName)
                xlSheet = xlBook.Worksheets.Item(Common.v8ExcelSheetName(0))
                xlApp.ScreenUpdating = False
                Try
                    ' 表示対象 indexes 対象名称 and the Info arrays, so it must lie in 0 to 3; only that
                    ' 対象's values fill the nutrient rows, while the rows below list all four.
                    Dim int対象 As Integer = objヘッダー.表示対象
                    xlSheet.Range("B2").Value = objヘッダー.献立名
                    xlSheet.Range("B3").Value = objヘッダー.対象名称(int対象)

                    '栄養価と目標値
                    Dim 成分 As 成分Info = obj成分(int対象)
                    Dim 目標 As 成分Info = obj目標(int対象)
                    Dim intRow As Integer = CintMeisaiTopRow
                    ' Each call writes one row and advances intRow by reference, so the call order
                    ' is the row order on the sheet.
                    Call Sub_Set_栄養価(xlSheet, intRow, "エネルギー", 成分.dec1エネルギー, 目標.dec1エネルギー)
                    ' Protein is plant plus animal in both the menu and the target, so the rate
                    ' compares like sums.
                    Call Sub_Set_栄養価(xlSheet, intRow, "たんぱく質", 成分.dec3蛋白質_植物性 + 成分.dec4蛋白質_動物性, 目標.dec3蛋白質_植物性 + 目標.dec4蛋白質_動物性)
                    Call Sub_Set_栄養価(xlSheet, intRow, "脂質", 成分.dec5脂質_動物性 + 成分.dec6脂質_植物性, 目標.dec5脂質_動物性 + 目標.dec6脂質_植物性)
                    Call Sub_Set_栄養価(xlSheet, intRow, "カルシウム", 成分.dec10無機質_カルシウム, 目標.dec10無機質_カルシウム)
                    Call Sub_Set_栄養価(xlSheet, intRow, "マグネシウム", 成分.dec25マグネシウム, 目標.dec25マグネシウム)
                    Call Sub_Set_栄養価(xlSheet, intRow, "鉄", 成分.dec12無機質_鉄, 目標.dec12無機質_鉄)
                    Call Sub_Set_栄養価(xlSheet, intRow, "亜鉛", 成分.dec26亜鉛, 目標.dec26亜鉛)
                    Call Sub_Set_栄養価(xlSheet, intRow, "ビタミンA", 成分.dec16レチノール当量, 目標.dec16レチノール当量)
                    Call Sub_Set_栄養価(xlSheet, intRow, "ビタミンB1", 成分.dec17ビタミン_Ｂ１, 目標.dec17ビタミン_Ｂ１)
                    Call Sub_Set_栄養価(xlSheet, intRow, "ビタミンB2", 成分.dec18ビタミン_Ｂ２, 目標.dec18ビタミン_Ｂ２)
                    Call Sub_Set_栄養価(xlSheet, intRow, "ビタミンC", 成分.dec19ビタミン_Ｃ, 目標.dec19ビタミン_Ｃ)
                    Call Sub_Set_栄養価(xlSheet, intRow, "食物繊維", 成分.dec21植物繊維_水溶性 + 成分.dec22植物繊維_不溶性, 目標.dec21植物繊維_水溶性 + 目標.dec22植物繊維_不溶性)
                    Call Sub_Set_栄養価(xlSheet, intRow, "食塩相当量", 成分.dec20塩分相当量, 目標.dec20塩分相当量)

                    '対象ごとの重量・価格
                    intRow += 1
                    ' Fixed at four entries, so 対象名称 and obj重量価格 must each have indexes 0 to 3.
                    For intIdx As Integer = 0 To 3
                        xlSheet.Cells(intRow, 1).Value = objヘッダー.対象名称(intIdx)
                        xlSheet.Cells(intRow, 2).Value = obj重量価格(intIdx).dec重量
                        xlSheet.Cells(intRow, 3).Value = obj重量価格(intIdx).dec価格
                        intRow += 1
                    Next
                Finally
                    ' Restored in Finally, so Excel is not left with screen updating off after an
                    ' exception.
                    xlApp.ScreenUpdating = True
                End Try

                ' On a failed save, Finally still closes the book and Excel, and the file is not
                ' opened.
                If PobjEXCEL.ExcelSaveAs(xlApp, xlBook, strExcelName) <> SysConst.Returns.Success Then
                    Return SysConst.Returns.Fail
                End If
            Finally
                ' Each cleanup call has its own empty Catch, so Quit still runs when Close fails
                ' or xlBook is Nothing.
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
            ' Any exception, such as an index outside 0 to 3, is shown with its message and
            ' logged, and the method returns Fail.
            SysMsg.MessageID = SysMsg.ID.ID1007
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return SysConst.Returns.Fail
        End Try

    End Function

    ''' <summary>
    ''' 1 栄養素の行（栄養素名・献立値・目標値・充足率・棒）
    ''' </summary>
    Private Sub Sub_Set_栄養価(ByVal xlSheet As Object, ByRef intRow As Integer, ByVal str栄養素 As String, _
                            ByVal dec献立 As Decimal, ByVal dec目標 As Decimal)
        ' The name and both values are always written; only the rate and the bar depend on the
        ' target.
        xlSheet.Cells(intRow, 1).Value = str栄養素
        xlSheet.Cells(intRow, 2).Value = dec献立
        xlSheet.Cells(intRow, 3).Value = dec目標
        ' 目標値のない栄養素は充足率と棒を空ける。
        If dec目標 <> 0 Then
            ' The rate is rounded to one decimal; for example, 180 against 240 gives 75.0.
            Dim dec率 As Decimal = Math.Round(dec献立 / dec目標 * 100, 1)
            xlSheet.Cells(intRow, 4).Value = dec率
            ' One square per full 10%, capped at CintMaxBar: 75.0 gives 7, 99.9 gives 9 and 230.0
            ' gives 20, while below 10% the cell gets an empty string.
            xlSheet.Cells(intRow, 5).Value = New String("■"c, CInt(Math.Min(CintMaxBar, Math.Floor(dec率 / 10))))
        End If
        ' Advanced here so the caller's next call writes the following row.
        intRow += 1
    End Sub

    ''' <summary>
    ''' 原本を出力先へ写す（原本がない・使用中ならメッセージを出して Fail）
    ''' </summary>
    Private Function Fnc_Copy_原本(ByVal strExcelName As String) As SysConst.Returns
        ' The template is under FilePath and the output under KONPath; only the copy is opened and
        ' saved.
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
        ' Copy overwrites any earlier output, and the folder is created first so the target
        ' directory exists.
        File.Copy(strOrgExcelName, strExcelName, True)
        Return SysConst.Returns.Success
    End Function

End Class

Imports System.IO
Imports ItsAppBase

''' <summary>
''' 残菜按分表（EXCEL出力）
''' </summary>
''' <remarks>原本（v8ExcelOrgName）のシート v8ExcelSheetName に、学校・料理毎の残菜按分を書き込む</remarks>
Public Class SKYD300Y_EC0
    Implements System.IDisposable

    ''' <summary>
    ''' Detail rows start at row 5 in columns A to I (1 to 9); B2 and H2 above hold the dates.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 5       '明細の開始行
    Private Const CintMeisaiLeftCol As Integer = 1      '明細の開始列
    Private Const CintMeisaiColCount As Integer = 9     '明細の列数

    Private PobjEXCEL As New ItsEditFile.Excel

    Private disposedValue As Boolean = False          ' 重複する呼び出しを検出するには

    ''' <summary>
    ''' ヘッダー情報
    ''' </summary>
    Public Class clsヘッダー
    End Class

    ''' <summary>
    ''' オブジェクトを破棄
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
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' エクスポート
    ''' </summary>
    ''' <param name="objヘッダー">ヘッダー情報</param>
    ''' <param name="dttData">残菜按分表データ（SKYD300YS600Get残菜按分表 / SKYD300YS700Get残菜按分表合計）</param>
    ''' <returns>処理結果（Success 以外は失敗）</returns>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable) As SysConst.Returns

        Dim strOrgExcelName As String = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)   'ExcelSheet原本名
        ' Both paths are rebuilt below if their extension differs from the configured one.
        Dim strExcelName As String = Path.Combine(Common.KONPath, Common.v8ExcelName)         'ExcelSheet名

        Dim xlApp As Object = Nothing
        Dim xlBooks As Object = Nothing
        Dim xlBook As Object = Nothing
        Dim xlSheet As Object = Nothing

        Try
            ' 起動
            If PobjEXCEL.StartUp() <> SysConst.Returns.Success Then
                Return SysConst.Returns.Fail
            End If
            ' Only the file's extension is lowercased before comparing; a mismatch keeps the
            ' folder and base name, so 表.xls becomes 表.xlsx when the setting is .xlsx.
            Dim strFileEXT As String = PobjEXCEL.ExcelFileExtension
            If Path.GetExtension(strOrgExcelName).ToLower <> strFileEXT Then
                strOrgExcelName = Path.Combine(Path.GetDirectoryName(strOrgExcelName), Path.GetFileNameWithoutExtension(strOrgExcelName) & strFileEXT)
            End If
            If Path.GetExtension(strExcelName).ToLower <> strFileEXT Then
                strExcelName = Path.Combine(Path.GetDirectoryName(strExcelName), Path.GetFileNameWithoutExtension(strExcelName) & strFileEXT)
            End If
            'Ｅｘｃｅｌファイル存在チェック
            If Fnc_CHK_ExcelFile(strOrgExcelName, strExcelName) <> SysConst.Returns.Success Then
                ' Returns Cancel rather than Fail; the message has already been shown by the
                ' check.
                Return SysConst.Returns.Cancel
            End If
            'フォルダがない場合には作成
            If Directory.Exists(Path.GetDirectoryName(strExcelName)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
            End If

            'Excelファイルを原本からコピーする
            File.Delete(strExcelName)
            ' The Delete above does not throw when no output exists, and Copy then writes a fresh
            ' copy of the template.
            File.Copy(strOrgExcelName, strExcelName, True)

            Try
                xlApp = CreateObject("Excel.Application")
                ' Workbooks is held in its own variable so that Finally can release it.
                xlBooks = xlApp.Workbooks
                xlBook = xlBooks.Open(strExcelName)
                xlSheet = xlBook.Worksheets.Item(Common.v8ExcelSheetName)

                '描画処理中断の開始
                xlApp.ScreenUpdating = False
                Try
                    '献立実施日・作成日
                    xlSheet.Range("B2").Value = CDate(dttData.Rows(0).Item(DT列名.献立実施日付)).ToString("yyyy年MM月dd日")
                    ' H2 gets today's date; B2 above took 献立実施日付 from the first row, so an empty
                    ' table throws there and ends in the outer Catch.
                    xlSheet.Range("H2").Value = Date.Today.ToString("yyyy年MM月dd日")
                    'データの書き込み
                    Call Sub_Set_明細(xlSheet, dttData)
                Finally
                    xlApp.ScreenUpdating = True
                End Try

                'ファイル保存
                If PobjEXCEL.ExcelSaveAs(xlApp, xlBook, strExcelName) <> SysConst.Returns.Success Then
                    ' Finally still releases Excel before this return, so FileStart is reached
                    ' only after a successful save.
                    Return SysConst.Returns.Fail
                End If

            Finally
                ' COM objects are released in the order sheet, book, Workbooks, application, each
                ' in its own Try so that one failure does not skip the rest.
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
                    ' The book is closed before its reference is released, just as Excel quits
                    ' before the application reference is released.
                    xlBook.Close()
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
            SysMsg.MessageID = SysMsg.ID.ID1007
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return SysConst.Returns.Fail
        End Try

        'Excelファイル操作
        PobjEXCEL.FileStart(strExcelName)
        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' Excelファイルのチェック
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal strOrgExcelName As String, ByVal strExcelName As String) As SysConst.Returns

        Dim strMessage As String = String.Empty

        ' Checks run in order: template missing, template in use, output in use; the first hit
        ' picks the message and skips the rest.
        If File.Exists(strOrgExcelName) = False Then
            strMessage = "原本EXCELファイルが存在しません。"
        ElseIf PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
            strMessage = "原本EXCELファイルが使用中です。"
        ElseIf PobjEXCEL.CheckFileUsing(strExcelName) = True Then
            strMessage = "出力EXCELファイルが使用中です。"
        Else
            Return SysConst.Returns.Success
        End If

        SysMsg.MessageID = SysMsg.ID.ID1002
        SysMsg.MessageItem1 = strMessage
        SysMsg.MessageItem2 = Common.ProgramName
        SysMsg.MessageDsp()
        Return SysConst.Returns.Fail

    End Function

    ''' <summary>
    ''' 明細の設定（学校コード・学校名は学校の最初の行だけに出す）
    ''' </summary>
    Private Sub Sub_Set_明細(ByVal objSheet As Object, ByVal dttData As DataTable)

        ' n rows by 9 columns, one element per detail cell; elements left Nothing come out blank
        ' when the block is written at once.
        Dim l_値(0 To dttData.Rows.Count - 1, 0 To CintMeisaiColCount - 1) As Object
        ' Starts at -1, so the first row shows its school unless its code is itself -1.
        Dim int前学校コード As Integer = -1

        For intRow As Integer = 0 To dttData.Rows.Count - 1
            With dttData.Rows(intRow)
                ' Only a change of code starts a new school block; for example, codes 101, 101,
                ' 102 fill the school columns on the first and third rows only.
                If SysValope.ObjToInt(.Item(DT列名.学校コード)) <> int前学校コード Then
                    int前学校コード = SysValope.ObjToInt(.Item(DT列名.学校コード))
                    ' Code 0 leaves the code cell blank, while the name is still written.
                    l_値(intRow, 0) = If(int前学校コード = 0, Nothing, CObj(int前学校コード))
                    l_値(intRow, 1) = SysValope.ObjToStr(.Item(DT列名.学校名))
                End If
                l_値(intRow, 2) = SysValope.ObjToStr(.Item(DT列名.料理コード))
                l_値(intRow, 3) = SysValope.ObjToStr(.Item(DT列名.料理名))
                ' 実施人員 is written as an integer, and the other measures as decimals.
                l_値(intRow, 4) = SysValope.ObjToInt(.Item(DT列名.実施人員))
                l_値(intRow, 5) = SysValope.ObjToDec(.Item(DT列名.一人当配給量))
                l_値(intRow, 6) = SysValope.ObjToDec(.Item(DT列名.残菜量))
                l_値(intRow, 7) = SysValope.ObjToDec(.Item(DT列名.一人量))
                l_値(intRow, 8) = SysValope.ObjToDec(.Item(DT列名.率))
            End With
        Next

        ' The range spans rows 5 to 4 + n and columns 1 to 9, matching the array; for example, 3
        ' rows give A5:I7.
        Dim objRange As Object = objSheet.Range(objSheet.Cells(CintMeisaiTopRow, CintMeisaiLeftCol),
                                                objSheet.Cells(CintMeisaiTopRow + dttData.Rows.Count - 1, CintMeisaiLeftCol + CintMeisaiColCount - 1))
        objRange.Value = l_値

    End Sub

#Region "データフィールド名定数"
    ''' <summary>
    ''' Column names read from each row; a name missing from the table makes Item throw, which
    ''' Export reports through its Catch.
    ''' </summary>
    Private Class DT列名
        Public Const 献立実施日付 As String = "献立実施日付"
        Public Const 学校コード As String = "学校コード"
        Public Const 学校名 As String = "学校名"
        Public Const 料理コード As String = "料理コード"
        Public Const 料理名 As String = "料理名"
        Public Const 実施人員 As String = "実施人員"
        Public Const 一人当配給量 As String = "一人当配給量"
        Public Const 残菜量 As String = "残菜量"
        Public Const 一人量 As String = "一人量"
        Public Const 率 As String = "率"
    End Class
#End Region

End Class

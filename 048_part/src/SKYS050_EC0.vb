Imports System.IO
Imports ItsAppBase

''' <summary>
''' 食品配合表（EXCEL出力）
''' </summary>
''' <remarks>原本（v8ExcelOrgName）のシート v8ExcelSheetName に、食品毎の配合食品と配合率を書き込む</remarks>
Public Class SKYS050_EC0
    Implements System.IDisposable

    Private Const CintMeisaiTopRow As Integer = 5       '明細の開始行
    Private Const CintMeisaiLeftCol As Integer = 1      '明細の開始列

    ''' <summary>
    ''' This one Excel helper is shared by Export and Fnc_CHK_ExcelFile and is disposed together
    ''' with this instance.
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel

    Private disposedValue As Boolean = False          ' 重複する呼び出しを検出するには

    ''' <summary>
    ''' オブジェクトを破棄
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False nothing is released. The flag is set either way, so a second call
        ' does nothing.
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
    ''' <param name="dttData">食品配合表データ（SKYS050S400Get食品配合表）</param>
    ''' <returns>処理結果</returns>
    Public Function Export(ByVal dttData As DataTable) As SysConst.Returns

        Dim strOrgExcelName As String = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)   'ExcelSheet原本名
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
            Dim strFileEXT As String = PobjEXCEL.ExcelFileExtension
            If Path.GetExtension(strOrgExcelName).ToLower <> strFileEXT Then
                strOrgExcelName = Path.Combine(Path.GetDirectoryName(strOrgExcelName), Path.GetFileNameWithoutExtension(strOrgExcelName) & strFileEXT)
            End If
            If Path.GetExtension(strExcelName).ToLower <> strFileEXT Then
                strExcelName = Path.Combine(Path.GetDirectoryName(strExcelName), Path.GetFileNameWithoutExtension(strExcelName) & strFileEXT)
            End If
            'Ｅｘｃｅｌファイル存在チェック
            If Fnc_CHK_ExcelFile(strOrgExcelName, strExcelName) <> SysConst.Returns.Success Then
                ' Fnc_CHK_ExcelFile has already shown the reason, and this returns Cancel rather
                ' than Fail, so the caller can tell a refused start from an error.
                Return SysConst.Returns.Cancel
            End If
            'フォルダがない場合には作成
            If Directory.Exists(Path.GetDirectoryName(strExcelName)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelName))
            End If

            'Excelファイルを原本からコピーする
            File.Delete(strExcelName)
            ' A fresh copy of the template replaces the old output, so no rows from a previous run
            ' remain.
            File.Copy(strOrgExcelName, strExcelName, True)

            Try
                xlApp = CreateObject("Excel.Application")
                xlBooks = xlApp.Workbooks
                xlBook = xlBooks.Open(strExcelName)
                ' The sheet is the first name in the program's comma-separated sheet list.
                xlSheet = xlBook.Worksheets.Item(Common.v8ExcelSheetName)

                '描画処理中断の開始
                xlApp.ScreenUpdating = False
                ' The Finally turns screen updating back on even if a write throws.
                Try
                    '作成日
                    xlSheet.Range("E2").Value = Date.Today.ToString("yyyy年MM月dd日")
                    'データの書き込み
                    Call Sub_Set_明細(xlSheet, dttData)
                Finally
                    xlApp.ScreenUpdating = True
                End Try

                'ファイル保存
                If PobjEXCEL.ExcelSaveAs(xlApp, xlBook, strExcelName) <> SysConst.Returns.Success Then
                    ' Returning here still runs the Finally below, releasing the COM objects.
                    Return SysConst.Returns.Fail
                End If

            Finally
                ' The references are released child before parent. The book is closed and the
                ' application quit before their release, each in its own Try so that one failure
                ' does not skip the rest.
                Try
                    PobjEXCEL.Fnc_Release_Object(Of Object)(xlSheet, ItsEditFile.Excel.ReleaseCOM.Release)
                Catch ex As Exception
                End Try
                Try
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
            ' Any exception is shown and logged, and the file is not opened.
            SysMsg.MessageID = SysMsg.ID.ID1007
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return SysConst.Returns.Fail
        End Try

        'Excelファイル操作
        PobjEXCEL.FileStart(strExcelName)
        ' Reached only after a successful save, which FileStart then opens.
        Return SysConst.Returns.Success

    End Function

    ''' <summary>
    ''' Excelファイルのチェック
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal strOrgExcelName As String, ByVal strExcelName As String) As SysConst.Returns

        Dim strMessage As String = String.Empty

        ' The checks stop at the first problem, in this order: template missing, template in use,
        ' output in use.
        If File.Exists(strOrgExcelName) = False Then
            strMessage = "原本EXCELファイルが存在しません。"
        ElseIf PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
            strMessage = "原本EXCELファイルが使用中です。"
        ElseIf PobjEXCEL.CheckFileUsing(strExcelName) = True Then
            strMessage = "出力EXCELファイルが使用中です。"
        Else
            Return SysConst.Returns.Success
        End If

        ' All three failures use the same message ID and differ only in the text.
        SysMsg.MessageID = SysMsg.ID.ID1002
        SysMsg.MessageItem1 = strMessage
        SysMsg.MessageItem2 = Common.ProgramName
        SysMsg.MessageDsp()
        Return SysConst.Returns.Fail

    End Function

    ''' <summary>
    ''' 明細の設定（食品コード・食品名は食品の最初の行だけに出す。コードは先頭の 0 を残すため ' を付けて文字列にする）
    ''' </summary>
    Private Sub Sub_Set_明細(ByVal objSheet As Object, ByVal dttData As DataTable)

        ' The array has one row per data row and five columns, A to E from CintMeisaiLeftCol.
        Dim l_値(0 To dttData.Rows.Count - 1, 0 To 4) As Object
        ' Rows must arrive grouped by food code, because the code and name are printed only when
        ' the code changes. For example, codes A, A, B print on rows 1 and 3.
        Dim str前食品コード As String = Nothing

        For intRow As Integer = 0 To dttData.Rows.Count - 1
            With dttData.Rows(intRow)
                If SysValope.ObjToStr(.Item(DT列名.食品コード)) <> str前食品コード Then
                    str前食品コード = SysValope.ObjToStr(.Item(DT列名.食品コード))
                    l_値(intRow, 0) = "'" & str前食品コード
                    l_値(intRow, 1) = SysValope.ObjToStr(.Item(DT列名.食品名))
                End If
                l_値(intRow, 2) = "'" & SysValope.ObjToStr(.Item(DT列名.配合食品コード))
                l_値(intRow, 3) = SysValope.ObjToStr(.Item(DT列名.配合食品名))
                ' The ratio is written as a number, so the template's cell format controls how it
                ' looks.
                l_値(intRow, 4) = SysValope.ObjToDec(.Item(DT列名.配合率))
            End With
        Next

        ' For example, 12 data rows fill A5:E16 in one assignment.
        Dim objRange As Object = objSheet.Range(objSheet.Cells(CintMeisaiTopRow, CintMeisaiLeftCol),
                                                objSheet.Cells(CintMeisaiTopRow + dttData.Rows.Count - 1, CintMeisaiLeftCol + 4))
        objRange.Value = l_値

    End Sub

#Region "データフィールド名定数"
    ''' <summary>
    ''' These are the column names of the source table read by Sub_Set_明細.
    ''' </summary>
    Private Class DT列名
        Public Const 食品コード As String = "BUNSCODE"
        Public Const 食品名 As String = "FODNAME"
        Public Const 配合食品コード As String = "BUNKOCODE"
        Public Const 配合食品名 As String = "BUNNAME"
        Public Const 配合率 As String = "BUNGANYUU"
    End Class
#End Region

End Class

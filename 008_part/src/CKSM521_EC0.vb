Imports ItsAppBase
Imports ItsEditFile

''' <summary>
''' 食品検収簿(対象別)の Excel 出力。
''' 改頁キー (使用日・仕入先・納品日) ごとに原本シートを写したシートを作り、2 行目にセンター名・改頁条件・開始日、
''' 4 行目に対象名 1～4、5 行目から明細を書く。原本シートは最後に消す。
''' </summary>
Public Class CKSM521_EC0 : Implements System.IDisposable

    Private Const CintMeisaiTopRow As Integer = 5
    ''' <summary>
    ''' The index is the sheet column from A to K, and each name is read from the DataTable. Indexes
    ''' 0, 1 and 3 are overwritten after the raw copy in Sub_Set_シート.
    ''' </summary>
    Private ReadOnly CstrMeisai As String() = {"使用日", "納品日", "仕入先名", "食品名", "規格", "数量1", "数量2", "数量3", "数量4", "合計", "単位"}

    Private PobjEXCEL As New Excel

#Region " IDisposable Support "
    Private disposedValue As Boolean = False

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Call PobjEXCEL.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>Export
    ''' データ出力処理
    ''' </summary>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable, ByVal obj管理 As cls管理) As SysConst.Returns

        Dim strOrgName As String = System.IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
        Dim strExcelName As String = System.IO.Path.Combine(Common.KONPath, Common.v8ExcelName)

        Try
            Dim typApp As Type = CreateObject("Excel.Application").GetType()
            ' This class works with the ccNormal and ccError codes of SysConst.Returns.
            If PobjEXCEL.StartUp() <> SysConst.Returns.ccNormal Then Return SysConst.Returns.ccError

            '***** エクセルの存在チェック／使用中チェック *****
            Dim strMsg As String = String.Empty
            ' Template presence is checked before the output file's in-use state; the first hit is
            ' the only message shown.
            If System.IO.File.Exists(strOrgName) = False Then
                strMsg = "原本EXCELファイルが存在しません。"
            ElseIf PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                strMsg = "出力EXCELファイルが使用中です。"
            End If
            If strMsg <> String.Empty Then
                SysMsg.MessageID = SysMsg.ID.INTERNAL_CHECK_ERR
                SysMsg.MessageItem1 = strMsg
                SysMsg.MessageItem2 = Common.ProgramName
                Call SysMsg.MessageDsp()
                Return SysConst.Returns.ccError
            End If

            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strExcelName))
            System.IO.File.Copy(strOrgName, strExcelName, True)

            Dim appExcel As Object = Nothing
            Dim wksWorkBook As Object = Nothing
            Dim wksSheets As Object = Nothing
            Try
                appExcel = Activator.CreateInstance(typApp)
                wksWorkBook = appExcel.Workbooks.Open(strExcelName)
                ' The Worksheets collection is shared with Sub_Set_シート, which appends each copy
                ' after the last sheet.
                wksSheets = wksWorkBook.Worksheets

                '改頁キーごとにシートを作る
                Dim strKey As String = Nothing
                ' Rows are buffered until 改頁キー changes, then written as one sheet named after the
                ' key.
                Dim lstRows As New List(Of DataRow)
                For Each dtrDR As DataRow In dttData.Rows
                    ' The Nothing check stops a flush on the first row. Keys must arrive grouped:
                    ' keys A, A, B, A give sheets A and B and then a second sheet named A, which
                    ' Excel refuses as a duplicate name, ending in the exception handler.
                    If strKey IsNot Nothing AndAlso SysValope.ObjToStr(dtrDR.Item("改頁キー")) <> strKey Then
                        Call Sub_Set_シート(wksSheets, strKey, lstRows, objヘッダー, obj管理)
                        lstRows.Clear()
                    End If
                    strKey = SysValope.ObjToStr(dtrDR.Item("改頁キー"))
                    lstRows.Add(dtrDR)
                Next
                ' Flushes the last group; an empty table creates no sheet here.
                If lstRows.Count > 0 Then Call Sub_Set_シート(wksSheets, strKey, lstRows, objヘッダー, obj管理)

                '原本シートの削除
                appExcel.DisplayAlerts = False
                ' Alerts are off only around Delete, so Excel does not ask for confirmation.
                wksSheets.Item(Common.v8ExcelSheetName).Delete()
                appExcel.DisplayAlerts = True
                ' Selecting the first copy makes it the active sheet in the saved book.
                wksSheets.Item(1).Select()

                '名前を付けて保存
                If PobjEXCEL.ExcelSaveAs(appExcel, wksWorkBook, strExcelName) <> SysConst.Returns.ccNormal Then Return SysConst.Returns.ccError
            Finally
                ' Cleanup errors are swallowed so they cannot hide the result or the exception
                ' reported above.
                Try
                    PobjEXCEL.Fnc_Release_Object(wksSheets, Excel.ReleaseCOM.FinalRelease)
                    wksWorkBook.Close()
                    PobjEXCEL.Fnc_Release_Object(wksWorkBook, Excel.ReleaseCOM.FinalRelease)
                    appExcel.Quit()
                    PobjEXCEL.Fnc_Release_Object(appExcel, Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception
                End Try
            End Try
        Catch ex As Exception
            '例外エラー
            SysMsg.MessageID = SysMsg.ID.EXCP_ERR
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Call Common.OutAppLog(ex)
            Return SysConst.Returns.ccError
        End Try

        ' Reached only when no step above returned an error.
        Call PobjEXCEL.FileStart(strExcelName)

        Return SysConst.Returns.ccNormal
    End Function

    ''' <summary>Sub_Set_シート
    ''' 原本シートを写し、ヘッダーと明細を書く
    ''' </summary>
    Private Sub Sub_Set_シート(ByVal objSheets As Object, ByVal strSheetName As String, ByVal lstRows As List(Of DataRow),
                               ByVal objヘッダー As clsヘッダー, ByVal obj管理 As cls管理)

        ' Each group gets a fresh copy of the template placed last, so the copy is Item(Count)
        ' right after.
        objSheets.Item(Common.v8ExcelSheetName).Copy(After:=objSheets.Item(objSheets.Count))
        Dim wksSheet As Object = objSheets.Item(objSheets.Count)
        ' The key becomes the sheet name, so it must fit Excel's sheet-name rules.
        wksSheet.Name = strSheetName

        'ヘッダー
        wksSheet.Range("B2").Value = obj管理.センター
        ' ページ換え条件 indexes this array: 2 with key X gives 仕入先毎, a full-width space, then X. A value
        ' of 0 gives an empty label, and a value outside 0 to 3 throws.
        wksSheet.Range("F2").Value = {"", "使用日毎", "仕入先毎", "納品日毎"}(objヘッダー.ページ換え条件) & "　" & strSheetName
        wksSheet.Range("J2").Value = objヘッダー.開始日付.ToString("yyyy/MM/dd")
        ' Target names 1 to 4 sit in F4 to I4, above the 数量1 to 数量4 columns F to I.
        wksSheet.Range("F4").Value = obj管理.対象1
        wksSheet.Range("G4").Value = obj管理.対象2
        wksSheet.Range("H4").Value = obj管理.対象3
        wksSheet.Range("I4").Value = obj管理.対象4

        '明細 (食品略名チェック 1 は略名)
        Dim objMeisai(lstRows.Count - 1, CstrMeisai.Length - 1) As Object
        For intRow As Integer = 0 To lstRows.Count - 1
            For intCol As Integer = 0 To CstrMeisai.Length - 1
                objMeisai(intRow, intCol) = lstRows(intRow).Item(CstrMeisai(intCol))
            Next
            ' 使用日 must not be null, since CDate of DBNull throws. 納品日 may be null, and then it
            ' keeps the value copied in the inner loop.
            objMeisai(intRow, 0) = CDate(lstRows(intRow).Item("使用日")).ToString("M/d")
            If lstRows(intRow).Item("納品日") IsNot DBNull.Value Then objMeisai(intRow, 1) = CDate(lstRows(intRow).Item("納品日")).ToString("M/d")
            ' A 食品略名チェック of exactly 1 swaps column D to 食品略名; any other value keeps 食品名.
            If objヘッダー.食品略名チェック = 1 Then objMeisai(intRow, 3) = lstRows(intRow).Item("食品略名")
        Next
        ' One write covers the group: 4 rows fill A5:K8.
        wksSheet.Range(wksSheet.Cells(CintMeisaiTopRow, 1), wksSheet.Cells(CintMeisaiTopRow + lstRows.Count - 1, CstrMeisai.Length)).Value = objMeisai

        ' Only the per-sheet reference is released here; Export releases the shared collection.
        PobjEXCEL.Fnc_Release_Object(wksSheet, Excel.ReleaseCOM.FinalRelease)
    End Sub

    ''' <summary>clsヘッダー
    ''' ヘッダークラス (ページ換え条件 1:使用日毎 2:仕入先毎 3:納品日毎)
    ''' </summary>
    Public Class clsヘッダー
        Public Property 開始日付 As Date
        Public Property 食品略名チェック As Integer
        Public Property ページ換え条件 As Integer
    End Class

    ''' <summary>cls管理
    ''' パラメータ (対象名・センター名)
    ''' </summary>
    Public Class cls管理
        Public Property 対象1 As String
        Public Property 対象2 As String
        Public Property 対象3 As String
        Public Property 対象4 As String
        Public Property センター As String
        Public Property グループ献立区分 As String
    End Class

End Class

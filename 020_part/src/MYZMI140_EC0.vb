Imports ItsAppBase
Imports ItsAppBase.SysConst

'************************************************************************************************
'　処理概要：              給食日誌 EXCELファイル作成クラス
'　　　　　　              原本シートを日ごとに複写し（シート名 M月d日）、その日の献立と食品を書く。
'************************************************************************************************
Public Class MYZMI140_EC0
    Implements IDisposable

#Region " 定数定義 "
    Private Const CintMeisaiTopRow As Integer = 6       '明細の開始行
    ''' <summary>
    ''' Each detail row spans five cells from this column, A to E.
    ''' </summary>
    Private Const CintMeisaiLeftCol As Integer = 1      '明細の開始列

    ''' <summary>
    ''' These are the column names of dttData; 曜日 is read from the data, not computed from 日付.
    ''' </summary>
    Private Class DT列名
        Public Const 日付 As String = "日付"
        Public Const 曜日 As String = "曜日"
        Public Const 献立名 As String = "献立名"
        Public Const 人数 As String = "人数"
        Public Const 料理名 As String = "料理名"
        Public Const 食品名 As String = "食品名"
        Public Const 一人分 As String = "一人分"
        Public Const 納入業者 As String = "納入業者"
        Public Const アレルギー As String = "アレルギー"
    End Class
#End Region

#Region " 宣言 "
    Public Class clsヘッダー
    End Class

    Private PobjEXCEL As New ItsEditFile.Excel
    Private disposedValue As Boolean = False
#End Region

#Region " 初期処理・後始末 "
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

#Region " EXCEL出力 "
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttData As DataTable) As Returns
        Dim strOrgFileName As String = IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
        Dim strExcelFileName As String = IO.Path.Combine(Common.KONPath, Common.v8ExcelName)
        Try
            Dim typExcel As Type = CreateObject("Excel.Application").GetType()
            ' This class uses the Success and Failure codes.
            If PobjEXCEL.StartUp() <> Returns.Success Then
                Return Returns.Failure
            End If
            '原本・出力ファイルの拡張子をExcelの保存形式に合わせる
            Dim strExtension As String = PobjEXCEL.ExcelFileExtension
            strOrgFileName = IO.Path.ChangeExtension(strOrgFileName, strExtension)
            strExcelFileName = IO.Path.ChangeExtension(strExcelFileName, strExtension)
            ' Checked before the delete and copy, so a missing or busy file leaves the old output
            ' untouched.
            If Fnc_CHK_ExcelFile(strOrgFileName, strExcelFileName) <> Returns.Success Then
                Return Returns.Failure
            End If
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strExcelFileName))
            ' File.Delete does nothing when the file is missing; the copy then writes a fresh
            ' template.
            IO.File.Delete(strExcelFileName)
            IO.File.Copy(strOrgFileName, strExcelFileName, True)

            Dim objApp As Object = Activator.CreateInstance(typExcel)
            Dim objBook As Object = objApp.Workbooks.Open(strExcelFileName)
            Try
                Dim objSheets As Object = objBook.Worksheets
                ' Screen updating stays off while the sheets are built row by row.
                objApp.ScreenUpdating = False
                Dim objSheet As Object = Nothing
                ' These four values carry state across rows: the current sheet, the next row, the
                ' last 料理名 and the current day.
                Dim intRow As Integer = 0
                Dim str料理名 As String = Nothing
                Dim dtmDay As Date = Date.MinValue
                For Each dtrDR As DataRow In dttData.Rows
                    '日が変われば原本シートを複写してヘッダーを書く
                    If CDate(dtrDR.Item(DT列名.日付)) <> dtmDay Then
                        dtmDay = CDate(dtrDR.Item(DT列名.日付))
                        objSheets.Item(Common.v8ExcelSheetName).Copy(After:=objSheets.Item(objSheets.Count))
                        objSheet = objSheets.Item(objSheets.Count)
                        objSheet.Name = dtmDay.ToString("M月d日")
                        ' B3 gets the date as yyyy/MM/dd with the 曜日 value in parentheses.
                        objSheet.Range("B3").Value = dtmDay.ToString("yyyy/MM/dd") & "(" & SysValope.ObjToStr(dtrDR.Item(DT列名.曜日)) & ")"
                        objSheet.Range("E3").Value = SysValope.ObjToStr(dtrDR.Item(DT列名.献立名))
                        objSheet.Range("G3").Value = SysValope.ObjToDec(dtrDR.Item(DT列名.人数))
                        ' Each new day restarts at row 6 and forgets the last 料理名, so the first
                        ' row of a day always shows its dish.
                        intRow = CintMeisaiTopRow
                        str料理名 = Nothing
                    End If
                    '料理名は変わった行だけ書く
                    Dim objValues(0, 4) As Object
                    ' 料理名 is written only when it differs from the row above: X, X, Y give X,
                    ' blank, Y in rows 6 to 8.
                    If SysValope.ObjToStr(dtrDR.Item(DT列名.料理名)) <> str料理名 Then
                        str料理名 = SysValope.ObjToStr(dtrDR.Item(DT列名.料理名))
                        objValues(0, 0) = str料理名
                    End If
                    objValues(0, 1) = SysValope.ObjToStr(dtrDR.Item(DT列名.食品名))
                    objValues(0, 2) = SysValope.ObjToDec(dtrDR.Item(DT列名.一人分))
                    objValues(0, 3) = SysValope.ObjToStr(dtrDR.Item(DT列名.納入業者))
                    objValues(0, 4) = SysValope.ObjToStr(dtrDR.Item(DT列名.アレルギー))
                    ' Each data row is one write of A to E: 料理名, 食品名, 一人分, 納入業者, アレルギー.
                    objSheet.Range(objSheet.Cells(intRow, CintMeisaiLeftCol), objSheet.Cells(intRow, CintMeisaiLeftCol + 4)).Value = objValues
                    intRow += 1
                Next
                objApp.ScreenUpdating = True

                '原本シートを削除
                objApp.DisplayAlerts = False
                ' Deleting the template with alerts off avoids the confirmation; only the dated
                ' copies remain.
                objSheets.Item(Common.v8ExcelSheetName).Delete()
                objApp.DisplayAlerts = True
                objSheets.Item(1).Select()

                If PobjEXCEL.ExcelSaveAs(objApp, objBook, strExcelFileName) <> Returns.Success Then
                    Return Returns.Failure
                End If
            Finally
                ' Alerts are turned off so Close does not stop on a save prompt, including on the
                ' failure paths.
                objApp.DisplayAlerts = False
                objBook.Close()
                objApp.Quit()
            End Try
        Catch ex As Exception
            ' E1007 is used both here and for the file checks.
            SysMsg.MessageID = SysMsg.ID.E1007
            SysMsg.MessageItem1 = ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return Returns.Failure
        End Try

        ' Opened only after a successful save.
        PobjEXCEL.FileStart(strExcelFileName)
        Return Returns.Success
    End Function

    ''' <summary>
    ''' Checks run in order: template missing, template in use, output in use. The first hit is the
    ''' only message, and Success comes back only when none apply.
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal strOrgExcelName As String, ByVal strExcelName As String) As Returns
        Dim strMsg As String = String.Empty
        If Not IO.File.Exists(strOrgExcelName) Then
            strMsg = "原本EXCELファイルが存在しません。"
        ElseIf PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
            strMsg = "原本EXCELファイルが使用中です。"
        ElseIf PobjEXCEL.CheckFileUsing(strExcelName) Then
            strMsg = "出力EXCELファイルが使用中です。"
        Else
            Return Returns.Success
        End If
        SysMsg.MessageID = SysMsg.ID.E1007
        SysMsg.MessageItem1 = strMsg
        SysMsg.MessageItem2 = Common.ProgramName
        SysMsg.MessageDsp()
        Return Returns.Failure
    End Function
#End Region

End Class

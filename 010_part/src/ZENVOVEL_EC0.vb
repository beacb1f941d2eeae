' Fills an Excel report from a template workbook, using late-bound COM and the shared
' ItsEditFile.Excel helper. Export builds the template and output paths and gives both the
' extension the helper reports. It checks the files, copies the template over the output and opens
' the copy. It then writes the header cells and the detail pages and saves the workbook. Detail
' rows are buffered 25 at a time, and each block goes onto its own 31-row page copied from the
' sheet's first page. Each COM object fetched is released in a Finally block through the helper,
' which the class disposes.
Imports ItsAppBase
Imports ItsEntity
Imports ItsEditFile
Imports ItsCustom

Public Class ZENVOVEL_EC0
    Implements IDisposable

    ''' <summary>
    ''' Height of one printed page in sheet rows; page n (zero-based) spans rows 31*n+1 to 31*n+31,
    ''' so page 1 is rows 32 to 62.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 31
    ''' <summary>
    ''' Row offset within a page where detail data starts.
    ''' </summary>
    Private Const CintMeisaiTopRow As Integer = 6
    ''' <summary>
    ''' Detail rows per block, which fill page rows 6 to 30 and leave row 31 for the total line.
    ''' </summary>
    Private Const CintMeisaiRowNum As Integer = 25
    ''' <summary>
    ''' Blocks per page; with a value of 1, intSplit returns to 0 after every flush, so each block
    ''' starts a new page.
    ''' </summary>
    Private Const CintMeisaiSplitNum As Integer = 1
    ''' <summary>
    ''' Column stride between side-by-side blocks on one page; it only matters when more than one
    ''' block fits per page.
    ''' </summary>
    Private Const CintSplitColNum As Integer = 12
    ''' <summary>
    ''' Detail data starts in column B (column index 2).
    ''' </summary>
    Private Const CintMeisaiLeftCol As Integer = 2


    ''' <summary>
    ''' Helper shared by every method here for startup, file checks, saving and COM release; Dispose
    ''' disposes it.
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel
#Region "クラス初期化・破棄処理"

    Public Sub New()
        Initialize()
    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Private Sub Initialize()

    End Sub

#End Region

#Region "オブジェクトの解放処理"

    ''' <summary>
    ''' 各オブジェクトの解放処理を行う
    ''' </summary>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The disposedValue flag turns repeated Dispose calls into no-ops, so the helper is
        ' disposed at most once.
        If Not Me.disposedValue Then
            If disposing Then
                ' 他の状態を解放します (マネージ オブジェクト)。
                PobjEXCEL.Dispose()
            End If

            ' 他の共有リソースを解放します
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic はこのコードを追加して、正しく実装可能な Dispose を使用できるようにします。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

#Region "クラス定義"
    ''' <summary>
    ''' Carries only the target month; only its year and month are printed, in D2.
    ''' </summary>
    Public Class clsヘッダー
        Public Property 対象年月 As Date
    End Class

#End Region


    ''' <summary>
    ''' Returns Successful, System_error for startup, save or unexpected failures, or Business_error
    ''' when the file check fails. On success it opens the saved file through FileStart.
    ''' </summary>
    Public Function Export(objヘッダー As clsヘッダー, dttData As DataTable) As SysConst.Returns

        Dim strOrgExcelPath As String
        Dim strExcelPath As String
        Try
            strOrgExcelPath = System.IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            strExcelPath = System.IO.Path.Combine(Common.KONPath, Common.v8ExcelName)

            ' The type is taken from a created Excel.Application object so the working instance
            ' can later be made through Activator.CreateInstance.
            Dim typExcel As Type = CreateObject("Excel.Application").GetType()

            If PobjEXCEL.StartUp <> SysConst.Returns.Successful Then Return SysConst.Returns.System_error

            Dim strExt As String = PobjEXCEL.ExcelFileExtension
            ' If the helper reports ".xlsx" and the configured name ends in ".xls", the path
            ' becomes the same directory and base name with ".xlsx". Only the file side is
            ' lower-cased, so strExt is compared as returned.
            If System.IO.Path.GetExtension(strOrgExcelPath).ToLower <> strExt Then
                strOrgExcelPath = System.IO.Path.GetDirectoryName(strOrgExcelPath) & "\" _
                                    & System.IO.Path.GetFileNameWithoutExtension(strOrgExcelPath) & strExt
            End If
            If System.IO.Path.GetExtension(strExcelPath).ToLower <> strExt Then
                strExcelPath = System.IO.Path.GetDirectoryName(strExcelPath) & "\" _
                                    & System.IO.Path.GetFileNameWithoutExtension(strExcelPath) & strExt
            End If

            ' A failed check is reported to the caller as Business_error, even though the check
            ' itself returns System_error.
            If Fnc_CHK_ExcelFile(typExcel, strOrgExcelPath, strExcelPath) <> SysConst.Returns.Successful Then
                Return SysConst.Returns.Business_error
            End If
            ' ディレクトリがない場合は作成する
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strExcelPath)) = False Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strExcelPath))
            End If
            ' Delete does not throw for a missing file, and Copy then overwrites; the template
            ' itself is never opened for writing.
            System.IO.File.Delete(strExcelPath)
            System.IO.File.Copy(strOrgExcelPath, strExcelPath, True)
            Dim objEXCEL As Object = New Object
            Dim objBOOKS As Object
            Dim objDOC As Object
            Dim objSHEET As Object
            Dim objWORKSHEET As Object

            Try
                objEXCEL = Activator.CreateInstance(typExcel)
                objBOOKS = objEXCEL.Workbooks

                ' 原本ファイルの場合
                objDOC = objBOOKS.Open(strExcelPath)

                objWORKSHEET = objDOC.Worksheets
                ' The sheet is looked up by name; if it is missing, the COM call throws and the
                ' outer Catch reports it.
                objSHEET = objWORKSHEET.Item(Common.v8ExcelSheetName)


                objSHEET.Select()
                ' Screen updating stays off only while cells are written; the inner Finally turns
                ' it back on even when a writer throws, before the outer Catch runs.
                objEXCEL.ScreenUpdating = False

                Try
                    Sub_Set_ヘッダー(objSHEET, objヘッダー)
                    Sub_Set_明細(objSHEET, dttData)
                Finally
                    objEXCEL.ScreenUpdating = True
                End Try

                ' A failed save returns System_error, but the Finally below still closes and
                ' releases everything.
                If PobjEXCEL.ExcelSaveAs(objEXCEL, objDOC, strExcelPath) = SysConst.Returns.Successful Then
                Else
                    Return SysConst.Returns.System_error
                End If

            Finally
                ' Objects are released in reverse order of acquisition: sheet, sheets collection,
                ' workbook after Close, Workbooks, then the application after Quit. Each step has
                ' its own Try so one failure, or a variable never assigned, does not skip the
                ' rest.
                Try : PobjEXCEL.Fnc_Release_Object(objSHEET, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objWORKSHEET, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
                Try : objDOC.Close() : PobjEXCEL.Fnc_Release_Object(objDOC, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objBOOKS, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
                Try : objEXCEL.Quit() : PobjEXCEL.Fnc_Release_Object(objEXCEL, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
            End Try

        Catch ex As Exception
            ' The message shows the failing member, source and text of the exception, and the
            ' exception is also logged.
            SysMsg.MessageID = SysMsg.ID.Ex_00004
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf _
                                & ex.Source & SysConst.Chars.CrLf _
                                & ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)

            Return SysConst.Returns.System_error
        End Try
        ' Reached only when the save succeeded, since every failure path returns earlier.
        PobjEXCEL.FileStart(strExcelPath)
        Return SysConst.Returns.Successful

    End Function

#Region "共通関数"
    ''' <summary>
    ''' Checks run in order: Excel type, template existence, template in use, output in use. The
    ''' first failure sets strMsg and throws into the shared Catch, which shows WF_00003 with that
    ''' text and the program name. If a helper call throws instead, strMsg is still empty.
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type, ByVal strOrgExcelName As String, _
                                       ByVal strExcelName As String) As SysConst.Returns


        Dim strMsg As String = String.Empty
        Try
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If
            If System.IO.File.Exists(strOrgExcelName) = False Then
                strMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMsg)
            End If
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
                strMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If

            If PobjEXCEL.CheckFileUsing(strExcelName) Then
                strMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If
        Catch ex As Exception
            SysMsg.MessageID = SysMsg.ID.WF_00003
            SysMsg.MessageItem1 = strMsg
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)

            Return SysConst.Returns.System_error
        End Try

        Return SysConst.Returns.Successful
    End Function


#End Region

    Private Sub Sub_Set_ヘッダー(objSheet As Object, objヘッダー As clsヘッダー)
        Dim objRange As Object
        Dim date開始日 As Date
        Dim date終了日 As Date
        Try
            ' ヘッダー
            With objSheet
                objRange = .Range("D2")
                ' objRange is reused for each cell, so each block releases it in its own Finally
                ' before the next assignment.
                objRange.Value = objヘッダー.対象年月.ToString("yyyy　年　MM　月分")
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        Try
            ' ヘッダー
            With objSheet
                objRange = .Range("E4")
                objRange.Value = System.DateTime.Now.ToString("yyyy/MM/dd HH:mm")
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        Dim str単価期間 As String = String.Empty
        Dim str単価作成者 As String = String.Empty
        ' Both Using blocks dispose the master accessor and the parameter record once the two
        ' strings are read.
        Using objMst As New Master()
            Using objPARAM As New FDPARAF()
                ' If the record is not found, both strings stay empty and D3 shows "()". If either
                ' date fails to convert, the period stays empty but the creator name is still set.
                If objMst.GetFDPARAF(Master.パラメータ取得区分.固定キー, objPARAM) = SysConst.Returns.Successful Then
                    If SysValope.ObjTryToDate(objPARAM.PARROCKDATE, date開始日) = SysConst.Returns.Successful AndAlso _
                       SysValope.ObjTryToDate(objPARAM.PARUPDDATE, date終了日) = SysConst.Returns.Successful Then
                        str単価期間 = date開始日.ToString("yyyy/MM/dd") & " ～ " & date終了日.ToString("yyyy/MM/dd")
                    End If
                    str単価作成者 = objPARAM.PARCNAME
                End If
            End Using
        End Using

        Try
            ' ヘッダー
            With objSheet
                objRange = .Range("D3")
                objRange.Value = "(" & str単価期間 & ")"
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        Try
            ' ヘッダー
            With objSheet
                objRange = .Range("G4")
                objRange.Value = str単価作成者
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try
    End Sub
    ''' <summary>
    ''' Packs the table rows into 25-by-11 blocks and writes each block to a page. A block is
    ''' flushed when it is full or when 発注用分類 changes. For example, 30 rows of class 1 followed by 3
    ''' rows of class 2 give page 0 with 25 rows, page 1 with 5 rows and page 2 with 3 rows.
    ''' </summary>
    Private Sub Sub_Set_明細(objSheet As Object, dttData As DataTable)
        ' Column names read from each DataRow in this order; they map left to right onto sheet
        ' columns B through L.
        Dim awCols() As String = {"番号", "区分", "商品規格", "発注用銘柄条件12", "発注用銘柄条件34", "数量", "ダミー", "単位", "単価", "備考", "サンプル"}
        Dim aw明細(CintMeisaiRowNum - 1, awCols.Length - 1) As Object
        Dim intPage As Integer = 0
        Dim intSplit As Integer = 0
        Dim intMeisaiCnt As Integer = 0
        ' -1 marks that no row has been read yet, so the first row never triggers a class-change
        ' flush.
        Dim int発注用分類 As Integer = -1
        Dim str発注用分類名 As String = String.Empty

        For Each objRow As DataRow In dttData.Rows
            If intMeisaiCnt = CintMeisaiRowNum Or
                    (SysValope.ObjToInt(objRow("発注用分類")) <> int発注用分類 And int発注用分類 > -1) Then

                If intSplit = 0 Then
                    ' Page setup runs only for the first block on a page, before that block's data
                    ' is written.
                    Sub_Set_ページ(objSheet, intPage, int発注用分類, str発注用分類名)
                End If

                Sub_Set_明細データ(objSheet, intPage, intSplit, aw明細)

                ' ReDim without Preserve empties the buffer. A short block therefore leaves
                ' Nothing in its unused rows, which write blanks.
                ReDim aw明細(CintMeisaiRowNum - 1, awCols.Length - 1)
                intMeisaiCnt = 0
                intSplit += 1
                If intSplit = CintMeisaiSplitNum Then
                    intSplit = 0
                    intPage += 1
                End If
            End If
            int発注用分類 = SysValope.ObjToInt(objRow("発注用分類"))
            str発注用分類名 = SysValope.ObjToStr(objRow("発注用分類名"))
            For i As Integer = 0 To awCols.Length - 1
                Dim wstrColName As String = awCols(i)
                ' ToString turns every value, including DBNull, into a string, so Excel receives
                ' text.
                aw明細(intMeisaiCnt, i) = objRow(wstrColName).ToString
            Next
            intMeisaiCnt += 1
        Next

        ' aw明細(0,0) is non-Nothing only if at least one row was buffered since the last flush. An
        ' empty table writes no page, leaving page 0 as the template has it apart from the header.
        If aw明細(0, 0) IsNot Nothing Then
            If intSplit = 0 Then

                Sub_Set_ページ(objSheet, intPage, int発注用分類, str発注用分類名)
            End If

            Sub_Set_明細データ(objSheet, intPage, intSplit, aw明細)
        End If
    End Sub

    ''' <summary>
    ''' Builds page intPage. For pages after the first, it copies rows 1 to 31 and inserts them at
    ''' row 31*intPage+1; for page 2 that is row 63, right after page 1. It then clears the data
    ''' rows, sets row heights and writes the page number, class code and class name.
    ''' </summary>
    Private Sub Sub_Set_ページ( _
                               ByVal objSheet As Object _
                             , ByVal intPage As Integer _
                             , ByVal int発注用分類 As Integer _
                             , ByVal str発注用分類名 As String)
        Dim objRange As Object
        Dim objInsertRange As Object
        Dim intTargetRow As Integer
        intTargetRow = CintPageRowNum * intPage + 1

        Try
            If intPage <> 0 Then
                objRange = objSheet.Rows("1:" & CintPageRowNum.ToString)
                objInsertRange = objSheet.Rows(intTargetRow.ToString & ":" & intTargetRow.ToString)
                ' Copy followed by Insert on whole rows inserts the copied rows and pushes
                ' everything below them down.
                objRange.copy()
                objInsertRange.Insert()
            End If
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objInsertRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        ' ClearContents on page rows 6 to 31 removes values carried over from page 0, including
        ' the total row, but keeps formatting.
        intTargetRow = CintPageRowNum * intPage + CintMeisaiTopRow
        Dim intBtmRow As Integer = CintPageRowNum * intPage + CintPageRowNum
        Try
            objRange = objSheet.Rows(intTargetRow.ToString & ":" & intBtmRow.ToString)
            objRange.ClearContents()
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        ' Row heights are set explicitly on every page: rows 1 to 4 get 18.75, 22, 16.5 and 27,
        ' rows 6 to 30 get 28.5, and row 31 gets 13.5. Row 5 is left as copied.
        intTargetRow = CintPageRowNum * intPage + 1
        ' ヘッダー行高
        Try
            With objSheet
                objRange = .Range("A" & intTargetRow & ":M" & intTargetRow)
                objRange.RowHeight = 18.75
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + 2
        ' ヘッダー行高
        Try
            With objSheet
                objRange = .Range("A" & intTargetRow & ":M" & intTargetRow)
                objRange.RowHeight = 22
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + 3
        ' ヘッダー行高
        Try
            With objSheet
                objRange = .Range("A" & intTargetRow & ":M" & intTargetRow)
                objRange.RowHeight = 16.5
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + 4
        ' ヘッダー行高
        Try
            With objSheet
                objRange = .Range("A" & intTargetRow & ":M" & intTargetRow)
                objRange.RowHeight = 27
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try


        intTargetRow = CintPageRowNum * intPage + 6
        ' 明細行高
        Try
            With objSheet
                ' This range covers the 25 detail rows, page rows 6 to 30.
                objRange = .Range("A" & intTargetRow & ":M" & intTargetRow + CintMeisaiRowNum - 1)
                objRange.RowHeight = 28.5
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + CintPageRowNum
        ' 合計行高
        Try
            With objSheet
                objRange = .Range("A" & intTargetRow & ":M" & intTargetRow)
                objRange.RowHeight = 13.5
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + 1
        ' ページ
        Try
            With objSheet
                objRange = .Range("K" & intTargetRow.ToString)
                ' The page label is one-based, so page index 0 prints "1 頁".
                objRange.Value = (intPage + 1).ToString & " 頁"
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + 3
        ' 発注用分類
        Try
            With objSheet
                objRange = .Range("B" & intTargetRow.ToString)
                ' The class code goes in B3 of the page and the class name in B4.
                objRange.Value = int発注用分類
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try

        intTargetRow = CintPageRowNum * intPage + 4
        ' 発注用分類名
        Try
            With objSheet
                objRange = .Range("B" & intTargetRow.ToString)
                objRange.Value = str発注用分類名
            End With
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' <summary>
    ''' Writes the whole block with one Range.Value assignment. The top-left cell is row page*31+6,
    ''' column split*12+2; page 1, split 0 gives B37 to L61. The range is sized from the row
    ''' constant and the array's second dimension, so it matches the 25-by-11 buffer.
    ''' </summary>
    Private Sub Sub_Set_明細データ(objSheet As Object, intPage As Integer, intSplit As Integer, ByVal objSet明細DT As Object(,))
        Dim objCell As Object
        Dim objFromCell As Object
        Dim objToCell As Object
        Dim objRange As Object

        Try
            Dim intTargetCol As Integer = intSplit * CintSplitColNum + CintMeisaiLeftCol
            Dim intTopRow As Integer = intPage * CintPageRowNum + CintMeisaiTopRow

            objCell = objSheet.Cells
            ' Cells(row, column) goes through the Cells collection's default item; both corner
            ' cells are released along with the range.
            objFromCell = objCell(intTopRow, intTargetCol)
            objToCell = objCell(intTopRow + CintMeisaiRowNum - 1, intTargetCol + objSet明細DT.GetLength(1) - 1)
            objRange = objSheet.Range(objFromCell, objToCell)
            objRange.Value = objSet明細DT
        Finally
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objFromCell, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objToCell, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objCell, Excel.ReleaseCOM.Release) : Catch ex As Exception : End Try
        End Try
    End Sub


End Class

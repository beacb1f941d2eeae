' Builds an Excel workbook from two DataTables through late-bound COM automation: main rows are
' days (SDKYMD, 曜日, GOKEI and head counts), and sub rows are the dishes and foods of each day
' (SDMYMD). Export copies a template workbook to the output path and opens it. For each week
' covered by the main rows, it copies the first sheet, names the copy after the week's start date
' and fills it. At the end it deletes that template sheet, saves the file and opens it. Food lines
' of a week go into one Object array with six columns per weekday, which grows as needed and is
' written with a single Range assignment. Pint明細数 carries the highest used row between the detail
' methods, and COM objects are released through PobjEXCEL in Finally blocks.
Option Explicit On

Imports System.IO
Imports ItsEditFile
Imports ItsAppBase
Imports ItsAppBase.SysValope

''' <summary>
''' エクセル出力クラス (<see cref="System.Data.DataTable"/> -> EXCEL)
''' </summary>
''' <remarks></remarks>
Public Class SKYHI020_EC0
    Implements IDisposable

#Region "クラス定数定義"
    Private Const CintPageRowNum As Integer = 57
    Private Const CintMeisaiTopRow As Integer = 13
    Private Const CintMeisaiFootRow As Integer = 53
    ''' <summary>
    ''' Number of detail rows the template provides, rows 10 to 49; it sizes the starting detail
    ''' array and sets how many rows Sub_SetExcel_食品データ inserts when a week needs more.
    ''' </summary>
    Private CintMeisaiRowNum As Integer = 40
    ''' <summary>
    ''' Width of the detail array and of the written range A:AP: seven weekdays times six columns
    ''' each, with day offsets 0, 6, …, 36 set in Sub_Set_食品情報.
    ''' </summary>
    Private Const CintSplitColNum As Integer = 42

    '行種別名称
    Public Const PstrShok90 As String = "90"    '小計

    Public Const PintKenky999 As Integer = 999          '見出し表題（目の子計）
    Public Const PintHoknjo999 As Integer = 999       '見出し表題（目の子計）

#End Region

    Public Property obj損耗率 As Object
#Region "列挙型定義"
    ''' <summary>
    ''' Values match the Excel object model's numeric constants, so they can be passed to late-bound
    ''' calls as plain numbers.
    ''' </summary>
    Private Enum XlBorderWeight
        xlMedium = -4138
        xlHairline = 1
        xlThin = 2
        xlThick = 4
    End Enum

    Private Enum XlBordersIndex
        None = -1
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
    End Enum

    Private Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignCenterAcrossSelection = 7
        xlHAlignDistributed = -4117
        xlHAlignFill = 5
        xlHAlignGeneral = 1
        xlHAlignJustify = -4130
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum

    Private Enum XlLineStyle
        xlContinuous = 1
        xlDashDot = 4
        xlDashDotDot = 5
        xlSlantDashDot = 13
        xlDash = -4115
        xlDot = -4118
        xlDouble = -4119
        xlLineStyleNone = -4142
    End Enum

    Private Enum XlVAlign
        xlVAlignBottom = -4107
        xlVAlignCenter = -4108
        xlVAlignDistributed = -4117
        xlVAlignJustify = -4130
        xlVAlignTop = -4160
    End Enum
#End Region

#Region "クラス変数定義"
    ''' <summary>
    ''' Helper that starts Excel, checks file locks, releases COM objects, saves and opens the
    ''' result; it is disposed together with this object.
    ''' </summary>
    Private PobjEXCEL As New ItsEditFile.Excel
    ''' <summary>
    ''' Tax rate in percent; the price functions multiply tax-exclusive prices by 1 + Pdec税率 × 0.01.
    ''' </summary>
    Private Pdec税率 As Decimal = 0
    ''' <summary>
    ''' Highest detail row index in use on the current sheet; Sub_SetExcel_明細 resets it to 39 for
    ''' each sheet and the detail writers raise it as the shared array grows.
    ''' </summary>
    Private Pint明細数 As Integer = 0

#End Region

#Region "クラス・ヘッダークラス定義"
    ''' <summary>
    ''' Print options passed to Export: 作成年 and 作成月 give the month whose last day caps the row 3
    ''' headings, 対象区分 = 2 allows per-grade lines, 漢字表示 picks kanji or kana names, 食品名表示区分 0, 1 or 2
    ''' picks short, full or ordering names, and 購入先印字 adds the supplier column.
    ''' </summary>
    Public Class clsヘッダー
        Public Property 作成年 As Integer
        Public Property 作成月 As Integer
        Public Property 試案コード As Integer
        Public Property 対象区分 As Integer
        Public Property 購入先印字 As Boolean
        Public Property 漢字表示 As Boolean
        Public Property 食品名表示区分 As Integer
    End Class

#End Region

#Region "クラス・定数クラス定義"
    ''' <summary>
    ''' Excel number formats with positive;negative;zero;text sections; the last three are a single
    ''' space, so only positive values show and zero, negative or text cells look blank.
    ''' </summary>
    Public Class clsフォーマット
        '総重量、正味重量、単価、単体 
        Public Const 総重量 As String = "(##0.00); ; ; "
        Public Const 正味重量 As String = "##0.00; ; ; "
        Public Const 単体 As String = "#,##0.00; ; ; "
        Public Const 単価 As String = "#,0.00; ; ; "
        '総使用量 
        Public Const 総使用量 As String = "##0.00; ; ; "
    End Class

#End Region


    Public Sub New()
        '共通変数への代入
        Call Initialize()
    End Sub

#Region "初期処理"
    Private Sub Initialize()

    End Sub

#End Region

    Private disposedValue As Boolean = False
    ''' <summary>
    ''' Managed cleanup of PobjEXCEL runs only when called from Dispose(); the flag makes repeated
    ''' calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' 終了処理（後処理）
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#Region "画面「エクセル出力」"

#Region "デリゲートメソッド"
    ''' <summary>
    ''' Returns ProcOK after the file is saved and opened. It returns ProcErrEND when the Excel type
    ''' or the files fail their checks, after the user has seen a message. Excel startup or save
    ''' failures, and any caught and reported exception, return ProcErr. Week sheets are cut where a
    ''' row's date equals the last date of its filtered week, so rows are expected in SDKYMD order.
    ''' </summary>
    Public Function Export(ByVal objヘッダー As clsヘッダー, ByVal dttMainDT As DataTable, ByVal dttSubDT As DataTable) As SysConst.Returns

        Dim strOrgExcelFileName As String
        Dim strExcelFileName As String

        Try

            strOrgExcelFileName = Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            strExcelFileName = Path.Combine(Common.KONPath, Common.v8ExcelName)

            ' Creating an instance yields the COM type of Excel.Application; the working instance
            ' is started from this type, and a Nothing type is rejected in Fnc_CHK_ExcelFile.
            Dim typClassType As Type = CreateObject("Excel.Application").GetType()

            If PobjEXCEL.StartUp() <> SysConst.Returns.ProcOK Then
                Return SysConst.Returns.ProcErr
            End If

            Dim excelExtention As String = PobjEXCEL.ExcelFileExtension

            ' Both file names are forced to the extension the helper reports, compared in lower
            ' case, so a name with another extension is looked for under the helper's extension
            ' instead.
            If Path.GetExtension(strOrgExcelFileName).ToLower <> excelExtention Then
                strOrgExcelFileName = Path.GetDirectoryName(strOrgExcelFileName) & "\" & Path.GetFileNameWithoutExtension(strOrgExcelFileName) & excelExtention
            End If

            If Path.GetExtension(strExcelFileName).ToLower <> excelExtention Then
                strExcelFileName = Path.GetDirectoryName(strExcelFileName) & "\" & Path.GetFileNameWithoutExtension(strExcelFileName) & excelExtention
            End If

            ' A failed check has already shown its message, which is why ProcErrEND is returned
            ' rather than ProcErr.
            If Fnc_CHK_ExcelFile(typClassType, strOrgExcelFileName, strExcelFileName) <> SysConst.Returns.ProcOK Then
                Return SysConst.Returns.ProcErrEND
            End If

            If Directory.Exists(Path.GetDirectoryName(strExcelFileName)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(strExcelFileName))
            End If
            ' The output is always rebuilt from the template: the old file is deleted and the copy
            ' overwrites it; a locked output file was already refused by the check above.
            File.Delete(strExcelFileName)
            File.Copy(strOrgExcelFileName, strExcelFileName, True)

            Dim objExcel As Object = New Object
            Dim objBooks As Object
            Dim objBook As Object
            Dim objSheet As Object
            Dim objSheets As Object
            Dim objSheetOrg As Object
            Dim objRange As Object

            Try
                ' The working Excel instance comes from the type obtained at the start.
                objExcel = Activator.CreateInstance(typClassType)
                objBooks = objExcel.Workbooks
                objBook = objBooks.Open(strExcelFileName)
                objSheets = objBook.Worksheets

                ' Screen updating stays off while sheets are copied and filled; the inner Finally
                ' turns it back on even when filling throws.
                objExcel.ScreenUpdating = False

                Try

                    '-------------------------------------------------------+
                    ' 絞込み用にDataTableをDataViewにセット                |
                    '-------------------------------------------------------+
                    Dim dvwMainDT As DataView = Nothing
                    ' DataViews let the same tables be filtered again for each week by resetting
                    ' RowFilter.
                    dvwMainDT = New DataView(dttMainDT)
                    Dim dvwSubDT As DataView = Nothing
                    dvwSubDT = New DataView(dttSubDT)
                    '-------------------------------------------------------+

                    Dim intWEEK_SFT_DAY As Integer = 0
                    Dim strNAME1 As String = String.Empty
                    Dim dtmmin As Date
                    Dim dtmmax As Date
                    Dim dtm最終日 As Date

                    Dim bln改ページ品目データなし As Boolean = False

                    ' Each main row is one day. A new week sheet is built on the first row and on
                    ' the row after one whose date equals the last date of the current week; other
                    ' rows only feed that end-of-week check.
                    For i As Integer = 0 To dttMainDT.Rows.Count - 1


                        Dim drMain_D1 As DataRow = dttMainDT.Rows(i)

                        Dim dtm現在日 As Date
                        ObjTryToDate(drMain_D1.Item("SDKYMD"), dtm現在日)


                        If i = 0 Or bln改ページ品目データなし = True Then

                            '-------------------------------------------------------+
                            ' 対象データの出力範囲を取得                           |
                            '-------------------------------------------------------+
                            If i = 0 Then
                                ' First week: the range runs from the first row's date to the
                                ' following Sunday, the shift being the days left to Sunday (月 6 …
                                ' 日 0). A Thursday first row gives 3, so the sheet covers Thursday
                                ' to Sunday and the Monday to Wednesday blocks stay empty.
                                Select Case drMain_D1.Item("曜日").ToString
                                    Case "月"
                                        intWEEK_SFT_DAY = 6
                                    Case "火"
                                        intWEEK_SFT_DAY = 5
                                    Case "水"
                                        intWEEK_SFT_DAY = 4
                                    Case "木"
                                        intWEEK_SFT_DAY = 3
                                    Case "金"
                                        intWEEK_SFT_DAY = 2
                                    Case "土"
                                        intWEEK_SFT_DAY = 1
                                    Case "日"
                                        intWEEK_SFT_DAY = 0
                                End Select
                                If ObjTryToDate(drMain_D1.Item("SDKYMD"), dtmmin) = SysConst.Returns.ProcOK Then
                                    dtmmax = dtmmin.AddDays(intWEEK_SFT_DAY)
                                End If
                            Else

                                ' Later weeks: dtmmax becomes the Sunday of the current row's
                                ' week, and dtmmin is then moved back to that week's Monday, so
                                ' the range is a full Monday to Sunday week even if its first row
                                ' is not a Monday.
                                dtmmin = dtm現在日

                                Select Case drMain_D1.Item("曜日").ToString
                                    Case "月"
                                        intWEEK_SFT_DAY = 6
                                    Case "火"
                                        intWEEK_SFT_DAY = 5
                                    Case "水"
                                        intWEEK_SFT_DAY = 4
                                    Case "木"
                                        intWEEK_SFT_DAY = 3
                                    Case "金"
                                        intWEEK_SFT_DAY = 2
                                    Case "土"
                                        intWEEK_SFT_DAY = 1
                                    Case "日"
                                        intWEEK_SFT_DAY = 0
                                End Select

                                If ObjTryToDate(drMain_D1.Item("SDKYMD"), dtmmin) = SysConst.Returns.ProcOK Then
                                    dtmmax = dtmmin.AddDays(intWEEK_SFT_DAY)
                                End If
                                ' The cases are Japanese one-character day names, which
                                ' ToString("ddd") gives under a Japanese culture; the shift now
                                ' counts days back to Monday (月 0 … 日 6), so a Wednesday moves
                                ' back 2 days.
                                Dim strDayOfWeek As String = dtmmin.ToString("ddd")
                                Select Case strDayOfWeek
                                    Case "月"
                                        intWEEK_SFT_DAY = 0
                                    Case "火"
                                        intWEEK_SFT_DAY = 1
                                    Case "水"
                                        intWEEK_SFT_DAY = 2
                                    Case "木"
                                        intWEEK_SFT_DAY = 3
                                    Case "金"
                                        intWEEK_SFT_DAY = 4
                                    Case "土"
                                        intWEEK_SFT_DAY = 5
                                    Case "日"
                                        intWEEK_SFT_DAY = 6
                                End Select
                                dtmmin = dtmmin.AddDays(intWEEK_SFT_DAY * -1)

                            End If

                            '-------------------------------------------------------+
                            ' 絞込み処理                                           |
                            '-------------------------------------------------------+

                            Dim dataMainTable As DataTable = Nothing

                            ' The week is every row from dtmmin to dtmmax, both ends included,
                            ' with the bounds inserted as the Dates' default string form.
                            dvwMainDT.RowFilter = "SDKYMD >= '" & dtmmin.ToString & "' AND " & "SDKYMD <= '" & dtmmax.ToString & "'"
                            dataMainTable = dvwMainDT.ToTable

                            ' The current row lies inside the week's range, so the filtered table
                            ' has at least this row; its last row's date is what the end-of-week
                            ' check compares each row with.
                            ObjTryToDate(dataMainTable.Rows(dataMainTable.Rows.Count - 1).Item("SDKYMD"), dtm最終日)

                            ' The week's start date, formatted yyyy.MM.dd followed by ～, becomes
                            ' the new sheet's name.
                            strNAME1 = dtmmin.ToString("yyyy.MM.dd～")

                            ' Copies the template, which stays in the first position until after
                            ' the loop, to the end under this name.
                            Call Sub_Copy_シート(objSheets, strNAME1)
                            '-------------------------------------------------------+
                            ' 絞込み用にDataTableをDataViewにセット                |
                            '-------------------------------------------------------+
                            Dim dataSubTable As DataTable = Nothing

                            ' Dish and food rows are filtered on SDMYMD with the same week bounds.
                            dvwSubDT.RowFilter = "SDMYMD >= '" & dtmmin.ToString & "' AND " & "SDMYMD <= '" & dtmmax.ToString & "'"
                            dataSubTable = dvwSubDT.ToTable

                            ' The previous week's sheet reference is released before the variable
                            ' is reused.
                            If objSheet IsNot Nothing Then
                                PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                            End If
                            objSheet = objSheets.Item(strNAME1)
                            objSheet.Select()

                            ' Day headings go in first; the detail step then fills the day blocks
                            ' and the food area of the same sheet.
                            Call Sub_SetExcel_ヘッダー(objSheet, objヘッダー, dataMainTable, dtmmin, dtmmax)

                            Call Sub_SetExcel_明細(objSheet, objヘッダー, dataMainTable, dataSubTable)

                            bln改ページ品目データなし = False

                        End If

                        ' 2023/03/14 障害No.E-45 start
                        '「改ページ」対象行の後続行が行の中で印字されないように、条件式を「=」に変更しました。
                        If dtm現在日 = dtm最終日 Then
                            ' 2023/03/14 障害No.E-45 end

                            Dim str1 As String = drMain_D1.Item("曜日").ToString

                            ' This row is the week's last date, so the next row starts a new
                            ' sheet.
                            bln改ページ品目データなし = True
                        End If
                    Next


                    ' The template, still sheet 1, is removed; DisplayAlerts is off only around
                    ' the delete so Excel does not ask for confirmation.
                    objSheetOrg = objSheets.Item(1)

                    objExcel.DisplayAlerts = False
                    objSheetOrg.Delete()
                    objExcel.DisplayAlerts = True

                    If objSheet IsNot Nothing Then
                        PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                    End If
                    ' The first week sheet is selected with A1 active, so the saved workbook opens
                    ' there.
                    objSheet = objSheets.Item(1)
                    objSheet.Select()

                    objRange = objSheet.Range("A1")
                    objRange.Select()


                    PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Finally

                    objExcel.ScreenUpdating = True

                End Try

                ' Saving happens after screen updating is restored; a failed save returns ProcErr
                ' and still runs the cleanup below.
                If PobjEXCEL.ExcelSaveAs(objExcel, objBook, strExcelFileName) <> SysConst.Returns.ProcOK Then
                    Return SysConst.Returns.ProcErr
                End If

            Finally

                ' Each release has its own Try so one failure, such as a variable left unset
                ' because an earlier step threw, does not stop the rest; the workbook is closed
                ' and Excel quit before their references are released.
                Try
                    PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

                Try
                    PobjEXCEL.Fnc_Release_Object(objSheets, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

                Try
                    PobjEXCEL.Fnc_Release_Object(objSheetOrg, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

                Try
                    objBook.Close()
                    PobjEXCEL.Fnc_Release_Object(objBook, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

                Try
                    PobjEXCEL.Fnc_Release_Object(objBooks, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

                Try
                    objExcel.Quit()
                    PobjEXCEL.Fnc_Release_Object(objExcel, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

                Try
                    PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
                Catch ex As Exception

                End Try

            End Try

        Catch ex As Exception
            ' Any exception from the steps above is shown with its method, source and message,
            ' logged, and returned as ProcErr, so the file is not opened.
            SysMsg.MessageID = SysMsg.ID.ERR_1007
            SysMsg.MessageItem1 = ex.TargetSite.ToString & SysConst.Chars.CrLf & ex.Source & SysConst.Chars.CrLf & ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return SysConst.Returns.ProcErr
        End Try

        ' Reached only on success: the saved workbook is opened for the user.
        Call PobjEXCEL.FileStart(strExcelFileName)

        Return SysConst.Returns.ProcOK

    End Function

#End Region

    ''' <summary>
    ''' Checks, in order, the Excel type, that the template exists, and that neither the template
    ''' nor the output file is in use. The first failure throws its message, which the Catch shows
    ''' under ERR_1002 with the program name, logs, and turns into ProcErr.
    ''' </summary>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type,
                                        ByVal strOrgExcelName As String,
                                        ByVal strExcelName As String) As SysConst.Returns

        Dim strMessage As String = String.Empty

        Try

            If typClassType Is Nothing = True Then
                strMessage = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMessage)
            End If

            If File.Exists(strOrgExcelName) = False Then
                strMessage = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMessage)
            End If

            If PobjEXCEL.CheckFileUsing(strOrgExcelName) = True Then
                strMessage = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMessage)
            End If

            If PobjEXCEL.CheckFileUsing(strExcelName) = True Then
                strMessage = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMessage)
            End If

        Catch ex As Exception
            SysMsg.MessageID = SysMsg.ID.ERR_1002
            SysMsg.MessageItem1 = strMessage
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()

            Common.OutAppLog(ex)
            Return SysConst.Returns.ProcErr
        End Try

        Return SysConst.Returns.ProcOK

    End Function

    ''' <summary>
    ''' Reports whether a food has an allergy entry: True exactly when the stored procedure call
    ''' returns ProcOK. Each call opens its own connection, and the detail writers call it for every
    ''' food they write.
    ''' </summary>
    Private Function Fnc_CHK_アレルギー(ByVal str食品コード As String) As Boolean

        Dim rtn As SysConst.Returns
        Using dba As New DataAccess(DataAccess.DBConnection.SQLServer)

            Using prm As New DataParam_SQLServer()
                Using tbl As New DataTable

                    prm.Add_In("@i食品コード", str食品コード)
                    rtn = dba.SP_GetData("ELRENOR018S600Check食品アレルギー", prm, tbl)
                    If rtn = SysConst.Returns.ProcOK Then
                        Return True
                    Else
                        Return False
                    End If

                End Using
            End Using
        End Using

        Return False

    End Function

    ''' <summary>
    ''' Puts the first row returned for the food code into objROW and returns ProcOK; any other
    ''' result leaves objROW unchanged and returns ProcErr.
    ''' </summary>
    Private Function Fnc_GET_食品データ取得(ByVal str食品コード As String, ByRef objROW As DataRow) As SysConst.Returns

        Dim rtn As SysConst.Returns
        Using dba As New DataAccess(DataAccess.DBConnection.SQLServer)

            Using prm As New DataParam_SQLServer()
                Using tbl As New DataTable

                    prm.Add_In("@i食品コード", str食品コード)

                    rtn = dba.SP_GetData("ELRENOR018S700Get食品データ", prm, tbl)

                    If rtn = SysConst.Returns.ProcOK Then
                        objROW = tbl.Rows(0)
                    Else
                        Return SysConst.Returns.ProcErr
                    End If

                End Using
            End Using
        End Using

        Return SysConst.Returns.ProcOK

    End Function

#Region "名称取得関数"
    ''' <summary>
    ''' Runs the stored procedure with no parameters and reads, from its first row, the column named
    ''' PARTAISYORYAK followed by the code, so code 3 reads PARTAISYORYAK3; a failed call leaves the
    ''' empty string.
    ''' </summary>
    Private Function Fnc_Get対象名称(ByVal int対象コード As Integer) As String
        Fnc_Get対象名称 = String.Empty

        Dim rtn As SysConst.Returns
        Using dba As New DataAccess(DataAccess.DBConnection.SQLServer)

            Using prm As New DataParam_SQLServer()
                Using tbl As New DataTable

                    rtn = dba.SP_GetData("ELRENOR018S000Get対象名", prm, tbl)

                    If rtn = SysConst.Returns.ProcOK Then
                        Fnc_Get対象名称 = ObjToStr(tbl.Rows(0).Item("PARTAISYORYAK" & int対象コード))
                    End If

                End Using
            End Using
        End Using

    End Function

#End Region

    ''' <summary>
    ''' Writes "M月D日" into row 3 of each day's block for every day from dtm最小日付 to dtm最大日付.
    ''' </summary>
    Private Sub Sub_SetExcel_ヘッダー(ByVal objSheet As Object, ByVal objヘッダー As clsヘッダー, ByVal dttMain As DataTable, ByVal dtm最小日付 As Date, ByVal dtm最大日付 As Date)

        Dim objRange As Object

        Try

            Dim tmp対象年月 As New Date(objヘッダー.作成年, objヘッダー.作成月, 1)
            ' The end is capped at the last day of the header's month, and the loop count is the
            ' difference of the day-of-month numbers. With a 31-day month and a week running from
            ' the 29th into the next month, the end becomes the 31st and three headings are
            ' written.
            Dim tmp月末日 As Date = tmp対象年月.AddMonths(1).AddDays(-1)

            If dtm最大日付 > tmp月末日 Then
                dtm最大日付 = tmp月末日
            End If

            Dim strColumns As String = String.Empty

            Dim strDayOfWeek As String = dtm最小日付.ToString("ddd")
            For i As Integer = 0 To dtm最大日付.Day - dtm最小日付.Day
                strDayOfWeek = dtm最小日付.AddDays(i).ToString("ddd")
                ' Each weekday starts a six-column block: A, G, M, S, Y, AE and AK for 月 to 日.
                Select Case strDayOfWeek
                    Case "月"
                        strColumns = "A"
                    Case "火"
                        strColumns = "G"
                    Case "水"
                        strColumns = "M"
                    Case "木"
                        strColumns = "S"
                    Case "金"
                        strColumns = "Y"
                    Case "土"
                        strColumns = "AE"
                    Case "日"
                        strColumns = "AK"
                End Select

                objRange = objSheet.Range(strColumns & "3")

                objRange.Value = dtm最小日付.AddDays(i).Month & "月" & dtm最小日付.AddDays(i).Day & "日"

            Next i

        Finally

            Try
                PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Fills one week sheet. For each day row it writes the GOKEI total and up to five dish or
    ''' stand-alone food names into that day's block. It also collects every food line of the week
    ''' into one 42 by 40 array, grown as needed and written at the end.
    ''' </summary>
    Private Sub Sub_SetExcel_明細(ByVal objSheet As Object, ByVal objヘッダー As clsヘッダー, ByVal dttMain As DataTable, ByVal dttSub As DataTable)

        Dim objRange As Object

        Try
            Dim drMainRow As DataRow

            ' Indexed (column, row) so that ReDim Preserve, which can resize only the last
            ' dimension, can add rows; Sub_SetExcel_食品データ transposes it for Excel.
            Dim obj明細(CintSplitColNum - 1, CintMeisaiRowNum - 1) As Object

            ' Resets the shared highest-row index to 39, the template's last detail row index, for
            ' this sheet.
            Pint明細数 = CintMeisaiRowNum - 1

            For i As Integer = 0 To dttMain.Rows.Count - 1

                drMainRow = dttMain.Rows(i)

                ' Five rows by one column, matching the five cells of a block's name range such as
                ' A4:A8.
                Dim obj曜日(,) As Object = New Object(4, 0) {}

                Dim intGOKEI As Integer = ObjToInt(drMainRow.Item("GOKEI"))

                Dim dvwSubDT As DataView
                dvwSubDT = New DataView(dttSub)

                Dim dtm対象日 As Date
                ObjTryToDate(drMainRow.Item("SDKYMD"), dtm対象日)

                Dim dttSubテーブル As DataTable = Nothing
                ' Sub rows of this day only.
                dvwSubDT.RowFilter = "SDMYMD = '" & dtm対象日 & "'"
                dttSubテーブル = dvwSubDT.ToTable

                Dim dvwSub献立表合計行 As New DataView(dttSubテーブル)
                Dim dttSub献立表合計行 As DataTable = Nothing
                ' Keeps the day's top-level rows: dish headers, whose food code is 0000000, and
                ' foods outside any dish, whose dish code is 0. This same table drives the food
                ' lines in Sub_Set_明細データ.
                dvwSub献立表合計行.RowFilter = "(SDMSCODE = '0000000' OR SDMRCODE = 0)"
                dttSub献立表合計行 = dvwSub献立表合計行.ToTable

                Dim int明細数 As Integer = 0

                For Each drSubRow As DataRow In dttSub献立表合計行.Rows

                    ' Only five names fit in the block; rows past the fifth are not listed here
                    ' but still get their food lines.
                    If int明細数 > 4 Then
                        ' ５行を超える場合は次の日(曜日)
                        Exit For
                    End If

                    Dim strData As String = String.Empty

                    ' A dish header shows the dish name. A stand-alone food shows FODRAKNM in
                    ' kanji mode, or FODNAME when that is blank. In kana mode it shows
                    ' FODHIRARYAK, or FODRAKNM when that is blank.
                    If drSubRow.Item("SDMSCODE").ToString = "0000000" Then
                        If objヘッダー.漢字表示 = True Then
                            strData = drSubRow.Item("SDMRYORIMEI").ToString
                        Else
                            strData = drSubRow.Item("SDMRYORIHIRAGANA").ToString
                        End If
                    Else
                        If objヘッダー.漢字表示 = True Then
                            If drSubRow.Item("FODRAKNM").ToString.Trim = "" Then
                                strData = drSubRow.Item("FODNAME").ToString
                            Else
                                strData = drSubRow.Item("FODRAKNM").ToString
                            End If
                        Else
                            If drSubRow.Item("FODHIRARYAK").ToString.Trim = "" Then
                                strData = drSubRow.Item("FODRAKNM").ToString
                            Else
                                strData = drSubRow.Item("FODHIRARYAK").ToString
                            End If
                        End If

                    End If

                    obj曜日(int明細数, 0) = strData

                    int明細数 = int明細数 + 1
                Next


                ' GOKEI goes to row 7 of the block's last column (F, L, R, X, AD, AJ, AP) and the
                ' names to rows 4 to 8 of its first column.
                Select Case drMainRow.Item("曜日").ToString
                    Case "月"
                        objRange = objSheet.Range("F7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("A4:A8")
                        objRange.Value = obj曜日

                    Case "火"
                        objRange = objSheet.Range("L7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("G4:G8")
                        objRange.Value = obj曜日

                    Case "水"
                        objRange = objSheet.Range("R7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("M4:M8")
                        objRange.Value = obj曜日
                    Case "木"
                        objRange = objSheet.Range("X7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("S4:S8")
                        objRange.Value = obj曜日
                    Case "金"
                        objRange = objSheet.Range("AD7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("Y4:Y8")
                        objRange.Value = obj曜日
                    Case "土"
                        objRange = objSheet.Range("AJ7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("AE4:AE8")
                        objRange.Value = obj曜日
                    Case "日"
                        objRange = objSheet.Range("AP7")
                        objRange.Value = intGOKEI

                        objRange = objSheet.Range("AK4:AK8")
                        objRange.Value = obj曜日

                End Select

                ' Appends this day's food lines to its column block; the array is passed ByRef, so
                ' a resized array comes back here.
                Call Sub_Set_明細データ(objヘッダー, drMainRow, dttSub献立表合計行, dttSubテーブル, obj明細)

            Next

            ' All days are in the array now, so the whole food area is written with one Range
            ' assignment.
            Call Sub_SetExcel_食品データ(objSheet, obj明細)
        Finally

            Try
                PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Transposes the (column, row) array into Excel's (row, column) order, inserts template rows
    ''' when there are more than 40 lines, and writes the block from A10.
    ''' </summary>
    Private Sub Sub_SetExcel_食品データ(ByVal objSheet As Object, ByVal obj明細(,) As Object)

        Dim objRange As Object

        Try
            ' int列数 holds the last row index and int行数 the last column index, 41, of the detail
            ' data; they become the dimensions of obj食品.
            Dim int列数 As Integer = obj明細.GetLength(1) - 1
            Dim int行数 As Integer = obj明細.GetLength(0) - 1

            Dim obj食品(int列数, int行数) As Object

            For i1 As Integer = 0 To int列数
                For i2 As Integer = 0 To int行数
                    obj食品(i1, i2) = obj明細(i2, i1)
                Next

            Next

            ' 45 detail rows need 45 − 40 = 5 inserted rows, each copied from row 48 so the
            ' formatting continues; the write range then runs A10:AP54.
            If obj明細.GetLength(1) > CintMeisaiRowNum Then

                For i As Integer = 0 To obj明細.GetLength(1) - CintMeisaiRowNum - 1

                    Call Sub_EXCEL_行追加(objSheet)
                Next

            End If

            ' The start row is 13 − 3 = 10 and the end row is the last row index + 10, so 40 rows
            ' give A10:AP49, matching the array's 42 columns and its row count.
            Dim int開始行 As Integer = CintMeisaiTopRow - 3
            Dim int終了行 As Integer = int列数 + 10

            objRange = objSheet.Range("A" & int開始行 & ":AP" & int終了行)

            objRange.Value = obj食品
        Finally

            Try
                PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Turns a day's top-level rows into consecutive lines of obj食品 within that day's column block.
    ''' A dish header expands to its food rows and a stand-alone food to its own rows, with one
    ''' blank line between groups. j is the running row index and starts at 0 for each day.
    ''' </summary>
    Private Sub Sub_Set_明細データ(ByVal objヘッダー As clsヘッダー, ByVal drRow As DataRow, ByVal dtDT_RYO As DataTable, ByVal dttSub As DataTable, ByRef obj食品(,) As Object)

        ' Any exception, such as a Decimal division by zero in the quantity formulas, is passed
        ' on to the caller, which reports it.
        Try

            Dim j As Integer = 0
            Dim i As Integer = 0
            Dim int件数 As Integer = dtDT_RYO.Rows.Count

            For Each drFOD As DataRow In dtDT_RYO.Rows

                Dim dvwSubDT As DataView = Nothing
                dvwSubDT = New DataView(dttSub)

                Dim dttSubテーブル As DataTable = Nothing

                Dim int料理コード As Integer = 0
                Dim str食品コード As String = String.Empty

                int料理コード = ObjToInt(drFOD("SDMRCODE"))
                str食品コード = ObjToStr(drFOD("SDMSCODE"))

                ' A dish header pulls every food of that dish. A food carrying a dish code pulls
                ' rows with the same food code in any dish. A stand-alone food, dish code 0, pulls
                ' its own rows.
                If int料理コード <> 0 Then
                    If str食品コード = "0000000" Then
                        dvwSubDT.RowFilter = "SDMRCODE = " & int料理コード & " AND SDMSCODE <> '0000000' "
                    Else
                        dvwSubDT.RowFilter = "SDMSCODE = '" & str食品コード & "' AND SDMRCODE <> 0 "
                    End If

                    dttSubテーブル = dvwSubDT.ToTable

                    Dim int件数2 As Integer = 0

                    For Each drSUB As DataRow In dttSubテーブル.Rows

                        ' Only the day's very first line stays at row 0; every other line advances
                        ' j first. Dishes with three and two foods land on rows 0 to 2 and 4 to 5,
                        ' with row 3 left blank by the step after the first group.
                        If int件数2 = 0 And i = 0 Then
                        Else
                            j = j + 1
                            ' Past the template's rows, the array is grown to j when it is still
                            ' shorter.
                            If j > CintMeisaiRowNum - 1 Then
                                If obj食品.GetLength(1) - 1 < j Then
                                    ReDim Preserve obj食品(CintSplitColNum - 1, j)
                                End If
                            End If
                        End If
                        ' j is passed ByRef because per-grade output can take several rows and
                        ' leaves j on the last one it used.
                        Call Sub_Set_食品情報(drSUB, drRow, objヘッダー, obj食品, j)

                        int件数2 = int件数2 + 1
                    Next

                Else
                    dvwSubDT.RowFilter = "SDMSCODE = '" & str食品コード & "' AND SDMRCODE = 0 "
                    dttSubテーブル = dvwSubDT.ToTable

                    Dim int件数2 As Integer = 0


                    For Each drSUB As DataRow In dttSubテーブル.Rows
                        If int件数2 = 0 And i = 0 Then
                        Else
                            j = j + 1
                            ' Same growth as above; Pint明細数 also records the new highest row, so
                            ' later days and per-grade lines grow from there.
                            If j > Pint明細数 Then
                                If obj食品.GetLength(1) - 1 < j Then
                                    ReDim Preserve obj食品(CintSplitColNum - 1, j)
                                End If
                                Pint明細数 = j
                            End If
                        End If
                        Call Sub_Set_食品情報(drSUB, drRow, objヘッダー, obj食品, j)

                        int件数2 = int件数2 + 1
                    Next

                End If

                ' After every group but the day's last, one row is skipped to leave the blank
                ' separator.
                If i <> int件数 - 1 Then
                    j = j + 1
                    If j > Pint明細数 Then
                        If obj食品.GetLength(1) - 1 < j Then
                            ReDim Preserve obj食品(CintSplitColNum - 1, j)
                        End If
                        Pint明細数 = j
                    End If
                End If

                i = i + 1
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Writes one food row into the day's six-column block at row int明細位置, or hands it to the
    ''' per-grade writer. The columns are the allergy mark, food name, total weight, usage, HOUNAME
    ''' and, when enabled, supplier.
    ''' </summary>
    Private Sub Sub_Set_食品情報(ByVal drFOD As DataRow, ByVal drRow As DataRow, ByVal objヘッダー As clsヘッダー, ByRef obj明細(,) As Object, ByRef int明細位置 As Integer)

        Dim strFODNAME As String = String.Empty

        Dim strSQL As String = String.Empty

        Dim int列位置 As Integer = 0

        ' Block start column index 0, 6, …, 36 for 月 to 日, matching A, G, …, AK on the sheet.
        Dim strDayOfWeek As String = drFOD.Item("曜日").ToString
        Select Case strDayOfWeek
            Case "月"
                int列位置 = 0
            Case "火"
                int列位置 = 6
            Case "水"
                int列位置 = 12
            Case "木"
                int列位置 = 18
            Case "金"
                int列位置 = 24
            Case "土"
                int列位置 = 30
            Case "日"
                int列位置 = 36
        End Select

        Dim int総数 As Integer
        Dim int区分 As Integer
        '2012/11/30 add start -------------------------------------------------------------->
        Dim int給食区分 As Integer
        '2012/11/30 add end  <--------------------------------------------------------------
        Dim int係数体 As Integer
        Dim dcm給食数3 As Decimal

        int総数 = ObjToInt(drRow.Item("GOKEI"))
        int区分 = ObjToInt(drFOD.Item("SDMGNBKB"))
        '2012/11/30 add start -------------------------------------------------------------->
        int給食区分 = ObjToInt(drFOD.Item("SDMKIKAK"))
        '2012/11/30 add end  <--------------------------------------------------------------
        int係数体 = ObjToInt(drFOD.Item("KYOKEITAI"))
        dcm給食数3 = ObjToDec(drFOD.Item("SDMKOSU"))

        ' The per-grade writer is used only when SDMKIKAK and SDMGNBKB are non-zero, 対象区分 is 2 and
        ' KYOKEITAI is 1, 2 or 3; otherwise the food gets the single row computed below.
        Dim dcm給食数x As Decimal = ObjToDec(drFOD.Item("KYOKOSUU3"))

        '2012/11/30 mod start -------------------------------------------------------------->
        If int給食区分 <> 0 And int区分 <> 0 And objヘッダー.対象区分 = 2 And (int係数体 = 1 Or int係数体 = 2 Or int係数体 = 3) And dcm給食数3 = dcm給食数3 Then
            '学年別供給
            Call Sub_Set_食品詳細_学年別供給(drRow, drFOD, objヘッダー, obj明細, int明細位置, int列位置)

        Else

            Dim decGRSU As Decimal = ObjToDec(drFOD.Item("SDMGSUU"))
            Dim decKOSU As Decimal = ObjToDec(drFOD.Item("SDMKOSU"))
            Dim int正味区分 As Integer = ObjToInt(drFOD("SDMNETKB"))
            Dim decHAIKI As Decimal = ObjToDec(drFOD.Item("FODSEIBN23"))

            Dim decGRSU1 As Decimal = Fnc_Get_重量(decGRSU, decKOSU, decHAIKI)

            Dim decTANKA2 As Decimal = 0
            Dim strKIKKBN1 As String = ObjToStr(drFOD.Item("KIKKBN1")).Trim
            ' Guards the divisions in Fnc_Get_単価: with a KIKKBN1 code it divides by KIKIRISU,
            ' which must then be non-zero, and without one it divides by 100 − FODSEIBN23, which
            ' must then not be 100.
            If (strKIKKBN1 <> "" AndAlso ObjToDec(drFOD.Item("KIKIRISU")) <> 0) OrElse (strKIKKBN1 = "" AndAlso decHAIKI <> 100) Then
                decTANKA2 = Fnc_Get_単価(decGRSU, decKOSU, decHAIKI, strKIKKBN1, drFOD)
            End If

            Dim str食品名称 As String = String.Empty
            Dim dcm総食品総重量 As Decimal = 0.0
            Dim dcm単体使用量 As Decimal = 0.0

            ' With a per-unit count SDMKOSU, usage is count × GOKEI, so 1.5 × 200 gives 300.00,
            ' and the last name column takes HOUNAME.
            If decKOSU <> 0 Then
                Dim decAMT2 As Decimal = decGRSU / decKOSU
                dcm総食品総重量 = Math.Round(decGRSU, 2, MidpointRounding.AwayFromZero)
                dcm単体使用量 = Math.Round(decKOSU * int総数, 2, MidpointRounding.AwayFromZero)
                str食品名称 = ObjToStr(drFOD.Item("HOUNAME"))
            Else
                dcm総食品総重量 = Math.Round(decGRSU, 2, MidpointRounding.AwayFromZero)
                ' Without a count, usage is weight × GOKEI grossed up for waste and scaled by
                ' 0.001: 50 × 200 / (1 − 0.2) × 0.001 = 12.50 at 20 % waste. The Double literals
                ' make this a Double expression, and ObjToDec brings it back to Decimal.
                dcm単体使用量 = Math.Round(ObjToDec(decGRSU * int総数 / (1 - decHAIKI * 0.01) * 0.001), 2, MidpointRounding.AwayFromZero)
                str食品名称 = ""
            End If


            ' Name choice 0 uses short names: FODRAKNM else FODNAME_RYAKU, or in kana FODHIRARYAK,
            ' FODHIRAGANA_RYAKU, FODNAME_RYAKU. Choice 1 uses full names, kana falling back to
            ' FODNAME. Choice 2 uses the ordering name, falling back to FODNAME. Any other value
            ' leaves the name empty.
            Select Case objヘッダー.食品名表示区分
                Case 0
                    If objヘッダー.漢字表示 = True Then '漢字
                        strFODNAME = drFOD("FODRAKNM").ToString

                        If strFODNAME.Trim = "" Then
                            strFODNAME = drFOD("FODNAME_RYAKU").ToString
                        End If
                    Else '  かな
                        strFODNAME = drFOD("FODHIRARYAK").ToString

                        If strFODNAME.Trim = "" Then
                            strFODNAME = drFOD("FODHIRAGANA_RYAKU").ToString

                            If strFODNAME.Trim = "" Then
                                strFODNAME = drFOD("FODNAME_RYAKU").ToString
                            End If
                        End If
                    End If
                Case 1
                    If objヘッダー.漢字表示 = True Then
                        strFODNAME = drFOD("FODNAME").ToString
                    Else
                        strFODNAME = drFOD("FODHIRAGANA").ToString

                        If strFODNAME.Trim = "" Then
                            strFODNAME = drFOD("FODNAME").ToString
                        End If
                    End If

                Case 2
                    strFODNAME = drFOD("FODHACYUMEI").ToString

                    If strFODNAME.Trim = "" Then
                        strFODNAME = drFOD("FODNAME").ToString
                    End If
            End Select

            If objヘッダー.購入先印字 = True Then
                Dim str購入先名 As String = drFOD("SIRRYAKUNM").ToString
            End If

            ' One allergy lookup per food row; ＊ marks a food with an allergy entry and a space
            ' marks the rest.
            If Fnc_CHK_アレルギー(ObjToStr(drFOD("FODKEY"))) = True Then
                obj明細(int列位置, int明細位置) = "＊"
            Else
                obj明細(int列位置, int明細位置) = " "
            End If
            obj明細(int列位置 + 1, int明細位置) = strFODNAME
            obj明細(int列位置 + 2, int明細位置) = dcm総食品総重量
            obj明細(int列位置 + 3, int明細位置) = dcm単体使用量
            obj明細(int列位置 + 4, int明細位置) = str食品名称

            ' The supplier column is written only when enabled, so otherwise its cell keeps
            ' whatever the array already holds.
            If objヘッダー.購入先印字 = True Then
                obj明細(int列位置 + 5, int明細位置) = drFOD("SIRRYAKUNM").ToString
            End If

        End If
        '2012/11/30 add end  <--------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Writes one row per grade group for a food, merging later groups that share a KYOKIKSU value
    ''' and skipping groups with no people; int明細位置 is ByRef and ends on the last row written.
    ''' </summary>
    Private Sub Sub_Set_食品詳細_学年別供給(ByVal drRow As DataRow, ByVal drFOD As DataRow, ByVal objヘッダー As clsヘッダー, ByRef obj明細(,) As Object, ByRef int明細位置 As Integer, ByRef int列位置 As Integer)

        Dim int係数体 As Integer = ObjToInt(drFOD("KYOKEITAI"))

        Dim int明細本数 As Integer = 0
        Dim int総明細数 As Integer = 0

        Dim int総数 As Integer = ObjToInt(drRow.Item("GOKEI"))
        Dim int人数1 As Integer = ObjToInt(drRow.Item("NINZU1"))
        Dim int人数2 As Integer = ObjToInt(drRow.Item("NINZU2"))
        Dim int人数3 As Integer = ObjToInt(drRow.Item("NINZU3"))
        Dim int人数4 As Integer = ObjToInt(drRow.Item("NINZU4"))
        Dim int人数5 As Integer = ObjToInt(drRow.Item("NINZU5"))
        Dim int人数6 As Integer = ObjToInt(drRow.Item("NINZU6"))
        Dim int欠食数 As Integer = ObjToInt(drRow.Item("SYKIN"))
        Dim int他数 As Integer = ObjToInt(drRow.Item("ETCSU"))

        Dim str食品名称 As String = String.Empty

        Select Case objヘッダー.食品名表示区分
            Case 0
                If objヘッダー.漢字表示 = True Then
                    str食品名称 = drFOD("FODRAKNM").ToString

                    If str食品名称.Trim = "" Then
                        str食品名称 = drFOD("FODNAME_RYAKU").ToString
                    End If

                Else
                    str食品名称 = drFOD("FODHIRARYAK").ToString

                    If str食品名称.Trim = "" Then
                        str食品名称 = drFOD("FODHIRAGANA_RYAKU").ToString

                        If str食品名称.Trim = "" Then
                            str食品名称 = drFOD("FODNAME_RYAKU").ToString

                        End If

                    End If

                End If
            Case 1
                If objヘッダー.漢字表示 = True Then
                    str食品名称 = drFOD("FODNAME").ToString

                Else
                    str食品名称 = drFOD("FODHIRAGANA").ToString

                    If str食品名称.Trim = "" Then
                        str食品名称 = drFOD("FODNAME").ToString

                    End If

                End If
            Case 2
                str食品名称 = drFOD("FODHACYUMEI").ToString

                If str食品名称.Trim = "" Then
                    str食品名称 = drFOD("FODNAME").ToString

                End If
        End Select

        Dim objNINZU() As Object

        ' KYOKEITAI sets how the six grades are grouped: 1 gives six groups, 2 three pairs and 3
        ' two halves. The last group also takes SYKIN and ETCSU; with 2 the groups are grades 1+2,
        ' 3+4 and 5+6 plus those counts.
        Select Case int係数体
            Case 1
                int明細本数 = 6
                int総明細数 = 6
                ReDim objNINZU(int明細本数 - 1)
                objNINZU(0) = int人数1
                objNINZU(1) = int人数2
                objNINZU(2) = int人数3
                objNINZU(3) = int人数4
                objNINZU(4) = int人数5
                objNINZU(5) = int人数6 + int欠食数 + int他数

            Case 2
                int明細本数 = 3
                int総明細数 = 3
                ReDim objNINZU(int明細本数 - 1)
                objNINZU(0) = int人数1 + int人数2
                objNINZU(1) = int人数3 + int人数4
                objNINZU(2) = int人数5 + int人数6 + int欠食数 + int他数

            Case 3
                int明細本数 = 2
                int総明細数 = 2
                ReDim objNINZU(int明細本数 - 1)
                objNINZU(0) = int人数1 + int人数2 + int人数3
                objNINZU(1) = int人数4 + int人数5 + int人数6 + int欠食数 + int他数

        End Select

        For j As Integer = 0 To int明細本数 - 1

            Dim decGRSU As Decimal = ObjToDec(drFOD("SDMGSUU"))
            Dim int正味区分 As Integer = ObjToInt(drFOD("SDMNETKB"))

            Dim decHAIKI As Decimal = ObjToDec(drFOD("FODSEIBN23"))

            Dim int給食区分 As Integer = ObjToInt(drFOD("SDMKIKAK"))
            ' The column suffix is j × KYOKEITAI + 1, the first grade of group j. With KYOKEITAI
            ' 2, groups 0, 1 and 2 read suffixes 1, 3 and 5; with 3 they read 1 and 4. HOUNAME
            ' below uses the same suffix.
            Dim dcm給食数 As Decimal = ObjToDec(drFOD("KYOKOSUU" & ((j + 1) * int係数体 - (int係数体 - 1))))

            Dim dcm給食数2 As Decimal = ObjToDec(drFOD("KYOKIKSU" & ((j + 1) * int係数体 - (int係数体 - 1))))

            Dim dcm人数 As Decimal = ObjToDec(objNINZU(j))

            Dim dcm単価3 As Decimal = Fnc_Get_単価_学年別供給内訳(int総数, int係数体, j, drFOD, decGRSU)

            Dim str購入先名 As String = ObjToStr(drFOD("HOUNAME" & (((j + 1) * int係数体 - (int係数体 - 1)))))

            Dim decTanka2 As Decimal = 0

            ' Groups with a count of 0, including ones zeroed by an earlier merge, write nothing.
            If dcm人数 <> 0 Then
                ' Later groups with the same KYOKIKSU are folded into this row. Their head counts
                ' are added here and then zeroed, so the check above skips them. Each fold also
                ' lowers int総明細数 by one. The row-advance check below looks for a later group
                ' with people left.
                For j2 As Integer = j + 1 To int明細本数 - 1
                    If dcm給食数2 = ObjToDec(drFOD("KYOKIKSU" & ((j2 + 1) * int係数体 - (int係数体 - 1)))) Then
                        dcm人数 = dcm人数 + ObjToDec(objNINZU(j2))
                        objNINZU(j2) = 0
                        int総明細数 = int総明細数 - 1
                    End If
                Next

                ' With SDMKIKAK 0 and a waste rate other than 0 or 100, the quantity is weight ×
                ' people grossed up for waste: 40 × 30 × 100 / 80 = 1500 at 20 %. Otherwise it is
                ' KYOKIKSU times the SDKNINZU1 column with this group's suffix.
                If int給食区分 = 0 Then
                    If decHAIKI <> 0 And decHAIKI <> 100 Then
                        decTanka2 = (decGRSU * dcm人数 * 100) / (100 - decHAIKI)
                    Else
                        decTanka2 = dcm給食数2 * ObjToDec(drFOD("SDKNINZU1" & ((j + 1) * int係数体 - (int係数体 - 1))))
                    End If
                Else
                    ' With a per-person count, count × people is rounded up by adding 0.99 and
                    ' truncating: 0.5 × 35 = 17.5 gives 18, while an exact 17 stays 17.
                    decTanka2 = Math.Truncate(ObjToDec(dcm給食数 * dcm人数 + 0.99))

                End If


                Dim decKINGAKU2 As Decimal = Math.Round(dcm単価3 * dcm人数, MidpointRounding.AwayFromZero)

                ' Only the first group's row carries the allergy mark and the name; later groups
                ' show a ditto mark in the name column.
                If j = 0 Then
                    If Fnc_CHK_アレルギー(ObjToStr(drFOD("FODKEY"))) = True Then
                        obj明細(int列位置, int明細位置) = "＊"
                    Else
                        obj明細(int列位置, int明細位置) = " "
                    End If
                    obj明細(int列位置 + 1, int明細位置) = str食品名称
                Else
                    obj明細(int列位置 + 1, int明細位置) = "　　〃"
                End If
                obj明細(int列位置 + 2, int明細位置) = dcm給食数2
                obj明細(int列位置 + 3, int明細位置) = decTanka2
                obj明細(int列位置 + 4, int明細位置) = str購入先名
                If objヘッダー.購入先印字 = True Then
                    obj明細(int列位置 + 5, int明細位置) = drFOD("SIRRYAKUNM").ToString
                End If

                ' The row index advances only when a later group still has people, so the next
                ' food line does not follow an empty row; the array grows as in Sub_Set_明細データ.
                If Fnc_後続明細あり(objNINZU, j) Then
                    int明細位置 = int明細位置 + 1
                    If int明細位置 > Pint明細数 Then
                        If obj明細.GetLength(1) - 1 < int明細位置 Then
                            ReDim Preserve obj明細(CintSplitColNum - 1, int明細位置)
                        End If
                        Pint明細数 = int明細位置
                    End If
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' True when any group after index j still has a non-zero head count; groups merged earlier are
    ''' zero by then.
    ''' </summary>
    Private Function Fnc_後続明細あり(ByVal objNINZU() As Object, ByVal j As Integer) As Boolean
        For k As Integer = j + 1 To objNINZU.Length - 1
            If ObjToDec(objNINZU(k)) <> 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Net weight: with a per-unit count, FODSEIBN23 percent is taken off, so 200 − 200 × 15 / 100
    ''' = 170; with a count of 0 the weight is returned unchanged.
    ''' </summary>
    Function Fnc_Get_重量(ByVal decGRSU As Decimal, ByVal decKOSU As Decimal, ByVal decHAIKI As Decimal) As Decimal

        Fnc_Get_重量 = 0

        If decKOSU = 0 Then
            Fnc_Get_重量 = decGRSU
        Else
            Fnc_Get_重量 = decGRSU - (decGRSU * (decHAIKI / 100))
        End If

    End Function

    ''' <summary>
    ''' Price of one food row. With a KIKKBN code, the unit price (taxed when KIKSZEIKBN is 0) is
    ''' multiplied by the count and divided by KIKIRISU: 2 × 300 / 10 = 60. Without one, the weight
    ''' grossed up for waste is multiplied by the FODGRTAN price rounded to three places.
    ''' </summary>
    Function Fnc_Get_単価(ByVal decGRSU As Decimal, ByVal decKOSU As Decimal, ByVal decHAIKI As Decimal, ByVal strKIKKBN As String, ByVal drFOD As DataRow) As Decimal

        Fnc_Get_単価 = 0

        Dim dec食品単価 As Decimal = 0

        Dim dec規格単価 As Decimal = ObjToDec(drFOD("KIKTANKA"))
        Dim dec規格入数 As Decimal = ObjToDec(drFOD("KIKIRISU"))
        Dim dec検収台帳の単価 As Decimal = ObjToDec(drFOD("FODGRTAN"))

        If strKIKKBN <> "" Then
            If ObjToInt(drFOD("KIKSZEIKBN")) = 0 Then
                ' The Double literal 0.01 makes the product a Double, and ObjToDec converts it
                ' back to Decimal.
                dec食品単価 = ObjToDec(dec規格単価 * (1 + ((Pdec税率) * 0.01)))
            Else
                dec食品単価 = ObjToDec(dec規格単価)
            End If
            Fnc_Get_単価 = decKOSU * dec食品単価 / dec規格入数
            Exit Function
        End If

        ' 80 at 20 % waste is 80 × 100 / 80 = 100; a price of 1.2345 rounds to 1.235, giving
        ' 123.5.
        Dim dec食品重量 As Decimal = (decGRSU * 100) / (100 - decHAIKI)

        If ObjToInt(drFOD("KIKSZEIKBN")) = 0 Then
            dec食品単価 = ObjToDec(dec検収台帳の単価 * (1 + ((Pdec税率) * 0.01)))
        Else
            dec食品単価 = ObjToDec(dec検収台帳の単価)
        End If

        dec食品単価 = Math.Round(dec食品単価, 3, MidpointRounding.AwayFromZero)

        Fnc_Get_単価 = dec食品重量 * dec食品単価

    End Function

    ''' <summary>
    ''' Per-group price for per-grade lines; intR is the group index, and the KIK* and KYOKOSUU
    ''' columns use the suffix intR × intKEITAI + 1. With a KIKKBN code it is the unit price, taxed
    ''' when the tax flag is 0, times KYOKOSUU. Otherwise it is KIKSURYO × SDMYOTEI / decGSUU ×
    ''' KYOKOSUU.
    ''' </summary>
    Function Fnc_Get_単価_学年別供給内訳(ByVal intNINZU As Integer, ByVal intKEITAI As Integer, ByVal intR As Integer, ByVal drFOD As DataRow, ByVal decGSUU As Decimal) As Decimal

        Fnc_Get_単価_学年別供給内訳 = 0

        Dim strKIKKBN As String = ObjToStr(drFOD("KIKKBN1" & ((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim int税区分 As Integer = ObjToInt(drFOD("KIKSZEIKBN" & ((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim dec規格数量 As Decimal = ObjToDec(drFOD("KIKSURYO" & ((intR + 1) * intKEITAI - (intKEITAI - 1))))

        Dim dec規格単価 As Decimal = ObjToDec(drFOD("KIKTANKA" & ((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim decTANKA3 As Decimal = ObjToDec(drFOD("KYOKOSUU" & ((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim decTANKA4 As Decimal = ObjToDec(drFOD("SDMYOTEI"))

        Dim dec食品単価 As Decimal = 0.0

        If strKIKKBN <> "" Then
            If int税区分 = 0 Then
                dec食品単価 = ObjToDec(dec規格単価 * (1 + ((Pdec税率) * 0.01)) * decTANKA3)
            Else
                dec食品単価 = ObjToDec(dec規格単価 * decTANKA3)
            End If

        Else
            If dec規格数量 <> 0 And decGSUU <> 0 Then
                ' Example: (2 × 300 / 50) × 1.5 = 18. A decGSUU of 0 gives no price, as a
                ' dec規格数量 of 0 does.
                dec食品単価 = (dec規格数量 * decTANKA4 / decGSUU) * decTANKA3
            Else
                dec食品単価 = 0

            End If
        End If
        Fnc_Get_単価_学年別供給内訳 = dec食品単価

    End Function

    ''' <summary>
    ''' Appends a copy of the first sheet after the current last sheet and names it; the copy
    ''' becomes the new last sheet, which is why it is read back through Count.
    ''' </summary>
    Private Sub Sub_Copy_シート(ByVal objSheets As Object, ByVal strSheetName As String)

        Dim objSheet As Object
        Dim objSheet2 As Object
        Dim objSheet3 As Object
        Try

            objSheet = objSheets.Item(1)

            objSheet2 = objSheets.Item(objSheets.Count)
            objSheet.Copy(After:=objSheet2)

            objSheet3 = objSheets.Item(objSheets.Count)
            objSheet3.Name = strSheetName

        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(objSheet2, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try

            Try
                PobjEXCEL.Fnc_Release_Object(objSheet3, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Adds one template-formatted row to the detail area by copying row 48 and inserting the copy
    ''' there, which moves row 48 and every row below it down by one.
    ''' </summary>
    Private Sub Sub_EXCEL_行追加(ByVal objSheet As Object)

        Dim objRange As Object

        Try
            objRange = objSheet.Rows("48:48")
            objRange.Copy()
            objRange.Insert(-4121)
        Finally
            Try
                PobjEXCEL.Fnc_Release_Object(objRange, ItsEditFile.Excel.ReleaseCOM.FinalRelease)
            Catch ex As Exception

            End Try

        End Try


    End Sub
#End Region
#Region "関数"
    ''' <summary>
    ''' Substring by Shift_JIS byte positions: iStart is 1-based and iByteSize counts bytes. "あいう"
    ''' is 6 bytes, and MidB(s, 3, 2) gives "い". A range past the end of the bytes makes GetString
    ''' throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function MidB(ByVal stTarget As String, ByVal iStart As Integer, ByVal iByteSize As Integer) As String

        '対象文字列をバイト配列に変換
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim bytes As Byte() = sjis.GetBytes(stTarget)

        'バイト配列の開始位置から切り出したい文字数分だけ切り取る
        MidB = sjis.GetString(bytes, iStart - 1, iByteSize)

    End Function

    ''' <summary>
    ''' Length in Shift_JIS bytes: ASCII characters count 1 and full-width ones 2, so "Aあ" gives 3.
    ''' </summary>
    Public Shared Function LenB(ByVal stTarget As String) As Integer

        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        LenB = sjis.GetByteCount(stTarget)

    End Function

#End Region

End Class

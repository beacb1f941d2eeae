' Fills an Excel workbook from a DataTable of order-list rows, one worksheet per run of rows
' sharing the same date, SYOKB and KONKB, then opens the saved file. Export copies a template
' workbook to the output path, opens it through late-bound COM, and hands its worksheet collection
' to Sub_Set_ExcelData, which walks the rows in their given order. Each new worksheet and each
' further page is copied from the template sheet, page headers are written straight into cells,
' and detail rows are gathered in a 35 by 28 object array written to the sheet one page at a time.
' The template sheet is deleted only after filling, since every copy is made from it. Each COM
' object taken from Excel is released in a Finally block as soon as its step ends.
Imports System
Imports System.IO
Imports System.Windows.Forms.Application
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel.LicenseManager

Imports System.Xml.XPath

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope

Imports ItsEditFile

Imports ItsCustom.String
Imports ItsCustom.Calendar
Imports ItsCustom.Convert

''' <summary>
''' Each instance wraps one ItsEditFile.Excel helper, which Dispose releases; the previous-row
''' fields used by Sub_Set_明細行 persist between rows and between Export calls.
''' </summary>
Public Class ISHIS040_EC0
    Implements IDisposable
    ''' <summary> Excelクラス </summary>
    Private PobjEXCEL As New ItsEditFile.Excel

    ''' <summary>
    ''' Column names read from each row of the DataTable passed to Export; indexing a row by a name
    ''' its table lacks throws.
    ''' </summary>
    Private Class DT列名
        Public Const YMD As String = "YMD"
        Public Const SYOKB As String = "SYOKB"
        Public Const KONKB As String = "KONKB"
        Public Const KONNM As String = "KONNM"
        Public Const FUBAN As String = "FUBAN"
        Public Const RCODE As String = "RCODE"
        Public Const SCODE As String = "SCODE"
        Public Const FODNM As String = "FODNM"
        Public Const GSUU As String = "GSUU"
        Public Const KOSU As String = "KOSU"
        Public Const KIKSU As String = "KIKSU"
        Public Const HAIKI As String = "HAIKI"
        Public Const CHOUMI As String = "CHOUMI"
        Public Const HACKBN As String = "HACKBN"
        Public Const NIN As String = "NIN"
        Public Const TANI As String = "TANI"
        Public Const SIYO_VAL As String = "SIYO_VAL"
        Public Const SUMSU As String = "SUMSU"
        Public Const CHUMON As String = "CHUMON"
        Public Const KIKSU_C As String = "KIKSU_C"
        Public Const SIRCD As String = "SIRCD"
        Public Const SIRNM As String = "SIRNM"
        Public Const TANI_C As String = "TANI_C"
        Public Const KOSU_C As String = "KOSU_C"
        Public Const NO_C As String = "NO_C"
        Public Const CHUKEY As String = "CHUKEY"
    End Class

    ''' <summary>
    ''' Template layout: a page spans 49 rows, its detail block starts at row 15 of the page and
    ''' holds 35 rows, and each page buffer is 28 columns wide starting at column 2 (B). For
    ''' zero-based page p detail begins at p*49+15, so the second page's detail starts at row 64.
    ''' </summary>
    Private Const CintPageRowNum As Integer = 49
    Private Const CintMeisaiTopRow As Integer = 15
    Private Const CintMeisaiRowNum As Integer = 35
    Private Const CintSplitColNum As Integer = 28
    Private Const CintMeisaiLeftCol As Integer = 2
    ''' <summary>
    ''' Fallback when YMD does not convert to a date; such rows still get a sheet, named and headed
    ''' from this value.
    ''' </summary>
    Private Const CdtmErr_日付 As DateTime = #1900/01/01#

    ''' <summary>
    ''' Zero-based column offsets into the detail buffer, named after the sheet column each lands
    ''' in, because buffer column 0 is written to column B.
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
        Public Const K As Integer = 9
        Public Const L As Integer = 10
        Public Const M As Integer = 11
        Public Const N As Integer = 12
    End Class

    Private PintTaiPtn       As Integer
    Private PstrCName        As String

    Private Sub Initialize()

    End Sub

    Private disposedValue As Boolean = False

    ''' <summary>
    ''' Disposes the Excel helper only on the first call with disposing True; disposedValue is set
    ''' either way, so later calls do nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PobjEXCEL.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


#Region " コンストラクタ"


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        Initialize()
    End Sub


#End Region

#Region " プロパティ"

    ''' <summary>
    ''' 略名を使用する
    ''' </summary>
    Public Property 略名を使用() As Boolean
        Get
            Return _略名を使用
        End Get
        Set(ByVal value As Boolean)
            _略名を使用 = value
        End Set
    End Property
    Private _略名を使用 As Boolean
    ''' <summary>
    ''' 購入先を印字する
    ''' </summary>
    Public Property 購入先印字する() As Boolean
        Get
            Return _購入先印字する
        End Get
        Set(ByVal value As Boolean)
            _購入先印字する = value
        End Set
    End Property
    Private _購入先印字する As Boolean

#End Region

#Region " テンプレートEXCEL出力 "
    ''' <summary>
    ''' テンプレートEXCEL出力
    ''' </summary>
    Public Function Export(ByVal dttData As DataTable) As Returns

        Dim strFNM_ORG As String         '出力EXCEL原本ファイル名
        Dim strFNM_OUT As String         '出力EXCELファイル名

        Try
            ' The template is read from FilePath and the output written under KONPath, with file
            ' names from the v8 settings.
            strFNM_ORG = Path.Combine(FilePath, v8ExcelOrgName)
            strFNM_OUT = Path.Combine(KONPath, v8ExcelName)

            ' Creating the Excel.Application object throws at once when it cannot be created, and
            ' its Type feeds Activator.CreateInstance below.
            Dim typClass As Type = CreateObject("Excel.Application").GetType()   'ExcelClass
            If PobjEXCEL.StartUp <> Returns.Success Then Return Returns.SYSTEM_ERROR

            '拡張子変換
            Dim strEXT As String = PobjEXCEL.ExcelFileExtension
            ' Both paths are forced to the extension the helper reports, keeping folder and base
            ' name; if strEXT were .xlsx, a template X.xls would become X.xlsx.
            If Not Path.GetExtension(strFNM_ORG).ToLower = strEXT Then
                strFNM_ORG = String.Concat(Path.GetDirectoryName(strFNM_ORG), "\", Path.GetFileNameWithoutExtension(strFNM_ORG), strEXT)
            End If
            If Path.GetExtension(strFNM_OUT).ToLower <> strEXT Then
                strFNM_OUT = String.Concat(Path.GetDirectoryName(strFNM_OUT), "\", Path.GetFileNameWithoutExtension(strFNM_OUT), strEXT)
            End If

            'EXCEL個別チェック
            If Fnc_CHK_ExcelFile(typClass, strFNM_ORG, strFNM_OUT) <> Returns.Success Then Return Returns.UserError

            'EXCEL原本ファイル→出力ファイルにコピー
            If Not Directory.Exists(Path.GetDirectoryName(strFNM_OUT)) Then Directory.CreateDirectory(Path.GetDirectoryName(strFNM_OUT))
            ' Any earlier output is removed so the copy starts from the template;
            ' Fnc_CHK_ExcelFile has already refused an output file that is in use.
            File.Delete(strFNM_OUT)
            File.Copy(strFNM_ORG, strFNM_OUT, True)

            'ＥＸＣＥＬアプリケーションの起動
            Dim objAPP As Object = New Object
            Dim objBOOK As Object
            Dim objBOOKS As Object
            Dim objSHEETS As Object
            Dim objSHEET As Object
            Dim objWSHEET As Object
            Try
                ' A new Excel instance is started here and quit in the Finally block below.
                objAPP = Activator.CreateInstance(typClass)
                objBOOKS = objAPP.Workbooks
                objBOOK = objBOOKS.Open(strFNM_OUT)

                objSHEETS = objBOOK.Worksheets
                objSHEET = objSHEETS.Item(v8ExcelSheetName)
                objWSHEET = objSHEET

                objSHEET.Select()
                ' Screen updating is off only while sheets are filled; the inner Finally turns it
                ' back on even when filling throws.
                objAPP.ScreenUpdating = False
                Try
                    'シート設定編集
                    Sub_Set_ExcelData(objSHEETS, dttData)
                Finally
                    objAPP.ScreenUpdating = True
                End Try

                'ﾜｰｸｼｰﾄの数を得る
                objWSHEET = objSHEETS.Item(v8ExcelSheetName)
                ' Alerts are off so Excel deletes the template sheet without a confirmation
                ' prompt. The template can go only now, because every new sheet and page was
                ' copied from it.
                objAPP.DisplayAlerts = False
                objWSHEET.Delete()
                objAPP.DisplayAlerts = True

                ' After the delete the last sheet is selected so the workbook is saved with it
                ' active.
                Dim intMaxSheetCNT As Integer = objSHEETS.count
                objSHEET = objSHEETS.Item(intMaxSheetCNT)
                objSHEET.Select()


                'EXCEL保存後終了
                If PobjEXCEL.ExcelSaveAs(objAPP, objBOOK, strFNM_OUT) <> Returns.Success Then Return Returns.SYSTEM_ERROR

            Finally
                '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
                Try : PobjEXCEL.Fnc_Release_Object(objSHEET, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                ' Release runs from sheets to workbook to application: the workbook is closed
                ' before release and Excel quit last, each step in its own Try so one failure does
                ' not skip the rest.
                Try : PobjEXCEL.Fnc_Release_Object(objWSHEET, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objSHEETS, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : objBOOK.Close() : PobjEXCEL.Fnc_Release_Object(objBOOK, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : PobjEXCEL.Fnc_Release_Object(objBOOKS, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
                Try : objAPP.Quit() : PobjEXCEL.Fnc_Release_Object(objAPP, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            End Try

        Catch ex As Exception
            'キャッチした例外の処理
            MessageID = SysMsg.ID.E00021 : MessageItem1 = ex.TargetSite.ToString & Chars.CrLf & ex.Source & Chars.CrLf & ex.Message : MessageItem2 = "例外発生" : MessageDsp()
            ' Any exception from setup, filling or saving ends here after the message is shown and
            ' logged, and the output file is not opened.
            OutAppLog(ex)
            Return Returns.SYSTEM_ERROR '(ｼｽﾃﾑ例外)
        End Try

        'EXCELを起動
        PobjEXCEL.FileStart(strFNM_OUT)

        ' Reached only after the saved output has been passed to FileStart.
        Return Returns.Success

    End Function

#End Region

#Region " (私)Excelファイルの存在チェック "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     (私)Excelファイルの存在チェック</summary>
    ''' -----------------------------------------------------------------------------
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As Type,
                                       ByVal strOrgExcelName As String,
                                       ByVal strExcelName As String) As Returns

        ' strMsg names the check that failed; Export turns the SYSTEM_ERROR returned here into
        ' UserError without a second message.
        Dim strMsg As String = String.Empty

        ' Each failed check throws, so all failures share one message and log path, with strMsg
        ' carrying the text shown. The first failure returns SYSTEM_ERROR.
        Try
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If
            If Not File.Exists(strOrgExcelName) Then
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
            'キャッチした例外の処理
            MessageID = SysMsg.ID.E00024 : MessageItem1 = strMsg : MessageItem2 = ProgramName : MessageDsp()
            OutAppLog(ex)
            Return Returns.SYSTEM_ERROR
        End Try

        Return Returns.Success

    End Function
#End Region


#Region " 発注一覧表テンプレートEXCEL出力 "
    ''' <summary>
    ''' Rows are used in DataTable order and never sorted, so rows of one date, SYOKB and KONKB must
    ''' be contiguous; a later repeat of the same key yields an existing sheet name, which Excel
    ''' rejects. intHCurRow counts rows used on the current page from 1, intMIdx is the matching
    ''' buffer row and always equals intHCurRow - 1, and intMCurRow tracks the sheet row.
    ''' </summary>
    Private Sub Sub_Set_ExcelData(ByVal objSheets As Object, ByVal dttData As DataTable)

        Dim strHSheetName As String = String.Empty

        Dim intHCurRow As Integer
        Dim intMCurRow As Integer
        Dim intPageNo As Integer

        Dim dtmPrevData As DateTime
        Dim intPrevSYOKB As Integer = 0
        Dim strPrevKONKB As String = String.Empty
        Dim intPrevRCODE As Integer = 0
        Dim strPrevSCODE As String = String.Empty

        ' One page of detail rows, filled by Sub_Set_明細行 and written by Sub_Set_明細データ; intMIdx of
        ' -1 means nothing is pending.
        Dim objSet明細DT(CintMeisaiRowNum - 1, CintSplitColNum - 1) As Object
        Dim intMIdx As Integer = -1

        For Each dtrDR As DataRow In dttData.Rows
            Dim dtmkey As DateTime
            ' Unreadable dates fall back to the error-date constant, so they group together and
            ' still get a sheet.
            If ObjTryToDate(dtrDR(DT列名.YMD), dtmkey) <> Returns.Success Then dtmkey = CdtmErr_日付

            ' intHCurRow is 0 only before the first row, which forces a sheet for it. KONKB is
            ' compared as text here but printed as a number in the sheet name.
            If intHCurRow = 0 Or dtmPrevData <> dtmkey _
                              Or intPrevSYOKB <> ObjToInt(dtrDR(DT列名.SYOKB)) _
                              Or strPrevKONKB <> ObjToStr(dtrDR(DT列名.KONKB)) Then
                '改ページ
                If intMIdx > -1 Then
                    ' The pending page belongs to the previous sheet, whose name and page number
                    ' are still in strHSheetName and intPageNo.
                    Sub_Set_明細データ(objSheets, strHSheetName, intPageNo - 1, objSet明細DT)
                    objSet明細DT = New Object(CintMeisaiRowNum - 1, CintSplitColNum - 1) {}
                    intMIdx = -1
                End If

                ' Sheet name is the date as yyyyMMdd, a meal suffix from SYOKB (1 gives 朝, 2 gives
                ' 昼, anything else 夕) and KONKB as three digits; SYOKB 2 with KONKB 7 ends in
                ' _昼_007.
                strHSheetName = dtmkey.ToString("yyyyMMdd")
                Select Case ObjToInt(dtrDR(DT列名.SYOKB))
                    Case 1 : strHSheetName &= "_朝"
                    Case 2 : strHSheetName &= "_昼"
                    Case Else : strHSheetName &= "_夕"
                End Select
                strHSheetName &= "_" & ObjToInt(dtrDR(DT列名.KONKB)).ToString("000")

                Sub_Set_NewSheet(objSheets, strHSheetName)
                intMCurRow = 1
                intHCurRow = 1
                intPageNo = 1
                Sub_Set_Header(objSheets, strHSheetName, intMCurRow, dtrDR)
                ' The header is written from row 1 of the page, so the first detail row is 1 + 15
                ' - 1 = 15, where Sub_Set_明細データ writes page 0.
                intMCurRow = intMCurRow + CintMeisaiTopRow - 1

                intMIdx = 0
            End If

            ' And binds tighter than Or, so a blank separator row is left when RCODE changes, or
            ' when RCODE is 0 and SCODE changes, but never before a page's first row. The skipped
            ' buffer row stays unset.
            If intHCurRow <> 1 AndAlso (intPrevRCODE <> ObjToInt(dtrDR(DT列名.RCODE)) _
                                   Or ObjToInt(dtrDR(DT列名.RCODE)) = 0 And strPrevSCODE <> ObjToStr(dtrDR(DT列名.SCODE))) Then
                intMCurRow = intMCurRow + 1
                intHCurRow = intHCurRow + 1
                intMIdx = intMIdx + 1
            End If

            ' After 35 used rows the page is flushed and a new one started; a separator that
            ' overflows is dropped, since the new page begins at buffer row 0. For the second
            ' page, template rows are copied to row 1*49+1 = 50, the header goes there and detail
            ' starts at 64.
            If intMCurRow <> CintMeisaiTopRow And intHCurRow > CintMeisaiRowNum Then
                '改ページ
                If intMIdx > -1 Then
                    Sub_Set_明細データ(objSheets, strHSheetName, intPageNo - 1, objSet明細DT)
                    objSet明細DT = New Object(CintMeisaiRowNum - 1, CintSplitColNum - 1) {}
                    intMIdx = -1
                End If

                intPageNo = intPageNo + 1
                Sub_Set_NewPage(objSheets, strHSheetName, ((intPageNo - 1) * CintPageRowNum) + 1)
                intMCurRow = (intPageNo - 1) * CintPageRowNum + 1
                intHCurRow = 1
                intMIdx = 0

                Sub_Set_Header(objSheets, strHSheetName, intMCurRow, dtrDR)
                intMCurRow = intMCurRow + CintMeisaiTopRow - 1
            End If

            ' intMIdx is at most 34 here, because the overflow check above resets it after 35
            ' rows.
            Sub_Set_明細行(objSet明細DT, intMIdx, dtrDR)

            ' These locals drive sheet, page and separator decisions; Sub_Set_明細行 keeps its own
            ' previous values in class fields, two of them with the same names.
            dtmPrevData = dtmkey
            intPrevSYOKB = ObjToInt(dtrDR(DT列名.SYOKB))
            strPrevKONKB = ObjToStr(dtrDR(DT列名.KONKB))
            intPrevRCODE = ObjToInt(dtrDR(DT列名.RCODE))
            strPrevSCODE = ObjToStr(dtrDR(DT列名.SCODE))
            intMCurRow = intMCurRow + 1
            intHCurRow = intHCurRow + 1
            intMIdx = intMIdx + 1
        Next

        ' Flushes the last page; with no data rows intMIdx stays -1, no sheet is added and nothing
        ' is written.
        If intMIdx > -1 Then
            '最後のページ書き込み
            Sub_Set_明細データ(objSheets, strHSheetName, intPageNo - 1, objSet明細DT)
            objSet明細DT = New Object(CintMeisaiRowNum - 1, CintSplitColNum - 1) {}
            intMIdx = -1
        End If

    End Sub

    ''' <summary>
    ''' Copies the template sheet after the current last sheet, where Excel places the copy, so the
    ''' new Count finds it for renaming.
    ''' </summary>
    Private Sub Sub_Set_NewSheet(ByVal objSheets As Object, ByVal strSheetName As String)

        Dim objTEMPLATE As Object = Nothing
        Dim objLastSheet As Object = Nothing
        Dim objDISTSheet As Object = Nothing
        Try
            objTEMPLATE = objSheets.Item(v8ExcelSheetName)

            '新しいシートの挿入
            objLastSheet = objSheets.Item(objSheets.Count)
            objTEMPLATE.Copy(After:=objLastSheet)
            objDISTSheet = objSheets.Item(objSheets.Count)
            objDISTSheet.Name = strSheetName

        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objDISTSheet, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objLastSheet, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objTEMPLATE, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' <summary>
    ''' Pastes template rows 1 to 49 at intRow on the named sheet and adds a horizontal page break
    ''' above intRow, so each 49-row block prints as its own page. intRow is (page - 1) * 49 + 1,
    ''' e.g. 99 for the third page.
    ''' </summary>
    Private Sub Sub_Set_NewPage(ByVal objSheets As Object, ByVal strSheetName As String, ByVal intRow As Integer)

        Dim objTEMPLATE As Object = Nothing
        Dim objCopyRows As Object = Nothing
        Dim objDISTSheet As Object = Nothing
        Dim objDistRows As Object = Nothing
        Dim objHPBs As Object = Nothing

        Try
            objTEMPLATE = objSheets.Item(v8ExcelSheetName)
            objCopyRows = objTEMPLATE.Rows("1:" & CintPageRowNum.ToString)

            objDISTSheet = objSheets.Item(strSheetName)
            objDistRows = objDISTSheet.Rows(intRow.ToString & ":" & intRow.ToString)
            ' Copying a 49-row block onto a one-row destination pastes the whole block starting at
            ' that row.
            objCopyRows.Copy(objDistRows)

            objHPBs = objDISTSheet.HPageBreaks
            objHPBs.Add(objDistRows)

        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objHPBs, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objDistRows, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objDISTSheet, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objCopyRows, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objTEMPLATE, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try

    End Sub

    ''' <summary>
    ''' intCurRow is the first row of a page; the date parts and menu name go to fixed offsets below
    ''' it in column A.
    ''' </summary>
    Private Sub Sub_Set_Header(ByVal objSheets As Object, ByVal strSheetName As String, ByVal intCurRow As Integer, ByVal dtrDR As DataRow)

        Dim objDistSheet As Object = Nothing

        Try
            objDistSheet = objSheets.Item(strSheetName)

            Sub_Set_H日付(objDistSheet, intCurRow, dtrDR)
            Sub_Set_H献立名称(objDistSheet, intCurRow, dtrDR)

        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objDistSheet, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try

    End Sub

    ''' <summary>
    ''' Writes the era year and month at intCurRow+1, the day at +5 and the weekday at +10, all in
    ''' column A (A2, A6 and A11 on the first page). objRng is reused, so each write releases it in
    ''' its own Finally before the next.
    ''' </summary>
    Private Sub Sub_Set_H日付(ByVal objSheet As Object, ByVal intCurRow As Integer, ByVal dtrDR As DataRow)
        Dim objRng As Object = Nothing

        Dim dtmSYOKYMD As DateTime
        If ObjTryToDate(dtrDR(DT列名.YMD), dtmSYOKYMD) <> Returns.Success Then dtmSYOKYMD = CdtmErr_日付

        Dim strGENGO As String = String.Empty
        Dim strNENGO As String = String.Empty
        Dim intNEN As Integer = 0
        Dim strGengoE As String = String.Empty
        Get和暦情報(dtmSYOKYMD, strGENGO, strNENGO, intNEN, strGengoE)

        Try
            '年月 -------------------------------------------
            objRng = objSheet.Range("A" & (intCurRow + 1).ToString)
            ' Get和暦情報 fills strGengoE; the cell shows it followed by the Western year in
            ' full-width brackets and the month without a leading zero.
            objRng.Value = strGengoE & "（" & dtmSYOKYMD.ToString("yyyy年") & "）" & dtmSYOKYMD.ToString("M月")
        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objRng, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try

        Try
            '日 -------------------------------------------
            objRng = objSheet.Range("A" & (intCurRow + 5).ToString)
            objRng.Value = dtmSYOKYMD.Day.ToString
        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objRng, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try

        Try
            '曜日 -------------------------------------------
            objRng = objSheet.Range("A" & (intCurRow + 10).ToString)
            ' ddd gives the current culture's abbreviated weekday name.
            objRng.Value = dtmSYOKYMD.ToString("（ ddd ）")
        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objRng, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try

    End Sub

    ''' <summary>
    ''' The menu name KONNM goes to column A, 19 rows below the page's first row (A20 on the first
    ''' page).
    ''' </summary>
    Private Sub Sub_Set_H献立名称(ByVal objSheet As Object, ByVal intCurRow As Integer, ByVal dtrDR As DataRow)
        Dim objRng As Object = Nothing

        Try
            objRng = objSheet.Range("A" & (intCurRow + 19).ToString)
            objRng.Value = ObjToStr(dtrDR(DT列名.KONNM))
        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objRng, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try
    End Sub

    ''' <summary>
    ''' Previous-row values for Sub_Set_明細行, kept as fields so they survive page and sheet breaks;
    ''' the first row of each page ignores them through blnTop.
    ''' </summary>
    Private intPrevRCODE As Integer
    Private strPrevSCODE As String
    Private intPrevSIRCD As Integer
    Private decPrevGSUU As Decimal
    Private decPrevKOSU As Decimal
    Private Sub Sub_Set_明細行(ByRef objSet明細DT(,) As Object, ByVal intRow As Integer, ByVal dtrDR As DataRow)

        ' Columns C, D, G, I, J and N are written on a page's first detail row, and otherwise only
        ' when RCODE, SCODE, SIRCD, GSUU or KOSU differs from the previous detail row. A repeated
        ' row leaves them empty and shows only the order amount and unit.
        Dim blnTop As Boolean = (intRow = 0)
        If blnTop Or intPrevRCODE <> ObjToInt(dtrDR(DT列名.RCODE)) Or strPrevSCODE <> ObjToStr(dtrDR(DT列名.SCODE)) _
                                 Or intPrevSIRCD <> ObjToInt(dtrDR(DT列名.SIRCD)) _
                                 Or decPrevGSUU <> ObjToDec(dtrDR(DT列名.GSUU)) _
                                 Or decPrevKOSU <> ObjToDec(dtrDR(DT列名.KOSU)) Then
            ' SIRCD 0 counts as no supplier, so C is blank whether printing is on or not, and D
            ' repeats the name only when SCODE changes.
            If ObjToInt(dtrDR(DT列名.SIRCD)) = 0 Or 購入先印字する = False Then

                '購入先を印刷しない または 会社コード = '000000' が購入先になっている
                objSet明細DT(intRow, XLS列.C) = String.Empty
                If blnTop Or strPrevSCODE <> ObjToStr(dtrDR(DT列名.SCODE)) Then
                    objSet明細DT(intRow, XLS列.D) = ObjToStr(dtrDR(DT列名.FODNM))
                Else
                    ' 〃 marks the same item name as the row above.
                    objSet明細DT(intRow, XLS列.D) = "〃"
                End If

            ElseIf blnTop Or intPrevSIRCD <> ObjToInt(dtrDR(DT列名.SIRCD)) Or strPrevSCODE <> ObjToStr(dtrDR(DT列名.SCODE)) Then
                objSet明細DT(intRow, XLS列.C) = ObjToStr(dtrDR(DT列名.SIRNM))
                objSet明細DT(intRow, XLS列.D) = ObjToStr(dtrDR(DT列名.FODNM))

            Else
                ' Same supplier and item as the previous row, so both columns show 〃.
                objSet明細DT(intRow, XLS列.C) = "〃"
                objSet明細DT(intRow, XLS列.D) = "〃"
            End If

            ' Zero amounts are left blank instead of printing 0.
            If ObjToDec(dtrDR(DT列名.GSUU)) <> 0 Then objSet明細DT(intRow, XLS列.G) = ObjToDec(dtrDR(DT列名.GSUU))
            If ObjToDec(dtrDR(DT列名.KOSU)) <> 0 Then objSet明細DT(intRow, XLS列.I) = ObjToDec(dtrDR(DT列名.KOSU))
            If ObjToDec(dtrDR(DT列名.HAIKI)) <> 0 Then objSet明細DT(intRow, XLS列.J) = ObjToDec(dtrDR(DT列名.HAIKI))

            ' N gets an asterisk when CHOUMI is "9" or HACKBN is nonzero.
            If ObjToStr(dtrDR(DT列名.CHOUMI)) = "9" Or ObjToInt(dtrDR(DT列名.HACKBN)) <> 0 Then objSet明細DT(intRow, XLS列.N) = "*"
        End If

        '発注数量
        If ObjToDec(dtrDR(DT列名.CHUMON)) = 0 Or ObjToDec(dtrDR(DT列名.CHUMON)) = ObjToDec(dtrDR(DT列名.SUMSU)) Then
            ' With CHUMON 0 or equal to SUMSU the quantity comes from SIYO_VAL: divided by 1000
            ' when KOSU is 0 (2500 prints 2.5), otherwise as is.
            If ObjToDec(dtrDR(DT列名.KOSU)) = 0 Then
                objSet明細DT(intRow, XLS列.L) = ObjToDec(dtrDR(DT列名.SIYO_VAL)) / 1000
            Else
                objSet明細DT(intRow, XLS列.L) = ObjToDec(dtrDR(DT列名.SIYO_VAL))
            End If
            ' TANI_C 0, 1, 5 or 6 take the unit from TANI, mapping "0" to Kg and "1" to L; any
            ' other nonempty TANI_C is printed itself as the unit.
            Select Case ObjToStr(dtrDR(DT列名.TANI_C)).Trim
                Case "0", "1", "5", "6"
                    If ObjToStr(dtrDR(DT列名.TANI)).Trim = "0" Then
                        objSet明細DT(intRow, XLS列.M) = "Kg"
                    ElseIf ObjToStr(dtrDR(DT列名.TANI)).Trim = "1" Then
                        objSet明細DT(intRow, XLS列.M) = "L"
                    Else
                        objSet明細DT(intRow, XLS列.M) = ObjToStr(dtrDR(DT列名.TANI))
                    End If

                Case Else
                    If ObjToStr(dtrDR(DT列名.TANI_C)) <> "" Then
                        objSet明細DT(intRow, XLS列.M) = ObjToStr(dtrDR(DT列名.TANI_C))
                    Else
                        If ObjToStr(dtrDR(DT列名.TANI)).Trim = "0" Then
                            objSet明細DT(intRow, XLS列.M) = "Kg"
                        ElseIf ObjToStr(dtrDR(DT列名.TANI)).Trim = "1" Then
                            objSet明細DT(intRow, XLS列.M) = "L"
                        Else
                            objSet明細DT(intRow, XLS列.M) = ObjToStr(dtrDR(DT列名.TANI))
                        End If
                    End If
            End Select
        Else
            ' With CHUMON set and different from SUMSU: a positive KOSU prints KOSU_C, NO_C of 1
            ' or less prints CHUMON / 1000, and otherwise CHUMON is scaled by SIYO_VAL per SUMSU.
            If ObjToDec(dtrDR(DT列名.KOSU)) > 0 Then
                objSet明細DT(intRow, XLS列.L) = ObjToDec(dtrDR(DT列名.KOSU_C))

            ElseIf ObjToInt(dtrDR(DT列名.NO_C)) <= 1 Then
                objSet明細DT(intRow, XLS列.L) = ObjToDec(dtrDR(DT列名.CHUMON)) / 1000

            Else
                ' Per-unit amount rounded to 4 places by NumRound; SIYO_VAL 3000 over SUMSU 120
                ' gives 25, and CHUMON 100 then prints 100 * 25 / 1000 = 2.5. A zero SUMSU makes
                ' this division throw, which Export reports as a system error.
                Dim decTaniQty As Decimal = ObjToDec(dtrDR(DT列名.SIYO_VAL)) / ObjToDec(dtrDR(DT列名.SUMSU))
                Dim intDec As Integer = 4
                Dim decTaniQtyRound As Decimal = NumRound(decTaniQty, intDec)

                objSet明細DT(intRow, XLS列.L) = (ObjToDec(dtrDR(DT列名.CHUMON)) * decTaniQtyRound) / 1000

            End If

            Select Case ObjToStr(dtrDR(DT列名.TANI_C)).Trim
                Case "0", "1", "5", "6"
                    If ObjToStr(dtrDR(DT列名.TANI)).Trim = "0" Then
                        objSet明細DT(intRow, XLS列.M) = "Kg"
                    ElseIf ObjToStr(dtrDR(DT列名.TANI)).Trim = "1" Then
                        objSet明細DT(intRow, XLS列.M) = "L"
                    Else
                        objSet明細DT(intRow, XLS列.M) = ObjToStr(dtrDR(DT列名.TANI))
                    End If

                ' Unlike the branch for CHUMON 0, an empty TANI_C here prints TANI as is with no
                ' Kg or L mapping.
                Case Else
                    If ObjToStr(dtrDR(DT列名.TANI_C)) <> "" Then
                        objSet明細DT(intRow, XLS列.M) = ObjToStr(dtrDR(DT列名.TANI_C))
                    Else
                        objSet明細DT(intRow, XLS列.M) = ObjToStr(dtrDR(DT列名.TANI))
                    End If
            End Select

        End If

        ' Saved after every row, repeats included, so the next row compares against this one.
        intPrevRCODE = ObjToInt(dtrDR(DT列名.RCODE))
        strPrevSCODE = ObjToStr(dtrDR(DT列名.SCODE))
        intPrevSIRCD = ObjToInt(dtrDR(DT列名.SIRCD))
        decPrevGSUU = ObjToDec(dtrDR(DT列名.GSUU))
        decPrevKOSU = ObjToDec(dtrDR(DT列名.KOSU))

    End Sub

    ''' <summary>
    ''' Writes a page buffer to the detail block of zero-based page intPage in one Range.Value
    ''' assignment: rows intPage*49+15 to that plus 34, columns 2 to 29. Page 0 fills B15:AC49; page
    ''' 1 starts at row 64.
    ''' </summary>
    Private Sub Sub_Set_明細データ(ByVal objSheets As Object,
                                   ByVal strSheetName As String,
                                   ByVal intPage As Integer,
                                   ByVal objSet明細DT(,) As Object)

        Dim objSHEET As Object = Nothing
        Dim objCELLS As Object = Nothing

        Dim objSTRCELL As Object = Nothing
        Dim objENDCELL As Object = Nothing
        Dim objRange As Object = Nothing

        Try

            objSHEET = objSheets.Item(strSheetName)

            Dim intWStartCol As Integer = CintMeisaiLeftCol
            Dim intWStartRow As Integer = (intPage * CintPageRowNum) + CintMeisaiTopRow

            'セルの範囲を指定
            objCELLS = objSHEET.Cells
            objSTRCELL = objCELLS(intWStartRow, intWStartCol)
            objENDCELL = objCELLS(intWStartRow + CintMeisaiRowNum - 1, intWStartCol + objSet明細DT.GetLength(1) - 1)
            objRange = objSHEET.Range(objSTRCELL, objENDCELL)

            ' Every cell of the block is assigned, including buffer cells Sub_Set_明細行 never set.
            objRange.Value = objSet明細DT

        Finally
            '実体開放　※コレをやらないとシート間でオブジェクトの置き換えが行われた時、開放できないオブジェクトが残ってしまう
            Try : PobjEXCEL.Fnc_Release_Object(objRange, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objSTRCELL, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objENDCELL, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objCELLS, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
            Try : PobjEXCEL.Fnc_Release_Object(objSHEET, Excel.ReleaseCOM.FinalRelease) : Catch ex As Exception : End Try
        End Try

    End Sub


#End Region

End Class

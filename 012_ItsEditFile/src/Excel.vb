' Copies DataTable contents into Excel workbooks and reads worksheet ranges back into DataTables,
' using late-bound COM automation of Excel. It also checks whether a file is locked and opens
' files with their associated program. Every export or import first calls StartUp, which reads the
' configured save-format setting into PstrExcelSaveFormat and derives the file extension from it.
' ExportExcel and ExcelSaveAs then map that same setting to a SaveAs file format that depends on
' the running Excel version. Each export or import starts its own Excel instances, closes and
' quits them in Finally blocks, and drops COM references through Fnc_Release_Object, while
' PblnIsExistsSheet is instance state that both paths reset before their sheet search.
Imports ItsAppBase
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

''' <summary>
''' Holds no Excel object between calls, since every COM object lives inside ExportExcel or
''' ImportExcel; Dispose only records that it ran.
''' </summary>
Public Class Excel
    Implements IDisposable

    ''' <summary>
    ''' AutoFit.On makes the full export autofit every column width after the paste; Off leaves
    ''' widths as Excel sets them.
    ''' </summary>
    Public Enum AutoFit As Integer
        Off = 0
        [On] = 1
    End Enum
    ''' <summary>
    ''' LineStyle.Thin makes the export draw borders around the header-plus-data block; None draws
    ''' none.
    ''' </summary>
    Public Enum LineStyle As Integer
        None = 0
        Thin = 1
    End Enum
    ''' <summary>
    ''' MsgDsp.On shows the exported row-count message after a successful save; Off suppresses it.
    ''' </summary>
    Public Enum MsgDsp As Integer
        Off = 0
        [On] = 1
    End Enum
    ''' <summary>
    ''' OnlyCurrently (also Release, Release_Only, One) releases one reference through
    ''' ReleaseComObject, All (also FinalRelease) every reference through FinalReleaseComObject.
    ''' </summary>
    Public Enum ReleaseCOM As Integer
        OnlyCurrently = 0
        All = 1
        Release = OnlyCurrently
        Release_Only = OnlyCurrently
        One = OnlyCurrently
        FinalRelease = All
    End Enum
    ''' <summary>
    ''' Excel2003以前保存形式
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ExtensionBefore2003
        ''' <summary>
        ''' Passed as the file-format argument of SaveAs when the running Excel reports a version
        ''' below 12.
        ''' </summary>
        Excel95_2003 = 43
        ExcelWorkbookNormal = -4143
    End Enum
    ''' <summary>
    ''' Excel2007以降保存形式
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ExtensionAfter2007
        ''' <summary>
        ''' Passed as the file-format argument of SaveAs when the running Excel reports version 12
        ''' or higher.
        ''' </summary>
        Excel97_2003 = 56
        Excel2007_WithoutMacro = 51
        Excel2007_WithMacro = 52
        Excel2007_Binary = 50
        ExcelWorkbookNormal = -4143
    End Enum
    ''' <summary>
    '''  SystemParameterでの保存形式
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum SaveType As Integer
        ''' <summary>
        ''' Compared against the integer form of the ExcelSaveFormat setting: StartUp picks the
        ''' extension from it and the save routines pick the SaveAs format.
        ''' </summary>
        Excel95_2003 = -1
        Excel97_2003 = 0
        Excel2007_WithoutMacro = 1
        Excel2007_WithMacro = 2
        Excel2007_Binary = 3
    End Enum
    ''' <summary>
    ''' Key looked up in the system settings to obtain the save-format value.
    ''' </summary>
    Private Const CstrKey_ExcelSaveFormat As String = "ExcelSaveFormat"
    Public Const CstrFileExtension_Excel2003以前 As String = ".xls"
    Public Const CstrFileExtension_Excel2007_WithoutMacro As String = ".xlsx"
    Public Const CstrFileExtension_Excel2007_WithMacro As String = ".xlsm"
    Public Const CstrFileExtension_Excel2007_Binary As String = ".xlsb"
    ''' <summary>
    ''' Sheet name used by the ExportExcel overloads that take no sheet name.
    ''' </summary>
    Private Const CstrSheetName As String = "Data1"
    ''' <summary>
    ''' Raw setting text, reloaded by every StartUp call and converted with ObjToInt wherever a
    ''' format or extension is chosen.
    ''' </summary>
    Private PstrExcelSaveFormat As String
    ''' <summary>
    ''' Extension with leading dot and in lower case, derived by StartUp; ExportExcel uses it to
    ''' rename the target file and ImportExcel to warn on a mismatch.
    ''' </summary>
    Private PstrExcelFileExtension As String
    ''' <summary>
    ''' Set True when a sheet loop finds the requested name; each export and each import sheet
    ''' search resets it before use.
    ''' </summary>
    Private PblnIsExistsSheet As Boolean

#Region "Dispose"
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here because the COM objects are created and freed inside each
        ' export or import call.
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region
    '**************************************************************************************************
    '* Method       : コンストラクタ（New）
    '**************************************************************************************************
    Public Sub New()
        ' Initialize does nothing, so the setting is not read until StartUp runs through a
        ' property, an export or an import.
        Initialize()

    End Sub
    Private Sub Initialize()
    End Sub
    ''' <summary>
    ''' Reads the setting again on every access, so a changed setting shows up without a new
    ''' instance; the StartUp result is ignored here.
    ''' </summary>
    Public ReadOnly Property ExcelSaveFormat As String
        Get
            StartUp()
            Return PstrExcelSaveFormat
        End Get
    End Property
    ''' <summary>
    ''' StartUp's result is ignored, so if the setting cannot be read this returns the extension
    ''' from an earlier successful call, or Nothing on first use.
    ''' </summary>
    Public ReadOnly Property ExcelFileExtension As String
        Get
            StartUp()
            Return PstrExcelFileExtension
        End Get
    End Property
#Region "Excel Export"
    ''' <summary>
    ''' All overloads funnel into the seven-argument version; missing arguments default to sheet
    ''' "Data1", no title line, AutoFit.Off and LineStyle.None.
    ''' </summary>
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, "", AutoFit.Off, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, "", AutoFit.Off, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, strExcelDataTop, AutoFit.Off, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable, ByVal enmAutoFit As AutoFit) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, "", enmAutoFit, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, "", AutoFit.Off, enmLineStyle)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, strExcelDataTop, AutoFit.Off, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal enmAutoFit As AutoFit) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, "", enmAutoFit, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, "", AutoFit.Off, enmLineStyle)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmAutoFit As AutoFit) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, strExcelDataTop, enmAutoFit, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, strExcelDataTop, AutoFit.Off, enmLineStyle)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmAutoFit As AutoFit) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, strExcelDataTop, enmAutoFit, LineStyle.None)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, strExcelDataTop, AutoFit.Off, enmLineStyle)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal enmAutoFit As AutoFit, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, "", enmAutoFit, enmLineStyle)
    End Function
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmAutoFit As AutoFit, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, CstrSheetName, objDataTable, strExcelDataTop, enmAutoFit, enmLineStyle)
    End Function
    ''' <summary>
    ''' Message display defaults to On, so only callers of the seven-argument overload can suppress
    ''' the row-count message.
    ''' </summary>
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmAutoFit As AutoFit, ByVal enmLineStyle As LineStyle) As SysConst.Returns
        Return ExportExcel(strFileName, strSheetName, objDataTable, strExcelDataTop, enmAutoFit, enmLineStyle, MsgDsp.[On])
    End Function
    ''' <summary>
    ''' Builds the workbook in two phases. If the target file does not exist, a first Excel instance
    ''' creates an empty workbook, names its active sheet and saves it in the configured format. A
    ''' second instance then opens the file, finds or adds the sheet, clears it, pastes
    ''' tab-separated text through the clipboard, applies borders, widths and an optional title, and
    ''' saves again.
    ''' </summary>
    Public Overloads Function ExportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal objDataTable As DataTable, ByVal strExcelDataTop As String, ByVal enmAutoFit As AutoFit, ByVal enmLineStyle As LineStyle, ByVal enm件数Msg表示 As MsgDsp) As SysConst.Returns
        Dim objType As Type
        Dim objApp As New Object
        Dim objBooks As Object
        Dim objBook As Object
        Dim WorkApp As New Object
        Dim objWorkBooks As Object
        Dim objWorkBook As Object
        Dim objWorkSheets As Object
        Dim objWorkSheet As Object
        ' One-element argument arrays for InvokeMember: oBuf carries the file name to
        ' Workbooks.Open, oBuf2 the 1-based sheet index to Sheets.Item.
        Dim oBuf As Object() = New Object(0) {}
        Dim oBuf2 As Object() = New Object(0) {}
        Dim objWorkRange As Object
        Dim intI As Integer
        Dim intX As Integer
        Dim intY As Integer
        Dim strDataText As Text.StringBuilder
        Dim intRowIndex As Integer
        Dim objWorkColumn As Object
        ' Counts the data rows appended to the text; the closing message reports this count.
        Dim o行計 As Integer = 0

        Try
            '----- ｴｸｾﾙｱﾌﾟﾘｹｰｼｮﾝの初期化
            ' BASE POINT : CreateObject で ProgID "Excel.Application" の型を得ます。Excel使用不可の場合は例外になります。
            objType = CreateObject("Excel.Application").GetType()

            ' StartUp must run before the extension check and the SaveAs choice, because both read
            ' the fields it fills.
            If StartUp() <> SysConst.Returns.Normal Then
                SysMsg.MessageID = SysMsg.ID.F1001
                SysMsg.MessageDsp()
                Return SysConst.Returns.Abnormal
            End If

            PblnIsExistsSheet = False
            ' ファイル形式を追加
            If Path.GetExtension(strFileName).ToLower() <> PstrExcelFileExtension Then
                ' Replaces whatever extension the caller gave with the configured one, e.g.
                ' "C:\out\list.csv" with setting "1" becomes "C:\out\list.xlsx"; a name already
                ' ending in that extension, in any case, is kept.
                strFileName = Path.GetDirectoryName(strFileName) & "\" & Path.GetFileNameWithoutExtension(strFileName) & PstrExcelFileExtension
            End If

            '------------------------------------------------------------------
            ' エクセルの保存形式の確認
            '------------------------------------------------------------------
            Dim intVersion As Integer
            Try
                '' エクセルインストール判定
                If objType Is Nothing Then
                    SysMsg.MessageID = SysMsg.ID.E1002
                    SysMsg.MessageItem1 = "Excelアプリケーションが認識できません。"
                    SysMsg.MessageItem2 = "ExportExcel"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.Abnormal
                End If
                ' Creates the folder so the first SaveAs of a new workbook has somewhere to write.
                If (System.IO.Directory.Exists(Path.GetDirectoryName(strFileName)) = False) Then
                    System.IO.Directory.CreateDirectory(Path.GetDirectoryName(strFileName))

                End If
                ' Only a missing file is created here; an existing workbook is reused and keeps
                ' its other sheets.
                If (System.IO.File.Exists(strFileName) = False) Then
                    ' Activator.CreateInstance on the COM type obtained above starts a fresh Excel
                    ' instance just for creating the file.
                    objApp = Activator.CreateInstance(objType)
                    objBooks = objApp.GetType.InvokeMember("Workbooks", Reflection.BindingFlags.GetProperty, Nothing, objApp, Nothing)
                    objBook = objBooks.GetType.InvokeMember("Add", Reflection.BindingFlags.InvokeMethod, Nothing, objBooks, Nothing)
                    objWorkSheet = objApp.GetType.InvokeMember("ActiveSheet", Reflection.BindingFlags.GetProperty, Nothing, objApp, Nothing)
                    ' With an empty sheet name the new active sheet keeps Excel's own name, and
                    ' the second phase writes to whichever sheet is active.
                    If (ObjToStr(strSheetName) <> String.Empty) Then
                        objWorkSheet.Name = strSheetName
                    End If
                    ' Alerts are off so SaveAs runs without dialogs waiting for a user.
                    objApp.DisplayAlerts = False
                    intVersion = ObjToInt(objApp.Version.ToString())
                    ' Format choice on version 12+: e.g. setting "1" saves as
                    ' Excel2007_WithoutMacro, "2" as Excel2007_WithMacro, while "-1", "0" and any
                    ' unmatched value save as Excel97_2003.
                    If intVersion >= 12 Then
                        '   ExcelSaveFormatでの設定をExcelなる形式の数値に置き換えて設定
                        Select Case ObjToInt(PstrExcelSaveFormat)
                            Case SaveType.Excel95_2003
                                objBook.SaveAs(strFileName, ExtensionAfter2007.Excel97_2003)
                            Case SaveType.Excel97_2003
                                objBook.SaveAs(strFileName, ExtensionAfter2007.Excel97_2003)
                            Case SaveType.Excel2007_WithoutMacro
                                objBook.SaveAs(strFileName, ExtensionAfter2007.Excel2007_WithoutMacro)
                            Case SaveType.Excel2007_WithMacro
                                objBook.SaveAs(strFileName, ExtensionAfter2007.Excel2007_WithMacro)
                            Case SaveType.Excel2007_Binary
                                objBook.SaveAs(strFileName, ExtensionAfter2007.Excel2007_Binary)
                            Case Else
                                objBook.SaveAs(strFileName, ExtensionAfter2007.Excel97_2003)
                        End Select
                    End If

                    ' Below version 12 only "-1" picks Excel95_2003; every other value, including
                    ' the 2007 ones, saves as ExcelWorkbookNormal.
                    If (intVersion < 12) Then  '   エクセル2003以前
                        Select Case ObjToInt(PstrExcelSaveFormat)
                            Case SaveType.Excel95_2003
                                objBook.SaveAs(strFileName, ExtensionBefore2003.Excel95_2003)
                            Case SaveType.Excel97_2003
                                objBook.SaveAs(strFileName, ExtensionBefore2003.ExcelWorkbookNormal)
                            Case Else   ' 上記以外
                                objBook.SaveAs(strFileName, ExtensionBefore2003.ExcelWorkbookNormal)
                        End Select
                    End If

                    objApp.DisplayAlerts = True
                End If
            Finally
                ' Runs whether or not a new file was created. The Nothing checks and the empty
                ' Catch keep cleanup errors from replacing the method's outcome, and the instance
                ' quits before the second phase opens the file.
                Try
                    Call Fnc_Release_Object(objWorkSheet, ReleaseCOM.All)

                    If (objBook IsNot Nothing) Then
                        objBook.Close()
                    End If
                    Call Fnc_Release_Object(objBook)
                    Call Fnc_Release_Object(objBooks)
                    If (objApp IsNot Nothing) Then
                        objApp.Quit()
                    End If
                    Call Fnc_Release_Object(objApp)
                Catch ex As Exception
                End Try
            End Try

            Try
                '----- エクセル オブジェクトの生成
                '    ｴｸｾﾙﾜｰｸﾌﾞｯｸ オブジェクトを生成
                '    ｴｸｾﾙﾜｰｸｼｰﾄ オブジェクトを生成
                WorkApp = Activator.CreateInstance(objType)
                ' A separate instance opens the file saved, or found, above.
                objWorkBooks = WorkApp.GetType.InvokeMember("Workbooks", Reflection.BindingFlags.GetProperty, Nothing, WorkApp, Nothing)
                oBuf(0) = strFileName
                objWorkBook = objWorkBooks.GetType.InvokeMember("Open", Reflection.BindingFlags.InvokeMethod, Nothing, objWorkBooks, oBuf)
                If (ObjToStr(strSheetName) <> String.Empty) Then
                    objWorkSheets = WorkApp.GetType.InvokeMember("Sheets", Reflection.BindingFlags.GetProperty, Nothing, WorkApp, Nothing)
                    ' Sheets are searched by 1-based index, comparing each sheet's Name with the
                    ' requested name.
                    Dim シート数 As Integer = ObjToInt(objWorkSheets.GetType.InvokeMember("Count", Reflection.BindingFlags.GetProperty, Nothing, objWorkSheets, Nothing))
                    Dim iSheet As Integer = 1
                    Dim objTempSheet As Object
                    Dim i As Integer
                    For i = iSheet To シート数
                        Try
                            oBuf2(0) = i
                            ' Each candidate sheet is released in the Finally whether it matches
                            ' or not.
                            objTempSheet = objWorkSheets.GetType.InvokeMember("Item", Reflection.BindingFlags.GetProperty, Nothing, objWorkSheets, oBuf2)
                            If strSheetName = objTempSheet.Name Then
                                ' ｼｰﾄが既に存在する場合は既存のｼｰﾄを使用する
                                PblnIsExistsSheet = True
                                ' The sheet is fetched a second time because the reference in
                                ' objTempSheet is released in the Finally below even on a match,
                                ' so objWorkSheet needs its own reference that stays valid
                                ' after the loop.
                                objWorkSheet = objWorkSheets.GetType.InvokeMember("Item", Reflection.BindingFlags.GetProperty, Nothing, objWorkSheets, oBuf2)
                                Exit For
                            End If
                        Finally
                            Try
                                Call Fnc_Release_Object(objTempSheet)
                            Catch ex As Exception
                            End Try
                        End Try
                    Next i
                    ' With no match, a new sheet is added and given the requested name.
                    If PblnIsExistsSheet = False Then
                        ' ｼｰﾄが存在しない場合はｼｰﾄを追加する
                        objWorkSheet = objWorkSheets.GetType.InvokeMember("Add", Reflection.BindingFlags.InvokeMethod, Nothing, objWorkSheets, Nothing)
                        objWorkSheet.Name = strSheetName
                    End If
                Else
                    ' Without a sheet name the data goes onto whichever sheet is active after the
                    ' workbook opens.
                    objWorkSheet = WorkApp.GetType.InvokeMember("ActiveSheet", Reflection.BindingFlags.GetProperty, Nothing, WorkApp, Nothing)
                End If

                '----- データのｾｯﾄ

                '----- ｾﾙを選択
                objWorkSheet.Select()

                ' intX columns and intY rows bound both the text build and the later border range.
                intX = objDataTable.Columns.Count
                intY = objDataTable.Rows.Count
                intI = 0
                intRowIndex = 0

                strDataText = New Text.StringBuilder()
                With objDataTable
                    ' Column names go on the first line, then one line per row, each starting with
                    ' CrLf so the text has no trailing newline. E.g. columns Code, Name and one
                    ' row (1, "A") give "Code<Tab>Name<CrLf>1<Tab>A"; a DBNull cell becomes an
                    ' empty field through ToString.
                    If .Columns.Count > 0 Then
                        strDataText.Append(.Columns(0).ColumnName.ToString())
                        For intI = 1 To intX - 1
                            strDataText.Append(SysConst.Chars.Tab)
                            strDataText.Append(.Columns(intI).ColumnName.ToString())
                        Next
                    End If
                    For intRowIndex = 0 To intY - 1
                        strDataText.Append(SysConst.Chars.CrLf)
                        strDataText.Append(.Rows(intRowIndex)(0).ToString())
                        For intI = 1 To intX - 1
                            strDataText.Append(SysConst.Chars.Tab)
                            strDataText.Append(.Rows(intRowIndex)(intI).ToString())
                        Next
                        o行計 += 1
                    Next
                End With

                ' テキスト列で設定する為の回避策
                For intI = 0 To intX - 1
                    ' Columns whose DataTable type is String get Excel's text format "@" on the
                    ' whole sheet column (sheet column intI + 1, so DataTable column 0 is column
                    ' A), so the values pasted into them are kept as text.
                    If (objDataTable.Columns(intI).DataType.ToString() = "System.String") Then
                        Try
                            objWorkColumn = objWorkSheet.Columns((intI + 1))
                            objWorkColumn.NumberFormat = "@"
                        Finally
                            Try
                                Call Fnc_Release_Object(objWorkColumn)
                            Catch ex As Exception
                            End Try
                        End Try
                    End If
                Next

                ' Sheetをクリアする
                Const xlUp As Integer = -4162
                Try
                    ' Deleting the used range with xlUp removes everything left from an earlier
                    ' export to the same sheet, so old rows beyond the new data do not remain.
                    objWorkRange = objWorkSheet.UsedRange()
                    objWorkRange.Select()
                    objWorkRange.Delete(xlUp)
                Finally
                    Try
                        Call Fnc_Release_Object(objWorkRange)
                    Catch ex As Exception
                    End Try
                End Try

                ' クリップボードに対象テキストを格納する
                Clipboard.SetDataObject(strDataText.ToString())
                ' The paste lands at the selected cell, so A1 must be selected first; the header
                ' fills row 1 and data starts at row 2.
                Try
                    ' A列 1行目のｾﾙを選択する
                    objWorkRange = objWorkSheet.Range("A1")
                    objWorkRange.Select()
                Finally
                    Try
                        Call Fnc_Release_Object(objWorkRange)
                    Catch ex As Exception
                    End Try
                End Try
                ' クリップボードからシートにデータを貼り付ける。
                objWorkSheet.Paste()

                ' Replaces the clipboard content with an empty DataObject so the exported text
                ' does not stay on the user's clipboard.
                Clipboard.SetDataObject(New DataObject())

                ' 罫線を入れる
                If enmLineStyle = LineStyle.Thin Then
                    ' Border range: after the paste UsedRange holds the header plus intY data
                    ' rows, so int行数 - intY is the header row. E.g. 3 data rows and 4 columns give
                    ' int行数 = 4, start cell (1, 1) and end cell (4, 4), i.e. A1:D4.
                    Dim int行数 As Integer

                    '使用している罫線範囲を選択
                    Dim objrange As Object
                    Try
                        objWorkRange = objWorkSheet.UsedRange
                        Try
                            objrange = objWorkRange.Rows
                            '行数を取得する 
                            int行数 = ObjToInt(objrange.Count)
                        Finally
                            Try
                                Call Fnc_Release_Object(objrange)
                            Catch ex As Exception
                            End Try
                        End Try
                    Finally
                        Try
                            Call Fnc_Release_Object(objWorkRange)
                        Catch ex As Exception
                        End Try
                    End Try
                    Dim objcells As Object
                    Dim SOBJ As Object
                    Dim EOBJ As Object
                    Dim objboders As Object
                    Try
                        Try
                            ' Cells, the two corner cells and the range are separate COM objects;
                            ' the corners are released once the range exists, and the range in the
                            ' outer Finally.
                            objcells = objWorkSheet.Cells
                            '罫線範囲の開始セル（列は「A」固定）
                            SOBJ = objcells(int行数 - intY, 1)
                            '罫線範囲の終了セル（列はEXCELの使用列）
                            EOBJ = objcells(int行数, intX)
                            'セル範囲を指定（罫線の範囲）
                            objWorkRange = objWorkSheet.Range(SOBJ, EOBJ)
                            objWorkRange.Select()
                        Finally
                            Try
                                Call Fnc_Release_Object(objcells)
                                Call Fnc_Release_Object(SOBJ)
                                Call Fnc_Release_Object(EOBJ)
                            Catch ex As Exception
                            End Try
                        End Try

                        Try
                            objboders = objWorkRange.Borders
                            '罫線を引く
                            '設定値 罫線無し 0 罫線あり 1
                            '項目 罫線の種類
                            objboders.LineStyle = True
                        Finally
                            Try
                                Call Fnc_Release_Object(objboders)
                            Catch ex As Exception
                            End Try
                        End Try
                    Finally
                        Try
                            Call Fnc_Release_Object(objWorkRange)
                        Catch ex As Exception
                        End Try
                    End Try
                End If

                ' 列幅の自動調整を行う
                If enmAutoFit = AutoFit.On Then
                    ' Autofit runs after the paste and borders so widths reflect the written data;
                    ' the title row is inserted later and does not affect the widths.
                    Dim workrange1 As Object
                    Try
                        workrange1 = objWorkSheet.Columns
                        workrange1.AutoFit()
                    Finally
                        Try
                            Call Fnc_Release_Object(workrange1)
                        Catch ex As Exception
                        End Try
                    End Try
                End If

                ' 出力ファイルへのデータ出力時に、先頭にタイトルを挿入する
                If (ObjToStr(strExcelDataTop) <> String.Empty) Then

                    ' Inserting a new row 1 pushes header and data down one row; because borders
                    ' and autofit ran earlier, they do not cover the title text in A1.
                    Try
                        objWorkRange = objWorkSheet.Range("1:1")
                        objWorkRange.Insert()
                        ' The row-1 range is released before the variable is reused for A1,
                        ' otherwise that first reference would be lost.
                        Call Fnc_Release_Object(objWorkRange)

                        objWorkRange = objWorkSheet.Range("A1")
                        ' The title is a plain value in A1 of the inserted row.
                        objWorkRange.value = strExcelDataTop

                    Finally
                        Try
                            Call Fnc_Release_Object(objWorkRange)
                        Catch ex As Exception
                        End Try
                    End Try

                End If

                ' ブックに名前を付けて保存
                '-----  Excel2003とExcel2007で分ける
                ' displayalerts を抑止
                WorkApp.DisplayAlerts = False
                ' Same version-dependent mapping as when the file was created, so a file reused
                ' from an earlier run is rewritten in the currently configured format.
                intVersion = ObjToInt(WorkApp.Version.ToString())

                If intVersion >= 12 Then
                    '   ExcelSaveFormatでの設定をExcelなる形式の数値に置き換えて設定
                    Select Case ObjToInt(PstrExcelSaveFormat)
                        Case SaveType.Excel95_2003
                            objWorkBook.Saveas(strFileName, ExtensionAfter2007.Excel97_2003)
                        Case SaveType.Excel97_2003
                            objWorkBook.Saveas(strFileName, ExtensionAfter2007.Excel97_2003)
                        Case SaveType.Excel2007_WithoutMacro
                            objWorkBook.Saveas(strFileName, ExtensionAfter2007.Excel2007_WithoutMacro)
                        Case SaveType.Excel2007_WithMacro
                            objWorkBook.Saveas(strFileName, ExtensionAfter2007.Excel2007_WithMacro)
                        Case SaveType.Excel2007_Binary
                            objWorkBook.Saveas(strFileName, ExtensionAfter2007.Excel2007_Binary)
                        Case Else
                            objWorkBook.Saveas(strFileName, ExtensionAfter2007.Excel97_2003)
                    End Select
                End If

                If intVersion < 12 Then  '   エクセル2003以前
                    Select Case ObjToInt(PstrExcelSaveFormat)
                        Case SaveType.Excel95_2003
                            objWorkBook.Saveas(strFileName, ExtensionBefore2003.Excel95_2003)
                        Case SaveType.Excel97_2003
                            objWorkBook.Saveas(strFileName, ExtensionBefore2003.ExcelWorkbookNormal)
                        Case Else   ' 上記以外
                            objWorkBook.Saveas(strFileName, ExtensionBefore2003.ExcelWorkbookNormal)
                    End Select
                End If

                ' Displayalerts を抑止解除
                WorkApp.DisplayAlerts = True
                ' o行計 equals the number of DataTable rows written, e.g. 25 rows give "25
                ' 件出力しました。".
                If (enm件数Msg表示 = MsgDsp.[On]) Then
                    '件数メッセージ
                    SysMsg.MessageID = SysMsg.ID.I3005
                    SysMsg.MessageItem1 = o行計 & " 件出力しました。"
                    SysMsg.MessageItem2 = "Excel出力件数"
                    SysMsg.MessageDsp()
                End If
                ' Returning here still runs the Finally below, which closes the book, quits Excel
                ' and releases every reference.
                Return SysConst.Returns.Normal
            Finally
                Try
                    ' ReleaseCOM.All drops every reference count on each object; the book is
                    ' closed and the instance quit before their own references go.
                    Call Fnc_Release_Object(objWorkSheet, ReleaseCOM.All)
                    Call Fnc_Release_Object(objWorkSheets, ReleaseCOM.All)
                    If (objWorkBook IsNot Nothing) Then
                        objWorkBook.Close()
                    End If
                    Call Fnc_Release_Object(objWorkBook, ReleaseCOM.All)
                    Call Fnc_Release_Object(objWorkBooks, ReleaseCOM.All)
                    If (WorkApp IsNot Nothing) Then
                        WorkApp.Quit()
                    End If
                    Call Fnc_Release_Object(WorkApp, ReleaseCOM.All)
                Catch ex As Exception
                End Try
            End Try

        Catch comer As COMException
            ' This one COM error code gets its own read-only message without logging; every other
            ' COM error gets the general message and is logged.
            If comer.ErrorCode = -2146827284 Then
                SysMsg.MessageID = SysMsg.ID.E2014
                SysMsg.MessageItem1 = "出力ファイルは読み取り専用です。アクセスできません。"
                SysMsg.MessageItem2 = "ExportExcel"
                SysMsg.MessageDsp()
                Return SysConst.Returns.Abnormal
            End If
            SysMsg.MessageID = SysMsg.ID.E1007
            SysMsg.MessageItem1 = comer.TargetSite.ToString() & SysConst.Chars.CrLf &
                comer.Source() & SysConst.Chars.CrLf &
                comer.Message()
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(comer)
            Return SysConst.Returns.Abnormal
        Catch er As Exception
            ' Any other exception, including a failure to start Excel, shows E1007 with target
            ' site, source and message and is logged before returning Abnormal.
            SysMsg.MessageID = SysMsg.ID.E1007
            SysMsg.MessageItem1 = er.TargetSite.ToString() & SysConst.Chars.CrLf &
                er.Source() & SysConst.Chars.CrLf &
                er.Message()
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(er)
            Return SysConst.Returns.Abnormal
        End Try
    End Function
    ''' <summary>
    ''' Saves a caller-owned book with the same setting-to-format mapping as ExportExcel. It does
    ''' not call StartUp, so PstrExcelSaveFormat must already be loaded by an earlier StartUp,
    ''' property read, export or import. Nothing is closed or released; the caller keeps ownership
    ''' of objApp and objBook.
    ''' </summary>
    Public Function ExcelSaveAs(ByVal objApp As Object,
                                ByVal objBook As Object,
                                ByVal strFileName As String) As SysConst.Returns
        Try
            '' ファイル保存時に表示される「置換してよろしいですか？」メッセージの抑止
            objApp.DisplayAlerts = False
            Try
                ' The version decides which enum supplies the SaveAs format, exactly as in
                ' ExportExcel.
                Dim intVersion As Integer = ObjToInt(objApp.Version.ToString())
                If intVersion >= 12 Then
                    '   ExcelSaveFormatでの設定をExcelなる形式の数値に置き換えて設定
                    Select Case ObjToInt(PstrExcelSaveFormat)
                        Case SaveType.Excel95_2003
                            objBook.SaveAs(strFileName, ExtensionAfter2007.Excel97_2003)
                        Case SaveType.Excel97_2003
                            objBook.SaveAs(strFileName, ExtensionAfter2007.Excel97_2003)
                        Case SaveType.Excel2007_WithoutMacro
                            objBook.SaveAs(strFileName, ExtensionAfter2007.Excel2007_WithoutMacro)
                        Case SaveType.Excel2007_WithMacro
                            objBook.SaveAs(strFileName, ExtensionAfter2007.Excel2007_WithMacro)
                        Case SaveType.Excel2007_Binary
                            objBook.SaveAs(strFileName, ExtensionAfter2007.Excel2007_Binary)
                        Case Else
                            objBook.SaveAs(strFileName, ExtensionAfter2007.Excel97_2003)
                    End Select
                End If

                If intVersion < 12 Then  '   エクセル2003以前
                    Select Case ObjToInt(PstrExcelSaveFormat)
                        Case SaveType.Excel95_2003
                            objBook.SaveAs(strFileName, ExtensionBefore2003.Excel95_2003)
                        Case SaveType.Excel97_2003
                            objBook.SaveAs(strFileName, ExtensionBefore2003.ExcelWorkbookNormal)
                        Case Else   ' 上記以外
                            objBook.SaveAs(strFileName, ExtensionBefore2003.ExcelWorkbookNormal)
                    End Select
                End If
            Finally
                ' Alerts are restored even when SaveAs throws; the exception then reaches the
                ' outer Catch.
                objApp.DisplayAlerts = True
            End Try

            Return SysConst.Returns.Normal
        Catch er As Exception
            SysMsg.MessageID = SysMsg.ID.E1007
            SysMsg.MessageItem1 = er.TargetSite.ToString() & SysConst.Chars.CrLf &
                er.Source() & SysConst.Chars.CrLf &
                er.Message()
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(er)
            Return SysConst.Returns.Abnormal
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Returns True when the file exists but cannot be renamed, such as when another process holds
    ''' it open. Returns False when the file is missing or the rename round trip succeeds; other
    ''' errors show a message and also return False.
    ''' </summary>
    Public Function CheckFileUsing(ByVal strFilePath As String) As Boolean
        Dim ret As Boolean
        Try
            Dim fi As New FileInfo(strFilePath)
            ' The original name is captured first because FileInfo.MoveTo updates fi to the new
            ' path, so after the first move fi.Name is "aaa.xls.BK".
            Dim changeName As String = fi.Name
            If fi.Exists = False Then
                ret = False
                Exit Try
            End If
            ' aaa.xlsからaaa.xls.BKに変える
            ' aaa.xls.BKからaaa.xlsに変える
            Try
                ' Reaching the second move means the file could be moved, and its original name is
                ' restored straight away.
                fi.MoveTo(Path.Combine(fi.DirectoryName, fi.Name & ".BK"))
                fi.MoveTo(Path.Combine(fi.DirectoryName, changeName))
                ' Exit Try leaves only the inner Try.
                ret = False
                Exit Try
            Catch ex As Exception
                ret = True
            End Try
        Catch ex As Exception
            ' ret keeps its default False on this path.
            ErrMsgDsp(ex)
        End Try
        Return ret
    End Function
    Public Sub FileStart(ByVal strFilePath As String)
        Try
            ' Opens the path with the "Open" shell verb, so the program registered for its
            ' extension starts; errors are shown, not thrown.
            Dim pro As New System.Diagnostics.ProcessStartInfo(strFilePath)
            pro.Verb = "Open"
            Process.Start(pro)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Overloads default to the active sheet (empty sheet name) and a title row of 1.
    ''' </summary>
    Public Overloads Function ImportExcel(ByVal strFileName As String, ByRef objDataTable As DataTable) As SysConst.Returns
        Return ImportExcel(strFileName, "", 1, objDataTable)
    End Function
    Public Overloads Function ImportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByRef objDataTable As DataTable) As SysConst.Returns
        Return ImportExcel(strFileName, strSheetName, 1, objDataTable)
    End Function
    Public Overloads Function ImportExcel(ByVal strFileName As String, ByVal intTitleNO As Integer, ByRef objDataTable As DataTable) As SysConst.Returns
        Return ImportExcel(strFileName, "", intTitleNO, objDataTable)
    End Function
    ''' <summary>
    ''' Opens the file in a new Excel instance and reads the used range of the named or active sheet
    ''' as a 1-based two-dimensional Value array. It adds String columns from the title row (or
    ''' COL1, COL2, … when intTitleNO is 0) and one DataRow per later row to the caller's
    ''' objDataTable. Returns Warning for an empty sheet, Cancel when the user declines the
    ''' extension warning, and Abnormal on format or other errors.
    ''' </summary>
    Public Overloads Function ImportExcel(ByVal strFileName As String, ByVal strSheetName As String, ByVal intTitleNO As Integer, ByRef objDataTable As DataTable) As SysConst.Returns
        Dim objType As Type
        Dim objApp As New Object
        Dim objBooks As Object
        Dim objBook As Object
        Dim objSheets As Object
        Dim objSheet As Object
        Dim objTempSheet As Object
        Dim objRange As Object
        Dim objRow As DataRow
        Dim aryData As System.Array
        Dim intRow As Integer
        Dim intCol As Integer
        Dim intIndex As Integer
        Dim intRowIndex As Integer
        Dim intTitle As Integer
        Dim intDataS As Integer
        Dim intDataE As Integer
        Dim intEndRow As Integer
        Dim oBuf As Object() = New Object(0) {}

        Try

            ' StartUp supplies PstrExcelFileExtension for the mismatch check.
            If StartUp() <> SysConst.Returns.Normal Then
                SysMsg.MessageID = SysMsg.ID.F1001
                SysMsg.MessageDsp()
                Return SysConst.Returns.Abnormal
            End If

            '------------------------------------------------
            ' 拡張子不一致時、取込み時の確認メッセージを表示

            If Path.GetExtension(strFileName).ToLower <> PstrExcelFileExtension Then
                ' A mismatched extension only warns: OK continues the import, any other answer
                ' returns Cancel before Excel starts.
                SysMsg.MessageID = SysMsg.ID.W4006
                SysMsg.MessageItem1 = "設定されているExcel保存形式と異なります。例外が発生する可能性があります。取込み"
                If SysMsg.MessageDsp() <> DialogResult.OK Then
                    Return SysConst.Returns.Cancel
                End If

            End If

            ' ファイルの存在を確認
            If System.IO.File.Exists(strFileName) = False Then
                ' Checked before Excel starts, so a missing file never creates an instance.
                SysMsg.MessageID = SysMsg.ID.E2014
                SysMsg.MessageItem1 = "指定したファイルが存在しません。"
                SysMsg.MessageItem2 = "エラー"
                SysMsg.MessageDsp()
                Return SysConst.Returns.Abnormal
            End If

            '----- ｴｸｾﾙｱﾌﾟﾘｹｰｼｮﾝの初期化
            ' BASE POINT : CreateObject で ProgID "Excel.Application" の型を得ます。Excel使用不可の場合は例外になります。

            objType = CreateObject("Excel.Application").GetType()

            Try
                ' エクセルインストール判定
                If objType Is Nothing Then
                    SysMsg.MessageID = SysMsg.ID.E1002
                    SysMsg.MessageItem1 = "Excelアプリケーションが認識できません。"
                    SysMsg.MessageItem2 = "ImportExcel"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.Abnormal
                End If


                '----- ｴｸｾﾙｱﾌﾟﾘｹｰｼｮﾝ オブジェクトの生成
                '    ｴｸｾﾙﾜｰｸﾌﾞｯｸ オブジェクトを生成
                '    ｴｸｾﾙﾜｰｸｼｰﾄ オブジェクトを生成

                objApp = Activator.CreateInstance(objType)
                ' objBook is the opened workbook; the sheet lookup and the cleanup go through it.
                objBooks = objApp.GetType.InvokeMember("Workbooks", Reflection.BindingFlags.GetProperty, Nothing, objApp, Nothing)
                oBuf(0) = strFileName
                objBook = objBooks.GetType.InvokeMember("Open",
                                                          Reflection.BindingFlags.InvokeMethod,
                                                          Nothing, objBooks, oBuf)
                If (ObjToStr(strSheetName) <> String.Empty) Then
                    objSheets = objBook.GetType.InvokeMember("Sheets", Reflection.BindingFlags.GetProperty, Nothing, objBook, Nothing)
                    Dim シート数 As Integer = ObjToInt(objSheets.GetType.InvokeMember("Count", Reflection.BindingFlags.GetProperty, Nothing, objSheets, Nothing))
                    Dim iSheet As Integer = 1
                    Dim oBuf2 As Object() = New Object(0) {}
                    Dim i As Integer
                    ' Reset before the search so a result from an earlier export or import cannot
                    ' count as a match.
                    PblnIsExistsSheet = False
                    For i = iSheet To シート数
                        Try
                            oBuf2(0) = i
                            objTempSheet = objSheets.GetType.InvokeMember("Item", Reflection.BindingFlags.GetProperty, Nothing, objSheets, oBuf2)
                            If strSheetName = objTempSheet.Name Then
                                PblnIsExistsSheet = True
                                ' The sheet is fetched again for the same reason as in
                                ' ExportExcel: objTempSheet is released in the Finally below even
                                ' when the names match.
                                objSheet = objSheets.GetType.InvokeMember("Item", Reflection.BindingFlags.GetProperty, Nothing, objSheets, oBuf2)
                                Exit For
                            End If
                        Finally
                            Try
                                Call Fnc_Release_Object(objTempSheet)
                            Catch ex As Exception
                            End Try
                        End Try
                    Next i
                    ' A missing named sheet returns Abnormal; the outer Finally still closes the
                    ' book and quits Excel.
                    If PblnIsExistsSheet = False Then
                        ' シートが存在しない場合は終了
                        SysMsg.MessageID = SysMsg.ID.E2014
                        SysMsg.MessageItem1 = "指定したシートが存在しません。"
                        SysMsg.MessageItem2 = "エラー"
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.Abnormal
                    End If
                Else
                    ' With no sheet name, the sheet active after opening is read.
                    objSheet = objApp.GetType.InvokeMember("ActiveSheet", Reflection.BindingFlags.GetProperty, Nothing, objApp, Nothing)
                End If

                Try
                    '----- 使用範囲を取得

                    objRange = objSheet.UsedRange
                    ' Value of a multi-cell range is a 1-based object array indexed [row, column];
                    ' a single used cell yields a scalar and an empty sheet yields Nothing.
                    Dim objValue As Object = objRange.GetType.InvokeMember("Value", Reflection.BindingFlags.GetProperty, Nothing, objRange, Nothing)
                    If (objValue IsNot Nothing) AndAlso Not (TypeOf objValue Is System.Array) Then
                        ' Wraps a scalar in a 1x1 array with lower bounds 1, so the rest of the
                        ' method indexes it like a larger range.
                        aryData = System.Array.CreateInstance(GetType(Object), New Integer() {1, 1}, New Integer() {1, 1})
                        aryData.SetValue(objValue, 1, 1)
                    Else
                        aryData = CType(objValue, System.Array)
                    End If
                    ' Returns Warning with the table unchanged; the Finally blocks still close the
                    ' workbook.
                    If (aryData Is Nothing) OrElse (aryData.Length = 0) Then
                        Return SysConst.Returns.Warning
                    End If

                Finally
                    Try
                        Call Fnc_Release_Object(objRange)
                    Catch ex As Exception
                    End Try
                End Try

                '' 設定値を取得
                '----- ｲﾝﾃﾞﾝｸｽの初期化
                intRowIndex = 0
                ' Value arrays start at 1, so the first used column is intCol = 1 and its
                ' DataTable column index is intIndex - 1.
                intCol = 1
                ' Dimension 1 is the column count and dimension 0 the row count; intEndRow
                ' holds the last row number.
                intDataE = aryData.GetUpperBound(1)
                ' intTitleNO counts rows within the used range, so it equals the sheet row only
                ' when the used range starts at row 1.
                intTitle = intTitleNO
                ' Data starts one row after the title; with intTitleNO 0 that is row 1.
                intDataS = intTitle + 1
                intEndRow = aryData.GetUpperBound(0)        ' 使用されているセルの行数を取得

                ' Guards against a range with no columns before any index is read.
                If intCol > intDataE Then
                    '' データ範囲エラーメッセージ
                    SysMsg.MessageID = SysMsg.ID.E2014
                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：" &
                                          "取込ファイルを確認してください。"
                    SysMsg.MessageItem2 = "エラー"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.Abnormal
                End If
                ''データ行取得
                ''項目行取得
                '' インデックス値を設定

                If intTitle <> 0 Then
                    ''項目行ありの場合は初期インデックス値に項目設定
                    intRow = intTitle
                    ' Column names come from the title row, left to right, until the first cell
                    ' that is Nothing or blank after trimming; every column is typed String, and a
                    ' repeated name makes Columns.Add throw into the general error path.
                    intRowIndex = 0
                    ' If the loop stops at blank cell k, intIndex stays k; if it runs past the
                    ' last column, intIndex ends one beyond it. Either way intIndex - 1 is the
                    ' last named column, e.g. titles "A","B",blank,"D" give two columns and
                    ' intDataE 2.
                    For intIndex = intCol To intDataE
                        If (aryData.GetValue(intRow, intIndex) Is Nothing OrElse aryData.GetValue(intRow, intIndex).ToString().TrimEnd() = String.Empty) Then
                            intRowIndex = intRowIndex + 1
                            Exit For
                        Else
                            objDataTable.Columns.Add(aryData.GetValue(intRow, intIndex).ToString().TrimEnd(), String.Empty.GetType())
                        End If
                    Next
                Else
                    ''項目行なしの場合は初期インデックス値に文字"COL"+列番号を項目設定
                    intRow = intTitle + 1
                    ' Without a title row, row 1 decides the column count and the names are COL
                    ' plus the 1-based position, e.g. COL1, COL2; row 1 is also read as data
                    ' because intDataS is 1.
                    intRowIndex = 0
                    For intIndex = intCol To intDataE
                        If (aryData.GetValue(intRow, intIndex) Is Nothing OrElse aryData.GetValue(intRow, intIndex).ToString().TrimEnd() = String.Empty) Then
                            intRowIndex = intRowIndex + 1
                            Exit For
                        Else
                            objDataTable.Columns.Add("COL" & ObjToStr(intIndex), String.Empty.GetType())
                        End If
                    Next
                End If

                ''データ終端列位置取得
                intDataE = intIndex - 1

                ' No names at all, e.g. a blank first cell in the title row, is a format error.
                If objDataTable.Columns.Count <= 0 Then
                    SysMsg.MessageID = SysMsg.ID.E2014
                    SysMsg.MessageItem1 = "ファイルフォーマットエラー：" &
                                          "取込ファイルを確認してください。"
                    SysMsg.MessageItem2 = "エラー"
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.Abnormal
                End If

                ''データ行取得ループ
                If intDataS <= intEndRow Then
                    ' Rows run from intDataS to the last used-range row; none are read when the
                    ' title row is the last row.
                    For intRow = intDataS To intEndRow
                        intRowIndex = 0
                        ' Each row checks every used column. Cells inside the named columns are
                        ' copied to objRow(intIndex - 1), and a non-blank cell to their right
                        ' aborts the whole import as a format error, e.g. any value in column 4
                        ' when intDataE is 2.
                        objRow = objDataTable.NewRow()
                        ''データ行のデータ設定
                        For intIndex = intCol To aryData.GetUpperBound(1)
                            ''定義列数にあるかどうか
                            If intIndex <= intDataE Then
                                ''項目行にあるデータの取り込み
                                objRow(intIndex - 1) = aryData.GetValue(intRow, intIndex)
                                ''データがない場合はカウント
                                If aryData.GetValue(intRow, intIndex) Is Nothing Then
                                    ' intRowIndex counts the Nothing cells in the named columns of
                                    ' the current row.
                                    intRowIndex = intRowIndex + 1
                                End If
                            ElseIf (intIndex > intDataE) AndAlso
                                (aryData.GetValue(intRow, intIndex) IsNot Nothing AndAlso
                                aryData.GetValue(intRow, intIndex).ToString().TrimEnd() <> String.Empty) Then
                                '' データ範囲外エラーメッセージ
                                SysMsg.MessageID = SysMsg.ID.E2014
                                SysMsg.MessageItem1 = "ファイルフォーマットエラー：" &
                                                      "取込ファイルを確認してください。"
                                SysMsg.MessageItem2 = "エラー"
                                SysMsg.MessageDsp()
                                Return SysConst.Returns.Abnormal
                            End If
                        Next
                        ''データ行を追加
                        If intRowIndex < (intDataE - intCol + 1) Then
                            ' A row is added only if at least one named cell is not Nothing; e.g.
                            ' with 2 columns, a row with both cells empty counts 2 and is skipped,
                            ' while cells holding only spaces keep the row.
                            objDataTable.Rows.Add(objRow)
                        End If
                    Next
                End If
            Finally
                Try
                    ' Alerts are off so Close does not wait on a save prompt; every reference is
                    ' released with ReleaseCOM.All after the book is closed and the instance quit.
                    objApp.displayalerts = False
                    Call Fnc_Release_Object(objSheet, ReleaseCOM.All)
                    Call Fnc_Release_Object(objSheets, ReleaseCOM.All)

                    If (objBook IsNot Nothing) Then
                        objBook.Close()
                    End If
                    Call Fnc_Release_Object(objBook, ReleaseCOM.All)
                    Call Fnc_Release_Object(objBooks, ReleaseCOM.All)
                    If (objApp IsNot Nothing) Then
                        objApp.Quit()
                    End If
                    Call Fnc_Release_Object(objApp, ReleaseCOM.All)
                Catch ex As Exception
                End Try
            End Try

            ' Reached only after the Finally above has quit Excel.
            Return SysConst.Returns.Normal
        Catch Er As Exception
            SysMsg.MessageID = SysMsg.ID.E1007
            SysMsg.MessageItem1 = Er.TargetSite.ToString() & SysConst.Chars.CrLf &
                                  Er.Source() & SysConst.Chars.CrLf &
                                  Er.Message()
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(Er)
            Return SysConst.Returns.Abnormal
        End Try
    End Function
#Region "EXCEL固有"
    ''**************************************************************************************************
    '* Method       : StartUp
    '* Content      : スタートアップ処理を実行します。（各プロセスの初期処理）
    '* Argument     : なし
    '* Return       : Returns　正常終了 : Normal　エラー発生 : Abnormal
    '* Comment      : 
    ''**************************************************************************************************
    Public Function StartUp() As SysConst.Returns
        ' Reads the setting on every call, then derives the extension from it.
        If Fnc_Get_SystemSet() <> SysConst.Returns.Normal Then
            ' FIRST POINT : 共通パラメータの読込み
            Return SysConst.Returns.Abnormal
        End If
        ' E.g. "2" gives ".xlsm" and "3" gives ".xlsb"; "-1", "0" and any value matching no
        ' SaveType give ".xls".
        Select Case ObjToInt(PstrExcelSaveFormat)
            Case SaveType.Excel95_2003
                PstrExcelFileExtension = CstrFileExtension_Excel2003以前
            Case SaveType.Excel97_2003
                PstrExcelFileExtension = CstrFileExtension_Excel2003以前
            Case SaveType.Excel2007_WithoutMacro
                PstrExcelFileExtension = CstrFileExtension_Excel2007_WithoutMacro
            Case SaveType.Excel2007_WithMacro
                PstrExcelFileExtension = CstrFileExtension_Excel2007_WithMacro
            Case SaveType.Excel2007_Binary
                PstrExcelFileExtension = CstrFileExtension_Excel2007_Binary
            Case Else
                PstrExcelFileExtension = CstrFileExtension_Excel2003以前
        End Select
        Return SysConst.Returns.Normal

    End Function
    ''**************************************************************************************************
    ''* Method       : Fnc_Get_SystemSet
    ''* Content      : パラメータテーブルから共通パラメータを取得します。
    ''* Argument     : 
    ''* Return       : Returns　正常終了 : Normal　エラー発生 : Abnormal
    ''* Comment      : 
    ''*
    ''**************************************************************************************************

    Private Function Fnc_Get_SystemSet() As SysConst.Returns

        Dim strKey As String = String.Empty

        Try

            strKey = CstrKey_ExcelSaveFormat
            ' The key and the PstrExcelSaveFormat field are handed to Common.GetSystemSetting; any
            ' result other than Normal is turned into an exception so it takes the reporting path
            ' below.
            If Common.GetSystemSetting(CstrKey_ExcelSaveFormat, PstrExcelSaveFormat) <> SysConst.Returns.Normal Then
                Throw New ApplicationException("Excel保存形式が取得できませんでした。")
            End If
            Return SysConst.Returns.Normal

        Catch Er As Exception
            ' Shows the error with the key, logs it and returns Abnormal; StartUp passes this on,
            ' and ExportExcel and ImportExcel add their own F1001 message.
            MessageBox.Show((Er.Message & "(" & strKey & ")" & SysConst.Chars.CrLf & "初期設定でエラーが発生した為、アプリケーションを終了します。"),
                            "EXCEL設定値取得エラー(SystemSet)", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Common.OutAppLog(Er)

            Return SysConst.Returns.Abnormal
        End Try

    End Function

    ''**************************************************************************************************
    '* Method       : Fnc_Release_Object
    '* Content      : Excelのオブジェクトを開放します
    '* Argument     : objCom      (In) オブジェクト
    '* Return       : Returns　正常終了 : Normal　対象なし : Abnormal
    '* Comment      : 
    '**************************************************************************************************
    Public Overloads Function Fnc_Release_Object(Of T As Class)(
                                ByRef objCom As T
                                ) As SysConst.Returns
        ' Releases a single reference by default.
        Return Fnc_Release_Object(objCom, ReleaseCOM.OnlyCurrently)
    End Function
    ''**************************************************************************************************
    '* Method       : Fnc_Release_Object
    '* Content      : Excelのオブジェクトを開放します
    '* Argument     : objCom      (In) オブジェクト
    '*                enmCOM開放　(In) 開放先指定
    '* Return       : Returns　正常終了 : Normal　対象なし : Abnormal
    '* Comment      : 
    '*************************************************************************************************
    Public Overloads Function Fnc_Release_Object(Of T As Class)(
                                ByRef objCom As T,
                                ByVal enmCOM開放 As ReleaseCOM
                                ) As SysConst.Returns

        ' Returns Abnormal without throwing, so cleanup code may pass variables that were never
        ' assigned.
        If IsNothing(objCom) Then
            Return SysConst.Returns.Abnormal
        End If
        Try
            ' Objects that are not COM objects are not released but are still set to Nothing.
            If Marshal.IsComObject(objCom) = True Then
                If enmCOM開放 = ReleaseCOM.All Then
                    Marshal.FinalReleaseComObject(objCom)
                Else
                    Marshal.ReleaseComObject(objCom)
                End If
            End If
            Return SysConst.Returns.Normal

        Finally
            ' Because objCom is ByRef, the caller's variable is cleared even if the release
            ' throws, so a later release of the same variable stops at the Nothing check.
            objCom = Nothing
        End Try

    End Function

#End Region


End Class

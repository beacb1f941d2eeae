Imports System.IO
Imports System.Text
Imports ItsAppBase
Imports ItsEditFile
Imports Xunit

''' <summary>The ItsEditFile library: CSV, Excel (through the Excel stand-in) and XML files, and the
''' output dialog. The Excel save format comes from the system setting ExcelSaveFormat (1 = .xlsx).</summary>
Public Class ItsEditFileTests

    ''' <summary>
    ''' Each test gets its own folder under the temp path, because xUnit builds a new class instance
    ''' per test and this initializer runs again with a new GUID.
    ''' </summary>
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath(), "ItsEditFileTests", Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' CSV files are read back in Shift_JIS, the encoding the exports are expected to write.
    ''' </summary>
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")

    Public Sub New()
        Directory.CreateDirectory(strDir)
    End Sub

    ''' <summary>
    ''' Codes with leading zeros and a name holding a comma check that text survives as written and
    ''' that quoting keeps the comma inside its field.
    ''' </summary>
    Private Shared Function 明細() As DataTable
        Dim dt As New DataTable("明細")
        dt.Columns.Add("コード", GetType(String))
        dt.Columns.Add("名前", GetType(String))
        dt.Columns.Add("数量", GetType(Integer))
        dt.Rows.Add("001", "にんじん", 12)
        dt.Rows.Add("002", "たまねぎ,大", 3)
        dt.Rows.Add("010", "牛乳", 200)
        Return dt
    End Function

    ''' <summary>
    ''' Each row becomes its values joined by "|", so tables compare as text whatever their column
    ''' types: 12 as Integer and "12" as String both give "12".
    ''' </summary>
    Private Shared Function 行(dt As DataTable) As String()
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) v.ToString()))).ToArray()
    End Function

    <Fact>
    Public Sub Csv_QuotedExportIsShiftJisWithCrLfRowsAndImportRejoinsQuotedCommas()
        Dim strFile As String = Path.Combine(strDir, "quoted.csv")
        ' The timer from 応答 runs for the whole Using block, so any modal dialog these calls open
        ' is answered; disposing it stops the answers.
        Using tmr As Timer = 応答(), objCSV As New Csv
            Assert.Equal(SysConst.Returns.SUCCEED, objCSV.ExportCsv(strFile, 明細(), ",", Csv.DoubleQuotation.On, Csv.FirstLine.ColumnName, Csv.MsgDsp.Off))
            Dim strText As String = File.ReadAllText(strFile, SJIS)
            ' Re-encoding the text as Shift_JIS reproduces the file's exact bytes, which would
            ' fail for another encoding or a leading byte-order mark.
            Assert.Equal(SJIS.GetBytes(strText), File.ReadAllBytes(strFile))
            ' Every value is quoted, numbers too ("12"), and rows end in CR LF; the comma in
            ' たまねぎ,大 stays inside its quotes.
            Assert.Contains("""001"",""にんじん"",""12""" & vbCrLf & """002"",""たまねぎ,大"",""3""" & vbCrLf & """010""", strText)
            Dim dt As New DataTable
            ' This overload takes the first line as column names and rejoins the quoted comma, so
            ' the table matches the source row for row.
            Assert.Equal(SysConst.Returns.SUCCEED, objCSV.ImportCsv(strFile, dt, Csv.DoubleQuotation.On))
            Assert.Equal({"コード", "名前", "数量"}, dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
            Assert.Equal(行(明細()), 行(dt))
        End Using
    End Sub

    <Fact>
    Public Sub Csv_DataFirstLineWritesNoHeaderAndAddModeAppendsRows()
        Dim strFile As String = Path.Combine(strDir, "data.csv")
        Dim dtOut As DataTable = 明細()
        ' The comma is removed first, because unquoted output would otherwise give that row four
        ' fields.
        dtOut.Rows(1)(1) = "たまねぎ"
        Using tmr As Timer = 応答(), objCSV As New Csv
            ' The first export overwrites the file and the second appends the same three rows
            ' without a header, giving six rows in all.
            objCSV.ExportCsv(strFile, dtOut, ",", Csv.DoubleQuotation.Off, Csv.FirstLine.Data, Csv.MsgDsp.Off, Csv.SaveMode.OverWrite)
            objCSV.ExportCsv(strFile, dtOut, ",", Csv.DoubleQuotation.Off, Csv.FirstLine.Data, Csv.MsgDsp.Off, Csv.SaveMode.Add)
            Dim dt As New DataTable
            Assert.Equal(SysConst.Returns.SUCCEED, objCSV.ImportCsv(strFile, dt, Csv.FirstLine.Data))
            ' Without a header line, the imported columns are named by position, starting from
            ' "0".
            Assert.Equal({"0", "1", "2"}, dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
            Assert.Equal(行(dtOut).Concat(行(dtOut)).ToArray(), 行(dt))
            ' Unquoted, a value holding the delimiter gives a line longer than the first: a format error.
            File.AppendAllText(strFile, "003,たまねぎ,大,3" & vbCrLf, SJIS)
            Assert.Equal(SysConst.Returns.ERR_ABORT, objCSV.ImportCsv(strFile, New DataTable, Csv.FirstLine.Data))
        End Using
    End Sub

    ''' <summary>A quoted value ending in the delimiter is split before a field that is a lone quote, which closes it.</summary>
    <Fact>
    Public Sub Csv_ImportRejoinsAQuotedValueEndingInTheDelimiter()
        Dim strFile As String = Path.Combine(strDir, "comma.csv")
        Dim dtOut As DataTable = 明細()
        dtOut.Rows(1)(1) = "たまねぎ,"
        Using tmr As Timer = 応答(), objCSV As New Csv
            objCSV.ExportCsv(strFile, dtOut, ",", Csv.DoubleQuotation.On, Csv.FirstLine.ColumnName, Csv.MsgDsp.Off)
            Dim dt As New DataTable
            Assert.Equal(SysConst.Returns.SUCCEED, objCSV.ImportCsv(strFile, dt, Csv.DoubleQuotation.On))
            ' The rows compare equal, so the trailing comma is kept as part of the value.
            Assert.Equal(行(dtOut), 行(dt))
        End Using
    End Sub

    <Fact>
    Public Sub Excel_ExportThenImportGivesTheTableBackAndASecondExportReplacesTheSheet()
        Dim strFile As String = Path.Combine(strDir, "明細.xlsx")
        Using tmr As Timer = 応答(), objEXCEL As New Excel
            Assert.Equal(".xlsx", objEXCEL.ExcelFileExtension)
            Assert.Equal(SysConst.Returns.Normal, objEXCEL.ExportExcel(strFile, "明細", 明細(), "", Excel.AutoFit.On, Excel.LineStyle.Thin, Excel.MsgDsp.Off))
            Dim dt As New DataTable
            Assert.Equal(SysConst.Returns.Normal, objEXCEL.ImportExcel(strFile, "明細", dt))
            Assert.Equal(行(明細()), 行(dt))

            ' The second export writes two rows to the same file and sheet; reading back exactly
            ' two shows that the old sheet, with its third row, was replaced.
            Dim dt2 As DataTable = 明細()
            dt2.Rows.RemoveAt(2)
            Assert.Equal(SysConst.Returns.Normal, objEXCEL.ExportExcel(strFile, "明細", dt2, "", Excel.AutoFit.Off, Excel.LineStyle.None, Excel.MsgDsp.Off))
            dt = New DataTable
            Assert.Equal(SysConst.Returns.Normal, objEXCEL.ImportExcel(strFile, "明細", dt))
            Assert.Equal(行(dt2), 行(dt))
        End Using
    End Sub

    ''' <summary>A sheet holding only a header in A1 imports as that column with no rows.</summary>
    <Fact>
    Public Sub Excel_ImportOfAHeaderOnlySheetGivesItsColumn()
        Dim strFile As String = Path.Combine(strDir, "見出し.xlsx")
        Dim dtOut As DataTable = 明細()
        dtOut.Columns.Remove("名前")
        dtOut.Columns.Remove("数量")
        dtOut.Rows.Clear()
        Using tmr As Timer = 応答(), objEXCEL As New Excel
            Assert.Equal(SysConst.Returns.Normal, objEXCEL.ExportExcel(strFile, "明細", dtOut, "", Excel.AutoFit.Off, Excel.LineStyle.None, Excel.MsgDsp.Off))
            Dim dt As New DataTable
            Assert.Equal(SysConst.Returns.Normal, objEXCEL.ImportExcel(strFile, "明細", dt))
            Assert.Equal({"コード"}, dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
            Assert.Empty(dt.Rows)
        End Using
    End Sub

    <Fact>
    Public Sub Xml_ImportChecksTheSchemaAndLoadsRowsWhenItMatches()
        Dim ds As New DataSet("献立")
        ds.Tables.Add(明細())
        Dim strXml As String = Path.Combine(strDir, "明細.xml")
        Dim strXsd As String = Path.Combine(strDir, "明細.xsd")
        Dim strOther As String = Path.Combine(strDir, "other.xsd")
        Using tmr As Timer = 応答(), objXML As New Xml
            Assert.Equal(SysConst.Returns.OK, objXML.ExportXml(ds, strXml))
            Assert.Equal(SysConst.Returns.OK, objXML.ExportSchema(ds, strXsd))
            Dim dsOther As New DataSet("献立")
            dsOther.Tables.Add(明細())
            ' The second schema lacks 数量, so it no longer matches the exported XML.
            dsOther.Tables(0).Columns.Remove("数量")
            ' Its result is not checked; only the schema file it writes is used.
            objXML.ExportSchema(dsOther, strOther)

            ' Against the mismatching schema the check returns Returns.False; ImportXml with the
            ' matching schema then loads all three rows into the table named 明細.
            Assert.Equal(SysConst.Returns.[False], objXML.Fnc_CHK_Schema(strXml, strOther, False))
            Dim dsIn As New DataSet
            Assert.Equal(SysConst.Returns.OK, objXML.ImportXml(strXml, strXsd, dsIn))
            Assert.Equal(行(明細()), 行(dsIn.Tables("明細")))
        End Using
    End Sub

    ''' <summary>Answers the dialogs opened on this thread: Save on the output dialog, OK on a message.</summary>
    Private Shared Function 応答() As Timer
        ' A Windows Forms timer ticks on this thread's message loop, which a modal dialog keeps
        ' running, so the handler fires while a dialog waits; it checks every 200 ms.
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 ' The open forms are copied to an array first, because clicking a
                                 ' button closes a form and changes OpenForms during the loop.
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                     ' Forms owned by other threads and non-modal forms, such as a
                                     ' shown screen, are left alone.
                                     If frm.InvokeRequired OrElse Not frm.Modal Then Continue For
                                     ' The accept button gives the dialog's own default choice,
                                     ' such as Save; without one, setting DialogResult to OK
                                     ' closes the dialog.
                                     If frm.AcceptButton IsNot Nothing Then frm.AcceptButton.PerformClick() Else frm.DialogResult = DialogResult.OK
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>
    ''' Each case names the dialog method, the filter index chosen, the file type it should write
    ''' and, for CSV, the start of the file; the same index means different types per method, for
    ''' example 1 is CSV for Show but Excel for Show_EXCEL_CSV.
    ''' </summary>
    <Theory>
    <InlineData("Show", 1, ".csv", "コード,名前")>
    <InlineData("Show", 2, ".csv", """コード"",""名前""")>
    <InlineData("Show", 3, ".xlsx", "")>
    <InlineData("Show_CSV", 1, ".csv", "コード,名前")>
    <InlineData("Show_CSV", 2, ".csv", """コード"",""名前""")>
    <InlineData("Show_EXCEL", 1, ".xlsx", "")>
    <InlineData("Show_EXCEL_CSV", 1, ".xlsx", "")>
    <InlineData("Show_EXCEL_CSV", 2, ".csv", "コード,名前")>
    <InlineData("Show_EXCEL_CSV", 3, ".csv", """コード"",""名前""")>
    Public Sub DataOutputDialog_EachChoiceWritesItsFile(strMethod As String, intFilter As Integer, strExt As String, strHeader As String)
        Dim strName As String = "出力" & strExt
        Dim strPath As String = strDir
        Using tmr As Timer = 応答(), dlg As New DataOutputDialog
            Select Case strMethod
                Case "Show" : dlg.Show(明細(), strName, strPath, intFilter)
                Case "Show_CSV" : dlg.Show_CSV(明細(), strName, strPath, intFilter)
                Case "Show_EXCEL" : dlg.Show_EXCEL(明細(), strName, strPath, intFilter)
                Case "Show_EXCEL_CSV" : dlg.Show_EXCEL_CSV(明細(), strPath, "", "", strName, intFilter)
            End Select
        End Using
        ' The file is checked only after the Using block has disposed the dialog and the timer.
        Dim strFile As String = Path.Combine(strDir, strName)
        Assert.True(File.Exists(strFile), strFile)
        If strExt = ".csv" Then
            ' CSV output starts with the column names, quoted or unquoted according to the chosen
            ' filter.
            Assert.StartsWith(strHeader, File.ReadAllText(strFile, SJIS))
        Else
            Dim dt As New DataTable
            Using objEXCEL As New Excel
                ' This overload names no sheet, yet the table read back must still equal 明細.
                Assert.Equal(SysConst.Returns.Normal, objEXCEL.ImportExcel(strFile, dt))
            End Using
            Assert.Equal(行(明細()), 行(dt))
        End If
    End Sub

    ''' <summary>With no index passed and no stored format, Show_EXCEL_CSV starts on Excel, the setting's default.</summary>
    <Fact>
    Public Sub DataOutputDialog_ShowExcelCsvStartsOnExcelByDefault()
        Dim strName As String = "出力.xlsx", strPath As String = strDir, intFilter As Integer = 0
        Using tmr As Timer = 応答(), dlg As New DataOutputDialog
            dlg.Show_EXCEL_CSV(明細(), strPath, "", "", strName, intFilter)
        End Using
        ' 1 is the Excel entry in Show_EXCEL_CSV's numbering, as the theory cases above use it.
        Assert.Equal(1, intFilter)
    End Sub

End Class

' Stands in for Excel (the "Excel.Application" COM automation server), which cannot run here.
' The programs reach it late-bound through CreateObject("Excel.Application"); this stand-in reads
' and writes real .xlsx books through ClosedXML and carries only the members the callers use.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace ExcelStandIn

    ''' <summary>Excel's Application object: the open books, the active sheet and the pending copy.</summary>
    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Friend ReadOnly Books As New List(Of Workbook)
        Friend ActiveBook As Workbook
        Friend PendingCopy As Range

        ''' <summary>
        ''' Both are only stored and nothing in this stub reads them, unlike Excel, where False
        ''' suppresses prompts or screen redraws.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True

        Public ReadOnly Property Version As String
            Get
                ' This is a fixed value, unlike Excel, which reports the version of the installed
                ' application.
                Return "16"
            End Get
        End Property

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return New Workbooks(Me)
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return ActiveBook.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return ActiveBook.Sheets
            End Get
        End Property

        Public Sub Quit()
            For Each wb As Workbook In Books.ToArray()
                wb.Close()
            Next
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        Public Function Open(Filename As Object) As Workbook
            ' Only Open XML books that ClosedXML can read load here, unlike Excel, which also
            ' opens .xls and text files. No other Open arguments are accepted.
            Dim xl As New XLWorkbook(New MemoryStream(File.ReadAllBytes(CStr(Filename))))
            Return New Workbook(App, xl)
        End Function

        Public Function Add() As Workbook
            Dim xl As New XLWorkbook()
            xl.Worksheets.Add("Sheet1")
            Return New Workbook(App, xl)
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly App As Application
        Friend ReadOnly Xl As XLWorkbook

        Friend Sub New(app As Application, xl As XLWorkbook)
            Me.App = app
            Me.Xl = xl
            app.Books.Add(Me)
            app.ActiveBook = Me
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Friend ReadOnly Property ActiveSheet As Worksheet
            Get
                Dim ws As IXLWorksheet = Xl.Worksheets.FirstOrDefault(Function(w) w.TabActive)
                Return New Worksheet(Me, If(ws, Xl.Worksheet(1)))
            End Get
        End Property

        ''' <summary>Writes the book; ClosedXML writes the Open XML formats only (51 .xlsx, 52 .xlsm).</summary>
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing)
            Dim intFormat As Integer = If(FileFormat Is Nothing, 51, CInt(FileFormat))
            If intFormat <> 51 AndAlso intFormat <> 52 Then
                Throw New NotSupportedException("File format " & intFormat & " cannot be written; only .xlsx (51) and .xlsm (52).")
            End If
            Xl.SaveAs(CStr(Filename))
        End Sub

        ''' <summary>Closes the book unsaved; the callers pass False or nothing for SaveChanges.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            App.Books.Remove(Me)
            If App.ActiveBook Is Me Then App.ActiveBook = App.Books.LastOrDefault()
            Xl.Dispose()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly Book As Workbook

        Friend Sub New(book As Workbook)
            Me.Book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Book.Xl.Worksheets.Count
            End Get
        End Property

        ''' <summary>A sheet by name or by 1-based position.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return New Worksheet(Book, Book.Xl.Worksheet(CStr(Index)))
                Return New Worksheet(Book, Book.Xl.Worksheets.OrderBy(Function(w) w.Position).ElementAt(CInt(Index) - 1))
            End Get
        End Property

        Public Function Add() As Worksheet
            ' The new sheet goes at the end of the book, unlike Excel, whose Sheets.Add with no
            ' arguments inserts it before the active sheet.
            Dim i As Integer = Count + 1
            While Book.Xl.Worksheets.Contains("Sheet" & i)
                i += 1
            End While
            Dim ws As New Worksheet(Book, Book.Xl.Worksheets.Add("Sheet" & i))
            ws.Select()
            Return ws
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Xl As IXLWorksheet

        Friend Sub New(book As Workbook, xl As IXLWorksheet)
            Me.Book = book
            Me.Xl = xl
        End Sub

        Public Property Name As String
            Get
                Return Xl.Name
            End Get
            Set(value As String)
                Xl.Name = value
            End Set
        End Property

        ''' <summary>An A1 address ("B5", "A1:M3", "1:46") or the box spanned by two ranges.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim rng1 As Range = If(TypeOf Cell1 Is Range, DirectCast(Cell1, Range), Global.ExcelStandIn.Range.Parse(Me, CStr(Cell1)))
                If Cell2 Is Nothing Then Return rng1
                Dim rng2 As Range = If(TypeOf Cell2 Is Range, DirectCast(Cell2, Range), Global.ExcelStandIn.Range.Parse(Me, CStr(Cell2)))
                Return New Range(Me, Math.Min(rng1.R1, rng2.R1), Math.Min(rng1.C1, rng2.C1), Math.Max(rng1.R2, rng2.R2), Math.Max(rng1.C2, rng2.C2))
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, Global.ExcelStandIn.Range.MaxRow, Global.ExcelStandIn.Range.MaxCol)
            End Get
        End Property

        ''' <summary>Whole rows: Rows("3:5") or Rows(3).</summary>
        Public ReadOnly Property Rows(RowIndex As Object) As Range
            Get
                If TypeOf RowIndex Is String Then Return Global.ExcelStandIn.Range.Parse(Me, CStr(RowIndex))
                Return New Range(Me, CInt(RowIndex), 1, CInt(RowIndex), Global.ExcelStandIn.Range.MaxCol)
            End Get
        End Property

        ''' <summary>Whole columns: Columns(2), or all columns.</summary>
        Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
            Get
                If ColumnIndex Is Nothing Then Return Cells
                Return New Range(Me, 1, CInt(ColumnIndex), Global.ExcelStandIn.Range.MaxRow, CInt(ColumnIndex))
            End Get
        End Property

        Public ReadOnly Property UsedRange As Range
            Get
                Dim used As IXLRange = Xl.RangeUsed()
                If used Is Nothing Then Return New Range(Me, 1, 1, 1, 1)
                Return New Range(Me, used.FirstRow().RowNumber(), used.FirstColumn().ColumnNumber(), used.LastRow().RowNumber(), used.LastColumn().ColumnNumber())
            End Get
        End Property

        Public ReadOnly Property HPageBreaks As HPageBreaks
            Get
                Return New HPageBreaks(Me)
            End Get
        End Property

        Public Sub [Select]()
            Xl.SetTabActive()
            For Each ws As IXLWorksheet In Book.Xl.Worksheets
                ws.TabSelected = (ws Is Xl)
            Next
            Book.App.ActiveBook = Book
        End Sub

        ''' <summary>Copies the sheet into the same book, after the given sheet.</summary>
        Public Sub Copy(After As Object)
            ' After must be given here, whereas Excel's Copy with no argument copies the sheet
            ' into a new book. The copy also stays unselected, whereas Excel makes it the active
            ' sheet.
            Dim intPos As Integer = DirectCast(After, Worksheet).Xl.Position + 1
            Dim strName As String
            Dim i As Integer = 2
            Do
                strName = Left(Xl.Name, 31 - 4 - CStr(i).Length) & " (" & i & ")"
                i += 1
            Loop While Book.Xl.Worksheets.Contains(strName)
            Dim copied As IXLWorksheet = Xl.CopyTo(strName, intPos)
            copied.TabActive = False
            copied.TabSelected = False
        End Sub

        Public Sub Delete()
            Dim blnActive As Boolean = Xl.TabActive
            Xl.Delete()
            If blnActive AndAlso Book.Xl.Worksheets.Count > 0 Then Book.Xl.Worksheet(1).SetTabActive()
        End Sub

        ''' <summary>Pastes the clipboard's tab-separated text at the selected cell, as if typed.</summary>
        Public Sub Paste()
            Dim anchor As IXLCell = If(Xl.ActiveCell, Xl.Cell(1, 1))
            ' Only the clipboard's text is read, typed in through SetCell, unlike Excel, which
            ' pastes any clipboard format along with its formatting.
            Dim strLines() As String = Clipboard.GetText().Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            Dim intLines As Integer = strLines.Length
            If intLines > 0 AndAlso strLines(intLines - 1) = String.Empty Then intLines -= 1
            For intRow As Integer = 0 To intLines - 1
                Dim strFields() As String = strLines(intRow).Split(CChar(vbTab))
                For intCol As Integer = 0 To strFields.Length - 1
                    If strFields(intCol) <> String.Empty Then
                        Global.ExcelStandIn.Range.SetCell(anchor.CellBelow(intRow).CellRight(intCol), strFields(intCol))
                    End If
                Next
            Next
        End Sub
    End Class

    ''' <summary>A block of cells r1..r2 x c1..c2 (1-based); whole rows or columns span the sheet.</summary>
    Public Class Range
        Friend Const MaxRow As Integer = 1048576
        Friend Const MaxCol As Integer = 16384
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer
        Private ReadOnly blnRowsView As Boolean

        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional rowsView As Boolean = False)
            Me.Sheet = sheet
            Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
            blnRowsView = rowsView
        End Sub

        Friend Shared Function Parse(sheet As Worksheet, strAddress As String) As Range
            Dim strParts() As String = strAddress.Replace("$", "").Split(":"c)
            Dim a() As Integer = ParseCell(strParts(0))
            Dim b() As Integer = ParseCell(strParts(strParts.Length - 1))
            Return New Range(sheet, If(a(0) = 0, 1, a(0)), If(a(1) = 0, 1, a(1)), If(b(0) = 0, MaxRow, b(0)), If(b(1) = 0, MaxCol, b(1)))
        End Function

        ''' <summary>"B5" gives {5, 2}; a bare row "5" gives {5, 0}; a bare column "B" gives {0, 2}.</summary>
        Private Shared Function ParseCell(strCell As String) As Integer()
            Dim intCol As Integer = 0
            Dim i As Integer = 0
            strCell = strCell.Trim().ToUpperInvariant()
            While i < strCell.Length AndAlso Char.IsLetter(strCell(i))
                intCol = intCol * 26 + (AscW(strCell(i)) - AscW("A"c) + 1)
                i += 1
            End While
            Return {If(i < strCell.Length, CInt(strCell.Substring(i)), 0), intCol}
        End Function

        Private ReadOnly Property IsWholeRows As Boolean
            Get
                Return C1 = 1 AndAlso C2 = MaxCol
            End Get
        End Property

        Private ReadOnly Property IsWholeColumns As Boolean
            Get
                Return R1 = 1 AndAlso R2 = MaxRow
            End Get
        End Property

        Friend Function XlRange() As IXLRange
            Return Sheet.Xl.Range(R1, C1, R2, C2)
        End Function

        Private Function XlStyle() As IXLStyle
            If IsWholeColumns Then Return Sheet.Xl.Columns(C1, C2).Style
            If IsWholeRows Then Return Sheet.Xl.Rows(R1, R2).Style
            Return XlRange().Style
        End Function

        ''' <summary>The rows with content, cut to the used columns, for copying.</summary>
        Private Function XlCopyRange() As IXLRange
            If Not IsWholeRows Then Return XlRange()
            Dim lastCol As IXLColumn = Sheet.Xl.LastColumnUsed(True)
            Return Sheet.Xl.Range(R1, 1, R2, If(lastCol Is Nothing, 1, lastCol.ColumnNumber()))
        End Function

        ''' <summary>A cell relative to the top-left corner, 1-based: Cells(row, col).</summary>
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
            Get
                ' With only a row argument this stub takes column 1, unlike Excel, where Item(n)
                ' alone counts cells left to right, then down, through the range.
                Dim r As Integer = R1 + CInt(RowIndex) - 1
                Dim c As Integer = C1 + If(ColumnIndex Is Nothing, 1, CInt(ColumnIndex)) - 1
                Return New Range(Sheet, r, c, r, c)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, R1, C1, R2, C2, True)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return If(blnRowsView, R2 - R1 + 1, (R2 - R1 + 1) * (C2 - C1 + 1))
            End Get
        End Property

        ''' <summary>One cell gives its value; a block gives a 1-based 2-D array. Setting a 2-D array fills
        ''' the block from the array's first element; a single value fills every cell.</summary>
        Public Property Value As Object
            Get
                If R1 = R2 AndAlso C1 = C2 Then Return GetCell(Sheet.Xl.Cell(R1, C1))
                Dim aryData As Array = Array.CreateInstance(GetType(Object), {R2 - R1 + 1, C2 - C1 + 1}, {1, 1})
                For r As Integer = R1 To R2
                    For c As Integer = C1 To C2
                        aryData.SetValue(GetCell(Sheet.Xl.Cell(r, c)), r - R1 + 1, c - C1 + 1)
                    Next
                Next
                Return aryData
            End Get
            Set(value As Object)
                Dim aryData As Array = TryCast(value, Array)
                For r As Integer = R1 To R2
                    For c As Integer = C1 To C2
                        ' An array smaller than the range leaves the remaining cells untouched,
                        ' where Excel fills them with #N/A. An array whose Rank is not 2 writes
                        ' nothing, where Excel writes a 1-D array along a row.
                        If aryData Is Nothing Then
                            SetCell(Sheet.Xl.Cell(r, c), value)
                        ElseIf aryData.Rank = 2 AndAlso r - R1 <= aryData.GetUpperBound(0) - aryData.GetLowerBound(0) AndAlso c - C1 <= aryData.GetUpperBound(1) - aryData.GetLowerBound(1) Then
                            SetCell(Sheet.Xl.Cell(r, c), aryData.GetValue(aryData.GetLowerBound(0) + r - R1, aryData.GetLowerBound(1) + c - C1))
                        End If
                    Next
                Next
            End Set
        End Property

        Private Shared Function GetCell(cell As IXLCell) As Object
            If cell.IsEmpty() Then Return Nothing
            Return cell.Value
        End Function

        ''' <summary>Stores a value as Excel does for typed input: a leading apostrophe or the text format
        ''' keeps text, a number text becomes a number.</summary>
        Friend Shared Sub SetCell(cell As IXLCell, value As Object)
            If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = String.Empty) Then
                cell.Clear(XLClearOptions.Contents)
            ElseIf TypeOf value Is String Then
                Dim strValue As String = CStr(value)
                Dim dblValue As Double
                If strValue.StartsWith("'") Then
                    cell.SetValue(strValue.Substring(1)).SetDataType(XLDataType.Text)
                ElseIf cell.Style.NumberFormat.Format <> "@" AndAlso Double.TryParse(strValue, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, dblValue) Then
                    cell.SetValue(dblValue)
                Else
                    cell.SetValue(strValue).SetDataType(XLDataType.Text)
                End If
            ElseIf TypeOf value Is Date Then
                cell.SetValue(CDate(value))
            ElseIf TypeOf value Is Boolean Then
                cell.SetValue(CBool(value))
            ElseIf IsNumeric(value) Then
                cell.SetValue(CDbl(value))
            Else
                cell.SetValue(value.ToString()).SetDataType(XLDataType.Text)
            End If
        End Sub

        Public Sub [Select]()
            Sheet.Select()
            Sheet.Xl.SelectedRanges.RemoveAll()
            Sheet.Xl.SelectedRanges.Add(XlRange())
            Sheet.Xl.ActiveCell = Sheet.Xl.Cell(R1, C1)
        End Sub

        ''' <summary>With a destination, copies values, formats and row heights there; without one, marks
        ''' this range for the next Insert.</summary>
        Public Sub Copy(Optional Destination As Object = Nothing)
            ' Without a destination nothing goes to the clipboard, unlike Excel. The range is only
            ' remembered for the next Insert, and Paste does not see it.
            If Destination Is Nothing Then
                Sheet.Book.App.PendingCopy = Me
                Return
            End If
            Dim dest As Range = DirectCast(Destination, Range)
            XlCopyRange().CopyTo(dest.Sheet.Xl.Cell(dest.R1, If(IsWholeRows, 1, dest.C1)))
            If IsWholeRows Then CopyHeights(R1, dest.Sheet, dest.R1)
        End Sub

        Private Sub CopyHeights(intFrom As Integer, toSheet As Worksheet, intTo As Integer)
            For r As Integer = 0 To R2 - R1
                toSheet.Xl.Row(intTo + r).Height = Sheet.Xl.Row(intFrom + r).Height
            Next
        End Sub

        ''' <summary>Inserts rows above this range (shifting down), filled from a pending Copy if any.</summary>
        Public Sub Insert(Optional Shift As Object = Nothing)
            Dim src As Range = Sheet.Book.App.PendingCopy
            Sheet.Book.App.PendingCopy = Nothing
            ' Shift is ignored and cells always move down, whereas Excel chooses the direction
            ' from the range's shape when Shift is omitted.
            Dim intCount As Integer = If(src Is Nothing, R2 - R1 + 1, src.R2 - src.R1 + 1)
            If IsWholeRows Then
                Sheet.Xl.Row(R1).InsertRowsAbove(intCount)
            Else
                XlRange().InsertRowsAbove(intCount)
            End If
            If src Is Nothing Then Return
            Dim intShift As Integer = If(src.Sheet.Xl Is Sheet.Xl AndAlso src.R1 >= R1, intCount, 0)
            Dim moved As New Range(src.Sheet, src.R1 + intShift, src.C1, src.R2 + intShift, src.C2)
            moved.Copy(New Range(Sheet, R1, C1, R1, C1))
        End Sub

        ''' <summary>Removes whole rows, or the cells with those below moved up (xlUp, -4162).</summary>
        Public Sub Delete(Optional Shift As Object = Nothing)
            ' Shift is ignored and cells always move up, whereas Excel decides from the range's
            ' shape when Shift is omitted.
            If IsWholeRows Then
                Sheet.Xl.Rows(R1, R2).Delete()
            Else
                XlRange().Delete(XLShiftDeletedCells.ShiftCellsUp)
            End If
        End Sub

        Public Sub ClearContents()
            XlCopyRange().Clear(XLClearOptions.Contents)
        End Sub

        Public WriteOnly Property RowHeight As Object
            Set(value As Object)
                For r As Integer = R1 To R2
                    Sheet.Xl.Row(r).Height = CDbl(value)
                Next
            End Set
        End Property

        ''' <summary>xlPageBreakManual (-4135) puts a page break above the range.</summary>
        Public WriteOnly Property PageBreak As Object
            Set(value As Object)
                ' Only xlPageBreakManual is handled; xlPageBreakNone (-4142) is ignored, so a
                ' break is never removed, unlike Excel.
                If CInt(value) = -4135 Then Sheet.Xl.PageSetup.AddHorizontalPageBreak(R1 - 1)
            End Set
        End Property

        Public WriteOnly Property NumberFormat As Object
            Set(value As Object)
                XlStyle().NumberFormat.Format = CStr(value)
            End Set
        End Property

        Public Sub AutoFit()
            ' Column widths are fitted even when the range is whole rows, unlike Excel, where
            ' Rows(...).AutoFit fits row heights.
            If IsWholeColumns AndAlso C1 = 1 AndAlso C2 = MaxCol Then
                Sheet.Xl.ColumnsUsed().AdjustToContents()
            Else
                Sheet.Xl.Columns(C1, C2).AdjustToContents()
            End If
        End Sub

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        ''' <summary>Borders of the whole block (no index), or one edge: 7 left, 8 top, 9 bottom, 10 right.</summary>
        Public ReadOnly Property Borders(Optional Index As Object = Nothing) As Borders
            Get
                Return New Borders(Me, Index)
            End Get
        End Property

        Friend Sub SetBorder(index As Object, style As XLBorderStyleValues)
            Dim border As IXLBorder = XlStyle().Border
            If index Is Nothing Then
                border.OutsideBorder = style
                border.InsideBorder = style
            Else
                ' Indexes other than 7 to 10 are ignored, unlike Excel, which also accepts the
                ' diagonal and inside borders (5, 6, 11, 12).
                Select Case CInt(index)
                    Case 7 : border.LeftBorder = style
                    Case 8 : border.TopBorder = style
                    Case 9 : border.BottomBorder = style
                    Case 10 : border.RightBorder = style
                End Select
            End If
        End Sub

        Friend Sub SetBold(blnBold As Boolean)
            XlStyle().Font.Bold = blnBold
        End Sub
    End Class

    Public Class Font
        Private ReadOnly Owner As Range

        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub

        Public WriteOnly Property Bold As Object
            Set(value As Object)
                Owner.SetBold(CBool(value))
            End Set
        End Property
    End Class

    ''' <summary>Border lines: LineStyle 0 or xlLineStyleNone (-4142) removes them, any other value (True,
    ''' xlContinuous) draws them in the Weight set (1 hairline, 2 thin, -4138 medium, 4 thick).</summary>
    Public Class Borders
        Private ReadOnly Owner As Range
        Private ReadOnly Index As Object
        Private intLineStyle As Integer = 1
        Private intWeight As Integer = 2

        Friend Sub New(owner As Range, index As Object)
            Me.Owner = owner
            Me.Index = index
        End Sub

        Public WriteOnly Property LineStyle As Object
            Set(value As Object)
                intLineStyle = CInt(value)
                Apply()
            End Set
        End Property

        Public WriteOnly Property Weight As Object
            Set(value As Object)
                intWeight = CInt(value)
                Apply()
            End Set
        End Property

        Private Sub Apply()
            Dim style As XLBorderStyleValues
            If intLineStyle = 0 OrElse intLineStyle = -4142 Then
                style = XLBorderStyleValues.None
            Else
                Select Case intWeight
                    Case 1 : style = XLBorderStyleValues.Hair
                    Case -4138 : style = XLBorderStyleValues.Medium
                    Case 4 : style = XLBorderStyleValues.Thick
                    ' Every line style other than none is drawn solid, unlike Excel, which draws
                    ' dashed and dotted styles as such.
                    Case Else : style = XLBorderStyleValues.Thin
                End Select
            End If
            Owner.SetBorder(Index, style)
        End Sub
    End Class

    Public Class HPageBreaks
        Private ReadOnly Sheet As Worksheet

        Friend Sub New(sheet As Worksheet)
            Me.Sheet = sheet
        End Sub

        ''' <summary>A manual page break above the given range.</summary>
        Public Sub Add(Before As Object)
            Sheet.Xl.PageSetup.AddHorizontalPageBreak(DirectCast(Before, Range).R1 - 1)
        End Sub
    End Class

End Namespace

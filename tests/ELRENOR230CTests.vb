Imports System.IO
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>ELRENOR230C_EC0 (part 041, a library): the centre-level instruction sheet, its table built as a caller
''' would (one line per food of a date, meal and menu, with the day's eater counts).</summary>
Public Class ELRENOR230CTests

    Private Shared ReadOnly 列 As String() = {"SDKYMD", "SDKSYOKB", "SDKKONKB", "SDKKONNM", "SEITO1", "SEITO21", "SEITO22", "SEITO23",
        "SEITO3", "SEITO4", "SYOKU1", "SYOKU2", "SYOKU3", "SYOKU4", "WK3SDMSNAME", "WK3SDMKIKAKU", "WK3SDMSURYO1", "WK3SDMSURYO2",
        "WK3SDMSURYO3", "WK3SDMSURYO4", "WK3SDMKOUNYU", "WK3SDMKOUNYU2", "WK3SDMTANI", "WK3SDMKNAME", "WK3SDMTYOUMIRYO"}

    Private Shared Function 表(ByVal ParamArray rows As Object()()) As DataTable
        Dim dt As New DataTable
        For Each c As String In 列
            dt.Columns.Add(c, If(c = "SDKYMD", GetType(Date), GetType(Object)))
        Next
        For Each r As Object() In rows
            dt.Rows.Add(r)
        Next
        Return dt
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function

    ''' <summary>Export writes one sheet per date and meal: the date, counts and menu name, then one line per food
    ''' (seasonings marked ※); the template sheet is removed.</summary>
    <Fact>
    Public Sub Export_日と食事ごとのシートに食品を書く()
        起動("ELRENOR230C")
        File.Delete(出力())
        Dim dt As DataTable = 表(
            {#1/12/2027#, 2, "000", "ごはん　肉じゃが", 20, 0, 390, 0, 363, 0, 0, 0, 0, 0, "精白米", "10kg袋", 31.2, 0, 0, 0, 4, 0, "袋", "みどり食品", "0"},
            {#1/12/2027#, 2, "000", "ごはん　肉じゃが", 20, 0, 390, 0, 363, 0, 0, 0, 0, 0, "しょうゆ", "1L", 0.5, 0, 0, 0, 1, 0, "本", "みどり食品", "9"},
            {#1/13/2027#, 2, "000", "食パン　さばの塩焼き", 20, 0, 390, 0, 363, 0, 0, 0, 0, 0, "食パン", "1枚60g", 390, 0, 0, 0, 390, 0, "枚", "みどり食品", "0"})
        Using dlg As New ダイアログ応答, ec As New ELRENOR230C_EC0
            Assert.Equal(SysConst.Returns.Success, ec.Export(New ELRENOR230C_EC0.clsヘッダー With {.センター名 = "中央学校給食センター"}, dt))
        End Using
        Using wb As New XLWorkbook(出力())
            Assert.Equal({"20270112", "20270113"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
            Dim ws As IXLWorksheet = wb.Worksheet("20270112")
            Assert.Equal("ごはん　肉じゃが", ws.Cell("C4").GetString)
            Assert.Equal("390", ws.Cell("P3").GetString)
            Assert.Equal({"精白米", "10kg袋", "31.2", "袋", "みどり食品"}, {"B8", "E8", "F8", "L8", "M8"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
            Assert.Equal("※  みどり食品", ws.Cell("M9").GetString)
        End Using
    End Sub

    ''' <summary>An empty table writes no sheet and ends with the class's error result.</summary>
    <Fact>
    Public Sub Export_空の表は書かずにエラーを返す()
        起動("ELRENOR230C")
        Using dlg As New ダイアログ応答, ec As New ELRENOR230C_EC0
            Assert.NotEqual(SysConst.Returns.Success, ec.Export(New ELRENOR230C_EC0.clsヘッダー, 表()))
            Assert.NotEmpty(dlg.表示)
        End Using
    End Sub
End Class

Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports ClosedXML.Excel
Imports ItsAppBase
Imports MySqlConnector
Imports Xunit

''' <summary>SKYHI020_EC0 (part 037, a library): the weekly food sheet of trial 2027011 for school 1, its tables read from
''' the school daily menus (db/data/21_school_menus.sql) as a caller would build them. The class names weekdays through
''' the current culture ("ddd" = 月…日), so the tests run under ja-JP as the suite's sites do.</summary>
Public Class SKYHI020Tests

#Region "helpers"
    Private Shared Function 表(ByVal strSQL As String) As DataTable
        Dim dt As New DataTable
        Using cn As MySqlConnection = 接続(), da As New MySqlDataAdapter(strSQL, cn)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>The main table: one row per day with its eaters.</summary>
    Private Shared Function 日別() As DataTable
        Return 表("SELECT SDKYMD, ELT(DAYOFWEEK(SDKYMD), '日', '月', '火', '水', '木', '金', '土') AS 曜日, " &
                 "SDKNINZU11 + SDKNINZU12 + SDKNINZU13 + SDKNINZU14 + SDKNINZU15 + SDKNINZU16 + SDKSYKIN1 AS GOKEI, " &
                 "SDKNINZU11 AS NINZU1, SDKNINZU12 AS NINZU2, SDKNINZU13 AS NINZU3, SDKNINZU14 AS NINZU4, SDKNINZU15 AS NINZU5, " &
                 "SDKNINZU16 AS NINZU6, SDKSYKIN1 AS SYKIN, 0 AS ETCSU FROM FDSYUKAH WHERE SDKCODE = 1 ORDER BY SDKYMD")
    End Function

    ''' <summary>The detail table: the day's dish rows and food rows with the food and main-spec columns.</summary>
    Private Shared Function 明細() As DataTable
        Return 表("SELECT m.SDMYMD, ELT(DAYOFWEEK(m.SDMYMD), '日', '月', '火', '水', '木', '金', '土') AS 曜日, m.SDMSCODE, m.SDMRCODE, " &
                 "m.SDMRYORIMEI, m.SDMRYORIHIRAGANA, m.SDMGNBKB, m.SDMKIKAK, 0 AS KYOKEITAI, m.SDMKOSU, 0 AS KYOKOSUU3, m.SDMGSUU, " &
                 "m.SDMNETKB, m.SDMYOTEI, f.FODKEY, f.FODNAME, f.FODRAKNM, f.FODRAKNM AS FODNAME_RYAKU, f.FODHIRAGANA, f.FODHIRARYAK, " &
                 "f.FODHIRARYAK AS FODHIRAGANA_RYAKU, f.FODHACYUMEI, f.FODSEIBN23, f.FODGRTAN, k.KIKKBN1, k.KIKSZEIKBN, k.KIKTANKA, " &
                 "k.KIKIRISU, u.HOUNAME, '' AS SIRRYAKUNM " &
                 "FROM FDSYUKAL m LEFT JOIN FDFODMST f ON f.FODKEY = m.SDMSCODE " &
                 "LEFT JOIN FDKIKKFL k ON k.KIKFODCD = m.SDMSCODE AND k.KIKSYUKIKKBN = 1 " &
                 "LEFT JOIN FDHOUKOK u ON u.HOUKBN = 7 AND u.HOUCODE = k.KIKCTL " &
                 "WHERE m.SDMCODE = 1 ORDER BY m.SDMYMD, m.SDMFUBAN")
    End Function

    Private Shared Function ヘッダー() As SKYHI020_EC0.clsヘッダー
        Return New SKYHI020_EC0.clsヘッダー With {.作成年 = 2027, .作成月 = 1, .試案コード = 2027011, .対象区分 = 2,
                                                  .購入先印字 = False, .漢字表示 = True, .食品名表示区分 = 0}
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Export writes one sheet per week from the template (removed): the days' dates, dishes and eaters, and
    ''' each food's line under its weekday, allergens marked.</summary>
    <Fact>
    Public Sub Export_週ごとのシートに日付料理と食品を書く()
        Dim ci As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ja-JP")
        Try
            起動("SKYHI020")
            File.Delete(出力())
            Using dlg As New ダイアログ応答, ec As New SKYHI020_EC0
                Assert.Equal(SysConst.Returns.ProcOK, ec.Export(ヘッダー(), 日別(), 明細()))
            End Using
            Using wb As New XLWorkbook(出力())
                Assert.Equal({"2027.01.12～", "2027.01.18～"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
                Dim ws As IXLWorksheet = wb.Worksheet("2027.01.12～")
                Assert.Equal("1月12日", ws.Cell("G3").GetString)
                Assert.Equal("ごはん", ws.Cell("G4").GetString)
                Assert.Equal("390", ws.Cell("L7").GetString)
                Assert.Equal({"米", "80"}, {"H10", "I10"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.Equal("1月13日", ws.Cell("M3").GetString)
                Assert.Contains(Enumerable.Range(10, 10).Select(Function(r) ws.Cell(r, 13).GetString), Function(s) s = "＊")
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = ci
        End Try
    End Sub

    ''' <summary>A Sunday's foods go to the week's last block (AK to AP), as its weekday's do.</summary>
    <Fact>
    Public Sub Export_日曜日の食品は最後の欄に書く()
        Dim ci As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ja-JP")
        Try
            起動("SKYHI020")
            File.Delete(出力())
            ' The menu of Friday the 15th is served on Sunday the 17th instead.
            Dim dtDays As DataTable = 日別(), dtLines As DataTable = 明細()
            For Each dr As DataRow In dtDays.Select("SDKYMD = #1/15/2027#")
                dr("SDKYMD") = #1/17/2027# : dr("曜日") = "日"
            Next
            For Each dr As DataRow In dtLines.Select("SDMYMD = #1/15/2027#")
                dr("SDMYMD") = #1/17/2027# : dr("曜日") = "日"
            Next
            Using dlg As New ダイアログ応答, ec As New SKYHI020_EC0
                Assert.Equal(SysConst.Returns.ProcOK, ec.Export(ヘッダー(), dtDays, dtLines))
            End Using
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("2027.01.12～")
                Assert.Equal("1月17日", ws.Cell("AK3").GetString)
                ' The 13th (Wednesday, M to R) has the same menu.
                Assert.NotEqual("", ws.Cell("N10").GetString)
                Assert.Equal({"N10", "O10", "P10"}.Select(Function(a) ws.Cell(a).GetString).ToArray,
                             {"AL10", "AM10", "AN10"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = ci
        End Try
    End Sub

    ''' <summary>An empty main table writes no sheet and ends with the class's error result.</summary>
    <Fact>
    Public Sub Export_空の表は書かずにエラーを返す()
        起動("SKYHI020")
        File.Delete(出力())
        Using dlg As New ダイアログ応答, ec As New SKYHI020_EC0
            Dim dtMain As DataTable = 日別().Clone
            Assert.NotEqual(SysConst.Returns.ProcOK, ec.Export(ヘッダー(), dtMain, 明細().Clone))
            Assert.NotEmpty(dlg.表示)
        End Using
    End Sub
End Class

Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>LANBENO 献立使用材料表 (part 039) on menu trial 2027011 (db/data/20_trials.sql), days 12-18 January 2027.</summary>
Public Class LANBENOTests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 呼ぶ(ByVal obj As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim m As MethodInfo = obj.GetType.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic) _
            .First(Function(x) x.Name = name AndAlso x.GetParameters.Length = args.Length)
        Return m.Invoke(obj, args)
    End Function

    Private Shared Function 数値(ByVal frm As LANBENOF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub Enter(ByVal frm As LANBENOF0, ByVal name As String)
        呼ぶ(frm, "Body1_Controls_KeyDown", 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>The form as LANBENOBE opens it (print settings filled), shown: the trial of the processing month is
    ''' proposed; Enter on it fixes it and fills the days of the trial.</summary>
    Private Shared Function 画面() As LANBENOF0
        起動("LANBENO")
        Dim frm As New LANBENOF0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("LANBENO"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Pupils of grades 1-6 (児童), 20 staff, and 120 生徒 (the trial's 中学校 target), as typed; leaving a
    ''' field works out the meal counts.</summary>
    Private Shared Sub 人数(ByVal frm As LANBENOF0)
        Dim int学年() As Integer = {60, 62, 58, 65, 61, 64}
        For i As Integer = 0 To 5
            数値(frm, "gcn予定数量" & i & "_2").Value = int学年(i)
        Next
        数値(frm, "gcn教員数2").Value = 20
        数値(frm, "gcn対象数4").Value = 120
        呼ぶ(frm, "Body2_Controls_Leave", 数値(frm, "gcn対象数4"), EventArgs.Empty)
    End Sub

    ''' <summary>The print rows of pattern 0 or 1 for the days FR-TO, with the pupils of 人数, after 変更 has changed the
    ''' detail rows read (as other rows in the database would give them).</summary>
    Private Shared Function 帳票データ(ByVal intKBN As Integer, ByVal intFR As Integer, ByVal intTO As Integer,
                                  Optional ByVal 変更 As Action(Of DataTable) = Nothing) As DataTable
        Using frm As LANBENOF0 = 画面()
            Enter(frm, "gcnスケジュールNo")
            人数(frm)
            数値(frm, "gcn印刷範囲日FR").Value = intFR
            数値(frm, "gcn印刷範囲日TO").Value = intTO
            Dim args As Object() = {New DataTable, New DataTable, 呼ぶ(frm, "Fnc_Create_PrintDT")}
            呼ぶ(frm, "Fnc_DB_Get対象データ", args(0))
            呼ぶ(frm, "Fnc_DB_Get対象データ_詳細", args(1))
            If 変更 IsNot Nothing Then 変更(CType(args(1), DataTable))
            呼ぶ(frm, "Sub_Creat_帳票データ_" & intKBN, args)
            Return CType(args(2), DataTable)
        End Using
    End Function
#End Region

    ''' <summary>The proposed trial is the processing month's; Enter fixes it with the first and last day; the search
    ''' picks a trial the same way; an unknown trial gets the screen's message.</summary>
    <Fact>
    Public Sub 試案コードと検索_処理月の試案を出し日付を入れ未登録はメッセージ()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOF0 = 画面()
            Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
            Assert.False(数値(frm, "gcn印刷範囲日FR").Enabled)

            数値(frm, "gcnスケジュールNo").Value = 2027012
            Enter(frm, "gcnスケジュールNo")
            Assert.Contains("試案番号が未登録か、摘要年月が一致しません。", dlg.最後)

            frm.ActiveControl = 数値(frm, "gcnスケジュールNo")
            呼ぶ(frm, "Body_Controls_DoubleClick", 数値(frm, "gcnスケジュールNo"), EventArgs.Empty)
            Assert.Contains("献立試案一覧", dlg.最後)
            Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
            Assert.Equal(12D, 数値(frm, "gcn摘要日日FR").Value)
            Assert.Equal(18D, 数値(frm, "gcn摘要日日TO").Value)
            Assert.Equal(18D, 数値(frm, "gcn印刷範囲日TO").Value)
            Assert.True(数値(frm, "gcn印刷範囲日FR").Enabled)
        End Using
    End Sub

    ''' <summary>The counts: 児童 = the grades' sum, 食数計 = 対象数 + 教員数, and the totals.</summary>
    <Fact>
    Public Sub 食数計算_学年の計と教員数から食数計と合計を出す()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOF0 = 画面()
            Enter(frm, "gcnスケジュールNo")
            人数(frm)
            Assert.Equal(370D, 数値(frm, "gcn対象数2").Value)
            Assert.Equal(390D, 数値(frm, "gcn食数計2").Value)
            Assert.Equal(120D, 数値(frm, "gcn食数計4").Value)
            Assert.Equal(510D, 数値(frm, "gcn合計食数計").Value)
        End Using
    End Sub

    ''' <summary>Preview shows the materials table, print writes its pages; print range From above To, or outside the
    ''' trial's days, gets the screen's message and prints nothing.</summary>
    <Fact>
    Public Sub 印刷_プレビューと印刷_範囲の誤りはメッセージ()
        Dim strPage As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print", "LANBENO_1.png")
        File.Delete(strPage)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOF0 = 画面()
            Enter(frm, "gcnスケジュールNo")
            人数(frm)
            数値(frm, "gcn印刷範囲日FR").Value = 13
            数値(frm, "gcn印刷範囲日TO").Value = 12
            部品(Of Button)(frm, "gcb印刷").PerformClick()
            Assert.Contains("開始が終了より後になっています。", dlg.最後)
            数値(frm, "gcn印刷範囲日TO").Value = 20
            部品(Of Button)(frm, "gcb印刷").PerformClick()
            Assert.Contains("範囲の指定が正しくありません。", dlg.最後)
            Assert.False(File.Exists(strPage))

            数値(frm, "gcn印刷範囲日TO").Value = 13
            部品(Of Button)(frm, "gcbプレビュー").PerformClick()
            Assert.Contains("献立使用材料表", dlg.最後)
            部品(Of Button)(frm, "gcb印刷").PerformClick()
            Assert.True(File.Exists(strPage))
        End Using
    End Sub

    ''' <summary>Print: the screen fills each day and target group (幼児, 児童・生徒, 成人) up to a page of 41 rows, so the
    ''' trial with three more days (19-21 January as 12-14) prints 8 x 3 pages.</summary>
    <Fact>
    Public Sub 印刷_日と対象の組ごとに1ページ()
        Dim strDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
        Directory.CreateDirectory(strDir)
        For Each strFile As String In Directory.GetFiles(strDir, "LANBENO_*.png")
            File.Delete(strFile)
        Next
        Using bk As New 退避("FDSIANF", "FDSIANTR"), dlg As New ダイアログ応答(DialogResult.OK)
            SQL("INSERT INTO FDSIANF SELECT SIACODE, SIAYMD + INTERVAL 7 DAY, SIASYOKB, SIATAIKB, SIAKONKB, SIAKCODE FROM FDSIANF WHERE SIAYMD <= @p0", #1/14/2027#)
            SQL("INSERT INTO FDSIANTR SELECT SIMCODE, SIMYMD + INTERVAL 7 DAY, SIMSYOKB, SIMTAIKB, SIMKONKB, SIMRCODE, SIMSCODE, SIMGSUU, SIMKOSU FROM FDSIANTR WHERE SIMYMD <= @p0", #1/14/2027#)
            Using frm As LANBENOF0 = 画面()
                Enter(frm, "gcnスケジュールNo")
                人数(frm)
                部品(Of Button)(frm, "gcb印刷").PerformClick()
            End Using
        End Using
        Assert.Equal(24, Directory.GetFiles(strDir, "LANBENO_*.png").Length)
    End Sub

    ''' <summary>Print with the pattern by target pairs (PARTAISYOKBN 1): a food served alone (牛乳, 1 本 for 小学校 and
    ''' 中学校) lands on its target's page and column as the dish foods do: 小学校 (123 = grades 3-4) in the second
    ''' column of the 職員・小学校 page, 中学校 (145 = grades 5-6 and staff) in the first column of the next.</summary>
    <Fact>
    Public Sub 印刷_対象の組の版で単品の食品を対象の列に出す()
        Using bk As New 退避("FDPARAF"), dlg As New ダイアログ応答(DialogResult.OK)
            SQL("UPDATE FDPARAF SET PARTAISYOKBN = 1")
            Dim rows As DataRow() = 帳票データ(1, 12, 12).Select("FODNM = '牛乳'", "PAGENO")
            Assert.Equal("", rows(0)("SOSIYO_1").ToString.Trim)
            Assert.Equal("123.00", rows(0)("SOSIYO_2"))
            Assert.Equal("145.00", rows(1)("SOSIYO_1"))
        End Using
    End Sub

    ''' <summary>Print: bread served alone (食パン, 1 枚 of 40 g for 小学校) differs from the grade supply (1 x 60 g), so
    ''' its figures go straight into the 小学校 columns of the 小学校・中学校 page: 390 枚 for 14,040 (36.00 x 390).</summary>
    <Fact>
    Public Sub 印刷_学年別供給に合わない食品は数量をそのまま出す()
        Using dlg As New ダイアログ応答(DialogResult.OK)
            Dim rows As DataRow() = 帳票データ(0, 13, 13).Select("FODNM = '食パン'", "PAGENO")
            Assert.Equal("36.00", rows(1)("TANKA_1").ToString)
            Assert.Equal("390.00", rows(1)("SOSIYO_1").ToString)
            Assert.Equal("14,040", rows(1)("SOKINGK_1").ToString)
        End Using
    End Sub

    ''' <summary>Print by grade supply: milk of 2 本 (taxable, 44 a 本 at 8 %) for grades 1-2 (60 + 62 pupils) gets the price
    ''' of both 本, 95.04, and 244 本 for 11,595.</summary>
    <Fact>
    Public Sub 印刷_学年別供給の課税の単価は本数分を出す()
        Using dlg As New ダイアログ応答(DialogResult.OK)
            Dim dtp As DataTable = 帳票データ(0, 12, 12,
                Sub(dt)
                    For Each dr As DataRow In dt.Select("FODKEY = '0000003'")
                        dr("KYOKOSUU1") = 2
                    Next
                End Sub)
            Dim row As DataRow = dtp.Select("FODNM = '牛乳' AND PTNNM1 = '児童'")(0)
            Assert.Equal("95.04", row("TANKA_1").ToString)
            Assert.Equal("244.00", row("SOSIYO_1").ToString)
            Assert.Equal("11,595", row("SOKINGK_1").ToString)
        End Using
    End Sub

    ''' <summary>Print by grade supply in two groups (低高): milk for grades 4-6 takes the 20 staff too, as the last group of
    ''' the other layouts does: 180 本 for grades 1-3 and 210 本 for grades 4-6 and staff, 390 in all.</summary>
    <Fact>
    Public Sub 印刷_学年別供給の低高は高学年に教員数を足す()
        Using dlg As New ダイアログ応答(DialogResult.OK)
            Dim dtp As DataTable = 帳票データ(0, 12, 12,
                Sub(dt)
                    For Each dr As DataRow In dt.Select("FODKEY = '0000003'")
                        dr("KYOKEITAI") = 3
                    Next
                End Sub)
            Dim rows As DataRow() = dtp.Select("PTNNM1 = '児童' AND NO >= 11 AND NO <= 12", "NO")
            Assert.Equal("牛乳", rows(0)("FODNM").ToString)
            Assert.Equal({"180.00", "210.00"}, rows.Select(Function(r) r("SOSIYO_1").ToString))
        End Using
    End Sub

    ''' <summary>Excel: the sheet gets the targets and counts, then per day the dishes and their foods with the use per
    ''' target (kg) and the amount.</summary>
    <Fact>
    Public Sub EXCEL表_対象別の使用量を書く()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOF0 = 画面()
            Enter(frm, "gcnスケジュールNo")
            人数(frm)
            数値(frm, "gcn印刷範囲日TO").Value = 12
            部品(Of Control)(frm, "gct印刷ｾﾝﾀｰ名").Text = "中央学校給食センター"
            Dim strFile As String = Path.Combine(Common.KONPath, "献立使用材料表.xlsx")
            File.Delete(strFile)
            部品(Of Button)(frm, "gcbEXCEL表").PerformClick()

            Using wb As New XLWorkbook(strFile)
                Dim ws As IXLWorksheet = wb.Worksheet("献立使用材料表")
                Assert.Equal("中央学校給食センター", ws.Cell("B2").GetString)
                Assert.Equal("小学校", ws.Cell("F3").GetString)
                Assert.Equal(390, ws.Cell("F4").GetValue(Of Integer))
                Assert.Equal("ごはん", ws.Cell("B8").GetString)
                Assert.Equal("精白米", ws.Cell("C9").GetString)
                ' 80 g for 390 小学校 and 100 g for 120 中学校.
                Assert.Equal(31.2D, ws.Cell("F9").GetValue(Of Decimal))
                Assert.Equal(12D, ws.Cell("G9").GetValue(Of Decimal))
            End Using
        End Using
    End Sub

    ''' <summary>F9 asks, then clears the selection and proposes the trial again; F10 asks before closing.</summary>
    <Fact>
    Public Sub 取消と終了_確認してから消し閉じる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOF0 = 画面()
            Enter(frm, "gcnスケジュールNo")
            部品(Of Button)(frm, "gcb取消").PerformClick()
            Assert.Null(数値(frm, "gcn摘要日日FR").Value)
            Assert.False(数値(frm, "gcn印刷範囲日FR").Enabled)
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.False(frm.Visible)
        End Using
    End Sub

End Class

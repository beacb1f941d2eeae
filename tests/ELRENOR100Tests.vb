Imports System.IO
Imports System.Reflection
Imports ItsAppBase
Imports Xunit

''' <summary>ELRENOR100 献立表(予定)学校別 (part 001) on the school menus of 12-18 January 2027 (db/data/21_school_menus.sql).</summary>
Public Class ELRENOR100Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As Form, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
    End Sub

    ''' <summary>The form as ELRENOR100BE opens it (print settings filled), shown, with schools 1-2 and 連番 1-99.</summary>
    Private Shared Function 画面() As ELRENOR100F0
        起動("ELRENOR100")
        Dim frm As New ELRENOR100F0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("ELRENOR100"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn学校コードFR").Value = 1
        数値(frm, "gcn学校コードTO").Value = 2
        数値(frm, "gcn連番FR").Value = 1
        数値(frm, "gcn連番TO").Value = 99
        Return frm
    End Function

    Private Shared ReadOnly 印刷先 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")

    ''' <summary>The print rows of school 1 on 12 January, after 変更 has changed the food rows read (as other rows in the
    ''' database would give them).</summary>
    Private Shared Function 帳票データ(Optional ByVal 変更 As Action(Of DataTable) = Nothing) As DataTable
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR100F0 = 画面()
            数値(frm, "gcn学校コードTO").Value = 1
            数値(frm, "gcn期間日TO").Value = 12
            Dim dtMain As New DataTable, dtSub As New DataTable
            Dim t As Type = frm.GetType
            Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim args1 As Object() = {dtMain}
            t.GetMethod("Fnc_DB_Get対象データ", flg).Invoke(frm, args1)
            Dim args2 As Object() = {dtSub}
            t.GetMethod("Fnc_DB_Get対象データ_詳細", flg).Invoke(frm, args2)
            If 変更 IsNot Nothing Then 変更(CType(args2(0), DataTable))
            Dim args3 As Object() = {args1(0), args2(0), t.GetMethod("Fnc_Create_PrintDT", flg).Invoke(frm, Nothing)}
            t.GetMethod("Sub_Creat_帳票データ", flg).Invoke(frm, args3)
            Return CType(args3(2), DataTable)
        End Using
    End Function

    ''' <summary>The food rows read for 食品コード (one a menu line).</summary>
    Private Shared Function 食品行(ByVal dt As DataTable, ByVal 食品コード As String) As DataRow()
        Return dt.Select("SDMSCODE = '" & 食品コード & "'")
    End Function

    ''' <summary>The print rows of milk (0000003, grade supply): its first row and the group rows after it.</summary>
    Private Shared Function 牛乳の行(ByVal dtPrint As DataTable, ByVal 行数 As Integer) As DataRow()
        Dim rows As List(Of DataRow) = dtPrint.Rows.Cast(Of DataRow).ToList
        Dim i As Integer = rows.FindIndex(Function(r) r("CODE").ToString.Trim = "0000003")
        Assert.True(i >= 0)
        Return rows.Skip(i).Take(行数).ToArray
    End Function
#End Region

    ''' <summary>The form opens on the trial's first and last school day of the processing month; preview shows the pages
    ''' and print writes them: the menus of schools 1 and 2, dish rows and their foods with the allergen mark.</summary>
    <Fact>
    Public Sub リスト_プレビューと印刷は学校範囲の献立を出す()
        If Directory.Exists(印刷先) Then Directory.Delete(印刷先, True)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR100F0 = 画面()
            Assert.Equal(12D, 数値(frm, "gcn期間日FR").Value)
            Assert.Equal(18D, 数値(frm, "gcn期間日TO").Value)
            押す(frm, "gcbプレビュー")
            Assert.Contains("献立表(予定)", dlg.最後)
            押す(frm, "gcb印刷")
        End Using
        Dim files As String() = Directory.GetFiles(印刷先, "ELRENOR100_*.png")
        Assert.NotEmpty(files)
    End Sub

    ''' <summary>The print rows the report gets: per school menu the dish and food lines (allergen foods marked " *").</summary>
    <Fact>
    Public Sub リスト_帳票データは料理と食品の行を持つ()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR100F0 = 画面()
            数値(frm, "gcn学校コードTO").Value = 1
            数値(frm, "gcn期間日TO").Value = 12
            Dim dtMain As New DataTable, dtSub As New DataTable
            Dim t As Type = frm.GetType
            Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim args1 As Object() = {dtMain}
            Assert.Equal(SysConst.Returns.OK, CType(t.GetMethod("Fnc_DB_Get対象データ", flg).Invoke(frm, args1), SysConst.Returns))
            Dim args2 As Object() = {dtSub}
            t.GetMethod("Fnc_DB_Get対象データ_詳細", flg).Invoke(frm, args2)
            Dim dtPrint As DataTable = CType(t.GetMethod("Fnc_Create_PrintDT", flg).Invoke(frm, Nothing), DataTable)
            Dim args3 As Object() = {args1(0), args2(0), dtPrint}
            t.GetMethod("Sub_Creat_帳票データ", flg).Invoke(frm, args3)
            dtPrint = CType(args3(2), DataTable)
            Dim names As List(Of String) = dtPrint.Rows.Cast(Of DataRow).Select(Function(r) r("MEISHO").ToString).ToList
            Assert.Contains(names, Function(s) s.Contains("肉じゃが"))
            Assert.Contains(names, Function(s) s.Contains("じゃがいも"))
            Assert.Contains(names, Function(s) s.StartsWith(" *") AndAlso s.Contains("豚"))
            Assert.Equal("中央第一小学校", dtPrint.Rows(0)("SCHNM"))
            Assert.Equal("火", dtPrint.Rows(0)("YOUBI"))
        End Using
    End Sub

    ''' <summary>Milk by grade supply: layout 1 gives one row a grade and layout 3 one row for grades 1-3 and one for 4-6,
    ''' each with the pieces for that group's pupils (teachers go with the last group).</summary>
    <Fact>
    Public Sub リスト_学年別供給の形態1と3は組の学年の人数分を出す()
        Dim dt1 As DataTable = 帳票データ(Sub(dt) 食品行(dt, "0000003")(0)("KYOKEITAI") = 1)
        Assert.Equal({"60.0本", "62.0本", "58.0本", "65.0本", "61.0本", "84.0本"},
                     牛乳の行(dt1, 6).Select(Function(r) r("SOUSIYOU").ToString))
        Dim dt3 As DataTable = 帳票データ(Sub(dt) 食品行(dt, "0000003")(0)("KYOKEITAI") = 3)
        Assert.Equal({"180.0本", "210.0本"}, 牛乳の行(dt3, 2).Select(Function(r) r("SOUSIYOU").ToString))
    End Sub

    ''' <summary>Milk by grade supply at 2 pieces a pupil (200 ml each, 10 % waste, taxed at the sample's 8 %): each group row
    ''' shows 2 × 200 = 400 and the price of 2 pieces, 2 × 44 × 1.08 = 95.04.</summary>
    <Fact>
    Public Sub リスト_学年別供給の個数が2なら分量と単価は2個分()
        Dim dtPrint As DataTable = 帳票データ(
            Sub(dt)
                Dim dr As DataRow = 食品行(dt, "0000003")(0)
                For n As Integer = 1 To 6
                    dr("KYOKOSUU" & n) = 2
                Next
                dr("SDMKOSU") = 2
                dr("SDMGSUU") = 400
                dr("FODSEIBN23") = 10
            End Sub)
        Dim rows As DataRow() = 牛乳の行(dtPrint, 3)
        Assert.Equal({"400.00", "400.00"}, rows.Skip(1).Select(Function(r) r("SHOMIJURYO").ToString))
        Assert.Equal({"95.04", "95.04"}, rows.Skip(1).Select(Function(r) r("TANKA").ToString))
    End Sub

    ''' <summary>Milk on its own (no dish) by grade supply, layout 2: its first row is grades 1-2 alone, 200 ml at 47.52
    ''' with the energy of 200 ml, like the other two group rows; the group of grade 3 is not added to it.</summary>
    <Fact>
    Public Sub リスト_単品の学年別供給の先頭行はその組の分だけ()
        Dim rows As DataRow() = 牛乳の行(帳票データ(), 3)
        Assert.Equal({"200.00", "200.00", "200.00"}, rows.Select(Function(r) r("SHOMIJURYO").ToString))
        Assert.Equal({"47.52", "47.52", "47.52"}, rows.Select(Function(r) r("TANKA").ToString))
        Assert.Equal(rows(1)("EIYO1"), rows(0)("EIYO1"))
    End Sub

    ''' <summary>School From above To: the guide tells the school code is wrong and nothing is read; a range without menus
    ''' shows the no-data message.</summary>
    <Fact>
    Public Sub リスト_学校範囲の逆転は案内し該当なしは通知する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR100F0 = 画面()
            数値(frm, "gcn学校コードFR").Value = 3
            数値(frm, "gcn学校コードTO").Value = 1
            押す(frm, "gcbプレビュー")
            Assert.Equal("学校コードがおかしい。", 部品(Of Control)(frm, "gcf操作案内1").Text)
            Assert.Empty(dlg.表示)

            数値(frm, "gcn学校コードFR").Value = 50
            数値(frm, "gcn学校コードTO").Value = 60
            押す(frm, "gcbプレビュー")
            Assert.Contains("該当データがありません。", dlg.最後)
        End Using
    End Sub

    ''' <summary>Double-click on school From opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR100F0 = 画面()
            数値(frm, "gcn学校コードFR").Value = Nothing
            frm.ActiveControl = 数値(frm, "gcn学校コードFR")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コードFR"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal(1D, 数値(frm, "gcn学校コードFR").Value)
        End Using
    End Sub

    ''' <summary>取消 asks first: Cancel keeps the input, OK restores the defaults; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using frm As ELRENOR100F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                Assert.Equal(1D, 数値(frm, "gcn学校コードFR").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.Equal(0D, 数値(frm, "gcn学校コードFR").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

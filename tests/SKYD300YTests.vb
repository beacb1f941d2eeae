Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports MySqlConnector
Imports Xunit

''' <summary>SKYD300Y 残菜入力 (part 036) on school 1's lunch of 2027-01-12 (db/data/21_school_menus.sql) and the
''' leftovers of the 小学校 total on 2027-01-13 (db/data/72_SKYD300Y.sql).</summary>
Public Class SKYD300YTests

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

    Private Shared Function 数値(ByVal frm As SKYD300YF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub Enter(ByVal frm As SKYD300YF0, ByVal handler As String, ByVal name As String)
        呼ぶ(frm, handler, 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYD300YF0) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function

    Private Shared Sub 押す(ByVal frm As SKYD300YF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as SKYD300YBE opens it (print settings filled), shown.</summary>
    Private Shared Function 画面() As SKYD300YF0
        起動("SKYD300Y")
        Dim frm As New SKYD300YF0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("SKYD300Y"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Day, school, meal, 献立区分 and 連番 typed with Enter; Enter on 連番 reads the menu.</summary>
    Private Shared Sub ヘッダー(ByVal frm As SKYD300YF0, ByVal dtm As Date, ByVal int学校 As Integer)
        Dim values As New Dictionary(Of String, Integer) From {{"gcn献立実施年", dtm.Year}, {"gcn献立実施月", dtm.Month},
            {"gcn献立実施日", dtm.Day}, {"gcn学校コード", int学校}, {"gcn食事区分", 2}, {"gcn献立区分", 0}, {"gcn連番", 1}}
        For Each kv In values
            数値(frm, kv.Key).Value = kv.Value
            Enter(frm, "Head1_Controls_KeyDown", kv.Key)
        Next
    End Sub

    Private Shared Function 接続() As MySqlConnection
        Dim ini As Dictionary(Of String, String) = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ItsAppBase.ini")) _
            .Where(Function(s) s.Contains("=") AndAlso Not s.StartsWith(";")) _
            .ToDictionary(Function(s) s.Split("="c)(0).Trim, Function(s) s.Substring(s.IndexOf("="c) + 1).Trim)
        Dim cn As New MySqlConnection(New MySqlConnectionStringBuilder With {.Server = ini("Server"), .Port = CUInt(ini("Port")),
            .Database = ini("Database"), .UserID = ini("User"), .Password = ini("Password"), .CharacterSet = "utf8mb4"}.ConnectionString)
        cn.Open()
        Return cn
    End Function

    Private Shared Function 値(ByVal strSQL As String) As Object
        Using cn As MySqlConnection = 接続(), cmd As New MySqlCommand(strSQL, cn)
            Return cmd.ExecuteScalar
        End Using
    End Function

    ''' <summary>Keeps the leftovers (FDZANSAI) and puts them back when disposed.</summary>
    Private NotInheritable Class 退避
        Implements IDisposable
        Private ReadOnly cn As MySqlConnection = 接続()
        Public Sub New()
            Using cmd As New MySqlCommand("CREATE TEMPORARY TABLE bkZ AS SELECT * FROM FDZANSAI", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Using cmd As New MySqlCommand("DELETE FROM FDZANSAI; INSERT INTO FDZANSAI SELECT * FROM bkZ", cn)
                cmd.ExecuteNonQuery()
            End Using
            cn.Dispose()
        End Sub
    End Class
#End Region

    ''' <summary>An unknown school gets the screen's guide; the search picks school 1; Enter on 連番 reads the menu's
    ''' dishes with the saved leftovers and the head count.</summary>
    <Fact>
    Public Sub 検索と読込_未登録の学校は案内し献立と残菜を読む()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            数値(frm, "gcn学校コード").Value = 99
            Enter(frm, "Head1_Controls_KeyDown", "gcn学校コード")
            Assert.StartsWith("指定した学校はマスタ未登録です。", 部品(Of Control)(frm, "gcf操作案内1").Text)

            frm.ActiveControl = 数値(frm, "gcn学校コード")
            呼ぶ(frm, "Head1_Controls_DoubleClick", 数値(frm, "gcn学校コード"), EventArgs.Empty)
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal("中央第一小学校", 部品(Of Control)(frm, "gct学校名").Text)

            ヘッダー(frm, #1/12/2027#, 1)
            Assert.Equal(390D, 数値(frm, "gcn実施人員").Value)
            Assert.Equal(3, 明細(frm).RowCount)
            Assert.Equal("肉じゃが", 明細(frm).Rows(1).Cells("gct料理名").Value)
            Assert.Equal(1.8D, CDec(明細(frm).Rows(1).Cells("gcn残菜量").Value))
        End Using
    End Sub

    ''' <summary>A total in kg is shared over the dishes by their amounts (F6), F8 works it out again, the next F6
    ''' works out per-person leftovers and rates, and the last F6 saves the rows.</summary>
    <Fact>
    Public Sub 入力と再計算と更新_合計を按分し率を出して保存する()
        Using bk As New 退避, dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            ヘッダー(frm, #1/12/2027#, 1)
            数値(frm, "gcn残菜合計").Value = 7.64D
            Enter(frm, "Head4_Controls_KeyDown", "gcn残菜合計")
            押す(frm, "gcb実行")
            押す(frm, "gcb再計算")
            ' 80 : 102 : 200 g of 7.64 kg.
            Assert.Equal(1.6D, CDec(明細(frm).Rows(0).Cells("gcn残菜量").Value))
            Assert.Equal(4D, CDec(明細(frm).Rows(2).Cells("gcn残菜量").Value))
            押す(frm, "gcb実行")
            ' 1.6 kg of 80 g x 390 people = 5.13 %.
            Assert.Equal(5.13D, CDec(明細(frm).Rows(0).Cells("gcn率").Value))
            押す(frm, "gcb実行")
            Assert.Equal(7.64D, CDec(値("SELECT SUM(残菜量) FROM FDZANSAI WHERE 献立実施日付 = '2027-01-12' AND 学校コード = 1")))
            Assert.Equal(5.13D, CDec(値("SELECT 率 FROM FDZANSAI WHERE 献立実施日付 = '2027-01-12' AND 学校コード = 1 AND 料理コード = '1'")))
        End Using
    End Sub

    ''' <summary>A dish's leftover set to 0 kg (F6 in kg mode) gets a per-person value of 0, not the one read.</summary>
    <Fact>
    Public Sub 入力_kgを0にした料理は一人量も0になる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            ヘッダー(frm, #1/12/2027#, 1)
            Enter(frm, "Head4_Controls_KeyDown", "gcn残菜合計")
            押す(frm, "gcb実行")
            明細(frm).Rows(1).Cells("gcn残菜量").Value = 0D
            押す(frm, "gcb実行")
            Assert.Equal(0D, CDec(明細(frm).Rows(1).Cells("gcn一人量").Value))
        End Using
    End Sub

    ''' <summary>F12 switches the entry from kg to percent and back.</summary>
    <Fact>
    Public Sub 切替_kgと率の入力を切り替える()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            ヘッダー(frm, #1/12/2027#, 1)
            Enter(frm, "Head4_Controls_KeyDown", "gcn残菜合計")
            押す(frm, "gcb実行")
            Assert.True(明細(frm).Rows(0).Cells("gcn残菜量").Enabled)
            押す(frm, "gcb切替")
            Assert.True(明細(frm).Rows(0).Cells("gcn率").Enabled)
            Assert.False(明細(frm).Rows(0).Cells("gcn残菜量").Enabled)
            押す(frm, "gcb切替")
            Assert.True(明細(frm).Rows(0).Cells("gcn残菜量").Enabled)
        End Using
    End Sub

    ''' <summary>A dish's rate set to 0 % (F6 in percent mode) gets 0 kg, not kg from the per-person value read.</summary>
    <Fact>
    Public Sub 入力_率を0にした料理は残菜量も0になる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            ヘッダー(frm, #1/12/2027#, 1)
            Enter(frm, "Head4_Controls_KeyDown", "gcn残菜合計")
            押す(frm, "gcb実行")
            押す(frm, "gcb切替")
            明細(frm).Rows(1).Cells("gcn率").Value = 0D
            押す(frm, "gcb実行")
            Assert.Equal(0D, CDec(明細(frm).Rows(1).Cells("gcn一人量").Value))
            Assert.Equal(0D, CDec(明細(frm).Rows(1).Cells("gcn残菜量").Value))
        End Using
    End Sub

    ''' <summary>The apportionment table for schools 1-3 on 13 January, whose leftovers are the 小学校 total's: preview,
    ''' print (Enter on To after F5) and Excel (each school's share by head count); a range From above To gets the
    ''' screen's guide.</summary>
    <Fact>
    Public Sub 按分表_プレビュー印刷Excel_範囲の誤りは案内()
        Dim strPage As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print", "SKYD300Y_1.png")
        File.Delete(strPage)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            数値(frm, "gcn献立実施年").Value = 2027
            数値(frm, "gcn献立実施月").Value = 1
            数値(frm, "gcn献立実施日").Value = 13
            数値(frm, "gcn食事区分").Value = 2
            押す(frm, "gcbプレビュー")
            数値(frm, "gcn印刷範囲FR").Value = 3
            数値(frm, "gcn印刷範囲TO").Value = 1
            押す(frm, "gcbプレビュー")
            Assert.Equal("指定された学校コードの範囲がおかしい。", 部品(Of Control)(frm, "gcf操作案内1").Text)

            数値(frm, "gcn印刷範囲FR").Value = 1
            数値(frm, "gcn印刷範囲TO").Value = 3
            押す(frm, "gcbプレビュー")
            Assert.Contains("残", dlg.最後)

            数値(frm, "gcn献立実施日").Value = 13
            押す(frm, "gcb印刷")
            数値(frm, "gcn印刷範囲FR").Value = 1
            数値(frm, "gcn印刷範囲TO").Value = 3
            Enter(frm, "Head3_Controls_KeyDown", "gcn印刷範囲TO")
            Assert.True(File.Exists(strPage))

            Dim strFile As String = Path.Combine(Common.KONPath, "残菜按分表.xlsx")
            File.Delete(strFile)
            数値(frm, "gcn献立実施日").Value = 13
            押す(frm, "gcbExcel出力")
            数値(frm, "gcn印刷範囲FR").Value = 1
            数値(frm, "gcn印刷範囲TO").Value = 3
            押す(frm, "gcbExcel出力")
            Using wb As New XLWorkbook(strFile)
                Dim ws As IXLWorksheet = wb.Worksheet("残菜按分表")
                Assert.Equal("中央第一小学校", ws.Cell("B5").GetString)
                ' School 1's 390 of 591 people: 3.55 kg of さばの塩焼き gives 2.34 kg.
                Assert.Equal("さばの塩焼き", ws.Cell("D7").GetString)
                Assert.Equal(2.34D, ws.Cell("G7").GetValue(Of Decimal))
                Assert.Equal("中央第二小学校", ws.Cell("B8").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>F9 asks, then clears the entry; F10 asks before closing.</summary>
    <Fact>
    Public Sub 取消と終了_確認してから消し閉じる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD300YF0 = 画面()
            ヘッダー(frm, #1/12/2027#, 1)
            押す(frm, "gcb取消")
            Assert.Equal(0, 明細(frm).RowCount)
            Assert.True(部品(Of Control)(frm, "cntHead1").Enabled)
            押す(frm, "gcb終了")
            Assert.False(frm.Visible)
        End Using
    End Sub

End Class

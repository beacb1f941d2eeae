Imports System.IO
Imports System.Reflection
Imports ItsAppBase
Imports Xunit

''' <summary>LANBENOA 献立表（アレルギー表示） (part 040) on the school menus of 12-18 January 2027 (db/data/21_school_menus.sql).</summary>
Public Class LANBENOATests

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

    ''' <summary>The form as LANBENOABE opens it (print settings filled), shown, with school 1 and 連番 1-99.</summary>
    Private Shared Function 画面() As LANBENOAF0
        起動("LANBENOA")
        Dim frm As New LANBENOAF0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("LANBENOA"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn学校コードFR").Value = 1
        数値(frm, "gcn学校コードTO").Value = 1
        数値(frm, "gcn連番FR").Value = 1
        数値(frm, "gcn連番TO").Value = 99
        Return frm
    End Function

    Private Shared ReadOnly 印刷先 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
#End Region

    ''' <summary>The period opens on the whole processing month; preview shows and print writes school 1's menus, and the
    ''' print rows carry the food's allergen mark (豚肉: slot 20, 牛乳: 乳, slot 6).</summary>
    <Fact>
    Public Sub リスト_プレビューと印刷はアレルゲン付きの献立を出す()
        For Each f As String In If(Directory.Exists(印刷先), Directory.GetFiles(印刷先, "LANBENOA_*"), New String() {})
            File.Delete(f)
        Next
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOAF0 = 画面()
            Assert.Equal(1D, 数値(frm, "gcn期間日FR").Value)
            Assert.Equal(31D, 数値(frm, "gcn期間日TO").Value)
            押す(frm, "gcbプレビュー")
            Assert.Contains("献立表", dlg.最後)
            押す(frm, "gcb印刷")

            Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim args As Object() = {New DataTable}
            frm.GetType.GetMethod("Fnc_DB_Get対象データ", flg).Invoke(frm, args)
            Dim rows As DataRow() = CType(args(0), DataTable).Select("SDKYMD = '2027-01-12'")
            Assert.Equal("●", rows.First(Function(r) r("FODNAME").ToString = "豚肉　もも")("ARERUGI20"))
            Assert.Equal("●", rows.First(Function(r) r("FODNAME").ToString = "牛乳")("ARERUGI6"))
            Assert.Equal("", rows.First(Function(r) r("FODNAME").ToString = "精白米")("ARERUGI6"))
        End Using
        Assert.NotEmpty(Directory.GetFiles(印刷先, "LANBENOA_*.png"))
    End Sub

    ''' <summary>School From above To shows the screen's range message and reads nothing; a range without menus shows
    ''' the no-data message.</summary>
    <Fact>
    Public Sub リスト_学校範囲の逆転と該当なしを知らせる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOAF0 = 画面()
            数値(frm, "gcn学校コードFR").Value = 3
            押す(frm, "gcbプレビュー")
            Assert.Contains("開始が終了より後になっています。", dlg.最後)
            Assert.Single(dlg.表示)

            数値(frm, "gcn学校コードFR").Value = 50
            数値(frm, "gcn学校コードTO").Value = 60
            押す(frm, "gcbプレビュー")
            Assert.Equal(2, dlg.表示.Count)
            Assert.DoesNotContain("エラー", dlg.最後)
        End Using
    End Sub

    ''' <summary>Double-click on school To opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As LANBENOAF0 = 画面()
            数値(frm, "gcn学校コードTO").Value = Nothing
            frm.ActiveControl = 数値(frm, "gcn学校コードTO")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コードTO"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal(1D, 数値(frm, "gcn学校コードTO").Value)
        End Using
    End Sub

    ''' <summary>取消 asks first: Cancel keeps the input, OK clears it; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に消去し閉じる()
        Using frm As LANBENOAF0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                Assert.Equal(1D, 数値(frm, "gcn学校コードFR").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.NotEqual(1D, 数値(frm, "gcn学校コードFR").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

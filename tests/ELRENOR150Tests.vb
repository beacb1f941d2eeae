Imports System.IO
Imports System.Reflection
Imports ELRENOR150
Imports ItsAppBase
Imports Xunit

''' <summary>ELRENOR150 献立表（予定）センター合計 (part 038, C#) on the school menus of 12-18 January 2027
''' (db/data/21_school_menus.sql), summed over schools 1-3.</summary>
Public Class ELRENOR150Tests

#Region "helpers"
    Private Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Return CType(obj.GetType.GetProperty(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As Form, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
    End Sub

    Private Shared Sub Enter(ByVal frm As Form, ByVal name As String)
        frm.GetType.GetMethod("Body_Controls_KeyDown", flg).Invoke(frm, {部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>The form as ELRENOR150BE opens it (print settings filled), shown, with 連番 1-99.</summary>
    Private Shared Function 画面() As ELRENOR150F0
        起動("ELRENOR150")
        Dim frm As New ELRENOR150F0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("ELRENOR150"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn連番FR").Value = 1
        数値(frm, "gcn連番TO").Value = 99
        Return frm
    End Function

    Private Shared Function 帳票データ(ByVal frm As ELRENOR150F0) As DataTable
        Dim dt As New DataTable
        frm.GetType.GetMethod("Fnc_DB_Get帳票データ", flg).Invoke(frm, {dt})
        Return dt
    End Function

    Private Shared ReadOnly 印刷先 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
#End Region

    ''' <summary>The period opens on the trial's school days; preview shows the pages and print writes them.</summary>
    <Fact>
    Public Sub リスト_プレビューと印刷はセンター合計を出す()
        For Each f As String In If(Directory.Exists(印刷先), Directory.GetFiles(印刷先, "ELRENOR150_*"), New String() {})
            File.Delete(f)
        Next
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR150F0 = 画面()
            Assert.Equal(12D, 数値(frm, "gcn期間日FR").Value)
            Assert.Equal(18D, 数値(frm, "gcn期間日TO").Value)
            押す(frm, "gcbプレビュー")
            Assert.Contains("センター合計", dlg.最後)
            押す(frm, "gcb印刷")
        End Using
        Assert.NotEmpty(Directory.GetFiles(印刷先, "ELRENOR150_*.png"))
    End Sub

    ''' <summary>The lines total the schools of a target: rice of 12 January for the primary schools (1 and 2, 591
    ''' persons x 80 g); blend lines follow their food only when asked for, and short names replace the names.</summary>
    <Fact>
    Public Sub リスト_学校を合計し配合内訳と略名を選べる()
        Using frm As ELRENOR150F0 = 画面()
            数値(frm, "gcn期間日TO").Value = 12
            数値(frm, "gcn対象区分TO").Value = 2
            Dim dt As DataTable = 帳票データ(frm)
            Dim rice As DataRow = dt.Select("CODE = '0000001'").Single
            Assert.Equal(47.28D, CDec(rice("SIYORYO")))
            Assert.Equal("kg", rice("TANI"))
            Assert.Equal(591, CInt(rice("JININ")))
            Assert.DoesNotContain(dt.Rows.Cast(Of DataRow), Function(r) r("MEISHO").ToString.StartsWith("　　", StringComparison.Ordinal))

            部品(Of RadioButton)(frm, "gccはい1").Checked = True
            部品(Of RadioButton)(frm, "gccはい2").Checked = True
            dt = 帳票データ(frm)
            Assert.Equal({"  玉ねぎ", "　　人参", "　　キャベツ"}, dt.Rows.Cast(Of DataRow).Where(Function(r) {"0000007", "0000008", "0000010"}.Contains(r("CODE").ToString)).Take(3).Select(Function(r) r("MEISHO").ToString).ToArray)
        End Using
    End Sub

    ''' <summary>An empty period day stops the print with the screen's guidance; Enter on an empty 連番TO makes it 99,
    ''' and a 食事区分TO below FROM shows the range message and keeps the focus.</summary>
    <Fact>
    Public Sub 入力チェック_空の期間と逆転した範囲を知らせる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR150F0 = 画面()
            数値(frm, "gcn期間日TO").Value = Nothing
            押す(frm, "gcbプレビュー")
            Assert.Equal("指定された期間がおかしい。", 部品(Of Control)(frm, "gcf操作案内1").Text)
            Assert.Empty(dlg.表示)

            数値(frm, "gcn連番TO").Value = Nothing
            Enter(frm, "gcn連番TO")
            Assert.Equal(99D, 数値(frm, "gcn連番TO").Value)

            数値(frm, "gcn食事区分FR").Value = 3
            数値(frm, "gcn食事区分TO").Value = 1
            Enter(frm, "gcn食事区分TO")
            Assert.Contains("範囲の指定が正しくありません。", dlg.最後)
            Assert.Equal("食事区分がおかしい。", 部品(Of Control)(frm, "gcf操作案内1").Text)
        End Using
    End Sub

    ''' <summary>取消 asks first: Cancel keeps the input, OK restores the defaults; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using frm As ELRENOR150F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                Assert.Equal(1D, 数値(frm, "gcn連番FR").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.Null(数値(frm, "gcn連番FR").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

Imports System.IO
Imports System.Reflection
Imports ItsAppBase
Imports Xunit

''' <summary>NGSM600N 新規食品登録 (part 028) with samples/CFod.zip: foods 0000101-0000103, their specs and the blend of
''' 0000103.</summary>
Public Class NGSM600NTests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As NGSM600NF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Function 文字(ByVal frm As NGSM600NF0, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Sub 押す(ByVal frm As NGSM600NF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as NGSM600NBE opens it, its print settings filled (preview).</summary>
    Private Shared Function 画面() As NGSM600NF0
        起動("NGSM600N")
        Dim frm As New NGSM600NF0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("NGSM600N"), prm)
        frm.W印刷設定 = prm
        frm.コマンドライン引数 = {"NGSM600N"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Puts a ZIP where the screen looks for the downloaded file (TpPath\CFod.zip).</summary>
    Private Shared Sub 置く(ByVal strZip As String)
        File.Copy(strZip, Path.Combine(Common.TpPath, "CFod.zip"), True)
    End Sub
#End Region

    ''' <summary>Run unzips the sample file, registers its foods, specs and blends, previews the list of the foods
    ''' taken in, and removes the ZIP and its folder.</summary>
    <Fact>
    Public Sub 実行_ZIPの食品規格配合を登録し一覧を表示する()
        Using 退避 As New 退避("FDFODMST", "FDKIKKFL", "FDBUNKAI", "W_NGSM600N"), dlg As New ダイアログ応答, frm As NGSM600NF0 = 画面()
            Dim intPages As Integer = 0
            dlg.操作 = Sub(f)
                           If TypeOf f Is GrapeCity.ActiveReports.ReportViewer Then intPages = 部品(Of GrapeCity.ActiveReports.SectionDocument)(f, "_doc").Pages.Count
                       End Sub
            置く(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "CFod.zip"))
            押す(frm, "gcb実行")
            Assert.Equal(1, intPages)
            Assert.Contains("正常に終了しました。", dlg.最後)
            Assert.Equal(3L, SQL("SELECT COUNT(*) FROM W_NGSM600N WHERE 区分 = '新規'"))
            Assert.Equal("ミックスベジタブル", SQL("SELECT FODNAME FROM FDFODMST WHERE FODKEY = '0000103' AND FODBUNKA = 1"))
            Assert.Equal("ﾐｯｸｽ", SQL("SELECT FODKANA FROM FDFODMST WHERE FODKEY = '0000103'"))
            Assert.Equal(2L, SQL("SELECT COUNT(*) FROM FDKIKKFL WHERE KIKFODCD = '0000103'"))
            Assert.Equal(3L, SQL("SELECT COUNT(*) FROM FDBUNKAI WHERE BUNSCODE = '0000103'"))
            Assert.False(File.Exists(Path.Combine(Common.TpPath, "CFod.zip")))
            Assert.False(Directory.Exists(Path.Combine(Common.TpPath, "CFod")))
        End Using
    End Sub

    ''' <summary>Without すべて, foods already in the master and not ordered from the lunch association are left alone (the
    ''' list has nothing to show); with it they are updated.</summary>
    <Fact>
    Public Sub 実行_すべてなしは既存の給食会以外の食品を更新しない()
        Using 退避 As New 退避("FDFODMST", "FDKIKKFL", "FDBUNKAI", "W_NGSM600N"), dlg As New ダイアログ応答, frm As NGSM600NF0 = 画面()
            Dim strZip As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "CFod.zip")
            置く(strZip)
            押す(frm, "gcb実行")
            SQL("UPDATE FDFODMST SET FODNAME = '旧名', FODHACCD = 2 WHERE FODKEY = '0000101'")
            置く(strZip)
            押す(frm, "gcb実行")
            Assert.Equal("旧名", SQL("SELECT FODNAME FROM FDFODMST WHERE FODKEY = '0000101'"))
            Assert.Contains("該当データがありません。", dlg.表示(dlg.表示.Count - 2))
            部品(Of CheckBox)(frm, "chkすべて").Checked = True
            置く(strZip)
            押す(frm, "gcb実行")
            Assert.Equal("ほうれんそう", SQL("SELECT FODNAME FROM FDFODMST WHERE FODKEY = '0000101'"))
            Assert.Equal(3L, SQL("SELECT COUNT(*) FROM W_NGSM600N WHERE 区分 = '更新'"))
        End Using
    End Sub

    ''' <summary>No downloaded file, or a ZIP without the three CSVs, is told and registers nothing.</summary>
    <Fact>
    Public Sub 実行_ファイルなしとCSVのないZIPは知らせる()
        Using 退避 As New 退避("W_NGSM600N"), dlg As New ダイアログ応答, frm As NGSM600NF0 = 画面()
            File.Delete(Path.Combine(Common.TpPath, "CFod.zip"))
            押す(frm, "gcb実行")
            Assert.Equal({"新規食品登録|該当データがありません。"}, dlg.表示.ToArray)
            Dim strDir As String = Path.Combine(Path.GetTempPath(), "NGSM600NTests")
            Directory.CreateDirectory(strDir)
            File.WriteAllText(Path.Combine(strDir, "README.txt"), "csv なし")
            Dim strZip As String = Path.Combine(Path.GetTempPath(), "NGSM600NTests.zip")
            File.Delete(strZip)
            System.IO.Compression.ZipFile.CreateFromDirectory(strDir, strZip)
            置く(strZip)
            押す(frm, "gcb実行")
            Assert.Contains("解凍処理失敗", dlg.最後)
            Assert.Equal(0L, SQL("SELECT COUNT(*) FROM FDFODMST WHERE FODKEY > '0000100'"))
        End Using
    End Sub

    ''' <summary>終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 終了_確認の後に閉じる()
        Using frm As NGSM600NF0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

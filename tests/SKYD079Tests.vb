Imports System.IO
Imports System.IO.Compression
Imports ItsAppBase
Imports Xunit

''' <summary>SKYD079 献立スケジュールデータ交換 (part 034): export (SKYD079F0, "SKYD079,0") of the trial 2027011 of
''' db/data/20_trials.sql with its menus, dishes and foods, and import (SKYD079F1, "SKYD079,1") of samples/CSdl.zip,
''' that trial exported.</summary>
Public Class SKYD079Tests

#Region "helpers"
    Private Shared Function 明細(ByVal frm As Form) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function

    ''' <summary>The screen as SKYD079BE opens it for the start parameter ("0" export, other import), shown.</summary>
    Private Shared Function 画面(Of T As {Form, New})(ByVal strParam As String) As T
        起動("SKYD079," & strParam)
        Dim frm As New T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A fresh folder for output files.</summary>
    Private Shared Function 作業フォルダ() As String
        Dim str As String = Path.Combine(Path.GetTempPath, "SKYD079Tests_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(str)
        Return str
    End Function

    ''' <summary>Ticks a check box cell of the import list as a click does.</summary>
    Private Shared Sub チェック(ByVal frm As SKYD079F1, ByVal intRow As Integer, ByVal strCell As String)
        Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
        grd.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRow, strCell)
        grd.Rows(intRow).Cells(strCell).Value = True
        呼ぶ(frm, "gmrGrid_CellEditedFormattedValueChanged", grd, New GrapeCity.Win.MultiRow.CellEventArgs(intRow, grd.Rows(intRow).Cells(strCell).CellIndex, strCell, GrapeCity.Win.MultiRow.CellScope.Row))
    End Sub

    ''' <summary>The import screen with a copy of samples/CSdl.zip read in (Enter in the file name).</summary>
    Private Shared Function 取込画面(ByVal strZip As String) As SKYD079F1
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "CSdl.zip"), strZip, True)
        Dim frm As SKYD079F1 = 画面(Of SKYD079F1)("1")
        部品(Of Control)(frm, "gctファイル名").Text = strZip
        呼ぶ(frm, "Body_Controls_KeyDown", 部品(Of Control)(frm, "gctファイル名"), New KeyEventArgs(Keys.Enter))
        Return frm
    End Function

    ''' <summary>The codes of the list.</summary>
    Private Shared Function コード(ByVal grd As GrapeCity.Win.MultiRow.GcMultiRow) As String()
        Return Enumerable.Range(0, grd.RowCount).Select(Function(i) CStr(grd.Rows(i).Cells("gctコード").Value)).ToArray
    End Function

    ''' <summary>A click on the 追加 check box of a row, as the grid raises it (begin edit, then the value changes).</summary>
    Private Shared Sub 追加クリック(ByVal frm As SKYD079F0, ByVal intRow As Integer)
        Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
        grd.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRow, "chk追加")
        呼ぶ(frm, "gmrGrid_CellBeginEdit", grd, Nothing)
        grd.Rows(intRow).Cells("chk追加").Value = Not CBool(grd.Rows(intRow).Cells("chk追加").Value)
        呼ぶ(frm, "gmrGrid_CellEditedFormattedValueChanged", grd, New GrapeCity.Win.MultiRow.CellEventArgs(intRow, grd.Rows(intRow).Cells("chk追加").CellIndex, "chk追加", GrapeCity.Win.MultiRow.CellScope.Row))
    End Sub
#End Region

    ''' <summary>F0: the lists of each kind, select all (header click), clear all, and the export (F6) of the trial to
    ''' a zip of the twelve tables with what the trial uses.</summary>
    <Fact>
    Public Sub 抽出_試案と使う献立料理食品を12のCSVにしてzipに書く()
        Dim strDir As String = 作業フォルダ()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD079F0 = 画面(Of SKYD079F0)("0")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            Assert.Equal(1, grd.RowCount)
            Assert.Equal("2027011", grd.Rows(0).Cells("gctコード").Value)
            クリック(部品(Of Control)(frm, "rdo食品"))
            Assert.Equal(12, grd.RowCount)
            クリック(部品(Of Control)(frm, "rdo献立"))
            Assert.Equal(3, grd.RowCount)

            ' The 追加 header ticks every row, a second click clears them.
            Dim 見出し As New GrapeCity.Win.MultiRow.CellEventArgs(-1, -1, "chc追加_S12", GrapeCity.Win.MultiRow.CellScope.ColumnHeader)
            呼ぶ(frm, "gmrGrid_CellClick", grd, 見出し)
            Assert.True(CBool(grd.Rows(1).Cells("chk追加").Value))
            呼ぶ(frm, "gmrGrid_CellClick", grd, 見出し)
            Assert.False(CBool(grd.Rows(1).Cells("chk追加").Value))

            クリック(部品(Of Control)(frm, "rdo献立スケジュール"))
            呼ぶ(frm, "gmrGrid_CellClick", grd, 見出し)
            Dim strZip As String = Path.Combine(strDir, "CSdl.zip")
            部品(Of Control)(frm, "gctファイル名").Text = strZip
            部品(Of Button)(frm, "gcb開始").PerformClick()
            Assert.Contains("正常に終了しました。", dlg.最後)
        End Using

        Using zip As ZipArchive = ZipFile.OpenRead(Path.Combine(strDir, "CSdl.zip"))
            Assert.Equal(12, zip.Entries.Count)
            Dim 行 = Function(name As String) New StreamReader(zip.GetEntry(name).Open).ReadToEnd.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            ' The trial's 10 school days, its 2 menus, their 4 dishes, the 10 foods used and egg, a part of bread's blend
            ' (not the unused 0000006).
            Assert.Equal(11, 行("FDSIANF.csv").Length)
            Assert.StartsWith("2027011,2027/01/12,", 行("FDSIANF.csv")(1))
            Assert.Equal(3, 行("FDKONFLHD.csv").Length)
            Assert.Equal(5, 行("FDRYOMSTHD.csv").Length)
            Assert.Equal(12, 行("FDFODMST.csv").Length)
            Assert.DoesNotContain(行("FDFODMST.csv"), Function(s) s.StartsWith("0000006,"))
        End Using
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>F0: with several rows selected (Shift), a click on the first one's 追加 clears the others too.</summary>
    <Fact>
    Public Sub 抽出_複数行を選んで先頭行のチェックを外すと選んだ行が揃って外れる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD079F0 = 画面(Of SKYD079F0)("0")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            クリック(部品(Of Control)(frm, "rdo食品"))
            呼ぶ(frm, "gmrGrid_CellClick", grd, New GrapeCity.Win.MultiRow.CellEventArgs(-1, -1, "chc追加_S12", GrapeCity.Win.MultiRow.CellScope.ColumnHeader))
            grd.ClearSelection()
            For i As Integer = 1 To 3
                CType(grd, DataGridView).Rows(i).Cells(0).Selected = True
            Next
            ' Leaving the cell records the selected rows 1-3.
            呼ぶ(frm, "gmrGrid_CellValidating", grd, Nothing)
            追加クリック(frm, 1)
            Assert.Equal({True, False, False, False, True}, Enumerable.Range(0, 5).Select(Function(i) CBool(grd.Rows(i).Cells("chk追加").Value)).ToArray)
        End Using
    End Sub

    ''' <summary>F0 mistakes (no row ticked, a folder that does not exist), then 取消 (F9) and 終了 (F10).</summary>
    <Fact>
    Public Sub 抽出_未選択と存在しないフォルダは画面のメッセージで止まる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD079F0 = 画面(Of SKYD079F0)("0")
            部品(Of Control)(frm, "gctファイル名").Text = Path.Combine(Path.GetTempPath, "SKYD079_nosuch", "CSdl.zip")
            部品(Of Button)(frm, "gcb開始").PerformClick()
            Assert.Single(dlg.表示)
            呼ぶ(frm, "gmrGrid_CellClick", 明細(frm), New GrapeCity.Win.MultiRow.CellEventArgs(-1, -1, "chc追加_S12", GrapeCity.Win.MultiRow.CellScope.ColumnHeader))
            部品(Of Button)(frm, "gcb開始").PerformClick()
            Assert.Contains("指定されたファイルへのパスが見つかりません。", dlg.最後)
            Assert.False(Directory.Exists(Path.Combine(Path.GetTempPath, "SKYD079_nosuch")))

            ' F9 clears the ticks and reads the list again; F10 asks and closes.
            部品(Of Button)(frm, "gcb取消").PerformClick()
            Assert.False(CBool(明細(frm).Rows(0).Cells("chk追加").Value))
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.False(frm.Visible)
        End Using
    End Sub

    ''' <summary>F1: the trial that the database already holds is added under a new code (search + numbering); then the trial and a menu
    ''' whose name differs in the database are replaced by the file's (the list switches from schedules to menus).</summary>
    <Fact>
    Public Sub 取込_既存の試案は新コードで追加し違う献立は置換する()
        Dim strDir As String = 作業フォルダ()
        Using bk As New 退避("FDSIANF", "FDSIANTR", "FDSIANMEI", "FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ応答(DialogResult.OK)
            Using frm As SKYD079F1 = 取込画面(Path.Combine(strDir, "CSdl.zip"))
                Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
                ' Only the schedule level: the trial is listed against the master that holds it.
                For Each strChk As String In {"chk献立", "chk料理", "chk食品"}
                    クリック(部品(Of Control)(frm, strChk))
                Next
                Assert.Equal(1, grd.RowCount)
                Assert.Equal("2027011", grd.Rows(0).Cells("gctDBコード").Value)
                ' Double-click on 新コード: the trial search (its first row, 2027011) and the numbering give 2027012.
                grd.Focus()
                grd.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, "gct新コード")
                呼ぶ(frm, "gmrGrid_CellDoubleClick", grd, New GrapeCity.Win.MultiRow.CellEventArgs(0, grd.Rows(0).Cells("gct新コード").CellIndex, "gct新コード", GrapeCity.Win.MultiRow.CellScope.Row))
                Assert.Equal("2027012", grd.Rows(0).Cells("gct新コード").Value)
                チェック(frm, 0, "chk追加")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("正常に終了しました。", dlg.最後)
            End Using
            Assert.Equal(10L, CLng(SQL("SELECT COUNT(*) FROM FDSIANF WHERE SIACODE = @p0", 2027012)))
            ' The zip is written back with the trial under its new code.
            Using zip As ZipArchive = ZipFile.OpenRead(Path.Combine(strDir, "CSdl.zip"))
                Assert.StartsWith("2027012,", New StreamReader(zip.GetEntry("FDSIANMEI.csv").Open).ReadToEnd.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)(1))
            End Using
            Assert.Equal("令和9年1月　献立", SQL("SELECT SIANNAME FROM FDSIANMEI WHERE SIANCODE = @p0", 2027012))

            ' Schedules and menus: 置換 of the trial switches the list to its two menus; menu 1, renamed in the
            ' database, comes back as the file has it with 置換, menu 2 is left (中止).
            SQL("UPDATE FDKONFLHD SET KONMEISYO1 = @p0 WHERE KONKCODE = 1", "変更後")
            Using frm As SKYD079F1 = 取込画面(Path.Combine(strDir, "CSdl.zip"))
                Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
                For Each strChk As String In {"chk料理", "chk食品"}
                    クリック(部品(Of Control)(frm, strChk))
                Next
                チェック(frm, 0, "chk置換")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Equal(2, grd.RowCount)
                Assert.Equal("1", grd.Rows(0).Cells("gctコード").Value)
                Assert.StartsWith("変更後", CStr(grd.Rows(0).Cells("gctDB名称").Value))
                チェック(frm, 0, "chk置換")
                チェック(frm, 1, "chk中止")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("正常に終了しました。", dlg.最後)
            End Using
            Assert.Equal("ごはん　肉じゃが", SQL("SELECT KONMEISYO1 FROM FDKONFLHD WHERE KONKCODE = 1"))
        End Using
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>F1: a trial whose lines are dishes only, with foods the next level: the food list from it is empty, the
    ''' list stays on the schedules and the next 開始 adds the trial alone under its new code (3, which a menu holds).</summary>
    <Fact>
    Public Sub 取込_食品の無い試案から食品へ切り替わらなければ次の開始で試案だけを新コードで追加する()
        Dim strDir As String = 作業フォルダ()
        Dim strZip As String = Path.Combine(strDir, "CSdl.zip")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "CSdl.zip"), strZip, True)
        Using zip As ZipArchive = ZipFile.Open(strZip, ZipArchiveMode.Update)
            Dim 行() As String
            Using r As New StreamReader(zip.GetEntry("FDSIANTR.csv").Open)
                行 = r.ReadToEnd.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            End Using
            zip.GetEntry("FDSIANTR.csv").Delete()
            Using w As New StreamWriter(zip.CreateEntry("FDSIANTR.csv").Open)
                w.Write(String.Join(vbCrLf, 行.Where(Function(s, i) i = 0 OrElse s.Split(","c)(6) = "0000000")) & vbCrLf)
            End Using
        End Using
        Using bk As New 退避("FDSIANF", "FDSIANTR", "FDSIANMEI", "FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ応答(DialogResult.OK)
            Using frm As SKYD079F1 = 画面(Of SKYD079F1)("1")
                Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
                部品(Of Control)(frm, "gctファイル名").Text = strZip
                呼ぶ(frm, "Body_Controls_KeyDown", 部品(Of Control)(frm, "gctファイル名"), New KeyEventArgs(Keys.Enter))
                For Each strChk As String In {"chk献立", "chk料理"}
                    クリック(部品(Of Control)(frm, strChk))
                Next
                grd.Rows(0).Cells("gct新コード").Value = "3"
                チェック(frm, 0, "chk追加")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.False(部品(Of CheckBox)(frm, "chk食品").Checked)
                Assert.Equal("2027011", grd.Rows(0).Cells("gctコード").Value)
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("正常に終了しました。", dlg.最後)
            End Using
            Assert.Equal(10L, CLng(SQL("SELECT COUNT(*) FROM FDSIANF WHERE SIACODE = 3")))
            Assert.Equal("さばの塩焼き", SQL("SELECT KONMEISYO1 FROM FDKONFLHD WHERE KONKCODE = 3"))
        End Using
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>F1: after the schedules are taken in, the menus of the same zip, read once, are taken in too (the
    ''' screen invites it): menu 1, renamed in the database, comes back as the file has it.</summary>
    <Fact>
    Public Sub 取込_試案を取り込んだ後に同じzipから献立も取り込める()
        Dim strDir As String = 作業フォルダ()
        Using bk As New 退避("FDSIANF", "FDSIANTR", "FDSIANMEI", "FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ応答(DialogResult.OK)
            SQL("UPDATE FDKONFLHD SET KONMEISYO1 = @p0 WHERE KONKCODE = 1", "変更後")
            Using frm As SKYD079F1 = 取込画面(Path.Combine(strDir, "CSdl.zip"))
                Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
                For Each strChk As String In {"chk献立", "chk料理", "chk食品"}
                    クリック(部品(Of Control)(frm, strChk))
                Next
                チェック(frm, 0, "chk置換")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("正常に終了しました。", dlg.最後)

                For Each strChk As String In {"chk献立スケジュール", "chk献立"}
                    クリック(部品(Of Control)(frm, strChk))
                Next
                Assert.Equal(2, grd.RowCount)
                チェック(frm, 0, "chk置換")
                チェック(frm, 1, "chk中止")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("正常に終了しました。", dlg.最後)
            End Using
            Assert.Equal("ごはん　肉じゃが", SQL("SELECT KONMEISYO1 FROM FDKONFLHD WHERE KONKCODE = 1"))
        End Using
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>F1: the zip read into emptied tables at every level (each list comes ticked 追加) gives back the foods
    ''' with egg, which only bread's blend uses (the export adds the parts of blends).</summary>
    <Fact>
    Public Sub 取込_空の表に全段階で取り込むと配合の材料の食品も入る()
        Dim strDir As String = 作業フォルダ()
        Dim 表() As String = {"FDFODMST", "FDKIKKFL", "FDBUNKAI", "FDNENKYO", "FDRYOMSTHD", "FDRYOMSTMS", "FDKOUTEI", "FDKONFLHD", "FDKONFLMS", "FDSIANF", "FDSIANTR", "FDSIANMEI"}
        Using bk As New 退避(表), dlg As New ダイアログ応答(DialogResult.OK)
            For Each strTable As String In 表
                SQL("DELETE FROM " & strTable)
            Next
            Using frm As SKYD079F1 = 取込画面(Path.Combine(strDir, "CSdl.zip"))
                ' Schedules, menus, dishes, foods.
                For i As Integer = 1 To 4
                    部品(Of Button)(frm, "gcb開始").PerformClick()
                Next
                Assert.Contains("正常に終了しました。", dlg.最後)
            End Using
            Assert.Equal(11L, CLng(SQL("SELECT COUNT(*) FROM FDFODMST")))
            Assert.Equal("鶏卵", SQL("SELECT FODNAME FROM FDFODMST f JOIN FDBUNKAI b ON b.BUNKOCODE = f.FODKEY WHERE b.BUNSCODE = '0000002' AND b.GYONO = 1"))
        End Using
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>F1: the zip chosen in the open dialog (double-click on the file name) is read; 開始 on the menus
    ''' lists their dishes, on the dishes their foods, where the food search (double-click on 新コード) and the numbering
    ''' give a free code; with dishes left out the menus go straight to all their foods.</summary>
    <Fact>
    Public Sub 取込_開くで選んだzipの献立から料理と食品へ切り替え食品を検索する()
        Dim strDir As String = 作業フォルダ()
        Dim strZip As String = Path.Combine(strDir, "CSdl.zip")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "CSdl.zip"), strZip, True)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD079F1 = 画面(Of SKYD079F1)("1")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            dlg.操作 = Sub(f) If f.Text = "開く" OrElse f.Text = "Open" Then ファイル指定(f, strZip)
            呼ぶ(frm, "Body_Controls_DoubleClick", 部品(Of Control)(frm, "gctファイル名"), EventArgs.Empty)
            dlg.操作 = Nothing
            Assert.Equal(strZip, 部品(Of Control)(frm, "gctファイル名").Text)
            Assert.Equal(1, grd.RowCount)

            ' Menus, dishes, foods: both menus 置換 → their dishes; two dishes 置換 → their foods.
            クリック(部品(Of Control)(frm, "chk献立スケジュール"))
            Assert.Equal(2, grd.RowCount)
            チェック(frm, 0, "chk置換")
            チェック(frm, 1, "chk置換")
            部品(Of Button)(frm, "gcb開始").PerformClick()
            Assert.Equal(4, grd.RowCount)
            チェック(frm, 0, "chk置換")
            チェック(frm, 1, "chk置換")
            チェック(frm, 2, "chk中止")
            チェック(frm, 3, "chk中止")
            部品(Of Button)(frm, "gcb開始").PerformClick()
            ' Dishes 1 and 2 and the menus' own foods (bread, milk), not those of the stopped dishes 3 and 4.
            Assert.Equal({"0000001", "0000002", "0000003", "0000005", "0000007", "0000008", "0000009"}, コード(grd))
            grd.Focus()
            grd.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, "gct新コード")
            呼ぶ(frm, "gmrGrid_CellDoubleClick", grd, New GrapeCity.Win.MultiRow.CellEventArgs(0, grd.Rows(0).Cells("gct新コード").CellIndex, "gct新コード", GrapeCity.Win.MultiRow.CellScope.Row))
            ' The food search (its first row, 0000001) and the numbering give the first code the master lacks.
            Assert.Equal("0000013", grd.Rows(0).Cells("gct新コード").Value)

            ' Menus and foods only: every food of the menus, their dishes' too (dish 4's fish).
            部品(Of Button)(frm, "gcb取消").PerformClick()
            部品(Of Control)(frm, "gctファイル名").Text = strZip
            呼ぶ(frm, "Body_Controls_KeyDown", 部品(Of Control)(frm, "gctファイル名"), New KeyEventArgs(Keys.Enter))
            For Each strChk As String In {"chk献立スケジュール", "chk料理"}
                クリック(部品(Of Control)(frm, strChk))
            Next
            チェック(frm, 0, "chk置換")
            チェック(frm, 1, "chk置換")
            部品(Of Button)(frm, "gcb開始").PerformClick()
            Assert.Equal(10, grd.RowCount)
            Assert.Contains("0000012", コード(grd))
            部品(Of Button)(frm, "gcb取消").PerformClick()
        End Using
        Directory.Delete(strDir, True)
    End Sub

    ''' <summary>F1 mistakes (a zip without the tables, a row with no mark, 追加 of a code the master holds without a new
    ''' code, every row 中止 by the header), then 取消 (F9, the unzip folder goes) and 終了 (F10).</summary>
    <Fact>
    Public Sub 取込_違うzipと未選択行と新コード無しは画面のメッセージで止まる()
        Dim strDir As String = 作業フォルダ()
        Using dlg As New ダイアログ応答(DialogResult.OK)
            Dim strOther As String = Path.Combine(strDir, "other.zip")
            File.WriteAllText(Path.Combine(strDir, "memo.txt"), "x")
            Using zip As ZipArchive = ZipFile.Open(strOther, ZipArchiveMode.Create)
                zip.CreateEntryFromFile(Path.Combine(strDir, "memo.txt"), "memo.txt")
            End Using
            Using frm As SKYD079F1 = 画面(Of SKYD079F1)("1")
                部品(Of Control)(frm, "gctファイル名").Text = strOther
                呼ぶ(frm, "Body_Controls_KeyDown", 部品(Of Control)(frm, "gctファイル名"), New KeyEventArgs(Keys.Enter))
                Assert.Contains("エラー", dlg.最後)
                Assert.Equal(0, 明細(frm).RowCount)
            End Using

            Using frm As SKYD079F1 = 取込画面(Path.Combine(strDir, "CSdl.zip"))
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("追加・中止・置換のいずれかにチェックをつけてください。", dlg.最後)
                チェック(frm, 0, "chk追加")
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Contains("新コードを入力してください。", dlg.最後)

                ' A click on the 中止 header marks every row 中止; with nothing to add or replace the import stops.
                呼ぶ(frm, "gmrGrid_CellClick", 明細(frm), New GrapeCity.Win.MultiRow.CellEventArgs(-1, -1, "chc中止_S12", GrapeCity.Win.MultiRow.CellScope.ColumnHeader))
                Assert.True(CBool(明細(frm).Rows(0).Cells("chk中止").Value))
                Assert.False(CBool(明細(frm).Rows(0).Cells("chk追加").Value))
                Dim intMsg As Integer = dlg.表示.Count
                部品(Of Button)(frm, "gcb開始").PerformClick()
                Assert.Equal(intMsg + 1, dlg.表示.Count)
                Assert.DoesNotContain("データ追加処理します。", dlg.最後)

                ' F9 clears the list and removes the unzip folder; F10 asks and closes.
                Dim strWork As String = Path.Combine(Directory.GetParent(Directory.GetParent(Common.FilePath).ToString).ToString, "WORK", "SKYD079")
                Assert.True(Directory.Exists(strWork))
                部品(Of Button)(frm, "gcb取消").PerformClick()
                Assert.Equal(0, 明細(frm).RowCount)
                Assert.False(Directory.Exists(strWork))
                部品(Of Button)(frm, "gcb終了").PerformClick()
                Assert.False(frm.Visible)
            End Using
        End Using
        Directory.Delete(strDir, True)
    End Sub

End Class

''' <summary>Fills an open-file dialog (Mono's) with a file name and presses 開く (shared by the tests of parts 030,
''' 031 and 034).</summary>
Friend Module ファイルダイアログ
    Friend Sub ファイル指定(ByVal f As Form, ByVal strFile As String)
        Dim ctls As New List(Of Control)
        Dim 集める As Action(Of Control) = Sub(c)
                                             ctls.Add(c)
                                             For Each x As Control In c.Controls : 集める(x) : Next
                                         End Sub
        集める(f)
        ctls.OfType(Of ComboBox).Last(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
        ctls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "開く").PerformClick()
    End Sub
End Module

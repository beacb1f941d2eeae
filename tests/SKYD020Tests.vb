Imports System.IO
Imports ClosedXML.Excel
Imports GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports Xunit

''' <summary>SKYD020 献立作成 (part 033) on the sample menus 1-2 and dishes 1-4 (db/data/41_SKYD020.sql, 40_SKYD010.sql).</summary>
Public Class SKYD020Tests

#Region "helpers"
    ''' <summary>The form as SKYD020_MainBE opens it, shown; with a code it opens that menu as a calling screen does.</summary>
    Private Shared Function 画面(Optional ByVal int献立コード As Integer = 0) As SKYD020_MainF0
        起動("SKYD020")
        Dim frm As New SKYD020_MainF0 With {.IN_献立コード = int献立コード}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function 明細(ByVal frm As SKYD020_MainF0) As DataTable
        Return DirectCast(部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧").DataSource, DataTable)
    End Function

    ''' <summary>Focus on a row of the menu grid (the buttons for its rows are enabled there).</summary>
    Private Shared Sub 明細へ(ByVal frm As SKYD020_MainF0, ByVal intRow As Integer)
        Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
        grd.Focus()
        grd.CurrentCellPosition = New CellPosition(intRow, "gct食品コード")
        Application.DoEvents()
    End Sub

    Private Shared Function 文字(ByVal frm As Form, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    ''' <summary>The written workbook (Common.KONPath / v8ExcelName).</summary>
    Private Shared Function 出力() As XLWorkbook
        Return New XLWorkbook(Path.Combine(Common.KONPath, Common.v8ExcelName))
    End Function
#End Region

    ''' <summary>A menu opened by its code fills the names, the dish and food rows and the totals; F1 / F2 read the
    ''' next and the previous menu; F11 rebuilds the name from the rows; the kanji / hiragana button swaps the names.</summary>
    <Fact>
    Public Sub 読込と前後と献立名_献立を読み次前で替え名前を作り直しひらがなにする()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            Assert.Equal("ごはん　肉じゃが", 文字(frm, "gctB1献立名称1"))
            Assert.Equal(9, 明細(frm).Rows.Count)
            Assert.Equal("料理", 明細(frm).Rows(2)("KONRSKBNMEI"))
            Assert.Equal(425D, SysValope.ObjToDec(部品(Of GcMultiRow)(frm, "gmrGrid2_合計").Rows(0).Cells("gcn献立重量1").Value))

            押す(frm, "gcb次表示_S2")
            Assert.Equal("食パン　さばの塩焼き", 文字(frm, "gctB1献立名称1"))
            押す(frm, "gcb前表示_S2")
            Assert.Equal("ごはん　肉じゃが", 文字(frm, "gctB1献立名称1"))

            押す(frm, "gcb献立名再構築_S1")
            Assert.StartsWith("ごはん", 文字(frm, "gctB1献立名称1"))
            Assert.Contains("牛乳", 文字(frm, "gctB1献立名称1") & 文字(frm, "gctB1献立名称2"))

            押す(frm, "gcb漢字名ひらがな名_S2")
            Assert.StartsWith("ごはん", 文字(frm, "gctB1献立名称1"))
            Assert.Contains("ぎゅうにゅう", 文字(frm, "gctB1献立名称1") & 文字(frm, "gctB1献立名称2"))
        End Using
    End Sub

    ''' <summary>F6 saves a changed menu and F7 deletes it; an unknown menu class is refused with the screen's message.</summary>
    <Fact>
    Public Sub 登録と削除_献立を保存して消し未登録の献立分類は断る()
        Using bk As New 退避("FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(2)
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB1献立分類コード").Value = 9
            押す(frm, "gcb登録_S1")
            Assert.Contains("未登録の献立分類コードです。", dlg.最後)
            Assert.Equal(2, CInt(SQL("SELECT KONSUUJI1 FROM FDKONFLHD WHERE KONKCODE = 2")))

            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB1献立分類コード").Value = 3
            押す(frm, "gcb登録_S1")
            Assert.Equal(3, CInt(SQL("SELECT KONSUUJI1 FROM FDKONFLHD WHERE KONKCODE = 2")))
            Assert.Equal(7L, CLng(SQL("SELECT COUNT(*) FROM FDKONFLMS WHERE KONKCODE = 2")))

            Dim frm2 As SKYD020_MainF0 = 画面(2)
            押す(frm2, "gcb削除_S4")
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDKONFLHD WHERE KONKCODE = 2")))
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDKONFLMS WHERE KONKCODE = 2")))
            frm2.Dispose()
        End Using
    End Sub

    ''' <summary>The intake analysis (F2) shows grams per food class against the rice standard of the target group, each
    ''' food on the row captioned with its class (精白米 on 米・大麦類, 牛乳 on 牛乳, none on パン・めん類), and the
    ''' allergy sub-form ticks the allergens of the menu's foods (乳 of the milk, 豚肉 of the pork).</summary>
    <Fact>
    Public Sub 分析とアレルギー_食品分類の摂取量と基準を示しアレルギーを示す()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is SKYD020_MainF2 Then
                               lst.Add(文字(f, "gcf分類1_S7") & ":" & 文字(f, "gcf米摂取量0_S7"))
                               lst.Add(文字(f, "gcf分類2_S7") & ":" & 文字(f, "gcf米摂取量1_S7") & "/" & 文字(f, "gcf米基準値1") & "/" & 文字(f, "gcf米充足率1"))
                               lst.Add(文字(f, "gcf分類3_S7") & ":" & 文字(f, "gcf米摂取量2_S7") & "/" & 文字(f, "gcf米基準値2"))
                               押す(f, "gcb表示対象切替")
                               lst.Add(文字(f, "gcf対象区分名") & ":" & 文字(f, "gcf米摂取量1_S7"))
                           ElseIf TypeOf f Is SKYD020_MainF1 Then
                               For i As Integer = 1 To 27
                                   If 部品(Of CheckBox)(f, "gcfアレルギー" & i).Checked Then lst.Add(部品(Of CheckBox)(f, "gcfアレルギー" & i).Text)
                               Next
                           End If
                       End Sub
            明細へ(frm, 1)
            押す(frm, "gcb分析_S3")
            押す(frm, "gcbアレルギー表示_S3")
            Assert.Equal({"パン・めん類: ", "米・大麦類:100.00/90.00/111.1%", "牛　乳:200.00/206.00", "小学校:80.00", "乳", "豚肉"}, lst.ToArray)
        End Using
    End Sub

    ''' <summary>The graph job writes the menu's nutrients against the target in the graph sheet; the composition
    ''' preview saves the menu and writes its rows, totals and standard in the composition sheet.</summary>
    <Fact>
    Public Sub グラフと構成プレビュー_栄養価と献立構成票をExcelに書く()
        Using bk As New 退避("FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            明細へ(frm, 1)
            押す(frm, "gcbグラフ表示_S3")
            Using wb As XLWorkbook = 出力()
                Dim ws As IXLWorksheet = wb.Worksheet("グラフ")
                Assert.Equal("ごはん　肉じゃが　牛乳", ws.Cell("B2").GetString)
                Assert.Equal("職員", ws.Cell("B3").GetString)
                Assert.Equal("エネルギー", ws.Cell("A5").GetString)
                Assert.Equal(559.95D, CDec(ws.Cell("B5").GetDouble))
                Assert.Equal(830D, CDec(ws.Cell("C5").GetDouble))
                Assert.Equal("■■■■■■", ws.Cell("E5").GetString)
            End Using

            明細へ(frm, 1)
            押す(frm, "gcb構成プレビュー_S3")
            Using wb As XLWorkbook = 出力()
                Dim ws As IXLWorksheet = wb.Worksheet("献立構成票")
                Assert.Equal("職員", ws.Cell("B3").GetString)
                Assert.Equal("ごはん", ws.Cell("A6").GetString)
                Assert.Equal("精白米", ws.Cell("B7").GetString)
                Assert.Equal(100D, CDec(ws.Cell("C7").GetDouble))
                Assert.Equal("合計", ws.Cell("B15").GetString)
                Assert.Equal(559.95D, CDec(ws.Cell("D15").GetDouble))
                Assert.Equal(830D, CDec(ws.Cell("D16").GetDouble))
            End Using
        End Using
    End Sub

    ''' <summary>The food rows of a dish row are registered as a new dish and the dish screen of part 032 opens on it;
    ''' the name is in use, so F5 asks for code and name (the proposed 0000005 has no dish class).</summary>
    <Fact>
    Public Sub 料理登録_料理行の食品を新しい料理にして料理作成を開く()
        Dim lst As New List(Of String)
        Using bk As New 退避("FDRYOMSTHD", "FDRYOMSTMS", "FDKOUTEI"), dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            dlg.操作 = Sub(f As Form)
                           lst.Add(f.GetType.Name)
                           If TypeOf f Is SKYD020_MainF5 Then
                               部品(Of GrapeCity.Win.Editors.GcNumber)(f, "gcn新料理コード").Value = 10002
                               部品(Of Control)(f, "gct新料理名").Text = "肉じゃが（献立）"
                               押す(f, "gcb更新")
                           End If
                       End Sub
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
            明細へ(frm, 2)
            grd.CurrentCellPosition = New CellPosition(2, "gct料理名")
            Application.DoEvents()
            押す(frm, "gcb料理登録_S3")
            Assert.Contains("SKYD020_MainF5", lst)
            Assert.Contains("SKYD010_MainF0", lst)
            Assert.Equal("肉じゃが（献立）", SQL("SELECT RYOMEISYO FROM FDRYOMSTHD WHERE RYORCODE = 10002"))
            Assert.Equal(4L, CLng(SQL("SELECT COUNT(*) FROM FDRYOMSTMS WHERE RYORCODE = 10002")))
            Assert.Equal("野菜を洗って切る", SQL("SELECT KOUTEI1 FROM FDKOUTEI WHERE KOUTEIRCODE = 10002"))
        End Using
    End Sub

    ''' <summary>Notes for the instruction sheet (sub-form F3) and the cautions (F6) are saved with the menu by F6, the
    ''' foods in a dish keeping its code (CKSM231C finds their notes by it) and the milk none.</summary>
    <Fact>
    Public Sub 指示書と注意点_下処理と注意事項を入れて献立を保存する()
        Using bk As New 退避("FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is SKYD020_MainF3 Then
                               部品(Of GcMultiRow)(f, "gmrGrid")(3, "gct下処理").Value = "角切り"
                               押す(f, "gcb戻る")
                           ElseIf TypeOf f Is SKYD020_MainF6 Then
                               部品(Of Control)(f, "gct注意事項").Text = "熱に注意"
                               押す(f, "gcb戻る")
                           End If
                       End Sub
            明細へ(frm, 1)
            押す(frm, "gcb指示書入力_S3")
            明細へ(frm, 1)
            押す(frm, "gcb注意点_S3")
            明細へ(frm, 1)
            押す(frm, "gcb登録_S1")
            Assert.Equal("角切り", SQL("SELECT KONSITASYORI FROM FDKONFLMS WHERE KONKCODE = 1 AND KONRSNO = 4"))
            Assert.Equal("熱に注意", SQL("SELECT KONYOBIS1 FROM FDKONFLHD WHERE KONKCODE = 1"))
            Assert.Equal("1,2,2,2,2,0", SQL("SELECT GROUP_CONCAT(KONRCD ORDER BY KONRSNO) FROM FDKONFLMS WHERE KONKCODE = 1 AND KONRSKBN <> 1"))
        End Using
    End Sub

    ''' <summary>The dish search by food (sub-form F4) lists the dishes that use じゃがいも and puts the one chosen into the
    ''' dish row, which then asks for its rate; with the allergen display on (PARKBN3) each dish shows its allergens.</summary>
    <Fact>
    Public Sub 料理検索食品指定_食品を使う料理を選んで料理行に入れる()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is SKYD020_MainF4 Then
                               部品(Of Control)(f, "gct食品コード").Text = "0000009"
                               呼ぶ(f, "Head_Controls_KeyDown", 部品(Of Control)(f, "gct食品コード"), New KeyEventArgs(Keys.Enter))
                               Dim lstBox As Object = 部品(Of Object)(f, "gcl料理")
                               For Each r As DataRow In DirectCast(lstBox.DataSource, DataTable).Rows
                                   lst.Add(CStr(r("選択肢")))
                               Next
                               lstBox.SelectedIndex = 0
                               呼ぶ(f, "ListBox_DoubleClick", lstBox, EventArgs.Empty)
                           End If
                       End Sub
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
            grd.Focus()
            grd.CurrentCellPosition = New CellPosition(1, "gcn料理コード")
            Application.DoEvents()
            押す(frm, "gcb料理検索食品指定_S3")
            Assert.Equal({"0000002  肉じゃが  [豚肉]"}, lst.ToArray)
            Assert.Equal(2, CInt(明細(frm).Rows(1)("KONRCD")))
            Assert.True(部品(Of Control)(frm, "gcnB料理掛率").Enabled)
        End Using
    End Sub

    ''' <summary>A row is inserted above the current one and deleted again (the delete asks first).</summary>
    <Fact>
    Public Sub 行操作_行を挿入して削除する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            明細へ(frm, 7)
            押す(frm, "gcb行挿入_S2")
            Assert.Equal(10, 明細(frm).Rows.Count)
            Assert.Equal(String.Empty, 明細(frm).Rows(7)("KONSCD"))
            Assert.Equal("0000003", 明細(frm).Rows(8)("KONSCD"))
            明細へ(frm, 7)
            押す(frm, "gcb行削除_S2")
            Assert.Equal(9, 明細(frm).Rows.Count)
            Assert.Equal("0000003", 明細(frm).Rows(7)("KONSCD"))
        End Using
    End Sub

    ''' <summary>鶏卵 typed (and Enter) into a row inserted above the milk is saved by F6, the milk keeping its own kind;
    ''' the menu then loads again.</summary>
    <Fact>
    Public Sub 行挿入と登録_挿入した行の食品を保存し牛乳は区分のまま読み直す()
        Using bk As New 退避("FDKONFLHD", "FDKONFLMS"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
            明細へ(frm, 7)
            押す(frm, "gcb行挿入_S2")
            grd.BeginEdit(True)
            grd.EditingControl.Text = "0000004"
            呼ぶ(frm, "editingControl_KeyDown", grd.EditingControl, New KeyEventArgs(Keys.Enter))
            押す(frm, "gcb登録_S1")
            Assert.Equal("0000004", SQL("SELECT KONSCD FROM FDKONFLMS WHERE KONKCODE = 1 AND KONRSNO = 8"))
            Assert.Equal(0, CInt(SQL("SELECT KONRSKBN FROM FDKONFLMS WHERE KONKCODE = 1 AND KONSCD = '0000003'")))
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH献立コード").Value = 1
            呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, "gcnH献立コード"), New KeyEventArgs(Keys.Enter))
            Assert.Equal(10, 明細(frm).Rows.Count)
        End Using
    End Sub

    ''' <summary>F3 / F4 and the spec button open the dish (part 032), food (046) and spec (047) screens on the current
    ''' row: the dish row passes its dish code, the food row its food code.</summary>
    <Fact>
    Public Sub 料理作成と食品作成と規格作成_行の料理と食品の画面を開く()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is SKYD010_Main.SKYD010_MainF0 Then
                               lst.Add("料理:" & CStr(部品(Of Object)(f, "IN_料理コード")))
                           ElseIf TypeOf f Is SKYS040_MainF0 OrElse TypeOf f Is SKYS041_MainF0 Then
                               lst.Add(f.GetType.Name & ":" & CStr(部品(Of Object)(f, "IN_食品コード")))
                           End If
                       End Sub
            明細へ(frm, 2)
            押す(frm, "gcb料理作成_S3")
            明細へ(frm, 3)
            押す(frm, "gcb食品作成_S3")
            明細へ(frm, 3)
            押す(frm, "gcb規格作成_S3")
            Assert.Equal({"料理:2", "SKYS040_MainF0:0000005", "SKYS041_MainF0:0000005"}, lst.ToArray)
        End Using
    End Sub

    ''' <summary>The list (F5) opens the menu picked there, F12 switches the target group of the nutrients, F9 clears
    ''' back to the code and F10 asks before closing.</summary>
    <Fact>
    Public Sub 一覧と対象切替と取消と終了_献立を一覧から開き表示対象を替え取り消して閉じる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面()
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH献立コード").Value = 2
            部品(Of Control)(frm, "gcnH献立コード").Focus()
            押す(frm, "gcb一覧表示_S1")
            Assert.Equal("食パン　さばの塩焼き", 文字(frm, "gctB1献立名称1"))
            明細へ(frm, 1)
            Assert.Equal("【職員】", 文字(frm, "gcf対象名_S3"))
            押す(frm, "gcb栄養価対象")
            Assert.Equal("【小学校】", 文字(frm, "gcf対象名_S3"))
            押す(frm, "gcb取消_S4")
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            Assert.Equal(String.Empty, 文字(frm, "gctB1献立名称1"))
            押す(frm, "gcb終了_S4")
            Assert.Contains("終了します。よろしいですか？", dlg.最後)
            Assert.False(frm.Visible)
        End Using
    End Sub

    ''' <summary>In row-move mode (F2 行移動) a click on the milk row and one on the ごはん dish row moves the milk below that
    ''' dish's food row; the numbers follow the new order.</summary>
    <Fact>
    Public Sub 行移動_単品の行を料理の後ろへ移す()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
            明細へ(frm, 7)
            押す(frm, "gcb行移動_S2")
            For Each intRow As Integer In {7, 0}
                Dim rct As Rectangle = grd.GetCellDisplayRectangle(3, intRow, False)
                呼ぶ(frm, "gmrGrid_MouseDown", grd, New MouseEventArgs(MouseButtons.Left, 1, rct.X + 2, rct.Y + 2, 0))
            Next
            Assert.Equal({"", "0000001", "0000003", "", "0000005"}, Enumerable.Range(0, 5).Select(Function(i) CStr(明細(frm).Rows(i)("KONSCD"))).ToArray)
            Assert.Equal(3, CInt(明細(frm).Rows(2)("KONRSNO")))
            Assert.True(部品(Of Control)(frm, "gcb行移動_S2").Enabled)
        End Using
    End Sub

    ''' <summary>A double click on a food code in the grid opens the food list and takes the food picked there (鶏卵 for the
    ''' milk); a nutrient button on a dish row lists the dishes by that nutrient (ｴﾈﾙｷﾞｰ: ごはん first) and puts the one
    ''' picked (さばの塩焼き) into the row, which then asks for its rate.</summary>
    <Fact>
    Public Sub コード検索と栄養素順リスト_一覧から食品と料理を選んで行に入れる()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is ItsSearch.SearchListF0 Then
                               Dim dgv As DataGridView = 部品(Of DataGridView)(f, "dgv一覧")
                               lst.Add(f.Text & ":" & CStr(DirectCast(dgv.DataSource, DataTable).Rows(0)(0)))
                               Dim strCode As String = If(f.Text = "食品一覧", "0000004", "4")
                               For Each r As DataGridViewRow In dgv.Rows
                                   If CStr(r.Cells(0).Value) = strCode Then dgv.CurrentCell = r.Cells(0)
                               Next
                           End If
                       End Sub
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
            明細へ(frm, 7)
            呼ぶ(frm, "gmrGrid_CellDoubleClick", grd, New CellEventArgs(7, 0, "gct食品コード", CellScope.Row))
            Assert.Equal("0000004", 明細(frm).Rows(7)("KONSCD"))

            明細へ(frm, 2)
            grd.CurrentCellPosition = New CellPosition(2, "gcn料理コード")
            Application.DoEvents()
            押す(frm, "gcbB3エネルギー")
            Assert.Equal({"食品一覧:0000001", "ｴﾈﾙｷﾞｰ順料理リスト:1"}, lst.ToArray)
            Assert.Equal(4, CInt(明細(frm).Rows(2)("KONRCD")))
            Assert.True(部品(Of Control)(frm, "gcnB料理掛率").Enabled)
        End Using
    End Sub

    ''' <summary>An unknown food code typed into an inserted row (Enter, the food list cancelled) is checked again when
    ''' another cell is chosen: the food list opens once more, and the food picked there (鶏卵) takes the row.</summary>
    <Fact>
    Public Sub 未登録食品コード_一覧を取り消して他のセルへ移ると再び一覧を出し選んだ食品を入れる()
        Dim int一覧 As Integer = 0
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD020_MainF0 = 画面(1)
            dlg.操作 = Sub(f As Form)
                           If Not TypeOf f Is ItsSearch.SearchListF0 Then Return
                           int一覧 += 1
                           If int一覧 = 1 Then f.DialogResult = DialogResult.Cancel : Return
                           Dim dgv As DataGridView = 部品(Of DataGridView)(f, "dgv一覧")
                           For Each r As DataGridViewRow In dgv.Rows
                               If CStr(r.Cells(0).Value) = "0000004" Then dgv.CurrentCell = r.Cells(0)
                           Next
                       End Sub
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_料理食品一覧")
            明細へ(frm, 7)
            押す(frm, "gcb行挿入_S2")
            grd.BeginEdit(True)
            grd.EditingControl.Text = "9999999"
            呼ぶ(frm, "editingControl_KeyDown", grd.EditingControl, New KeyEventArgs(Keys.Enter))
            grd.CurrentCellPosition = New CellPosition(2, "gct料理名")
            Application.DoEvents()
            Assert.Equal({"食品一覧", "食品一覧"}, dlg.表示.ToArray)
            Assert.Equal("0000004", 明細(frm).Rows(7)("KONSCD"))
            Assert.Equal("鶏卵", 明細(frm).Rows(7)("FODNAME"))
        End Using
    End Sub

End Class

''' <summary>
''' As ダイアログ応答, but each answer (and 操作) runs after the timer's tick has returned, so a dialog that asks again
''' while it closes (the sub-forms' close confirmation) is answered by a later tick.
''' </summary>
Friend NotInheritable Class ダイアログ後応答
    Implements IDisposable

    Public ReadOnly 表示 As New List(Of String)
    Public 操作 As Action(Of Form)
    Private ReadOnly 応答 As DialogResult
    Private ReadOnly 処理中 As New HashSet(Of Form)
    Private ReadOnly tmr As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal result As DialogResult = DialogResult.OK)
        応答 = result
        AddHandler tmr.Tick, AddressOf 閉じる
        tmr.Start()
    End Sub

    Private Sub 閉じる(sender As Object, e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not frm.Modal OrElse frm.DialogResult <> DialogResult.None OrElse 処理中.Contains(frm) Then Continue For
            Dim fld As Reflection.FieldInfo = frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            表示.Add(If(fld Is Nothing, frm.Text, frm.Text & "|" & CStr(fld.GetValue(frm))))
            処理中.Add(frm)
            Dim f As Form = frm
            f.BeginInvoke(New MethodInvoker(Sub()
                                                If 操作 IsNot Nothing AndAlso fld Is Nothing Then 操作(f)
                                                If f.Modal AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = 応答
                                                処理中.Remove(f)
                                            End Sub))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class

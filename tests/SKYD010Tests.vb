Imports GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports SKYD010_Main
Imports Xunit

''' <summary>SKYD010 料理作成 (part 032) on the sample dishes 1-4 and 10001 (db/data/40_SKYD010.sql).</summary>
Public Class SKYD010Tests

#Region "helpers"
    ''' <summary>The form as SKYD010_MainBE opens it, shown; with a code it opens that dish as a calling screen does.</summary>
    Private Shared Function 画面(Optional ByVal int料理コード As Integer = 0) As SKYD010_MainF0
        起動("SKYD010")
        Dim frm As New SKYD010_MainF0 With {.コマンドライン引数 = {"SKYD010"}, .IN_料理コード = int料理コード}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A code typed in the header and Enter pressed.</summary>
    Private Shared Sub コード(ByVal frm As SKYD010_MainF0, ByVal name As String, ByVal intコード As Integer)
        部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name).Value = intコード
        呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function 明細(ByVal frm As SKYD010_MainF0) As DataTable
        Return DirectCast(部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧").DataSource, DataTable)
    End Function

    ''' <summary>Focus in the ingredient grid (the buttons for its rows are enabled there).</summary>
    Private Shared Sub 明細へ(ByVal frm As SKYD010_MainF0)
        部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧").Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>A mouse press on a row of the ingredient grid.</summary>
    Private Shared Sub 行クリック(ByVal frm As SKYD010_MainF0, ByVal intRow As Integer)
        Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧")
        Dim rct As Rectangle = grd.GetCellDisplayRectangle(3, intRow, False)
        呼ぶ(frm, "gmrGrid_MouseDown", grd, New MouseEventArgs(MouseButtons.Left, 1, rct.X + 2, rct.Y + 2, 0))
    End Sub

    Private Shared Function 文字(ByVal frm As Form, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Function 重量(ByVal frm As SKYD010_MainF0, ByVal int対象 As Integer) As Decimal
        Return SysValope.ObjToDec(部品(Of GcMultiRow)(frm, "gmrGrid2_合計").Rows(0).Cells("gcn料理重量" & int対象).Value)
    End Function
#End Region

    ''' <summary>A dish opened by its code fills the header, the rows and the totals; F1 / F2 read the next and the
    ''' previous dish, F9 clears back to the code, and the list (F5) opens the dish picked there.</summary>
    <Fact>
    Public Sub 読込と前後と一覧_料理を読み次前で替え取消して一覧から開く()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            Assert.Equal("肉じゃが", 文字(frm, "gctB1料理名称"))
            Assert.Equal("煮物", 文字(frm, "gcfB1料理分類名"))
            Assert.Equal(5, 明細(frm).Rows.Count)
            Assert.Equal("じゃがいも", 明細(frm).Rows(1)("FODNAME"))
            Assert.Equal(125D, 重量(frm, 1))

            押す(frm, "gcb次表示_S2")
            Assert.Equal("豆腐とキャベツのすまし汁", 文字(frm, "gctB1料理名称"))
            押す(frm, "gcb前表示_S2")
            押す(frm, "gcb前表示_S2")
            Assert.Equal("ごはん", 文字(frm, "gctB1料理名称"))

            押す(frm, "gcb取消_S4")
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            Assert.Equal(String.Empty, 文字(frm, "gctB1料理名称"))

            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH料理コード").Value = 4
            押す(frm, "gcb一覧表示_S1")
            Assert.Equal("さばの塩焼き", 文字(frm, "gctB1料理名称"))
        End Using
    End Sub

    ''' <summary>Process steps (sub-form F2), instruction notes (F3) and finished quantity / pots (F4) entered on dish 2
    ''' are saved with it by F6 (the pot input is on: the sample parameter PARKBN10 is set); its half-width kana name is
    ''' kept whole.</summary>
    <Fact>
    Public Sub 登録_工程と指示書と出来上り量を入れて料理を保存する()
        Using bk As New 退避("FDRYOMSTHD", "FDRYOMSTMS", "FDKOUTEI"), dlg As New ダイアログ応答(DialogResult.OK)
            Dim frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is SKYD010_MainF2 Then
                               部品(Of GcMultiRow)(f, "gmrGrid")(3, 0).Value = "盛り付ける"
                               押す(f, "gcb戻る")
                           ElseIf TypeOf f Is SKYD010_MainF3 Then
                               部品(Of GcMultiRow)(f, "gmrGrid")(0, "gct作り方").Value = "強火で炒める"
                               押す(f, "gcb戻る")
                           ElseIf TypeOf f Is SKYD010_MainF4 Then
                               部品(Of GrapeCity.Win.Editors.GcNumber)(f, "gcn使用釜数").Value = 3
                               For i As Integer = 1 To 4
                                   部品(Of GrapeCity.Win.Editors.GcNumber)(f, "gcn出来上り量" & i).Value = 12.5D * i
                               Next
                               押す(f, "gcb更新")
                           End If
                       End Sub
            押す(frm, "gcb工程入力_S3")
            押す(frm, "gcb指示書入力_S3")
            明細へ(frm)
            押す(frm, "gcb出来上り量釜数_S3")
            押す(frm, "gcb登録_S1")
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            Assert.Equal("盛り付ける", SQL("SELECT KOUTEI4 FROM FDKOUTEI WHERE KOUTEIRCODE = 2"))
            Assert.Equal("野菜を洗って切る", SQL("SELECT KOUTEI1 FROM FDKOUTEI WHERE KOUTEIRCODE = 2"))
            Assert.Equal("強火で炒める", SQL("SELECT RYOTUKURIKATA FROM FDRYOMSTMS WHERE RYORCODE = 2 AND RYORSNO = 1"))
            Assert.Equal(3, CInt(SQL("SELECT RYOYOBII2 FROM FDRYOMSTHD WHERE RYORCODE = 2")))
            Assert.Equal("ﾆｸｼﾞｬｶﾞ", SQL("SELECT RYOYOBIS1 FROM FDRYOMSTHD WHERE RYORCODE = 2"))
            Assert.Equal(50D, CDec(SQL("SELECT RYOSEIBN440 FROM FDRYOMSTHD WHERE RYORCODE = 2")))
            Assert.Equal(4, CInt(SQL("SELECT COUNT(*) FROM FDRYOMSTMS WHERE RYORCODE = 2")))
            frm.Dispose()
        End Using
    End Sub

    ''' <summary>A new code is made from the list (自動作成: the next free code after 10001), a standard dish (F8) fills
    ''' it, F6 saves it with its totals and F7 deletes it; a code whose first three digits are no dish class is
    ''' refused with the screen's message.</summary>
    <Fact>
    Public Sub 新規_自動作成と標準料理で作り保存して削除し誤ったコードは断る()
        Using bk As New 退避("FDRYOMSTHD", "FDRYOMSTMS", "FDKOUTEI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面()
            コード(frm, "gcnH料理コード", 9990001)
            Assert.Contains("コード作成に誤りがあります。", dlg.最後)
            Assert.True(部品(Of Control)(frm, "gcnH料理コード").Enabled)

            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH料理コード").Value = 10001
            押す(frm, "gcb自動作成_S1")
            Assert.Equal(10002D, 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH料理コード").Value)
            Assert.Equal(10001D, 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH参照コード").Value)

            部品(Of Control)(frm, "gcnH参照コード").Focus()
            押す(frm, "gcb標準料理_S1")
            Assert.Equal("カレーライス（標準）", 文字(frm, "gctB1料理名称"))
            Assert.Equal(5, 明細(frm).Rows.Count)
            押す(frm, "gcb登録_S1")
            Assert.Equal("カレーライス（標準）", SQL("SELECT RYOMEISYO FROM FDRYOMSTHD WHERE RYORCODE = 10002"))
            Assert.Equal(150D, CDec(SQL("SELECT RYOGYURO1 FROM FDRYOMSTHD WHERE RYORCODE = 10002")))

            コード(frm, "gcnH料理コード", 10002)
            押す(frm, "gcb削除_S4")
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDRYOMSTHD WHERE RYORCODE = 10002")))
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDRYOMSTMS WHERE RYORCODE = 10002")))
        End Using
    End Sub

    ''' <summary>A new dish named like a registered one asks first (Cancel keeps it unsaved).</summary>
    <Fact>
    Public Sub 登録_使用済みの料理名は確認し取り消せば保存しない()
        Using bk As New 退避("FDRYOMSTHD", "FDRYOMSTMS"), frm As SKYD010_MainF0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.OK)
                コード(frm, "gcnH料理コード", 20001)
                コード(frm, "gcnH参照コード", 1)
            End Using
            Assert.Equal("ごはん", 文字(frm, "gctB1料理名称"))
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb登録_S1")
                Assert.Contains("指定された料理名は既に使用されています。", dlg.最後)
            End Using
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDRYOMSTHD WHERE RYORCODE = 20001")))
        End Using
    End Sub

    ''' <summary>An unregistered food code whose search is cancelled is searched again at F6, and cancelling that
    ''' search saves nothing.</summary>
    <Fact>
    Public Sub 登録_未登録の食品コードは検索を取り消せば保存しない()
        Using bk As New 退避("FDRYOMSTHD", "FDRYOMSTMS"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form) If f.Text = "食品一覧" Then f.DialogResult = DialogResult.Cancel
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧")
            明細へ(frm)
            grd.CurrentCellPosition = New CellPosition(4, "gct食品コード")
            grd.BeginEdit(True)
            grd.EditingControl.Text = "0000099"
            呼ぶ(frm, "editingControl_KeyDown", grd.EditingControl, New KeyEventArgs(Keys.Enter))
            押す(frm, "gcb登録_S1")
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDRYOMSTMS WHERE RYOSCODE = '0000099'")))
            Assert.Equal({"食品一覧", "食品一覧"}, dlg.表示.ToArray)
        End Using
    End Sub

    ''' <summary>Rows are inserted above the current one, moved in row-move mode and deleted; the totals follow.</summary>
    <Fact>
    Public Sub 行操作_挿入し移動し削除して合計が変わる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧")
            grd.CurrentCellPosition = New CellPosition(1, "gct食品コード")
            押す(frm, "gcb行挿入_S2")
            Assert.Equal(6, 明細(frm).Rows.Count)
            Assert.Equal(String.Empty, 明細(frm).Rows(1)("RYOSCODE"))
            Assert.Equal("0000009", 明細(frm).Rows(2)("RYOSCODE"))

            押す(frm, "gcb行移動_S2")
            行クリック(frm, 0)
            行クリック(frm, 3)
            Assert.Equal("0000005", 明細(frm).Rows(3)("RYOSCODE"))
            Assert.Equal(4, CInt(明細(frm).Rows(3)("RYORSNO")))

            grd.CurrentCellPosition = New CellPosition(3, "gct食品コード")
            押す(frm, "gcb行削除_S2")
            Assert.Equal(5, 明細(frm).Rows.Count)
            Assert.Equal(95D, 重量(frm, 1))
        End Using
    End Sub

    ''' <summary>The allergy sub-form ticks the allergens of the dish's foods (豚肉 for dish 2); F12 switches the
    ''' target group whose nutrients are shown.</summary>
    <Fact>
    Public Sub アレルギーと対象切替_料理の食品のアレルギーを示し表示対象を替える()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form)
                           For i As Integer = 1 To 27
                               If 部品(Of CheckBox)(f, "gcfアレルギー" & i).Checked Then lst.Add(部品(Of CheckBox)(f, "gcfアレルギー" & i).Text)
                           Next
                       End Sub
            押す(frm, "gcbアレルギー表示_S3")
            Assert.Equal({"豚肉"}, lst.ToArray)

            Assert.Equal("95.950", 文字(frm, "gclB3エネルギー"))
            押す(frm, "gcb対象切替")
            Assert.Equal("【小学校】", 文字(frm, "gcf対象名"))
            Assert.Equal("78.800", 文字(frm, "gclB3エネルギー"))
        End Using
    End Sub


    ''' <summary>F4 opens the food-spec screen (part 047) on the current row's food.</summary>
    <Fact>
    Public Sub 規格作成_行の食品の規格画面を開く()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form) If TypeOf f Is SKYS041_MainF0 Then lst.Add(文字(f, "gctH食品コード"))
            明細へ(frm)
            部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧").CurrentCellPosition = New CellPosition(1, "gct食品コード")
            押す(frm, "gcb規格作成_S3")
            Assert.Equal({"0000009"}, lst.ToArray)
        End Using
    End Sub


    ''' <summary>F10 asks before closing: Cancel keeps the screen, OK closes it.</summary>
    <Fact>
    Public Sub 終了_確認してから閉じる()
        Using frm As SKYD010_MainF0 = 画面(2)
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb終了_S4")
                Assert.Contains("終了します。よろしいですか？", dlg.最後)
            End Using
            Assert.True(frm.Visible)
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb終了_S4")
            End Using
            Assert.False(frm.Visible)
        End Using
    End Sub


    ''' <summary>A double click on the dish class opens its list and takes the code picked there; F3 opens the food
    ''' screen (part 046) on the current row's food.</summary>
    <Fact>
    Public Sub 検索と食品作成_料理分類を一覧から選び行の食品の食品画面を開く()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ後応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form) If TypeOf f Is SKYS040_MainF0 Then lst.Add(CStr(部品(Of Object)(f, "IN_食品コード")))
            Dim ctl As Control = 部品(Of Control)(frm, "gcnB1料理分類コード")
            ctl.Focus()
            呼ぶ(frm, "Body1_Controls_DoubleClick", ctl, EventArgs.Empty)
            Assert.Equal(1D, 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB1料理分類コード").Value)
            Assert.Equal("ごはん", 文字(frm, "gcfB1料理分類名"))

            明細へ(frm)
            部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧").CurrentCellPosition = New CellPosition(1, "gct食品コード")
            押す(frm, "gcb食品作成_S3")
            Assert.Equal({"0000009"}, lst.ToArray)
        End Using
    End Sub

    ''' <summary>A double click on the empty row's food code (its edit begun by the click before) opens the food list and
    ''' the food picked there fills the row; a count and Enter keep the grid focused with 食品作成 (F3) on; a double click
    ''' in the current quantity cell then opens the food's specs and takes the piece weight picked there.</summary>
    <Fact>
    Public Sub 検索_食品コードと使用量のダブルクリックで一覧から選ぶ()
        Dim lst As New List(Of String)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form)
                           lst.Add(f.Text)
                           Dim dgv As DataGridView = 部品(Of DataGridView)(f, "dgv一覧")
                           For Each r As DataGridViewRow In dgv.Rows
                               If CStr(r.Cells(0).Value) = "0000012" Then dgv.CurrentCell = r.Cells(0)
                           Next
                       End Sub
            Dim grd As GcMultiRow = 部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧")
            明細へ(frm)
            grd.CurrentCellPosition = New CellPosition(4, "gct食品コード")
            grd.BeginEdit(True)
            呼ぶ(frm, "gmrGrid_CellDoubleClick", grd, New CellEventArgs(4, grd.CurrentCell.CellIndex, "gct食品コード", CellScope.Row))
            Assert.Equal("さば　切身", 明細(frm).Rows(4)("FODNAME"))

            grd.BeginEdit(True)
            grd.EditingControl.Text = "1"
            呼ぶ(frm, "editingControl_KeyDown", grd.EditingControl, New KeyEventArgs(Keys.Enter))
            Assert.Same(grd, frm.ActiveControl)
            Assert.True(部品(Of Control)(frm, "gcb食品作成_S3").Enabled)

            ' The quantity is the current cell: the first click begins its edit, the second lands in its editing control.
            grd.CurrentCellPosition = New CellPosition(4, "gcn使用量1")
            grd.BeginEdit(True)
            呼ぶ(grd.EditingControl, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
            Application.DoEvents()
            Assert.Equal({"食品一覧", "食品規格一覧"}, lst.ToArray)
            Assert.Equal(60D, CDec(明細(frm).Rows(4)("RYOGRSUU1")))
        End Using
    End Sub

    ''' <summary>A nutrient button lists the foods by that nutrient, largest first (ｴﾈﾙｷﾞｰ: 精白米 first, 蛋白(動物性): 鶏肉 first; Cancel keeps the row),
    ''' and the food picked there replaces the current row's food; in the instruction notes (F3) the 切り方 search (F5)
    ''' puts the method picked (2 切る) into the row and appends its name to the prep text, which F6 saves.</summary>
    <Fact>
    Public Sub 栄養素順食品リストと切り方検索_一覧から食品と切り方を選ぶ()
        Dim lst As New List(Of String)
        Using bk As New 退避("FDRYOMSTHD", "FDRYOMSTMS", "FDKOUTEI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD010_MainF0 = 画面(2)
            dlg.操作 = Sub(f As Form)
                           If TypeOf f Is ItsSearch.SearchListF0 Then
                               Dim dgv As DataGridView = 部品(Of DataGridView)(f, "dgv一覧")
                               Dim dt As DataTable = DirectCast(dgv.DataSource, DataTable)
                               lst.Add(f.Text & ":" & CStr(dt.Rows(0)(0)))
                               Dim strCode As String = If(f.Text = "区分一覧", "2", "0000008")
                               For Each r As DataGridViewRow In dgv.Rows
                                   If CStr(r.Cells(0).Value) = strCode Then dgv.CurrentCell = r.Cells(0)
                               Next
                               If f.Text.StartsWith("蛋白") Then f.DialogResult = DialogResult.Cancel
                           ElseIf TypeOf f Is SKYD010_MainF3 Then
                               Dim grd As GcMultiRow = 部品(Of GcMultiRow)(f, "gmrGrid")
                               grd.Focus()
                               grd.CurrentCellPosition = New CellPosition(0, "gcn切り方")
                               Application.DoEvents()
                               押す(f, "gcb検索")
                               lst.Add(CStr(grd(0, "gcn切り方").Value))
                               押す(f, "gcb戻る")
                           End If
                       End Sub
            明細へ(frm)
            部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧").CurrentCellPosition = New CellPosition(1, "gct食品コード")
            押す(frm, "gcbB3エネルギー")
            Assert.Equal("0000008", 明細(frm).Rows(1)("RYOSCODE"))
            Assert.Equal("にんじん", 明細(frm).Rows(1)("FODNAME"))
            明細へ(frm)
            部品(Of GcMultiRow)(frm, "gmrGrid1_食品一覧").CurrentCellPosition = New CellPosition(1, "gct食品コード")
            押す(frm, "gcbB3蛋白1")
            Assert.Equal("0000008", 明細(frm).Rows(1)("RYOSCODE"))

            押す(frm, "gcb指示書入力_S3")
            Assert.Equal({"ｴﾈﾙｷﾞｰ順食品リスト:0000001", "蛋白(動物性)順食品リスト:0000006", "区分一覧:1", "2"}, lst.ToArray)
            明細へ(frm)
            押す(frm, "gcb登録_S1")
            Assert.Equal("一口大切る", SQL("SELECT RYOSITASYORI FROM FDRYOMSTMS WHERE RYORCODE = 2 AND RYORSNO = 1"))
        End Using
    End Sub

End Class

Imports ItsAppBase
Imports Xunit

''' <summary>SKYS041 食品規格作成 (part 047) on the specs of the sample foods (db/data/10_masters.sql).</summary>
Public Class SKYS041Tests

#Region "helpers"
    ''' <summary>The form as SKYS041_MainBE opens it, shown.</summary>
    Private Shared Function 画面() As SKYS041_MainF0
        起動("SKYS041")
        Dim frm As New SKYS041_MainF0 With {.コマンドライン引数 = {"SKYS041"}, .IN_食品コード = ""}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Enter in a field, as its KeyDown handler receives it.</summary>
    Private Shared Sub Enter(ByVal frm As SKYS041_MainF0, ByVal strHandler As String, ByVal name As String)
        呼ぶ(frm, strHandler, 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub 食品(ByVal frm As SKYS041_MainF0, ByVal strコード As String)
        部品(Of Control)(frm, "gctH食品コード").Text = strコード
        Enter(frm, "Head_Controls_KeyDown", "gctH食品コード")
    End Sub

    ''' <summary>A click on a spec row of the list.</summary>
    Private Shared Sub 行クリック(ByVal frm As SKYS041_MainF0, ByVal intRow As Integer)
        明細(frm).CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRow, "gct規格名称")
        呼ぶ(frm, "gmrGrid_CellClick", 明細(frm), New GrapeCity.Win.MultiRow.CellEventArgs(intRow, 0, "gct規格名称", GrapeCity.Win.MultiRow.CellScope.Row))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYS041_MainF0) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function
#End Region

    ''' <summary>Enter on a code lists its specs, the list dialog and F1 / F2 change the food, a row click and the
    ''' main-order box fill the body.</summary>
    <Fact>
    Public Sub 読込_規格を一覧し一覧表と前後で食品を替え行と主発注を選ぶ()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYS041_MainF0 = 画面()
            食品(frm, "0000002")
            Assert.Equal("食パン", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.Equal(2, 明細(frm).RowCount)
            Assert.Equal("みどり食品", 部品(Of Control)(frm, "gcrH仕入先名").Text.Substring(4, 5))

            ' The second row (40 g) fills the body; the main-order box shows its label when ticked.
            行クリック(frm, 0)
            Assert.Equal("1枚40g", 部品(Of Control)(frm, "gctB規格名称").Text)
            Assert.False(部品(Of CheckBox)(frm, "gcfB発注主規格").Checked)
            クリック(部品(Of CheckBox)(frm, "gcfB発注主規格"))
            Assert.Equal("主発注", 部品(Of CheckBox)(frm, "gcfB発注主規格").Text)

            ' F1 / F2: the next and the previous food.
            部品(Of Button)(frm, "gcb次表示").PerformClick()
            Assert.Equal("0000003", 部品(Of Control)(frm, "gctH食品コード").Text)
            Assert.Equal(1, 明細(frm).RowCount)
            部品(Of Button)(frm, "gcb前表示").PerformClick()
            Assert.Equal("食パン", 部品(Of Control)(frm, "gcrH食品名").Text)

            ' F9 returns to the header; a double click there opens the food list (answered at 0000004).
            Assert.True(キー(frm, Keys.F9))
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            部品(Of Control)(frm, "gctH食品コード").Text = "0000004"
            呼ぶ(frm, "Head_Controls_DoubleClick", 部品(Of Control)(frm, "gctH食品コード"), EventArgs.Empty)
            Assert.Equal("鶏卵", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.Equal("M玉10個", 明細(frm).Rows(0).Cells("gct規格名称").Value)
        End Using
    End Sub

    ''' <summary>A new spec is saved (F6) and deleted (F7); a capacity that does not divide by the pieces and a blank
    ''' name are refused with the screen's messages.</summary>
    <Fact>
    Public Sub 登録と削除_新しい規格を保存して消し割り切れない入数と空の名称は断る()
        Using bk As New 退避("FDKIKKFL"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYS041_MainF0 = 画面()
            食品(frm, "0000002")
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB容量").Value = 100D
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB入数").Value = 3D
            Enter(frm, "Body_Controls_KeyDown", "gcnB入数")
            Assert.Contains("１個あたりで割り切れません。", dlg.最後)

            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB入数").Value = 4D
            Enter(frm, "Body_Controls_KeyDown", "gcnB入数")
            Assert.Equal(25D, 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcrB一個あたり容量").Value)
            部品(Of Button)(frm, "gcb登録_S1").PerformClick()
            Assert.Contains("規格名称が未入力です。", dlg.最後)
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDKIKKFL WHERE KIKFODCD='0000002' AND KIKSURYO=100")))

            部品(Of Control)(frm, "gctB規格名称").Text = "100g×4個"
            部品(Of Button)(frm, "gcb登録_S1").PerformClick()
            Assert.Equal("100g×4個", SQL("SELECT KIKMEISO FROM FDKIKKFL WHERE KIKFODCD='0000002' AND KIKSURYO=100 AND KIKIRISU=4 AND KIKIKOSURYO=25"))
            Assert.Equal(3, 明細(frm).RowCount)

            ' The new spec is the last row (by capacity); F7 deletes it.
            行クリック(frm, 2)
            Assert.Equal("100g×4個", 部品(Of Control)(frm, "gctB規格名称").Text)
            部品(Of Button)(frm, "gcb削除").PerformClick()
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDKIKKFL WHERE KIKFODCD='0000002' AND KIKSURYO=100")))
            Assert.Equal(2, 明細(frm).RowCount)
        End Using
    End Sub

    ''' <summary>F10 asks before closing; declining keeps the screen.</summary>
    <Fact>
    Public Sub 終了_確認してから閉じる()
        Dim frm As SKYS041_MainF0 = 画面()
        Using dlg As New ダイアログ応答(DialogResult.Cancel)
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.False(frm.IsDisposed)
        End Using
        Using dlg As New ダイアログ応答(DialogResult.OK)
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.True(frm.IsDisposed)
            Assert.Contains("食品規格作成", dlg.最後)
        End Using
    End Sub

End Class

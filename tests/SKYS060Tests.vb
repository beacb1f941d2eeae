Imports ItsAppBase
Imports Xunit

''' <summary>SKYS060 学年別供給作成 (part 049) on the sample supplies of db/data/50_SKYS060.sql (食パン per grade, 牛乳 低中高).</summary>
Public Class SKYS060Tests

#Region "helpers"
    ''' <summary>The form as SKYS060_MainBE opens it, shown.</summary>
    Private Shared Function 画面() As SKYS060_MainF0
        起動("SKYS060")
        Dim frm As New SKYS060_MainF0 With {.コマンドライン引数 = {"SKYS060"}, .IN_食品コード = ""}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub 食品(ByVal frm As SKYS060_MainF0, ByVal strコード As String)
        部品(Of Control)(frm, "gctH食品コード").Text = strコード
        呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, "gctH食品コード"), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function 数値(ByVal frm As SKYS060_MainF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    ''' <summary>Enter in a body field (its check runs, as the user's Enter does).</summary>
    Private Shared Sub 入力(ByVal frm As SKYS060_MainF0, ByVal name As String, ByVal decValue As Decimal)
        数値(frm, name).Value = decValue
        呼ぶ(frm, "Body_Controls_KeyDown", 数値(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub
#End Region

    ''' <summary>Enter shows a food's supply, F1 / F2 move between foods that have one, F5 picks a food from the list.</summary>
    <Fact>
    Public Sub 読込_供給を表示し前後と一覧表で食品を替える()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYS060_MainF0 = 画面()
            食品(frm, "0000002")
            Assert.Equal("食パン", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.True(部品(Of RadioButton)(frm, "gccB供給形態_学年別").Checked)
            Assert.Equal(60D, CDec(数値(frm, "gcnB食品規格3").Value))

            部品(Of Button)(frm, "gcb次表示").PerformClick()
            Assert.Equal("牛乳", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.True(部品(Of RadioButton)(frm, "gccB供給形態_低中高").Checked)
            Assert.False(数値(frm, "gcnB食品規格2").Enabled)
            部品(Of Button)(frm, "gcb次表示").PerformClick()
            Assert.Contains("学年別供給がありません", dlg.最後)
            部品(Of Button)(frm, "gcb前表示").PerformClick()
            Assert.Equal("食パン", 部品(Of Control)(frm, "gcrH食品名").Text)

            ' F9 (confirmed) returns to the header; F5 opens the food list, answered on its first food (no supply yet).
            部品(Of Button)(frm, "gcb取消").PerformClick()
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            部品(Of Button)(frm, "gcb一覧表示").PerformClick()
            Assert.Equal("精白米", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.True(部品(Of Control)(frm, "cntBody").Enabled)
        End Using
    End Sub

    ''' <summary>A new 低高 supply is entered (the spec picked from the spec list, copied to the grades of its group) and
    ''' saved (F6), then deleted; an unknown spec and a piece fraction the master does not allow are refused.</summary>
    <Fact>
    Public Sub 登録と削除_低高の供給を保存して消し未登録の規格と端数は断る()
        Using bk As New 退避("FDNENKYO", "FDFODMST"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYS060_MainF0 = 画面()
            食品(frm, "0000004")
            クリック(部品(Of RadioButton)(frm, "gccB供給形態_低高"))
            Assert.False(数値(frm, "gcnB食品規格2").Enabled)
            Assert.True(数値(frm, "gcnB食品規格4").Enabled)

            入力(frm, "gcnB食品規格1", 45D)
            Assert.Contains("食品規格情報なし", dlg.最後)
            ' The spec list of the food (answered on its only spec, 50 g per egg) fills grade 1 and copies to 2 and 3.
            数値(frm, "gcnB食品規格1").Value = 0D
            frm.ActiveControl = 数値(frm, "gcnB食品規格1")
            呼ぶ(frm, "Body_Controls_DoubleClick", 数値(frm, "gcnB食品規格1"), EventArgs.Empty)
            Assert.Equal(50D, CDec(数値(frm, "gcnB食品規格3").Value))
            入力(frm, "gcnB個数1", 1.3D)
            Assert.Contains("個数", dlg.最後)
            入力(frm, "gcnB個数1", 1D)
            入力(frm, "gcnB食品規格4", 50D)
            入力(frm, "gcnB個数4", 1.5D)
            Assert.Equal(1.5D, CDec(数値(frm, "gcnB個数6").Value))

            部品(Of Button)(frm, "gcb登録").PerformClick()
            Assert.Equal(3, CInt(SQL("SELECT KYOKEITAI FROM FDNENKYO WHERE KYOKEY='0000004'")))
            Assert.Equal(1.5D, CDec(SQL("SELECT KYOKOSUU5 FROM FDNENKYO WHERE KYOKEY='0000004'")))
            Assert.Equal(1, CInt(SQL("SELECT FODGNBKB FROM FDFODMST WHERE FODKEY='0000004'")))

            食品(frm, "0000004")
            Assert.True(部品(Of RadioButton)(frm, "gccB供給形態_低高").Checked)
            ' Delete is offered in the body of a stored supply.
            frm.ActiveControl = 数値(frm, "gcnB個数1")
            呼ぶ(frm, "Sub_SET_Buttom")
            部品(Of Button)(frm, "gcb削除").PerformClick()
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDNENKYO WHERE KYOKEY='0000004'")))
            Assert.Equal(0, CInt(SQL("SELECT FODGNBKB FROM FDFODMST WHERE FODKEY='0000004'")))
        End Using
    End Sub

    ''' <summary>F10 asks before closing.</summary>
    <Fact>
    Public Sub 終了_確認してから閉じる()
        Dim frm As SKYS060_MainF0 = 画面()
        Using dlg As New ダイアログ応答(DialogResult.OK)
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

End Class

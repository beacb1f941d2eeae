Imports ItsAppBase
Imports Xunit

''' <summary>SKYS040 食品作成 (part 046) on the sample foods of db/data/10_masters.sql.</summary>
Public Class SKYS040Tests

#Region "helpers"
    ''' <summary>The form as SKYS040_MainBE opens it, shown.</summary>
    Private Shared Function 画面() As SKYS040_MainF0
        起動("SKYS040")
        Dim frm As New SKYS040_MainF0 With {.コマンドライン引数 = {"SKYS040"}, .IN_食品コード = ""}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A code typed in a header field and Enter.</summary>
    Private Shared Sub コード(ByVal frm As SKYS040_MainF0, ByVal name As String, ByVal strコード As String)
        部品(Of Control)(frm, name).Text = strコード
        呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>A button pressed while the focus is in the body (the buttons follow the focus).</summary>
    Private Shared Sub ボタン(ByVal frm As SKYS040_MainF0, ByVal name As String)
        frm.ActiveControl = 部品(Of Control)(frm, "gctB食品名")
        呼ぶ(frm, "Sub_SET_Buttom")
        部品(Of Button)(frm, name).PerformClick()
    End Sub

    Private Shared Function チェック(ByVal frm As SKYS040_MainF0, ByVal name As String) As Boolean
        Return 部品(Of CheckBox)(frm, name).Checked
    End Function
#End Region

    ''' <summary>Enter shows a food with its allergens, F1 / F2 move to the next / previous food, an unknown report code
    ''' is refused with the screen's message, F9 and F5 pick another food from the list.</summary>
    <Fact>
    Public Sub 読込_食品とアレルギーを表示し前後と一覧表で替え未登録の報告区分は断る()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYS040_MainF0 = 画面()
            Assert.Equal("小麦", 部品(Of CheckBox)(frm, "gcfアレルギー3").Text)
            コード(frm, "gctH食品コード", "0000002")
            Assert.Equal("食パン", 部品(Of Control)(frm, "gctB食品名").Text)
            Assert.True(チェック(frm, "gcfアレルギー3") AndAlso チェック(frm, "gcfアレルギー6"))
            Assert.False(チェック(frm, "gcfアレルギー5"))
            Assert.True(チェック(frm, "gcfB配合") AndAlso チェック(frm, "gcfB学年別供給"))
            Assert.Equal("パン・めん類", 部品(Of Control)(frm, "gcrB週報名").Text)
            Assert.Equal("2026年12月01日", 部品(Of Control)(frm, "gcr最終更新日").Text)

            ボタン(frm, "gcb次表示")
            Assert.Equal("0000003", 部品(Of Control)(frm, "gctH食品コード").Text)
            Assert.Equal("牛乳", 部品(Of Control)(frm, "gctB食品名").Text)
            Assert.False(チェック(frm, "gcfアレルギー3"))
            ボタン(frm, "gcb前表示")
            Assert.Equal("食パン", 部品(Of Control)(frm, "gctB食品名").Text)

            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnB月報").Value = 99
            呼ぶ(frm, "Body_Controls_KeyDown", 部品(Of Control)(frm, "gcnB月報"), New KeyEventArgs(Keys.Enter))
            Assert.Contains("報告書コードなし", dlg.最後)
            Assert.StartsWith("？？？", 部品(Of Control)(frm, "gcrB月報名").Text)

            ' F9 keeps the code; the list opens at the code typed (0000004).
            ボタン(frm, "gcb取消")
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            部品(Of Control)(frm, "gctH食品コード").Text = "0000004"
            呼ぶ(frm, "Head_Controls_DoubleClick", 部品(Of Control)(frm, "gctH食品コード"), EventArgs.Empty)
            Assert.Equal("鶏卵", 部品(Of Control)(frm, "gctB食品名").Text)
        End Using
    End Sub

    ''' <summary>An edited food and its allergens are saved (F6), its half-width kana name kept whole; a new code assigned
    ''' from a picked food and filled from it as reference is saved (the spec screen then opens) and deleted (F7).</summary>
    <Fact>
    Public Sub 登録と削除_変更を保存し自動作成の新コードを参照から作って消す()
        Using bk As New 退避("FDFODMST", "FDFODARE", "FDKIKKFL"), dlg As New ダイアログ応答(DialogResult.OK), dlg2 As New ダイアログ応答(DialogResult.OK), frm As SKYS040_MainF0 = 画面()
            コード(frm, "gctH食品コード", "0000003")
            部品(Of Control)(frm, "gctB食品名").Text = "牛乳（200ml）"
            部品(Of CheckBox)(frm, "gcfアレルギー5").Checked = True
            ボタン(frm, "gcb登録_S2")
            Assert.Equal("牛乳（200ml）", SQL("SELECT FODNAME FROM FDFODMST WHERE FODKEY='0000003'"))
            Assert.Equal("ｷﾞｭｳﾆｭ", SQL("SELECT FODKANA FROM FDFODMST WHERE FODKEY='0000003'"))
            Assert.Equal(1, CInt(SQL("SELECT FODARERUGI FROM FDFODARE WHERE FODKEY='0000003' AND ARENO=5")))
            Assert.Equal(1, CInt(SQL("SELECT FODARERUGI FROM FDFODARE WHERE FODKEY='0000003' AND ARENO=6")))
            Assert.Equal(2, CInt(SQL("SELECT FODYTANI FROM FDFODMST WHERE FODKEY='0000003'")))

            ' 自動作成 (the list opens at the code kept, 0000003) proposes the next free code with that food as reference.
            frm.ActiveControl = 部品(Of Control)(frm, "gctH食品コード")
            呼ぶ(frm, "Sub_SET_Buttom")
            部品(Of Button)(frm, "gcb自動作成_S3").PerformClick()
            Assert.Equal("000000A", 部品(Of Control)(frm, "gctH食品コード").Text)
            Assert.Equal("0000003", 部品(Of Control)(frm, "gctH参照コード").Text)
            呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, "gctH参照コード"), New KeyEventArgs(Keys.Enter))
            Assert.Equal("牛乳（200ml）", 部品(Of Control)(frm, "gctB食品名").Text)
            Assert.Equal("000000A", 部品(Of Control)(frm, "gctH食品コード").Text)
            ボタン(frm, "gcb登録_S2")
            Assert.Equal("牛乳（200ml）", SQL("SELECT FODNAME FROM FDFODMST WHERE FODKEY='000000A'"))
            Assert.Equal("0000003", SQL("SELECT FODCOPY5TEI FROM FDFODMST WHERE FODKEY='000000A'"))
            Assert.Equal(1, CInt(SQL("SELECT FODARERUGI FROM FDFODARE WHERE FODKEY='000000A' AND ARENO=5")))
            Assert.Contains("食品規格作成", dlg.表示.Concat(dlg2.表示))

            コード(frm, "gctH食品コード", "000000A")
            ボタン(frm, "gcb削除")
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDFODMST WHERE FODKEY='000000A'")))
        End Using
    End Sub

    ''' <summary>F3 / F4 / F11 open the spec, blend and grade-supply screens on the food shown.</summary>
    <Fact>
    Public Sub 関連画面_規格と配合と学年別供給を開く()
        Using dlg As New ダイアログ応答(DialogResult.OK), dlg2 As New ダイアログ応答(DialogResult.OK), frm As SKYS040_MainF0 = 画面()
            コード(frm, "gctH食品コード", "0000002")
            ボタン(frm, "gcb食品規格作成_S3")
            ボタン(frm, "gcb食品配合作成_S3")
            ボタン(frm, "gcb学年別供給作成_S3")
            Dim lst As String() = dlg.表示.Concat(dlg2.表示).ToArray
            Assert.Contains("食品規格作成", lst)
            Assert.Contains("食品配合作成", lst)
            Assert.Contains("学年別供給作成", lst)
            Assert.True(チェック(frm, "gcfB配合"))
        End Using
    End Sub

    ''' <summary>F10 asks before closing.</summary>
    <Fact>
    Public Sub 終了_確認してから閉じる()
        Dim frm As SKYS040_MainF0 = 画面()
        Using dlg As New ダイアログ応答(DialogResult.OK)
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

End Class

Imports ItsAppBase
Imports Xunit

''' <summary>SKYNY050 見積開示確定 (part 045) on the bids of db/data/22_orders.sql (January 2027): 見積分類 3 青果 has four
''' lines with bids of bidders 1 and 2 (2, the cheaper, awarded); 見積分類 1 has lines but no bids.</summary>
Public Class SKYNY050Tests

#Region "helpers"
    ''' <summary>The form as SKYNY050BE opens it, shown.</summary>
    Private Shared Function 画面() As SKYNY050F0
        起動("SKYNY050")
        Dim frm As New SKYNY050F0 With {.コマンドライン引数 = {"SKYNY050"}}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A category typed and Enter.</summary>
    Private Shared Sub 見積分類(ByVal frm As SKYNY050F0, ByVal intコード As Integer)
        Dim ctl As GrapeCity.Win.Editors.GcNumber = 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH見積分類")
        frm.ActiveControl = ctl
        ctl.Value = intコード
        呼ぶ(frm, "Head_Controls_KeyDown", ctl, New KeyEventArgs(Keys.Return))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYNY050F0) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function

    ''' <summary>A mouse click on a bidder's check box (down, click, up on its box: Mono raises the click before the up).</summary>
    Private Shared Sub 押下(ByVal frm As SKYNY050F0, ByVal intRow As Integer, ByVal strNN As String)
        Dim dg As DataGridView = 明細(frm)
        Dim c As DataGridViewCell = dg.Rows(intRow).Cells("chkチェック" & strNN)
        Dim r As Rectangle = dg.GetCellDisplayRectangle(c.ColumnIndex, intRow, False)
        Dim a As New MouseEventArgs(MouseButtons.Left, 1, r.X + c.ContentBounds.X + 3, r.Y + c.ContentBounds.Y + 3, 0)
        For Each strOn As String In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            GetType(Control).GetMethod(strOn, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dg, {a})
        Next
    End Sub

    Private Shared Function 落札者(ByVal intSeq As Integer) As String
        Return SQL("SELECT GROUP_CONCAT(KAIGCODE) FROM FDKAIJI WHERE KAIYMD = '2027-01-01' AND KAIBUNRUI = 3 AND KAISEQNO = @p0 AND KAIKAKUTEI = 1", intSeq).ToString
    End Function
#End Region

    ''' <summary>Enter on a category shows a column set per bidder with the award ticked; a category without bids and
    ''' an unknown one are told.</summary>
    <Fact>
    Public Sub 読込_業者ごとの列に単価と選定を示し入札のない分類は知らせる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY050F0 = 画面()
            見積分類(frm, 9)
            Assert.Equal("見積開示確定|見積分類が存在しません。", dlg.最後)
            見積分類(frm, 1)
            Assert.Contains("該当データがありません。", dlg.最後)

            見積分類(frm, 3)
            Assert.Equal("青果", 部品(Of Control)(frm, "gcfH見積分類名").Text)
            Assert.Equal(4, 明細(frm).RowCount)
            Assert.Equal("株式会社みどり食品", 明細(frm).ColumnHeaders(0).Cells("chcヘッダ01").Value)
            Assert.Equal("有限会社さくら青果", 明細(frm).ColumnHeaders(0).Cells("chcヘッダ02").Value)
            Assert.Equal(3000D, CDec(明細(frm).Rows(0).Cells("gcn単価01").Value))
            Assert.Equal(2700D, CDec(明細(frm).Rows(0).Cells("gcn単価02").Value))
            Assert.False(CBool(明細(frm).Rows(0).Cells("chkチェック01").Value))
            Assert.True(CBool(明細(frm).Rows(0).Cells("chkチェック02").Value))
            Assert.Equal("最低価格", 明細(frm).Rows(0).Cells("gct選定理由").Value)
        End Using
    End Sub

    ''' <summary>A second tick in a row is refused; a line changed by hand to bidder 1 is saved (F6, confirmed); a
    ''' priced line left without a tick warns first.</summary>
    <Fact>
    Public Sub 登録_手で選び直した業者を保存し未選定の食品は警告する()
        Using bk As New 退避("FDKAIJI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY050F0 = 画面()
            見積分類(frm, 3)
            押下(frm, 0, "01")
            Assert.False(CBool(明細(frm).Rows(0).Cells("chkチェック01").Value))
            押下(frm, 0, "02")
            押下(frm, 0, "01")
            Assert.True(CBool(明細(frm).Rows(0).Cells("chkチェック01").Value))
            明細(frm).Rows(0).Cells("gct選定理由").Value = "品質"
            部品(Of Button)(frm, "gcb登録").PerformClick()
            Assert.Contains("登録します。", dlg.表示(dlg.表示.Count - 1))
            Assert.Equal("1", 落札者(1))
            Assert.Equal("品質", SQL("SELECT KAIRIYUU FROM FDKAIJI WHERE KAIBUNRUI = 3 AND KAISEQNO = 1 AND KAIGCODE = 1"))
            Assert.Equal("2", 落札者(2))

            見積分類(frm, 3)
            押下(frm, 1, "02")
            部品(Of Button)(frm, "gcb登録").PerformClick()
            Assert.Contains("選択確定していない食品があります。", dlg.最後)
            Assert.Equal("", 落札者(2))
        End Using
    End Sub

    ''' <summary>F5 clears the choices and, after its guide, a tick on row 1 awards that bidder on every line it bid
    ''' for and saves at once (confirmed).</summary>
    <Fact>
    Public Sub 一括選定_1行目で選んだ業者を全行に付けて保存する()
        Using bk As New 退避("FDKAIJI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY050F0 = 画面()
            見積分類(frm, 3)
            部品(Of Button)(frm, "gcb一括選定処理").PerformClick()
            Assert.Contains("一括選定処理を行います。", dlg.最後)
            Assert.False(CBool(明細(frm).Rows(2).Cells("chkチェック02").Value))
            押下(frm, 0, "01")
            Assert.Contains("登録します。", dlg.最後)
            For intSeq As Integer = 1 To 4
                Assert.Equal("1", 落札者(intSeq))
            Next
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
        End Using
    End Sub

    ''' <summary>In bulk selection a tick on row 1 answered Cancel at the save prompt saves nothing and reads the category
    ''' again: the lines show the stored award (bidder 2) and bulk selection ends.</summary>
    <Fact>
    Public Sub 一括選定取消_登録を取り消すと保存せず読み直して一括選定を終える()
        Using bk As New 退避("FDKAIJI"), frm As SKYNY050F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.OK)
                見積分類(frm, 3)
                部品(Of Button)(frm, "gcb一括選定処理").PerformClick()
            End Using
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押下(frm, 0, "01")
                Assert.Contains("登録します。", dlg.最後)
            End Using
            Assert.Equal("2", 落札者(1))
            Assert.Equal(4, 明細(frm).RowCount)
            Assert.False(CBool(明細(frm).Rows(0).Cells("chkチェック01").Value))
            Assert.True(CBool(明細(frm).Rows(0).Cells("chkチェック02").Value))
            Assert.True(部品(Of Control)(frm, "gcb一括選定処理").Enabled)
        End Using
    End Sub

    ''' <summary>F8 returns to the header keeping the rows; F9 (confirmed) clears them; F10 asks, Cancel keeps the
    ''' screen and OK closes it.</summary>
    <Fact>
    Public Sub 再試取消終了_見出しへ戻り確認して消し閉じる()
        Using frm As SKYNY050F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.OK)
                見積分類(frm, 3)
                部品(Of Button)(frm, "gcb再試").PerformClick()
                Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
                Assert.Equal(4, 明細(frm).RowCount)
                部品(Of Button)(frm, "gcb取消").PerformClick()
                Assert.Contains("処理の取消を行います。", dlg.最後)
                Assert.Equal(0, 明細(frm).RowCount)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                部品(Of Button)(frm, "gcb終了").PerformClick()
                Assert.NotEmpty(dlg.表示)
            End Using
            Assert.True(frm.Visible)
            Using dlg As New ダイアログ応答(DialogResult.OK)
                部品(Of Button)(frm, "gcb終了").PerformClick()
            End Using
            Assert.False(frm.Visible)
        End Using
    End Sub

End Class

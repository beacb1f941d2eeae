Imports System.IO
Imports ItsAppBase
Imports Xunit

''' <summary>SKYNY030 見積開示データ取込 (part 044) on the estimate lines and bids of db/data/22_orders.sql (January 2027)
''' and samples/見積依頼書.xlsx (bidder 1's prices for 見積分類 1 on page 1 and 4 on page 2).</summary>
Public Class SKYNY030Tests

#Region "helpers"
    ''' <summary>The form as SKYNY030BE opens it, shown.</summary>
    Private Shared Function 画面() As SKYNY030F0
        起動("SKYNY030")
        Dim frm As New SKYNY030F0 With {.コマンドライン引数 = {"SKYNY030"}}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A code typed in a header field and Enter.</summary>
    Private Shared Sub コード(ByVal frm As SKYNY030F0, ByVal name As String, ByVal intコード As Integer)
        Dim ctl As GrapeCity.Win.Editors.GcNumber = 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
        frm.ActiveControl = ctl
        ctl.Value = intコード
        呼ぶ(frm, "Head_Controls_KeyDown", ctl, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYNY030F0) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function

    Private Shared Function 単価(ByVal intBunrui As Integer, ByVal intSeq As Integer, ByVal intGyosya As Integer) As Object
        Return SQL("SELECT KAITANKA FROM FDKAIJI WHERE KAIYMD = '2027-01-01' AND KAIBUNRUI = @p0 AND KAISEQNO = @p1 AND KAIGCODE = @p2",
                   intBunrui, intSeq, intGyosya)
    End Function

    ''' <summary>The open dialog given a file: its name typed in the file name box and 開く pressed.</summary>
    Private Shared Sub ファイル指定(ByVal f As Form, ByVal strFile As String)
        Dim ctls As New List(Of Control)
        Dim 集める As Action(Of Control) = Sub(c)
                                             ctls.Add(c)
                                             For Each x As Control In c.Controls : 集める(x) : Next
                                         End Sub
        集める(f)
        ctls.OfType(Of ComboBox).Last(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
        ctls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "開く").PerformClick()
    End Sub
#End Region

    ''' <summary>Enter on the bidder reads the category's lines with the bidder's prices; F6 (confirmed) saves an
    ''' edited price and remark and clears the screen.</summary>
    <Fact>
    Public Sub 読込と登録_業者の単価を読み直した単価を保存する()
        Using bk As New 退避("FDKAIJI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY030F0 = 画面()
            コード(frm, "gcnH見積分類", 3)
            コード(frm, "gcnH応札業者", 2)
            Assert.Equal("有限会社さくら青果", 部品(Of Control)(frm, "gcfH応札業者名").Text)
            Assert.Equal(4, 明細(frm).RowCount)
            Assert.Equal("たまねぎ", 明細(frm).Rows(0).Cells("gct食品名").Value)
            Assert.Equal(2700D, CDec(明細(frm).Rows(0).Cells("gcn応札単価").Value))
            Assert.False(部品(Of Control)(frm, "cntHead").Enabled)

            明細(frm).Rows(0).Cells("gcn応札単価").Value = 2650D
            明細(frm).Rows(0).Cells("gct備考").Value = "産地変更"
            部品(Of Button)(frm, "gcb登録").PerformClick()
            Assert.Contains("登録します。", dlg.表示(dlg.表示.Count - 1))
            Assert.Equal(2650D, CDec(単価(3, 1, 2)))
            Assert.Equal("産地変更", SQL("SELECT KAIBIKO FROM FDKAIJI WHERE KAIBUNRUI = 3 AND KAISEQNO = 1 AND KAIGCODE = 2"))
            Assert.Equal(1, CInt(SQL("SELECT KAIKAKUTEI FROM FDKAIJI WHERE KAIBUNRUI = 3 AND KAISEQNO = 1 AND KAIGCODE = 2")))
            Assert.Equal(0D, CDec(部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcnH見積分類").Value))
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
        End Using
    End Sub

    ''' <summary>The estimate sheet's prices are saved per page under its category (1 on page 1, 4 on page 2) for the
    ''' bidder of the sheet and then read with the bidder; a sheet of another month is refused; a cancelled file choice
    ''' is told.</summary>
    <Fact>
    Public Sub 取込_見積依頼書の単価を頁の見積分類ごとに保存する()
        Using bk As New 退避("FDKAIJI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY030F0 = 画面()
            Dim strFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "見積依頼書.xlsx")
            dlg.操作 = Sub(f) If f.Text = "開く" Then ファイル指定(f, strFile)
            部品(Of Button)(frm, "gcbフロッピーデータ取込").PerformClick()
            Assert.Contains("見積依頼書（Excel）の取り込みが完了しました。", dlg.最後)
            Assert.Equal(4200D, CDec(単価(1, 1, 1)))
            Assert.Equal(110D, CDec(単価(1, 3, 1)))
            Assert.Equal("国産大豆", SQL("SELECT KAIBIKO FROM FDKAIJI WHERE KAIBUNRUI = 1 AND KAISEQNO = 3 AND KAIGCODE = 1"))
            Assert.Equal(43D, CDec(単価(4, 1, 1)))
            Assert.Equal("株式会社みどり食品", SQL("SELECT KAIGNAME FROM FDKAIJI WHERE KAIBUNRUI = 4 AND KAISEQNO = 1"))
            コード(frm, "gcnH見積分類", 1)
            コード(frm, "gcnH応札業者", 1)
            Assert.Equal(4200D, CDec(明細(frm).Rows(0).Cells("gcn応札単価").Value))
            部品(Of Button)(frm, "gcb再試").PerformClick()

            ' A sheet of another month is refused and saves nothing.
            Dim strOld As String = Path.Combine(Path.GetTempPath(), "見積依頼書_12月.xlsx")
            Using wb As New ClosedXML.Excel.XLWorkbook(strFile)
                wb.Worksheet(1).Cell("D2").Value = "2026 年 12 月分"
                wb.Worksheet(1).Cell("J6").Value = 1D
                wb.SaveAs(strOld)
            End Using
            dlg.操作 = Sub(f) If f.Text = "開く" Then ファイル指定(f, strOld)
            部品(Of Button)(frm, "gcbフロッピーデータ取込").PerformClick()
            Assert.Contains(dlg.表示, Function(x) x.Contains("見積依頼書（Excel）に該当年月のデータが存在しません。"))
            Assert.Equal(4200D, CDec(単価(1, 1, 1)))

            ' One responder only: a second one would race this one for the file dialog.
            dlg.操作 = Sub(f) f.DialogResult = DialogResult.Cancel
            部品(Of Button)(frm, "gcbフロッピーデータ取込").PerformClick()
            Assert.Contains("キャンセルされました。", dlg.最後)
        End Using
    End Sub

    ''' <summary>A sheet whose second page lacks its category is refused, and the first page's prices are not saved.</summary>
    <Fact>
    Public Sub 取込_見積分類のない頁がある見積依頼書は何も保存しない()
        Using bk As New 退避("FDKAIJI"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY030F0 = 画面()
            Dim strFile As String = Path.Combine(Path.GetTempPath(), "見積依頼書_分類なし.xlsx")
            Using wb As New ClosedXML.Excel.XLWorkbook(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples", "見積依頼書.xlsx"))
                wb.Worksheet(1).Cell("B34").Clear()
                wb.SaveAs(strFile)
            End Using
            dlg.操作 = Sub(f) If f.Text = "開く" Then ファイル指定(f, strFile)
            部品(Of Button)(frm, "gcbフロッピーデータ取込").PerformClick()
            Assert.Contains(dlg.表示, Function(x) x.Contains("見積依頼書（Excel）に見積分類のデータが存在しません。"))
            Assert.Null(単価(1, 1, 1))
        End Using
    End Sub

    ''' <summary>An unknown category or bidder and a missing bidder are refused with the field named; the search
    ''' dialogs fill the codes (answered on their first row).</summary>
    <Fact>
    Public Sub 入力チェックと検索_未登録や未入力のコードを断り一覧で選ぶ()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYNY030F0 = 画面()
            コード(frm, "gcnH見積分類", 9)
            Assert.Equal("見積開示データ取込|見積分類の値が正しくありません。", dlg.最後)
            Assert.Equal("", 部品(Of Control)(frm, "gcfH見積分類名").Text)
            コード(frm, "gcnH見積分類", 2)
            Assert.Equal("肉・魚", 部品(Of Control)(frm, "gcfH見積分類名").Text)
            コード(frm, "gcnH応札業者", 0)
            Assert.Equal("見積開示データ取込|応札業者を入力してください。", dlg.最後)
            Dim n As Integer = dlg.表示.Count
            コード(frm, "gcnH応札業者", 99)
            Assert.True(dlg.表示.Count > n)
            Assert.Equal("見積開示データ取込|応札業者の値が正しくありません。", dlg.最後)
            Assert.Equal(0, 明細(frm).RowCount)

            For Each strName As String In {"gcnH見積分類", "gcnH応札業者"}
                Dim ctl As Control = 部品(Of Control)(frm, strName)
                frm.ActiveControl = ctl
                呼ぶ(frm, "Head_Controls_DoubleClick", ctl, EventArgs.Empty)
            Next
            Assert.Equal("一般物資", 部品(Of Control)(frm, "gcfH見積分類名").Text)
            Assert.Equal("株式会社みどり食品", 部品(Of Control)(frm, "gcfH応札業者名").Text)
        End Using
    End Sub

    ''' <summary>F8 returns to the header keeping the rows; F9 (confirmed) clears them; F10 asks, Cancel keeps the
    ''' screen and OK closes it.</summary>
    <Fact>
    Public Sub 再試取消終了_見出しへ戻り確認して消し閉じる()
        Using frm As SKYNY030F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.OK)
                コード(frm, "gcnH見積分類", 2)
                コード(frm, "gcnH応札業者", 3)
                部品(Of Button)(frm, "gcb再試").PerformClick()
                Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
                Assert.Equal(2, 明細(frm).RowCount)
                部品(Of Button)(frm, "gcb取消").PerformClick()
                Assert.Contains("取消の処理を行います。", dlg.最後)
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

Imports System.Reflection
Imports GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports Xunit

''' <summary>SKYX110 入札単価 (part 051) on the bid prices of district 0, January 2027 (db/data/22_orders.sql). Each test
''' leaves the prices as it found them.</summary>
Public Class SKYX110Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
    End Sub

    Private Shared Function 明細(ByVal frm As SKYX110F0) As GcMultiRow
        Return 部品(Of GcMultiRow)(frm, "gmrGrid")
    End Function

    ''' <summary>The form as SKYX110BE opens it, shown, with January (2027 unless given) entered and read (Enter on the last
    ''' header field, 発注群); the district field is disabled and stays 0.</summary>
    Private Shared Function 画面(Optional ByVal int対象年 As Integer = 2027) As SKYX110F0
        起動("SKYX110")
        Dim frm As New SKYX110F0
        frm.Show()
        Application.DoEvents()
        部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn対象年").Value = int対象年
        部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn対象月").Value = 1
        frm.GetType.GetMethod("Head_Controls_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(frm, {部品(Of Control)(frm, "chk発注群"), New KeyEventArgs(Keys.Enter)})
        Return frm
    End Function

    ''' <summary>The prices of district 0, January 2027, as the screen reads them: food code → price.</summary>
    Private Shared Function 単価一覧() As Dictionary(Of String, Decimal)
        Dim d As New Dictionary(Of String, Decimal)
        Using da As New DataAccess, prm As New DataParam_SQLServer, dt As New DataTable
            prm.Add_In("@i対象年月", #1/1/2027#)
            prm.Add_In("@i地区CD", 0)
            prm.Add_In("@i発注群", 0)
            da.SP_GetData("SKYX110S000Get入札単価マスタ", prm, dt)
            For Each r As DataRow In dt.Rows
                d(r("NTANFCODE").ToString & "/" & CDec(r("NTANYORYO")).ToString("0")) = CDec(r("NTANTANKA"))
            Next
        End Using
        Return d
    End Function
#End Region

    ''' <summary>Read shows the district's prices; a changed price is saved after the confirmation, and saving again
    ''' with the old price restores it.</summary>
    <Fact>
    Public Sub 読込と登録_地区の単価を読み変えた単価を保存する()
        Dim before As Dictionary(Of String, Decimal) = 単価一覧()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面()
            Assert.Equal(before.Count, 明細(frm).RowCount)
            Assert.Equal("0000001", 明細(frm).Rows(0).Cells("gct食品コード").Value)
            明細(frm).Rows(0).Cells("gcn単価").Value = 4600D
            押す(frm, "gcb更新")
            Assert.Equal("入札単価|更新しますか？", dlg.最後)
        End Using
        Assert.Equal(4600D, 単価一覧()("0000001/10000"))
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面()
            明細(frm).Rows(0).Cells("gcn単価").Value = before("0000001/10000")
            押す(frm, "gcb更新")
        End Using
        Assert.Equal(before, 単価一覧())
    End Sub

    ''' <summary>A row inserted above 鶏卵 takes the cursor and what is entered there (food 0000002, spec 40); it is saved
    ''' in the district read with the new row's 産地区分 9; deleting it (after OK) and saving removes it again.</summary>
    <Fact>
    Public Sub 挿入と行削除_足した行を保存し消した行を取り除く()
        Dim before As Dictionary(Of String, Decimal) = 単価一覧()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面()
            明細(frm).CurrentCellPosition = New CellPosition(3, "gcn単価")
            押す(frm, "gcb挿入")
            Assert.Equal(before.Count + 1, 明細(frm).RowCount)
            With 明細(frm).CurrentRow
                .Cells("gcn入札区分").Value = 1
                .Cells("gct食品コード").Value = "0000002"
                .Cells("gcn規格容量").Value = 40D
                .Cells("gcn単価").Value = 37D
                .Cells("gcn業者CD").Value = 1
            End With
            押す(frm, "gcb更新")
        End Using
        Assert.Equal(37D, 単価一覧()("0000002/40"))
        Assert.Equal(9, CInt(SQL("SELECT NTANYOBI1 FROM FDNTANKA WHERE NTANFCODE = '0000002' AND NTANYORYO = 40 AND NTANTIKU = 0")))

        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面()
            Dim i As Integer = Enumerable.Range(0, 明細(frm).RowCount).First(Function(n) CStr(明細(frm).Rows(n).Cells("gct食品コード").Value) = "0000002" AndAlso CDec(明細(frm).Rows(n).Cells("gcn規格容量").Value) = 40D)
            明細(frm).CurrentCellPosition = New CellPosition(i, "gcn単価")
            押す(frm, "gcb削除")
            Assert.Contains("この行を削除します。", dlg.最後)
            Assert.Equal(before.Count, 明細(frm).RowCount)
            押す(frm, "gcb更新")
        End Using
        Assert.Equal(before, 単価一覧())
    End Sub

    ''' <summary>On a row inserted above 鶏卵, F5 on 入札区分 takes 学期見積 and moves on to 食品CD; F5 in the edit begun
    ''' there takes 食パン and lists its specs, of which 1枚40g is taken; F6 saves the row with them.</summary>
    <Fact>
    Public Sub 挿入と検索_足した行の区分と編集中の食品と規格を一覧から入れて保存する()
        Dim 選ぶ As New Dictionary(Of String, String) From {{"区分一覧", "2"}, {"食品一覧", "0000002"}, {"食品規格一覧", "1枚40g"}}
        Using bk As New 退避("FDNTANKA"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面()
            dlg.操作 = Sub(f As Form)
                           If Not 選ぶ.ContainsKey(f.Text) Then Return
                           Dim dgv As DataGridView = 部品(Of DataGridView)(f, "dgv一覧")
                           For Each r As DataGridViewRow In dgv.Rows
                               If CStr(r.Cells(0).Value) = 選ぶ(f.Text) Then dgv.CurrentCell = r.Cells(0)
                           Next
                       End Sub
            明細(frm).Focus()
            明細(frm).CurrentCellPosition = New CellPosition(3, "gcn単価")
            押す(frm, "gcb挿入")
            押す(frm, "gcb検索")
            明細(frm).BeginEdit(True)
            押す(frm, "gcb検索")
            押す(frm, "gcb更新")
            Assert.Equal(2, CInt(SQL("SELECT NTANNYUSATU FROM FDNTANKA WHERE NTANFCODE = '0000002' AND NTANYORYO = 40 AND NTANTIKU = 0")))
        End Using
    End Sub

    ''' <summary>A spec capacity the food does not have stops the save with the screen's message; nothing is written.</summary>
    <Fact>
    Public Sub 登録_登録のない規格容量は保存しない()
        Dim before As Dictionary(Of String, Decimal) = 単価一覧()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面()
            明細(frm).Rows(0).Cells("gcn規格容量").Value = 777D
            明細(frm).Rows(0).Cells("gcn単価").Value = 1D
            押す(frm, "gcb更新")
            Assert.Contains("入力した規格容量は登録されていません。", dlg.最後)
        End Using
        Assert.Equal(before, 単価一覧())
    End Sub

    ''' <summary>A year before 2000 is refused with the reason and nothing is read.</summary>
    <Fact>
    Public Sub 読込_2000年より前の対象年は断る()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYX110F0 = 画面(1999)
            Assert.Equal({"入札単価|対象年は2000年以降を入力してください。"}, dlg.表示.ToArray)
            Assert.Equal(0, 明細(frm).RowCount)
        End Using
    End Sub

    ''' <summary>取消 asks first: Cancel keeps the rows, OK empties the grid; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に消去し閉じる()
        Using frm As SKYX110F0 = 画面()
            Dim n As Integer = 明細(frm).RowCount
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb再試")
                Assert.Equal(n, 明細(frm).RowCount)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb再試")
                Assert.Equal(0, 明細(frm).RowCount)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

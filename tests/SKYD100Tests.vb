Imports System.IO
Imports System.Reflection
Imports GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports Xunit

''' <summary>SKYD100 釜割り表作成 (part 035) on school 1's lunch of 2027-01-12 (db/data/21_school_menus.sql).</summary>
Public Class SKYD100Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 呼ぶ(ByVal obj As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim m As MethodInfo = obj.GetType.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic) _
            .First(Function(x) x.Name = name AndAlso x.GetParameters.Length = args.Length)
        Return m.Invoke(obj, args)
    End Function

    Private Shared Function 数値(ByVal frm As SKYD100F0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    ''' <summary>Enter in a header field, as the user presses it there.</summary>
    Private Shared Sub Enter(ByVal frm As SKYD100F0, ByVal name As String)
        呼ぶ(frm, "Body_Controls_KeyDown", 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYD100F0) As GcMultiRow
        Return 部品(Of GcMultiRow)(frm, "gmrGrid")
    End Function

    ''' <summary>The form as SKYD100BE opens it (print settings filled), shown, with the date entered.</summary>
    Private Shared Function 画面() As SKYD100F0
        起動("SKYD100")
        Dim frm As New SKYD100F0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("SKYD100"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn年").Value = 2027
        数値(frm, "gcn月").Value = 1
        数値(frm, "gcn日").Value = 12
        Enter(frm, "gcn日")
        Return frm
    End Function

    ''' <summary>School 1 and the header keys down to the waste-rate box, whose Enter reads the menu into the grid.</summary>
    Private Shared Sub 読込(ByVal frm As SKYD100F0)
        数値(frm, "gcn学校コード").Value = 1
        For Each name As String In {"gcn学校コード", "gcn献立コード", "gcn食事区分", "gcn対象区分"}
            Enter(frm, name)
        Next
        数値(frm, "gcn献立区分").Value = 0
        Enter(frm, "gcn献立区分")
        部品(Of Control)(frm, "gct連番").Text = "1"
        For Each name As String In {"gct連番", "grb正式", "chk廃棄率"}
            Enter(frm, name)
        Next
    End Sub

    ''' <summary>The head counts of pots 1-4 in the grid's header; Enter on the fourth opens the lines for input.</summary>
    Private Shared Sub 人数(ByVal frm As SKYD100F0, ByVal ParamArray int人数 As Integer())
        For i As Integer = 0 To 3
            明細(frm).ColumnHeaders(0).Cells("gcn" & (i + 1) & "人数").Value = int人数(i)
        Next
        明細(frm).CurrentCellPosition = New CellPosition(CellScope.ColumnHeader, 0, "gcn4人数")
        呼ぶ(frm, "editingControl_KeyDown", 明細(frm), New KeyEventArgs(Keys.Enter))
    End Sub
#End Region

    ''' <summary>An unknown school keeps the header open with the screen's guide; the search picks school 1, and the
    ''' menu of the day loads: dish lines, then their foods (grams raised by the yield), and one empty line.</summary>
    <Fact>
    Public Sub 検索と読込_未登録の学校は案内を出し選んだ学校の献立を明細に読む()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD100F0 = 画面()
            数値(frm, "gcn学校コード").Value = 99
            Enter(frm, "gcn学校コード")
            Assert.StartsWith("指示日付か参照学校が正しくありません。", 部品(Of Control)(frm, "gcf操作案内1").Text)

            frm.ActiveControl = 数値(frm, "gcn学校コード")
            呼ぶ(frm, "Body_Controls_DoubleClick", 数値(frm, "gcn学校コード"), EventArgs.Empty)
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal(1D, 数値(frm, "gcn学校コード").Value)

            読込(frm)
            Assert.Equal(1D, 数値(frm, "gcn献立コード").Value)
            Assert.Equal(9, 明細(frm).RowCount)
            Assert.Equal("ごはん", 明細(frm).Rows(0).Cells("gct名称").Value)
            Assert.Equal("じゃがいも", 明細(frm).Rows(4).Cells("gct名称").Value)
            Assert.Equal(44.44D, CDec(明細(frm).Rows(4).Cells("gcn一人当り使用量").Value))
            Assert.Equal("", 明細(frm).Rows(8).Cells("gct名称").Value)
        End Using
    End Sub

    ''' <summary>F3 inserts an empty line before the current one and F7 deletes the current line (each after OK); a
    ''' cancelled delete keeps the line.</summary>
    <Fact>
    Public Sub 挿入と行削除_確認の後に行を足し引きし取消では残す()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD100F0 = 画面()
            読込(frm)
            人数(frm, 100, 0, 0, 0)
            明細(frm).CurrentCellPosition = New CellPosition(1, "gct名称")
            部品(Of Button)(frm, "gcb挿入").PerformClick()
            Assert.Contains("この明細行の前に一行追加します。", dlg.最後)
            Assert.Equal(10, 明細(frm).RowCount)
            Assert.Equal("", 明細(frm).Rows(1).Cells("gct名称").Value)
            Assert.Equal("精白米", 明細(frm).Rows(2).Cells("gct名称").Value)

            明細(frm).CurrentCellPosition = New CellPosition(2, "gct名称")
            部品(Of Button)(frm, "gcb削除").PerformClick()
            Assert.Contains("この明細行を削除します。", dlg.最後)
            Assert.Equal(9, 明細(frm).RowCount)
            Assert.Equal("肉じゃが", 明細(frm).Rows(2).Cells("gct名称").Value)
        End Using
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As SKYD100F0 = 画面()
            読込(frm)
            人数(frm, 100, 0, 0, 0)
            明細(frm).CurrentCellPosition = New CellPosition(1, "gct名称")
            部品(Of Button)(frm, "gcb削除").PerformClick()
            Assert.Equal(9, 明細(frm).RowCount)
        End Using
    End Sub

    ''' <summary>Range mode: the first click anchors, Delete on another cell clears the block (after OK) and the pots
    ''' are worked out again; range mode then ends and the buttons it locked come back.</summary>
    <Fact>
    Public Sub 範囲指定_クリックで起点を取りDeleteで範囲をクリアして終える()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD100F0 = 画面()
            読込(frm)
            人数(frm, 100, 0, 0, 0)
            部品(Of Button)(frm, "gcb範囲指定").PerformClick()
            Assert.False(部品(Of Button)(frm, "gcbプレビュー").Enabled)

            明細(frm).Focus()
            明細(frm).CurrentCellPosition = New CellPosition(1, "gcn一人当り使用量")
            呼ぶ(frm, "gmrGrid_CellClick", 明細(frm), New CellEventArgs(1, 明細(frm).CurrentCell.CellIndex, "gcn一人当り使用量", CellScope.Row))
            明細(frm).CurrentCellPosition = New CellPosition(3, "gcn一人当り使用量")
            呼ぶ(frm, "ProcessCmdKey", New Message(), Keys.Delete)

            Assert.Contains("選択した範囲をクリアします。", dlg.最後)
            Assert.Equal(0D, CDec(明細(frm).Rows(1).Cells("gcn一人当り使用量").Value))
            Assert.Equal(0D, CDec(明細(frm).Rows(3).Cells("gcn一人当り使用量").Value))
            Assert.Equal(44.44D, CDec(明細(frm).Rows(4).Cells("gcn一人当り使用量").Value))
            Assert.True(部品(Of Button)(frm, "gcbプレビュー").Enabled)
        End Using
    End Sub

    ''' <summary>Range mode with no cell clicked yet: Delete clears the current cell alone (after OK).</summary>
    <Fact>
    Public Sub 範囲指定_クリック前のDeleteは今のセルだけをクリアする()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD100F0 = 画面()
            読込(frm)
            人数(frm, 100, 0, 0, 0)
            部品(Of Button)(frm, "gcb範囲指定").PerformClick()

            明細(frm).Focus()
            明細(frm).CurrentCellPosition = New CellPosition(1, "gcn一人当り使用量")
            呼ぶ(frm, "ProcessCmdKey", New Message(), Keys.Delete)

            Assert.Contains("選択した範囲をクリアします。", dlg.最後)
            Assert.Equal(0D, CDec(明細(frm).Rows(1).Cells("gcn一人当り使用量").Value))
            Assert.Equal(44.44D, CDec(明細(frm).Rows(4).Cells("gcn一人当り使用量").Value))
        End Using
    End Sub

    ''' <summary>Preview shows the pot table (the pots worked out from the head counts); print writes its pages.</summary>
    <Fact>
    Public Sub 印刷_プレビューを見せ印刷はページを書き出す()
        Dim strPage As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print", "SKYD100_1.png")
        File.Delete(strPage)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD100F0 = 画面()
            読込(frm)
            人数(frm, 100, 30, 0, 0)
            部品(Of Button)(frm, "gcbプレビュー").PerformClick()
            Assert.Contains("釜 割 り 表 作 成", dlg.最後)
            Assert.Equal(8D, CDec(明細(frm).Rows(1).Cells("gcn1使用量").Value))
            Assert.Equal(10.4D, CDec(明細(frm).Rows(1).Cells("gcn合計使用量").Value))

            部品(Of Button)(frm, "gcb印刷").PerformClick()
            Assert.True(File.Exists(strPage))
        End Using
    End Sub

    ''' <summary>F9 asks, then clears the header and the grid; F10 asks before closing, and Cancel keeps the form.</summary>
    <Fact>
    Public Sub 取消と終了_確認してから消し閉じる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYD100F0 = 画面()
            読込(frm)
            部品(Of Button)(frm, "gcb取消").PerformClick()
            Assert.Null(数値(frm, "gcn学校コード").Value)
            Assert.True(部品(Of Control)(frm, "cntHead1").Enabled)
        End Using
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As SKYD100F0 = 画面()
            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.True(frm.Visible)
            dlg.Dispose()
            Using ok As New ダイアログ応答(DialogResult.OK)
                部品(Of Button)(frm, "gcb終了").PerformClick()
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

Imports System.IO
Imports System.Reflection
Imports ItsAppBase
Imports MySqlConnector
Imports Xunit

''' <summary>SKYW012Y 発注確定処理 (part 050) on the January 2027 orders of db/data/22_orders.sql (school 1, 学校順).</summary>
Public Class SKYW012YTests

#Region "helpers"
    ''' <summary>Enter in a header field.</summary>
    Private Shared Sub Enter(ByVal frm As SKYW012YF0, ByVal name As String)
        呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYW012YF0) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function

    ''' <summary>Moves the current cell, as the user does, so the grid raises CellLeave / CellEnter.</summary>
    Private Shared Sub セル移動(ByVal frm As SKYW012YF0, ByVal intRow As Integer, ByVal strCell As String)
        明細(frm).Focus()
        明細(frm).CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(intRow, strCell)
        Application.DoEvents()
    End Sub

    ''' <summary>The form as SKYW012YBE opens it, shown, with school 1 and the use dates set.</summary>
    Private Shared Function 画面(ByVal dtmFR As Date, ByVal dtmTO As Date) As SKYW012YF0
        起動("SKYW012Y")
        Dim frm As New SKYW012YF0
        frm.Show()
        Application.DoEvents()
        部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn学校コード").Value = 1
        部品(Of GrapeCity.Win.Editors.GcDate)(frm, "gcd使用日FR").Value = dtmFR
        部品(Of GrapeCity.Win.Editors.GcDate)(frm, "gcd使用日TO").Value = dtmTO
        Return frm
    End Function
#End Region

    ''' <summary>読込 asks about the range first: Cancel reads nothing.</summary>
    <Fact>
    Public Sub 読込_範囲の確認でキャンセルすると読まない()
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/12/2027#)
            Enter(frm, "gcd使用日TO")
            Assert.Equal("発注確定処理　［使用日別］|指定した日付範囲で読み込みます。" & vbCrLf & "よろしいですか？", dlg.最後)
            Assert.Equal(0, 明細(frm).RowCount)
        End Using
    End Sub

    ''' <summary>読込 in each run mode, a supplier chosen from the list (F5), 取消 (F9), next supplier (F1), an unknown supplier code, 終了 (F10) declined and then accepted.</summary>
    <Fact>
    Public Sub 読込_各実行モードで読み仕入先は前後に送れて未登録コードは案内を出す()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/12/2027#)
            ' 使用日順: the 6 orders of school 1 on 12 January, plus the empty input row.
            Enter(frm, "gcd使用日TO")
            Assert.Contains("日付範囲", dlg.最後)
            Assert.Equal(7, 明細(frm).RowCount)
            Assert.Equal("精白米", 明細(frm).Rows(0).Cells("gct食品名").Value)

            ' 食品順: foods 0000001-0000003 over the month (rice 3 days, bread 2, milk 5).
            部品(Of Button)(frm, "gcb取消").PerformClick()
            部品(Of RadioButton)(frm, "grb表示区分_食品順").Checked = True
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000001"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000003"
            Enter(frm, "gct食品コードTO")
            Assert.Equal(11, 明細(frm).RowCount)
            Assert.Equal("0000001", 明細(frm).Rows(2).Cells("gct食品コード").Value)
            Assert.Equal("0000002", 明細(frm).Rows(3).Cells("gct食品コード").Value)

            ' 見積分類順: class 4 (milk) only.
            部品(Of Button)(frm, "gcb取消").PerformClick()
            部品(Of RadioButton)(frm, "grb表示区分_見積分類順").Checked = True
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn見積分類FR").Value = 4
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn見積分類TO").Value = 4
            Enter(frm, "gcn見積分類TO")
            Assert.Equal(6, 明細(frm).RowCount)

            ' 仕入先順: F1 moves from supplier 1 to 2, whose 11 orders of the week load.
            部品(Of Button)(frm, "gcb取消").PerformClick()
            部品(Of RadioButton)(frm, "grb表示区分_仕入先順").Checked = True
            部品(Of GrapeCity.Win.Editors.GcDate)(frm, "gcd使用日TO").Value = #1/18/2027#
            ' F5 on the supplier code picks from the supplier search (its first row, 1) and loads its 12 orders of the week.
            frm.ActiveControl = 部品(Of Control)(frm, "gcn仕入先コード")
            キー(frm, Keys.F5)
            Assert.Equal(1, CInt(部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn仕入先コード").Value))
            Assert.Equal(13, 明細(frm).RowCount)
            呼ぶ(frm, "gcb次表示_Click", 部品(Of Button)(frm, "gcb次表示"), EventArgs.Empty)
            Assert.Equal(2, CInt(部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn仕入先コード").Value))
            Enter(frm, "gcn仕入先コード")
            Assert.Equal(12, 明細(frm).RowCount)

            ' A supplier the master does not hold is refused with the screen's guide text.
            部品(Of Button)(frm, "gcb取消").PerformClick()
            部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gcn仕入先コード").Value = 9
            Enter(frm, "gcn仕入先コード")
            Assert.Equal("仕入先コードが違います。再入力して下さい.", 部品(Of Control)(frm, "gcr案内メッセージ").Text)
            Assert.Equal(0, 明細(frm).RowCount)

            ' F10 asks: declined, the form stays and its keys still act; accepted, it closes.
            dlg.Dispose()
            Using 取消 As New ダイアログ応答(DialogResult.Cancel)
                キー(frm, Keys.F10)
            End Using
            Application.DoEvents()
            Assert.True(frm.Visible)
            Using 了解 As New ダイアログ応答(DialogResult.OK)
                キー(frm, Keys.F10)
            End Using
            Assert.False(frm.Visible)
        End Using
    End Sub

    ''' <summary>Insert, supplier and unit price copied to the same food, save (F6), then delete (F7) and save.</summary>
    <Fact>
    Public Sub 更新_挿入行と同じ食品への仕入先単価コピーを保存し削除行を消す()
        Using bk As New 退避("FDHACHU", "FDKIKKFL"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/18/2027#)
            部品(Of RadioButton)(frm, "grb表示区分_食品順").Checked = True
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000001"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000001"
            Enter(frm, "gct食品コードTO")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            Assert.Equal(4, grd.RowCount)

            ' Supplier 2 and price 4000 on the first rice row are copied to the other rice rows.
            セル移動(frm, 0, "gcn仕入先コード")
            grd.Rows(0).Cells("gcn仕入先コード").Value = 2
            セル移動(frm, 0, "gcn発注単価")
            grd.Rows(0).Cells("gcn発注単価").Value = 4000D
            セル移動(frm, 0, "gcn発注数量")
            Assert.Equal(2, CInt(grd.Rows(2).Cells("gcn仕入先コード").Value))
            Assert.Equal(4000D, CDec(grd.Rows(2).Cells("gcn発注単価").Value))

            ' F4 on the empty last row inserts a row, filled as the user types: rice on 15 January, 3 bags; 納入日 follows the use day.
            セル移動(frm, 3, "gcd使用日")
            部品(Of Button)(frm, "gcb挿入").PerformClick()
            For Each v As KeyValuePair(Of String, Object) In {New KeyValuePair(Of String, Object)("gcd使用日", #1/15/2027#),
                                                              New KeyValuePair(Of String, Object)("gct食品コード", "0000001"),
                                                              New KeyValuePair(Of String, Object)("gcn発注数量", 3D),
                                                              New KeyValuePair(Of String, Object)("gcn仕入先コード", 1)}
                セル移動(frm, 3, v.Key)
                grd.Rows(3).Cells(v.Key).Value = v.Value
            Next
            セル移動(frm, 3, "gct備考")
            部品(Of Button)(frm, "gcb更新").PerformClick()
            Assert.Contains("訂正された明細を更新します。", String.Join(",", dlg.表示))
            Assert.Equal(3L, CLng(SQL("SELECT COUNT(*) FROM FDHACHU WHERE 食品コード='0000001' AND 発注対象コード=1 AND 仕入先コード=2 AND 発注単価=4000")))
            Assert.Equal(#1/15/2027#, CDate(SQL("SELECT 納入日 FROM FDHACHU WHERE 食品コード='0000001' AND 発注対象コード=1 AND 使用日='2027-01-15' AND 発注数量=3")))
            ' The unit price is written back to the rice spec (発注時単価自動更新区分 = 1).
            Assert.Equal(4000D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKFODCD='0000001' AND KIKSYUKIKKBN=1")))

            ' F7 on the first rice row, then F6: the row is gone.
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000001"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000001"
            Enter(frm, "gct食品コードTO")
            セル移動(frm, 0, "gcd使用日")
            部品(Of Button)(frm, "gcb削除").PerformClick()
            部品(Of Button)(frm, "gcb更新").PerformClick()
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDHACHU WHERE 食品コード='0000001' AND 発注対象コード=1 AND 使用日='2027-01-12'")))
        End Using
    End Sub

    ''' <summary>A row inserted with a use date but no food code is refused on save (F6): nothing is written.</summary>
    <Fact>
    Public Sub 更新_食品コードのない行は保存しない()
        Using bk As New 退避("FDHACHU"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/18/2027#)
            部品(Of RadioButton)(frm, "grb表示区分_食品順").Checked = True
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000001"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000001"
            Enter(frm, "gct食品コードTO")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            Dim lng件数 As Long = CLng(SQL("SELECT COUNT(*) FROM FDHACHU"))
            セル移動(frm, 3, "gcd使用日")
            部品(Of Button)(frm, "gcb挿入").PerformClick()
            セル移動(frm, 3, "gcd使用日")
            grd.Rows(3).Cells("gcd使用日").Value = #1/15/2027#
            セル移動(frm, 3, "gcn発注数量")
            grd.Rows(3).Cells("gcn発注数量").Value = 3D
            セル移動(frm, 3, "gct備考")
            部品(Of Button)(frm, "gcb更新").PerformClick()
            Assert.Equal(lng件数, CLng(SQL("SELECT COUNT(*) FROM FDHACHU")))
            Assert.Equal("食品コードがありません。再入力して下さい。", 部品(Of Control)(frm, "gcr案内メッセージ").Text)
        End Using
    End Sub

    ''' <summary>A multi-piece food (さば, 60 g a piece, 10 a pack) is saved (F6): its 一個当(g) is found in the specs and
    ''' the changed price is written back to its spec.</summary>
    <Fact>
    Public Sub 更新_複数入りの食品の範囲を保存し規格の単価を書き換える()
        Using bk As New 退避("FDHACHU", "FDKIKKFL"), dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/18/2027#)
            部品(Of RadioButton)(frm, "grb表示区分_食品順").Checked = True
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000012"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000012"
            Enter(frm, "gct食品コードTO")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            Assert.Equal(60D, CDec(grd.Rows(0).Cells("gcn規格容量").Value))
            ' 発注累計kg is the weight ordered: 390 pieces of 60 g on 13 January.
            Assert.Equal(23.4D, CDec(grd.Rows(0).Cells("gcn発注累計kg").Value))
            セル移動(frm, 0, "gcn発注単価")
            grd.Rows(0).Cells("gcn発注単価").Value = 950D
            セル移動(frm, 1, "gcn発注数量")
            部品(Of Button)(frm, "gcb更新").PerformClick()
            Assert.DoesNotContain("一個当", 部品(Of Control)(frm, "gcr案内メッセージ").Text)
            Assert.Equal(950D, CDec(SQL("SELECT 発注単価 FROM FDHACHU WHERE 食品コード='0000012' AND 発注対象コード=1 AND 使用日='2027-01-13' AND 規格容量=60")))
            Assert.Equal(950D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKFODCD='0000012' AND KIKIKOSURYO=60")))
        End Using
    End Sub

    ''' <summary>仕入先一括変更: every row of a food takes the supplier of its first row.</summary>
    <Fact>
    Public Sub 仕入先一括変更_同じ食品の行は先頭行の仕入先になる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/18/2027#)
            部品(Of RadioButton)(frm, "grb表示区分_食品順").Checked = True
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000001"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000002"
            Enter(frm, "gct食品コードTO")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            grd.Rows(1).Cells("gcn仕入先コード").Value = 3
            grd.Rows(4).Cells("gcn仕入先コード").Value = 2
            セル移動(frm, 0, "gcn発注数量")
            部品(Of Button)(frm, "gcb仕入先一括変更").PerformClick()
            Assert.Contains("仕入先の一括変更を行います。", dlg.最後)
            Assert.Equal({1, 1, 1, 1, 1}, Enumerable.Range(0, 5).Select(Function(i) CInt(grd.Rows(i).Cells("gcn仕入先コード").Value)).ToArray)
            Assert.Equal("みどり食品", grd.Rows(1).Cells("gct仕入先名").Value)
        End Using
    End Sub

    ''' <summary>F3 on a supplier cell: sub-form F2 changes the supplier of every row of that food.</summary>
    <Fact>
    Public Sub 一括変更_F2で同じ食品の仕入先を替える()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/18/2027#)
            Enter(frm, "gcd使用日TO")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            セル移動(frm, 0, "gcn仕入先コード")
            dlg.操作 = Sub(f)
                           If TypeOf f Is SKYW012YF2 Then
                               部品(Of GrapeCity.Win.Editors.GcNumber)(f, "gcn仕入先コード").Value = 3
                               部品(Of Button)(f, "gcb一括変更").PerformClick()
                           End If
                       End Sub
            部品(Of Button)(frm, "gcb一括変更").PerformClick()
            Dim rice As IEnumerable(Of Integer) = Enumerable.Range(0, grd.RowCount) _
                .Where(Function(i) CStr(grd.Rows(i).Cells("gct食品コード").Value) = "0000001")
            Assert.Equal(3, rice.Count)
            Assert.All(rice, Sub(i) Assert.Equal(3, CInt(grd.Rows(i).Cells("gcn仕入先コード").Value)))
            Assert.Equal("山田精肉", grd.Rows(rice.First).Cells("gct仕入先名").Value)
        End Using
    End Sub

    ''' <summary>食品範囲集計 (clicked right after the load): two clicked rows of one food are summed on the first through
    ''' sub-form F1; rows of different foods are refused.</summary>
    <Fact>
    Public Sub 食品範囲集計_同じ食品の範囲をF1で先頭行にまとめ違う食品は断る()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYW012YF0 = 画面(#1/12/2027#, #1/18/2027#)
            部品(Of RadioButton)(frm, "grb表示区分_食品順").Checked = True
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000001"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000002"
            Enter(frm, "gct食品コードTO")
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = 明細(frm)
            dlg.操作 = Sub(f)
                           If TypeOf f Is SKYW012YF1 Then 部品(Of Button)(f, "gcb集計").PerformClick()
                       End Sub
            部品(Of Button)(frm, "gcb食品範囲集計").PerformClick()
            For Each intRow As Integer In {0, 1}
                セル移動(frm, intRow, "gcn発注数量")
                呼ぶ(frm, "gmrGrid_CellClick", grd, New GrapeCity.Win.MultiRow.CellEventArgs(intRow, grd.Rows(intRow).Cells("gcn発注数量").CellIndex, "gcn発注数量", GrapeCity.Win.MultiRow.CellScope.Row))
            Next
            Assert.Equal(8D, CDec(grd.Rows(0).Cells("gcn発注数量").Value))
            Assert.Equal(0D, CDec(grd.Rows(1).Cells("gcn発注数量").Value))

            セル移動(frm, 2, "gcn発注数量")
            部品(Of Button)(frm, "gcb食品範囲集計").PerformClick()
            For Each intRow As Integer In {2, 3}
                セル移動(frm, intRow, "gcn発注数量")
                呼ぶ(frm, "gmrGrid_CellClick", grd, New GrapeCity.Win.MultiRow.CellEventArgs(intRow, grd.Rows(intRow).Cells("gcn発注数量").CellIndex, "gcn発注数量", GrapeCity.Win.MultiRow.CellScope.Row))
            Next
            Assert.Contains("選択範囲の食品は同一食品、規格でなくてはなりません。", dlg.最後)
        End Using
    End Sub

End Class

''' <summary>Reaching the screens' controls and handlers as their events do, and plain SQL for checks (shared by the
''' screen tests of parts 034 and 050).</summary>
Friend Module 画面操作

    ''' <summary>A control or other member of a form by its name.</summary>
    Friend Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    ''' <summary>Runs a procedure of a form (an event handler as its event calls it).</summary>
    Friend Sub 呼ぶ(ByVal obj As Object, ByVal name As String, ParamArray args As Object())
        Dim m As MethodInfo = obj.GetType.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic) _
            .First(Function(x) x.Name = name AndAlso x.GetParameters.Length = args.Length)
        m.Invoke(obj, args)
    End Sub

    ''' <summary>A mouse click on a check box or radio button (it toggles and raises Click).</summary>
    Friend Sub クリック(ByVal ctl As Control)
        呼ぶ(ctl, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Friend Function 接続() As MySqlConnection
        Dim ini As Dictionary(Of String, String) = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ItsAppBase.ini")) _
            .Where(Function(s) s.Contains("=") AndAlso Not s.StartsWith(";")) _
            .ToDictionary(Function(s) s.Split("="c)(0).Trim, Function(s) s.Substring(s.IndexOf("="c) + 1).Trim)
        Dim cn As New MySqlConnection(New MySqlConnectionStringBuilder With {.Server = ini("Server"), .Port = CUInt(ini("Port")),
            .Database = ini("Database"), .UserID = ini("User"), .Password = ini("Password"), .CharacterSet = "utf8mb4"}.ConnectionString)
        cn.Open()
        Return cn
    End Function

    ''' <summary>One value read (or a statement run) with parameters @p0, @p1 ….</summary>
    Friend Function SQL(ByVal strSQL As String, ByVal ParamArray prm As Object()) As Object
        Using cn As MySqlConnection = 接続(), cmd As New MySqlCommand(strSQL, cn)
            For i As Integer = 0 To prm.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, prm(i))
            Next
            Return cmd.ExecuteScalar
        End Using
    End Function

    ''' <summary>Keeps copies of tables and puts them back when disposed.</summary>
    Friend NotInheritable Class 退避
        Implements IDisposable
        Private ReadOnly cn As MySqlConnection = 接続()
        Private ReadOnly 表 As String()
        Public Sub New(ByVal ParamArray tables As String())
            表 = tables
            For Each t As String In 表
                Using cmd As New MySqlCommand("CREATE TEMPORARY TABLE `bk_" & t & "` AS SELECT * FROM `" & t & "`", cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            For Each t As String In 表
                Using cmd As New MySqlCommand("DELETE FROM `" & t & "`; INSERT INTO `" & t & "` SELECT * FROM `bk_" & t & "`", cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
            cn.Dispose()
        End Sub
    End Class

End Module

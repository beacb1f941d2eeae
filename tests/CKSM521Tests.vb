Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>CKSM521 食品検収簿(対象別) (part 008) on the orders of January 12-13 2027 (db/data/22_orders.sql).</summary>
Public Class CKSM521Tests

#Region "helpers"
    ''' <summary>
    ''' Looks up a property first and falls back to a field of the same name; the flags include
    ''' non-public instance members, so the form's private controls can be reached by name.
    ''' </summary>
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As CKSM521F0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Function 文字(ByVal frm As CKSM521F0, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Sub 押す(ByVal frm As CKSM521F0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        ' Processes pending window messages, so work queued by the click is done before the test
        ' checks its results.
        Application.DoEvents()
    End Sub

    ''' <summary>The form as CKSM521BE opens it, on a site ordering per target (PARHACPTN 2, the screen's condition),
    ''' with January 12-13 2027 entered.</summary>
    Private Shared Function 画面() As CKSM521F0
        起動("CKSM521")
        ' Every FDPARAF row is set to 2 before the form is created, because the screen only
        ' accepts input when this value is 2 (see the test below that sets 1).
        SQL("UPDATE FDPARAF SET PARHACPTN = 2")
        Dim frm As New CKSM521F0
        frm.コマンドライン引数 = {"CKSM521"}
        frm.Show()
        ' Lets the form's load handling run first, so the dates entered next replace its defaults
        ' rather than being overwritten by them.
        Application.DoEvents()
        数値(frm, "gcn開始年").Value = 2027
        数値(frm, "gcn開始月").Value = 1
        数値(frm, "gcn開始日").Value = 12
        数値(frm, "gcn終了日").Value = 13
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Excel writes one sheet per use day (or per supplier): the target names, and per supplier and food the
    ''' ordered quantity by target with its total.</summary>
    <Fact>
    Public Sub EXCEL表_改頁条件ごとのシートに検収簿を書く()
        ' Using disposes in reverse order, so the form is closed before the dialog responder and
        ' 退避 are disposed.
        Using 退避 As New 退避("FDPARAF"), dlg As New ダイアログ応答, frm As CKSM521F0 = 画面()
            ' Removes any earlier workbook, so the file opened below can only come from this
            ' click.
            File.Delete(出力())
            押す(frm, "gcbEXCEL表")
            Assert.Contains("作成を開始します。", dlg.表示(0))
            Using wb As New XLWorkbook(出力())
                ' The default break gives one sheet per use day, named yyyymmdd: 12 and 13 January
                ' give 20270112 and 20270113.
                Assert.Equal({"20270112", "20270113"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
                Dim ws As IXLWorksheet = wb.Worksheet(1)
                ' Expected values and cell addresses are paired by position, so B2 must read the
                ' centre name, F4 職員, and so on.
                Assert.Equal({"中央学校給食センター", "職員", "その他", "1/12", "株式会社みどり食品", "米", "10kg袋", "10"},
                             {"B2", "F4", "I4", "A5", "C5", "D5", "E5", "J5"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
            End Using
            部品(Of RadioButton)(frm, "gcc仕入先毎").Checked = True
            部品(Of CheckBox)(frm, "gcc食品略名使用").Checked = False
            押す(frm, "gcbEXCEL表")
            ' The second export writes to the same path, now broken per supplier and with short
            ' food names off.
            Using wb As New XLWorkbook(出力())
                Assert.Equal({"001_みどり食品", "002_さくら青果", "003_山田精肉"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
                ' D5 now shows the full name 精白米 where the first export showed 米.
                Assert.Equal("精白米", wb.Worksheet(1).Cell("D5").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>Suppliers From above To and days without orders are told; a site not ordering per target is warned at start
    ''' and the screen stays locked.</summary>
    <Fact>
    Public Sub 入力チェック_仕入先範囲_注文のない日_対象別でない発注()
        Using 退避 As New 退避("FDPARAF"), dlg As New ダイアログ応答
            Using frm As CKSM521F0 = 画面()
                File.Delete(出力())
                数値(frm, "gcn開始仕入先コード").Value = 3
                数値(frm, "gcn終了仕入先コード").Value = 1
                押す(frm, "gcbEXCEL表")
                ' From 3 above To 1 gives exactly one dialog, with no start prompt after it.
                Assert.Single(dlg.表示)
                数値(frm, "gcn開始仕入先コード").Value = 0
                数値(frm, "gcn終了仕入先コード").Value = 9999999
                数値(frm, "gcn開始月").Value = 2
                押す(frm, "gcbEXCEL表")
                ' February has no orders, so the export ends with the no-data message and writes
                ' no file.
                Assert.Equal("食品検収簿|データがありませんでした。", dlg.最後)
                Assert.False(File.Exists(出力()))
            End Using
            ' This runs after the first form is disposed; the new form below is created without
            ' 画面, so PARHACPTN stays 1.
            SQL("UPDATE FDPARAF SET PARHACPTN = 1")
            起動("CKSM521")
            Using frm As New CKSM521F0
                frm.Show()
                Application.DoEvents()
                Assert.Contains("発注対象区分=2:対象別", dlg.最後)
                ' With the site not ordering per target, the supplier From field stays disabled
                ' after the warning.
                Assert.False(数値(frm, "gcn開始仕入先コード").Enabled)
            End Using
        End Using
    End Sub

    ''' <summary>Double-click on the supplier From opens the supplier list and takes the chosen supplier.</summary>
    <Fact>
    Public Sub 検索_仕入先一覧から選んだ仕入先を入れる()
        Using 退避 As New 退避("FDPARAF"), dlg As New ダイアログ応答, frm As CKSM521F0 = 画面()
            ' Runs on the list dialog when it opens and selects the grid's second row; the test
            ' expects supplier code 2 to come back.
            dlg.操作 = Sub(f)
                           Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).First
                           dgv.CurrentCell = dgv.Rows(1).Cells(0)
                       End Sub
            frm.ActiveControl = 数値(frm, "gcn開始仕入先コード")
            ' The non-public double-click handler is called through reflection, with the supplier
            ' From field as the sender.
            frm.GetType.GetMethod("HeadControls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn開始仕入先コード"), EventArgs.Empty})
            Assert.Contains("仕入先一覧", dlg.最後)
            Assert.Equal(2D, 数値(frm, "gcn開始仕入先コード").Value)
        End Using
    End Sub

    ''' <summary>取消 asks, then restores the defaults; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using 退避 As New 退避("FDPARAF"), frm As CKSM521F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                ' Cancel leaves the entered year 2027 in place.
                Assert.Equal(2027D, 数値(frm, "gcn開始年").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                ' OK restores the form's default year, 2026, in place of the 2027 entered by 画面.
                Assert.Equal(2026D, 数値(frm, "gcn開始年").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

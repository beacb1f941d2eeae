Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>CKSM231C 対象別献立指示書 (parts 006 + 007) on the January 2027 school menus of school 1 (db/data/21_school_menus.sql).</summary>
Public Class CKSM231CTests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As CKSM231CF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Function 文字(ByVal frm As CKSM231CF0, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Sub 押す(ByVal frm As CKSM231CF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as CKSM231CBE opens it (orders per school), school 1, lunch, 2027/01/12-13.</summary>
    Private Shared Function 画面() As CKSM231CF0
        起動("CKSM231C")
        Dim frm As New CKSM231CF0
        frm.コマンドライン引数 = {"CKSM231C"}
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn学校コード").Value = 1
        数値(frm, "gcn期間日FR").Value = 12
        数値(frm, "gcn期間日TO").Value = 13
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Excel writes one sheet per day and meal: the target, date, menu, head counts, and per food the amount,
    ''' purchase quantity and preparation.</summary>
    <Fact>
    Public Sub EXCEL出力_日と食事ごとのシートに指示書を書く()
        Using dlg As New ダイアログ応答, frm As CKSM231CF0 = 画面()
            File.Delete(出力())
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(出力())
                Assert.Equal({"20270112_昼", "20270113_昼"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
                Dim ws As IXLWorksheet = wb.Worksheet("20270112_昼")
                Assert.Equal({"中央一小", "ごはん　肉じゃが", "122", "20", "ごはん", "　　精白米", "10kg袋", "80", "31.2", "kg", "炊飯する"},
                             {"B2", "C4", "O3", "Q4", "B8", "B9", "E9", "F9", "J9", "L9", "S9"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.Equal("1月12日(火)", ws.Cell("D3").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>仕入先を印字する puts each food's supplier in the line's last column, a seasoning marked with ※.</summary>
    <Fact>
    Public Sub EXCEL出力_仕入先印字で食品の仕入先を書く()
        Using 退避 As New 退避("FDFODMST"), dlg As New ダイアログ応答, frm As CKSM231CF0 = 画面()
            SQL("UPDATE FDFODMST SET FODCTL = 9 WHERE FODKEY = '0000008'")
            部品(Of CheckBox)(frm, "chk仕入先印字フラグ").Checked = True
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("20270112_昼")
                Assert.Equal({"", "みどり食品", "さくら青果", "※  さくら青果"}, {"M8", "M9", "M13", "M14"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
            End Using
        End Using
    End Sub

    ''' <summary>Ordering per target (PARHACPTN 2): target 2 gives one sheet per day and meal with the eaters and purchase
    ''' quantities of its schools 1 and 2 summed.</summary>
    <Fact>
    Public Sub EXCEL出力_対象別発注では対象の学校を合計する()
        Using 退避 As New 退避("FDPARAF"), dlg As New ダイアログ応答
            SQL("UPDATE FDPARAF SET PARHACPTN = 2")
            Using frm As CKSM231CF0 = 画面()
                数値(frm, "gcn対象区分").Value = 2
                押す(frm, "gcbExcel")
                Using wb As New XLWorkbook(出力())
                    Assert.Equal({"20270112_昼", "20270113_昼"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
                    Dim ws As IXLWorksheet = wb.Worksheet("20270112_昼")
                    Assert.Equal({"小学校", "184", "32", "　　精白米", "80", "47.28"},
                                 {"B2", "O3", "Q4", "B9", "F9", "J9"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>No school and a day past the month's end stop with the screen's guide; a period without menus is told.</summary>
    <Fact>
    Public Sub 入力チェック_学校なし_日付誤り_献立のない期間()
        Using dlg As New ダイアログ応答, frm As CKSM231CF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn学校コード").Value = 0
            押す(frm, "gcbExcel")
            Assert.Equal("学校コードなし。再入力", 文字(frm, "gcf操作案内1"))
            数値(frm, "gcn学校コード").Value = 1
            数値(frm, "gcn期間日TO").Value = 32
            押す(frm, "gcbExcel")
            Assert.Equal("日付の入力が正しくありません。", 文字(frm, "gcf操作案内1"))
            Assert.Empty(dlg.表示)
            数値(frm, "gcn期間日FR").Value = 1
            数値(frm, "gcn期間日TO").Value = 5
            押す(frm, "gcbExcel")
            Assert.Equal({"対象別献立指示書|該当データがありません。"}, dlg.表示.ToArray)
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>Double-click on the school code opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答, frm As CKSM231CF0 = 画面()
            dlg.操作 = Sub(f)
                           Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).First
                           dgv.CurrentCell = dgv.Rows(2).Cells(0)
                       End Sub
            frm.ActiveControl = 数値(frm, "gcn学校コード")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コード"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal(3D, 数値(frm, "gcn学校コード").Value)
        End Using
    End Sub

    ''' <summary>取消 asks, then restores the defaults; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using frm As CKSM231CF0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                Assert.Equal(1D, 数値(frm, "gcn学校コード").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.Equal(0D, 数値(frm, "gcn学校コード").Value)
                Assert.Equal(1D, 数値(frm, "gcn期間日FR").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

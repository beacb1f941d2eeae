Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>NGSNA120 献立指示書 (part 029, with 011's ISHIS040_EC0) on the school daily menus of school 1
''' (db/data/21_school_menus.sql) on the days of trial 2027011, and their orders' suppliers (22_orders.sql).</summary>
Public Class NGSNA120Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As NGSNA120F0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub 押す(ByVal frm As NGSNA120F0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as NGSNA120BE opens it (period 2027/01/01-31), school 1 and trial 2027011 entered.</summary>
    Private Shared Function 画面() As NGSNA120F0
        起動("NGSNA120")
        Dim frm As New NGSNA120F0
        frm.コマンドライン引数 = {"NGSNA120"}
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn学校コード").Value = 1
        数値(frm, "gcn試案コード").Value = 2027011
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Excel writes one sheet per date and meal (the template page removed), the day's foods with the amount
    ''' for the school's eaters; suppliers only when 印字する is chosen.</summary>
    <Fact>
    Public Sub EXCEL出力_日と食事ごとのシートに食品を書き購入先は選んだときだけ()
        Using dlg As New ダイアログ応答, frm As NGSNA120F0 = 画面()
            File.Delete(出力())
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(出力())
                Assert.Equal({"20270112_昼_000", "20270113_昼_000", "20270114_昼_000", "20270115_昼_000", "20270118_昼_000"},
                             wb.Worksheets.Select(Function(w) w.Name).ToArray)
                Dim ws As IXLWorksheet = wb.Worksheet("20270112_昼_000")
                Assert.Equal("ごはん　肉じゃが", ws.Cell("A20").GetString)
                Assert.Equal("（ 火 ）", ws.Cell("A11").GetString)
                Assert.Equal({"", "精白米", "80", "31.2", "Kg"}, {"C15", "D15", "G15", "L15", "M15"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
            End Using
            部品(Of RadioButton)(frm, "grb印字する").Checked = True
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("20270112_昼_000")
                Assert.Equal("みどり食品", ws.Cell("C15").GetString)
                Assert.Equal("山田精肉", ws.Cell("C17").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>A sheet's first line prints its food, amount and count even when the last line of the sheet before had
    ''' the same keys (here the days' milk lines alone).</summary>
    <Fact>
    Public Sub EXCEL出力_シートの先頭行は前のシートと同じ食品でも書く()
        起動("NGSNA120")
        Using dlg As New ダイアログ応答, da As New DataAccess, prm As New DataParam_SQLServer, dt As New DataTable
            prm.Add_In("@iグループコード", 0)
            prm.Add_In("@i学校コード", 1)
            prm.Add_In("@i期間FR", #1/1/2027#)
            prm.Add_In("@i期間TO", #1/31/2027#)
            prm.Add_In("@i試案コード", 2027011)
            prm.Add_In("@i食品名", 0)
            prm.Add_In("@i購入先", 0)
            Assert.Equal(SysConst.Returns.OK, da.SP_GetData("NGSNA120S000Get対象データ", prm, dt))
            For Each dr As DataRow In dt.Select("SCODE <> '0000003'")
                dt.Rows.Remove(dr)
            Next
            Using ec As New ISHIS040_EC0
                Assert.Equal(SysConst.Returns.Success, ec.Export(dt))
            End Using
            Using wb As New XLWorkbook(出力())
                Assert.Equal(5, wb.Worksheets.Count)
                For Each ws As IXLWorksheet In wb.Worksheets
                    Assert.Equal({"牛乳", "200", "1"}, {"D15", "G15", "I15"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Next
            End Using
        End Using
    End Sub

    ''' <summary>An unknown school and a period without menus stop with the screen's message, writing nothing.</summary>
    <Fact>
    Public Sub 入力チェック_学校不明_献立のない期間()
        Using dlg As New ダイアログ応答, frm As NGSNA120F0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn学校コード").Value = 9
            押す(frm, "gcbExcel")
            Assert.Contains("学校コード", dlg.最後)
            数値(frm, "gcn学校コード").Value = 1
            数値(frm, "gcn期間月").Value = 2
            数値(frm, "gcn期間日TO").Value = 28
            押す(frm, "gcbExcel")
            Assert.Contains("該当データがありません", dlg.最後)
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>Double-click on the school code opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答, frm As NGSNA120F0 = 画面()
            dlg.操作 = Sub(f)
                           Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).FirstOrDefault
                           If dgv IsNot Nothing Then dgv.CurrentCell = dgv.Rows(2).Cells(0)
                       End Sub
            frm.ActiveControl = 数値(frm, "gcn学校コード")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コード"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.表示.First)
            Assert.Equal(3D, 数値(frm, "gcn学校コード").Value)
            Assert.Equal("中央中学校", 部品(Of Control)(frm, "gcr学校名称").Text)
        End Using
    End Sub

    ''' <summary>取消 asks, then clears the school; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了()
        Using dlg As New ダイアログ応答, frm As NGSNA120F0 = 画面()
            押す(frm, "gcb取消")
            Assert.Equal(0D, 数値(frm, "gcn学校コード").Value)
        End Using
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As NGSNA120F0 = 画面()
            押す(frm, "gcb終了")
            Assert.NotEqual("", dlg.最後)
            Assert.True(frm.Visible)
        End Using
    End Sub
End Class

Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>CALDARIX 給食物資注文書 (parts 025 + 026) on the January 2027 orders (db/data/22_orders.sql) placed with the
''' 給食会 (supplier 1 = FDPARAF.PARKENKYUCD), ordered per school (PARHACPTN 1).</summary>
Public Class CALDARIXTests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As CALDARIXF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub 押す(ByVal frm As CALDARIXF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as CALDARIXBE opens it (processing month 2027/01).</summary>
    Private Shared Function 画面() As CALDARIXF0
        起動("CALDARIX")
        Dim frm As New CALDARIXF0
        frm.コマンドライン引数 = {"CALDARIX"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Excel writes one page per order group for school 1: header, then one line per day and food.</summary>
    <Fact>
    Public Sub EXCEL_学校の月の注文を分類ごとのページに書く()
        Using dlg As New ダイアログ応答, frm As CALDARIXF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn学校コード").Value = 1
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("注文書")
                Assert.Equal("中央第一小学校", ws.Cell("F6").GetString)
                Assert.Equal("一般物資", ws.Cell("D10").GetString)
                Assert.Equal({"1/12", "精白米", "10kg袋", "4", "袋"}, {"B12", "C12", "E12", "G12", "I12"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.Equal("牛乳・乳製品", ws.Cell("D48").GetString)
                Assert.Equal("牛乳", ws.Cell("C50").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>No school, an unknown school and a month without orders stop with the screen's message, writing nothing.</summary>
    <Fact>
    Public Sub 入力チェック_学校なし_学校不明_注文のない月()
        Using dlg As New ダイアログ応答, frm As CALDARIXF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn学校コード").Value = 0
            押す(frm, "gcbExcel")
            Assert.Contains("学校コード", dlg.最後)
            数値(frm, "gcn学校コード").Value = 9
            押す(frm, "gcbExcel")
            Assert.Contains("学校コード", dlg.最後)
            数値(frm, "gcn学校コード").Value = 1
            数値(frm, "gcn対象月").Value = 2
            押す(frm, "gcbExcel")
            Assert.Contains("該当データがありません", dlg.最後)
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>Double-click on the school code opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答, frm As CALDARIXF0 = 画面()
            dlg.操作 = Sub(f)
                           Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).FirstOrDefault
                           If dgv IsNot Nothing Then dgv.CurrentCell = dgv.Rows(2).Cells(0)
                       End Sub
            frm.ActiveControl = 数値(frm, "gcn学校コード")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コード"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.表示.First)
            Assert.Equal(3D, 数値(frm, "gcn学校コード").Value)
            Assert.Equal("中央中学校", 部品(Of Control)(frm, "gcr学校名").Text)
        End Using
    End Sub

    ''' <summary>終了 asks before the form closes: Cancel keeps it open.</summary>
    <Fact>
    Public Sub 終了_確認で取消すと閉じない()
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As CALDARIXF0 = 画面()
            押す(frm, "gcb終了")
            Assert.NotEqual("", dlg.最後)
            Assert.True(frm.Visible)
        End Using
    End Sub
End Class

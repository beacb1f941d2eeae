Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>NGSNA140 学校給食予定献立表 (part 002) on the January 2027 school menus of schools 1-3
''' (db/data/21_school_menus.sql).</summary>
Public Class NGSNA140Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As NGSNA140F0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Function 文字(ByVal frm As NGSNA140F0, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Sub 押す(ByVal frm As NGSNA140F0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as NGSNA140BE opens it: the processing month 2027/01 and its first school with menus.</summary>
    Private Shared Function 画面() As NGSNA140F0
        起動("NGSNA140")
        Dim frm As New NGSNA140F0
        frm.コマンドライン引数 = {"NGSNA140"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Excel writes the month's menu of school 1: header, and one line per food with its nutrients (fat
    ''' FODSEIBN5 + FODSEIBN6, as ELRENOR100 prints it).</summary>
    <Fact>
    Public Sub EXCEL表_学校の月の献立を食品ごとに書く()
        Using dlg As New ダイアログ応答, frm As NGSNA140F0 = 画面()
            File.Delete(出力())
            押す(frm, "gcbよてい表作表")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("予定献立表")
                Assert.Equal("2027年1月", ws.Cell("B2").GetString)
                Assert.Equal("中央学校給食センター", ws.Cell("F2").GetString)
                Assert.Equal("中央第一小学校", ws.Cell("I2").GetString)
                Assert.Equal({"1/12", "ごはん　肉じゃが", "ごはん", "精白米", "80", "米・大麦類", "273.6"},
                             {"A5", "C5", "D5", "E5", "F5", "G5", "H5"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.Equal("0.7", ws.Cell("J5").GetString)
                Assert.Equal("", ws.Cell("A6").GetString)
                Assert.Equal("1/13", ws.Cell("A11").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>An unknown school, a blank year and a month without menus each stop the export with the screen's guide.</summary>
    <Fact>
    Public Sub 入力チェック_学校なし_年なし_献立のない月は案内を出し出力しない()
        Using dlg As New ダイアログ応答, frm As NGSNA140F0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn学校コード").Value = 9
            押す(frm, "gcbよてい表作表")
            Assert.Equal("学校コードなし。再入力", 文字(frm, "gcf操作案内1"))
            数値(frm, "gcn学校コード").Value = 1
            数値(frm, "gcn摘要年").Value = Nothing
            押す(frm, "gcbよてい表作表")
            Assert.Equal("摘要年を入力してください。", 文字(frm, "gcf操作案内1"))
            数値(frm, "gcn摘要年").Value = 2027
            数値(frm, "gcn摘要月").Value = 2
            押す(frm, "gcbよてい表作表")
            Assert.Equal("指定の献立情報がありません。", 文字(frm, "gcf操作案内1"))
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>Next / previous step through the schools that have menus in the month, and say so past the end.</summary>
    <Fact>
    Public Sub 次前表示_献立のある学校を順に移り端では知らせる()
        Using dlg As New ダイアログ応答, frm As NGSNA140F0 = 画面()
            Assert.Equal(1D, 数値(frm, "gcn学校コード").Value)
            押す(frm, "gcb次表示")
            Assert.Equal(2D, 数値(frm, "gcn学校コード").Value)
            Assert.Equal("中央第二小学校", 文字(frm, "gcf学校名称"))
            押す(frm, "gcb次表示")
            押す(frm, "gcb次表示")
            Assert.Equal(3D, 数値(frm, "gcn学校コード").Value)
            Assert.Contains("学校別日別献立情報がありません。", dlg.最後)
            押す(frm, "gcb前表示")
            Assert.Equal(2D, 数値(frm, "gcn学校コード").Value)
        End Using
    End Sub

    ''' <summary>Double-click on the school code opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答, frm As NGSNA140F0 = 画面()
            dlg.操作 = Sub(f)
                           Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).First
                           dgv.CurrentCell = dgv.Rows(2).Cells(0)
                       End Sub
            frm.ActiveControl = 数値(frm, "gcn学校コード")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コード"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal(3D, 数値(frm, "gcn学校コード").Value)
            Assert.Equal("中央中学校", 文字(frm, "gcf学校名称"))
        End Using
    End Sub

    ''' <summary>取消 asks, then restores the month and school of the start; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using frm As NGSNA140F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                数値(frm, "gcn摘要月").Value = 3
                押す(frm, "gcb取消")
                Assert.Equal(3D, 数値(frm, "gcn摘要月").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.Equal(1D, 数値(frm, "gcn摘要月").Value)
                Assert.Equal(1D, 数値(frm, "gcn学校コード").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>ZENVOVEL 見積り依頼書(見本品添付) (parts 009 + 010) on the January 2027 estimate lines (db/data/22_orders.sql).</summary>
Public Class ZENVOVELTests

#Region "helpers"
    ''' <summary>
    ''' A property of the name is taken before a field, public or not; a name that is neither makes
    ''' the field lookup return Nothing, so the call throws instead of returning a default.
    ''' </summary>
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As ZENVOVELF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Function 文字(ByVal frm As ZENVOVELF0, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Sub 押す(ByVal frm As ZENVOVELF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        ' Messages the click queued are processed here, before the test checks the screen or the
        ' file.
        Application.DoEvents()
    End Sub

    ''' <summary>The form as ZENVOVELBE opens it: the processing month 2027/01 and every order group.</summary>
    Private Shared Function 画面() As ZENVOVELF0
        起動("ZENVOVEL")
        Dim frm As New ZENVOVELF0
        ' The arguments are set before Show, so the form has them from its first display.
        frm.コマンドライン引数 = {"ZENVOVEL"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function 出力() As String
        ' Each test deletes this path before clicking, so a workbook found afterwards can only
        ' come from that click.
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>The screen lists the order groups; Excel writes the estimate lines of the chosen groups, one page per group.</summary>
    <Fact>
    Public Sub EXCEL表_選んだ発注群の見積り依頼を書く()
        Using dlg As New ダイアログ応答, frm As ZENVOVELF0 = 画面()
            Dim lst As ListBox = 部品(Of ListBox)(frm, "gcl発注群")
            Assert.Equal({"01 一般物資", "02 肉・魚", "03 青果", "04 牛乳・乳製品"}, lst.Items.Cast(Of Object).Select(Function(o) lst.GetItemText(o)).ToArray)
            File.Delete(出力())
            数値(frm, "gcn発注群FR").Value = 2
            数値(frm, "gcn発注群TO").Value = 3
            押す(frm, "gcbEXCEL表")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("見積り依頼書")
                ' Group 2's page holds the month heading, group number, name and its first
                ' estimate line in row 6.
                Assert.Equal({"2027　年　01　月分", "2", "肉・魚", "1", "豚肉　もも　1kgパック", "90", "パック", "要"},
                             {"D2", "B3", "B4", "B6", "D6", "G6", "I6", "L6"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                ' Group 3's cells sit 31 rows below group 2's (B3 to B34, B4 to B35, D6 to D37),
                ' one page block per group.
                Assert.Equal({"3", "青果", "たまねぎ　10kg箱"}, {"B34", "B35", "D37"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
            End Using
        End Using
    End Sub

    ''' <summary>Groups From above To stop with the screen's guide; a range without estimate lines is told.</summary>
    <Fact>
    Public Sub 入力チェック_発注群範囲_見積のない範囲()
        Using dlg As New ダイアログ応答, frm As ZENVOVELF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn発注群FR").Value = 3
            数値(frm, "gcn発注群TO").Value = 1
            押す(frm, "gcbEXCEL表")
            ' A reversed range, such as 3 to 1, is reported only in the guide label, so no dialog
            ' is recorded.
            Assert.Equal("発注群の範囲が不適切です。", 文字(frm, "gcf操作案内1_S7"))
            Assert.Empty(dlg.表示)
            数値(frm, "gcn発注群FR").Value = 5
            数値(frm, "gcn発注群TO").Value = 9
            押す(frm, "gcbEXCEL表")
            ' Groups 5 to 9 pass the range check but have no estimate lines, so a message box
            ' tells it and no workbook is written.
            Assert.Contains("該当データがありません。", dlg.最後)
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>取消 asks, then resets the range to all groups; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using frm As ZENVOVELF0 = 画面()
            数値(frm, "gcn発注群FR").Value = 2
            ' Cancel to the confirmation leaves the entered From value of 2 unchanged and keeps
            ' the form open.
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                Assert.Equal(2D, 数値(frm, "gcn発注群FR").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                ' After OK the range returns to 0 to 99, which covers every order group.
                Assert.Equal(0D, 数値(frm, "gcn発注群FR").Value)
                Assert.Equal(99D, 数値(frm, "gcn発注群TO").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

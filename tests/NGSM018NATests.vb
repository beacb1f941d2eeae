Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>NGSM018NA 献立表(案)複合表示 (part 027) on trial 2027011 (db/data/20_trials.sql), target 2 小学校.</summary>
Public Class NGSM018NATests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As NGSM018NAF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub 押す(ByVal frm As NGSM018NAF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as NGSM018NABE opens it (trial of the next month, 2027011), print days 12 to 15.</summary>
    Private Shared Function 画面() As NGSM018NAF0
        起動("NGSM018NA")
        Dim frm As New NGSM018NAF0
        frm.コマンドライン引数 = {"NGSM018NA"}
        frm.Show()
        Application.DoEvents()
        数値(frm, "gcn印刷日日FR").Value = 12
        数値(frm, "gcn印刷日日TO").Value = 15
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Excel writes the trial's days, dishes and foods; with 配合内訳 the blend's children follow their food,
    ''' and ひらがな gives the hiragana names.</summary>
    <Fact>
    Public Sub EXCEL表_日ごとの料理と食品を書き配合内訳とひらがなを反映する()
        Using dlg As New ダイアログ応答, frm As NGSM018NAF0 = 画面()
            Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
            File.Delete(出力())
            押す(frm, "gcbEXCEL表")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("献立表")
                Assert.Equal("令和9年1月　献立", ws.Cell("B2").GetString)
                Assert.Equal("小学校", ws.Cell("B3").GetString)
                Assert.Equal({"1/12", "火", "ごはん", "精白米", "80"}, {"A6", "B6", "C6", "D6", "E6"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.Equal("たまねぎ", ws.Cell("D8").GetString)
                Assert.Equal("にんじん", ws.Cell("D9").GetString)
            End Using
            部品(Of CheckBox)(frm, "gcc印刷").Checked = True
            部品(Of RadioButton)(frm, "gccひらがな").Checked = True
            押す(frm, "gcbEXCEL表")
            Using wb As New XLWorkbook(出力())
                Dim ws As IXLWorksheet = wb.Worksheet("献立表")
                Assert.Equal("にくじゃが", ws.Cell("C7").GetString)
                Assert.Equal("　（にんじん）", ws.Cell("D9").GetString)
                Assert.Equal("10", ws.Cell("E9").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>A trial that does not exist, a range whose start is after its end and a month other than the current or
    ''' the next stop with the screen's message, writing nothing.</summary>
    <Fact>
    Public Sub 入力チェック_試案なし_範囲逆転_対象外の月()
        Using dlg As New ダイアログ応答, frm As NGSM018NAF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcnスケジュールNo").Value = 9999999
            押す(frm, "gcbEXCEL表")
            Assert.Contains("該当データがありません", dlg.最後)
            数値(frm, "gcnスケジュールNo").Value = 2027011
            数値(frm, "gcn印刷日日FR").Value = 16
            dlg.表示.Clear()
            押す(frm, "gcbEXCEL表")
            Assert.Single(dlg.表示)
            数値(frm, "gcn印刷日日FR").Value = 12
            数値(frm, "gcn印刷日月").Value = 3
            dlg.表示.Clear()
            押す(frm, "gcbEXCEL表")
            Assert.DoesNotContain(dlg.表示, Function(s) s.Contains("作成を開始します"))
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>Double-click on the trial code opens the trial list; the chosen trial fills its print range.</summary>
    <Fact>
    Public Sub 検索_献立試案一覧から選んだ試案の日付を入れる()
        Using dlg As New ダイアログ応答, frm As NGSM018NAF0 = 画面()
            数値(frm, "gcnスケジュールNo").Value = 0
            数値(frm, "gcn印刷日日FR").Value = Nothing
            frm.ActiveControl = 数値(frm, "gcnスケジュールNo")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcnスケジュールNo"), EventArgs.Empty})
            Assert.NotEmpty(dlg.表示)
            Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
            Assert.Equal(12D, 数値(frm, "gcn印刷日日FR").Value)
            Assert.Equal(18D, 数値(frm, "gcn印刷日日TO").Value)
        End Using
    End Sub

    ''' <summary>取消 asks, then restores the target, trial and month and blanks the days; 終了 asks before closing.</summary>
    <Fact>
    Public Sub 取消と終了()
        Using dlg As New ダイアログ応答, frm As NGSM018NAF0 = 画面()
            数値(frm, "gcn対象コード").Value = 3
            押す(frm, "gcb取消")
            Assert.Equal(2D, 数値(frm, "gcn対象コード").Value)
            Assert.Null(数値(frm, "gcn印刷日日FR").Value)
        End Using
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As NGSM018NAF0 = 画面()
            押す(frm, "gcb終了")
            Assert.NotEqual("", dlg.最後)
            Assert.True(frm.Visible)
        End Using
    End Sub
End Class

Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>ELRENOR700 献立食品調査表 (parts 042 + 043) on the trial 2027011 of January 2027 (db/data/20_trials.sql).</summary>
Public Class ELRENOR700Tests

#Region "helpers"
    Private Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As Form, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Sub Enter(ByVal frm As Form, ByVal name As String)
        frm.GetType.GetMethod("Body_Controls_KeyDown", flg).Invoke(frm, {数値(frm, name), New KeyEventArgs(Keys.Enter)})
    End Sub

    Private Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
    End Sub

    ''' <summary>The form as ELRENOR700BE opens it (print settings filled), shown, with Enter on the trial it proposes.</summary>
    Private Shared Function 画面() As ELRENOR700F0
        起動("ELRENOR700")
        Dim frm As New ELRENOR700F0
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.プレビュー, Common.GetProgramID("ELRENOR700"), prm)
        frm.W印刷設定 = prm
        frm.Show()
        Application.DoEvents()
        Enter(frm, "gcnスケジュールNo")
        Return frm
    End Function

    Private Shared ReadOnly 印刷先 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
#End Region

    ''' <summary>The form proposes the processing month's trial, whose Enter brings its month; preview (F4) shows the
    ''' survey and print writes its pages.</summary>
    <Fact>
    Public Sub リスト_プレビューと印刷は試案の調査表を出す()
        For Each f As String In If(Directory.Exists(印刷先), Directory.GetFiles(印刷先, "ELRENOR700_*"), New String() {})
            File.Delete(f)
        Next
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR700F0 = 画面()
            Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
            Assert.Equal(2027D, 数値(frm, "gcn摘要年").Value)
            Assert.Equal(1D, 数値(frm, "gcn摘要月").Value)
            Assert.True(キー(frm, Keys.F4))
            Assert.Contains("献立食品調査表", dlg.最後)
            押す(frm, "gcb印刷")
        End Using
        Assert.NotEmpty(Directory.GetFiles(印刷先, "ELRENOR700_*.png"))
    End Sub

    ''' <summary>Excel (F3, after the confirmation) writes the sheet from the template: the month, trial and allergen names
    ''' in the header, then per menu its line (day, weekday, name) and its dishes with the allergen marks.</summary>
    <Fact>
    Public Sub EXCEL表_試案の調査表をシートに書く()
        Dim strFile As String = Path.Combine(Common.KONPath, Common.v8ExcelName)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR700F0 = 画面()
            strFile = Path.Combine(Common.KONPath, Common.v8ExcelName)
            If File.Exists(strFile) Then File.Delete(strFile)
            Assert.True(キー(frm, Keys.F3))
            Assert.Contains("作成を開始します。", dlg.表示(0))
        End Using
        Using wb As New XLWorkbook(strFile)
            Dim ws As IXLWorksheet = wb.Worksheet("Sheet1")
            Assert.Equal(1, wb.Worksheets.Count)
            Assert.Equal("2027 年 1 月度", ws.Cell("B2").GetString)
            Assert.Equal("2027011", ws.Cell("H2").GetString)
            Assert.Equal("えび", ws.Cell("J3").GetString)
            Assert.Equal("12", ws.Cell("A4").GetString)
            Assert.Equal("ごはん　肉じゃが", ws.Cell("E4").GetString)
            Assert.Equal("肉じゃが", ws.Cell("F6").GetString)
            Assert.Equal("●", ws.Cell("AC6").GetString)
        End Using
    End Sub

    ''' <summary>The trial's 44 lines fill two pages of 32: each page's header carries its own page number.</summary>
    <Fact>
    Public Sub EXCEL表_各ページに頁番号を書く()
        Dim strFile As String = Path.Combine(Common.KONPath, Common.v8ExcelName)
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR700F0 = 画面()
            strFile = Path.Combine(Common.KONPath, Common.v8ExcelName)
            If File.Exists(strFile) Then File.Delete(strFile)
            押す(frm, "gcbEXCEL表")
        End Using
        Using wb As New XLWorkbook(strFile)
            Dim ws As IXLWorksheet = wb.Worksheet("Sheet1")
            Assert.Equal({"1", "2"}, {"AI2", "AI37"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
        End Using
    End Sub

    ''' <summary>A trial code that does not exist in the month is refused: nothing is read, the focus goes back to it.
    ''' The search fills the code and the trial's month.</summary>
    <Fact>
    Public Sub 検索と入力チェック_存在しない試案は受け付けず一覧から選べる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As ELRENOR700F0 = 画面()
            数値(frm, "gcnスケジュールNo").Value = 9999999
            Enter(frm, "gcnスケジュールNo")
            Assert.Same(数値(frm, "gcnスケジュールNo"), frm.ActiveControl)
            押す(frm, "gcbプレビュー")
            Assert.Empty(dlg.表示)
            Assert.Same(数値(frm, "gcnスケジュールNo"), frm.ActiveControl)

            数値(frm, "gcn摘要年").Value = Nothing
            frm.ActiveControl = 数値(frm, "gcnスケジュールNo")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", flg).Invoke(frm, {数値(frm, "gcnスケジュールNo"), EventArgs.Empty})
            Assert.Contains("献立試案一覧", dlg.最後)
            Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
            Assert.Equal(2027D, 数値(frm, "gcn摘要年").Value)
        End Using
    End Sub

    ''' <summary>取消 asks first: Cancel keeps the input, OK clears it; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に消去し閉じる()
        Using frm As ELRENOR700F0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                押す(frm, "gcb取消")
                Assert.Equal(2027011D, 数値(frm, "gcnスケジュールNo").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.Equal(0D, 数値(frm, "gcnスケジュールNo").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

''' <summary>A function key pressed on a shown form (shared by the ELRENOR700, SKYS041 and SKYW012Y tests).</summary>
Friend Module ファンクションキー
    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11" (ByVal d As IntPtr, ByVal w As IntPtr, ByVal revert As Integer, ByVal t As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal d As IntPtr) As Integer

    ''' <summary>The form takes the input focus (with no window manager, that makes it the active form), then the key
    ''' goes through its GcShortcut1: True when the form handled it, False when the key is not registered.</summary>
    Friend Function キー(ByVal frm As Form, ByVal key As Keys) As Boolean
        Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(d, frm.Handle, 2, IntPtr.Zero)
        XCloseDisplay(d)
        Return 部品(Of GrapeCity.Win.Editors.GcShortcut)(frm, "GcShortcut1").ProcessKey(frm, key)
    End Function
End Module

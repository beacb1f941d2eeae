Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>Helpers of the MYZMI110-160 tests: the screens' controls by name, and the written workbook.</summary>
Public MustInherit Class MYZMI画面
    Protected Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Protected Shared Function 数値(ByVal frm As Form, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Protected Shared Sub 押す(ByVal frm As Form, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The double-click of a field (its look-up), with the field active as the user leaves it.</summary>
    Protected Shared Sub ダブルクリック(ByVal frm As Form, ByVal name As String)
        Dim ctl As Control = 部品(Of Control)(frm, name)
        frm.ActiveControl = ctl
        frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {ctl, EventArgs.Empty})
    End Sub

    ''' <summary>The form as its *BE opens it after Common.Startup, shown.</summary>
    Protected Shared Function 画面(Of T As {Form, New})(ByVal strID As String) As T
        起動(strID)
        Dim frm As New T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>The output workbook, deleted before the job writes it.</summary>
    Protected Shared Function 出力(ByVal strName As String) As String
        Dim strFile As String = Path.Combine(Common.KONPath, strName)
        File.Delete(strFile)
        Return strFile
    End Function

    ''' <summary>F9 clears the field after OK; F10 keeps the screen on Cancel and closes it after OK.</summary>
    Protected Shared Sub 取消と終了(ByVal frm As Form, ByVal strField As String)
        数値(frm, strField).Value = 99
        Using dlg As New ダイアログ応答(DialogResult.OK)
            押す(frm, "gcb取消")
            Assert.Contains("入力内容を取り消します。", dlg.最後)
        End Using
        Assert.NotEqual(99D, 数値(frm, strField).Value)
        Using dlg As New ダイアログ応答(DialogResult.Cancel)
            押す(frm, "gcb終了")
            Assert.Contains("終了します。", dlg.最後)
        End Using
        Assert.True(frm.Visible)
        Using dlg As New ダイアログ応答(DialogResult.OK)
            押す(frm, "gcb終了")
        End Using
        Assert.False(frm.Visible)
    End Sub
End Class

''' <summary>MYZMI110 栄養管理報告書 (part 014) on the school menus of January 2027 (保健所 year 2026/6-2027/2).</summary>
Public Class MYZMI110Tests
    Inherits MYZMI画面
    ''' <summary>The center total fills 表 (report date, address) and 裏 (standard and average per target); per
    ''' school gives a page each; a year outside the 保健所 years is refused and a year without menus has 0 pages.</summary>
    <Fact>
    Public Sub 実行_報告書を頁ごとに書き誤りは案内する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI110F0 = 画面(Of MYZMI110F0)("MYZMI110")
            Dim strFile As String = 出力("栄養管理報告書.xlsx")
            押す(frm, "gcb実行")
            Using wb As New XLWorkbook(strFile)
                Assert.Equal("令和9年4月1日", wb.Worksheet("表").Cell("G5").GetString)
                Assert.Equal(SysFile.Address, wb.Worksheet("表").Cell("G9").GetString)
                Dim ws As IXLWorksheet = wb.Worksheet("裏")
                Assert.Equal("中央学校給食センター", ws.Cell("B2").GetString)
                Assert.Equal("650 kcal", ws.Cell("B16").GetString)
                Assert.Equal("429", ws.Cell("C16").GetString)
                Assert.Equal("830 kcal", ws.Cell("F16").GetString)
            End Using

            数値(frm, "gcn処理選択").Value = 2
            押す(frm, "gcb実行")
            Using wb As New XLWorkbook(strFile)
                Assert.Equal("中央第二小学校", wb.Worksheet("裏").Cell("B32").GetString)
                Assert.Equal("中央中学校", wb.Worksheet("裏").Cell("B62").GetString)
            End Using

            数値(frm, "gcn対象年1").Value = 2024
            押す(frm, "gcb実行")
            Assert.StartsWith("対象年月指定エラー", 部品(Of Control)(frm, "gcf操作案内1").Text)
            Dim intCount As Integer = dlg.表示.Count
            数値(frm, "gcn対象年1").Value = 2025
            押す(frm, "gcb実行")
            Assert.Equal(intCount + 1, dlg.表示.Count)
            Assert.Contains("該当データがありません。", dlg.最後)
        End Using
    End Sub

    ''' <summary>集計方法 2 counts school 2's menu without staple (2026-11-30) as a serving day, 3 adds its nutrients but
    ''' not the day; センター学校 1 leaves out the centre's own school 4 (中学校).</summary>
    <Fact>
    Public Sub 実行_主食なし献立とセンター学校は指定どおり集計する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI110F0 = 画面(Of MYZMI110F0)("MYZMI110")
            Dim strFile As String = 出力("栄養管理報告書.xlsx")
            Dim 実績 = Function(int集計方法 As Integer, intセンター学校 As Integer) As String()
                         数値(frm, "gcn集計方法").Value = int集計方法
                         数値(frm, "gcnセンター学校").Value = intセンター学校
                         押す(frm, "gcb実行")
                         Using wb As New XLWorkbook(strFile)
                             Return {wb.Worksheet("裏").Cell("C16").GetString, wb.Worksheet("裏").Cell("G16").GetString}
                         End Using
                     End Function
            Assert.Equal({"429", "525"}, 実績(1, 2))
            Assert.Equal({"413", "525"}, 実績(2, 2))
            Assert.Equal({"454", "525"}, 実績(3, 2))
            Assert.Equal({"413", "514"}, 実績(2, 1))
        End Using
    End Sub

    <Fact>
    Public Sub 一覧表示と取消と終了()
        Using frm As MYZMI110F0 = 画面(Of MYZMI110F0)("MYZMI110")
            Using dlg As New ダイアログ応答(DialogResult.OK)
                ダブルクリック(frm, "gcn範囲指定FR")
                Assert.Contains("学校", dlg.最後)
            End Using
            Assert.Equal(1D, 数値(frm, "gcn範囲指定FR").Value)
            取消と終了(frm, "gcn範囲指定TO")
        End Using
    End Sub
End Class

''' <summary>MYZMI120 週報 (part 016) for school 1 on 12-18 January 2027.</summary>
Public Class MYZMI120Tests
    Inherits MYZMI画面
    Private Shared Sub 日付(ByVal frm As MYZMI120F0, ParamArray days As Integer())
        数値(frm, "gcn対象年").Value = 2027
        数値(frm, "gcn対象月").Value = 1
        For i As Integer = 0 To 4
            数値(frm, "gcn対象日" & (i + 1)).Value = days(i)
        Next
    End Sub

    ''' <summary>Create writes each day's sheet with the foods' origins, the standard, the intake per food class, the
    ''' staples and the share of each origin per day (精白米 and 豚肉 県内産, さば 外国産); the same day twice is refused,
    ''' and days without menus end with the no-data message.</summary>
    <Fact>
    Public Sub 作成_週報の各頁を書き誤りは案内する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI120F0 = 画面(Of MYZMI120F0)("MYZMI120")
            ダブルクリック(frm, "gcn学校コード")
            Assert.Equal(1D, 数値(frm, "gcn学校コード").Value)
            日付(frm, 18, 12, 13, 14, 15)
            Dim strFile As String = 出力("週報様式_中央第一小学校2027年度01月.xlsx")
            押す(frm, "gcb作成")
            Assert.True(File.Exists(strFile), String.Join(" / ", dlg.表示))
            Using wb As New XLWorkbook(strFile)
                Dim ws As IXLWorksheet = wb.Worksheet("1日目")
                Assert.Equal(370, ws.Cell("I4").GetValue(Of Integer))
                Assert.Equal("ごはん", ws.Cell("A10").GetString)
                Assert.Equal("米", ws.Cell("C10").GetString)
                Assert.Equal("県内産", ws.Cell("D10").GetString)
                Assert.Equal("国内産", ws.Cell("D15").GetString)
                Assert.Equal("中央第一小学校", wb.Worksheet("5日目").Cell("R3").GetString)
                Assert.Equal(3, wb.Worksheet("その1").Cell("N17").GetValue(Of Integer))
                Assert.Equal(650, wb.Worksheet("その1").Cell("AB16").GetValue(Of Integer))
                Assert.Equal(80, wb.Worksheet("その2").Cell("K12").GetValue(Of Integer))
                Assert.Equal("食パン", wb.Worksheet("その3").Cell("T11").GetString)
                ' 地域, 県内, 国内 and 輸入 of the 12th (ごはん 肉じゃが) and the 13th (食パン さば)
                Dim 割合 = Function(r As Integer) {"U", "W", "AA", "AC"}.Select(Function(c) wb.Worksheet("その3").Cell(c & r).GetValue(Of Decimal))
                Assert.Equal({0D, 27.5D, 72.5D, 0D}, 割合(10))
                Assert.Equal({0D, 0D, 81.7D, 18.3D}, 割合(12))
            End Using

            日付(frm, 12, 12, 13, 14, 15)
            押す(frm, "gcb作成")
            Assert.StartsWith("この日付は指定済です", 部品(Of Control)(frm, "gcf操作案内2").Text)
            日付(frm, 4, 5, 6, 7, 8)
            押す(frm, "gcb作成")
            Assert.Contains("該当データがありません。", dlg.最後)
        End Using
    End Sub

    ''' <summary>A dish without foods as the last line of the 12th: the week is still written, that day's lines as they
    ''' are.</summary>
    <Fact>
    Public Sub 作成_食品のない料理で終わる日も書く()
        Using 退避 As New 退避("FDSYUKAL"), dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI120F0 = 画面(Of MYZMI120F0)("MYZMI120")
            SQL("INSERT INTO FDSYUKAL (SDMYMD, SDMCODE, SDMTAIKB, SDMSYOKB, SDMKONKB, SDMYOBIKBN1, SDMFUBAN, SDMRCODE, SDMSCODE, SDMRYORIMEI) " &
                "VALUES ('2027-01-12', 1, 2, 2, 0, 1, 9, 3, '0000000', '豆腐とキャベツのすまし汁')")
            ダブルクリック(frm, "gcn学校コード")
            日付(frm, 18, 12, 13, 14, 15)
            Dim strFile As String = 出力("週報様式_中央第一小学校2027年度01月.xlsx")
            押す(frm, "gcb作成")
            Assert.True(File.Exists(strFile), String.Join(" / ", dlg.表示))
            Using wb As New XLWorkbook(strFile)
                Assert.Equal("肉じゃが", wb.Worksheet("1日目").Cell("A11").GetString)
                Assert.Equal("牛乳", wb.Worksheet("1日目").Cell("A15").GetString)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub 取消と終了_確認してから()
        Using frm As MYZMI120F0 = 画面(Of MYZMI120F0)("MYZMI120")
            取消と終了(frm, "gcn学校コード")
        End Using
    End Sub
End Class

''' <summary>MYZMI130 予定及び実施献立表 (part 018) for trial 2027011, 小学校.</summary>
Public Class MYZMI130Tests
    Inherits MYZMI画面
    ''' <summary>Excel writes a sheet per week with each weekday's menu, pupils, foods and totals; without the
    ''' pupils option the quantities stay empty; an unknown trial is refused with the screen's message.</summary>
    <Fact>
    Public Sub EXCEL出力_週ごとの献立表を書き未登録の試案は案内する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI130F0 = 画面(Of MYZMI130F0)("MYZMI130")
            Dim strFile As String = 出力("予定及び実施献立表.xlsx")
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(strFile)
                Assert.False(wb.Worksheets.Contains("原本"))
                Dim ws As IXLWorksheet = wb.Worksheet("2027.01.12～")
                Assert.Equal("小学校", ws.Cell("A1").GetString)
                Assert.Equal("12日", ws.Cell("G2").GetString)
                Assert.Equal(559, ws.Cell("I2").GetValue(Of Integer))
                Assert.Equal("ごはん　肉じゃが", ws.Cell("F3").GetString)
                Assert.Equal("米", ws.Cell("F7").GetString)
                Assert.Equal(44.72D, ws.Cell("H7").GetValue(Of Decimal))
                Assert.Equal(474, ws.Cell("G47").GetValue(Of Integer))
                Assert.Equal("豆腐(大豆)", wb.Worksheet("2027.01.12～").Cell("K8").GetString)
                Assert.True(wb.Worksheets.Contains("2027.01.18～"))
            End Using

            部品(Of RadioButton)(frm, "gcc印字しない").Checked = True
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(strFile)
                Assert.True(wb.Worksheet("2027.01.12～").Cell("H7").IsEmpty)
            End Using

            数値(frm, "gcn献立スケジュールNo").Value = 2027019
            押す(frm, "gcbExcel")
            Assert.Contains("試案", dlg.最後)
        End Using
    End Sub

    <Fact>
    Public Sub 検索と取消と終了()
        Using frm As MYZMI130F0 = 画面(Of MYZMI130F0)("MYZMI130")
            数値(frm, "gcn献立スケジュールNo").Value = 99
            Using dlg As New ダイアログ応答(DialogResult.OK)
                ダブルクリック(frm, "gcn献立スケジュールNo")
            End Using
            Assert.Equal(2027011D, 数値(frm, "gcn献立スケジュールNo").Value)
            取消と終了(frm, "gcn献立スケジュールNo")
        End Using
    End Sub
End Class

''' <summary>MYZMI140 給食日誌 (part 020) for trial 2027011, 小学校, January 2027.</summary>
Public Class MYZMI140Tests
    Inherits MYZMI画面
    ''' <summary>Create (after its question) writes a sheet per day: menu, pupils, dishes and foods with suppliers
    ''' and allergens; a range without trial days ends with the no-data message.</summary>
    <Fact>
    Public Sub 作成_日ごとの日誌を書き空の期間は案内する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI140F0 = 画面(Of MYZMI140F0)("MYZMI140")
            Dim strFile As String = 出力("給食日誌.xlsx")
            押す(frm, "gcb作成")
            Using wb As New XLWorkbook(strFile)
                Assert.Equal({"1月12日", "1月13日", "1月14日", "1月15日", "1月18日"}, wb.Worksheets.Select(Function(s) s.Name).ToArray)
                Dim ws As IXLWorksheet = wb.Worksheet("1月12日")
                Assert.Equal("2027/01/12(火)", ws.Cell("B3").GetString)
                Assert.Equal(559, ws.Cell("G3").GetValue(Of Integer))
                Assert.Equal("ごはん", ws.Cell("A6").GetString)
                Assert.Equal("米", ws.Cell("B6").GetString)
                Assert.Equal("山田精肉", ws.Cell("D7").GetString)
                Assert.Equal("豚肉", ws.Cell("E7").GetString)
                Assert.True(ws.Cell("A8").IsEmpty)
            End Using

            数値(frm, "gcn期間日TO").Value = 5
            押す(frm, "gcb作成")
            Assert.Contains("該当データがありません。", dlg.最後)
        End Using
    End Sub

    <Fact>
    Public Sub 検索と取消と終了()
        Using frm As MYZMI140F0 = 画面(Of MYZMI140F0)("MYZMI140")
            数値(frm, "gcn試案コード").Value = 99
            Using dlg As New ダイアログ応答(DialogResult.OK)
                ダブルクリック(frm, "gcn試案コード")
            End Using
            Assert.Equal(2027011D, 数値(frm, "gcn試案コード").Value)
            取消と終了(frm, "gcn試案コード")
        End Using
    End Sub
End Class

''' <summary>MYZMI150 食品単価表 (part 021) on the deliveries and orders of January 2027.</summary>
Public Class MYZMI150Tests
    Inherits MYZMI画面
    ''' <summary>Create writes the prices of the period's deliveries under their food classes, and of the orders
    ''' when chosen; the opening period (December) holds none and ends with the no-data message.</summary>
    <Fact>
    Public Sub 作成_納入と発注の単価表を書き空の期間は案内する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI150F0 = 画面(Of MYZMI150F0)("MYZMI150")
            押す(frm, "gcb作成")
            Assert.Contains("該当データがありません。", dlg.最後)

            For Each name As String In {"gcn期間年FR", "gcn期間年TO"}
                数値(frm, name).Value = 2027
            Next
            For Each name As String In {"gcn期間月FR", "gcn期間月TO"}
                数値(frm, name).Value = 1
            Next
            Dim strFile As String = 出力("食品単価表.xlsx")
            押す(frm, "gcb作成")
            Using wb As New XLWorkbook(strFile)
                Dim ws As IXLWorksheet = wb.Worksheet("食品単価表")
                Assert.Equal("納入データ", ws.Cell("G2").GetString)
                Assert.Equal("【米・大麦類】", ws.Cell("C8").GetString)
                Assert.True(ws.Cell("G8").IsEmpty)
                Assert.Equal(1, ws.Cell("B9").GetValue(Of Integer))
                Assert.Equal("米", ws.Cell("C9").GetString)
                Assert.Equal(4500, ws.Cell("G9").GetValue(Of Integer))
                Assert.Equal(486, ws.Cell("I9").GetValue(Of Integer))
            End Using

            部品(Of RadioButton)(frm, "rdo発注データ").Checked = True
            部品(Of RadioButton)(frm, "rdo正式名").Checked = True
            押す(frm, "gcb作成")
            Using wb As New XLWorkbook(strFile)
                Assert.Equal("発注データ", wb.Worksheet("食品単価表").Cell("G2").GetString)
                Assert.Equal("精白米", wb.Worksheet("食品単価表").Cell("C9").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>A period or a food range given backwards stops at its message: the job is not started.</summary>
    <Fact>
    Public Sub 作成_逆の期間と食品範囲は案内して止まる()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI150F0 = 画面(Of MYZMI150F0)("MYZMI150")
            For Each name As String In {"gcn期間年FR", "gcn期間年TO"}
                数値(frm, name).Value = 2027
                数値(frm, name.Replace("年", "月")).Value = 1
            Next
            数値(frm, "gcn期間日FR").Value = 14
            数値(frm, "gcn期間日TO").Value = 12
            押す(frm, "gcb作成")
            Assert.StartsWith("食品単価表|", Assert.Single(dlg.表示))

            数値(frm, "gcn期間日FR").Value = 12
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000009"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000001"
            押す(frm, "gcb作成")
            Assert.Equal(2, dlg.表示.Count)
            Assert.Contains("食品コードの開始・終了コード大小", dlg.最後)
        End Using
    End Sub

    <Fact>
    Public Sub 検索と取消と終了()
        Using frm As MYZMI150F0 = 画面(Of MYZMI150F0)("MYZMI150")
            Using dlg As New ダイアログ応答(DialogResult.OK)
                ダブルクリック(frm, "gct食品コードFR")
            End Using
            Assert.Equal("0000001", 部品(Of Control)(frm, "gct食品コードFR").Text)
            取消と終了(frm, "gcn期間日FR")
        End Using
    End Sub
End Class

''' <summary>MYZMI160 献立アレルギー詳細表 (part 023) for trial 2027011, 小学校, January 2027.</summary>
Public Class MYZMI160Tests
    Inherits MYZMI画面
    ''' <summary>Excel writes a sheet per day with the allergen names across, each food's allergens and a mark under
    ''' them; an unknown trial is refused.</summary>
    <Fact>
    Public Sub EXCEL出力_日ごとのアレルギー表を書き未登録の試案は案内する()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As MYZMI160F0 = 画面(Of MYZMI160F0)("MYZMI160")
            Dim strFile As String = 出力("献立アレルギー詳細表.xlsx")
            押す(frm, "gcbExcel")
            Using wb As New XLWorkbook(strFile)
                Assert.False(wb.Worksheets.Contains("原本"))
                Dim ws As IXLWorksheet = wb.Worksheet("1月13日")
                Assert.Equal("中央学校給食センター", ws.Cell("Y3").GetString)
                Assert.Equal("えび", ws.Cell("J5").GetString)
                Assert.Equal("食パン　さばの塩焼き", ws.Cell("C2").GetString)
                Assert.Equal("食パン", ws.Cell("C12").GetString)
                Assert.Equal("小麦・乳", ws.Cell("D12").GetString)
                Assert.Equal("○", ws.Cell("L12").GetString)
                Assert.True(ws.Cell("K12").IsEmpty)
            End Using

            数値(frm, "gcn試案コード").Value = 2027019
            押す(frm, "gcbExcel")
            Assert.Contains("該当する試案スケジュールがありません。", dlg.最後)
        End Using
    End Sub

    <Fact>
    Public Sub 検索と取消と終了()
        Using frm As MYZMI160F0 = 画面(Of MYZMI160F0)("MYZMI160")
            数値(frm, "gcn試案コード").Value = 99
            Using dlg As New ダイアログ応答(DialogResult.OK)
                ダブルクリック(frm, "gcn試案コード")
            End Using
            Assert.Equal(2027011D, 数値(frm, "gcn試案コード").Value)
            取消と終了(frm, "gcn試案コード")
        End Using
    End Sub
End Class

Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>OKYM601 A表取込 (part 030) with samples/A表.xlsb (an Open XML book under the screen's .xlsb name: the Excel
''' stand-in reads Open XML only), and 013's KMMM601_EC0.Import.</summary>
Public Class OKYM601Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Sub 押す(ByVal frm As OKYM601F0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as OKYM601BE opens it.</summary>
    Private Shared Function 画面() As OKYM601F0
        起動("OKYM601")
        Dim frm As New OKYM601F0
        frm.コマンドライン引数 = {"OKYM601"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>The newest CSV in FileOutPath whose name ends with strTail, as text, or "" when there is none.</summary>
    Private Shared Function CSV(ByVal strTail As String, ByVal dtm以降 As Date) As String
        Dim f As FileInfo = New DirectoryInfo(Common.FileOutPath).GetFiles("*" & strTail) _
            .Where(Function(x) x.LastWriteTime >= dtm以降.AddSeconds(-1)).OrderBy(Function(x) x.LastWriteTime).LastOrDefault
        Return If(f Is Nothing, "", File.ReadAllText(f.FullName, Text.Encoding.GetEncoding("shift_jis")))
    End Function

    ''' <summary>Writes a book with the given sheets (name → rows from A1) under an .xlsb name.</summary>
    Private Shared Function 本(ByVal ParamArray sheets As Tuple(Of String, String()())()) As String
        Dim strPath As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".xlsb")
        Using wb As New XLWorkbook, fs As FileStream = File.Create(strPath)
            For Each s In sheets
                Dim ws As IXLWorksheet = wb.Worksheets.Add(s.Item1)
                For r As Integer = 0 To s.Item2.Length - 1
                    For c As Integer = 0 To s.Item2(r).Length - 1
                        ws.Cell(r + 1, c + 1).SetValue(s.Item2(r)(c))
                    Next
                Next
            Next
            wb.SaveAs(fs)
        End Using
        Return strPath
    End Function
#End Region

    ''' <summary>Import registers the sheet's specs and blends, writes the rejected rows, the 給食会CD duplicates and
    ''' reports the blends off 100 %.</summary>
    <Fact>
    Public Sub 取込_A表を登録し取込エラーと重複を書き配合を知らせる()
        Using 退避 As New 退避("FDKIKKFL", "FDBUNKAI", "FDFODMST"), dlg As New ダイアログ応答, frm As OKYM601F0 = 画面()
            Dim dtm As Date = Date.Now
            Assert.EndsWith(Path.Combine("samples", "A表.xlsb"), 部品(Of Control)(frm, "gctファイル名").Text)
            押す(frm, "gcb実行")
            Assert.Contains(dlg.表示, Function(s) s.Contains("A表取り込み処理が終了しました。"))
            Assert.Contains("配合の割合が100%でないものが1件存在します。", dlg.最後)
            Assert.Equal("K0011", SQL("SELECT KIKKYUFODCD FROM FDKIKKFL WHERE KIKFODCD = '0000011' AND KIKSURYO = 300"))
            Assert.Equal(125D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKFODCD = '0000011' AND KIKSURYO = 300")))
            Assert.Equal("0000005:60.000,0000004:40.000", SQL("SELECT GROUP_CONCAT(BUNKOCODE, ':', BUNGANYUU ORDER BY GYONO) FROM FDBUNKAI WHERE BUNSCODE = '0000006'"))
            Dim strErr As String = CSV("取込エラー.csv", dtm)
            Assert.Contains("9999999", strErr)
            Assert.Contains("0000009", strErr)
            Assert.Contains("0000012", CSV("給食会CD重複エラー.csv", dtm))
        End Using
    End Sub

    ''' <summary>With the child-code check off, a share without a child food is read past, not rejected.</summary>
    <Fact>
    Public Sub 取込_配合子チェックなしでは子のない割合を読み飛ばす()
        Using 退避 As New 退避("FDKIKKFL", "FDBUNKAI", "FDFODMST"), dlg As New ダイアログ応答, frm As OKYM601F0 = 画面()
            Dim dtm As Date = Date.Now
            部品(Of CheckBox)(frm, "chk配合子食品コード").Checked = False
            押す(frm, "gcb実行")
            Assert.Equal("K0009", SQL("SELECT KIKKYUFODCD FROM FDKIKKFL WHERE KIKFODCD = '0000009' AND KIKSURYO = 10000"))
            Assert.DoesNotContain("0000009", CSV("取込エラー.csv", dtm))
        End Using
    End Sub

    ''' <summary>配合CSV writes the blends off 100 % (たまねぎ 90 %).</summary>
    <Fact>
    Public Sub 配合CSV_割合が100でない配合を書く()
        Using dlg As New ダイアログ応答, frm As OKYM601F0 = 画面()
            Dim dtm As Date = Date.Now
            押す(frm, "gcb配合CSV")
            Assert.Contains("作成しました。", dlg.最後)
            Assert.Contains("0000007,たまねぎ,0,0000008", CSV("_配合.csv", dtm))
        End Using
    End Sub

    ''' <summary>A missing file, another extension, a book without the sheet and an empty sheet each stop with the
    ''' screen's message and register nothing.</summary>
    <Fact>
    Public Sub 入力チェック_ファイルなし_拡張子違い_シートなし_空シート()
        Using dlg As New ダイアログ応答, frm As OKYM601F0 = 画面()
            Dim txt As Control = 部品(Of Control)(frm, "gctファイル名")
            txt.Text = Path.Combine(Path.GetTempPath, "ない.xlsb")
            押す(frm, "gcb実行")
            Assert.Contains("指定場所にファイルが存在しません", dlg.最後)
            txt.Text = Path.ChangeExtension(本(Tuple.Create("A表", {({"x"})})), ".xlsx")
            File.WriteAllText(txt.Text, "")
            押す(frm, "gcb実行")
            Assert.Contains("拡張子xlsbのファイルのみ指定可能です", dlg.最後)
            txt.Text = 本(Tuple.Create("別", {({"x"})}))
            押す(frm, "gcb実行")
            Assert.Contains("指定したシートが存在しません。", String.Join(";", dlg.表示))
            Assert.Contains("取込", dlg.最後)
            txt.Text = 本(Tuple.Create("A表", New String()() {}))
            dlg.表示.Clear()
            押す(frm, "gcb実行")
            Assert.DoesNotContain(dlg.表示, Function(s) s.Contains("A表取り込み処理が終了しました。"))
            Assert.NotEqual("", dlg.最後)
        End Using
    End Sub

    ''' <summary>A double-click on the file name opens the file dialog; the book chosen there fills the file name.</summary>
    <Fact>
    Public Sub ファイル選択_開くで選んだブックがファイル名になる()
        Dim strBook As String = 本(Tuple.Create("A表", {({"x"})}))
        Using dlg As New ダイアログ応答, frm As OKYM601F0 = 画面()
            dlg.操作 = Sub(f) If f.Text = "開く" OrElse f.Text = "Open" Then ファイル指定(f, strBook)
            呼ぶ(frm, "Body_Controls_DoubleClick", 部品(Of Control)(frm, "gctファイル名"), EventArgs.Empty)
            Assert.Equal(strBook, 部品(Of Control)(frm, "gctファイル名").Text)
        End Using
    End Sub

    ''' <summary>取消 restores the default file and the check; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了()
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As OKYM601F0 = 画面()
            Dim txt As Control = 部品(Of Control)(frm, "gctファイル名")
            Dim strDefault As String = txt.Text
            txt.Text = "x"
            部品(Of CheckBox)(frm, "chk配合子食品コード").Checked = False
            押す(frm, "gcb取消")
            Assert.Equal(strDefault, txt.Text)
            Assert.True(部品(Of CheckBox)(frm, "chk配合子食品コード").Checked)
            押す(frm, "gcb終了")
            Assert.NotEqual("", dlg.最後)
            Assert.True(frm.Visible)
        End Using
    End Sub

    ''' <summary>KMMM601_EC0.Import reads its 686-column layout: the title row and the rows from 8 on, the kept columns
    ''' up to the first blank title.</summary>
    <Fact>
    Public Sub KMMM601_EC0_Import_は表題行と8行目以降の残す列を読む()
        起動("OKYM601")
        Dim strPath As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".xlsx")
        Using wb As New XLWorkbook
            Dim ws As IXLWorksheet = wb.Worksheets.Add("履歴")
            ws.Cell(1, 1).SetValue("氏名") : ws.Cell(1, 2).SetValue("区分") : ws.Cell(1, 3).SetValue("捨てる列")
            ws.Cell(1, 14).SetValue("有資格業種")
            ws.Cell(2, 686).SetValue("幅")
            ws.Cell(5, 1).SetValue("読まない行")
            ws.Cell(8, 1).SetValue("山田") : ws.Cell(8, 2).SetValue("1") : ws.Cell(8, 3).SetValue("x") : ws.Cell(8, 14).SetValue("土木")
            wb.SaveAs(strPath)
        End Using
        Dim dt As New DataTable
        Using dlg As New ダイアログ応答, c As New KMMM601_EC0
            Assert.Equal(SysConst.Returns.Normal, c.Import(strPath, "履歴", 1, dt))
            Assert.Equal(SysConst.Returns.Fatal, c.Import(strPath, "ない", 1, New DataTable))
        End Using
        Assert.Equal({"氏名", "区分", "有資格業種"}, dt.Columns.Cast(Of DataColumn).Select(Function(col) col.ColumnName).ToArray)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal({"山田", "1", "土木"}, dt.Rows(0).ItemArray.Select(Function(o) CStr(o)).ToArray)
    End Sub

End Class

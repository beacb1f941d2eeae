Imports System.IO
Imports System.Reflection
Imports ItsAppBase
Imports Xunit

''' <summary>OKYS210 単価連動 (part 031) with samples/単価連動.csv: four price changes of specs with a 給食会CD
''' (db/data/91_OKYS210.sql) and one unknown code.</summary>
Public Class OKYS210Tests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Sub 押す(ByVal frm As OKYS210F0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as OKYS210BE opens it, its print settings filled (preview); loading reads the default CSV.</summary>
    Private Shared Function 画面() As OKYS210F0
        Dim frm As New OKYS210F0
        Assert.Equal(SysConst.Returns.Success, Common.Startup(frm, "OKYS210"))
        Dim prm As New ItsEntity.W印刷設定
        ItsPrintBase.PrintCommon.Startup(ItsPrintBase.PrintCommon.ReportType.Only_A4_Un_Pattern, Common.GetProgramID("OKYS210"), prm)
        frm.W印刷設定 = prm
        frm.コマンドライン引数 = {"OKYS210"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Answers the dialogs and keeps the rows each report preview showed.</summary>
    Private Shared Function 応答(ByVal 帳票 As List(Of DataTable)) As ダイアログ応答
        Dim dlg As New ダイアログ応答
        dlg.操作 = Sub(f)
                     If TypeOf f Is GrapeCity.ActiveReports.ReportViewer Then 帳票.Add(Nothing)
                 End Sub
        Return dlg
    End Function

    Private Shared Function 日付(ByVal frm As OKYS210F0, ByVal name As String) As Date?
        Return 部品(Of GrapeCity.Win.Editors.GcDate)(frm, name).Value
    End Function
#End Region

    ''' <summary>Loading the default CSV shows its period; データチェック previews the check list and changes no price.</summary>
    <Fact>
    Public Sub データチェック_期間を出しチェックリストを表示し単価は変えない()
        Dim 帳票 As New List(Of DataTable)
        Using 退避 As New 退避("FDKIKKFL"), dlg As ダイアログ応答 = 応答(帳票), frm As OKYS210F0 = 画面()
            Assert.Equal(#2/1/2027#, 日付(frm, "gcd変更日FR").Value)
            Assert.Equal(#2/15/2027#, 日付(frm, "gcd変更日TO").Value)
            押す(frm, "gcbデータチェック")
            Assert.Single(帳票)
            Assert.Equal(4500D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0001'")))
        End Using
    End Sub

    ''' <summary>実行 previews the list and sets the new prices (and 終売) of the rows found; the unknown code changes nothing.</summary>
    <Fact>
    Public Sub 実行_見つかった行の単価と終売を更新しチェックリストを表示する()
        Dim 帳票 As New List(Of DataTable)
        Using 退避 As New 退避("FDKIKKFL"), dlg As ダイアログ応答 = 応答(帳票), frm As OKYS210F0 = 画面()
            Dim lngCount As Long = CLng(SQL("SELECT COUNT(*) FROM FDKIKKFL"))
            押す(frm, "gcb実行")
            Assert.Single(帳票)
            Assert.Equal(4600D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0001'")))
            Assert.Equal(260D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0004'")))
            Assert.Equal("1", SQL("SELECT KIKKBN1 FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0010'"))
            Assert.Equal(lngCount, CLng(SQL("SELECT COUNT(*) FROM FDKIKKFL")))
        End Using
    End Sub

    ''' <summary>A missing file, another extension and a CSV without rows each stop with the screen's message and no
    ''' report; rows with a bad price or an impossible date are listed as errors and left unchanged, the good row beside
    ''' them is written.</summary>
    <Fact>
    Public Sub 入力チェック_ファイルなし_拡張子違い_明細なし_単価不正_日付不正()
        Dim 帳票 As New List(Of DataTable)
        Using 退避 As New 退避("FDKIKKFL"), dlg As ダイアログ応答 = 応答(帳票), frm As OKYS210F0 = 画面()
            Dim txt As Control = 部品(Of Control)(frm, "gctファイル名")
            Dim strDir As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(strDir)
            txt.Text = Path.Combine(strDir, "ない.csv")
            押す(frm, "gcb実行")
            Assert.Contains("指定場所にファイルが存在しません", dlg.最後)
            txt.Text = Path.Combine(strDir, "単価.txt")
            File.WriteAllText(txt.Text, "")
            押す(frm, "gcb実行")
            Assert.Contains("拡張子csvのファイルのみ指定可能です", dlg.最後)
            Dim sjis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")
            txt.Text = Path.Combine(strDir, "単価.csv")
            File.WriteAllText(txt.Text, "商品コード,商品名,規格名,変更日,新単価,旧単価,終売区分" & vbCrLf, sjis)
            押す(frm, "gcb実行")
            Assert.Contains("単価連動データがありません", dlg.最後)
            Assert.Empty(帳票)
            File.WriteAllText(txt.Text, "商品コード,商品名,規格名,変更日,新単価,旧単価,終売区分" & vbCrLf &
                              "K0001,精白米,10kg袋,2027/02/01,abc,4500,0" & vbCrLf &
                              "K0004,鶏卵,M玉10個,2027/13/45,260,240,0" & vbCrLf &
                              "K0003,牛乳,200ml,2027/02/01,45,44,0" & vbCrLf, sjis)
            押す(frm, "gcb実行")
            Assert.Single(帳票)
            Assert.Equal(4500D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0001'")))
            Assert.Equal(250D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0004'")))
            Assert.Equal(45D, CDec(SQL("SELECT KIKTANKA FROM FDKIKKFL WHERE KIKKYUFODCD = 'K0003'")))
        End Using
    End Sub

    ''' <summary>A double-click on the file name opens the file dialog; the CSV chosen there fills the file name and,
    ''' confirmed, its period.</summary>
    <Fact>
    Public Sub ファイル選択_開くで選んだCSVを読み期間を出す()
        Dim strCsv As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".csv")
        File.WriteAllText(strCsv, "商品コード,商品名,規格名,変更日,新単価,旧単価,終売区分" & vbCrLf &
                          "K0001,精白米,10kg袋,2027/03/01,4600,4500,0" & vbCrLf &
                          "K0004,鶏卵,M玉10個,2027/03/10,260,240,0" & vbCrLf, Text.Encoding.GetEncoding("shift_jis"))
        Dim 帳票 As New List(Of DataTable)
        Using dlg As ダイアログ応答 = 応答(帳票), frm As OKYS210F0 = 画面()
            dlg.操作 = Sub(f) If f.Text = "開く" OrElse f.Text = "Open" Then ファイル指定(f, strCsv)
            呼ぶ(frm, "Body_Controls_DoubleClick", 部品(Of Control)(frm, "gctファイル名"), EventArgs.Empty)
            Assert.Equal(strCsv, 部品(Of Control)(frm, "gctファイル名").Text)
            Assert.Contains("選択した単価連動ファイルを読み込みます。", dlg.最後)
            Assert.Equal(#3/1/2027#, 日付(frm, "gcd変更日FR").Value)
            Assert.Equal(#3/10/2027#, 日付(frm, "gcd変更日TO").Value)
        End Using
        File.Delete(strCsv)
    End Sub

    ''' <summary>終了 asks before the form closes: Cancel keeps it open.</summary>
    <Fact>
    Public Sub 終了_確認で取消すと閉じない()
        Using dlg As New ダイアログ応答(DialogResult.Cancel), frm As OKYS210F0 = 画面()
            押す(frm, "gcb終了")
            Assert.NotEqual("", dlg.最後)
            Assert.True(frm.Visible)
        End Using
    End Sub
End Class

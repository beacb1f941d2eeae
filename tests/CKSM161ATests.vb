Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>CKSM161A 個人別献立表(アレルギー表示) (parts 004 + 005) on the pupils with allergies of schools 1 and 3
''' (db/data/31_CKSM161A.sql) and the January 2027 school menus.</summary>
Public Class CKSM161ATests

#Region "helpers"
    Private Shared Function 部品(Of T)(ByVal obj As Object, ByVal name As String) As T
        Const flg As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = obj.GetType.GetProperty(name, flg)
        If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
        Return CType(obj.GetType.GetField(name, flg).GetValue(obj), T)
    End Function

    Private Shared Function 数値(ByVal frm As CKSM161AF0, ByVal name As String) As GrapeCity.Win.Editors.GcNumber
        Return 部品(Of GrapeCity.Win.Editors.GcNumber)(frm, name)
    End Function

    Private Shared Function 文字(ByVal frm As CKSM161AF0, ByVal name As String) As String
        Return 部品(Of Control)(frm, name).Text
    End Function

    Private Shared Sub 押す(ByVal frm As CKSM161AF0, ByVal name As String)
        部品(Of Button)(frm, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The form as CKSM161ABE opens it: all schools, lunch, the whole processing month 2027/01.</summary>
    Private Shared Function 画面() As CKSM161AF0
        起動("CKSM161A")
        Dim frm As New CKSM161AF0
        frm.コマンドライン引数 = {"CKSM161A"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function 出力() As String
        Return Path.Combine(Common.KONPath, Common.v8ExcelName)
    End Function
#End Region

    ''' <summary>Create writes one sheet per pupil with allergies: the day's menu, each food's allergens marked under the
    ''' allergen names, and the pupil's own allergens named on the food.</summary>
    <Fact>
    Public Sub 作成_児童ごとのシートに献立とアレルギーを書く()
        Using dlg As New ダイアログ応答, frm As CKSM161AF0 = 画面()
            File.Delete(出力())
            押す(frm, "gcb作成")
            Assert.Contains("作表を開始します。", dlg.表示(0))
            Using wb As New XLWorkbook(出力())
                Assert.Equal({"中央一小_山田　花子", "中央中_佐藤　太郎"}, wb.Worksheets.Select(Function(w) w.Name).ToArray)
                Dim ws As IXLWorksheet = wb.Worksheet(1)
                Assert.Equal({"中央第一小学校", "101", "山田　花子", "1月12日", "小学校", "小麦", "乳"},
                             {"S1", "X1", "AC2", "K3", "F5", "K5", "N5"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.Equal({"牛乳", "牛乳", "乳", "200", "●"}, {"B16", "C16", "D16", "F16", "N16"}.Select(Function(a) ws.Cell(a).GetString).ToArray)
                Assert.True(ws.Cell("B9").Style.Font.Bold)
                Assert.Equal("1月13日", ws.Cell("K49").GetString)
            End Using
        End Using
    End Sub

    ''' <summary>Schools From above To stop silently; meals From above To and a period without menus are told.</summary>
    <Fact>
    Public Sub 入力チェック_学校範囲_食事区分範囲_献立のない期間()
        Using dlg As New ダイアログ応答, frm As CKSM161AF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn学校コードFR").Value = 3
            数値(frm, "gcn学校コードTO").Value = 1
            押す(frm, "gcb作成")
            Assert.Empty(dlg.表示)
            数値(frm, "gcn学校コードFR").Value = 0
            数値(frm, "gcn食事区分FR").Value = 3
            押す(frm, "gcb作成")
            Assert.Contains("食事区分がおかしい。", dlg.最後)
            数値(frm, "gcn食事区分FR").Value = 2
            数値(frm, "gcn期間月").Value = 2
            数値(frm, "gcn期間日TO").Value = 28
            押す(frm, "gcb作成")
            Assert.Contains("該当データがありません。", dlg.最後)
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>作成日 From after To is told in words, and nothing is written.</summary>
    <Fact>
    Public Sub 入力チェック_作成日の開始が終了より後()
        Using dlg As New ダイアログ応答, frm As CKSM161AF0 = 画面()
            File.Delete(出力())
            数値(frm, "gcn期間日FR").Value = 20
            数値(frm, "gcn期間日TO").Value = 10
            押す(frm, "gcb作成")
            Assert.Equal({"個人別献立表(アレルギー表示)作成|入力内容に誤りがあります。"}, dlg.表示.ToArray)
            Assert.False(File.Exists(出力()))
        End Using
    End Sub

    ''' <summary>Double-click on school To opens the school list and takes the chosen school.</summary>
    <Fact>
    Public Sub 検索_学校一覧から選んだ学校を入れる()
        Using dlg As New ダイアログ応答, frm As CKSM161AF0 = 画面()
            dlg.操作 = Sub(f)
                           Dim dgv As DataGridView = f.Controls.OfType(Of DataGridView).First
                           dgv.CurrentCell = dgv.Rows(1).Cells(0)
                       End Sub
            frm.ActiveControl = 数値(frm, "gcn学校コードTO")
            frm.GetType.GetMethod("Body_Controls_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Invoke(frm, {数値(frm, "gcn学校コードTO"), EventArgs.Empty})
            Assert.Contains("学校一覧", dlg.最後)
            Assert.Equal(2D, 数値(frm, "gcn学校コードTO").Value)
        End Using
    End Sub

    ''' <summary>取消 asks, then restores the defaults; 終了 asks before the form closes.</summary>
    <Fact>
    Public Sub 取消と終了_確認の後に初期値へ戻し閉じる()
        Using frm As CKSM161AF0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                数値(frm, "gcn学校コードFR").Value = 3
                押す(frm, "gcb取消")
                Assert.Equal(3D, 数値(frm, "gcn学校コードFR").Value)
                押す(frm, "gcb終了")
                Assert.True(frm.Visible)
            End Using
            Using dlg As New ダイアログ応答(DialogResult.OK)
                押す(frm, "gcb取消")
                Assert.Equal(0D, 数値(frm, "gcn学校コードFR").Value)
                押す(frm, "gcb終了")
                Assert.False(frm.Visible)
            End Using
        End Using
    End Sub

End Class

Imports System.IO
Imports ClosedXML.Excel
Imports ItsAppBase
Imports Xunit

''' <summary>SKYS050 食品配合作成 (part 048) on the sample blends of db/data/50_SKYS050.sql (食パン 100 %, たまねぎ 90 %).</summary>
Public Class SKYS050Tests

#Region "helpers"
    ''' <summary>The form as SKYS050_MainBE opens it, shown.</summary>
    Private Shared Function 画面() As SKYS050_MainF0
        起動("SKYS050")
        Dim frm As New SKYS050_MainF0 With {.コマンドライン引数 = {"SKYS050"}, .IN_食品コード = ""}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A code typed in a header field and Enter.</summary>
    Private Shared Sub コード(ByVal frm As SKYS050_MainF0, ByVal name As String, ByVal strコード As String)
        部品(Of Control)(frm, name).Text = strコード
        呼ぶ(frm, "Head_Controls_KeyDown", 部品(Of Control)(frm, name), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function 明細(ByVal frm As SKYS050_MainF0) As GrapeCity.Win.MultiRow.GcMultiRow
        Return 部品(Of GrapeCity.Win.MultiRow.GcMultiRow)(frm, "gmrGrid")
    End Function

    Private Shared Function 合計(ByVal frm As SKYS050_MainF0) As Decimal
        Return CDec(部品(Of GrapeCity.Win.Editors.GcNumber)(frm, "gctB合計").Value)
    End Function
#End Region

    ''' <summary>Enter on a code shows its blend (an allergen food marked), F1 / F2 move between blended foods, F9 and the
    ''' list dialog start a new food.</summary>
    <Fact>
    Public Sub 読込_配合を表示し前後で配合のある食品へ移り一覧表で選ぶ()
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As SKYS050_MainF0 = 画面()
            コード(frm, "gctH食品コード", "0000002")
            Assert.Equal("食パン", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.Equal("牛乳", 明細(frm).Rows(0).Cells("gcrB食品名").Value)
            Assert.Equal(100D, 合計(frm))
            ' 牛乳 carries an allergen (乳): its code cell is marked.
            Assert.Equal(Color.Yellow, 明細(frm).Rows(0).Cells("gctB食品コード").Style.BackColor)

            部品(Of Button)(frm, "gcb次表示").PerformClick()
            Assert.Equal("0000007", 部品(Of Control)(frm, "gctH食品コード").Text)
            Assert.Equal(90D, 合計(frm))
            部品(Of Button)(frm, "gcb前表示").PerformClick()
            Assert.Equal("0000002", 部品(Of Control)(frm, "gctH食品コード").Text)
            部品(Of Button)(frm, "gcb前表示").PerformClick()
            Assert.Contains("前のデータはありません", dlg.最後)

            ' F9 (confirmed) returns to the header; the list dialog (answered on its first food) starts a new blend.
            部品(Of Button)(frm, "gcb取消").PerformClick()
            Assert.True(部品(Of Control)(frm, "cntHead").Enabled)
            呼ぶ(frm, "Head_Controls_DoubleClick", 部品(Of Control)(frm, "gctH食品コード"), EventArgs.Empty)
            Assert.Equal("精白米", 部品(Of Control)(frm, "gcrH食品名").Text)
            Assert.True(部品(Of Control)(frm, "gctH参照コード").Enabled)
        End Using
    End Sub

    ''' <summary>A blend copied from a reference food is saved (F6) once its short total is confirmed, and deleted (F7);
    ''' an unknown food code is named with question marks, an unknown header code is refused.</summary>
    <Fact>
    Public Sub 登録と削除_参照の配合を確認のうえ保存して消し未登録の食品は示す()
        Using bk As New 退避("FDBUNKAI", "FDFODMST"), frm As SKYS050_MainF0 = 画面()
            Using dlg As New ダイアログ応答(DialogResult.OK)
                コード(frm, "gctH食品コード", "9999999")
                Assert.Contains("食品コード", dlg.最後)
                コード(frm, "gctH食品コード", "0000001")
                コード(frm, "gctH参照コード", "0000002")
                Assert.Equal("0000001", 部品(Of Control)(frm, "gctH食品コード").Text)
                Assert.Equal("鶏卵", 明細(frm).Rows(1).Cells("gcrB食品名").Value)
                明細(frm).Rows(2).Cells("gctB食品コード").Value = "9999999"
                呼ぶ(frm, "Fnc_CHK_B食品コード", 2, True)
                Assert.StartsWith("？？？", CStr(明細(frm).Rows(2).Cells("gcrB食品名").Value))
                明細(frm).Rows(2).Cells("gctB食品コード").Value = ""
                明細(frm).Rows(1).Cells("gcnB配合率").Value = 60D
            End Using
            ' The total of 90 % is asked about: declining saves nothing, confirming saves.
            Using dlg As New ダイアログ応答(DialogResult.Cancel)
                部品(Of Button)(frm, "gcb登録").PerformClick()
                Assert.Contains("按分率が１００％に達していません。", dlg.最後)
            End Using
            Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDBUNKAI WHERE BUNSCODE='0000001'")))
            Using dlg As New ダイアログ応答(DialogResult.OK)
                部品(Of Button)(frm, "gcb登録").PerformClick()
                Assert.Equal(60D, CDec(SQL("SELECT BUNGANYUU FROM FDBUNKAI WHERE BUNSCODE='0000001' AND BUNKOCODE='0000004'")))
                Assert.Equal(1, CInt(SQL("SELECT FODBUNKA FROM FDFODMST WHERE FODKEY='0000001'")))

                コード(frm, "gctH食品コード", "0000001")
                Assert.Equal(90D, 合計(frm))
                部品(Of Button)(frm, "gcb削除").PerformClick()
                Assert.Equal(0L, CLng(SQL("SELECT COUNT(*) FROM FDBUNKAI WHERE BUNSCODE='0000001'")))
                Assert.Equal(0, CInt(SQL("SELECT FODBUNKA FROM FDFODMST WHERE FODKEY='0000001'")))
            End Using
        End Using
    End Sub

    ''' <summary>F3 opens the blend table screen; it writes the blends of the code range to Excel, refuses a reversed
    ''' range, F9 restores the whole range and F10 closes it.</summary>
    <Fact>
    Public Sub 配合表_範囲の配合をEXCELに書き逆の範囲は断る()
        ' F3 on the blend screen opens the table screen; its close confirmation needs a second responder.
        Using dlg As New ダイアログ応答(DialogResult.OK), dlg2 As New ダイアログ応答(DialogResult.OK), frm As SKYS050_MainF0 = 画面()
            部品(Of Button)(frm, "gcbエクセル出力").PerformClick()
            Assert.Contains("食品配合表　作成", dlg.表示.Concat(dlg2.表示))
        End Using
        Using dlg As New ダイアログ応答(DialogResult.OK), frm As New SKYS050_MainF1
            frm.Show()
            Application.DoEvents()
            Dim strFile As String = Path.Combine(Common.KONPath, Common.v8ExcelName)
            File.Delete(strFile)
            部品(Of Control)(frm, "gct食品コードFR").Text = "0000007"
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000001"
            部品(Of Button)(frm, "gcb出力").PerformClick()
            Assert.Equal("食品コードの範囲指定エラー　再入力", 部品(Of Control)(frm, "gcf操作案内2").Text)
            Assert.False(File.Exists(strFile))

            部品(Of Button)(frm, "gcb取消").PerformClick()
            Assert.Equal("9999999", 部品(Of Control)(frm, "gct食品コードTO").Text)
            部品(Of Control)(frm, "gct食品コードTO").Text = "0000002"
            部品(Of Button)(frm, "gcb出力").PerformClick()
            Using wb As New XLWorkbook(strFile)
                Dim ws As IXLWorksheet = wb.Worksheet("食品配合表")
                Assert.Equal("0000002", ws.Cell("A5").GetString)
                Assert.Equal("食パン", ws.Cell("B5").GetString)
                Assert.Equal("牛乳", ws.Cell("D5").GetString)
                Assert.Equal(30D, ws.Cell("E5").GetValue(Of Decimal))
                Assert.Equal("", ws.Cell("A6").GetString)
                Assert.Equal("鶏卵", ws.Cell("D6").GetString)
                Assert.Equal("", ws.Cell("D7").GetString)
            End Using

            部品(Of Button)(frm, "gcb終了").PerformClick()
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

End Class

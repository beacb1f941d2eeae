' Loads one food master record into the maintenance form, saves it back and deletes it, all
' through stored procedures called via DataAccess. A read goes from Fnc_DB_Read食品情報 to
' Sub_SET_Display, which fills the food fields from the first row, and then to Sub_SET_Bアレルギー,
' which sets one allergen check box per row. Sub_SET_Display ends by setting visibility through
' Sub_SET_BEnabled. Allergen captions and their item codes must be loaded first by
' Fnc_DB_Getアレルギー名称 into Pobjアレルギー, because Fnc_DB_Set食品情報 later reads that array to key the
' allergen rows it sends. Display and save share the mode fields Pstr区分3 and Pstr区分4 and must
' agree on their mappings. Option Compare Text makes every string comparison here a text
' comparison, including the "71" to "89" prefix test.
Option Compare Text
Option Explicit On
Option Infer Off

Imports System.Data.SqlClient

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysConst.DispManage
Imports ItsAppBase.SysConst.DispSyohin
Imports ItsAppBase.SysConst.DispHIN
Imports ItsEntityV30.Entity.C各種マスタ
Imports ItsCustomV30.Custom.C各種マスタ

Partial Public Class SKYS040_MainF0
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------*
    '　表示設定　Bアレルギー
    '----------------------------------------------------------------------*
    Private Sub Sub_SET_Bアレルギー(ByVal dttDT As DataTable)

        'メインテーブル
        For Each dtrRow As DataRow In dttDT.Rows

            'ロード
            Dim intHOUCODE As Integer = SysValope.ObjToInt(dtrRow("HOUCODE"))
            ' Only FODARERUGI and ROWNUM drive the display below. A flag of exactly 1 checks the
            ' box whose number equals ROWNUM.
            Dim intARERUGI As Integer = SysValope.ObjToInt(dtrRow("FODARERUGI"))
            Dim intROWNUM As Integer = SysValope.ObjToInt(dtrRow("ROWNUM"))

            '表示
            Select Case SysValope.ObjToInt(dtrRow("ROWNUM"))
                ' ROWNUM picks the box, from 1 to 27; any other value matches no case and that row
                ' is skipped. Boxes are only ever turned on here, never off, so a box that was
                ' already checked stays checked when the flag is 0. Fnc_DB_Read食品情報 therefore runs
                ' Sub_SET_Display, which opens with Sub_CLR_Body, before this method.
                Case 1
                    If intARERUGI = 1 Then gcfアレルギー1.Checked = True
                Case 2
                    If intARERUGI = 1 Then gcfアレルギー2.Checked = True
                Case 3
                    If intARERUGI = 1 Then gcfアレルギー3.Checked = True
                Case 4
                    If intARERUGI = 1 Then gcfアレルギー4.Checked = True
                Case 5
                    If intARERUGI = 1 Then gcfアレルギー5.Checked = True
                Case 6
                    If intARERUGI = 1 Then gcfアレルギー6.Checked = True
                Case 7
                    If intARERUGI = 1 Then gcfアレルギー7.Checked = True
                Case 8
                    If intARERUGI = 1 Then gcfアレルギー8.Checked = True
                Case 9
                    If intARERUGI = 1 Then gcfアレルギー9.Checked = True
                Case 10
                    If intARERUGI = 1 Then gcfアレルギー10.Checked = True
                Case 11
                    If intARERUGI = 1 Then gcfアレルギー11.Checked = True
                Case 12
                    If intARERUGI = 1 Then gcfアレルギー12.Checked = True
                Case 13
                    If intARERUGI = 1 Then gcfアレルギー13.Checked = True
                Case 14
                    If intARERUGI = 1 Then gcfアレルギー14.Checked = True
                Case 15
                    If intARERUGI = 1 Then gcfアレルギー15.Checked = True
                Case 16
                    If intARERUGI = 1 Then gcfアレルギー16.Checked = True
                Case 17
                    If intARERUGI = 1 Then gcfアレルギー17.Checked = True
                Case 18
                    If intARERUGI = 1 Then gcfアレルギー18.Checked = True
                Case 19
                    If intARERUGI = 1 Then gcfアレルギー19.Checked = True
                Case 20
                    If intARERUGI = 1 Then gcfアレルギー20.Checked = True
                Case 21
                    If intARERUGI = 1 Then gcfアレルギー21.Checked = True
                Case 22
                    If intARERUGI = 1 Then gcfアレルギー22.Checked = True
                Case 23
                    If intARERUGI = 1 Then gcfアレルギー23.Checked = True
                Case 24
                    If intARERUGI = 1 Then gcfアレルギー24.Checked = True
                Case 25
                    If intARERUGI = 1 Then gcfアレルギー25.Checked = True
                Case 26
                    If intARERUGI = 1 Then gcfアレルギー26.Checked = True
                Case 27
                    If intARERUGI = 1 Then gcfアレルギー27.Checked = True
            End Select
        Next
    End Sub

    '----------------------------------------------------------------------*
    '　表示設定　全体
    '----------------------------------------------------------------------*
    Private Sub Sub_SET_Display(blnHset As Boolean, dttDT As DataTable)

        'ボディのクリア
        Call Sub_CLR_Body()

        'メインテーブル
        With dttDT.Rows(0)

            '表示
            Dim str参照コード As String = gctH食品コード.Text.TrimEnd
            ' The code box is captured above and taken again after it is overwritten here, so the
            ' tender check further down uses the same code that Sub_SET_BEnabled reads.
            If blnHset = True Then
                gctH食品コード.Text = SysValope.ObjToStr(.Item("FODKEY"))
                str参照コード = gctH食品コード.Text.TrimEnd
                gctH参照コード.Text = String.Empty
            End If
            ' The same table also feeds Sub_SET_Bアレルギー row by row, so only the first row's food
            ' columns are shown here and later rows are ignored. The table must hold at least one
            ' row, which the caller guarantees by calling only on RTN_SUCCESS.
            gctB食品名.Text = SysValope.ObjToStr(.Item("FODNAME"))
            gctBカナ名.Text = SysValope.ObjToStr(.Item("FODKANA"))
            ' An empty stored short name falls back to the start of the food name, cut by
            ' SysValope.StrMidB from position 1 for 14. The fallback is only displayed here, but
            ' the next save writes it to FODRAKNM.
            If SysValope.ObjToStr(.Item("FODRAKNM")) <> String.Empty Then
                gctB略名1.Text = SysValope.ObjToStr(.Item("FODRAKNM"))
            Else
                gctB略名1.Text = SysValope.StrMidB(gctB食品名.Text, 1, 14)
            End If

            gctB略名2.Text = SysValope.ObjToStr(.Item("FODHIRARYAK"))
            gctBひらがな名.Text = SysValope.ObjToStr(.Item("FODHIRAGANA"))
            gctB発注用食品名.Text = SysValope.ObjToStr(.Item("FODHACYUMEI"))
            ' On a full load the reference box was just cleared, so it always takes FODCOPY5TEI.
            ' On a reference-only read, a reference code the user already typed is kept and the
            ' stored one is used only when the box is blank.
            If gctH参照コード.Text = String.Empty Then
                gctH参照コード.Text = SysValope.ObjToStr(.Item("FODCOPY5TEI"))
            End If
            gcnB仕入先コード.Value = SysValope.ObjToInt(.Item("FODHACCD"))
            ' The gram unit price is shown rounded to 4 decimal places, and that rounded value is
            ' what Fnc_DB_Set食品情報 sends back.
            gcnBグラム単価.Value = SysValope.NumRound(SysValope.ObjToDec(.Item("FODGRTAN")), 4)
            gcnB廃棄率.Value = SysValope.ObjToDec(.Item("FODSEIBN23"))
            gcnB週報.Value = SysValope.ObjToInt(.Item("FODKENKY"))
            gcnB月報.Value = SysValope.ObjToInt(.Item("FODHOKEN"))
            gcnB他月報.Value = SysValope.ObjToInt(.Item("FODETC1"))

            ' A tax code matching none of the three cases leaves every tax radio button as it was.
            ' On save, anything not 内税 or 非課税 is written as 外税.
            Select Case SysValope.ObjToInt(.Item("FODSZEIKBN"))
                Case FODSZEIKBN.v内税
                    gccB消費税_内税.Checked = True

                Case FODSZEIKBN.v外税
                    gccB消費税_外税.Checked = True

                Case FODSZEIKBN.v非課税
                    gccB消費税_非課税.Checked = True

            End Select

            ' An unknown unit code leaves both unit buttons untouched. The save writes グラム unless
            ' the ml button is checked.
            Select Case SysValope.ObjToInt(.Item("FODYTANI"))
                Case FODYTANI.vグラム
                    gccB容量単位_g.Checked = True

                Case FODYTANI.vミリリットル
                    gccB容量単位_ml.Checked = True

            End Select

            Dim intFODEIYOS As Integer = SysValope.ObjToInt(.Item("FODEIYOS"))

            ' The combo layout depends on Pstr区分4. With "1" it has eight entries and FODEIYOS 0–7
            ' maps one-to-one (0→7, 1→0, 5→1, 3→2, 7→3, 2→4, 6→5, 4→6). With "0" it has five
            ' entries, and 5, 6 and 7 share the slots of 1, 2 and 3. Any other Pstr区分4, or a code
            ' outside 0–7, leaves the selection unchanged. Fnc_DB_Set食品情報 holds the inverse
            ' tables, so both must change together.
            Select Case Pstr区分4
                Case "1"
                    Select Case intFODEIYOS
                        Case 0
                            cmbB基礎食品群.SelectedIndex = 7

                        Case 1
                            cmbB基礎食品群.SelectedIndex = 0

                        Case 2
                            cmbB基礎食品群.SelectedIndex = 4

                        Case 3
                            cmbB基礎食品群.SelectedIndex = 2

                        Case 4
                            cmbB基礎食品群.SelectedIndex = 6

                        Case 5
                            cmbB基礎食品群.SelectedIndex = 1

                        Case 6
                            cmbB基礎食品群.SelectedIndex = 5

                        Case 7
                            cmbB基礎食品群.SelectedIndex = 3

                    End Select

                Case "0"
                    Select Case intFODEIYOS
                        Case 0
                            cmbB基礎食品群.SelectedIndex = 4

                        ' Under "0" the mapping does not round-trip: a stored 6 shows at index 1,
                        ' and the save table maps index 1 to 2, so it is written back as 2.
                        Case 1, 5
                            cmbB基礎食品群.SelectedIndex = 0

                        Case 2, 6
                            cmbB基礎食品群.SelectedIndex = 1

                        Case 3, 7
                            cmbB基礎食品群.SelectedIndex = 2

                        Case 4
                            cmbB基礎食品群.SelectedIndex = 3

                    End Select

            End Select

            ' Each flag below checks its box only for its exact code and clears it otherwise;
            ' FODCTL uses 9, the others use 1. For 終売区分, 調味料区分 and 在庫区分 the save writes back that
            ' code or 0, so a stored value such as 2 becomes 0 after a save.
            If SysValope.ObjToInt(.Item("FODBUNKA")) = 1 Then
                gcfB配合.Checked = True
            Else
                gcfB配合.Checked = False
            End If
            If SysValope.ObjToInt(.Item("FODGNBKB")) = 1 Then
                gcfB学年別供給.Checked = True
            Else
                gcfB学年別供給.Checked = False
            End If

            If SysValope.ObjToInt(.Item("FODYOBIS2")) = 1 Then
                gcfB終売区分.Checked = True
            Else
                gcfB終売区分.Checked = False
            End If
            If SysValope.ObjToInt(.Item("FODCTL")) = 9 Then
                gcfB調味料区分.Checked = True
            Else
                gcfB調味料区分.Checked = False
            End If

            gctBメーカー名.Text = SysValope.ObjToStr(.Item("FODMEIKANAME"))
            If SysValope.ObjToInt(.Item("FODZAIKB")) = 1 Then
                gcfB在庫区分.Checked = True
            Else
                gcfB在庫区分.Checked = False
            End If
            gcnB発注数指示.Value = SysValope.ObjToInt(.Item("FODYOBIS1"))

            ' An unknown cycle code leaves the four cycle buttons untouched. The save falls back
            ' to 日単位 when none of the other three is checked.
            Select Case SysValope.ObjToInt(.Item("FODHACYUKBN"))
                Case GetConst.v発注サイクル._日単位
                    gccB発注サイクル_日単位.Checked = True

                Case GetConst.v発注サイクル._週単位
                    gccB発注サイクル_週単位.Checked = True

                Case GetConst.v発注サイクル._月単位
                    gccB発注サイクル_月単位.Checked = True

                Case GetConst.v発注サイクル._上下旬
                    gccB発注サイクル_上下旬.Checked = True

            End Select

            gctBコメント1.Text = SysValope.ObjToStr(.Item("FODHNAME1"))
            gctBコメント2.Text = SysValope.ObjToStr(.Item("FODHNAME2"))
            gctBコメント3.Text = SysValope.ObjToStr(.Item("FODHNAME3"))
            gctBコメント4.Text = SysValope.ObjToStr(.Item("FODHNAME4"))
            gcnB納入予定時.Value = SysValope.ObjToInt(.Item("FODTIME_HOUR"))
            gcnB納入予定分.Value = SysValope.ObjToInt(.Item("FODTIME_MINUTE"))
            gcnB納入予定日.Value = SysValope.ObjToInt(.Item("FODNISSU"))
            gcnB発注群.Value = SysValope.ObjToInt(.Item("FODHGUNCD"))

            Dim intHOUCODE As Integer = 0
            Dim dttCMB As DataTable
            Dim L As Integer
            ' Each lookup combo's DataSource must be a DataSet with a "CmbTable" table whose rows
            ' carry HOUCODE, or the DirectCast throws. The loop selects the first row whose
            ' HOUCODE equals the stored code; if none matches, SelectedIndex keeps its previous
            ' value. Example: a stored FODKSDSP of 3 against table codes 1, 3 and 5 selects index
            ' 1.
            dttCMB = DirectCast(cmbB個数表示.DataSource, DataSet).Tables("CmbTable")
            intHOUCODE = SysValope.ObjToInt(.Item("FODKSDSP"))
            For L = 0 To dttCMB.Rows.Count - 1
                If SysValope.ObjToInt(dttCMB.Rows(L).Item("HOUCODE")) = intHOUCODE Then cmbB個数表示.SelectedIndex = L : Exit For
            Next

            dttCMB = DirectCast(cmbB産地区分.DataSource, DataSet).Tables("CmbTable")
            intHOUCODE = SysValope.ObjToInt(.Item("FODYOBIS3"))
            For L = 0 To dttCMB.Rows.Count - 1
                If SysValope.ObjToInt(dttCMB.Rows(L).Item("HOUCODE")) = intHOUCODE Then cmbB産地区分.SelectedIndex = L : Exit For
            Next

            ' The first two characters are compared as strings, not numbers. So "75123" qualifies
            ' because "75" lies between "71" and "89", while "90001" does not. Pint入札運用パターン = 1
            ' enables the block for every code. Sub_SET_BEnabled applies the same test to
            ' visibility, so the two must stay in step.
            If (SysValope.StrLeftB(str参照コード, 2) >= "71" And SysValope.StrLeftB(str参照コード, 2) <= "89") _
                Or Pint入札運用パターン = 1 Then
                ' The sample flag is only set on here. A value other than 1 leaves the box in
                ' whatever state it already had.
                If SysValope.ObjToInt(.Item("FODYOBII2")) = 1 Then
                    gcfB見本品添付.Checked = True
                End If
                dttCMB = DirectCast(cmbB見積区分.DataSource, DataSet).Tables("CmbTable")
                intHOUCODE = SysValope.ObjToInt(.Item("FODYOBII1"))
                For L = 0 To dttCMB.Rows.Count - 1
                    If SysValope.ObjToInt(dttCMB.Rows(L).Item("HOUCODE")) = intHOUCODE Then cmbB見積区分.SelectedIndex = L : Exit For
                Next
            Else
                ' Outside the block both controls are reset. The save then sends 0 for the hidden
                ' 見積区分, because SelectedIndex is -1, and 0 for the hidden sample flag.
                gcfB見本品添付.Checked = False
                cmbB見積区分.SelectedIndex = -1
            End If

            ' These checks run with False against the freshly loaded values, and their return
            ' values are discarded here.
            Call Fnc_CHK_B仕入先(False)
            Call Fnc_CHK_B報告区分_週報(False)
            Call Fnc_CHK_B報告区分_月報(False)
            Call Fnc_CHK_B報告区分_他月報(False)
            Call Fnc_CHK_B発注数指示(False)
            Call Fnc_CHK_B発注群(False)

            gcnB成分1.Value = SysValope.ObjToDec(.Item("FODSEIBN1"))
            gcnB成分2.Value = SysValope.ObjToDec(.Item("FODSEIBN2"))

            ' Pstr区分3 decides how four stored columns are shown. "0" or empty shows them
            ' one-to-one. "1" folds FODSEIBN22 into 成分17 and zeroes 成分18. "2" also folds FODSEIBN3
            ' into 成分23 and zeroes 成分24. The save writes 成分23/24/17/18 back to FODSEIBN4/3/21/22.
            ' So in mode "2", stored values 10 and 2 show as 12 and are saved as FODSEIBN4 = 12
            ' and FODSEIBN3 = 0. Any other Pstr区分3 leaves the four boxes unchanged.
            Select Case Pstr区分3
                Case "0", ""
                    gcnB成分23.Value = SysValope.ObjToDec(.Item("FODSEIBN4"))      '糖質
                    gcnB成分24.Value = SysValope.ObjToDec(.Item("FODSEIBN3"))      '食塩相当量
                    gcnB成分17.Value = SysValope.ObjToDec(.Item("FODSEIBN21"))     '食物繊維
                    gcnB成分18.Value = SysValope.ObjToDec(.Item("FODSEIBN22"))     '食物繊維

                Case "1"
                    gcnB成分23.Value = SysValope.ObjToDec(.Item("FODSEIBN4"))      '糖質
                    gcnB成分24.Value = SysValope.ObjToDec(.Item("FODSEIBN3"))      '食塩相当量
                    gcnB成分17.Value = SysValope.ObjToDec(.Item("FODSEIBN21")) + SysValope.ObjToDec(.Item("FODSEIBN22"))       '食物繊維
                    gcnB成分18.Value = 0                                            '食物繊維

                Case "2"
                    gcnB成分23.Value = SysValope.ObjToDec(.Item("FODSEIBN4")) + SysValope.ObjToDec(.Item("FODSEIBN3"))        '炭水化物
                    gcnB成分24.Value = 0                                            '炭水化物
                    gcnB成分17.Value = SysValope.ObjToDec(.Item("FODSEIBN21")) + SysValope.ObjToDec(.Item("FODSEIBN22"))       '炭水化物(可給態)
                    gcnB成分18.Value = 0                                            '炭水化物(不可給態)

            End Select

            ' Two columns are summed into one box, but the save sends 成分3 only to FODSEIBN5 and
            ' 成分4 only to FODSEIBN7. It sends no FODSEIBN6 or FODSEIBN8 parameter. Example: stored
            ' 3 and 1 show as 4, and FODSEIBN5 is sent as 4.
            gcnB成分3.Value = SysValope.ObjToDec(.Item("FODSEIBN5")) + SysValope.ObjToDec(.Item("FODSEIBN6"))      '脂質総量(飽和，不飽和)
            gcnB成分4.Value = SysValope.ObjToDec(.Item("FODSEIBN7")) + SysValope.ObjToDec(.Item("FODSEIBN8"))      '脂質総量(n-6系，n-3系)
            gcnB成分5.Value = SysValope.ObjToDec(.Item("FODSEIBN9"))                   'ビタミンA
            gcnB成分6.Value = SysValope.ObjToDec(.Item("FODSEIBN10"))                   'ビタミンD
            gcnB成分20.Value = SysValope.ObjToDec(.Item("FODSEIBN25"))                   'n-3系脂肪酸総量(EPA+DHA)
            gcnB成分7.Value = SysValope.ObjToDec(.Item("FODSEIBN11"))                   'n-6系脂肪酸 リノール酸
            gcnB成分8.Value = SysValope.ObjToDec(.Item("FODSEIBN12"))                   'n-6系脂肪酸 アラキドン酸
            gcnB成分21.Value = SysValope.ObjToDec(.Item("FODSEIBN26"))                   'n-3系脂肪酸 α-リノレン酸
            gcnB成分9.Value = SysValope.ObjToDec(.Item("FODSEIBN13"))                   'n-3系脂肪酸 EPA
            gcnB成分10.Value = SysValope.ObjToDec(.Item("FODSEIBN14"))                   'n-3系脂肪酸 DHA
            gcnB成分11.Value = SysValope.ObjToDec(.Item("FODSEIBN15"))                   'ビタミンE
            gcnB成分12.Value = SysValope.ObjToDec(.Item("FODSEIBN16"))                   'ビタミンK
            gcnB成分13.Value = SysValope.ObjToDec(.Item("FODSEIBN17"))                   'ビタミンB1
            gcnB成分14.Value = SysValope.ObjToDec(.Item("FODSEIBN18"))                   'ビタミンB2
            gcnB成分15.Value = SysValope.ObjToDec(.Item("FODSEIBN19"))                   'ナイアシン
            gcnB成分16.Value = SysValope.ObjToDec(.Item("FODSEIBN20"))                   'ビタミンC
            gcnB成分19.Value = SysValope.ObjToDec(.Item("FODSEIBN24"))

            ' 成分22 is zeroed on every load and is not among the save parameters.
            gcnB成分22.Value = 0                                   '未使用

            '最終更新日
            Dim dtmHSKDY As DateTime
            ' The date label is written only when FODUPDYMD parses as a date; otherwise it keeps
            ' whatever text it had before.
            If SysValope.ObjTryToDate(.Item("FODUPDYMD"), dtmHSKDY) = Returns.v成功 Then gcr最終更新日.Text = dtmHSKDY.ToString("yyyy年MM月dd日")

        End With

        ' Visibility is set last, after the code box may have been overwritten above, so it
        ' follows the code now shown.
        Call Sub_SET_BEnabled()

    End Sub

    '----------------------------------------------------------------------*
    '　表示設定　有効無効setBEnable
    '----------------------------------------------------------------------*
    Private Sub Sub_SET_BEnabled()

        ' Only the first two characters are tested, by the same rule as the tender block in
        ' Sub_SET_Display. This keeps the visible controls matching the ones that were filled or
        ' reset there.
        Dim str参照コード As String = gctH食品コード.Text

        'B見本品添付ラベル
        If (SysValope.StrLeftB(str参照コード, 2) >= "71" And SysValope.StrLeftB(str参照コード, 2) <= "89") _
            Or Pint入札運用パターン = 1 Then
            gcfB見本品添付.Visible = True
            gccB見積区分.Visible = True
            cmbB見積区分.Visible = True
        Else
            gcfB見本品添付.Visible = False
            gccB見積区分.Visible = False
            cmbB見積区分.Visible = False
        End If

    End Sub

    '----------------------------------------------------------------------*
    '　ラベル項目名称　Body
    '----------------------------------------------------------------------*
    Private Sub Sub_SET_Body名称(ByVal dttDT As DataTable)

        ' ReDim without Preserve replaces the array with 28 fresh elements (0–27) on every call,
        ' dropping codes from any earlier load. Fnc_DB_Set食品情報 reads elements 1–27 as the allergen
        ' keys, so this must have run before any save.
        ReDim Pobjアレルギー(27)

        For Each dtrRow As DataRow In dttDT.Rows

            'ロード
            Dim strTitleName As String = SysValope.ObjToStr(dtrRow("HOUNAME"))
            Dim intHOUCODE As Integer = SysValope.ObjToInt(dtrRow("HOUCODE"))
            Dim intROWNUM As Integer = SysValope.ObjToInt(dtrRow("ROWNUM"))

            '表示
            Select Case intROWNUM
                ' ROWNUM ties each caption to the same numbered box that Sub_SET_Bアレルギー later
                ' checks. Rows outside 1–27 get no caption.
                Case 1
                    gcfアレルギー1.Text = strTitleName
                Case 2
                    gcfアレルギー2.Text = strTitleName
                Case 3
                    gcfアレルギー3.Text = strTitleName
                Case 4
                    gcfアレルギー4.Text = strTitleName
                Case 5
                    gcfアレルギー5.Text = strTitleName
                Case 6
                    gcfアレルギー6.Text = strTitleName
                Case 7
                    gcfアレルギー7.Text = strTitleName
                Case 8
                    gcfアレルギー8.Text = strTitleName
                Case 9
                    gcfアレルギー9.Text = strTitleName
                Case 10
                    gcfアレルギー10.Text = strTitleName
                Case 11
                    gcfアレルギー11.Text = strTitleName
                Case 12
                    gcfアレルギー12.Text = strTitleName
                Case 13
                    gcfアレルギー13.Text = strTitleName
                Case 14
                    gcfアレルギー14.Text = strTitleName
                Case 15
                    gcfアレルギー15.Text = strTitleName
                Case 16
                    gcfアレルギー16.Text = strTitleName
                Case 17
                    gcfアレルギー17.Text = strTitleName
                Case 18
                    gcfアレルギー18.Text = strTitleName
                Case 19
                    gcfアレルギー19.Text = strTitleName
                Case 20
                    gcfアレルギー20.Text = strTitleName
                Case 21
                    gcfアレルギー21.Text = strTitleName
                Case 22
                    gcfアレルギー22.Text = strTitleName
                Case 23
                    gcfアレルギー23.Text = strTitleName
                Case 24
                    gcfアレルギー24.Text = strTitleName
                Case 25
                    gcfアレルギー25.Text = strTitleName
                Case 26
                    gcfアレルギー26.Text = strTitleName
                Case 27
                    gcfアレルギー27.Text = strTitleName
            End Select

            ' The range check keeps the array write in bounds, so a ROWNUM above 27 or below 0 is
            ' skipped instead of raising an index error. A ROWNUM of 0 is stored but has no box. A
            ' duplicate ROWNUM overwrites the earlier caption and code, and the later row wins.
            If intROWNUM >= 0 And intROWNUM <= 27 Then
                'ID格納(後でロードをおこなう場合)
                Pobjアレルギー(intROWNUM).項目番号 = intHOUCODE
            End If

        Next

    End Sub

    '----------------------------------------------------------------------*
    '　ＤＢ　アレルギー名称取得
    '----------------------------------------------------------------------*
    Private Function Fnc_DB_Getアレルギー名称() As Returns
        ' Runs the caption query with no parameters. On failure no caption or code is changed and
        ' RTN_ERROR is returned.
        Using lclsDA As New DataAccess, lclsParam As New DataParam_SQLServer, ldttDT As New DataTable
            If lclsDA.SP_GetData("SKYS040S300Getアレルギー名称", lclsParam, ldttDT) <> Returns.RTN_SUCCESS Then
                Return Returns.RTN_ERROR
            End If
            Call Sub_SET_Body名称(ldttDT)
        End Using
        ' Success returns Returns.Processed rather than RTN_SUCCESS, so callers must test for that
        ' value.
        Return Returns.Processed
    End Function

    '----------------------------------------------------------------------*
    '　ＤＢ　食品情報読込
    '----------------------------------------------------------------------*
    Private Function Fnc_DB_Read食品情報(ByVal int読込区分 As Enm読込区分, ByVal str食品コード As String) As Returns
        '参照コードの読込では画面の食品コードを書き換えない
        Dim blnHset As Boolean = int読込区分 <> Enm読込区分.カレントコード OrElse str食品コード.TrimEnd = gctH食品コード.Text.TrimEnd
        ' Example for blnHset: with 10001 in the code box, a カレントコード read of 20002 gives False, so
        ' the box keeps 10001 and a typed reference code stays. Reading 10001, or any other read
        ' kind, gives True, and the box takes FODKEY.
        Using lclsDA As New DataAccess, lclsParam As New DataParam_SQLServer, ldttDT As New DataTable
            lclsParam.Add_In("@i読込区分", int読込区分)
            lclsParam.Add_In("@i食品コード", str食品コード.TrimEnd)
            Select Case lclsDA.SP_GetData("SKYS040S000Get食品情報", lclsParam, ldttDT)
                Case Returns.RTN_SUCCESS
                    ' Display runs before the allergen pass because it opens with Sub_CLR_Body,
                    ' while the allergen pass only turns boxes on. Both methods read the same
                    ' table: the food fields come from the first row, and one allergen flag comes
                    ' from each row.
                    Call Sub_SET_Display(blnHset, ldttDT)
                    Call Sub_SET_Bアレルギー(ldttDT)
                ' An empty result maps to RTN_NOTEXISTS without touching the form; any other
                ' status maps to RTN_ERROR.
                Case Returns.RTN_NODATA
                    Return Returns.RTN_NOTEXISTS
                Case Else
                    Return Returns.RTN_ERROR
            End Select
        End Using
        Return Returns.RTN_SUCCESS
    End Function

    '----------------------------------------------------------------------*
    '　ＤＢ　食品情報登録
    '----------------------------------------------------------------------*
    Private Function Fnc_DB_Set食品情報() As Returns
        '基礎食品群：コンボの並び順 → FODEIYOS（Sub_SET_Display の逆）
        Dim int基礎食品群() As Integer = If(Pstr区分4 = "1", {1, 5, 3, 7, 2, 6, 4, 0}, {1, 2, 3, 4, 0})
        ' A selection of -1 (nothing chosen) or past the table's end saves 0. Example with Pstr区分4
        ' = "1": index 3 saves 7, the code that Sub_SET_Display shows at index 3.
        Dim intFODEIYOS As Integer = 0
        If cmbB基礎食品群.SelectedIndex >= 0 AndAlso cmbB基礎食品群.SelectedIndex < int基礎食品群.Length Then intFODEIYOS = int基礎食品群(cmbB基礎食品群.SelectedIndex)
        ' One row per allergen box 1–27 is sent as @iDATA. ARENO is the item code that
        ' Sub_SET_Body名称 stored for that box, and FODARERUGI is the value returned by
        ' Sub_GET_アレルギー値.
        Dim dttアレルギー As New DataTable
        dttアレルギー.Columns.Add("ARENO", GetType(Integer))
        dttアレルギー.Columns.Add("FODARERUGI", GetType(Integer))
        For intIndex As Integer = 1 To 27
            Dim intValue As Integer
            Call Sub_GET_アレルギー値(intIndex, intValue)
            dttアレルギー.Rows.Add(Pobjアレルギー(intIndex).項目番号, intValue)
        Next
        Using lclsDA As New DataAccess, lclsParam As New DataParam_SQLServer
            With lclsParam
                ' Text values are sent with trailing spaces trimmed. The key comes from the code
                ' box, so a save after a reference-only read, which keeps the box, writes to the
                ' code in the box rather than the code that was read.
                .Add_In("@iFODKEY", gctH食品コード.Text.TrimEnd)
                .Add_In("@iFODNAME", gctB食品名.Text.TrimEnd)
                .Add_In("@iFODKANA", gctBカナ名.Text.TrimEnd)
                .Add_In("@iFODRAKNM", gctB略名1.Text.TrimEnd)
                .Add_In("@iFODHIRARYAK", gctB略名2.Text.TrimEnd)
                .Add_In("@iFODHIRAGANA", gctBひらがな名.Text.TrimEnd)
                .Add_In("@iFODHACYUMEI", gctB発注用食品名.Text.TrimEnd)
                .Add_In("@iFODCOPY5TEI", gctH参照コード.Text.TrimEnd)
                .Add_In("@iFODMEIKANAME", gctBメーカー名.Text.TrimEnd)
                .Add_In("@iFODHNAME1", gctBコメント1.Text.TrimEnd)
                .Add_In("@iFODHNAME2", gctBコメント2.Text.TrimEnd)
                .Add_In("@iFODHNAME3", gctBコメント3.Text.TrimEnd)
                .Add_In("@iFODHNAME4", gctBコメント4.Text.TrimEnd)
                .Add_In("@iFODHACCD", SysValope.ObjToInt(gcnB仕入先コード.Value))
                .Add_In("@iFODKENKY", SysValope.ObjToInt(gcnB週報.Value))
                .Add_In("@iFODHOKEN", SysValope.ObjToInt(gcnB月報.Value))
                .Add_In("@iFODETC1", SysValope.ObjToInt(gcnB他月報.Value))
                .Add_In("@iFODSZEIKBN", If(gccB消費税_内税.Checked, FODSZEIKBN.v内税, If(gccB消費税_非課税.Checked, FODSZEIKBN.v非課税, FODSZEIKBN.v外税)))
                .Add_In("@iFODYTANI", If(gccB容量単位_ml.Checked, FODYTANI.vミリリットル, FODYTANI.vグラム))
                .Add_In("@iFODEIYOS", intFODEIYOS)
                .Add_In("@iFODYOBIS2", If(gcfB終売区分.Checked, 1, 0))
                .Add_In("@iFODCTL", If(gcfB調味料区分.Checked, 9, 0))
                .Add_In("@iFODZAIKB", If(gcfB在庫区分.Checked, 1, 0))
                .Add_In("@iFODYOBIS1", SysValope.ObjToInt(gcnB発注数指示.Value))
                ' Radio groups are read by nested If checks in a fixed order. The last value (日単位
                ' here, 外税 for tax, グラム for unit) is the fallback when no other button in the
                ' group is checked.
                .Add_In("@iFODHACYUKBN", If(gccB発注サイクル_週単位.Checked, GetConst.v発注サイクル._週単位, If(gccB発注サイクル_月単位.Checked, GetConst.v発注サイクル._月単位, If(gccB発注サイクル_上下旬.Checked, GetConst.v発注サイクル._上下旬, GetConst.v発注サイクル._日単位))))
                .Add_In("@iFODTIME_HOUR", SysValope.ObjToInt(gcnB納入予定時.Value))
                .Add_In("@iFODTIME_MINUTE", SysValope.ObjToInt(gcnB納入予定分.Value))
                .Add_In("@iFODNISSU", SysValope.ObjToInt(gcnB納入予定日.Value))
                .Add_In("@iFODHGUNCD", SysValope.ObjToInt(gcnB発注群.Value))
                ' A combo with no selection sends 0; otherwise the HOUCODE of the selected
                ' CmbTable row is sent. This is the reverse of the lookup loops in
                ' Sub_SET_Display.
                .Add_In("@iFODKSDSP", If(cmbB個数表示.SelectedIndex < 0, 0, DirectCast(cmbB個数表示.DataSource, DataSet).Tables("CmbTable").Rows(cmbB個数表示.SelectedIndex).Item("HOUCODE")))
                .Add_In("@iFODYOBIS3", If(cmbB産地区分.SelectedIndex < 0, 0, DirectCast(cmbB産地区分.DataSource, DataSet).Tables("CmbTable").Rows(cmbB産地区分.SelectedIndex).Item("HOUCODE")))
                .Add_In("@iFODYOBII1", If(cmbB見積区分.SelectedIndex < 0, 0, DirectCast(cmbB見積区分.DataSource, DataSet).Tables("CmbTable").Rows(cmbB見積区分.SelectedIndex).Item("HOUCODE")))
                .Add_In("@iFODYOBII2", If(gcfB見本品添付.Checked, 1, 0))
                .Add_In("@iFODGRTAN", SysValope.ObjToDec(gcnBグラム単価.Value))
                .Add_In("@iFODSEIBN1", SysValope.ObjToDec(gcnB成分1.Value))
                .Add_In("@iFODSEIBN2", SysValope.ObjToDec(gcnB成分2.Value))
                ' 成分24 goes to FODSEIBN3 and 成分23 to FODSEIBN4, mirroring the pairing used on
                ' load.
                .Add_In("@iFODSEIBN3", SysValope.ObjToDec(gcnB成分24.Value))
                .Add_In("@iFODSEIBN4", SysValope.ObjToDec(gcnB成分23.Value))
                .Add_In("@iFODSEIBN5", SysValope.ObjToDec(gcnB成分3.Value))
                .Add_In("@iFODSEIBN7", SysValope.ObjToDec(gcnB成分4.Value))
                .Add_In("@iFODSEIBN9", SysValope.ObjToDec(gcnB成分5.Value))
                .Add_In("@iFODSEIBN10", SysValope.ObjToDec(gcnB成分6.Value))
                .Add_In("@iFODSEIBN11", SysValope.ObjToDec(gcnB成分7.Value))
                .Add_In("@iFODSEIBN12", SysValope.ObjToDec(gcnB成分8.Value))
                .Add_In("@iFODSEIBN13", SysValope.ObjToDec(gcnB成分9.Value))
                .Add_In("@iFODSEIBN14", SysValope.ObjToDec(gcnB成分10.Value))
                .Add_In("@iFODSEIBN15", SysValope.ObjToDec(gcnB成分11.Value))
                .Add_In("@iFODSEIBN16", SysValope.ObjToDec(gcnB成分12.Value))
                .Add_In("@iFODSEIBN17", SysValope.ObjToDec(gcnB成分13.Value))
                .Add_In("@iFODSEIBN18", SysValope.ObjToDec(gcnB成分14.Value))
                .Add_In("@iFODSEIBN19", SysValope.ObjToDec(gcnB成分15.Value))
                .Add_In("@iFODSEIBN20", SysValope.ObjToDec(gcnB成分16.Value))
                .Add_In("@iFODSEIBN21", SysValope.ObjToDec(gcnB成分17.Value))
                .Add_In("@iFODSEIBN22", SysValope.ObjToDec(gcnB成分18.Value))
                ' The 廃棄率 box is stored in FODSEIBN23, the same column Sub_SET_Display reads it
                ' from.
                .Add_In("@iFODSEIBN23", SysValope.ObjToDec(gcnB廃棄率.Value))
                .Add_In("@iFODSEIBN24", SysValope.ObjToDec(gcnB成分19.Value))
                .Add_In("@iFODSEIBN25", SysValope.ObjToDec(gcnB成分20.Value))
                .Add_In("@iFODSEIBN26", SysValope.ObjToDec(gcnB成分21.Value))
                .Add_In("@iDATA", dttアレルギー)
            End With
            ' Any status other than RTN_SUCCESS is reported as RTN_ERROR.
            If lclsDA.SP_Execute("SKYS040S100Set食品情報", lclsParam) <> Returns.RTN_SUCCESS Then
                Return Returns.RTN_ERROR
            End If
        End Using
        Return Returns.RTN_SUCCESS
    End Function

    '----------------------------------------------------------------------*
    '　ＤＢ　食品情報削除
    '----------------------------------------------------------------------*
    Private Function Fnc_DB_Delete食品情報() As Returns
        Using lclsDA As New DataAccess, lclsParam As New DataParam_SQLServer
            ' Deletes by the trimmed code-box text, the same key that Fnc_DB_Set食品情報 uses for
            ' saving.
            lclsParam.Add_In("@iFODKEY", gctH食品コード.Text.TrimEnd)
            If lclsDA.SP_Execute("SKYS040S200Delete食品情報", lclsParam) <> Returns.RTN_SUCCESS Then
                Return Returns.RTN_ERROR
            End If
        End Using
        Return Returns.RTN_SUCCESS
    End Function

End Class

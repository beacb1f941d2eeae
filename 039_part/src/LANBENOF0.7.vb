' Turns search results for a set of dates, plus their detail rows, into rows of a print DataTable,
' one block per date and per diner group. Sub_Creat_帳票データ_0 and _1 walk the date rows, narrow the
' detail table to that date, and call the matching Sub_Set_明細 routine once per group. They pass a
' page counter by reference, so each call moves it on. Sub_Set_明細 lays dish and food lines into a
' growing buffer and running totals, then hands both to Sub_INSERT_帳票データ. The 空白行 routines build
' one print row that carries the page header and totals, with every detail column blank. Under
' Option Compare Text, each string comparison below ignores case, such as the checks against
' "0000000" and PstrShok90.
Option Compare Text

Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsEntity

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

#Region "定数定義"
#End Region

#Region "共有定数定義"
#End Region

#Region "変数定義"
#End Region

    ''' <summary>
    ''' 空白行の挿入
    ''' </summary>
    ''' <param name="intVersion">LANBENOF0.Version</param>
    ''' <param name="dttPrint">帳票データテーブル</param>
    ''' <param name="drDR">検索結果レコード</param>
    ''' <param name="intPAGE">SET_PAGE</param>
    ''' <param name="intNO">行番号</param>
    ''' <psaram name="obj明細計">対象者ごと合計</psaram>
    Private Sub Sub_INSERT空白行_0(intVersion As Integer,
                           ByRef dttPrint As DataTable,
                           ByVal drDR As DataRow,
                           ByVal intPAGENO As Integer,
                           ByVal intPAGE As Integer,
                           ByVal intLASTNO As Integer,
                           ByVal intNO As Integer,
                           ByRef obj明細計() As Object)

        Dim strGengo As String = String.Empty
        Dim strWareki As String = String.Empty
        Dim dt As Date
        Dim strNen As String = String.Empty
        Dim intNen As Integer = Integer.MinValue
        Dim strYoubi As String = String.Empty
        Dim strNull As String = String.Empty

        ' Year and weekday are computed only when SIMYMD converts to a date. Otherwise dt keeps
        ' the default Date value, intNen stays Integer.MinValue and strYoubi stays empty, and
        ' those values are what reach YMD, NEN, TSUKI, NICHI and YOUBI.
        If ObjTryToDate(drDR("SIMYMD"), dt) = RETURN_OK Then
            '和暦情報を取得します。
            If ItsCustom.Calendar.Get和暦情報(dt, strGengo, strWareki, intNen, strNull) <> RETURN_OK Then
                ' When the Japanese-calendar lookup does not return RETURN_OK, the era texts are
                ' cleared and dt.Year is used instead, so NEN still shows a year number.
                strGengo = String.Empty
                strWareki = String.Empty
                intNen = dt.Year
                strNull = String.Empty
            End If
            ' "ddd" gives the abbreviated day name of the current culture; 曜日 is appended when the
            ' row is filled.
            strYoubi = dt.ToString("ddd") '曜日
        End If

        Dim drInsRow As DataRow
        ' NewRow gives a row with this table's schema that is not yet in the table. It joins only
        ' at Rows.Add below, so every column named here must exist in dttPrint or the assignment
        ' throws.
        drInsRow = dttPrint.NewRow()

        drInsRow("PAGENO") = intPAGENO
        drInsRow("PAGE") = intPAGE
        drInsRow("KONNM1") = drDR("KONNM1").ToString()
        drInsRow("KONNM2") = drDR("KONNM2").ToString()
        drInsRow("YMD") = dt
        drInsRow("NEN") = intNen & " 年"
        drInsRow("TSUKI") = dt.Month & " 月"
        drInsRow("NICHI") = dt.Day & " 日"
        drInsRow("YOUBI") = strYoubi & "曜日"
        drInsRow("KONKBRENBAN") = drDR("KONKBNM").ToString()
        ' Each row reads Date.Now on its own, so rows built in one run can carry slightly
        ' different output times.
        drInsRow("出力日") = Date.Now
        drInsRow("SCHNM") = Me.gct印刷学校名.Text.Trim
        drInsRow("CENNM") = Me.gct印刷ｾﾝﾀｰ名.Text.Trim
        '選択した区分の食数
        Select Case intVersion
            Case 0 '全員                                              ↑にて小学校/給食/中学校を選択した場合、ここでは空白
                drInsRow("PTNNM1") = Me.gct対象0.Text.Trim
                drInsRow("NINZU1") = Me.gcn食数計0.Value  '食数計0の値
                drInsRow("PTNNM2") = String.Empty
                drInsRow("NINZU2") = String.Empty
                drInsRow("NINZUKEI") = Me.gcn食数計0.Value
            Case 1 '給食・中食
                drInsRow("PTNNM1") = Me.gct対象2.Text.Trim
                drInsRow("NINZU1") = Me.gcn食数計2.Value  '食数計2の値
                drInsRow("PTNNM2") = Me.gct対象4.Text.Trim
                drInsRow("NINZU2") = Me.gcn食数計4.Value  '食数計4の値
                drInsRow("NINZUKEI") = Me.gcn食数計2.Value + Me.gcn食数計4.Value '合計
            Case 2 '教職員
                drInsRow("PTNNM1") = Me.gct対象5.Text.Trim
                drInsRow("NINZU1") = Me.gcn食数計5.Value  '食数計5の値
                drInsRow("PTNNM2") = String.Empty
                drInsRow("NINZU2") = String.Empty
                drInsRow("NINZUKEI") = Me.gcn食数計5.Value
        End Select
        drInsRow("NO") = intNO
        drInsRow("LASTNO") = intLASTNO
        ' Every per-item detail column of both groups and the per-line total columns are empty
        ' strings, so the row prints with blank detail lines.
        drInsRow("FODNM") = String.Empty
        drInsRow("SIRNM") = String.Empty

        drInsRow("SHOMI_1") = String.Empty
        drInsRow("TANI_1") = String.Empty
        drInsRow("SIYO_1") = String.Empty
        drInsRow("TANKA_1") = String.Empty
        drInsRow("SOSIYO_1") = String.Empty
        drInsRow("SOKINGK_1") = String.Empty

        drInsRow("SHOMI_2") = String.Empty
        drInsRow("TANI_2") = String.Empty
        drInsRow("SIYO_2") = String.Empty
        drInsRow("TANKA_2") = String.Empty
        drInsRow("SOSIYO_2") = String.Empty
        drInsRow("SOKINGK_2") = String.Empty

        drInsRow("GOKEISIYO") = String.Empty
        drInsRow("GOKEITANI") = String.Empty
        drInsRow("GOKEIKINGK") = String.Empty

        ' Entries 0 to 2 of obj明細計 feed the _1 total columns and entries 3 to 5 the _2 columns.
        ' "#,0.00" keeps two decimals with grouping, so 1234.5 becomes "1,234.50"; the blank
        ' sections make zero and negative values print as a single space.
        drInsRow("SIYOKEI_1") = ObjToDec(obj明細計(0)).ToString("#,0.00; ; ; ")
        drInsRow("TANKAKEI_1") = ObjToDec(obj明細計(1)).ToString("#,0.00; ; ; ")
        ' "#,##0" rounds to a whole number with grouping, so 12345.6 becomes "12,346".
        drInsRow("SOKINGK1_1") = ObjToDec(obj明細計(2)).ToString("#,##0; ; ; ")
        drInsRow("SIYOKEI_2") = ObjToDec(obj明細計(3)).ToString("#,0.00; ; ; ")
        drInsRow("TANKAKEI_2") = ObjToDec(obj明細計(4)).ToString("#,0.00; ; ; ")
        drInsRow("SOKINGK1_2") = ObjToDec(obj明細計(5)).ToString("#,##0; ; ; ")
        ' Entries 2 and 5 are added before formatting, so 1200 and 800 give "2,000".
        drInsRow("GOKEIKINGKKEI") = (ObjToDec(obj明細計(2)) + ObjToDec(obj明細計(5))).ToString("#,##0; ; ; ")

        dttPrint.Rows.Add(drInsRow)


    End Sub

    ''' <summary>
    ''' 空白行の挿入
    ''' </summary>
    ''' <param name="intVersion">LANBENOF0.Version</param>
    ''' <param name="dttPrint">帳票データテーブル</param>
    ''' <param name="drDR">検索結果レコード</param>
    ''' <param name="intPAGE">SET_PAGE</param>
    ''' <param name="intNO">行番号</param>
    ''' <psaram name="obj明細計">対象者ごと合計</psaram>
    Private Sub Sub_INSERT空白行_1(intVersion As Integer,
                           ByRef dttPrint As DataTable,
                           ByVal drDR As DataRow,
                           ByVal intPAGENO As Integer,
                           ByVal intPAGE As Integer,
                           ByVal intLASTNO As Integer,
                           ByVal intNO As Integer,
                           ByRef obj明細計() As Object)
        Dim dt As Date
        Dim strGengo As String = String.Empty
        Dim strWareki As String = String.Empty
        Dim strNen As String = String.Empty
        Dim intNen As Integer = Integer.MinValue
        Dim strYoubi As String = String.Empty
        Dim strNull As String = String.Empty
        ' Same date handling as Sub_INSERT空白行_0: a SIMYMD that does not convert leaves dt at its
        ' default and intNen at Integer.MinValue.
        If ObjTryToDate(drDR("SIMYMD"), dt) = RETURN_OK Then
            '和暦情報を取得します。
            If ItsCustom.Calendar.Get和暦情報(dt, strGengo, strWareki, intNen, strNull) <> RETURN_OK Then
                strGengo = String.Empty
                strWareki = String.Empty
                intNen = dt.Year
                strNull = String.Empty
            End If
            strYoubi = dt.ToString("ddd") '曜日
        End If

        Dim drInsRow As DataRow
        drInsRow = dttPrint.NewRow()

        drInsRow("PAGENO") = intPAGENO
        drInsRow("PAGE") = intPAGE
        drInsRow("KONNM1") = drDR("KONNM1").ToString()
        drInsRow("KONNM2") = drDR("KONNM2").ToString()
        drInsRow("YMD") = dt
        drInsRow("NEN") = intNen & " 年"
        drInsRow("TSUKI") = dt.Month & " 月"
        drInsRow("NICHI") = dt.Day & " 日"
        drInsRow("YOUBI") = strYoubi & "曜日"
        drInsRow("KONKBRENBAN") = drDR("KONKBNM").ToString()
        drInsRow("出力日") = Date.Now
        drInsRow("SCHNM") = Me.gct印刷学校名.Text.Trim
        drInsRow("CENNM") = Me.gct印刷ｾﾝﾀｰ名.Text.Trim
        ' Both Using blocks dispose the master access object and the parameter entity when the
        ' block ends, even if the lookup throws.
        Using dbAccess As New ItsCustom.Master
            ' Group labels come from the parameter record's short names. If GetFDPARAF does not
            ' return RETURN_OK, or intVersion is 2, no group or count column is set, and those
            ' columns keep the table's defaults.
            Using Fdparaf As New ItsEntity.FDPARAF
                '小学対象者名数取得
                If dbAccess.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.パラメータコード, Fdparaf) = RETURN_OK Then
                    '選択した区分の食数
                    Select Case intVersion
                        ' Version 0 pairs planned quantity 1_3 with 3_3, converting each control
                        ' value with ObjToInt before the sum.
                        Case 0 '全員                                              ↑にて小学校/給食/中学校を選択した場合、ここでは空白
                            drInsRow("PTNNM1") = Fdparaf.PARTAISYORYAK1
                            drInsRow("NINZU1") = ObjToInt(Me.gcn予定数量1_3.Value)
                            drInsRow("PTNNM2") = Fdparaf.PARTAISYORYAK2
                            drInsRow("NINZU2") = ObjToInt(Me.gcn予定数量3_3.Value)
                            drInsRow("NINZUKEI") = ObjToInt(Me.gcn予定数量1_3.Value) + ObjToInt(Me.gcn予定数量3_3.Value)
                        Case 1 '給食・中食
                            drInsRow("PTNNM1") = Fdparaf.PARTAISYORYAK3
                            ' The first count is planned quantity 5_3 plus teacher count 2. For
                            ' example, 120 and 8 give 128; with 食数計4 at 30, NINZUKEI becomes 158.
                            drInsRow("NINZU1") = ObjToInt(Me.gcn予定数量5_3.Value) + ObjToInt(Me.gcn教員数2.Value)
                            drInsRow("PTNNM2") = Fdparaf.PARTAISYORYAK4
                            drInsRow("NINZU2") = ObjToInt(Me.gcn食数計4.Value) '食数計4の値
                            drInsRow("NINZUKEI") = ObjToInt(Me.gcn予定数量5_3.Value) + ObjToInt(Me.gcn教員数2.Value) + ObjToInt(Me.gcn食数計4.Value) '合計
                        Case 2 '教職員
                    End Select
                End If
            End Using
        End Using
        ' From here the row is filled as in Sub_INSERT空白行_0: blank detail columns and formatted
        ' totals from obj明細計.
        drInsRow("NO") = intNO
        drInsRow("LASTNO") = intLASTNO
        drInsRow("FODNM") = String.Empty
        drInsRow("SIRNM") = String.Empty

        drInsRow("SHOMI_1") = String.Empty
        drInsRow("TANI_1") = String.Empty
        drInsRow("SIYO_1") = String.Empty
        drInsRow("TANKA_1") = String.Empty
        drInsRow("SOSIYO_1") = String.Empty
        drInsRow("SOKINGK_1") = String.Empty

        drInsRow("SHOMI_2") = String.Empty
        drInsRow("TANI_2") = String.Empty
        drInsRow("SIYO_2") = String.Empty
        drInsRow("TANKA_2") = String.Empty
        drInsRow("SOSIYO_2") = String.Empty
        drInsRow("SOKINGK_2") = String.Empty

        drInsRow("GOKEISIYO") = String.Empty
        drInsRow("GOKEITANI") = String.Empty
        drInsRow("GOKEIKINGK") = String.Empty

        drInsRow("SIYOKEI_1") = ObjToDec(obj明細計(0)).ToString("#,0.00; ; ; ")
        drInsRow("TANKAKEI_1") = ObjToDec(obj明細計(1)).ToString("#,0.00; ; ; ")
        drInsRow("SOKINGK1_1") = ObjToDec(obj明細計(2)).ToString("#,##0; ; ; ")
        drInsRow("SIYOKEI_2") = ObjToDec(obj明細計(3)).ToString("#,0.00; ; ; ")
        drInsRow("TANKAKEI_2") = ObjToDec(obj明細計(4)).ToString("#,0.00; ; ; ")
        drInsRow("SOKINGK1_2") = ObjToDec(obj明細計(5)).ToString("#,##0; ; ; ")
        drInsRow("GOKEIKINGKKEI") = (ObjToDec(obj明細計(2)) + ObjToDec(obj明細計(5))).ToString("#,##0; ; ; ")

        dttPrint.Rows.Add(drInsRow)

    End Sub

    ''' <summary>
    ''' 帳票データ作成
    ''' </summary>
    ''' <param name="dttDT">データテーブル</param>
    ''' <param name="dttDT_詳細">詳細データテーブル</param>
    ''' <param name="dttPrint">帳票データテーブル</param>
    Private Sub Sub_Creat_帳票データ_0(dttDT As DataTable, dttDT_詳細 As DataTable, ByRef dttPrint As DataTable)
        ' intPage starts at 0 and each Sub_Set_明細_0 call raises it through ByRef. With three calls
        ' per date, the first date gets counter values 0 to 2, the second 3 to 5, and so on.
        Dim intPage As Integer = 0
        Dim dvDV As DataView = Nothing
        dvDV = New DataView(dttDT_詳細) '実行件数
        ' Rows(0) needs at least one row in dttDT; an empty table throws here before any block is
        ' built.
        Dim drFirst As DataRow = dttDT.Rows(0)
        Dim intCount As Integer = dttDT.Rows.Count
        For Each drDR As DataRow In dttDT.Rows '検索結果
            Dim dttBET As DataTable = Nothing
            ' Keeps only the detail rows whose SIMYMD equals this date row's SIMYMD written as
            ' text. ToTable copies them into a separate table for the detail routine.
            dvDV.RowFilter = "SIMYMD = '" & drDR("SIMYMD").ToString & "'"
            dttBET = dvDV.ToTable
            ' The three calls build the groups 0 (全員), 1 (給食・中食) and 2 (教職員) in that order, each
            ' raising intPage by one.
            Sub_Set_明細_0(dttBET, 0, intPage, dttPrint, drDR)
            Sub_Set_明細_0(dttBET, 1, intPage, dttPrint, drDR)
            Sub_Set_明細_0(dttBET, 2, intPage, dttPrint, drDR)
        Next drDR

    End Sub
    ''' <summary>
    ''' 帳票データ作成
    ''' </summary>
    ''' <param name="dttDT">データテーブル</param>
    ''' <param name="dttDT_詳細">詳細データテーブル</param>
    ''' <param name="dttPrint">帳票データテーブル</param>
    Private Sub Sub_Creat_帳票データ_1(dttDT As DataTable, dttDT_詳細 As DataTable, ByRef dttPrint As DataTable)
        Dim intPage As Integer = 0
        Dim dvDV As DataView = Nothing
        dvDV = New DataView(dttDT_詳細) '実行件数
        Dim drFirst As DataRow = dttDT.Rows(0)
        Dim intCount As Integer = dttDT.Rows.Count
        For Each drDR As DataRow In dttDT.Rows '検索結果
            Dim dttBET As DataTable = Nothing
            dvDV.RowFilter = "SIMYMD = '" & drDR("SIMYMD").ToString & "'"
            dttBET = dvDV.ToTable
            ' Only groups 0 and 1 are built here, so each date raises intPage by two: 0 and 1 for
            ' the first date, 2 and 3 for the next.
            Sub_Set_明細_1(dttBET, 0, intPage, dttPrint, drDR)
            Sub_Set_明細_1(dttBET, 1, intPage, dttPrint, drDR)
        Next drDR

    End Sub
    ''' <summary>
    ''' 明細データの設定
    ''' </summary>
    ''' <param name="dttData">合計明細データセット</param>
    ''' <param name="intVersion">0=全員、1=給食・中食、2=教職員</param>
    ''' <param name="intPage">表示ページ</param>
    ''' <param name="dttPrint">帳票データテーブル</param>
    ''' <param name="drRow">検索結果レコード</param>
    Private Sub Sub_Set_明細_0(dttData As DataTable, intVersion As Integer, ByRef intPage As Integer, ByRef dttPrint As DataTable, drRow As DataRow)

        ' The first dimension stays fixed at 17 columns and rows grow in the second, because ReDim
        ' Preserve may change only the last dimension. Each buffer row is one printed line, and
        ' column 0 takes the dish name.
        Dim objBUFF(16, 0) As Object    '行データ格納用バッファ
        ' A fresh array on each call, so totals never carry over between groups or dates.
        Dim obj明細計(6) As Object    '明細の計

        '行データをバッファに読み込み
        Dim dvDV1 As New DataView(dttData)
        Dim dttDaishouTarget As DataTable = Nothing
        ' Picks the anchor rows of the block: SIMTAIKB 1 rows that are either a dish heading (food
        ' code '0000000') or a food with no dish (dish code 0). All other rows are reached through
        ' these anchors.
        dvDV1.RowFilter = "(SIMSCODE = '0000000' OR SIMRCODE = 0) AND SIMTAIKB = 1"
        dttDaishouTarget = dvDV1.ToTable
        Dim intLineCnt As Integer = 0 'バッファ(行)カウンタ
        Dim inti As Integer = 0
        For Each drMeisaiRow As DataRow In dttDaishouTarget.Rows
            Dim intRyoriCode As Integer = 0
            Dim strShokuhinCode As String = String.Empty
            intRyoriCode = ObjToInt(drMeisaiRow("SIMRCODE"))
            strShokuhinCode = ObjToStr(drMeisaiRow("SIMSCODE"))
            ' A nonzero dish code marks a dish heading. Its name takes the current line, and each
            ' of its food rows gets one line below it.
            If intRyoriCode <> 0 Then
                objBUFF(0, intLineCnt) = drMeisaiRow("SIMRYORIMEI") '料理名

                intLineCnt += 1
                ReDim Preserve objBUFF(16, intLineCnt)
                Dim dvDV As New DataView(dttData)
                Dim dttMeisai As DataTable
                dttMeisai = Nothing
                ' For a heading with code '0000000', this selects that dish's SIMTAIKB 1 food
                ' rows, in their order in dttData.
                If strShokuhinCode = "0000000" Then
                    dvDV.RowFilter = "SIMRCODE = " & intRyoriCode & " AND SIMSCODE <> '0000000'  AND SIMTAIKB = 1"
                Else
                    dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE <> 0 AND SIMTAIKB = 1"
                End If
                dttMeisai = dvDV.ToTable

                For Each drShokodRow As DataRow In dttMeisai.Rows
                    ' The trimmed FODKEY must have at least two characters, or Substring throws.
                    ' Rows whose first two characters equal PstrShok90 get no food data, but still
                    ' take a blank line, because the counter moves on below regardless.
                    If ObjToStr(drShokodRow("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then  '給食でない場合
                        ' The shared fields are reset before each food call so that state from an
                        ' earlier food does not carry into this one.
                        PblnKYOKYU = False
                        PintKYOKYU_STT = 0
                        PintKYOKYU_END = 0

                        ' Version 0 writes category 1, version 1 writes 2 and then 3, and version
                        ' 2 writes 4. Each call gets the same intLineCnt and the same running
                        ' totals.
                        Select Case intVersion
                            Case 0 '全員
                                Sub_Set_食品情報_0(dttData, drShokodRow, 1, objBUFF, intLineCnt, obj明細計)
                            Case 1 '給食・中食
                                Sub_Set_食品情報_0(dttData, drShokodRow, 2, objBUFF, intLineCnt, obj明細計)
                                Sub_Set_食品情報_0(dttData, drShokodRow, 3, objBUFF, intLineCnt, obj明細計)
                            Case 2 '教職員
                                Sub_Set_食品情報_0(dttData, drShokodRow, 4, objBUFF, intLineCnt, obj明細計)
                        End Select
                    End If
                    ' One buffer line per food row, filled or not. The array is grown at once so
                    ' that the next index exists before anything writes to it.
                    intLineCnt += 1
                    ReDim Preserve objBUFF(16, intLineCnt)

                Next drShokodRow
            Else
                '料理毎集計（給食是正）
                Dim dvDV As New DataView(dttData)
                ' For a food with no dish, this collects that food code's no-dish rows for the
                ' version's groups: 0 takes SIMTAIKB 1, 1 takes 2 or 3, and 2 takes 4.
                Dim dttMeisai As DataTable = Nothing
                Select Case intVersion
                    Case 0 '全員
                        dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE = 0 AND SIMTAIKB = 1"
                    Case 1 '給食・中食
                        dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE = 0 AND (SIMTAIKB = 2 OR SIMTAIKB = 3)"
                    Case 2 '教職員
                        dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE = 0 AND SIMTAIKB = 4"
                End Select
                dttMeisai = dvDV.ToTable

                ' The 給食 check here uses the anchor row's FODKEY. When it matches PstrShok90, no
                ' row of dttMeisai is written and the shared fields keep their earlier values.
                If ObjToStr(drMeisaiRow("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then  '給食でない場合
                    PblnKYOKYU = False
                    PintKYOKYU_STT = 0
                    PintKYOKYU_END = 0
                    For Each drShokodRow As DataRow In dttMeisai.Rows
                        ' Each row passes its own SIMTAIKB, so for version 1 rows of both groups 2
                        ' and 3 go to the same starting line.
                        Sub_Set_食品情報_料理_0(dttData, drShokodRow, ObjToInt(drShokodRow("SIMTAIKB")), objBUFF, intLineCnt, obj明細計)
                    Next drShokodRow
                End If

                If PblnKYOKYU = True Then
                    intLineCnt = PintKYOKYU_END + 1
                Else
                    intLineCnt += 1
                End If
                ReDim Preserve objBUFF(16, intLineCnt)
            End If
            ' A blank separator line follows every anchor except the last. With three anchors,
            ' inti is 0 and then 1, so blank lines follow only the first two.
            If inti <> dttDaishouTarget.Rows.Count - 1 Then
                intLineCnt += 1
                ReDim Preserve objBUFF(16, intLineCnt)
                inti += 1
            End If
        Next drMeisaiRow

        ' Hands the filled buffer and the group's totals to the print-row builder, together with
        ' the date row used for the header.
        Sub_INSERT_帳票データ_0(intVersion, dttPrint, drRow, objBUFF, intPage, obj明細計)

        ' intPage is ByRef, so the Sub_Creat caller sees this increment and the next group gets
        ' the following counter value.
        intPage += 1
    End Sub
    ''' <summary>
    ''' 明細データの設定
    ''' </summary>
    ''' <param name="dttData">合計明細データセット</param>
    ''' <param name="intVersion">0=全員、1=給食・中食、2=教職員</param>
    ''' <param name="intPage">表示ページ</param>
    ''' <param name="dttPrint">帳票データテーブル</param>
    ''' <param name="drRow">検索結果レコード</param>
    Private Sub Sub_Set_明細_1(dttData As DataTable, intVersion As Integer, ByRef intPage As Integer, ByRef dttPrint As DataTable, drRow As DataRow)

        ' Works like Sub_Set_明細_0 but calls the _1 food routines and uses different group pairs;
        ' the differences are noted at each branch.
        Dim objBUFF(16, 0) As Object    '行データ格納用バッファ
        Dim obj明細計(6) As Object
        '行データをバッファに読み込み
        Dim dvDV1 As New DataView(dttData)
        Dim dttDaishouTarget As DataTable = Nothing
        dvDV1.RowFilter = "(SIMSCODE = '0000000' OR SIMRCODE = 0) AND SIMTAIKB = 1"
        dttDaishouTarget = dvDV1.ToTable
        Dim intLineCnt As Integer = 0 'バッファ(行)カウンタ
        Dim inti As Integer = 0
        For Each drMeisaiRow As DataRow In dttDaishouTarget.Rows
            Dim intRyoriCode As Integer = 0
            Dim strShokuhinCode As String = String.Empty
            intRyoriCode = ObjToInt(drMeisaiRow("SIMRCODE"))
            strShokuhinCode = ObjToStr(drMeisaiRow("SIMSCODE"))
            If intRyoriCode <> 0 Then
                objBUFF(0, intLineCnt) = drMeisaiRow("SIMRYORIMEI") '料理名
                intLineCnt += 1
                ReDim Preserve objBUFF(16, intLineCnt)
                Dim dvDV As New DataView(dttData)
                Dim dttMeisai As DataTable
                dttMeisai = Nothing
                If strShokuhinCode = "0000000" Then
                    dvDV.RowFilter = "SIMRCODE = " & intRyoriCode & " AND SIMSCODE <> '0000000'  AND SIMTAIKB = 1"
                Else
                    dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE <> 0 AND SIMTAIKB = 1"
                End If
                dttMeisai = dvDV.ToTable

                For Each drShokodRow As DataRow In dttMeisai.Rows
                    If ObjToStr(drShokodRow("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then  '給食でない場合
                        PblnKYOKYU = False
                        PintKYOKYU_STT = 0
                        PintKYOKYU_END = 0
                        ' Version 0 writes categories 1 and 2, and version 1 writes 3 and 4. Any
                        ' other version writes no food data here, though the line still advances.
                        Select Case intVersion
                            Case 0 '全員
                                Sub_Set_食品情報_1(dttData, drShokodRow, 1, objBUFF, intLineCnt, obj明細計)
                                Sub_Set_食品情報_1(dttData, drShokodRow, 2, objBUFF, intLineCnt, obj明細計)
                            Case 1 '給食・中食
                                Sub_Set_食品情報_1(dttData, drShokodRow, 3, objBUFF, intLineCnt, obj明細計)
                                Sub_Set_食品情報_1(dttData, drShokodRow, 4, objBUFF, intLineCnt, obj明細計)
                        End Select
                    End If
                    intLineCnt += 1
                    ReDim Preserve objBUFF(16, intLineCnt)

                Next drShokodRow
            Else
                '料理毎集計（給食是正）
                Dim dvDV As New DataView(dttData)
                Dim dttMeisai As DataTable = Nothing
                ' The no-dish filter pairs groups: 0 takes SIMTAIKB 1 or 2, 1 takes 3 or 4, and 2
                ' takes 4.
                Select Case intVersion
                    Case 0 '全員
                        dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE = 0 AND (SIMTAIKB = 1 OR SIMTAIKB = 2)"
                    Case 1 '給食・中食
                        dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE = 0 AND (SIMTAIKB = 3 OR SIMTAIKB = 4)"
                    Case 2 '教職員
                        dvDV.RowFilter = "SIMSCODE = '" & strShokuhinCode & "' AND SIMRCODE = 0 AND SIMTAIKB = 4"
                End Select
                dttMeisai = dvDV.ToTable

                If ObjToStr(drMeisaiRow("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then  '給食でない場合
                    PblnKYOKYU = False
                    PintKYOKYU_STT = 0
                    PintKYOKYU_END = 0
                    For Each drShokodRow As DataRow In dttMeisai.Rows
                        Sub_Set_食品情報_料理_1(dttData, drShokodRow, ObjToInt(drShokodRow("SIMTAIKB")), objBUFF, intLineCnt, obj明細計)
                    Next drShokodRow
                End If

                If PblnKYOKYU = True Then
                    intLineCnt = PintKYOKYU_END + 1
                Else
                    intLineCnt += 1
                End If
                ReDim Preserve objBUFF(16, intLineCnt)
            End If
            If inti <> dttDaishouTarget.Rows.Count - 1 Then
                intLineCnt += 1
                ReDim Preserve objBUFF(16, intLineCnt)
                inti += 1
            End If
        Next drMeisaiRow
        ' As in Sub_Set_明細_0, the page counter rises only after the block is handed over.
        Sub_INSERT_帳票データ_1(intVersion, dttPrint, drRow, objBUFF, intPage, obj明細計)
        intPage += 1
    End Sub


End Class

' Fills one food's cells in a report detail grid, taking head counts from the form's number
' controls and per-food values from DataRows. Both routines write into obj明細, indexed as (column 0
' to 16, row), at the row held in the by-reference int明細位置. They also add money figures into the
' running totals array obj明細計. When a food needs more than one row, a routine grows the grid's
' last dimension with ReDim Preserve and advances the row, leaving the position on the last row it
' wrote. The first routine splits counts into grade groups chosen by intKEITAI; the second looks
' up a food ledger row by supplier codes and target class intTAIKB.
Option Compare Text
Option Explicit On

Imports System.Data.SqlClient
Imports GrapeCity.Win.Editors

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

    '食数集計テーブル

    Private Sub Sub_Set_食品詳細_学年別供給(ByVal intNINZU As Integer,
                               ByRef int明細位置 As Integer,
                               ByVal drFOD As DataRow,
                               ByRef obj明細 As Object(,),
                               ByVal intKEITAI As Integer,
                               ByRef obj明細計 As Object())

        ''**<DESCRIPTION>食品情報を明細配列に設定する </DESCRIPTION>
        ''**<PARA name="drFOD">献立形態食品テーブルDRow</PARA>
        ''**<PARA name="obj明細">出力用配列</PARA>
        ''**<PARA name="int明細位置">出力の明細位置</PARA>


        Dim intLOOP1 As Integer = 0
        ' intIndex stays at 2 for every group, so each group's six figures land in columns 2 to 7
        ' of its own row rather than side by side.
        Dim intIndex As Integer = 2 '項目位置
        Dim intIndex2 As Integer = 0

        Dim decCAL As Decimal

        decCAL = 0
        '対象数
        Dim obj_対象数 As Object()
        ' intKEITAI sets how many grades share one output row: 1 gives six groups, 2 gives three
        ' and 3 gives two, and gcn教員数2 is added to the last group in each case. Any other value
        ' leaves intLOOP1 at 0 and obj_対象数 unset, so only the food name is written.
        Select Case intKEITAI
            Case 1 '１クラス１レコード
                intLOOP1 = 6
                ReDim obj_対象数(intLOOP1 - 1)
                '保育所用ダミー（　0） まとめて（0）
                obj_対象数(0) = ItsAppBase.SysValope.ObjToInt(gcn予定数量0_2.Value)
                obj_対象数(1) = ItsAppBase.SysValope.ObjToInt(gcn予定数量1_2.Value)
                obj_対象数(2) = ItsAppBase.SysValope.ObjToInt(gcn予定数量2_2.Value)
                obj_対象数(3) = ItsAppBase.SysValope.ObjToInt(gcn予定数量3_2.Value)
                obj_対象数(4) = ItsAppBase.SysValope.ObjToInt(gcn予定数量4_2.Value)
                obj_対象数(5) = ItsAppBase.SysValope.ObjToInt(gcn予定数量5_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value)
            Case 2 '２クラス１レコード
                intLOOP1 = 3
                ReDim obj_対象数(intLOOP1 - 1)
                obj_対象数(0) = ItsAppBase.SysValope.ObjToInt(gcn予定数量0_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量1_2.Value)
                obj_対象数(1) = ItsAppBase.SysValope.ObjToInt(gcn予定数量2_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量3_2.Value)
                obj_対象数(2) = ItsAppBase.SysValope.ObjToInt(gcn予定数量4_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量5_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value)
            Case 3 '３クラス１レコード
                intLOOP1 = 2
                ReDim obj_対象数(intLOOP1 - 1)
                obj_対象数(0) = ItsAppBase.SysValope.ObjToInt(gcn予定数量0_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量1_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量2_2.Value)
                obj_対象数(1) = ItsAppBase.SysValope.ObjToInt(gcn予定数量3_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量4_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量5_2.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value)
        End Select

        '食品名
        obj明細(0, int明細位置) = "　　" & ItsAppBase.SysValope.ObjToStr(drFOD("FODNAME"))


        For intLOOP As Integer = 0 To intLOOP1 - 1

            Dim decGSUU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("SIMGSUU"))
            Dim intNETKB As Integer = ItsAppBase.SysValope.ObjToInt(drFOD("SIMNETKB"))
            Dim decSEIBN As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("FODSEIBN23"))
            Dim intKIKAKB As Integer = ItsAppBase.SysValope.ObjToInt(drFOD("SIMKIKAK"))
            ' The column suffix works out to intLOOP*intKEITAI+1, the first grade of the group:
            ' with intKEITAI 2 the groups read KYOKOSUU1, 3 and 5; with 3 they read 1 and 4.
            Dim decSIYORYO1 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("KYOKOSUU" & (intLOOP + 1) * intKEITAI - (intKEITAI - 1)))
            Dim decSDKNINZU1 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("KYOKIKSU" & (intLOOP + 1) * intKEITAI - (intKEITAI - 1)))
            Dim decKYOSU As Decimal = ItsAppBase.SysValope.ObjToDec(obj_対象数(intLOOP))

            Dim decTANKA As Decimal = Fnc_Get_単価_学年別供給内訳(intNINZU, intKEITAI, intLOOP, drFOD, decGSUU)
            Dim strHOUNAME As String = ItsAppBase.SysValope.ObjToStr(drFOD("HOUNAME" & (intLOOP + 1) * intKEITAI - (intKEITAI - 1)))
            Dim decSIYORYO2 As Decimal = 0
            Dim intKOSU As Decimal = 0

            '材料費・食品向け２
            Dim decZAIRYO As Decimal = 0
            Dim decZAIRYO_S As Decimal = 0


            '分量単位あり
            If intKIKAKB = 0 Then
                '純重量計算をする場合
                If decSEIBN <> 0 And decSEIBN <> 100 Then
                    ' Gross amount from the per-person amount, the group count and the waste
                    ' percentage: 50 per person, 30 people and 10 percent give 50*30*100/90, about
                    ' 1666.67. A percentage of 0 or 100 takes the Else path, so 100 never divides
                    ' by zero.
                    decSIYORYO2 = ((decGSUU * decKYOSU * 100) / (100 - decSEIBN))
                Else
                    ' Multiplies the KYOKIKSU value by the column named SDKNINZU1 followed by the
                    ' group suffix, for example SDKNINZU11 for the first group.
                    decSIYORYO2 = decSDKNINZU1 * ItsAppBase.SysValope.ObjToDec(drFOD("SDKNINZU1" & (intLOOP + 1) * intKEITAI - (intKEITAI - 1)))
                End If
            Else '純重量計算をしない場合、純使用量を計算
                ' Adding 0.99 before truncating rounds up to a whole unit unless the fraction is
                ' below 0.01: 0.35 per person for 30 people gives 10.5, then 11.49, then 11.
                decSIYORYO2 = Math.Truncate(ItsAppBase.SysValope.ObjToDec(decSIYORYO1 * decKYOSU + 0.99))
            End If

            '食品員数向け２
            decZAIRYO_S = Math.Round(decTANKA * decKYOSU, System.MidpointRounding.AwayFromZero)

            ' The per-person amount and its unit name show only when SIMGSUU is nonzero; these
            ' format strings print zero and negative values as blanks.
            If decGSUU <> 0 Then
                obj明細(intIndex, int明細位置) = decSIYORYO1.ToString("##0.00; ; ; ")
                obj明細(intIndex + 1, int明細位置) = strHOUNAME
            End If
            obj明細(intIndex + 2, int明細位置) = decSDKNINZU1.ToString("##0.00; ; ; ")
            obj明細(intIndex + 3, int明細位置) = decTANKA.ToString("#,0.00; ; ; ")
            obj明細(intIndex + 4, int明細位置) = decSIYORYO2.ToString("##0.00; ; ; ")
            obj明細(intIndex + 5, int明細位置) = decZAIRYO_S.ToString("#,##0; ; ; ")

            If ItsAppBase.SysValope.ObjToStr(drFOD("TANI1")).Trim() <> "" Then
                obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFOD("TANI1"))
            Else
                obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFOD("TANI2"))
            End If
            ' intIndex2 is never changed, so every group adds its cost into totals slot 2 whatever
            ' intKEITAI is.
            decCAL = ItsAppBase.SysValope.ObjToDec(obj明細計(intIndex2 + 2))
            obj明細計(intIndex2 + 2) = decCAL + decZAIRYO_S


            ' Every group but the last opens a new row; ReDim Preserve may only resize the last
            ' dimension, so obj明細 must already have 16 as its first upper bound. The last group
            ' keeps the position on its own row and records it in PintKYOKYU_END.
            If intLOOP <> intLOOP1 - 1 Then
                int明細位置 = int明細位置 + 1
                ReDim Preserve obj明細(16, int明細位置)
            Else
                PintKYOKYU_END = int明細位置
            End If

        Next
    End Sub

    '----------------------------------------------------------------------
    ' 機能      : 食品詳細にデータを設定する
    '----------------------------------------------------------------------
    Private Sub Sub_Set_食品情報_1(ByVal dttData As DataTable,
                                 ByVal drFOD As DataRow,
                                 ByVal intTAIKB As Integer,
                                 ByRef obj明細(,) As Object,
                                 ByRef int明細位置 As Integer,
                                 ByRef obj明細計 As Object())

        Dim intSIRORCD As Integer = 0
        Dim strSIRSCODE As String = String.Empty
        intSIRORCD = ItsAppBase.SysValope.ObjToInt(drFOD("SIMRCODE"))
        strSIRSCODE = ItsAppBase.SysValope.ObjToStr(drFOD("SIMSCODE"))

        '食材ごとに出力用配列を作成する
        Dim dvFODDAI As New DataView(dttData) '食品台帳
        Dim dttFODDAI As DataTable = Nothing
        Dim drFODDAI As DataRow = Nothing
        Dim intNO As Integer = ItsAppBase.SysValope.ObjToInt(drFOD("食品順"))
        ' A SIMSCODE of seven zeros makes the filter pick items under the same SIMRCODE that have
        ' any other SIMSCODE; otherwise it matches the exact item and its 食品順. Both filters stay
        ' within the same target class.
        If strSIRSCODE = "0000000" Then
            dvFODDAI.RowFilter = "SIMRCODE = " & intSIRORCD & " AND SIMSCODE <> '0000000' " & " AND SIMTAIKB = " & intTAIKB
        Else
            dvFODDAI.RowFilter = "SIMSCODE = '" & strSIRSCODE & "' AND SIMRCODE = " & intSIRORCD & " AND SIMTAIKB = " & intTAIKB & " AND 食品順 = " & intNO
        End If

        dttFODDAI = dvFODDAI.ToTable
        ' Only the first matching row is used; with no match this target's columns stay blank.
        If dttFODDAI.Rows.Count > 0 Then
            drFODDAI = dttFODDAI.Rows(0)
        End If
        If drFODDAI Is Nothing Then Exit Sub

        '食品名
        Dim strFODNAME As String = ItsAppBase.SysValope.ObjToStr(drFODDAI("FODNAME"))
        '仕入名
        Dim strSIRRYAKUNM As String = ItsAppBase.SysValope.ObjToStr(drFODDAI("SIRRYAKUNM"))
        '合計数
        Dim decGSUU As Decimal = ItsAppBase.SysValope.ObjToDec(drFODDAI("SIMGSUU"))
        '献立使用量
        Dim decSIYORYO1 As Decimal = ItsAppBase.SysValope.ObjToDec(drFODDAI("SIMKOSU"))
        '純使用量
        Dim decSIYORYO2 As Decimal = ItsAppBase.SysValope.ObjToDec(drFODDAI("FODSEIBN23"))
        '材料費
        Dim decZAIRYO As Decimal = ItsAppBase.SysValope.ObjToDec(drFODDAI("SIMYOTEI"))
        '規格記載有無
        Dim intKIKAKB As Integer = ItsAppBase.SysValope.ObjToInt(drFODDAI("SIMKIKAK"))
        '献立形態
        Dim intKEITAI As Integer = ItsAppBase.SysValope.ObjToInt(drFODDAI("KYOKEITAI"))
        '合計基準計算人数
        Dim intNINZU As Integer = ItsAppBase.SysValope.ObjToInt(drFODDAI("SIMGNBKB"))
        '単位
        Dim strTANI As String = String.Empty
        '純使用量
        Dim decSIYORYO_J As Decimal = 0
        '食品員数向け
        Dim decZAIRYO_S As Decimal = 0
        '用途
        Dim strYOUTO As String = String.Empty
        '
        Dim intKYOKYU1 As Integer = 0
        Dim intSIRORCD_HED As Integer = 0


        '食品員数向け２
        Dim decKYODO1 As Decimal = 0
        Dim decTANI1 As Decimal = 0
        Dim decTANI2 As Decimal = 0
        Dim decCAL As Decimal = 0

        Select Case intKEITAI
            Case 1
            Case 2
            Case 3
        End Select


        Dim intINDEX As Integer = 0

        ' intINDEX is the head count used to scale amounts for this target class. Teachers are
        ' added only for class 3, and a value outside 1 to 4 leaves it 0, making every scaled
        ' figure 0.
        Select Case intTAIKB
            Case 1
                intINDEX = ItsAppBase.SysValope.ObjToInt(gcn予定数量1_3.Value)
            Case 2
                intINDEX = ItsAppBase.SysValope.ObjToInt(gcn予定数量3_3.Value)
            Case 3
                intINDEX = ItsAppBase.SysValope.ObjToInt(gcn予定数量5_3.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value)
            Case 4
                intINDEX = ItsAppBase.SysValope.ObjToInt(gcn食数計4.Value)
        End Select


        '食品名のセット
        If intSIRORCD <> 0 Then
            obj明細(0, int明細位置) = "　　" & strFODNAME
        Else
            obj明細(0, int明細位置) = strFODNAME
        End If
        obj明細(1, int明細位置) = strSIRRYAKUNM

        '''**対象が１の場合は２列目から開始
        Dim intSTART As Integer = 0
        Dim intSTART2 As Integer = 0   '計算開始位置

        ' Classes 1 and 3 write columns 2 to 7 and totals slots 0 to 2; classes 2 and 4 write
        ' columns 8 to 13 and totals slots 3 to 5. Any other class leaves both starts at 0.
        Select Case intTAIKB
            Case 1, 3
                intSTART = 2
                intSTART2 = 0
            Case 2, 4
                intSTART = 8
                intSTART2 = 3
        End Select

        If intKIKAKB <> 0 Then '規格記載有の場合（レシピ）

            ' For class 2 the use label comes from TANI1 and the net amount from SIYORYO1; column
            ' 15 is set only by the shared step after the branches.
            If intTAIKB = 2 Then

                strYOUTO = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1"))

                '純使用量の計算（小数第２位表示）
                decSIYORYO_J = ItsAppBase.SysValope.ObjToDec(drFODDAI("SIYORYO1"))
                '材料費の計算
                decTANI2 = ItsAppBase.SysValope.ObjToDec(Math.Truncate(decSIYORYO1 * intINDEX + 0.99))
                ' decTANI2 above rounds the scaled amount up as in the grade routine. Here the
                ' cost is the unit price SIMYOTEI times the head count, rounded half away from
                ' zero, so 12.5 × 40 = 500.
                decZAIRYO_S = Math.Round(decZAIRYO * intINDEX, System.MidpointRounding.AwayFromZero)

                If decGSUU <> 0 Then
                    obj明細(intSTART, int明細位置) = decSIYORYO1.ToString("##0.00; ; ; ")
                    obj明細(intSTART + 1, int明細位置) = strYOUTO
                End If
                obj明細(intSTART + 2, int明細位置) = decSIYORYO_J.ToString("##0.00; ; ; ")
                obj明細(intSTART + 3, int明細位置) = decZAIRYO.ToString("#,0.00; ; ; ")
                obj明細(intSTART + 4, int明細位置) = decTANI2.ToString("##0.00; ; ; ")
                obj明細(intSTART + 5, int明細位置) = decZAIRYO_S.ToString("#,##0; ; ; ")

            Else

                ' SIYORYO2 is used as the net amount only when SIMKOSU is nonzero, so a zero
                ' recipe amount shows no net amount.
                If decSIYORYO1 <> 0 Then
                    decSIYORYO_J = ItsAppBase.SysValope.ObjToDec(drFODDAI("SIYORYO2"))
                Else
                    decSIYORYO_J = 0
                End If
                strYOUTO = ItsAppBase.SysValope.ObjToStr(drFODDAI("HOUNAME"))
                '純使用量の計算（小数第２位表示）

                '材料費の計算
                decTANI2 = ItsAppBase.SysValope.ObjToDec(Math.Truncate(decSIYORYO1 * intINDEX + 0.99))
                decZAIRYO_S = Math.Round(decZAIRYO * intINDEX, System.MidpointRounding.AwayFromZero)

                If decGSUU <> 0 Then
                    obj明細(intSTART, int明細位置) = decSIYORYO1.ToString("##0.00; ; ; ")
                    obj明細(intSTART + 1, int明細位置) = strYOUTO
                End If
                ' While PblnKYOKYU is False the net amount is shown in parentheses.
                If PblnKYOKYU = True Then
                    obj明細(intSTART + 2, int明細位置) = decSIYORYO_J.ToString("##0.00; ; ; ")
                Else
                    obj明細(intSTART + 2, int明細位置) = decSIYORYO_J.ToString("(##0.00); ; ; ")
                End If
                obj明細(intSTART + 3, int明細位置) = decZAIRYO.ToString("#,0.00; ; ; ")
                obj明細(intSTART + 4, int明細位置) = decTANI2.ToString("##0.00; ; ; ")
                obj明細(intSTART + 5, int明細位置) = decZAIRYO_S.ToString("#,##0; ; ; ")

                If ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1")).Trim() <> "" Then
                    obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1"))
                Else
                    obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI2"))
                End If


                ' Classes 1 and 3 with intKEITAI 1 or 2 advance to a fresh row and grow the grid;
                ' the unit written after the If block then goes to that new row.
                If (intTAIKB = 1 Or intTAIKB = 3) AndAlso (intKEITAI = 1 Or intKEITAI = 2) Then
                    int明細位置 = int明細位置 + 1
                    ReDim Preserve obj明細(16, int明細位置)
                End If

            End If


        Else '規格記載無しの場合

            '用途、純使用量、材料費、食品員数分量、単位
            strYOUTO = ItsAppBase.SysValope.ObjToStr(drFODDAI("HOUNAME"))
            ' Without a recipe standard the net per-person amount is scaled by 0.001 for the head
            ' count: 250 for 40 people gives 250 × 40 × 0.001 = 10.
            decSIYORYO_J = ItsAppBase.SysValope.ObjToDec(drFODDAI("SIYORYO2"))
            '純使用量の計算（小数第２位表示）
            decTANI2 = ItsAppBase.SysValope.ObjToDec(decSIYORYO_J * intINDEX * 0.001)
            '材料費の計算
            decZAIRYO_S = Math.Round(decZAIRYO * intINDEX, System.MidpointRounding.AwayFromZero)

            If decGSUU <> 0 Then
                ' This branch shows the total SIMGSUU in the first column instead of SIMKOSU, and
                ' always brackets the net amount.
                obj明細(intSTART, int明細位置) = decGSUU.ToString("##0.00; ; ; ")
                obj明細(intSTART + 1, int明細位置) = strYOUTO
            End If
            obj明細(intSTART + 2, int明細位置) = decSIYORYO_J.ToString("(##0.00); ; ; ")
            obj明細(intSTART + 3, int明細位置) = decZAIRYO.ToString("#,0.00; ; ; ")
            obj明細(intSTART + 4, int明細位置) = decTANI2.ToString("##0.00; ; ; ")
            obj明細(intSTART + 5, int明細位置) = decZAIRYO_S.ToString("#,##0; ; ; ")

            If ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1")).Trim() <> "" Then
                obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1"))
            Else
                obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI2"))
            End If

        End If

        '20120410追加 ここから==========
        If ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1")).Trim() <> "" Then
            ' Overwrites column 15 set by any branch with the trimmed TANI1, or with TANI2 when
            ' TANI1 is blank.
            obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI1")).Trim()
        Else
            obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drFODDAI("TANI2")).Trim()
        End If
        '=============================

        If Not PblnKYOKYU Then

            '食品 計算
            decCAL = ItsAppBase.SysValope.ObjToDec(obj明細計(intSTART2 + 0))
            ' Totals are kept only when PblnKYOKYU is False. The class's three slots collect net
            ' amount, unit price and cost in that order.
            obj明細計(intSTART2 + 0) = decCAL + decSIYORYO_J

            '食品 計算２
            decCAL = ItsAppBase.SysValope.ObjToDec(obj明細計(intSTART2 + 1))
            obj明細計(intSTART2 + 1) = decCAL + decZAIRYO

            '食品 計算３
            decCAL = System.Math.Round(ItsAppBase.SysValope.ObjToDec(obj明細計(intSTART2 + 2)),
                                                       System.MidpointRounding.AwayFromZero)
            ' The existing cost total is rounded half away from zero before this food's cost is
            ' added.
            obj明細計(intSTART2 + 2) = decCAL + decZAIRYO_S

            '食品 計算
            decCAL = ItsAppBase.SysValope.ObjToDec(obj明細計(6))
            ' Slot 6 collects cost across all classes: class 1 adds into slots 0 to 2 and 6, class
            ' 2 into slots 3 to 5 and 6.
            obj明細計(6) = decCAL + decZAIRYO_S


        End If
    End Sub

End Class

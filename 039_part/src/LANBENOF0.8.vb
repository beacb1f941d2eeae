' Fills the detail grid array obj明細 and the totals array obj明細計 for one food of one meal type
' (intTAIKB 1 to 4). Both arrays are passed ByRef, so the caller keeps growing them row by row.
' Sub_Set_食品情報_0 first picks the matching food row out of a DataTable, while Sub_Set_食品情報_料理_0
' uses the row it is given and may place its figures on a row filled earlier. Both read the
' serving count from the form's gcn食数計 controls, write six figure columns starting at intCol plus
' a unit in column 15, and hand grade-based supply rows to Sub_Set_食品詳細_学年別供給. The form fields
' PblnKYOKYU and PintKYOKYU_STT are set here and read by later calls, so the order of calls
' decides where figures land and which totals are added.
Option Compare Text
Option Strict Off
Option Explicit On

Imports ItsAppBase

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------
    'データセットアップ　食品よりの処理
    '------------------------------------------------------------------------
    Private Sub Sub_Set_食品情報_0(dttData As DataTable, drFOD As DataRow, intTAIKB As Integer,
                                   ByRef obj明細(,) As Object, ByRef int明細位置 As Integer, ByRef obj明細計() As Object)

        Dim intSIMRCODE As Integer = 0
        Dim strSIMSCODE As String = String.Empty

        intSIMRCODE = ObjToInt(drFOD("SIMRCODE"))
        strSIMSCODE = ObjToStr(drFOD("SIMSCODE"))

        Dim dtv As New DataView(dttData)
        Dim dtb As DataTable = Nothing
        Dim dr As DataRow = Nothing
        ' 食品順 is read from drFOD and used only by the exact-match filter below.
        Dim int食品順 As Integer = ObjToInt(drFOD("食品順"))

        ' A code of all zeros selects every row of the same SIMRCODE except the all-zero row
        ' itself; any other code must match SIMSCODE, SIMRCODE, type and 食品順 exactly. Only the
        ' first row found is used; with none found this type's columns stay blank.
        If strSIMSCODE = "0000000" Then
            dtv.RowFilter = "SIMRCODE = " & intSIMRCODE & " AND SIMSCODE <> '0000000' " _
                                         & " AND SIMTAIKB = " & intTAIKB
        Else
            dtv.RowFilter = "SIMSCODE = '" & strSIMSCODE & "' AND SIMRCODE = " & intSIMRCODE & " AND SIMTAIKB = " & intTAIKB _
                                         & " AND 食品順 = " & int食品順
        End If

        dtb = dtv.ToTable
        If dtb.Rows.Count > 0 Then
            dr = dtb.Rows(0)
        End If
        If dr Is Nothing Then Exit Sub

        Dim strFODNAME As String
        Dim strSIRRYAKUNM As String
        Dim decSIMGSUU As Decimal
        Dim decSIMKOSU As Decimal
        Dim decFODSEIBN23 As Decimal
        Dim decSIMYOTEI As Decimal
        Dim intSIMKIKAK As Integer
        Dim intKyokeitai As Integer

        strFODNAME = ObjToStr(dr("FODNAME"))
        strSIRRYAKUNM = ObjToStr(dr("SIRRYAKUNM"))
        decSIMGSUU = ObjToDec(dr("SIMGSUU"))
        decSIMKOSU = ObjToDec(dr("SIMKOSU"))
        decFODSEIBN23 = ObjToDec(dr("FODSEIBN23"))
        decSIMYOTEI = ObjToDec(dr("SIMYOTEI"))
        intSIMKIKAK = ObjToInt(dr("SIMKIKAK"))
        intKyokeitai = ObjToInt(dr("KYOKEITAI"))
        Dim intSIMGNBKB As Integer = ObjToInt(dr("SIMGNBKB"))

        Dim strSiyonm As String = String.Empty
        Dim decSiyoryo As Decimal = 0, decSiyoryo_SUM As Decimal = 0, decBUTURYO_SUM As Decimal = 0
        Dim decNakGoukei_SUM As Decimal = 0, decYOTEI_GOUKEI As Decimal = 0, decBUTURYO_GOUKEI As Decimal = 0, decNakGoukei As Decimal = 0

        Select Case intKyokeitai
            Case 1 'GOHAN
            Case 2 'PAN
            Case 3 'OTHER
        End Select
        ' The serving count comes from a different total control for each meal type; a type
        ' outside 1 to 4 leaves it at 0, which makes every derived total 0.
        Dim int食数 As Integer = 0
        Select Case intTAIKB
            Case 1
                int食数 = ObjToInt(gcn食数計0.Value)
            Case 2
                int食数 = ObjToInt(gcn食数計2.Value)
            Case 3
                int食数 = ObjToInt(gcn食数計4.Value)
            Case 4
                int食数 = ObjToInt(gcn食数計5.Value)
        End Select

        ' Column 0 holds the name, indented with two full-width spaces when the row belongs to a
        ' SIMRCODE group; column 1 holds SIRRYAKUNM.
        If intSIMRCODE <> 0 Then
            obj明細(0, int明細位置) = "　　" & strFODNAME
        Else
            obj明細(0, int明細位置) = strFODNAME
        End If
        obj明細(1, int明細位置) = strSIRRYAKUNM

        ' Type 3 writes its six figures to columns 8 to 13 and its totals to obj明細計 slots 3 to 5.
        ' Types 1, 2 and 4 share columns 2 to 7 and slots 0 to 2, and any other type keeps both at
        ' 0, the same as type 1.
        Dim intCol As Integer = 0
        Dim intCol_SUM As Integer = 0
        Select Case intTAIKB
            Case 1
                intCol = 2
                intCol_SUM = 0
            Case 2
                intCol = 2
                intCol_SUM = 0
            Case 3
                intCol = 8
                intCol_SUM = 3
            Case 4
                intCol = 2
                intCol_SUM = 0
        End Select

        If intSIMKIKAK <> 0 Then

            If intTAIKB = 2 Then
                ' The grade-based supply layout is used only when SIMGNBKB is nonzero, the
                ' display switch converts to 0, the per-serving count equals KYOKOSUU3 and the
                ' quantity equals KYOKOSUU3 × KYOKIKSU3 (for example, 2 × 25 = 50). Otherwise the
                ' figures are written directly.
                If intSIMGNBKB <> 0 And ObjToInt(m_ptn_KBN) = 0 _
                   And decSIMKOSU = ObjToDec(dr("KYOKOSUU3")) And decSIMGSUU = ObjToDec(dr("KYOKOSUU3")) * ObjToDec(dr("KYOKIKSU3")) Then
                    ' Recording the starting row and raising the flag lets later calls find this
                    ' block and stop adding to the totals.
                    PintKYOKYU_STT = int明細位置
                    PblnKYOKYU = True

                    Call Sub_Set_食品詳細_学年別供給(int食数, int明細位置, dr, obj明細, intKyokeitai, obj明細計)
                    ' For KYOKEITAI 1 and 2 the cursor moves past the row just used and the array
                    ' grows by one row. ReDim Preserve can only change the last dimension, so rows
                    ' are the second index.
                    If intKyokeitai = 1 Or intKyokeitai = 2 Then
                        int明細位置 += 1

                        ReDim Preserve obj明細(16, int明細位置)
                    End If
                Else
                    strSiyonm = ObjToStr(dr("TANI1")) '使用量単位
                    decSiyoryo = ObjToDec(dr("SIYORYO1")) 'SIYORYO1
                    ' Adding 0.99 before truncating rounds the count up to a whole number unless
                    ' the fraction is 0.01 or less. For example, 0.35 × 7 = 2.45 becomes 3, while
                    ' 1.5 × 30 = 45 stays 45.
                    decSiyoryo_SUM = ObjToDec(Math.Truncate(decSIMKOSU * int食数 + 0.99))
                    ' Away-from-zero rounding sends halves up, so 0.25 × 10 = 2.5 becomes 3.
                    decBUTURYO_SUM = Math.Round(decSIMYOTEI * int食数, MidpointRounding.AwayFromZero)

                    If decSIMGSUU <> 0 Then
                        ' The count and its unit are shown only when SIMGSUU is nonzero; the
                        ' format's later sections print zero and negative values as a space.
                        obj明細(intCol, int明細位置) = decSIMKOSU.ToString("##0.00; ; ; ")
                        obj明細(intCol + 1, int明細位置) = strSiyonm
                    End If
                    ' On this path the per-unit amount is shown in parentheses.
                    obj明細(intCol + 2, int明細位置) = decSiyoryo.ToString("(##0.00); ; ; ")
                    obj明細(intCol + 3, int明細位置) = decSIMYOTEI.ToString("#,0.00; ; ; ")
                    obj明細(intCol + 4, int明細位置) = decSiyoryo_SUM.ToString("##0.00; ; ; ")
                    obj明細(intCol + 5, int明細位置) = decBUTURYO_SUM.ToString("#,##0; ; ; ")
                End If
            Else
                ' Without a per-serving count the amount is forced to 0, which also keeps it out
                ' of the totals.
                If decSIMKOSU <> 0 Then
                    decSiyoryo = ObjToDec(dr("SIYORYO2")) 'SIYORYO2
                Else
                    decSiyoryo = 0
                End If
                strSiyonm = ObjToStr(dr("HOUNAME"))
                decSiyoryo_SUM = ObjToDec(Math.Truncate(decSIMKOSU * int食数 + 0.99))
                decBUTURYO_SUM = Math.Round(decSIMYOTEI * int食数, MidpointRounding.AwayFromZero)

                ' The name is indented here even when SIMRCODE is 0, replacing what was written
                ' above.
                obj明細(0, int明細位置) = "　　" & strFODNAME '2020/05/18　献立名に「　　」追加

                If decSIMGSUU <> 0 Then
                    obj明細(intCol, int明細位置) = decSIMKOSU.ToString("##0.00; ; ; ")
                    obj明細(intCol + 1, int明細位置) = strSiyonm
                End If
                ' Once a grade-based block has been flagged, the parentheses around the per-unit
                ' amount are dropped.
                If PblnKYOKYU Then
                    obj明細(intCol + 2, int明細位置) = decSiyoryo.ToString("##0.00; ; ; ")
                Else
                    obj明細(intCol + 2, int明細位置) = decSiyoryo.ToString("(##0.00); ; ; ")
                End If
                obj明細(intCol + 3, int明細位置) = decSIMYOTEI.ToString("#,0.00; ; ; ")
                obj明細(intCol + 4, int明細位置) = decSiyoryo_SUM.ToString("##0.00; ; ; ")
                obj明細(intCol + 5, int明細位置) = decBUTURYO_SUM.ToString("#,##0; ; ; ")

                '2020/05/18 単位2は使わなくする
                If ObjToStr(dr("TANI1")).Trim <> "" Then
                    obj明細(15, int明細位置) = ObjToStr(dr("TANI1"))
                Else
                    obj明細(15, int明細位置) = ObjToStr(dr("TANI2"))
                End If

            End If
        Else
            ' Without SIMKIKAK the total amount is SIYORYO2 × servings / 1000, for example 50 ×
            ' 200 × 0.001 = 10. Column intCol shows SIMGSUU rather than SIMKOSU.
            strSiyonm = ObjToStr(dr("HOUNAME"))
            decSiyoryo = ObjToDec(dr("SIYORYO2")) 'SIYORYO2
            decSiyoryo_SUM = ObjToDec(decSiyoryo * int食数 * 0.001)
            decBUTURYO_SUM = Math.Round(decSIMYOTEI * int食数, MidpointRounding.AwayFromZero)

            If decSIMGSUU <> 0 Then
                obj明細(intCol, int明細位置) = decSIMGSUU.ToString("##0.00; ; ; ")
                obj明細(intCol + 1, int明細位置) = strSiyonm
            End If
            obj明細(intCol + 2, int明細位置) = decSiyoryo.ToString("(##0.00); ; ; ")
            obj明細(intCol + 3, int明細位置) = decSIMYOTEI.ToString("#,0.00; ; ; ")
            obj明細(intCol + 4, int明細位置) = decSiyoryo_SUM.ToString("##0.00; ; ; ")
            obj明細(intCol + 5, int明細位置) = decBUTURYO_SUM.ToString("#,##0; ; ; ")

            '2020/05/18 単位2は使わなくする
            If ObjToStr(dr("TANI1")).Trim <> "" Then
                obj明細(15, int明細位置) = ObjToStr(dr("TANI1"))
            Else
                obj明細(15, int明細位置) = ObjToStr(dr("TANI2"))
            End If

        End If

        '2020/05/18 単位2は使わなくする
        If ObjToStr(dr("TANI1")).Trim <> "" Then
            obj明細(15, int明細位置) = ObjToStr(dr("TANI1")).Trim
        Else
            obj明細(15, int明細位置) = ObjToStr(dr("TANI2")).Trim
        End If

        ' Totals are added only while no grade-based block has been flagged by this or an earlier
        ' call. Slots intCol_SUM to intCol_SUM+2 take the amount, the planned value and the
        ' rounded total, and slot 6 collects the rounded total of every type. The stored total is
        ' rounded before adding, for example 12 + 3 = 15.
        If PblnKYOKYU = False Then
            decNakGoukei_SUM = ObjToDec(obj明細計(intCol_SUM))
            obj明細計(intCol_SUM) = decNakGoukei_SUM + decSiyoryo
            decYOTEI_GOUKEI = ObjToDec(obj明細計(intCol_SUM + 1))
            obj明細計(intCol_SUM + 1) = decYOTEI_GOUKEI + decSIMYOTEI
            decBUTURYO_GOUKEI = Math.Round(ObjToDec(obj明細計(intCol_SUM + 2)), MidpointRounding.AwayFromZero)
            obj明細計(intCol_SUM + 2) = decBUTURYO_GOUKEI + decBUTURYO_SUM
            decNakGoukei = ObjToDec(obj明細計(6))
            obj明細計(6) = decNakGoukei + decBUTURYO_SUM
        End If

    End Sub

    '------------------------------------------------------------------------
    'データセットアップ　食品よりの処理 料理　上期、下期、下期は、1日を2食に分けて集計する
    '------------------------------------------------------------------------
    Private Sub Sub_Set_食品情報_料理_0(dttData As DataTable, drRow As DataRow, intTAIKB As Integer,
                                        ByRef obj明細(,) As Object, ByRef int明細位置 As Integer, ByRef obj明細計() As Object)

        Dim intSIMRCODE As Integer = 0
        Dim strSIMSCODE As String = String.Empty

        intSIMRCODE = ObjToInt(drRow("SIMRCODE"))
        strSIMSCODE = ObjToStr(drRow("SIMSCODE"))

        ' No lookup is done here: drRow itself supplies every field, so it must carry all the
        ' columns read below.
        Dim strFODNAME As String = ObjToStr(drRow("FODNAME"))
        Dim strSIRRYAKUNM As String = ObjToStr(drRow("SIRRYAKUNM"))
        Dim decSIMGSUU As Decimal = ObjToDec(drRow("SIMGSUU"))
        Dim decSIMKOSU As Decimal = ObjToDec(drRow("SIMKOSU"))
        Dim decFODSEIBN23 As Decimal = ObjToDec(drRow("FODSEIBN23"))
        Dim decSIMYOTEI As Decimal = ObjToDec(drRow("SIMYOTEI"))
        Dim intSIMKIKAK As Integer = ObjToInt(drRow("SIMKIKAK"))
        Dim intKyokeitai As Integer = ObjToInt(drRow("KYOKEITAI"))
        Dim intSIMGNBKB As Integer = ObjToInt(drRow("SIMGNBKB"))

        Dim strSiyonm As String = String.Empty
        Dim decSiyoryo As Decimal = 0, decSiyoryo_SUM As Decimal = 0, decBUTURYO_SUM As Decimal = 0
        Dim decNakGoukei_SUM As Decimal = 0, decYOTEI_GOUKEI As Decimal = 0, decBUTURYO_GOUKEI As Decimal = 0, decNakGoukei As Decimal = 0

        ' intSPC is how many rows from PintKYOKYU_STT a grade-based block spans for this
        ' KYOKEITAI: 6 for 1 and 3 for 2. For 3 or any other value it is 0, which leaves the
        ' search below with no rows to scan.
        Dim intSPC As Integer = 0

        Select Case intKyokeitai
            Case 1
                intSPC = 6
            Case 2
                intSPC = 3
            Case 3
                intSPC = 0
        End Select

        Dim intCol As Integer = 0
        Dim intCol_SUM As Integer = 0

        ' Uses the same column and totals layout as the food-level routine.
        Select Case intTAIKB
            Case 1
                intCol = 2
                intCol_SUM = 0
            Case 2
                intCol = 2
                intCol_SUM = 0
            Case 3
                intCol = 8
                intCol_SUM = 3
            Case 4
                intCol = 2
                intCol_SUM = 0
        End Select

        Dim int食数 As Integer = 0
        Select Case intTAIKB
            Case 1
                int食数 = ObjToInt(gcn食数計0.Value)
            Case 2
                int食数 = ObjToInt(gcn食数計2.Value)
            Case 3
                int食数 = ObjToInt(gcn食数計4.Value)
            Case 4
                int食数 = ObjToInt(gcn食数計5.Value)
        End Select

        If intSIMRCODE <> 0 Then
            obj明細(0, int明細位置) = "　　" & strFODNAME
        Else
            obj明細(0, int明細位置) = strFODNAME
        End If
        obj明細(1, int明細位置) = strSIRRYAKUNM

        If intSIMKIKAK <> 0 Then

            If intTAIKB = 2 Then
                ' Same test as the food-level routine: the flag must be nonzero, the display
                ' switch must convert to 0, and the count and quantity must match the supply figures.
                If intSIMGNBKB <> 0 And ObjToInt(m_ptn_KBN) = 0 _
                   And decSIMKOSU = ObjToDec(drRow("KYOKOSUU3")) And decSIMGSUU = ObjToDec(drRow("KYOKOSUU3")) * ObjToDec(drRow("KYOKIKSU3")) Then
                    PintKYOKYU_STT = int明細位置
                    PblnKYOKYU = True

                    Call Sub_Set_食品詳細_学年別供給(int食数, int明細位置, drRow, obj明細, intKyokeitai, obj明細計)
                    ' Because int明細位置 is ByRef, the caller resumes at the block's first row, so
                    ' later foods of the dish land on rows the block already holds.
                    int明細位置 = PintKYOKYU_STT '料理の食品は入れ直す必要がある
                Else
                    strSiyonm = ObjToStr(drRow("TANI1")) '使用量単位
                    decSiyoryo = ObjToDec(drRow("SIYORYO1")) 'SIYORYO1
                    decSiyoryo_SUM = ObjToDec(Math.Truncate(decSIMKOSU * int食数 + 0.99))
                    decBUTURYO_SUM = Math.Round(decSIMYOTEI * int食数, MidpointRounding.AwayFromZero)

                    If decSIMGSUU <> 0 Then
                        obj明細(intCol, int明細位置) = decSIMKOSU.ToString("##0.00; ; ; ")
                        obj明細(intCol + 1, int明細位置) = strSiyonm
                    End If
                    ' On this path the per-unit amount has no parentheses, unlike the food-level
                    ' routine.
                    obj明細(intCol + 2, int明細位置) = decSiyoryo.ToString("##0.00; ; ; ")
                    obj明細(intCol + 3, int明細位置) = decSIMYOTEI.ToString("#,0.00; ; ; ")
                    obj明細(intCol + 4, int明細位置) = decSiyoryo_SUM.ToString("##0.00; ; ; ")
                    obj明細(intCol + 5, int明細位置) = decBUTURYO_SUM.ToString("#,##0; ; ; ")

                    '2020/05/18 単位2は使わなくする
                    If ObjToStr(drRow("TANI1")).Trim <> "" Then
                        obj明細(15, int明細位置) = ObjToStr(drRow("TANI1"))
                    Else
                        obj明細(15, int明細位置) = ObjToStr(drRow("TANI2"))
                    End If

                End If
            Else
                ' lngDspROW is the row that receives the figures; it starts at the cursor and
                ' moves only when the search below finds a match.
                Dim lngDspROW As Integer = int明細位置

                If decSIMKOSU <> 0 Then
                    decSiyoryo = ObjToDec(drRow("SIYORYO1")) 'SIYORYO1
                Else
                    decSiyoryo = 0
                End If
                strSiyonm = ObjToStr(drRow("TANI1"))
                decSiyoryo_SUM = ObjToDec(Math.Truncate(decSIMKOSU * int食数 + 0.99))
                decBUTURYO_SUM = Math.Round(decSIMYOTEI * int食数, MidpointRounding.AwayFromZero)

                '品目単位が上期と下期では異なる時は下期の品目に数値を入れる
                If PblnKYOKYU Then
                    ' Scans the block's rows and keeps the last one whose column 4 equals this
                    ' amount. For example, with PintKYOKYU_STT at 10 and KYOKEITAI 2, rows 10 to
                    ' 12 are checked; if row 11 holds 30 and decSiyoryo is 30, the figures go to
                    ' row 11. With no match they stay on the cursor row.
                    For i As Integer = PintKYOKYU_STT To PintKYOKYU_STT + intSPC - 1
                        If ObjToDec(obj明細(4, i)) = decSiyoryo Then
                            lngDspROW = i
                        End If
                    Next

                End If

                If decSIMGSUU <> 0 Then
                    obj明細(intCol, lngDspROW) = decSIMKOSU.ToString("##0.00; ; ; ")
                    obj明細(intCol + 1, lngDspROW) = strSiyonm
                End If
                obj明細(intCol + 2, lngDspROW) = decSiyoryo.ToString("##0.00; ; ; ")
                obj明細(intCol + 3, lngDspROW) = decSIMYOTEI.ToString("#,0.00; ; ; ")
                obj明細(intCol + 4, lngDspROW) = decSiyoryo_SUM.ToString("##0.00; ; ; ")
                obj明細(intCol + 5, lngDspROW) = decBUTURYO_SUM.ToString("#,##0; ; ; ")

                '2020/05/18 単位2は使わなくする
                If ObjToStr(drRow("TANI1")).Trim <> "" Then
                    obj明細(15, lngDspROW) = ObjToStr(drRow("TANI1"))
                Else
                    obj明細(15, lngDspROW) = ObjToStr(drRow("TANI2"))
                End If

            End If

        Else
            ' Without SIMKIKAK the unit is TANI2 and the total is SIYORYO2 × servings × 0.001,
            ' with the per-unit amount shown in parentheses.
            strSiyonm = ObjToStr(drRow("TANI2"))
            decSiyoryo = ObjToDec(drRow("SIYORYO2")) 'SIYORYO2
            decSiyoryo_SUM = ObjToDec(decSiyoryo * int食数 * 0.001)
            decBUTURYO_SUM = Math.Round(decSIMYOTEI * int食数, MidpointRounding.AwayFromZero)

            If decSIMGSUU <> 0 Then
                obj明細(intCol, int明細位置) = decSIMGSUU.ToString("##0.00; ; ; ")
                obj明細(intCol + 1, int明細位置) = strSiyonm
            End If
            obj明細(intCol + 2, int明細位置) = decSiyoryo.ToString("(##0.00); ; ; ")
            obj明細(intCol + 3, int明細位置) = decSIMYOTEI.ToString("#,0.00; ; ; ")
            obj明細(intCol + 4, int明細位置) = decSiyoryo_SUM.ToString("##0.00; ; ; ")
            obj明細(intCol + 5, int明細位置) = decBUTURYO_SUM.ToString("#,##0; ; ; ")

            '2020/05/18 単位2は使わなくする
            If ObjToStr(drRow("TANI1")).Trim <> "" Then
                obj明細(15, int明細位置) = ObjToStr(drRow("TANI1"))
            Else
                obj明細(15, int明細位置) = ObjToStr(drRow("TANI2"))
            End If

        End If

        ' Totals are skipped only for type 2 while a grade-based block is flagged; other types
        ' keep adding even then. Here the stored total is added to without being rounded first.
        If PblnKYOKYU = True And intTAIKB = 2 Then
        Else
            decNakGoukei_SUM = ObjToDec(obj明細計(intCol_SUM))
            obj明細計(intCol_SUM) = decNakGoukei_SUM + decSiyoryo
            decYOTEI_GOUKEI = ObjToDec(obj明細計(intCol_SUM + 1))
            obj明細計(intCol_SUM + 1) = decYOTEI_GOUKEI + decSIMYOTEI
            decBUTURYO_GOUKEI = ObjToDec(obj明細計(intCol_SUM + 2))
            obj明細計(intCol_SUM + 2) = decBUTURYO_GOUKEI + decBUTURYO_SUM
            decNakGoukei = ObjToDec(obj明細計(6))
            obj明細計(6) = decNakGoukei + decBUTURYO_SUM
        End If

    End Sub

End Class

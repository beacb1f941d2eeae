' Builds the rows of a food detail table in a two-dimensional Object array. The first index is one
' of 23 fields (number, name, supplier, weight, spec, price, yield, nutrients 7–20, dish-ware
' class, cooking quantity), and the second index is the row, which lets ReDim Preserve add rows.
' Sub_Set_食品詳細 writes a food as one row, and Sub_Set_食品詳細_学年別供給 writes one row per grade group.
' Both add weight, price and nutrient values into a dish subtotal row and into the running totals
' in obj明細計, and both can append blend-ingredient rows through Sub_Set_配合情報. The row count and the
' array are passed ByRef, so each call advances a shared cursor. Sub_Set_栄養フォーマット then turns the
' nutrient fields into text, and two helper functions work out edible weight and per-group price.
Option Compare Text
Option Explicit On

Imports ItsAppBase.SysConst                     '定数モジュール
Imports ItsAppBase.SysUtil                      'システムユーティリティー関数

Partial Public Class ELRENOR100F0
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with the first two characters of the trimmed FODKEY. Foods whose key starts with
    ''' this code get no weight in field 3, and their blend rows get no amount in field 2.
    ''' </summary>
    Public Const PstrShok90 As String = "90" '食事種類連食

    ''' <summary>
    ''' Writes one row per grade group for a single food, starting at row int明細数, and moves int明細数
    ''' past those rows and any blend rows. intKEITAI sets how many grade columns form one group.
    ''' Values other than 1, 2 or 3 leave INTCOUNT at 0, so no rows are written.
    ''' </summary>
    Private Sub Sub_Set_食品詳細_学年別供給(ByRef int明細数 As Integer, ByRef int料理位置 As Integer, _
                                            ByVal drFOD As DataRow, ByRef obj明細(,) As Object, _
                                            ByRef obj明細計(,) As Object, ByVal intKEITAI As Integer)

        Dim INTCOUNT As Integer
        Dim intHIHYOUJISU As Integer
        ' Stays fixed while int明細数 advances, so the subtotal code below can tell whether the dish
        ' row is this food's own first row.
        Dim int食品位置 As Integer = int明細数 '食品の先頭行（単品ならint料理位置と同じ）

        ' INTCOUNT is the number of group rows (6, 3 or 2). intHIHYOUJISU picks, by 1-based
        ' position, the single group whose weight, price and nutrients go into the dish subtotal
        ' and the totals. For intKEITAI 2 that is the second of three rows; the other groups are
        ' shown but not summed.
        Select Case intKEITAI

            Case 1
                INTCOUNT = 6
                intHIHYOUJISU = 3
            Case 2
                INTCOUNT = 3
                intHIHYOUJISU = 2
            Case 3
                INTCOUNT = 2
                intHIHYOUJISU = 1

        End Select

        For ik As Integer = 0 To INTCOUNT - 1

            Dim decGRSU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDMGSUU"))
            Dim intNETKB As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("SDMNETKB"))
            Dim dec歩留率 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("FODSEIBN23"))
            Dim intKIKAKU As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("SDMKIKAK"))
            ' Per-group columns use the suffix (ik + 1) × intKEITAI − (intKEITAI − 1). For
            ' intKEITAI 2 and ik 2 that is 6 − 1 = 5, so KYOKOSUU5 and KYOKIKSU5 are read.
            Dim decKOSU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("KYOKOSUU" & CStr((ik + 1) * intKEITAI - (intKEITAI - 1))))
            Dim decKIKAKU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("KYOKIKSU" & CStr((ik + 1) * intKEITAI - (intKEITAI - 1))))
            ' The headcount adds the group's intKEITAI columns, suffix n to n + intKEITAI - 1. With
            ' intKEITAI 2 and ik 1, that is SDKNINZU13 plus SDKNINZU14.
            Dim decNINZU As Decimal = 0
            For ij As Integer = 0 To intKEITAI - 1
                decNINZU = decNINZU + ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDKNINZU1" & CStr((ik + 1) * intKEITAI - (intKEITAI - 1) + ij)))
            Next

            ' Only the last group adds SDKSYKIN1, so that extra headcount enters the cooking
            ' quantity once.
            If ik = INTCOUNT - 1 Then decNINZU = decNINZU + ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDKSYKIN1"))

            Dim decTANKA As Decimal = Fnc_Get_単価_学年別供給内訳(intKEITAI, ik, drFOD, decGRSU)

            Dim dec料理重量 As Decimal = 0
            Dim strTANI As String = ItsAppBase.SysValope.ObjToStr(drFOD.Item("HOUNAME" & CStr((ik + 1) * intKEITAI - (intKEITAI - 1))))
            Dim decSYOYO As Decimal = 0

            ' A zero SDMKIKAK means a gram amount per head, scaled up by the yield percentage when
            ' the yield is neither 0 nor 100. A non-zero SDMKIKAK means group count times
            ' headcount. For example, GRSU 50, headcount 40 and yield 20 give 50 × 40 × 100 / 80 =
            ' 2500.
            If intKIKAKU = 0 Then
                If dec歩留率 <> 0 And dec歩留率 <> 100 Then
                    decSYOYO = (decGRSU * decNINZU * 100) / (100 - dec歩留率)
                Else
                    ' This branch uses only the group's first headcount column, not the summed
                    ' decNINZU, and multiplies KYOKIKSU rather than GRSU.
                    decSYOYO = decKIKAKU * ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDKNINZU1" & CStr((ik + 1) * intKEITAI - (intKEITAI - 1))))
                End If
            Else
                decSYOYO = decKOSU * decNINZU
            End If

            ' Fields are filled in index order, so field 3 sets dec料理重量 before fields 7–20 use it.
            ' Reordering the cases would compute the nutrients from zero.
            For i As Integer = 0 To 22

                Select Case i

                    ' Number, name and supplier go only on the first group row; later group rows
                    ' leave these fields empty.
                    Case 0
                        '食品番号
                        If ik = 0 Then obj明細(i, int明細数) = " " & ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY"))
                    Case 1
                        '食品名
                        If ik = 0 Then

                            ' The gccいいえ2 check box selects the full name. Otherwise the short
                            ' FODRAKNM name is used, unless it is blank.
                            If gccいいえ2.Checked = True Then
                                obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODNAME"))

                            Else
                                If ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODRAKNM")).Trim = "" Then
                                    obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODNAME"))
                                Else
                                    obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODRAKNM"))
                                End If
                            End If

                            ' Foods flagged by Fnc_CHK_アレルギー get a " *" prefix and others get two
                            ' spaces, so the names stay aligned in the column.
                            If Fnc_CHK_アレルギー(ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY"))) = True Then
                                obj明細(i, int明細数) = " *" & obj明細(i, int明細数).ToString
                            Else
                                obj明細(i, int明細数) = "  " & obj明細(i, int明細数).ToString
                            End If

                        End If

                    Case 2
                        '仕入先略称名
                        If ik = 0 Then
                            ' The supplier abbreviation is cut to its first four characters;
                            ' shorter names are kept whole.
                            Dim strSIRR As String = drFOD.Item("SIRRYAKUNM").ToString
                            If strSIRR.Length > 4 Then strSIRR = strSIRR.Substring(0, 4)
                            obj明細(i, int明細数) = strSIRR
                        End If

                    ' Foods whose key starts with PstrShok90 skip this field. Their dec料理重量 stays
                    ' 0, so their nutrient fields receive zero-weight results.
                    Case 3
                        '分量（可食部）
                        If ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then

                            If dec歩留率 <> 0 And dec歩留率 <> 100 Then
                                ' For example, KIKAKU 1000, yield 10 and KOSU 2 give 2000 - 100 x
                                ' 2 = 1800. The next step scales this to 1800 / 90 x 100 = 2000.
                                dec料理重量 = (decKIKAKU * decKOSU) - ((decKIKAKU * (dec歩留率 / 100)) * decKOSU)
                            Else
                                dec料理重量 = decKIKAKU * decKOSU
                            End If

                            ' A yield of 100 skips this division, which would otherwise divide by
                            ' zero. A yield of 0 divides by 100 and multiplies by 100, leaving the
                            ' value unchanged.
                            If dec料理重量 <> 0 And dec歩留率 <> 100 Then dec料理重量 = (dec料理重量 / (100 - dec歩留率)) * 100

                            obj明細(i, int明細数) = dec料理重量

                            ' Only the chosen group's weight goes into the dish row and the
                            ' totals. The dish row is updated only when it differs from this
                            ' food's first row, which holds its own values.
                            If ik = intHIHYOUJISU - 1 Then
                                '最終行小計合計処理
                                If int料理位置 <> int食品位置 Then obj明細(i, int料理位置) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int料理位置)) + dec料理重量
                                obj明細計(i, 0) = ItsAppBase.SysValope.ObjToDec(obj明細計(i, 0)) + dec料理重量
                            End If

                        End If

                    ' Shown only when the group count is non-zero, followed by the group's unit
                    ' name from HOUNAME.
                    Case 4
                        '規格
                        If decKOSU <> 0 Then obj明細(i, int明細数) = decKOSU.ToString("#,##0.00; ; ; ") & strTANI

                    ' The price is stored as text on the food row, for example 324 as "324.00",
                    ' while the dish row and the totals receive the Decimal sum.
                    Case 5
                        '単価
                        obj明細(i, int明細数) = decTANKA.ToString("#,0.00; ; ; ")
                        If ik = intHIHYOUJISU - 1 Then
                            '最終行小計合計処理
                            If int料理位置 <> int食品位置 Then obj明細(i, int料理位置) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int料理位置)) + decTANKA
                            obj明細計(i, 0) = ItsAppBase.SysValope.ObjToDec(obj明細計(i, 0)) + decTANKA
                        End If

                    Case 6
                        '歩留
                        obj明細(i, int明細数) = dec歩留率

                    ' Each field maps to one nutrient index of Fnc_Get_食品成分, and fields 8, 9 and
                    ' 20 add two indexes together. All are computed from the group's dec料理重量, and
                    ' the result is added to the cell rather than assigned.
                    Case 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20

                        Dim decFODSEIBN As Decimal = 0
                        Select Case i
                            Case 7
                                decFODSEIBN = Fnc_Get_食品成分(1, dec料理重量, intNETKB, drFOD)
                            Case 8
                                decFODSEIBN = Fnc_Get_食品成分(3, dec料理重量, intNETKB, drFOD) + Fnc_Get_食品成分(4, dec料理重量, intNETKB, drFOD)
                            Case 9
                                decFODSEIBN = Fnc_Get_食品成分(5, dec料理重量, intNETKB, drFOD) + Fnc_Get_食品成分(6, dec料理重量, intNETKB, drFOD)
                            Case 10
                                decFODSEIBN = Fnc_Get_食品成分(13, dec料理重量, intNETKB, drFOD)
                            Case 11
                                decFODSEIBN = Fnc_Get_食品成分(10, dec料理重量, intNETKB, drFOD)
                            Case 12
                                decFODSEIBN = Fnc_Get_食品成分(25, dec料理重量, intNETKB, drFOD)
                            Case 13
                                decFODSEIBN = Fnc_Get_食品成分(12, dec料理重量, intNETKB, drFOD)
                            Case 14
                                decFODSEIBN = Fnc_Get_食品成分(26, dec料理重量, intNETKB, drFOD)
                            Case 15
                                decFODSEIBN = Fnc_Get_食品成分(16, dec料理重量, intNETKB, drFOD)
                            Case 16
                                decFODSEIBN = Fnc_Get_食品成分(17, dec料理重量, intNETKB, drFOD)
                            Case 17
                                decFODSEIBN = Fnc_Get_食品成分(18, dec料理重量, intNETKB, drFOD)
                            Case 18
                                decFODSEIBN = Fnc_Get_食品成分(19, dec料理重量, intNETKB, drFOD)
                            Case 19
                                decFODSEIBN = Fnc_Get_食品成分(20, dec料理重量, intNETKB, drFOD)
                            Case 20
                                decFODSEIBN = Fnc_Get_食品成分(22, dec料理重量, intNETKB, drFOD) + Fnc_Get_食品成分(21, dec料理重量, intNETKB, drFOD)

                        End Select

                        '栄養成分処理
                        obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int明細数)) + decFODSEIBN
                        ' Same subtotal rule as field 3: only the intHIHYOUJISU group is added to
                        ' the dish row and the totals.
                        If ik = intHIHYOUJISU - 1 Then
                            '最終行小計合計処理
                            If int料理位置 <> int食品位置 Then obj明細(i, int料理位置) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int料理位置)) + decFODSEIBN
                            obj明細計(i, 0) = ItsAppBase.SysValope.ObjToDec(obj明細計(i, 0)) + decFODSEIBN
                        End If

                    ' The "#" format turns a zero NETKB into an empty string.
                    Case 21
                        '食器分類
                        obj明細(i, int明細数) = intNETKB.ToString("#")

                    ' Shown with one decimal place and the group's unit name, only when the
                    ' quantity is non-zero.
                    Case 22
                        '料理用重量
                        If decSYOYO <> 0 Then obj明細(i, int明細数) = decSYOYO.ToString("#0.0; ; ; ") & strTANI

                End Select

            Next

            ' Each group row advances the cursor and grows the array by one row. ReDim Preserve
            ' can resize only the last dimension, which is why rows are the second index.
            int明細数 = int明細数 + 1
            ReDim Preserve obj明細 _
                          (
                            22, _
                            int明細数
                          )

            ' Blend rows are inserted right after the first group row, so they sit between group 1
            ' and group 2 in the output.
            If gccはい1.Checked = True And ik = 0 Then
                Call Sub_Set_配合情報(int明細数, drFOD, obj明細)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Writes one food as a single row at int明細数 and moves the cursor past it and its blend rows.
    ''' Unlike the grade-group writer, every row adds its weight, planned amount and nutrients into
    ''' the dish row (unless it is that row) and into obj明細計.
    ''' </summary>
    Private Sub Sub_Set_食品詳細(ByRef int明細数 As Integer, ByRef int料理位置 As Integer, _
                                 ByVal drFOD As DataRow, ByRef obj明細(,) As Object, ByRef obj明細計(,) As Object)
        ' Any exception is passed on to the caller, as in Sub_Set_食品詳細_学年別供給.
        Try

            Dim decGRSU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDMGSUU"))
            Dim decSIYOSU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDMKOSU"))
            Dim intNETKB As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("SDMNETKB"))
            Dim dec歩留率 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("FODSEIBN23"))
            Dim intKIKAKU As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("SDMKIKAK"))
            Dim intKOUKO_RCODE As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("SDMRCODE"))
            Dim intKOUKO_CYORI As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("SDMCYORI"))
            ' The edible weight is worked out before the field loop, so the nutrient fields get it
            ' even for PstrShok90 foods whose field 3 stays empty.
            Dim dec調理後重量 As Decimal = Fnc_Get_重量(decGRSU, decSIYOSU, dec歩留率)
            Dim dec予定 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDMYOTEI"))
            Dim strTANI As String = String.Empty
            Dim dec人員 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("NINZUKEI"))
            Dim dec小学校給食 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDKYOBIKBN3"))
            Dim decSYOYO As Decimal = 0
            ' A zero SDMKIKAK means GRSU is grams per head. The total is scaled by the yield and
            ' shown in ㎏ from 1000 upward. For example, GRSU 50, 40 heads and yield 10 give 200000
            ' / 90 ≈ 2222.2, shown as "2.2㎏", while 500 stays "500.0ｇ".
            If intKIKAKU = 0 Then
                If dec歩留率 <> 0 And dec歩留率 <> 100 Then
                    decSYOYO = (decGRSU * dec人員 * 100) / (100 - dec歩留率)
                Else
                    decSYOYO = decGRSU * dec人員
                End If
                If decSYOYO >= 1000 Then
                    decSYOYO = decSYOYO / 1000
                    strTANI = "㎏"
                Else
                    strTANI = "ｇ"
                End If

            Else
                ' Otherwise the quantity is the count per head times heads, in the unit named by
                ' HOUNAME.
                decSYOYO = decSIYOSU * dec人員
                strTANI = ItsAppBase.SysValope.ObjToStr(drFOD.Item("HOUNAME"))
            End If

            If intKOUKO_RCODE <> 0 Then
                ' Runs only for a non-zero SDMRCODE. Either the code's decimal text starting with
                ' "210" (for example 2105) or SDMCYORI equal to 210 triggers the SDKYOBIKBN3
                ' deduction.
                If intKOUKO_RCODE.ToString.StartsWith("210") Or intKOUKO_CYORI = 210 Then
                    'RCODE = 210(コッペパン・ミルク・バター） 
                    '製造表No.153か154（小学校給食）の時、人数を５６人にしてから量を加算するが、ミルクの量は456人
                    decSYOYO = decSYOYO - dec小学校給食
                End If
            End If

            ' Case Else below catches fields 7–20, the only indexes not listed by name.
            For i As Integer = 0 To 22

                Select Case i

                    Case 0
                        '食品番号
                        obj明細(i, int明細数) = " " & ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY"))

                    Case 1
                        '食品名
                        If gccいいえ2.Checked = True Then
                            obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODNAME"))

                        Else
                            If ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODRAKNM")).Trim = "" Then
                                obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODNAME"))
                            Else
                                obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODRAKNM"))
                            End If
                        End If
                        If Fnc_CHK_アレルギー(ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY"))) = True Then
                            obj明細(i, int明細数) = " *" & obj明細(i, int明細数).ToString
                        Else
                            obj明細(i, int明細数) = "  " & obj明細(i, int明細数).ToString
                        End If

                    Case 2
                        '仕入先略称名
                        Dim strSIRR As String = drFOD.Item("SIRRYAKUNM").ToString
                        If strSIRR.Length > 4 Then strSIRR = strSIRR.Substring(0, 4)
                        obj明細(i, int明細数) = strSIRR

                    ' Field 3 is the edible weight from Fnc_Get_重量. PstrShok90 foods leave this
                    ' field, the dish subtotal and the total untouched.
                    Case 3
                        '分量（可食部）
                        If ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then
                            obj明細(i, int明細数) = dec調理後重量
                            If int料理位置 <> int明細数 Then obj明細(i, int料理位置) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int料理位置)) + dec調理後重量
                            obj明細計(i, 0) = ItsAppBase.SysValope.ObjToDec(obj明細計(i, 0)) + dec調理後重量
                        End If

                    Case 4
                        '規格
                        If decSIYOSU <> 0 Then obj明細(i, int明細数) = decSIYOSU.ToString("#,##0.00; ; ; ") & strTANI

                    ' Field 5 here holds the raw SDMYOTEI amount as a Decimal, not a formatted
                    ' price.
                    Case 5
                        obj明細(i, int明細数) = dec予定
                        If int料理位置 <> int明細数 Then obj明細(i, int料理位置) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int料理位置)) + dec予定
                        obj明細計(i, 0) = ItsAppBase.SysValope.ObjToDec(obj明細計(i, 0)) + dec予定

                    Case 6
                        '歩留
                        obj明細(i, int明細数) = dec歩留率

                    Case 21
                        '食器分類
                        obj明細(i, int明細数) = intNETKB.ToString("#")

                    Case 22
                        '料理用重量
                        If decSYOYO <> 0 Then obj明細(i, int明細数) = decSYOYO.ToString("#0.0; ; ; ") & strTANI

                    ' Fields 7–20 map to one or two nutrient indexes exactly as in the grade-group
                    ' writer, using dec調理後重量.
                    Case Else


                        Dim decFODSEIBN As Decimal = 0
                        Select Case i

                            Case 7
                                decFODSEIBN = Fnc_Get_食品成分(1, dec調理後重量, intNETKB, drFOD)

                            Case 8
                                decFODSEIBN = Fnc_Get_食品成分(3, dec調理後重量, intNETKB, drFOD) _
                                            + Fnc_Get_食品成分(4, dec調理後重量, intNETKB, drFOD)

                            Case 9
                                decFODSEIBN = Fnc_Get_食品成分(5, dec調理後重量, intNETKB, drFOD) _
                                            + Fnc_Get_食品成分(6, dec調理後重量, intNETKB, drFOD)

                            Case 10
                                decFODSEIBN = Fnc_Get_食品成分(13, dec調理後重量, intNETKB, drFOD)

                            Case 11
                                decFODSEIBN = Fnc_Get_食品成分(10, dec調理後重量, intNETKB, drFOD)

                            Case 12
                                decFODSEIBN = Fnc_Get_食品成分(25, dec調理後重量, intNETKB, drFOD)

                            Case 13
                                decFODSEIBN = Fnc_Get_食品成分(12, dec調理後重量, intNETKB, drFOD)

                            Case 14
                                decFODSEIBN = Fnc_Get_食品成分(26, dec調理後重量, intNETKB, drFOD)

                            Case 15
                                decFODSEIBN = Fnc_Get_食品成分(16, dec調理後重量, intNETKB, drFOD)

                            Case 16
                                decFODSEIBN = Fnc_Get_食品成分(17, dec調理後重量, intNETKB, drFOD)

                            Case 17
                                decFODSEIBN = Fnc_Get_食品成分(18, dec調理後重量, intNETKB, drFOD)

                            Case 18
                                decFODSEIBN = Fnc_Get_食品成分(19, dec調理後重量, intNETKB, drFOD)
                            Case 19
                                decFODSEIBN = Fnc_Get_食品成分(20, dec調理後重量, intNETKB, drFOD)
                            Case 20
                                decFODSEIBN = Fnc_Get_食品成分(22, dec調理後重量, intNETKB, drFOD) _
                                            + Fnc_Get_食品成分(21, dec調理後重量, intNETKB, drFOD)

                        End Select

                        '栄養成分処理
                        obj明細(i, int明細数) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int明細数)) + decFODSEIBN
                        If int料理位置 <> int明細数 Then obj明細(i, int料理位置) = ItsAppBase.SysValope.ObjToDec(obj明細(i, int料理位置)) + decFODSEIBN
                        obj明細計(i, 0) = ItsAppBase.SysValope.ObjToDec(obj明細計(i, 0)) + decFODSEIBN


                End Select

            Next

            ' After this growth step, the upper bound of the row dimension equals int明細数, so the
            ' next writer starts on an empty row.
            int明細数 = int明細数 + 1

            ReDim Preserve obj明細 _
                          (
                            22, _
                            int明細数
                          )

            ' When gccはい1 is checked, blend rows follow the food row directly.
            If gccはい1.Checked = True Then
                Call Sub_Set_配合情報(int明細数, drFOD, obj明細)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Appends one row per blend ingredient listed in the 50 BUNKOCODE columns of drFOD, starting
    ''' at int明細数 and advancing it. Blank codes, and codes whose lookup does not return RTN_OK, are
    ''' skipped without leaving a gap, so 0 to 50 rows can be added.
    ''' </summary>
    Private Sub Sub_Set_配合情報(ByRef int明細数 As Integer, ByVal drFOD As DataRow, ByRef obj明細(,) As Object)

        For k As Integer = 1 To 50

            Dim strBUNKOCODE As String = ItsAppBase.SysValope.ObjToStr(drFOD.Item("BUNKOCODE" & CStr(k))).Trim
            Dim decBUNGANYUU As Decimal = 0

            Dim drFODTMP As DataRow

            If strBUNKOCODE <> String.Empty Then

                If Fnc_GET_食品データ取得(strBUNKOCODE, drFODTMP) = RTN_OK Then

                    ' The code is indented by two spaces, one more than the parent food's number
                    ' field.
                    obj明細(0, int明細数) = "  " & strBUNKOCODE

                    If gccいいえ2.Checked = True Then
                        '食品名
                        obj明細(1, int明細数) = ItsAppBase.SysValope.ObjToStr(drFODTMP.Item("FODNAME"))

                    Else
                        If ItsAppBase.SysValope.ObjToStr(drFODTMP.Item("FODRAKNM")).Trim <> "" Then
                            '食品名
                            obj明細(1, int明細数) = ItsAppBase.SysValope.ObjToStr(drFODTMP.Item("FODRAKNM"))
                        Else
                            '食品名
                            obj明細(1, int明細数) = ItsAppBase.SysValope.ObjToStr(drFODTMP.Item("FODNAME"))
                        End If
                    End If

                    ' Blend names use full-width spaces in the prefix, so they sit further right
                    ' than the parent's half-width prefix.
                    If Fnc_CHK_アレルギー(strBUNKOCODE) = True Then
                        obj明細(1, int明細数) = "　*" & obj明細(1, int明細数).ToString
                    Else
                        obj明細(1, int明細数) = "　　" & obj明細(1, int明細数).ToString
                    End If

                    '配合
                    decBUNGANYUU = ItsAppBase.SysValope.ObjToDec(drFOD.Item("BUNGANYUU" & CStr(k)))
                    ' The amount goes in field 2, the supplier column of food rows, rounded to a
                    ' whole number and wrapped in parentheses: 12.6 becomes "(13.00)". Math.Round
                    ' rounds halves to even, so 2.5 gives "(2.00)", and zero shows as a space.
                    If ItsAppBase.SysValope.ObjToStr(drFOD.Item("FODKEY")).Trim.Substring(0, 2) <> PstrShok90 Then
                        '連食でない時配合処理
                        obj明細(2, int明細数) = Math.Round(decBUNGANYUU).ToString("(##0.00); ; ; ")
                    End If

                    ' Each accepted ingredient grows the array by one row, as the food writers do.
                    int明細数 = int明細数 + 1

                    ReDim Preserve obj明細 _
                                  (
                                    22, _
                                     int明細数
                                  )

                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Converts nutrient fields 7–20 of every row, including the spare last row, from Decimal to
    ''' text with a precision set per field. Other fields and obj明細計 are not touched. After this
    ''' call the cells hold strings, so it belongs after all rows and subtotals are written. For
    ''' example, field 8 turns 12.34 into "12.3" and 0 into a space.
    ''' </summary>
    Private Sub Sub_Set_栄養フォーマット(ByRef obj明細(,) As Object)

        ' Any exception is dropped, so the rows converted so far stay as text and the rest stay as
        ' they were.
        Try

            ' GetLength(1) is the row count, since rows are the second dimension.
            Dim int明細数 As Integer = obj明細.GetLength(1)

            For i As Integer = 0 To int明細数 - 1

                For ii As Integer = 7 To 20

                    Select Case ii

                        Case 7
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("####; ; ; ")

                        Case 8, 9
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("##0.0; ; ; ")
                        Case 10, 11, 12
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("####; ; ; ")
                        Case 13
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("#0.0; ; ; ")
                        Case 14
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("##0.0; ; ; ")
                        Case 15
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("####; ; ; ")
                        Case 16, 17
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("#0.00; ; ; ")
                        Case 18
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("####; ; ; ")
                        Case 19
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("#0.0; ; ; ")
                        Case 20
                            obj明細(ii, i) = ItsAppBase.SysValope.ObjToDec(obj明細(ii, i)).ToString("##0.0; ; ; ")

                    End Select

                Next

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the edible part of GRSU after removing decHAIKI percent, so 80 with 25 gives 60. A
    ''' zero decKOSU returns GRSU unchanged, whatever the percentage.
    ''' </summary>
    Public Function Fnc_Get_重量(ByVal decGRSU As Decimal, ByVal decKOSU As Decimal, ByVal decHAIKI As Decimal) As Decimal
        Fnc_Get_重量 = 0

        If decKOSU = 0 Then
            Fnc_Get_重量 = decGRSU
        Else
            Fnc_Get_重量 = decGRSU - (decGRSU * (decHAIKI / 100))
        End If

    End Function

    ''' <summary>
    ''' Works out the price of grade group intR, reading the group's columns by the same suffix rule
    ''' as the row writer. A non-blank KIKKBN1 column means unit price times count; otherwise the
    ''' price is prorated from SDMYOTEI.
    ''' </summary>
    Public Function Fnc_Get_単価_学年別供給内訳(ByVal intKEITAI As Integer, ByVal intR As Integer, ByVal drFOD As DataRow, ByVal decGSUU As Decimal) As Decimal
        Dim strKIKKBN As String = ItsAppBase.SysValope.ObjToStr(drFOD.Item("KIKKBN1" & CStr((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim intKIKSZEIKBN As Integer = ItsAppBase.SysValope.ObjToInt(drFOD.Item("KIKSZEIKBN" & CStr((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim decKIKSURYO As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("KIKSURYO" & CStr((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim decKIKTANKA As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("KIKTANKA" & CStr((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim decKYOKOSUU As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("KYOKOSUU" & CStr((intR + 1) * intKEITAI - (intKEITAI - 1))))
        Dim decSDMYOTEI As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD.Item("SDMYOTEI"))
        Dim decTANKA As Decimal = 0

        If strKIKKBN <> "" Then
            ' Pdec税率 is used as a percentage. Unit price 100, rate 10 and count 3 give 100 × 1.1 ×
            ' 3 = 330; a non-zero tax class leaves the tax out, giving 300.
            If intKIKSZEIKBN = 0 Then
                '課税
                decTANKA = ItsAppBase.SysValope.ObjToDec(decKIKTANKA * (1 + (Pdec税率 * 0.01)) * decKYOKOSUU)
            Else
                '非課税
                decTANKA = ItsAppBase.SysValope.ObjToDec(decKIKTANKA * decKYOKOSUU)
            End If

        ElseIf decKIKSURYO <> 0 And decGSUU <> 0 Then
            ' For example, KIKSURYO 10, SDMYOTEI 500, GSUU 50 and KYOKOSUU 3 give 10 x 500 / 50 x 3
            ' = 300. A zero GSUU gives no price, as a zero KIKSURYO does.
            decTANKA = ((decKIKSURYO * decSDMYOTEI) / decGSUU) * decKYOKOSUU
        Else
            decTANKA = 0

        End If

        Return decTANKA
    End Function

End Class

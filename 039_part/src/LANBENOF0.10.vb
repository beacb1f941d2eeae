' Builds the printed food-cost report for the form. Sub_Set_食品情報_料理_1 is called once per food row:
' it fills one row of the two-dimensional detail array obj明細, indexed (column, row), and adds to
' the running totals in obj明細計. Fnc_Get_単価_学年別供給内訳 prices one numbered supply block of a food row.
' Sub_INSERT_帳票データ_0 runs after the array is filled and turns each detail row into a print row
' with header data, page breaks and totals. The form fields PblnKYOKYU and PintKYOKYU_STT carry
' supply-block state from one call of the fill routine to the next.
Option Compare Text

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

#Region " 定数定義 "
#End Region

#Region " 変数定義 "

#End Region

#Region " コントロール "
#End Region

#Region "食品情報_初期値設定"
    ''' <summary>
    ''' 食品情報_初期値設定
    ''' </summary>
    ''' <param name="dttData">食品名データテーブル</param>
    ''' <param name="drRow">食品名の行</param>
    ''' <param name="intTAIKB">対象区分</param>
    ''' <param name="obj明細">明細</param>
    ''' <param name="int明細位置">明細位置</param>
    ''' <param name="obj明細計">予備</param>
    ''' <remarks></remarks>
    Private Sub Sub_Set_食品情報_料理_1(ByVal dttData As DataTable, ByVal drRow As DataRow, ByVal intTAIKB As Integer, ByRef obj明細(,) As Object, ByRef int明細位置 As Integer, ByRef obj明細計() As Object)

        Dim int食員数 As Integer = 0
        Dim strコードKEY As String = String.Empty
        Dim strシリアル番号 As String

        int食員数 = ItsAppBase.SysValope.ObjToInt(drRow.Item("SIMRCODE"))
        strシリアル番号 = ItsAppBase.SysValope.ObjToStr(drRow.Item("SIMSCODE"))

        Dim str給与向き料理名 As String = ItsAppBase.SysValope.ObjToStr(drRow.Item("FODNAME"))

        Dim str仕訳名略称 As String = ItsAppBase.SysValope.ObjToStr(drRow.Item("SIRRYAKUNM"))
        Dim dec使用料合計 As Decimal = ItsAppBase.SysValope.ObjToDec(drRow.Item("SIMGSUU"))
        Dim dec換算後数量 As Decimal = ItsAppBase.SysValope.ObjToDec(drRow.Item("SIMKOSU"))
        Dim dec食数 As Decimal = ItsAppBase.SysValope.ObjToDec(drRow.Item("FODSEIBN23"))
        Dim dec予定単価 As Decimal = ItsAppBase.SysValope.ObjToDec(drRow.Item("SIMYOTEI"))
        Dim int消費税区分 As Integer = ItsAppBase.SysValope.ObjToInt(drRow.Item("SIMKIKAK"))
        Dim int計型 As Integer = ItsAppBase.SysValope.ObjToInt(drRow.Item("KYOKEITAI"))
        Dim int下１桁行追加区分 As Integer = ItsAppBase.SysValope.ObjToInt(drRow.Item("SIMGNBKB"))

        Dim str単位1 As String = String.Empty
        Dim dec使用料1 As Decimal = 0
        Dim dec数量計1 As Decimal = 0

        Dim dec使用料計 As Decimal = 0
        Dim dec予定単価計 As Decimal = 0
        Dim dec読込前金額計 As Decimal = 0
        Dim dec数量計 As Decimal = 0
        Dim dec単価計 As Decimal = 0

        Dim int食品数量位置 As Integer = 0
        Dim int食品予備位置 As Integer = 0
        Dim int食数位置 As Integer

        Dim int設定位置 As Integer = 0

        ' KYOKEITAI sets how many consecutive rows from PintKYOKYU_STT are searched for a matching
        ' supply row. 1 gives 6 rows and 2 gives 3 rows. A value of 3, or any other value, leaves
        ' 0, so that search loop does not run.
        Select Case int計型
            Case 1
                int設定位置 = 6
            Case 2
                int設定位置 = 3
            Case 3
        End Select

        ' intTAIKB 2 and 4 fill detail columns 8 to 13 and totals 3 to 5, the second column set on
        ' the report. Values 1 and 3 use columns 2 to 7 and totals 0 to 2. Any other value leaves
        ' the quantity position at 0, which is the name column.
        Select Case intTAIKB
            Case 1
                int食品数量位置 = 2
                int食品予備位置 = 0
            Case 2
                int食品数量位置 = 8
                int食品予備位置 = 3
            Case 3
                int食品数量位置 = 2
                int食品予備位置 = 0
            Case 4
                int食品数量位置 = 8
                int食品予備位置 = 3
        End Select


        ' Despite its name, int食数位置 is a serving count read from the form, and it multiplies
        ' quantity and price below. For intTAIKB 3 it adds the teacher count control. Any intTAIKB
        ' outside 1 to 4 leaves it 0, so every derived total becomes 0.
        int食数位置 = 0
        Select Case intTAIKB
            Case 1
                int食数位置 = ItsAppBase.SysValope.ObjToInt(gcn予定数量1_3.Value)
            Case 2
                int食数位置 = ItsAppBase.SysValope.ObjToInt(gcn予定数量3_3.Value)
            Case 3
                int食数位置 = ItsAppBase.SysValope.ObjToInt(gcn予定数量5_3.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value)
            Case 4
                int食数位置 = ItsAppBase.SysValope.ObjToInt(gcn食数計4.Value)
        End Select

        ' A nonzero SIMRCODE indents the name with two ideographic (full-width) spaces U+3000.
        If int食員数 <> 0 Then
            obj明細(0, int明細位置) = ChrW(&H3000) & ChrW(&H3000) & str給与向き料理名
        Else
            obj明細(0, int明細位置) = str給与向き料理名
        End If

        obj明細(1, int明細位置) = str仕訳名略称

        ' A nonzero SIMKIKAK takes this branch, which uses TANI1, SIYORYO1 and the converted
        ' quantity SIMKOSU. A zero value takes the Else branch, which uses TANI2, SIYORYO2 and
        ' SIMGSUU.
        If int消費税区分 <> 0 Then
            '***********************************************
            '単価(内税)
            If intTAIKB = 2 Then
                '基本５で１行のみしかない場合
                If int下１桁行追加区分 <> 0 And ItsAppBase.SysValope.ObjToInt(m_ptn_KBN) = 0 Then
                    ' The supply path runs only when SIMKOSU equals KYOKOSUU3 and SIMGSUU equals
                    ' KYOKOSUU3 × KYOKIKSU3, for example 4 and 4 × 2.5 = 10. If either test fails,
                    ' this row gets no quantity or price columns, only the name and the sort name.
                    If dec換算後数量 = ItsAppBase.SysValope.ObjToDec(drRow("KYOKOSUU3")) And dec使用料合計 = ItsAppBase.SysValope.ObjToDec(drRow("KYOKOSUU3")) * ItsAppBase.SysValope.ObjToDec(drRow("KYOKIKSU3")) Then
                        ' The start row is recorded before the detail call, so later calls taking
                        ' the Else branch can search the block that begins here.
                        PintKYOKYU_STT = int明細位置    '供給前の開始位置
                        PblnKYOKYU = True

                        Sub_Set_食品詳細_学年別供給(int食数位置, int明細位置, drRow, obj明細, int計型, obj明細計)
                        ' int明細位置 is ByRef, so the caller's row position becomes whatever
                        ' PintKYOKYU_STT holds once the detail call returns.
                        int明細位置 = PintKYOKYU_STT
                    End If

                Else
                    '基本５で２行ある場合
                    '基本５で基本１のみ
                    '学校給食および教職員給食用

                    '食品名称単位
                    str単位1 = ItsAppBase.SysValope.ObjToStr(drRow("TANI1"))
                    '食品数量
                    '使用料1
                    dec使用料1 = ItsAppBase.SysValope.ObjToDec(drRow("SIYORYO1"))

                    ' Rounds the product up unless its fractional part is below 0.01. For example,
                    ' 0.25 × 30 = 7.5 becomes 8.49 and truncates to 8, while 7.0 becomes 7.99 and
                    ' stays 7.
                    dec数量計1 = ItsAppBase.SysValope.ObjToDec(System.Math.Truncate(dec換算後数量 * int食数位置 + 0.99))

                    '予定単価
                    dec予定単価計 = System.Math.Round(dec予定単価 * int食数位置, MidpointRounding.AwayFromZero)

                    ' Quantity and unit are written only for a nonzero SIMGSUU, but the four value
                    ' columns are always written. With these format strings, zero and negative
                    ' values print as a blank.
                    If dec使用料合計 <> 0 Then
                        obj明細(int食品数量位置, int明細位置) = dec換算後数量.ToString("##0.00; ; ; ")  ' 確認項目：供給前・供給後の数量
                        obj明細(int食品数量位置 + 1, int明細位置) = str単位1  ' 確認項目：供給前・供給後の単位
                    End If

                    ' Relative to the quantity column q, the columns are: q+2 usage, q+3 unit
                    ' price, q+4 rounded quantity total, q+5 rounded amount.
                    obj明細(int食品数量位置 + 2, int明細位置) = dec使用料1.ToString("##0.00; ; ; ")
                    obj明細(int食品数量位置 + 3, int明細位置) = dec予定単価.ToString("#,0.00; ; ; ")
                    obj明細(int食品数量位置 + 4, int明細位置) = dec数量計1.ToString("##0.00; ; ; ")
                    obj明細(int食品数量位置 + 5, int明細位置) = dec予定単価計.ToString("#,##0; ; ; ")

                    ' Column 15 becomes GOKEITANI, the unit printed beside the combined total. It
                    ' falls back to TANI2 when TANI1 is blank.
                    If ItsAppBase.SysValope.ObjToStr(drRow("TANI1")).Trim() <> "" Then
                        obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drRow("TANI1"))  ' 予定単価計画
                    Else
                        obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drRow("TANI2"))  ' 予定単価計画
                    End If
                End If
            Else
                '1,2,4
                Dim int行位置 As Integer

                ' By default the target row is the current detail row. The supply search below can
                ' move it to an earlier row.
                int行位置 = int明細位置

                '換算後数量がゼロの場合、0をセットする
                If dec換算後数量 <> 0 Then
                    ' A zero SIMKOSU forces the usage to 0. The usage cell then prints blank and
                    ' adds nothing to the usage total.
                    dec使用料1 = ItsAppBase.SysValope.ObjToDec(drRow("SIYORYO1"))
                Else
                    dec使用料1 = 0
                End If

                '食品名称単位
                str単位1 = ItsAppBase.SysValope.ObjToStr(drRow("TANI1"))

                dec数量計1 = ItsAppBase.SysValope.ObjToDec(System.Math.Truncate(dec換算後数量 * int食数位置 + 0.99))

                '予定単価
                dec予定単価計 = System.Math.Round(dec予定単価 * int食数位置, MidpointRounding.AwayFromZero)

                '食品名称単位、数量
                If PblnKYOKYU Then
                    ' Searches the supply block for a row whose column 4 (the usage of the first
                    ' column set) equals this food's usage. If several rows match, the last one
                    ' wins. With no match, int行位置 stays at int明細位置.
                    For int供給行 As Integer = PintKYOKYU_STT To PintKYOKYU_STT + int設定位置 - 1
                        If ItsAppBase.SysValope.ObjToDec(obj明細(4, int供給行)) = dec使用料1 Then
                            int行位置 = int供給行
                        End If
                    Next
                End If

                If dec使用料合計 <> 0 Then
                    obj明細(int食品数量位置, int行位置) = dec換算後数量.ToString("##0.00; ; ; ")  ' 確認項目：供給前・供給後の数量
                    obj明細(int食品数量位置 + 1, int行位置) = str単位1  ' 確認項目：供給前・供給後の単位
                End If

                ' These four columns go to int行位置, so a matched supply row receives this food's
                ' figures.
                obj明細(int食品数量位置 + 2, int行位置) = dec使用料1.ToString("##0.00; ; ; ")
                obj明細(int食品数量位置 + 3, int行位置) = dec予定単価.ToString("#,0.00; ; ; ")
                obj明細(int食品数量位置 + 4, int行位置) = dec数量計1.ToString("##0.00; ; ; ")
                obj明細(int食品数量位置 + 5, int行位置) = dec予定単価計.ToString("#,##0; ; ; ")

                '給与向きが入力されていなかった時の対応
                If ItsAppBase.SysValope.ObjToStr(drRow("TANI1")).Trim() <> "" Then
                    obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drRow("TANI1"))  ' 予定単価計画
                Else
                    obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drRow("TANI2"))  ' 予定単価計画
                End If
            End If

        Else
            '***********************************************
            '単価(外税)
            '食品名称単位
            str単位1 = ItsAppBase.SysValope.ObjToStr(drRow("TANI2"))
            '食品数量
            '使用料1
            dec使用料1 = (ItsAppBase.SysValope.ObjToDec(drRow("SIYORYO2")))
            ' Usage per serving times servings, scaled by 0.001, for example 50 × 200 × 0.001 =
            ' 10. No rounding is applied.
            dec数量計1 = ItsAppBase.SysValope.ObjToDec(dec使用料1 * int食数位置 * 0.001)

            '予定単価
            dec予定単価計 = System.Math.Round(dec予定単価 * int食数位置, MidpointRounding.AwayFromZero)

            '食品名称単位、数量
            If dec使用料合計 <> 0 Then
                ' In this branch the quantity column shows SIMGSUU itself rather than SIMKOSU.
                obj明細(int食品数量位置, int明細位置) = dec使用料合計.ToString("##0.00; ; ; ")  ' 確認項目：供給前・供給後の数量
                obj明細(int食品数量位置 + 1, int明細位置) = str単位1  ' 確認項目：供給前・供給後の単位
            End If

            ' A positive usage prints in parentheses, for example 12.5 becomes (12.50).
            obj明細(int食品数量位置 + 2, int明細位置) = dec使用料1.ToString("(##0.00); ; ; ")
            obj明細(int食品数量位置 + 3, int明細位置) = dec予定単価.ToString("#,0.00; ; ; ")
            obj明細(int食品数量位置 + 4, int明細位置) = dec数量計1.ToString("##0.00; ; ; ")
            obj明細(int食品数量位置 + 5, int明細位置) = dec予定単価計.ToString("#,##0; ; ; ")

            '給与向きが入力されていなかった時の対応
            If ItsAppBase.SysValope.ObjToStr(drRow("TANI1")).Trim() <> "" Then
                obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drRow("TANI1"))  ' 予定単価計画
            Else
                obj明細(15, int明細位置) = ItsAppBase.SysValope.ObjToStr(drRow("TANI2"))  ' 予定単価計画
            End If

        End If

        '【計表示】
        If Not (PblnKYOKYU And intTAIKB = 2) Then
            ' Totals use slots p, p+1 and p+2 (usage, unit price, amount), where p is 0 or 3. This
            ' method only ever sets PblnKYOKYU to True, so once it is set, later calls with
            ' intTAIKB 2 add nothing here.
            dec数量計 = ItsAppBase.SysValope.ObjToDec(obj明細計(int食品予備位置))
            obj明細計(int食品予備位置) = dec数量計 + dec使用料1

            dec単価計 = ItsAppBase.SysValope.ObjToDec(obj明細計(int食品予備位置 + 1))
            obj明細計(int食品予備位置 + 1) = dec単価計 + dec予定単価

            dec読込前金額計 = ItsAppBase.SysValope.ObjToDec(obj明細計(int食品予備位置 + 2))
            obj明細計(int食品予備位置 + 2) = dec読込前金額計 + dec予定単価計

            dec使用料計 = ItsAppBase.SysValope.ObjToDec(obj明細計(6))
            ' Slot 6 accumulates amounts from both column sets, whatever the value of intTAIKB.
            obj明細計(6) = dec使用料計 + dec予定単価計
        End If

    End Sub

#End Region

#Region "食品詳細_学年別供給内訳単価算出"
    ''' <summary>
    ''' 食品詳細_学年別供給内訳単価算出
    ''' </summary>
    ''' <param name="intNINZU">人数</param>
    ''' <param name="intKEITAI">区分</param>
    ''' <param name="intR">行番号（0から3)</param>
    ''' <param name="drFOD">食品データ</param>
    ''' <param name="decGSUU">数量</param>
    ''' <remarks></remarks>
    Public Function Fnc_Get_単価_学年別供給内訳(ByVal intNINZU As Integer,
                                   ByVal intKEITAI As Integer, ByVal intR As Integer, ByVal drFOD As DataRow, ByVal decGSUU As Decimal) As Decimal

        ' The column suffix is intR × intKEITAI + 1. For example, intR 1 and intKEITAI 3 give 4,
        ' which reads KIKKBN14, KIKSZEIKBN4, KIKSURYO4, KIKTANKA4 and KYOKOSUU4.
        Dim strKIKKBN1 As String = ItsAppBase.SysValope.ObjToStr(drFOD("KIKKBN1" & (intR + 1) * intKEITAI - (intKEITAI - 1)))
        Dim intKIKSZEIKBN1 As Integer = ItsAppBase.SysValope.ObjToInt(drFOD("KIKSZEIKBN" & (intR + 1) * intKEITAI - (intKEITAI - 1)))
        Dim decKIKSURYO1 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("KIKSURYO" & (intR + 1) * intKEITAI - (intKEITAI - 1)))
        Dim decKIKTANKA1 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("KIKTANKA" & (intR + 1) * intKEITAI - (intKEITAI - 1)))
        Dim int確定数量1 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("KYOKOSUU" & (intR + 1) * intKEITAI - (intKEITAI - 1)))
        Dim dec単価 As Decimal = ItsAppBase.SysValope.ObjToDec(drFOD("SIMYOTEI"))
        Dim dec学年別単価 As Decimal = 0

        ' A non-empty KIKKBN means the block's own unit price is used. An empty one prorates
        ' SIMYOTEI by quantity.
        If strKIKKBN1 <> "" Then    '有り
            If intKIKSZEIKBN1 = 0 Then    ' 0：外税・無し
                ' Tax class 0 adds m_税率 percent. For example, with a rate of 10: 100 × (1 + 10 ×
                ' 0.01) × 3 = 330.
                dec学年別単価 = ItsAppBase.SysValope.ObjToDec(decKIKTANKA1 * (1 + (m_税率 * 0.01)) * int確定数量1)
            Else
                ' Any other tax class uses the block price as stored, times the confirmed
                ' quantity.
                dec学年別単価 = ItsAppBase.SysValope.ObjToDec(decKIKTANKA1 * int確定数量1)
            End If
        Else
            If decKIKSURYO1 <> 0 And decGSUU <> 0 Then
                ' For example, 2 × 300 / 6 × 3 = 300. A zero decGSUU gives no price, as a zero
                ' KIKSURYO does.
                dec学年別単価 = ((decKIKSURYO1 * dec単価 / decGSUU) * int確定数量1)
            Else
                dec学年別単価 = 0
            End If
        End If

        Return dec学年別単価

    End Function

#End Region

#Region "帳票DATA"
    ''' <summary>
    ''' 帳票データのインサート
    ''' </summary>
    ''' <param name="intVersion">出力区分(0・1・2)</param>
    ''' <param name="dttPrint">帳票データ(ワーク)</param>
    ''' <param name="drDR">業務メインレコード</param>
    ''' <param name="obj明細"></param>
    ''' <param name="intPageNO">ページ数</param>
    ''' <remarks></remarks>
    Private Sub Sub_INSERT_帳票データ_0(ByVal intVersion As Integer, ByRef dttPrint As DataTable, ByVal drDR As DataRow,
                                      ByVal obj明細 As Object(,),
                                      ByRef intPageNO As Integer, ByRef obj明細計() As Object)

        Dim drPrint As DataRow
        Dim strGengo As String = String.Empty
        Dim stwWareki As String = String.Empty
        Dim intNen As String = String.Empty
        Dim intWareki As Integer = 0
        Dim strYOUBI As String = String.Empty
        Dim dtm年月日 As Date

        ' If SIMYMD does not parse, the era lookup is skipped and strYOUBI stays empty.
        If ItsAppBase.SysValope.ObjTryToDate(drDR("SIMYMD"), dtm年月日) = ItsAppBase.SysConst.Returns.NORMAL_END Then
            ' If the era lookup fails, the year falls back to the Gregorian year and the era
            ' strings stay blank.
            If ItsCustom.Calendar.Get和暦情報(dtm年月日, stwWareki, strGengo, intWareki, intNen) <> ItsAppBase.SysConst.Returns.NORMAL_END Then
                stwWareki = String.Empty
                strGengo = String.Empty
                intWareki = dtm年月日.Year
                intNen = String.Empty
            End If
            ' "ddd" gives the current culture's abbreviated day name, and each row appends "曜日" to
            ' it.
            strYOUBI = dtm年月日.ToString("ddd")
        End If

        '明細配列数（項目数)
        Dim intObjCnt As Integer
        ' Dimension 1 is the row index of obj明細(column, row), so this is the detail row count. The
        ' loop below stops at intObjCnt - 2, leaving out the last row.
        intObjCnt = obj明細.GetLength(1)
        Dim intLineNO As Integer = 2    '１ページ目は明細を１行空けてスタート（４月１日発注行）としていたため、行２から開始

        '--- PAGE NO
        Dim intPAGE As Integer = 1
        Dim Blnページなし行あり As Boolean = False ' 行数がCintPageRowNumを超えるか


        '最初の１行目追加
        Sub_INSERT空白行_0(intVersion, dttPrint, drDR, intPageNO, 1, intObjCnt, 1, obj明細計)

        '行数は　Cnt_Obj - 1となる ・・・　１行は中身がブランクのため－１している
        If intObjCnt - 1 >= CintPageRowNum Then
            ' When there are more detail rows than CintPageRowNum, the total columns are left
            ' blank until the first page break clears this flag. Later pages then show the totals.
            Blnページなし行あり = True
        End If

        '明細を出す
        For lngV As Integer = 0 To intObjCnt - 2 Step 1

            '途中でページを超える場合、ページを改行し、明細数を１
            If intLineNO = 20 + 22 Then
                intPageNO = intPageNO + 1
                '改ページを見やすくしたいため一行空白行追加
                Sub_INSERT空白行_0(intVersion, dttPrint, drDR, intPageNO, 2, intObjCnt, 1, obj明細計)

                intLineNO = 2
                intPAGE = intPAGE + 1
                Blnページなし行あり = False
            End If

            ' Every detail row carries the full header: checkers, date parts, school and center
            ' names, and both page counters.
            drPrint = dttPrint.NewRow()

            drPrint("KONNM1") = drDR("KONNM1").ToString()       '点検者
            drPrint("KONNM2") = drDR("KONNM2").ToString()       '栄養士
            drPrint("YMD") = dtm年月日
            drPrint("NEN") = intWareki & " 年"
            drPrint("TSUKI") = dtm年月日.Month & " 月"
            drPrint("NICHI") = dtm年月日.Day & " 日"
            drPrint("YOUBI") = strYOUBI & "曜日"
            drPrint("KONKBRENBAN") = drDR("KONKBNM").ToString()     ' 献立区分連番
            drPrint("出力日") = Date.Now()
            drPrint("SCHNM") = gct印刷学校名.Text.Trim()
            drPrint("CENNM") = gct印刷ｾﾝﾀｰ名.Text.Trim()
            drPrint("PAGENO") = intPageNO                       ' ページ数
            drPrint("PAGE") = intPAGE                           ' ページ数

            ' intVersion picks which target names and serving counts fill the header. Version 1
            ' combines two targets and sums their counts in NINZUKEI. Any other value leaves these
            ' fields unset.
            Select Case intVersion
                Case 0
                    drPrint("PTNNM1") = gct対象0.Text.Trim()
                    drPrint("NINZU1") = gcn食数計0.Value
                    drPrint("PTNNM2") = String.Empty
                    drPrint("NINZU2") = String.Empty
                    drPrint("NINZUKEI") = gcn食数計0.Value
                Case 1
                    drPrint("PTNNM1") = gct対象2.Text.Trim()
                    drPrint("NINZU1") = gcn食数計2.Value
                    drPrint("PTNNM2") = gct対象4.Text.Trim()
                    drPrint("NINZU2") = gcn食数計4.Value
                    drPrint("NINZUKEI") = gcn食数計2.Value + gcn食数計4.Value
                Case 2
                    drPrint("PTNNM1") = gct対象5.Text.Trim()
                    drPrint("NINZU1") = gcn食数計5.Value
                    drPrint("PTNNM2") = String.Empty
                    drPrint("NINZU2") = String.Empty
                    drPrint("NINZUKEI") = gcn食数計5.Value
            End Select

            drPrint("NO") = intLineNO
            drPrint("LASTNO") = CintPageRowNum

            '明細にセット
            drPrint("FODNM") = obj明細(0, lngV)
            drPrint("SIRNM") = obj明細(1, lngV)
            drPrint("SHOMI_1") = obj明細(2, lngV)
            drPrint("TANI_1") = obj明細(3, lngV)       ' 単位
            drPrint("SIYO_1") = obj明細(4, lngV)       ' 使用料
            drPrint("TANKA_1") = obj明細(5, lngV)
            drPrint("SOSIYO_1") = obj明細(6, lngV)
            drPrint("SOKINGK_1") = obj明細(7, lngV)

            drPrint("SHOMI_2") = obj明細(8, lngV)
            drPrint("TANI_2") = obj明細(9, lngV)       ' 単位
            drPrint("SIYO_2") = obj明細(10, lngV)       ' 使用料
            drPrint("TANKA_2") = obj明細(11, lngV)
            drPrint("SOSIYO_2") = obj明細(12, lngV)
            drPrint("SOKINGK_2") = obj明細(13, lngV)

            ' The combined quantity adds columns 6 and 12 of the same row, for example 8 + 5 gives
            ' "13.00".
            drPrint("GOKEISIYO") = (ItsAppBase.SysValope.ObjToDec(obj明細(6, lngV)) + ItsAppBase.SysValope.ObjToDec(obj明細(12, lngV))).ToString("##0.00; ; ; ")

            drPrint("GOKEITANI") = obj明細(15, lngV)   ' 単位　計

            drPrint("GOKEIKINGK") = (ItsAppBase.SysValope.ObjToDec(obj明細(7, lngV)) + ItsAppBase.SysValope.ObjToDec(obj明細(13, lngV))).ToString("#,##0; ; ; ")


            '改行追加かどうか
            If Blnページなし行あり = True Then
                drPrint("SIYOKEI_1") = String.Empty     ' 計　供給前
                drPrint("TANKAKEI_1") = String.Empty   '  計　単価
                drPrint("SOKINGK1_1") = String.Empty      ' 計　金額

                drPrint("SIYOKEI_2") = String.Empty       ' 計　供給後
                drPrint("TANKAKEI_2") = String.Empty     '  計　単価
                drPrint("SOKINGK1_2") = String.Empty        ' 計　金額

                drPrint("GOKEIKINGKKEI") = String.Empty

            Else
                drPrint("SIYOKEI_1") = ItsAppBase.SysValope.ObjToDec(obj明細計(0)).ToString("#,0.00; ; ; ")      ' 計　供給前
                drPrint("TANKAKEI_1") = ItsAppBase.SysValope.ObjToDec(obj明細計(1)).ToString("#,0.00; ; ; ")    '  計　単価
                drPrint("SOKINGK1_1") = ItsAppBase.SysValope.ObjToDec(obj明細計(2)).ToString("#,##0; ; ; ")      ' 計　金額

                drPrint("SIYOKEI_2") = ItsAppBase.SysValope.ObjToDec(obj明細計(3)).ToString("#,0.00; ; ; ")       ' 計　供給後
                drPrint("TANKAKEI_2") = ItsAppBase.SysValope.ObjToDec(obj明細計(4)).ToString("#,0.00; ; ; ")     '  計　単価
                drPrint("SOKINGK1_2") = ItsAppBase.SysValope.ObjToDec(obj明細計(5)).ToString("#,##0; ; ; ")        ' 計　金額

                ' The grand amount adds totals 2 and 5, the two column sets' amount totals. It
                ' does not read slot 6.
                drPrint("GOKEIKINGKKEI") = (ItsAppBase.SysValope.ObjToDec(obj明細計(2)) + ItsAppBase.SysValope.ObjToDec(obj明細計(5))).ToString("#,##0; ; ; ")
            End If

            dttPrint.Rows.Add(drPrint)

            intLineNO = intLineNO + 1

        Next

        '最終行の空白行を足す 　for文を理解するため追加

        For lngV2 As Integer = intLineNO To CintPageRowNum Step 1

            '空白行追加
            Sub_INSERT空白行_0(intVersion, dttPrint, drDR, intPageNO, 2, intObjCnt, lngV2, obj明細計)

        Next

    End Sub
#End Region


End Class

Option Compare Text

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports ItsAppBase
Imports ItsCustom

Partial Public Class ELRENOR100F0
    Inherits Form



    '===================================================================
    '   名称：Fnc_Create_PrintDT
    '   概要：帳票用データテーブル作成
    '   備考：
    '-------------------------------------------------------------------
    Private Function Fnc_Create_PrintDT() As DataTable

        ' The table is built inside Using and a Copy is returned, because the original is disposed
        ' at End Using; the copy keeps the schema and has no rows.
        Using PrintDT As New DataTable
            '追加
            PrintDT.Columns.Add("PAGENO", GetType(Integer))             '帳票表示ページ
            ' PAGENO and NO are the page number and the 1-based line on that page, filled by
            ' Sub_INSERT_帳票データ.
            PrintDT.Columns.Add("NO", GetType(Integer))               'No
            PrintDT.Columns.Add("NENGONAME", GetType(String))         '年号
            PrintDT.Columns.Add("NENGO", GetType(String))             '年
            PrintDT.Columns.Add("TSUKI", GetType(Integer))             '月
            PrintDT.Columns.Add("NICHI", GetType(Integer))             '日
            PrintDT.Columns.Add("YOUBI", GetType(String))             '曜日
            PrintDT.Columns.Add("EATTIME", GetType(String))           '喫食時刻
            PrintDT.Columns.Add("KONKBRENBAN", GetType(String))       '行名
            PrintDT.Columns.Add("GROUP", GetType(String))             '集計区分1
            PrintDT.Columns.Add("KONNM1", GetType(String))            '行名1
            PrintDT.Columns.Add("KONNM2", GetType(String))            '行名2
            PrintDT.Columns.Add("SCHNM", GetType(String))             '献立名
            PrintDT.Columns.Add("JININNM", GetType(String))           '人員区分名称（予定/実績）
            PrintDT.Columns.Add("JININ", GetType(Integer))             '人員
            PrintDT.Columns.Add("JOGAI", GetType(Integer))             '除外区分
            ' Stamped with DateTime.Now on every detail row rather than once per report.
            PrintDT.Columns.Add("出力日", GetType(DateTime))          '作成日
            PrintDT.Columns.Add("TAINM", GetType(String))             '対象名称
            PrintDT.Columns.Add("CODE", GetType(String))              'コード
            PrintDT.Columns.Add("MEISHO", GetType(String))            '名称
            PrintDT.Columns.Add("SIRNM", GetType(String))             '仕入先名
            PrintDT.Columns.Add("SHOMIJURYO", GetType(String))        '使用量
            PrintDT.Columns.Add("SDKYMD", GetType(String))            '年月日
            PrintDT.Columns.Add("SDKTAIKB", GetType(String))          '対象区分
            PrintDT.Columns.Add("SDKSYOKB", GetType(String))          '食事区分
            PrintDT.Columns.Add("SDKYOBIKBN1", GetType(String))       '予備区分1
            PrintDT.Columns.Add("SDKKONKB", GetType(String))          '献立行区分
            PrintDT.Columns.Add("SDKCODE", GetType(String))           '献立パターンCD
            PrintDT.Columns.Add("TANTAI", GetType(String))            '単位略称
            PrintDT.Columns.Add("TANKA", GetType(String))             '単価
            PrintDT.Columns.Add("HAIKI", GetType(String))             '配器
            ' EIYOn is filled from array column n + 6, so EIYO1 to EIYO14 map to array columns 7
            ' to 20.
            PrintDT.Columns.Add("EIYO1", GetType(String))             '栄養素1    使用量
            PrintDT.Columns.Add("EIYO2", GetType(String))             '栄養素2    使用量
            PrintDT.Columns.Add("EIYO3", GetType(String))             '栄養素3    使用量
            PrintDT.Columns.Add("EIYO4", GetType(String))             '栄養素4    使用量
            PrintDT.Columns.Add("EIYO5", GetType(String))             '栄養素5    使用量
            PrintDT.Columns.Add("EIYO6", GetType(String))             '栄養素6    使用量
            PrintDT.Columns.Add("EIYO7", GetType(String))             '栄養素7    使用量
            PrintDT.Columns.Add("EIYO8", GetType(String))             '栄養素8    使用量
            PrintDT.Columns.Add("EIYO9", GetType(String))             '栄養素9    使用量
            PrintDT.Columns.Add("EIYO10", GetType(String))             '栄養素10   使用量
            PrintDT.Columns.Add("EIYO11", GetType(String))             '栄養素11   使用量
            PrintDT.Columns.Add("EIYO12", GetType(String))             '栄養素12   使用量
            PrintDT.Columns.Add("EIYO13", GetType(String))             '栄養素13   使用量
            PrintDT.Columns.Add("EIYO14", GetType(String))             '栄養素14   使用量
            PrintDT.Columns.Add("KANETU", GetType(String))           '栄養素   可食部量
            PrintDT.Columns.Add("SOUSIYOU", GetType(String))             '使用量
            PrintDT.Columns.Add("SOUSHOMIJURYO", GetType(String))        '使用量（合計）
            PrintDT.Columns.Add("SOUTANKA", GetType(String))             '単価（合計）
            PrintDT.Columns.Add("KIJUN1", GetType(String))             '栄養基準1基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN2", GetType(String))             '栄養基準2基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN3", GetType(String))             '栄養基準3基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN4", GetType(String))             '栄養基準4基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN5", GetType(String))             '栄養基準5基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN6", GetType(String))             '栄養基準6基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN7", GetType(String))             '栄養基準7基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN8", GetType(String))             '栄養基準8基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN9", GetType(String))             '栄養基準9基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN10", GetType(String))             '栄養基準10基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN11", GetType(String))             '栄養基準11基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN12", GetType(String))             '栄養基準12基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN13", GetType(String))             '栄養基準13基準値   栄養素単位
            PrintDT.Columns.Add("KIJUN14", GetType(String))             '栄養基準14基準値   栄養素単位
            ' EIYOKEI, KIJUN and JUSOKU are only filled on rows of a menu's last page.
            PrintDT.Columns.Add("EIYOKEI1", GetType(String))             '栄養素計（栄養素1）
            PrintDT.Columns.Add("EIYOKEI2", GetType(String))             '栄養素計（栄養素2）
            PrintDT.Columns.Add("EIYOKEI3", GetType(String))             '栄養素計（栄養素3）
            PrintDT.Columns.Add("EIYOKEI4", GetType(String))             '栄養素計（栄養素4）
            PrintDT.Columns.Add("EIYOKEI5", GetType(String))             '栄養素計（栄養素5）
            PrintDT.Columns.Add("EIYOKEI6", GetType(String))             '栄養素計（栄養素6）
            PrintDT.Columns.Add("EIYOKEI7", GetType(String))             '栄養素計（栄養素7）
            PrintDT.Columns.Add("EIYOKEI8", GetType(String))             '栄養素計（栄養素8）
            PrintDT.Columns.Add("EIYOKEI9", GetType(String))             '栄養素計（栄養素9）
            PrintDT.Columns.Add("EIYOKEI10", GetType(String))             '栄養素計（栄養素10）
            PrintDT.Columns.Add("EIYOKEI11", GetType(String))             '栄養素計（栄養素11）
            PrintDT.Columns.Add("EIYOKEI12", GetType(String))             '栄養素計（栄養素12）
            PrintDT.Columns.Add("EIYOKEI13", GetType(String))             '栄養素計（栄養素13）
            PrintDT.Columns.Add("EIYOKEI14", GetType(String))             '栄養素計（栄養素14）
            PrintDT.Columns.Add("JUSOKU1", GetType(String))             '充足率（栄養素1）
            PrintDT.Columns.Add("JUSOKU2", GetType(String))             '充足率（栄養素2）
            PrintDT.Columns.Add("JUSOKU3", GetType(String))             '充足率（栄養素3）
            PrintDT.Columns.Add("JUSOKU4", GetType(String))             '充足率（栄養素4）
            PrintDT.Columns.Add("JUSOKU5", GetType(String))             '充足率（栄養素5）
            PrintDT.Columns.Add("JUSOKU6", GetType(String))             '充足率（栄養素6）
            PrintDT.Columns.Add("JUSOKU7", GetType(String))             '充足率（栄養素7）
            PrintDT.Columns.Add("JUSOKU8", GetType(String))             '充足率（栄養素8）
            PrintDT.Columns.Add("JUSOKU9", GetType(String))             '充足率（栄養素9）
            PrintDT.Columns.Add("JUSOKU10", GetType(String))             '充足率（栄養素10）
            PrintDT.Columns.Add("JUSOKU11", GetType(String))             '充足率（栄養素11）
            PrintDT.Columns.Add("JUSOKU12", GetType(String))             '充足率（栄養素12）
            PrintDT.Columns.Add("JUSOKU13", GetType(String))             '充足率（栄養素13）
            PrintDT.Columns.Add("JUSOKU14", GetType(String))             '充足率（栄養素14）
            Return PrintDT.Copy
        End Using

    End Function


    '===================================================================
    '   名称：Sub_INSERT_帳票データ
    '   概要：帳票データ設定
    '   備考：
    '-------------------------------------------------------------------
    Private Sub Sub_INSERT_帳票データ(ByRef dttPrint As DataTable, _
                                ByVal drDR As DataRow, _
                                ByRef intPageNO As Integer, _
                                ByVal obj明細(,) As Object, _
                                ByVal obj明細計(,) As Object, _
                                ByVal obj栄養基準(,) As Object)
        Dim drPrint As DataRow
        Dim strNengoName As String = String.Empty
        Dim strNengo As String = String.Empty
        Dim strNengoSeq As String = String.Empty
        Dim shrNengo As Integer = 0
        Dim strYoubi As String = String.Empty
        Dim strKon_FULL As String = String.Empty
        Dim strKonNm_1 As String = String.Empty
        Dim strKonNm_2 As String = String.Empty
        ' Stays at its default Date when SDKYMD does not convert, so month and day then print as 1
        ' while the era and weekday fields stay empty.
        Dim dtmDate_H As Date


        Dim decTEMP As Decimal
        Dim decKIJUN As Decimal

        If SysValope.ObjTryToDate(drDR.Item("SDKYMD"), dtmDate_H) = SysConst.Returns.CONTINUE_ Then
            ' When the era lookup fails, the era strings are cleared and the Gregorian year is
            ' used as the year number.
            If Calendar.Get和暦情報(dtmDate_H, strNengo, strNengoSeq, shrNengo, strNengoName) <> SysConst.Returns.CONTINUE_ Then
                strNengo = String.Empty
                strNengoSeq = String.Empty
                shrNengo = dtmDate_H.Year
                strNengoName = String.Empty
            End If
            ' "ddd" gives the abbreviated weekday name of the current culture.
            strYoubi = dtmDate_H.ToString("ddd")
        End If


        strKon_FULL = SysValope.ObjToStr(drDR.Item("SDKKONNM"))

        ' The menu name is measured in bytes with LenB rather than in characters.
        Dim intKonLength As Integer = LenB(strKon_FULL)

        If intKonLength > CintPageRowNum Then

            ' A name longer than CintPageRowNum bytes is split: the first part takes the first
            ' CintPageRowNum bytes.
            strKonNm_1 = MidB(strKon_FULL, 1, CintPageRowNum)
            ' The second part starts at byte position 41 and takes intKonLength - CintPageRowNum
            ' bytes.
            strKonNm_2 = MidB(strKon_FULL, 41, (intKonLength - CintPageRowNum))

        Else

            strKonNm_1 = strKon_FULL
            strKonNm_2 = String.Empty

        End If
        '栄養素項目の設定
        Dim intKOMK As Integer = 14
        ' The number of lines printed is the array's second-dimension length minus two. For
        ' example, an array with upper bound 5 has length 6, so i runs 0 to 3.
        Dim int明細総数 As Integer = obj明細.GetLength(1) - 2
        Dim int明細ページ数 As Integer = 0
        Dim int明細No As Integer = 0
        ' Pages are rounded up. For example, 45 lines on a page size of 40 give Ceiling(1.125) = 2
        ' pages. With zero lines this is 0, so no row ever matches the last-page test and no
        ' totals are printed.
        Dim int総ページ数 As Integer = Convert.ToInt32(Math.Ceiling(CType(int明細総数, Decimal) / CintPageRowNum))

        '栄養素項目用に行数を計算
        For i As Integer = 0 To int明細総数 - 1


            drPrint = dttPrint.NewRow

            If int明細No = CintPageRowNum Then

                intPageNO = intPageNO + 1
                int明細ページ数 = int明細ページ数 + 1
                int明細No = 0

            End If

            ' Every row of a page, including padding rows added later, carries the same PAGENO so
            ' the report can group on it.
            drPrint.Item("PAGENO") = intPageNO
            drPrint.Item("NO") = int明細No + 1

            '合計行
            If int明細ページ数 = int総ページ数 - 1 Then
                '使用量（合計）の設定
                drPrint.Item("SOUSHOMIJURYO") = SysValope.ObjToDec(obj明細計(3, 0)).ToString("##0.00; ; ; ")
                '単価（合計）の設定
                drPrint.Item("SOUTANKA") = SysValope.ObjToDec(obj明細計(5, 0)).ToString("#,0.00; ; ; ")
            End If

            ' NENGONAME receives strNengo, and NENGO receives the numeric year, which is 0 when
            ' the date did not convert.
            drPrint.Item("NENGONAME") = strNengo        '年号
            drPrint.Item("NENGO") = shrNengo            '年
            drPrint.Item("TSUKI") = dtmDate_H.Month    '月
            drPrint.Item("NICHI") = dtmDate_H.Day      '日
            drPrint.Item("YOUBI") = strYoubi            '曜日

            ' The header fields below are copied from the menu row onto every detail row, because
            ' the report reads everything from flat rows.
            drPrint.Item("EATTIME") = drDR("EATTIME").ToString()
            drPrint.Item("KONKBRENBAN") = drDR("KONKBNM").ToString()
            drPrint.Item("GROUP") = String.Empty
            drPrint.Item("KONNM1") = strKonNm_1
            drPrint.Item("KONNM2") = strKonNm_2
            drPrint.Item("SCHNM") = drDR("SCHSCHNM").ToString()
            ' The headcount label is fixed to "予定"; JININ is taken from NINZUKEI.
            drPrint.Item("JININNM") = "予定"
            drPrint.Item("JININ") = SysValope.ObjToInt(drDR("NINZUKEI"))   '人員
            drPrint.Item("JOGAI") = SysValope.ObjToInt(drDR("SDKYOBIKBN3"))  '除外区分
            drPrint.Item("出力日") = System.DateTime.Now
            ' The target name is looked up from SDKTAIKB for each row.
            drPrint.Item("TAINM") = Fnc_Get_対象名称(SysValope.ObjToInt(drDR("SDKTAIKB")))

            drPrint.Item("CODE") = obj明細(0, i)            'コード
            drPrint.Item("MEISHO") = obj明細(1, i)          '名称
            drPrint.Item("SIRNM") = obj明細(2, i)           '仕入先名
            ' Usage uses the "##0.00" format, price uses "#,0.00" with thousands separators, and
            ' 配器 and the edible amount are whole numbers. In every case a negative or zero value
            ' prints as a blank.
            drPrint.Item("SHOMIJURYO") = SysValope.ObjToDec(obj明細(3, i)).ToString("##0.00; ; ; ")        '使用量
            drPrint.Item("TANTAI") = obj明細(4, i)          '単位略称
            drPrint.Item("TANKA") = SysValope.ObjToDec(obj明細(5, i)).ToString("#,0.00; ; ; ")             '単価
            drPrint.Item("HAIKI") = SysValope.ObjToDec(obj明細(6, i)).ToString("#0; ; ; ")            '配器

            drPrint.Item("KANETU") = SysValope.ObjToDec(obj明細(21, i)).ToString("0; ; ; ")          '栄養素  可食部量

            '使用量
            drPrint.Item("SOUSIYOU") = obj明細(22, i)

            ' The totals and standards are read for all 14 nutrients on every line, but they are
            ' written only when the current page is the last.
            For j As Integer = 1 To intKOMK
                decTEMP = SysValope.ObjToDec(obj明細計(j + 6, 0))
                '基準値##########################################'
                decKIJUN = SysValope.ObjToDec(obj栄養基準(j + 6, 0))

                ' Each nutrient value is copied unformatted from array column j + 6 of line i.
                drPrint.Item("EIYO" & j) = obj明細(j + 6, i)          '栄養素     使用量

                '栄養素計と充足率
                If int明細ページ数 = int総ページ数 - 1 Then
                    drPrint.Item("EIYOKEI" & j) = decTEMP
                    drPrint.Item("KIJUN" & j) = decKIJUN
                    ' A zero standard or a zero total prints a rate of 0, which also avoids
                    ' dividing by zero.
                    If decKIJUN = 0 Or decTEMP = 0 Then
                        drPrint.Item("JUSOKU" & j) = 0
                    Else
                        ' The rate is total / standard × 100, rounded to a whole number. For
                        ' example, 600 against a standard of 750 gives "80".
                        drPrint.Item("JUSOKU" & j) = ((decTEMP / decKIJUN) * 100).ToString("0;; ; ")
                    End If
                End If

            Next

            ' int明細No counts lines on the current page. After the loop it tells how many lines the
            ' last page holds, which the padding loop uses.
            int明細No = int明細No + 1

            dttPrint.Rows.Add(drPrint)


        Next

        '栄養素項目が40行以内であればその数分列にブランクを追加する
        For i As Integer = 0 To (CintPageRowNum - int明細No) - 1

            drPrint = dttPrint.NewRow

            drPrint.Item("PAGENO") = intPageNO
            drPrint.Item("NO") = int明細No + 1

            ' Padding rows repeat the nutrient totals, standards and rates when on the last page,
            ' so the values stay available on every row of that page; usage and price totals are
            ' not repeated here.
            For j As Integer = 1 To intKOMK
                decTEMP = SysValope.ObjToDec(obj明細計(j + 6, 0))
                '基準値##########################################'
                decKIJUN = SysValope.ObjToDec(obj栄養基準(j + 6, 0))

                '栄養素計と充足率
                If int明細ページ数 = int総ページ数 - 1 Then
                    drPrint.Item("EIYOKEI" & j) = decTEMP
                    drPrint.Item("KIJUN" & j) = decKIJUN
                    If decKIJUN = 0 Or decTEMP = 0 Then
                        drPrint.Item("JUSOKU" & j) = 0
                    Else
                        drPrint.Item("JUSOKU" & j) = ((decTEMP / decKIJUN) * 100).ToString("0;; ; ")
                    End If
                End If

            Next


            int明細No = int明細No + 1
            dttPrint.Rows.Add(drPrint)

        Next

    End Sub


    '===================================================================
    '   名称：Sub_Creat_帳票データ
    '   概要：帳票データ設定（主）
    '   備考：
    '-------------------------------------------------------------------
    Private Sub Sub_Creat_帳票データ(ByVal dttMAIN As DataTable, _
                                     ByVal dttSUB As DataTable, _
                                     ByRef dttPrint As DataTable)

        Dim strSDKYMD As String = String.Empty
        Dim intSDKCODE As Integer
        Dim intSDKTAIKB As Integer
        Dim intSDKSYOKB As Integer
        Dim intSDKKONKB As Integer

        ' Page numbers start at 1 and are advanced inside Sub_INSERT_帳票データ for page breaks and
        ' again here after each menu.
        Dim int行数 As Integer = 1


        ' A single view over the sub table is reused for every menu, only changing its RowFilter.
        Dim Dvew集計 As DataView = Nothing


        Dim obj明細(,) As Object
        Dim obj明細計(,) As Object
        Dim obj栄養基準(,) As Object


        '####################'
        Dvew集計 = New DataView(dttSUB)
        '####################'

        '行データをまわす
        For Each drKON As DataRow In dttMAIN.Rows

            ' The arrays are reset for each menu. Lines are the second dimension because ReDim
            ' Preserve can only resize the last dimension.
            ReDim obj明細(22, 0)
            ReDim obj明細計(22, 0)
            ReDim obj栄養基準(22, 0)

            strSDKYMD = SysValope.ObjToStr(drKON.Item("SDKYMD"))
            intSDKCODE = SysValope.ObjToInt(drKON.Item("SDKCODE"))
            intSDKTAIKB = SysValope.ObjToInt(drKON.Item("SDKTAIKB"))
            intSDKSYOKB = SysValope.ObjToInt(drKON.Item("SDKSYOKB"))
            intSDKKONKB = SysValope.ObjToInt(drKON.Item("SDKKONKB"))

            '栄養基準
            Sub_Set_栄養基準(drKON, obj栄養基準)

            '*************************************************************************************
            '集計データの取得
            '*************************************************************************************
            Dim dttDATA_SUM As DataTable = Nothing
            Dim strRFWHERE As String

            ' Selects the sub-table rows for this menu by five keys. The date is quoted as a
            ' string, and the others are embedded as numbers.
            strRFWHERE = "SDKYMD = '" & strSDKYMD & "' AND " & _
                         "SDKCODE = " & intSDKCODE & " AND " & _
                         "SDKTAIKB = " & intSDKTAIKB & " AND " & _
                         "SDKSYOKB = " & intSDKSYOKB & " AND " & _
                         "SDKKONKB = " & intSDKKONKB

            Dvew集計.RowFilter = strRFWHERE
            ' ToTable takes a snapshot, so changing Dvew集計.RowFilter for the next menu does not
            ' affect dttDATA_SUM.
            dttDATA_SUM = Dvew集計.ToTable

            '*************************************************************************************
            '材料の数だけ処理を繰り返す
            '*************************************************************************************
            Dim intSDMRCODE As Integer = 0
            Dim strSDMSCODE As String = String.Empty
            Dim int明細数 As Integer = 0

            Dim dvRYO As New DataView(dttDATA_SUM)
            Dim dttRYO As DataTable = Nothing
            ' The first pass takes rows whose SDMSCODE is '0000000' or whose SDMRCODE is 0. These
            ' are dish header rows and rows without a dish, handled in sub-table order.
            dvRYO.RowFilter = "SDMSCODE = '0000000' OR SDMRCODE = 0"
            dttRYO = dvRYO.ToTable

            Dim flgLast As Boolean = False 'ラストかどうか  True:ラスト
            Dim int料理位置 As Integer = 0 '料理位置
            For Each drDATA_SUM1 As DataRow In dttRYO.Rows

                intSDMRCODE = SysValope.ObjToInt(drDATA_SUM1.Item("SDMRCODE"))
                strSDMSCODE = SysValope.ObjToStr(drDATA_SUM1.Item("SDMSCODE"))

                ' Records the line index where this entry starts, so the food setters can refer
                ' back to the dish line.
                int料理位置 = int明細数

                ' A nonzero SDMRCODE here means a dish header. Its line is written first, and then
                ' the foods belonging to it are gathered.
                If intSDMRCODE <> 0 Then

                    'Set 料理情報
                    Sub_Set_料理情報(int明細数, drDATA_SUM1, obj明細)

                    Dim dv As DataView
                    dv = Nothing
                    dv = New DataView(dttDATA_SUM)

                    Dim dttdt As DataTable
                    dttdt = Nothing

                    If strSDMSCODE = "0000000" Then

                        ' A dish's foods are the rows with the same SDMRCODE and a real food code,
                        ' excluding the header row itself.
                        dv.RowFilter = "SDMRCODE = " & intSDMRCODE & " AND " & _
                                       "SDMSCODE <> '0000000'"

                    Else

                        dv.RowFilter = "SDMSCODE = '" & strSDMSCODE & "' AND " & _
                                       "SDMRCODE <> 0"

                    End If
                    dttdt = dv.ToTable

                    For Each drFOD As DataRow In dttdt.Rows
                        strSDMSCODE = SysValope.ObjToStr(drFOD.Item("SDMSCODE"))

                        'Set  食品情報
                        Sub_Set_食品情報(int明細数, int料理位置, drFOD, obj明細, obj明細計, flgLast)

                    Next

                    ' After the foods, the line count is advanced and the array grows by one slot,
                    ' so the next dish or food starts on a new line.
                    int明細数 = int明細数 + 1
                    ReDim Preserve obj明細(22, 0 To int明細数)


                Else
                    'Set  食品情報
                    Sub_Set_食品情報(int明細数, int料理位置, drDATA_SUM1, obj明細, obj明細計, flgLast)

                    int明細数 = int明細数 + 1
                    ReDim Preserve obj明細(22, 0 To int明細数)

                End If

            Next


            ' Both arrays are formatted only after every line and total for the menu has been
            ' gathered, just before they are turned into report rows.
            Sub_Set_栄養フォーマット(obj明細)
            Sub_Set_栄養フォーマット(obj明細計)

            '帳票データの設定
            Sub_INSERT_帳票データ(dttPrint, drKON, int行数, obj明細, obj明細計, obj栄養基準)

            ' Moves the next menu onto a new page number.
            int行数 = int行数 + 1

        Next


    End Sub

    ''' <summary>
    ''' Writes a dish line at index int明細数. Only column 0 (dish code) and column 1 (dish name) are
    ''' set; the loop leaves the other 21 columns as Nothing. The count is then advanced and the
    ''' array grown by one slot, both visible to the caller through ByRef.
    ''' </summary>
    Private Sub Sub_Set_料理情報(ByRef int明細数 As Integer, _
                                ByVal drRYO As DataRow, _
                                ByRef obj明細(,) As Object)

        ''''料理情報をセットする'''
        For int列 As Integer = 0 To 22
            Select Case int列
                Case 0  'コード
                    obj明細(int列, int明細数) = SysValope.ObjToStr(drRYO.Item("SDMRCODE"))

                Case 1  '名称
                    obj明細(int列, int明細数) = SysValope.ObjToStr(drRYO.Item("SDMRYORIMEI"))

            End Select

        Next

        '明細数に1加算
        int明細数 = int明細数 + 1
        ' The ByRef array is replaced by the resized one, and Preserve keeps the lines already
        ' written.
        ReDim Preserve obj明細(22, 0 To int明細数)

    End Sub

    ''' <summary>
    ''' Chooses how a food line is written. Grade-based supply handling (学年別供給) is used only when
    ''' all conditions below hold; every other row goes through Sub_Set_食品詳細. Both paths receive the
    ''' line index, the dish position and the totals array ByRef.
    ''' </summary>
    Private Sub Sub_Set_食品情報(ByRef int明細数 As Integer, _
                                 ByRef int料理位置 As Integer, _
                                 ByVal drFOD As DataRow, _
                                 ByRef obj明細(,) As Object, _
                                 ByRef obj明細計(,) As Object, _
                                 ByVal flgLAST As Boolean)


        ' SDMGSUU and SDMKOSU are compared below against the KYOKOSUU3 and KYOKIKSU3 columns.
        Dim decKONSU As Decimal = SysValope.ObjToDec(drFOD.Item("SDMGSUU"))
        Dim decSUU2 As Decimal = SysValope.ObjToDec(drFOD.Item("SDMKOSU"))
        Dim int供給形態 As Integer = SysValope.ObjToInt(drFOD.Item("KYOKEITAI"))
        Dim int分割区分 As Integer = SysValope.ObjToInt(drFOD.Item("SDMGNBKB"))
        ' SDKCODE is read as an Integer and its first digit is tested as text below.
        Dim int処理区分 As Integer = SysValope.ObjToInt(drFOD.Item("SDKCODE"))

        ' VB And does not short-circuit, so every column named here is read even when an earlier
        ' test is already false; each row must therefore contain all of them. The conditions are:
        ' a nonzero split category, Pintパターン対象区分 equal to 0, an SDKCODE whose first digit is "1",
        ' and a nonzero SDMKIKAK.
        If int分割区分 <> 0 And _
           Pintパターン対象区分 = 0 And _
            int処理区分.ToString.Substring(0, 1) = "1" And _
            SysValope.ObjToInt(drFOD.Item("SDMKIKAK")) <> 0 Then

            ' The quantities must match exactly. For example, KYOKOSUU3 = 3 and KYOKIKSU3 = 50
            ' require SDMKOSU = 3 and SDMGSUU = 150.
            If decSUU2 = SysValope.ObjToDec(drFOD.Item("KYOKOSUU3")) And _
                decKONSU = SysValope.ObjToDec(drFOD.Item("KYOKOSUU3")) * SysValope.ObjToDec(drFOD.Item("KYOKIKSU3")) Then

                ' Only this path receives the supply type read from KYOKEITAI.
                Sub_Set_食品詳細_学年別供給(int明細数, int料理位置, _
                                   drFOD, obj明細, obj明細計, _
                                   int供給形態)
            Else

                ' The gate conditions hold but the quantities do not match, so the ordinary detail
                ' path is used.
                Sub_Set_食品詳細(int明細数, int料理位置, _
                                   drFOD, obj明細, obj明細計)

            End If


        Else

            ' Any failed gate condition sends the row to the ordinary detail path.
            Sub_Set_食品詳細(int明細数, int料理位置, _
                               drFOD, obj明細, obj明細計)

        End If


    End Sub


End Class

' Builds the print rows for a landscape A4 report. One routine takes a header DataRow and a detail
' matrix, with field index first and row index second, and turns them into DataTable rows. It
' starts a new page after every 40 detail rows and fills the end of the last page with blank rows
' through Sub_INSERT空白行_1. Header values come from several sources: the header row's date, read as
' a Japanese era year and weekday; form controls for school, centre and planned counts; and a
' year-common parameter record whose fields depend on intVersion. The page number is passed ByRef,
' so the caller sees the last page number used. Nested classes and enums hold guide messages,
' column names, number formats and mode values.
Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

    '----------------------------------------
    '   INSERT Ａ４横（試案トレー集団）
    '   引数:dttPrint   = PrintTable
    '        drDR       = 印刷対象データのdrdv(0)
    '        obj明細    = 印刷対象データからCreate
    '        intPageNO  = Insert最終ページNo
    '----------------------------------------
    Private Sub Sub_INSERT_帳票データ_1(intVersion As Integer,
                                        ByRef dttPrint As DataTable,
                                        drDR As DataRow,
                                        ByVal obj明細(,) As Object,
                                        ByRef intPageNO As Integer,
                                        ByRef obj明細計() As Object)

        '----------------------------------------
        '   変数宣言
        '----------------------------------------
        Dim dtm As Date
        Dim drPrint As DataRow
        Dim strgengo As String = String.Empty
        Dim strnen As String = String.Empty      'YYYY年
        Dim strgetuzi As String = String.Empty   'mm月
        Dim intnen As Integer = 0
        Dim strYOUBI As String = String.Empty

        '----------------------------------------
        '   和暦情報
        '----------------------------------------
        If ItsAppBase.SysValope.ObjTryToDate(drDR("SIMYMD"), dtm) = ItsAppBase.SysConst.Returns.P_RET_NORMAL Then
            ' If the era lookup fails, the year falls back to the Western calendar year and the
            ' era strings are left empty, so NEN still gets a number.
            If ItsCustom.Calendar.Get和暦情報(dtm, strnen, strgetuzi, intnen, strgengo) <> ItsAppBase.SysConst.Returns.P_RET_NORMAL Then
                strnen = String.Empty
                strgetuzi = String.Empty
                intnen = dtm.Year
                strgengo = String.Empty
            End If
            ' The "ddd" format gives the current culture's abbreviated day name, and "曜日" is
            ' appended when YOUBI is set. If SIMYMD cannot be converted, dtm keeps its default
            ' Date value, the year stays 0 and the day name stays empty.
            strYOUBI = dtm.ToString("ddd")
        End If

        '----------------------------------------
        '   明細データセット
        '----------------------------------------
        Dim intMaxRow As Integer = obj明細.GetLength(1)
        Dim intCntRow As Integer = 2
        Dim intPage As Integer = 1
        Dim blEndPage As Boolean = False

        ' Writes row 1 of the first page before any detail, which is why detail numbering starts
        ' at 2.
        Sub_INSERT空白行_1(intVersion, dttPrint, drDR, intPageNO, 1, intMaxRow, 1, obj明細計)
        ' The per-row totals are blanked on the first page when the detail count (intMaxRow - 1)
        ' reaches CintPageRowNum. The flag is cleared at the first page break, so all later pages
        ' show the totals.
        If (intMaxRow - 1) >= CintPageRowNum Then blEndPage = True

        For i As Integer = 0 To intMaxRow - 2

            '----------------------------------------
            '   明細計行発生
            '----------------------------------------
            If intCntRow = 42 Then
                '42行目に計行を挿入
                intPageNO += 1
                ' After rows 2 to 41 (40 details), the page number advances, row 1 of the new page
                ' is written in mode 2 and numbering restarts at 2. For example, with 45 details,
                ' i 0 to 39 fill page 1 and i 40 to 44 become rows 2 to 6 of page 2.
                Call Sub_INSERT空白行_1(intVersion, dttPrint, drDR, intPageNO, 2, intMaxRow, 1, obj明細計)
                intCntRow = 2
                intPage += 1
                blEndPage = False
            End If

            '----------------------------------------
            '   データセット
            '----------------------------------------
            '１．最初の項目
            drPrint = dttPrint.NewRow

            '   試案／学校情報セット
            drPrint("KONNM1") = drDR("KONNM1").ToString    '第１コンクールNo
            drPrint("KONNM2") = drDR("KONNM2").ToString    '第２コンクールNo
            drPrint("YMD") = dtm                           '処理年月日
            drPrint("NEN") = intnen & " 年"                'YYYY年
            drPrint("TSUKI") = dtm.Month & " 月"           'mm月
            drPrint("NICHI") = dtm.Day & " 日"             'dd日
            drPrint("YOUBI") = strYOUBI & "曜日"           '  曜日
            drPrint("KONKBRENBAN") = drDR("KONKBNM").ToString    '献立区分連番
            drPrint("出力日") = Date.Now
            drPrint("SCHNM") = gct印刷学校名.Text.Trim     '学校名
            drPrint("CENNM") = gct印刷ｾﾝﾀｰ名.Text.Trim     '共同調理場名
            drPrint("PAGENO") = intPageNO                  'Page NO
            drPrint("PAGE") = intPage                      'Page

            ' The master record is read again for every detail row and disposed at the end of each
            ' pass. If the read fails, or intVersion is neither 0 nor 1, the PTNNM and NINZU
            ' columns are left unset.
            Using 固定値Ｍ As New ItsCustom.Master, FDPARAF As New ItsEntity.FDPARAF

                If 固定値Ｍ.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.年度共通, FDPARAF) =
                                    ItsAppBase.SysConst.Returns.P_RET_NORMAL Then

                    Select Case intVersion
                        Case 0
                            drPrint("PTNNM1") = FDPARAF.PARTAISYORYAK1
                            drPrint("NINZU1") = ItsAppBase.SysValope.ObjToInt(gcn予定数量1_3.Value)
                            drPrint("PTNNM2") = FDPARAF.PARTAISYORYAK2
                            drPrint("NINZU2") = ItsAppBase.SysValope.ObjToInt(gcn予定数量3_3.Value)
                            ' The total adds the same two controls as NINZU1 and NINZU2, so 120
                            ' and 30 give 150.
                            drPrint("NINZUKEI") = ItsAppBase.SysValope.ObjToInt(gcn予定数量1_3.Value) + ItsAppBase.SysValope.ObjToInt(gcn予定数量3_3.Value)
                        Case 1
                            drPrint("PTNNM1") = FDPARAF.PARTAISYORYAK3
                            ' In version 1 the teacher count is added into NINZU1, and NINZUKEI
                            ' again equals NINZU1 + NINZU2.
                            drPrint("NINZU1") = ItsAppBase.SysValope.ObjToInt(gcn予定数量5_3.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value)
                            drPrint("PTNNM2") = FDPARAF.PARTAISYORYAK4
                            drPrint("NINZU2") = ItsAppBase.SysValope.ObjToInt(gcn食数計4.Value)
                            drPrint("NINZUKEI") = ItsAppBase.SysValope.ObjToInt(gcn予定数量5_3.Value) + ItsAppBase.SysValope.ObjToInt(gcn教員数2.Value) + ItsAppBase.SysValope.ObjToInt(gcn食数計4.Value)
                    End Select

                End If

            End Using

            ' The row number is the on-page position, 2 to 41, not the detail index.
            drPrint("NO") = intCntRow                      'No
            drPrint("LASTNO") = CintPageRowNum             'NO最終行 41
            drPrint("FODNM") = obj明細(0, i)         'Ｒ-1-6：食品名
            drPrint("SIRNM") = obj明細(1, i)         'Ｒ-1-6：仕入名
            drPrint("SHOMI_1") = obj明細(2, i)         'Ｒ-1-6：正味量_内
            drPrint("TANI_1") = obj明細(3, i)         'Ｒ-1-6：単位_内
            drPrint("SIYO_1") = obj明細(4, i)         'Ｒ-1-6：使用量_内
            drPrint("TANKA_1") = obj明細(5, i)         'Ｒ-1-6：単価_内
            drPrint("SOSIYO_1") = obj明細(6, i)         'Ｒ-1-6：総使用量_内
            drPrint("SOKINGK_1") = obj明細(7, i)         'Ｒ-1-6：総金額_内
            drPrint("SHOMI_2") = obj明細(8, i)         'Ｒ-1-6：正味量_外
            drPrint("TANI_2") = obj明細(9, i)          'Ｒ-1-6：単位_外
            drPrint("SIYO_2") = obj明細(10, i)         'Ｒ-1-6：使用量_外
            drPrint("TANKA_2") = obj明細(11, i)         'Ｒ-1-6：単価_外
            drPrint("SOSIYO_2") = obj明細(12, i)         'Ｒ-1-6：総使用量_外
            drPrint("SOKINGK_2") = obj明細(13, i)         'Ｒ-1-6：総金額_外
            ' This sums the inside and outside total-usage fields, indexes 6 and 12. The empty
            ' format sections after the semicolons make negative and zero results print as a
            ' space, so 1.5 + 2.25 gives "3.75" and 0 gives " ".
            drPrint("GOKEISIYO") = (ItsAppBase.SysValope.ObjToDec(obj明細(6, i)) + ItsAppBase.SysValope.ObjToDec(obj明細(12, i))).ToString("##0.00; ; ; ")     '計総使用量
            drPrint("GOKEITANI") = obj明細(15, i)           '合計単位
            ' The amounts at indexes 7 and 13 are added and printed with thousands separators, so
            ' 12000 + 800 gives "12,800".
            drPrint("GOKEIKINGK") = (ItsAppBase.SysValope.ObjToDec(obj明細(7, i)) + ItsAppBase.SysValope.ObjToDec(obj明細(13, i))).ToString("#,##0; ; ; ")       '計総金額

            '----- 2012/05/25(合計行のみの場合の表示 -----
            If blEndPage = True Then
                ' Blank strings are set so the report shows nothing in the total fields on these
                ' rows.
                drPrint("SIYOKEI_1") = ""
                drPrint("TANKAKEI_1") = ""
                drPrint("SOKINGK1_1") = ""
                drPrint("SIYOKEI_2") = ""
                drPrint("TANKAKEI_2") = ""
                drPrint("SOKINGK1_2") = ""
                drPrint("GOKEIKINGKKEI") = ""
            Else
                ' The same totals from obj明細計 are copied onto every detail row. Indexes 0 to 2 are
                ' the inside totals and 3 to 5 the outside ones.
                drPrint("SIYOKEI_1") = ItsAppBase.SysValope.ObjToDec(obj明細計(0)).ToString("#,0.00; ; ; ")   '使用量計_内
                drPrint("TANKAKEI_1") = ItsAppBase.SysValope.ObjToDec(obj明細計(1)).ToString("#,0.00; ; ; ")   '単価計_内
                drPrint("SOKINGK1_1") = ItsAppBase.SysValope.ObjToDec(obj明細計(2)).ToString("#,##0; ; ; ")    '総金額計_内
                drPrint("SIYOKEI_2") = ItsAppBase.SysValope.ObjToDec(obj明細計(3)).ToString("#,0.00; ; ; ")  '使用量計_外
                drPrint("TANKAKEI_2") = ItsAppBase.SysValope.ObjToDec(obj明細計(4)).ToString("#,0.00; ; ; ")  '単価計_外
                drPrint("SOKINGK1_2") = ItsAppBase.SysValope.ObjToDec(obj明細計(5)).ToString("#,##0; ; ; ")   '総金額計_外
                ' The grand amount is inside plus outside, so 12000 and 3500 give "15,500".
                drPrint("GOKEIKINGKKEI") = (ItsAppBase.SysValope.ObjToDec(obj明細計(2)) + ItsAppBase.SysValope.ObjToDec(obj明細計(5))).ToString("#,##0; ; ; ")     '計総金額
            End If

            'Add
            dttPrint.Rows.Add(drPrint)

            '   カウンタプラス
            intCntRow = intCntRow + 1

        Next i

        '----------------------------------------
        '   空白行発生
        '----------------------------------------
        For i As Integer = intCntRow To CintPageRowNum
            ' Pads the current page from the next free row number up to CintPageRowNum with blank
            ' rows. If intCntRow is already past that value, nothing is added.
            Call Sub_INSERT空白行_1(intVersion, dttPrint, drDR, intPageNO, 2, intMaxRow, i, obj明細計)
        Next

    End Sub

    'エラー値定数
    Private Const CdtmErr_日付 As Date = #1/1/1900#

    '******************************************************************************
    '  処理概要   : OPEガイド
    '******************************************************************************
    Private Class OpeGuide
        ''' <summary>
        ''' MSG_001 and MSG_002 read as one sentence split over two lines. These are Shared fields
        ''' rather than constants, so their text can be reassigned at run time.
        ''' </summary>
        Public Shared MSG_001 As String = "一ヶ月の献立試案を用いて、実施予定食数分の食材の"
        Public Shared MSG_002 As String = "総使用量を算出します。"
        Public Shared MSG_003 As String = "献立試案No・摘要年月を入力して下さい。"
        Public Shared MSG_004 As String = "終了→Ｆ１０"
        Public Shared MSG_005 As String = "取消→Ｆ９"
        Public Shared MSG_006 As String = "入力した項目はＯＫですか。"
        Public Shared MSG_007 As String = "ＯＫ→Ｆ５　取消→Ｆ９"
        ''' <summary>
        ''' This message asks for the print range to be re-entered.
        ''' </summary>
        Public Shared MSG_008 As String = "印刷の範囲がおかしい。　　再入力"
        Public Shared MSG_009 As String = "処理中..."
        Public Shared MSG_010 As String = "対象区分の扱いが異なるため出力できません。"
    End Class

    '******************************************************************************
    '  処理概要   : 各GridDTの列名定数クラス
    '******************************************************************************
    Private Class GridDT列名
        ''' <summary>
        ''' Each constant's value equals its own name and matches the column names written as
        ''' literals in the detail routine.
        ''' </summary>
        Public Const KONNM1 As String = "KONNM1"
        Public Const KONNM2 As String = "KONNM2"
        Public Const YMD As String = "YMD"
        Public Const NEN As String = "NEN"
        Public Const TSUKI As String = "TSUKI"
        Public Const NICHI As String = "NICHI"
        Public Const YOUBI As String = "YOUBI"
        Public Const KONKBRENBAN As String = "KONKBRENBAN"
        Public Const 出力日 As String = "出力日"
        Public Const SCHNM As String = "SCHNM"
        Public Const CENNM As String = "CENNM"
        Public Const PAGENO As String = "PAGENO"
        Public Const PAGE As String = "PAGE"
        Public Const PTNNM1 As String = "PTNNM1"
        Public Const NINZU1 As String = "NINZU1"
        Public Const PTNNM2 As String = "PTNNM2"
        Public Const NINZU2 As String = "NINZU2"
        Public Const NINZUKEI As String = "NINZUKEI"
        Public Const NO As String = "NO"
        Public Const LASTNO As String = "LASTNO"
        Public Const FODNM As String = "FODNM"
        Public Const SIRNM As String = "SIRNM"
        Public Const SHOMI_1 As String = "SHOMI_1"
        Public Const TANI_1 As String = "TANI_1"
        Public Const SIYO_1 As String = "SIYO_1"
        Public Const TANKA_1 As String = "TANKA_1"
        Public Const SOSIYO_1 As String = "SOSIYO_1"
        Public Const SOKINGK_1 As String = "SOKINGK_1"
        Public Const SHOMI_2 As String = "SHOMI_2"
        Public Const TANI_2 As String = "TANI_2"
        Public Const SIYO_2 As String = "SIYO_2"
        Public Const TANKA_2 As String = "TANKA_2"
        Public Const SOSIYO_2 As String = "SOSIYO_2"
        Public Const SOKINGK_2 As String = "SOKINGK_2"
        Public Const GOKEISIYO As String = "GOKEISIYO"
        Public Const GOKEITANI As String = "GOKEITANI"
        Public Const GOKEIKINGK As String = "GOKEIKINGK"
        Public Const SIYOKEI_1 As String = "SIYOKEI_1"
        Public Const TANKAKEI_1 As String = "TANKAKEI_1"
        Public Const SOKINGK1_1 As String = "SOKINGK1_1"
        Public Const SIYOKEI_2 As String = "SIYOKEI_2"
        Public Const TANKAKEI_2 As String = "TANKAKEI_2"
        Public Const SOKINGK1_2 As String = "SOKINGK1_2"
        Public Const GOKEIKINGKKEI As String = "GOKEIKINGKKEI"
    End Class

    '******************************************************************************
    '  処理概要   : フォーマット定数クラス
    '******************************************************************************
    Public Class clsフォーマット
        '数量
        Public Const 正味重量 As String = "##0.00; ; ; "
        ''' <summary>
        ''' Unlike the other formats, positive usage values are wrapped in parentheses, for example
        ''' "(1.25)". Negative and zero values print as a space.
        ''' </summary>
        Public Const 使用量 As String = "(##0.00); ; ; "
        ''' <summary>
        ''' This is the same pattern used above for the usage and unit-price totals, with a
        ''' thousands separator and two decimals.
        ''' </summary>
        Public Const 単価 As String = "#,0.00; ; ; "
        Public Const 総使用量 As String = "##0.00; ; ; "
        Public Const 総金額 As String = "#,##0; ; ; "
    End Class

    '******************************************************************************
    '  処理概要   : 処理モードを定義
    '******************************************************************************
    Private Enum ProcessMode
        ''' <summary>
        ''' End is a keyword, so it needs brackets. It takes the value 0 and Begin takes 1.
        ''' </summary>
        [End]               '終了処理モード
        Begin               '開始処理モード
    End Enum

    '******************************************************************************
    '  処理概要   : If文等のON、OFFを表す定義
    '******************************************************************************
    Private Enum ProcessState
        ''' <summary>
        ''' Off is 0 and On is 1, by declaration order.
        ''' </summary>
        Off                 'OFF処理
        [On]                'ON処理
    End Enum

    ''' <summary>
    ''' The values are explicit and out of order: 初期状態 0, 試案コード決定 3, 印刷 2. Code comparing these by
    ''' size must use the values, not the declaration order.
    ''' </summary>
    Private Enum 実行モード
        初期状態                '0:初期状態
        試案コード決定 = 3
        印刷 = 2
    End Enum

End Class

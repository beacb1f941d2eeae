' Builds a weekly report workbook by copying an Excel template to an output folder, filling its
' sheets through late-bound COM calls with data from the tables of a DataSet, saving it and then
' opening the saved file. Export is the only public entry. It derives the output name from the
' clsヘッダー values, checks that Excel is available and that both files are free, then passes each
' DataTable to the Sub_Set_* routine for its sheet. Those routines fill two-dimensional Object
' arrays and write each block in one Range assignment through Sub_Set_明細データ. Each COM reference is
' released in a Finally block, child before parent.
Option Explicit On
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsEditFile
Imports ItsCustom

'************************************************************************************************
'　処理概要：              EXCELファイル作成クラス
'
'
'　関数名　：              戻り値                  機能
'           :
'　制限　　：
'************************************************************************************************
Public Class MYZMI120_EC0
    Implements IDisposable

#Region " 定数宣言 "
    ''' <summary>
    ''' Names of the tables Export reads from the DataSet, one per sheet routine. Page3_1, Page3_2
    ''' and Page3_3 all feed the same Page3 sheet, and Page1_1 and Page1_2 share one sheet as well.
    ''' </summary>
    Private Const CstrX日目テーブル名 As String = "X日目"
    Private Const CstrPage1_1テーブル名 As String = "Page1_1"
    Private Const CstrPage1_2テーブル名 As String = "Page1_2"
    Private Const CstrPage2テーブル名 As String = "Page2"
    Private Const CstrPage3_1テーブル名 As String = "Page3_1"
    Private Const CstrPage3_2テーブル名 As String = "Page3_2"
    Private Const CstrPage3_3テーブル名 As String = "Page3_3"

    ''' <summary>
    ''' Layout of the five daily sheets. Detail rows start at sheet row 10, and at most 60 food
    ''' lines are written per day, so the block ends at row 69. The LeftCol values are 1-based
    ''' column numbers where four blocks begin: the dish block (6 columns), the cost block (2), the
    ''' energy column and the 12 nutrient columns.
    ''' </summary>
    Private Const CintMeisaiTopRow_X日目 As Int32 = 10
    Private Const CintMeisaiRowNum_X日目 As Int32 = 60
    Private Const CintSplitColNum_X日目 As Int32 = 24
    Private Const CintMeisaiLeftCol_X日目_献立名 As Int32 = 1
    Private Const CintMeisaiLeftCol_X日目_購入金額 As Int32 = 8
    Private Const CintMeisaiLeftCol_X日目_エネルギー As Int32 = 11
    Private Const CintMeisaiLeftCol_X日目_たんぱく質 As Int32 = 13
    ''' <summary>
    ''' Food names pass through SysValope.StrLeftB with this byte count before they are stored in
    ''' the dish block.
    ''' </summary>
    Private Const Cint食品名出力Byte数_X日目 As Integer = 20

    ''' <summary>
    ''' Page1_1 layout. Table rows 0 to 11 go to column 14 from row 17. Table row 12 goes to row 30,
    ''' and rows 15 to 17 go to column 14 from row 32. Rows from 18 on go to column 23 from row 17.
    ''' The RowNum values 12 and 18 also serve as table-row boundaries in Sub_Set_Page1_1明細, and 12
    ''' and 17 size its arrays, so changing one moves both the split and the bounds.
    ''' </summary>
    Private Const CintMeisaiTopRow_Page1_1_主食 As Int32 = 17
    Private Const CintMeisaiTopRow_Page1_1_牛乳 As Int32 = 30
    Private Const CintMeisaiTopRow_Page1_1_おかずA As Int32 = 32
    Private Const CintMeisaiTopRow_Page1_1_おかずB As Int32 = 17
    Private Const CintMeisaiRowNum_Page1_1_主食 As Int32 = 12
    Private Const CintMeisaiRowNum_Page1_1_牛乳 As Int32 = 15
    Private Const CintMeisaiRowNum_Page1_1_おかずA As Int32 = 18
    Private Const CintMeisaiRowNum_Page1_1_おかずB As Int32 = 17
    Private Const CintSplitColNum_Page1_1 As Int32 = 1
    Private Const CintMeisaiLeftCol_Page1_1_1 As Int32 = 14
    Private Const CintMeisaiLeftCol_Page1_1_2 As Int32 = 23

    ''' <summary>
    ''' Page1_2 standard values. Energy and protein go to column 28 from row 16. The other ten
    ''' values go to rows 20 to 29 of the same column, which Sub_Set_Page1_2明細 passes as the
    ''' literals 28 and 20.
    ''' </summary>
    Private Const CintMeisaiTopRow_Page1_2 As Int32 = 16
    Private Const CintMeisaiRowNum_Page1_2 As Int32 = 15
    Private Const CintSplitColNum_Page1_2 As Int32 = 1
    Private Const CintMeisaiLeftCol_Page1_2 As Int32 = 28

    ''' <summary>
    ''' The Page2 detail block starts at row 11. Ten columns from column 11 hold the five values,
    ''' each followed by a blank neighbour, and column 25 holds the classification value.
    ''' </summary>
    Private Const CintMeisaiTopRow_Page2 As Int32 = 11
    Private Const CintMeisaiRowNum_Page2 As Int32 = 27
    Private Const CintSplitColNum_Page2 As Int32 = 28
    Private Const CintMeisaiLeftCol_Page2_1 As Int32 = 11
    Private Const CintMeisaiLeftCol_Page2_2 As Int32 = 25

    ''' <summary>
    ''' Page3_1 blocks: four values at column 5 and four at column 9, both from row 9, then two
    ''' values at column 8. Sub_Set_Page3_1明細 passes literal row numbers instead of
    ''' CintMeisaiTopRow_Page3_1.
    ''' </summary>
    Private Const CintMeisaiTopRow_Page3_1 As Int32 = 9
    Private Const CintMeisaiRowNum_Page3_1_主食 As Int32 = 4
    Private Const CintMeisaiRowNum_Page3_1_主食併用 As Int32 = 4
    Private Const CintMeisaiRowNum_Page3_1_おかず牛乳 As Int32 = 2
    Private Const CintSplitColNum_Page3_1 As Int32 = 1
    Private Const CintMeisaiLeftCol_Page3_1_主食 As Int32 = 5
    Private Const CintMeisaiLeftCol_Page3_1_主食併用 As Int32 = 9
    Private Const CintMeisaiLeftCol_Page3_1_おかず牛乳 As Int32 = 8

    ''' <summary>
    ''' Page3_2 writes up to ten staple-food strings in column 20, starting at row 10.
    ''' </summary>
    Private Const CintMeisaiTopRow_Page3_2 As Int32 = 10
    Private Const CintMeisaiRowNum_Page3_2 As Int32 = 10
    Private Const CintSplitColNum_Page3_2 As Int32 = 1
    Private Const CintMeisaiLeftCol_Page3_2_主食 As Int32 = 20

    ''' <summary>
    ''' Page3_3 writes four origin-share columns (21, 23, 27 and 29) starting at row 10, with one
    ''' value on every other row.
    ''' </summary>
    Private Const CintMeisaiTopRow_Page3_3 As Int32 = 10
    Private Const CintMeisaiRowNum_Page3_3 As Int32 = 10
    Private Const CintSplitColNum_Page3_3 As Int32 = 1
    Private Const CintMeisaiLeftCol_Page3_3_地域 As Int32 = 21
    Private Const CintMeisaiLeftCol_Page3_3_県内 As Int32 = 23
    Private Const CintMeisaiLeftCol_Page3_3_国内 As Int32 = 27
    Private Const CintMeisaiLeftCol_Page3_3_輸入 As Int32 = 29

    ''' <summary>
    ''' These values equal Excel's own XlLineStyle constants. The workbook is driven through Object
    ''' late binding, so the numbers are declared here rather than taken from an interop assembly.
    ''' </summary>
    Private Enum XlLineStyle
        xlContinuous = 1
        xlDashDot = 4
        xlDashDotDot = 5
        xlDash = -4115
        xlDot = -4118
        xlDouble = -4119
        xlLineStyleNone = -4142
        xlSlantDashDot = 13
    End Enum

    ''' <summary>
    ''' Excel's numeric border-weight constants, in the same form, for use in late-bound calls.
    ''' </summary>
    Private Enum XlBorderWeight
        xlThin = 2
        xlMedium = -4138
        xlHairline = 1
        xlThick = 4
    End Enum

    ''' <summary>
    ''' Border positions numbered as Excel's XlBordersIndex numbers them.
    ''' </summary>
    Private Enum XlBordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
        None = -1
    End Enum

    ''' <summary>
    ''' Excel's numeric vertical-alignment constants.
    ''' </summary>
    Private Enum XlVAlign
        xlVAlignBottom = -4107
        xlVAlignCenter = -4108
        xlVAlignDistributed = -4117
        xlVAlignJustify = -4130
        xlVAlignTop = -4160
    End Enum

    ''' <summary>
    ''' Excel's numeric horizontal-alignment constants. Sub_Set_セル水平位置 assigns them directly to
    ''' Range.HorizontalAlignment.
    ''' </summary>
    Private Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignCenterAcrossSelection = 7
        xlHAlignDistributed = -4117
        xlHAlignFill = 5
        xlHAlignGeneral = 1
        xlHAlignJustify = -4130
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum

    ''' <summary>
    ''' 処理区分 as the screen sets it (MYZMI120F0 対象区分): the center totals name the output file.
    ''' </summary>
    Private Enum Constｼｮﾘｶﾌﾞﾝ
        小 = 0
        中 = 1
    End Enum

    ''' <summary>
    ''' Keys into Common.v8ExcelSheetName, which gives the sheet name for objSheets.Item. Page1_1
    ''' and Page1_2 share the value 6, so both routines write to one sheet. Page3 is fetched again
    ''' for each of the three Page3 routines.
    ''' </summary>
    Private Enum シート名INDEX
        X日目_1日目 = 1
        X日目_2日目 = 2
        X日目_3日目 = 3
        X日目_4日目 = 4
        X日目_5日目 = 5
        Page1_1 = 6
        Page1_2 = 6
        Page2 = 7
        Page3 = 8
    End Enum

    ''' <summary>
    ''' Slot numbers inside the six-column obj料理名 array of Sub_Set_X日目明細. The code there uses
    ''' literals with the same values, and slot 1 (調理形態) is never filled.
    ''' </summary>
    Private Enum 列INDEX_X日目_1
        料理名 = 0
        調理形態 = 1
        食品名 = 2
        産地 = 3
        純使用量 = 4
        廃棄率 = 5
    End Enum

    ''' <summary>
    ''' Slots of obj購入金額: purchase amount first, then leftover rate.
    ''' </summary>
    Private Enum 列INDEX_X日目_2
        購入金額 = 0
        残食率 = 1
    End Enum

    ''' <summary>
    ''' The only slot of objエネルギー.
    ''' </summary>
    Private Enum 列INDEX_X日目_3
        エネルギー = 0
    End Enum
    ''' <summary>
    ''' Slots 0 to 11 of objほか, in the order the nutrient columns appear from column 13.
    ''' </summary>
    Private Enum 列INDEX_X日目_4
        たんぱく質 = 0
        脂質 = 1
        ナトリウム = 2
        カルシウム = 3
        マグネシウム = 4
        鉄 = 5
        亜鉛 = 6
        ビタミンA = 7
        ビタミンB1 = 8
        ビタミンB2 = 9
        ビタミンC = 10
        食物繊維 = 11
    End Enum

#End Region

#Region " DataTable列名クラス "
    ''' <summary>
    ''' Column names of the daily table. 予定日 is matched as yyyy/MM/dd text in DataTable.Select.
    ''' 料理食品区分 together with 食品コード decides whether a row is a dish heading or a food line.
    ''' </summary>
    Private Class DT列名_X日目
        Public Const 予定日 As String = "予定日"
        Public Const 合計人数 As String = "合計人数"
        Public Const 料理名 As String = "料理名"
        Public Const 食品コード As String = "食品コード"
        Public Const 食品名 As String = "食品名"
        Public Const 産地区分名 As String = "産地区分名"
        Public Const 純使用量 As String = "純使用量"
        Public Const 廃棄率 As String = "廃棄率"
        Public Const 購入金額 As String = "購入金額"
        Public Const 残食率 As String = "残食率"
        Public Const エネルギー As String = "エネルギー"
        Public Const たんぱく質 As String = "たんぱく質"
        Public Const 脂質 As String = "脂質"
        Public Const ナトリウム As String = "ナトリウム"
        Public Const カルシウム As String = "カルシウム"
        Public Const マグネシウム As String = "マグネシウム"
        Public Const 鉄 As String = "鉄"
        Public Const 亜鉛 As String = "亜鉛"
        Public Const ビタミンA As String = "ビタミンA"
        Public Const ビタミンB1 As String = "ビタミンB1"
        Public Const ビタミンB2 As String = "ビタミンB2"
        Public Const ビタミンC As String = "ビタミンC"
        Public Const 食物繊維 As String = "食物繊維"
        Public Const 料理食品区分 As String = "料理食品区分"
    End Class

    ''' <summary>
    ''' Only 形態別実施回数 is read from the Page1_1 table; the position of each row alone decides where
    ''' its value lands.
    ''' </summary>
    Private Class DT列名_Page1_1
        Public Const 調理形態INDEX As String = "調理形態INDEX"
        Public Const 形態別実施回数 As String = "形態別実施回数"
    End Class

    ''' <summary>
    ''' Standard-value columns of the Page1_2 table. Only the table's first row is read, and 基準脂質
    ''' and 基準ナトリウム are not written.
    ''' </summary>
    Private Class DT列名_Page1_2
        Public Const 基準エネルギー As String = "基準エネルギー"
        Public Const 基準たんぱく質 As String = "基準たんぱく質"
        Public Const 基準脂質 As String = "基準脂質"
        Public Const 基準ナトリウム As String = "基準ナトリウム"
        Public Const 基準カルシウム As String = "基準カルシウム"
        Public Const 基準マグネシウム As String = "基準マグネシウム"
        Public Const 基準亜鉛 As String = "基準亜鉛"
        Public Const 基準鉄 As String = "基準鉄"
        Public Const 基準ビタミンA As String = "基準ビタミンA"
        Public Const 基準ビタミンB1 As String = "基準ビタミンB1"
        Public Const 基準ビタミンB2 As String = "基準ビタミンB2"
        Public Const 基準ビタミンC As String = "基準ビタミンC"
        Public Const 基準塩分 As String = "基準塩分"
        Public Const 基準食物繊維 As String = "基準食物繊維"

    End Class

    ''' <summary>
    ''' Sub_Set_Page2明細 reads the Page2 table by ordinal 0 to 5, not by these names, so the table's
    ''' column order is what matters there.
    ''' </summary>
    Private Class DT列名_Page2
        Public Const 分類INDEX As String = "分類INDEX"
        Public Const 摂取量1 As String = "摂取量1"
        Public Const 摂取量2 As String = "摂取量2"
        Public Const 摂取量3 As String = "摂取量3"
        Public Const 摂取量4 As String = "摂取量4"
        Public Const 摂取量5 As String = "摂取量5"
        Public Const 合計摂取量 As String = "合計摂取量"
        Public Const 平均摂取量 As String = "平均摂取量"
        Public Const 基準摂取量 As String = "平均摂取量"
        Public Const 充足率 As String = "充足率"
        Public Const 回数 As String = "回数"
    End Class

    ''' <summary>
    ''' Only 平均残食率 is read from the Page3_1 table, and the row position selects the block.
    ''' </summary>
    Private Class DT列名_Page3_1
        Public Const 出力位置 As String = "出力位置"
        Public Const 平均残食率 As String = "平均残食率"
    End Class

    ''' <summary>
    ''' 主食 is read as a string from each row of the Page3_2 table.
    ''' </summary>
    Private Class DT列名_Page3_2
        Public Const 出力位置 As String = "出力位置"
        Public Const 主食 As String = "主食"
    End Class

    ''' <summary>
    ''' Four origin shares per row of the Page3_3 table, each converted with SysValope.ObjToDec.
    ''' </summary>
    Private Class DT列名_Page3_3
        Public Const 出力位置 As String = "出力位置"
        Public Const 地域 As String = "地域"
        Public Const 県内 As String = "県内"
        Public Const 国内 As String = "国内"
        Public Const 輸入 As String = "輸入"
    End Class
#End Region

#Region " パラメータ群クラス "
    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    ''' EXCEL出力クラス用クラス
    ''' </summary>
    ''' <remarks>
    ''' <para>作成情報：2010/08/03</para>
    ''' </remarks>
    Public Class clsヘッダー
        '明細項目
        Private _出力年度 As Integer
        ''' <summary>
        ''' _出力年度 and _出力月 are formatted as "0000年度" and "00月" in the file name, so 出力年度 5 and 出力月 4
        ''' give "0005年度04月".
        ''' </summary>
        Private _出力月 As Integer
        Private _センター名 As String
        Private _都道府県名 As String
        ''' <summary>
        ''' A _処理区分 of 0 or 1 names the file after センター名 plus a totals label; any other value names
        ''' it after 学校名.
        ''' </summary>
        Private _処理区分 As Integer
        Private _報告対象学校区分 As Integer
        Private _報告対象学校区分名 As String
        Private _学校名 As String
        Private _共同調理場名 As String
        ''' <summary>
        ''' _対象日付1 to _対象日付5 select the rows for daily sheets 1 to 5 in turn. A date with no
        ''' matching rows leaves that sheet with cleared header cells and no new details. The
        ''' Page1_1 header also takes its era year and day from _対象日付1.
        ''' </summary>
        Private _対象日付1 As DateTime
        Private _対象日付2 As DateTime
        Private _対象日付3 As DateTime
        Private _対象日付4 As DateTime
        Private _対象日付5 As DateTime

        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：出力年度
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 出力年度() As Integer
            Get
                Return _出力年度
            End Get
            Set(ByVal value As Integer)
                _出力年度 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：出力月
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 出力月() As Integer
            Get
                Return _出力月
            End Get
            Set(ByVal value As Integer)
                _出力月 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：センター名
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property センター名() As String
            Get
                Return _センター名
            End Get
            Set(ByVal value As String)
                _センター名 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：都道府県名
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 都道府県名() As String
            Get
                Return _都道府県名
            End Get
            Set(ByVal value As String)
                _都道府県名 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：処理区分
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 処理区分() As Integer
            Get
                Return _処理区分
            End Get
            Set(ByVal value As Integer)
                _処理区分 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：報告対象学校区分
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 報告対象学校区分() As Integer
            Get
                Return _報告対象学校区分
            End Get
            Set(ByVal value As Integer)
                _報告対象学校区分 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：報告対象学校区分名
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 報告対象学校区分名() As String
            Get
                Return _報告対象学校区分名
            End Get
            Set(ByVal value As String)
                _報告対象学校区分名 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：学校名
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 学校名() As String
            Get
                Return _学校名
            End Get
            Set(ByVal value As String)
                _学校名 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：共同調理場名
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 共同調理場名() As String
            Get
                Return _共同調理場名
            End Get
            Set(ByVal value As String)
                _共同調理場名 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：対象日付1
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 対象日付1() As DateTime
            Get
                Return _対象日付1
            End Get
            Set(ByVal value As DateTime)
                _対象日付1 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：対象日付2
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 対象日付2() As DateTime
            Get
                Return _対象日付2
            End Get
            Set(ByVal value As DateTime)
                _対象日付2 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：対象日付3
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 対象日付3() As DateTime
            Get
                Return _対象日付3
            End Get
            Set(ByVal value As DateTime)
                _対象日付3 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：対象日付4
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 対象日付4() As DateTime
            Get
                Return _対象日付4
            End Get
            Set(ByVal value As DateTime)
                _対象日付4 = value
            End Set
        End Property
        ''' -----------------------------------------------------------------------------------------------
        ''' <summary>
        ''' プロパティ：対象日付5
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        ''' <history>
        ''' 　作成　2010/11/8
        ''' </history>
        ''' -----------------------------------------------------------------------------------------------
        Public Property 対象日付5() As DateTime
            Get
                Return _対象日付5
            End Get
            Set(ByVal value As DateTime)
                _対象日付5 = value
            End Set
        End Property
    End Class
#End Region

#Region " 領域変数宣言 "
    ''' <summary>
    ''' Helper used by every method: it starts and checks Excel, releases COM references, saves the
    ''' workbook and opens the finished file. Dispose(True) disposes it.
    ''' </summary>
    Private PobjEXCEL As New Excel
#End Region

#Region " コンストラクタ等 "
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>
    ''' 　作成　2010/08/03
    ''' </remarks>
    Public Sub New()
        ' Initialize is empty, so constructing the class only creates PobjEXCEL through its field
        ' initializer.
        Call Initialize()
    End Sub

    ''' <summary>
    ''' クラス初期処理
    ''' </summary>
    ''' <remarks>
    ''' 　作成　2010/08/03
    ''' </remarks>
    Private Sub Initialize()
    End Sub

    ''' <summary>
    ''' クラス消滅処理
    ''' </summary>
    ''' <remarks>
    ''' 　作成　2010/08/03
    ''' </remarks>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' After the first call this does nothing. PobjEXCEL is disposed only when disposing is
        ' True, which is how the public Dispose calls it.
        If Not Me.disposedValue Then
            If disposing Then
                Call PobjEXCEL.Dispose()
            End If
        End If
        ' The flag is set even when disposing is False, so a later Dispose(True) will not dispose
        ' PobjEXCEL.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Guards Dispose(Boolean) against running its cleanup twice.
    ''' </summary>
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' オブジェクト破棄
    ''' </summary>
    ''' <remarks>
    ''' 　作成　2010/08/03
    ''' </remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Call Dispose(True)
        ' The standard IDisposable pattern: tells the runtime not to run a finalizer for this
        ' instance.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region " [EXCEL出力] "

    ''' 機能：EXCEL出力処理
    ''' 備考：
    ''' <para>作成情報：2010/07/27</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Public Function Export(ByVal objヘッダー As clsヘッダー, _
                           ByVal dttDataSet As DataSet) As SysConst.Returns
        ' The COM references are declared at method level so the inner Finally can release them
        ' whatever step failed.
        Dim objSheets As Object
        Dim objWorkbook As Object
        Dim objSheet As Object
        Dim objWorkbooks As Object
        Dim strOrgExcelName As String
        Dim strExcelName As String
        Try
            '出力先パス取得
            strOrgExcelName = System.IO.Path.Combine(Common.FilePath, Common.v8ExcelOrgName)
            Dim strfile As String = String.Empty
            ' Only the extension of Common.v8ExcelName is used; the base name is built in the
            ' Select Case below.
            Dim strExtension As String = System.IO.Path.GetExtension(Common.v8ExcelName)
            'ファイル名
            Select Case objヘッダー.処理区分
                Case Constｼｮﾘｶﾌﾞﾝ.小
                    strfile = String.Format("週報様式_{0}{1}{2}", objヘッダー.センター名, "小学校合計", objヘッダー.出力年度.ToString("0000年度") + objヘッダー.出力月.ToString("00月"))
                Case Constｼｮﾘｶﾌﾞﾝ.中
                    strfile = String.Format("週報様式_{0}{1}{2}", objヘッダー.センター名, "中学校合計", objヘッダー.出力年度.ToString("0000年度") + objヘッダー.出力月.ToString("00月"))
                Case Else
                    strfile = String.Format("週報様式_{0}{1}", objヘッダー.学校名, objヘッダー.出力年度.ToString("0000年度") + objヘッダー.出力月.ToString("00月"))
            End Select
            'ファイル名 + 拡張子
            strfile = System.IO.Path.ChangeExtension(strfile, strExtension)
            '出力先ファイル名
            strExcelName = System.IO.Path.Combine(Common.KONPath, strfile)
            '厚生労働省様式原本Excelファイル名
            '排他チェック
            '１．Excelファイルがインストールされているか
            Dim typClassType As System.Type = CreateObject("Excel.Application").GetType()
            '２．出力予定ファイル名とエクセルの拡張子が異なる場合は上書き禁止にする
            If PobjEXCEL.StartUp() Then Return Returns.ProcError

            ' ExcelFileExtension is compared with the lower-cased extension of each path. On a
            ' mismatch, the path is rebuilt from the same folder and base name; for example,
            ' folder\a.xls with ".xlsx" becomes folder\a.xlsx.
            Dim strExtention As String = PobjEXCEL.ExcelFileExtension
            If System.IO.Path.GetExtension(strOrgExcelName).ToLower <> strExtention Then
                strOrgExcelName = System.IO.Path.GetDirectoryName(strOrgExcelName) + "\" + System.IO.Path.GetFileNameWithoutExtension(strOrgExcelName) + strExtention
            End If
            If System.IO.Path.GetExtension(strExcelName).ToLower <> strExtention Then
                strExcelName = System.IO.Path.GetDirectoryName(strExcelName) + "\" + System.IO.Path.GetFileNameWithoutExtension(strExcelName) + strExtention
            End If
            '３．Excelファイルが使用中でないか、存在するか
            If Me.Fnc_CHK_ExcelFile(typClassType, strOrgExcelName, strExcelName) Then Return Returns.InvalidProcess
            '出力先ディレクトリ生成
            If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strExcelName)) Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strExcelName))
            End If
            '出力先ファイルが存在する場合、削除
            System.IO.File.Delete(strExcelName)
            '厚生労働省様式原本Excelファイルからコピーする
            System.IO.File.Copy(strOrgExcelName, strExcelName, True)
            'インスタンス生成
            Dim objExcel As Object = New Object
            ' This Try owns the Excel instance. Its Finally closes the workbook and quits Excel
            ' even when a sheet routine throws; the exception then reaches the outer Catch.
            Try
                'インスタンス作成
                objExcel = System.Activator.CreateInstance(typClassType)
                'ブック情報を取得
                objWorkbooks = objExcel.Workbooks
                'コピーしたExcelファイルを開く
                objWorkbook = objWorkbooks.Open(strExcelName)
                'シート情報を取得
                objSheets = objWorkbook.Worksheets
                'セルを更新
                objExcel.DisplayAlerts = False '警告表示を無効に設定
                ' Screen drawing is switched off during the many cell writes and restored in the
                ' Finally below, before the save.
                objExcel.ScreenUpdating = False '画面描画停止
                ' Sheets are filled in a fixed order. The Page1_1/Page1_2 pair and the three Page3
                ' calls each fetch the same sheet again, so each routine must write only its own
                ' cells.
                Try
                    '-----------------------------------------------------------------------------
                    '■xxxxx実施献立表
                    '-----------------------------------------------------------------------------
                    '一枚目xxxxx実施献立表(1日目)
                    Call Sub_Set_X日目(objSheets, dttDataSet.Tables(CstrX日目テーブル名), objヘッダー)

                    '-----------------------------------------------------------------------------
                    '■食材使用金額表(1) 主食及びその他料理(表紙1枚目右下部分)
                    '-----------------------------------------------------------------------------
                    Try
                        'シート設定
                        objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.Page1_1))
                        'ヘッダー、明細設定
                        Call Sub_Set_Page1_1(objSheet, dttDataSet.Tables(CstrPage1_1テーブル名), objヘッダー)
                    Finally
                        '後処理
                        Try
                            ' Each sheet reference is released right after its routine, even on an
                            ' exception. A failure while releasing is ignored so it cannot replace
                            ' the routine's own exception.
                            PobjEXCEL.Fnc_Release_Object(objSheet)
                        Catch ex As Exception
                            'Exceptionは空で捕捉します
                        End Try
                    End Try

                    '-----------------------------------------------------------------------------
                    '■食材使用金額表(1) 基準栄養量（表紙1枚目右上部分）
                    '-----------------------------------------------------------------------------
                    Try
                        'シート設定
                        objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.Page1_2))
                        'ヘッダー、明細設定
                        Call Sub_Set_Page1_2(objSheet, dttDataSet.Tables(CstrPage1_2テーブル名))
                    Finally
                        '後処理
                        Try
                            PobjEXCEL.Fnc_Release_Object(objSheet)
                        Catch ex As Exception
                            'Exceptionは空で捕捉します
                        End Try
                    End Try
                    '-----------------------------------------------------------------------------
                    '■食材使用金額表（2）
                    '-----------------------------------------------------------------------------
                    Try
                        'シート設定
                        objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.Page2))
                        'ヘッダー、明細設定
                        Call Sub_Set_Page2(objSheet, dttDataSet.Tables(CstrPage2テーブル名), objヘッダー)
                    Finally
                        '後処理
                        Try
                            PobjEXCEL.Fnc_Release_Object(objSheet)
                        Catch ex As Exception
                            'Exceptionは空で捕捉します
                        End Try
                    End Try

                    '-----------------------------------------------------------------------------
                    '■食材使用金額表（3） 飯及び主食併用料理(表紙1枚目左下)
                    '-----------------------------------------------------------------------------
                    Try
                        'シート設定
                        objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.Page3))
                        'ヘッダー、明細設定
                        Call Sub_Set_Page3_1(objSheet, dttDataSet.Tables(CstrPage3_1テーブル名), objヘッダー)
                    Finally
                        '後処理
                        Try
                            ' The Page3 sheet is fetched again for each of its three routines;
                            ' releasing here drops only this reference.
                            PobjEXCEL.Fnc_Release_Object(objSheet)
                        Catch ex As Exception
                            'Exceptionは空で捕捉します
                        End Try
                    End Try

                    '-----------------------------------------------------------------------------
                    '■食材使用金額表（3） 主食(表紙1枚目中下)
                    '-----------------------------------------------------------------------------
                    Try
                        'シート設定
                        objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.Page3))
                        'ヘッダー、明細設定
                        Call Sub_Set_Page3_2(objSheet, dttDataSet.Tables(CstrPage3_2テーブル名))
                    Finally
                        '後処理
                        Try
                            PobjEXCEL.Fnc_Release_Object(objSheet)
                        Catch ex As Exception
                            'Exceptionは空で捕捉します
                        End Try
                    End Try

                    '-----------------------------------------------------------------------------
                    '■食材使用金額表（3） 主食(表紙1枚目右下)
                    '-----------------------------------------------------------------------------
                    Try
                        'シート設定
                        objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.Page3))
                        'ヘッダー、明細設定
                        Call Sub_Set_Page3_3(objSheet, dttDataSet.Tables(CstrPage3_3テーブル名))
                    Finally
                        '後処理
                        Try
                            PobjEXCEL.Fnc_Release_Object(objSheet)
                        Catch ex As Exception
                            'Exceptionは空で捕捉します
                        End Try
                    End Try

                Finally
                    ' Drawing is restored even when a routine throws, and before ExcelSaveAs runs.
                    objExcel.ScreenUpdating = True '画面描画再開
                End Try
                'Excelファイルの保存（同じファイル名で保存）
                If PobjEXCEL.ExcelSaveAs(objExcel, objWorkbook, strExcelName) Then Return Returns.ProcError
            Finally
                '後処理
                Try
                    ' objSheet may already have been released by the last sheet block; any error
                    ' from releasing it again is swallowed.
                    PobjEXCEL.Fnc_Release_Object(objSheet)
                Catch ex As Exception
                    'Exceptionは空で捕捉します
                End Try
                Try
                    ' Releases go from child to parent: sheets, workbook, workbooks collection,
                    ' then the application.
                    PobjEXCEL.Fnc_Release_Object(objSheets)
                Catch ex As Exception
                    'Exceptionは空で捕捉します
                End Try
                Try
                    ' Close(False) closes without saving again, because ExcelSaveAs has already
                    ' written the file.
                    objWorkbook.Close(False)
                    PobjEXCEL.Fnc_Release_Object(objWorkbook)
                Catch ex As Exception
                    'Exceptionは空で捕捉します
                End Try
                Try
                    PobjEXCEL.Fnc_Release_Object(objWorkbooks)
                Catch ex As Exception
                    'Exceptionは空で捕捉します
                End Try
                Try
                    ' Quit comes last, after every child reference has been released, so the Excel
                    ' process can exit.
                    objExcel.Quit()
                    PobjEXCEL.Fnc_Release_Object(objExcel)
                Catch ex As Exception
                    'Exceptionは空で捕捉します
                End Try
            End Try
        Catch ex As Exception
            'エラーの場合例外
            '例外発生
            SysMsg.MessageID = SysMsg.ID.ExceptionError
            ' The message lists the failing method, the source and the exception text on separate
            ' lines. The exception is also logged, and ProcError is returned instead of
            ' rethrowing.
            SysMsg.MessageItem1 = ex.TargetSite.ToString & Chars.CrLf & ex.Source & Chars.CrLf & ex.Message
            SysMsg.MessageItem2 = "例外発生"
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            Return Returns.ProcError
        End Try

        'ファイルオープン
        Call PobjEXCEL.FileStart(strExcelName)

        Return Returns.Normal
    End Function


    ''' 機能：    Excelファイルのチェック
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Function Fnc_CHK_ExcelFile(ByVal typClassType As System.Type, ByVal strOrgExcelName As String, ByVal strExcelName As String) As SysConst.Returns
        ' strMsg carries the reason from each Throw into the shared Catch, which shows it under
        ' SysMsg.ID.FileErr together with the program name.
        Dim strMsg As String = String.Empty
        Try
            ' The checks run in order and the first failure wins: Excel type, template existence,
            ' template in use, output in use.
            If typClassType Is Nothing Then
                strMsg = "Excelアプリケーションが認識できません。"
                Throw New Exception(strMsg)
            End If
            If Not System.IO.File.Exists(strOrgExcelName) Then
                strMsg = "原本EXCELファイルが存在しません。"
                Throw New Exception(strMsg)
            End If
            If PobjEXCEL.CheckFileUsing(strOrgExcelName) Then
                strMsg = "原本EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If
            ' The output path is checked here, before Export deletes the old file.
            If PobjEXCEL.CheckFileUsing(strExcelName) Then
                strMsg = "出力EXCELファイルが使用中です。"
                Throw New Exception(strMsg)
            End If
        Catch ex As Exception
            'エラーの場合例外
            SysMsg.MessageID = SysMsg.ID.FileErr
            SysMsg.MessageItem1 = strMsg
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Common.OutAppLog(ex)
            ' Each failure is logged and returns ProcError; success returns Normal.
            Return Returns.ProcError
        End Try
        Return Returns.Normal
    End Function

    ''' <summary>
    ''' 機能：        Xの日目セット
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_X日目(ByVal objSheets As Object, _
                              ByVal dttData As DataTable, _
                              ByVal objヘッダー As clsヘッダー)
        ' One objSheet variable serves all five blocks, and each block releases it in its Finally
        ' before the next fetch.
        Dim objSheet As Object
        Dim dteDay As DateTime
        Try
            ' Sheet indexes 1 to 5 pair with 対象日付1 to 対象日付5 in the same order.
            objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.X日目_1日目))
            ' The header cells are cleared before filtering. A day with no rows therefore keeps
            ' blank header cells, while its detail rows keep whatever the copied template holds.
            Call Sub_CLR_X日目ヘッダー(objSheet)
            '1日目データ抽出
            Using dttSheet As DataTable = dttData.Clone
                '一日の献立、材料の取得
                For Each dr As DataRow In dttData.Select(DT列名_X日目.予定日 & "='" & objヘッダー.対象日付1.ToString("yyyy/MM/dd") & "'")
                    dttSheet.ImportRow(dr)
                Next
                ' The header and details are written only when the day has at least one row.
                If Not dttSheet.Rows.Count = 0 Then
                    'ヘッダー、明細設定
                    Call Sub_Set_X日目ヘッダー(objSheet, objヘッダー)
                    Call Sub_Set_X日目明細(objSheet, dttSheet, objヘッダー)
                End If
            End Using
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
        Try
            ' The same steps for day 2, using 対象日付2 and sheet index 2.
            objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.X日目_2日目))
            Call Sub_CLR_X日目ヘッダー(objSheet)
            '2日目データ抽出
            Using dttSheet As DataTable = dttData.Clone
                '一日の献立、材料の取得
                For Each dr As DataRow In dttData.Select(DT列名_X日目.予定日 & "='" & objヘッダー.対象日付2.ToString("yyyy/MM/dd") & "'")
                    dttSheet.ImportRow(dr)
                Next
                If Not dttSheet.Rows.Count = 0 Then
                    'ヘッダー、明細設定
                    Call Sub_Set_X日目ヘッダー(objSheet, objヘッダー)
                    Call Sub_Set_X日目明細(objSheet, dttSheet, objヘッダー)
                End If
            End Using
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
        Try
            ' The same steps for day 3, using 対象日付3 and sheet index 3.
            objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.X日目_3日目))
            Call Sub_CLR_X日目ヘッダー(objSheet)
            '3日目データ抽出
            Using dttSheet As DataTable = dttData.Clone
                '一日の献立、材料の取得
                For Each dr As DataRow In dttData.Select(DT列名_X日目.予定日 & "='" & objヘッダー.対象日付3.ToString("yyyy/MM/dd") & "'")
                    dttSheet.ImportRow(dr)
                Next
                If Not dttSheet.Rows.Count = 0 Then
                    'ヘッダー、明細設定
                    Call Sub_Set_X日目ヘッダー(objSheet, objヘッダー)
                    Call Sub_Set_X日目明細(objSheet, dttSheet, objヘッダー)
                End If
            End Using
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
        Try
            ' The same steps for day 4, using 対象日付4 and sheet index 4.
            objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.X日目_4日目))
            Call Sub_CLR_X日目ヘッダー(objSheet)
            '4日目データ抽出
            Using dttSheet As DataTable = dttData.Clone
                '一日の献立、材料の取得
                For Each dr As DataRow In dttData.Select(DT列名_X日目.予定日 & "='" & objヘッダー.対象日付4.ToString("yyyy/MM/dd") & "'")
                    dttSheet.ImportRow(dr)
                Next
                If Not dttSheet.Rows.Count = 0 Then
                    'ヘッダー、明細設定
                    Call Sub_Set_X日目ヘッダー(objSheet, objヘッダー)
                    Call Sub_Set_X日目明細(objSheet, dttSheet, objヘッダー)
                End If
            End Using
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
        Try
            ' The same steps for day 5, using 対象日付5 and sheet index 5.
            objSheet = objSheets.Item(Common.v8ExcelSheetName(シート名INDEX.X日目_5日目))
            Call Sub_CLR_X日目ヘッダー(objSheet)
            '5日目データ抽出
            Using dttSheet As DataTable = dttData.Clone
                '一日の献立、材料の取得
                For Each dr As DataRow In dttData.Select(DT列名_X日目.予定日 & "='" & objヘッダー.対象日付5.ToString("yyyy/MM/dd") & "'")
                    dttSheet.ImportRow(dr)
                Next
                If Not dttSheet.Rows.Count = 0 Then
                    'ヘッダー、明細設定
                    Call Sub_Set_X日目ヘッダー(objSheet, objヘッダー)
                    Call Sub_Set_X日目明細(objSheet, dttSheet, objヘッダー)
                End If
            End Using
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSheet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' 機能：       Xの日目ヘッダークリア
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_CLR_X日目ヘッダー(ByVal objSheet As Object)

        ' Clears the four cells that Sub_Set_X日目ヘッダー fills: the title in C2, then V1, R3 and R4.
        Call Sub_Set_CellValue(objSheet, "C2", String.Empty)

        Call Sub_Set_CellValue(objSheet, "V1", String.Empty)

        Call Sub_Set_CellValue(objSheet, "R3", String.Empty)
        Call Sub_Set_CellValue(objSheet, "R4", String.Empty)

    End Sub

    ''' <summary>
    ''' 機能：        Xの日目ヘッダーセット
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_X日目ヘッダー(ByVal objSheet As Object, _
                                      ByVal objヘッダー As clsヘッダー)

        'タイトルの年度
        Dim p_strTitle As String = objヘッダー.出力年度.ToString & "年度" & objヘッダー.出力月 & "月の一週間(完全給食実施日に限る)"
        ' 出力年度 5 and 出力月 4 give the title "5年度4月の一週間(完全給食実施日に限る)". Unlike the file name, the title
        ' applies no zero padding.
        Call Sub_Set_CellValue(objSheet, "C2", p_strTitle)

        '都道府県名
        Call Sub_Set_CellValue(objSheet, "V1", objヘッダー.都道府県名)

        '学校名
        Call Sub_Set_CellValue(objSheet, "R3", objヘッダー.学校名)

        '共同調理場
        Call Sub_Set_CellValue(objSheet, "R4", objヘッダー.共同調理場名)

    End Sub

    ''' <summary>
    ''' 機能：        Xの日目明細セット
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_X日目明細(ByVal objSheet As Object, _
                                  ByVal dttData As DataTable, _
                                  ByVal objヘッダー As clsヘッダー)
        ' intRecIndex is the next output row in the arrays. intPageRows is the number of output
        ' rows counted beforehand and sizes those arrays.
        Dim intRecIndex As Int32 = 0
        Dim intRows As Integer = 0
        Dim dr As DataRow = Nothing
        Dim intPageRows As Integer = 0

        ' A row is counted when 料理食品区分 or 食品コード is non-zero, so a dish heading without a food code
        ' takes no row of its own. Counting stops at 60: when the count reaches 60, 60 > 59 exits
        ' the loop.
        For intRowIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intRowIndex)
            If SysValope.ObjToInt(dr(DT列名_X日目.料理食品区分)) <> 0 OrElse _
               SysValope.ObjToInt(dr(DT列名_X日目.食品コード)) <> 0 Then
                intPageRows += 1
                If intPageRows > CintMeisaiRowNum_X日目 - 1 Then
                    Exit For
                End If
            End If
        Next

        'ヘッダー
        Dim obj料理名(0 To intPageRows - 1, 0 To 5) As Object
        ' The arrays have one row per counted line. With no counted lines the upper bound is -1
        ' and the arrays are empty, and the final write is skipped.
        Dim obj購入金額(0 To intPageRows - 1, 0 To 1) As Object
        Dim objエネルギー(0 To intPageRows - 1, 0 To 0) As Object
        ' objほか gets 12 columns (0 to 11) because CintMeisaiRowNum_Page1_1_主食 is 12, one column
        ' per nutrient from たんぱく質 to 食物繊維.
        Dim objほか(0 To intPageRows - 1, 0 To CintMeisaiRowNum_Page1_1_主食 - 1) As Object

        '献立名 料理区分=1の行
        For intIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intIndex)
            ' 合計人数 is taken only from the day's first row and written to I4.
            If intIndex = 0 Then
                Call Sub_Set_CellValue(objSheet, "I4", dr(DT列名_X日目.合計人数))
            End If
            '料理区分=1(材料行)の場合は行飛ばし
            If SysValope.ObjToInt(dr(DT列名_X日目.料理食品区分)) = 0 Then
                ' The dish name goes into slot 0 of the current output row. The bound check stops
                ' a heading that comes after the last counted row from indexing past the arrays.
                ' Consecutive headings overwrite the same slot, so only the last one before a food
                ' line is kept.
                If intRecIndex < intPageRows Then
                    obj料理名(intRecIndex, 0) = dr(DT列名_X日目.料理名)
                End If
                ' A heading with 食品コード 0 has no food data and takes no row. A row with 区分 0 and a
                ' food code fills both the name slot and the food slots of one row.
                If SysValope.ObjToInt(dr(DT列名_X日目.食品コード)) = 0 Then
                    Continue For
                End If
            End If

            '産地
            obj料理名(intRecIndex, 3) = dr(DT列名_X日目.産地区分名)
            '純使用量
            obj料理名(intRecIndex, 4) = dr(DT列名_X日目.純使用量)
            '食品名
            obj料理名(intRecIndex, 2) = SysValope.StrLeftB(SysValope.ObjToStr(dr(DT列名_X日目.食品名)), Cint食品名出力Byte数_X日目)
            '廃棄率
            obj料理名(intRecIndex, 5) = dr(DT列名_X日目.廃棄率)
            '購入金額
            obj購入金額(intRecIndex, 0) = dr(DT列名_X日目.購入金額)
            '残食率
            obj購入金額(intRecIndex, 1) = dr(DT列名_X日目.残食率)
            'エネルギー
            objエネルギー(intRecIndex, 0) = dr(DT列名_X日目.エネルギー)
            '他
            objほか(intRecIndex, 0) = dr(DT列名_X日目.たんぱく質)
            ' objほか slots 0 to 11 follow 列INDEX_X日目_4 and the sheet's nutrient columns from left
            ' to right.
            objほか(intRecIndex, 1) = dr(DT列名_X日目.脂質)
            objほか(intRecIndex, 2) = dr(DT列名_X日目.ナトリウム)
            objほか(intRecIndex, 3) = dr(DT列名_X日目.カルシウム)
            objほか(intRecIndex, 4) = dr(DT列名_X日目.マグネシウム)
            objほか(intRecIndex, 5) = dr(DT列名_X日目.鉄)
            objほか(intRecIndex, 6) = dr(DT列名_X日目.亜鉛)
            objほか(intRecIndex, 7) = dr(DT列名_X日目.ビタミンA)
            objほか(intRecIndex, 8) = dr(DT列名_X日目.ビタミンB1)
            objほか(intRecIndex, 9) = dr(DT列名_X日目.ビタミンB2)
            objほか(intRecIndex, 10) = dr(DT列名_X日目.ビタミンC)
            objほか(intRecIndex, 11) = dr(DT列名_X日目.食物繊維)

            '次の行へ
            intRecIndex += 1
            '一定行数で打ち切り
            If intRecIndex > CintMeisaiRowNum_X日目 - 1 Then Exit For
        Next
        ' All four block writes start at row 10, in columns 1 to 6, 8 to 9, 11 and 13 to 24. For
        ' example, 60 rows put the nutrient block in M10:X69.
        If Not dr Is Nothing AndAlso intPageRows > 0 Then
            '献立名
            Call Sub_Set_明細データ(objSheet, intRows, obj料理名, CintMeisaiLeftCol_X日目_献立名, CintMeisaiTopRow_X日目)
            '購入金額
            Call Sub_Set_明細データ(objSheet, intRows, obj購入金額, CintMeisaiLeftCol_X日目_購入金額, CintMeisaiTopRow_X日目)
            'エネルギー
            Call Sub_Set_明細データ(objSheet, intRows, objエネルギー, CintMeisaiLeftCol_X日目_エネルギー, CintMeisaiTopRow_X日目)
            '他
            Call Sub_Set_明細データ(objSheet, intRows, objほか, CintMeisaiLeftCol_X日目_たんぱく質, CintMeisaiTopRow_X日目)
        End If
    End Sub

    ''' <summary>
    ''' 機能：        食材使用金額表（1） 主食及びその他料理（表紙1枚目右下部分）
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page1_1(ByVal objSheet As Object, _
                             ByVal dttData As DataTable, _
                             ByVal objヘッダー As clsヘッダー)
        'ヘッダー設定
        Call Sub_Set_Page1_1ヘッダー(objSheet, objヘッダー)

        '明細設定
        Call Sub_Set_Page1_1明細(objSheet, dttData, objヘッダー)

    End Sub

    ''' <summary>
    ''' 機能：        食材使用金額表（1） 主食及びその他料理（表紙1枚目右下部分）ヘッダーセット
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page1_1ヘッダー(ByVal objSheet As Object, _
                                        ByVal objヘッダー As clsヘッダー)
        '処理用ワーク
        Dim p_strYear001 As String = String.Empty
        ' These locals are passed to Calendar.Get和暦情報 for 対象日付1. Only p_intNengo001 is written, to
        ' both E3 and M3.
        Dim p_strGengo001 As String = String.Empty
        Dim p_intNengo001 As Integer = 0
        Dim p_strJpCal001 As String = String.Empty
        'H27/03/16 | UPD | H27年度改修 --------------------------------------------------------------->
        Call Calendar.Get和暦情報(objヘッダー.対象日付1, p_strYear001, p_strGengo001, p_intNengo001, p_strJpCal001)
        '年度
        Call Sub_Set_CellValue(objSheet, "E3", p_intNengo001)
        ''月
        Call Sub_Set_CellValue(objSheet, "G3", objヘッダー.出力月)
        ''日
        Call Sub_Set_CellValue(objSheet, "I3", objヘッダー.対象日付1.Day)

        ''開始年度
        Call Sub_Set_CellValue(objSheet, "M3", p_intNengo001)
        ''開始月
        Call Sub_Set_CellValue(objSheet, "O3", objヘッダー.出力月)

        ' The If body is empty: the calls run only for their effect on dateBaseDate, from 対象日付5
        ' back toward 対象日付1. AndAlso stops at the first False result. Q3 then receives
        ' dateBaseDate.Day, which is 1 if no call set it, because DateTime's default value has Day
        ' 1.
        Dim dateBaseDate As DateTime
        If (SysValope.ObjTryToDate(objヘッダー.対象日付5, dateBaseDate) _
            AndAlso SysValope.ObjTryToDate(objヘッダー.対象日付4, dateBaseDate) _
            AndAlso SysValope.ObjTryToDate(objヘッダー.対象日付3, dateBaseDate) _
            AndAlso SysValope.ObjTryToDate(objヘッダー.対象日付2, dateBaseDate) _
            AndAlso SysValope.ObjTryToDate(objヘッダー.対象日付1, dateBaseDate)) Then
        End If
        ''H27/03/16 | UPD | H27年度改修 ---------------------------------------------------------------<

        '開始日
        Call Sub_Set_CellValue(objSheet, "Q3", dateBaseDate.Day)

        '学校名
        Call Sub_Set_CellValue(objSheet, "AA5", objヘッダー.学校名)

        '共同調理場
        Call Sub_Set_CellValue(objSheet, "AC7", objヘッダー.共同調理場名)

        '都道府県
        Call Sub_Set_CellValue(objSheet, "AE3", objヘッダー.都道府県名)

    End Sub

    ''' <summary>
    ''' 機能：        食材使用金額表（1） 主食及びその他料理（表紙1枚目右下部分）明細セット
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page1_1明細(ByVal objSheet As Object, _
                             ByVal dttData As DataTable, _
                             ByVal objヘッダー As clsヘッダー)

        ' objZ holds table rows 0 to 11, objA row 12, objB rows 15 to 17 and objC rows from 18 on.
        ' Rows 13 and 14 enter the first ElseIf but are not stored. objC has 17 slots, so the
        ' table must have at most 35 rows.
        Dim objZ(0 To CintMeisaiRowNum_Page1_1_主食 - 1, 0 To 0) As Object
        Dim objA(0 To 0, 0 To 0) As Object
        Dim objB(0 To 2, 0 To 0) As Object
        Dim objC(0 To CintMeisaiRowNum_Page1_1_おかずB - 1, 0 To 0) As Object

        Dim intRowIndex As Integer = 0
        Dim dr As DataRow
        For intIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intIndex)

            ' The branch boundaries are table rows 12, 15 and 18. For example, table row 16 goes
            ' to objB(1) and ends up in cell N33.
            If intIndex < CintMeisaiRowNum_Page1_1_主食 Then
                objZ(intIndex, 0) = dr(DT列名_Page1_1.形態別実施回数)
            ElseIf intIndex < 15 Then
                If intIndex = CintMeisaiRowNum_Page1_1_主食 Then
                    objA(intIndex - CintMeisaiRowNum_Page1_1_主食, 0) = dr(DT列名_Page1_1.形態別実施回数)
                End If

            ElseIf intIndex < CintMeisaiRowNum_Page1_1_おかずA Then
                objB(intIndex - 15, 0) = dr(DT列名_Page1_1.形態別実施回数)
            Else
                objC(intIndex - CintMeisaiRowNum_Page1_1_おかずA, 0) = dr(DT列名_Page1_1.形態別実施回数)

            End If
        Next

        ' The four blocks land in N17:N28, N30, N32:N34 and W17:W33.
        Call Sub_Set_明細データ(objSheet, intRowIndex, objZ, CintMeisaiLeftCol_Page1_1_1, CintMeisaiTopRow_Page1_1_主食)
        Call Sub_Set_明細データ(objSheet, intRowIndex, objA, CintMeisaiLeftCol_Page1_1_1, CintMeisaiTopRow_Page1_1_牛乳)
        Call Sub_Set_明細データ(objSheet, intRowIndex, objB, CintMeisaiLeftCol_Page1_1_1, CintMeisaiTopRow_Page1_1_おかずA)
        Call Sub_Set_明細データ(objSheet, intRowIndex, objC, CintMeisaiLeftCol_Page1_1_2, CintMeisaiTopRow_Page1_1_主食)

    End Sub
    ''' <summary>
    ''' 機能：   食材使用金額表（1） 基準栄養量（表紙1枚目左下部分）
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page1_2(ByVal objSheet As Object, _
                              ByVal dttData As DataTable)

        '明細セット
        Call Sub_Set_Page1_2明細(objSheet, dttData)
    End Sub
    ''' <summary>
    ''' 機能：   食材使用金額表（1） 基準栄養量（表紙1枚目左下部分）明細セット
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page1_2明細(ByVal objSheet As Object, _
                             ByVal dttData As DataTable)
        ' An empty table writes nothing; otherwise only row 0 is read.
        If Not dttData.Rows.Count = 0 Then
            Dim objRecord1(0 To 1, 0 To 0) As Object
            Dim objRecord2(0 To 9, 0 To 0) As Object

            Dim intRowIndex As Integer = 0

            Dim dr As DataRow = dttData.Rows(0)

            'エネルギー
            objRecord1(0, 0) = dr(DT列名_Page1_2.基準エネルギー)
            'たんぱく質
            objRecord1(1, 0) = dr(DT列名_Page1_2.基準たんぱく質)
            '他
            objRecord2(0, 0) = dr(DT列名_Page1_2.基準塩分)
            ' objRecord2 holds, in order, 塩分, calcium, magnesium, iron, zinc, vitamins A, B1, B2,
            ' C and fibre, which are written to rows 20 to 29.
            objRecord2(1, 0) = dr(DT列名_Page1_2.基準カルシウム)
            objRecord2(2, 0) = dr(DT列名_Page1_2.基準マグネシウム)
            objRecord2(3, 0) = dr(DT列名_Page1_2.基準鉄)
            objRecord2(4, 0) = dr(DT列名_Page1_2.基準亜鉛)
            objRecord2(5, 0) = dr(DT列名_Page1_2.基準ビタミンA)
            objRecord2(6, 0) = dr(DT列名_Page1_2.基準ビタミンB1)
            objRecord2(7, 0) = dr(DT列名_Page1_2.基準ビタミンB2)
            objRecord2(8, 0) = dr(DT列名_Page1_2.基準ビタミンC)
            objRecord2(9, 0) = dr(DT列名_Page1_2.基準食物繊維)

            ' The two blocks land in AB16:AB17 and AB20:AB29.
            Call Sub_Set_明細データ(objSheet, intRowIndex, objRecord1, 28, CintMeisaiTopRow_Page1_2)
            Call Sub_Set_明細データ(objSheet, intRowIndex, objRecord2, 28, 20)

        End If
    End Sub

    ''' <summary>
    ''' 機能：        献立名と単位
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page2(ByVal objSheet As Object, _
                              ByVal dttData As DataTable, _
                              ByVal objヘッダー As clsヘッダー)

        'ヘッダー設定
        Call Sub_Set_Page2ヘッダー(objSheet, objヘッダー)
        '明細設定
        Call Sub_Set_Page2明細(objSheet, dttData, objヘッダー)

    End Sub

    ''' <summary>
    ''' 機能：        献立名と単位ヘッダー
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page2ヘッダー(ByVal objSheet As Object, _
                                      ByVal objヘッダー As clsヘッダー)

        '都道府県
        Call Sub_Set_CellValue(objSheet, "Y2", objヘッダー.都道府県名)
        '学校名
        Call Sub_Set_CellValue(objSheet, "V4", objヘッダー.学校名)
        '共同調理場
        Call Sub_Set_CellValue(objSheet, "X6", objヘッダー.共同調理場名)

    End Sub

    ''' <summary>
    ''' 機能：        献立名と単位ヘッダー明細
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page2明細(ByVal objSheet As Object, _
                                  ByVal dttData As DataTable, _
                                  ByVal objヘッダー As clsヘッダー)
        ' Ordinal of the classification column in the Page2 table; the loop below reads ordinals 0
        ' to 4.
        Const cintColKubunIdx As Integer = 5
        ' The array gets one row per table row with no cap, so the sheet receives as many lines
        ' from row 11 as the table has; CintMeisaiRowNum_Page2 (27) is not applied.
        Dim objRecord(0 To dttData.Rows.Count - 1, 0 To 9) As Object
        Dim objKubun(0 To dttData.Rows.Count - 1, 0 To 0) As Object

        Dim intRowIndex As Integer = 0

        Dim intLastFilledRow As Int32 = 0
        Dim dr As DataRow = Nothing

        For intIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intIndex)
            ' intColIndex steps 0, 2, 4, 6, 8 and reads table columns 0 to 4. The odd slot after
            ' each value is set to an empty string, so columns 11 to 20 alternate between value
            ' and blank. For example, intColIndex 6 writes dr(3) to column 17 and blanks column
            ' 18.
            For intColIndex As Integer = 0 To 8 Step 2
                objRecord(intLastFilledRow, intColIndex) = dr(CInt(intColIndex / 2))
                objRecord(intLastFilledRow, intColIndex + 1) = String.Empty
            Next
            '食品区分のカラムを平均値の列に入れる
            objKubun(intLastFilledRow, 0) = dr(cintColKubunIdx)

            ' intLastFilledRow advances once per table row, so it always equals intIndex at this
            ' point.
            intLastFilledRow += 1
        Next
        ' objRecord covers K to T from row 11, and objKubun goes to column Y.
        Call Sub_Set_明細データ(objSheet, intRowIndex, objRecord, CintMeisaiLeftCol_Page2_1, CintMeisaiTopRow_Page2)
        Call Sub_Set_明細データ(objSheet, intRowIndex, objKubun, CintMeisaiLeftCol_Page2_2, CintMeisaiTopRow_Page2)

    End Sub
    ''' <summary>
    ''' 機能：        食材使用金額表（3） 飯及び主食併用料理
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_1(ByVal objSheet As Object, _
                             ByVal dttData As DataTable, _
                             ByVal objヘッダー As clsヘッダー)

        'ヘッダー設定
        Call Sub_Set_Page3_1ヘッダー(objSheet, objヘッダー)
        '明細設定
        Call Sub_Set_Page3_1明細(objSheet, dttData)

    End Sub

    ''' <summary>
    ''' 機能：        食材使用金額表（3） 飯及び主食併用料理ヘッダー部分
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_1ヘッダー(ByVal objSheet As Object, _
                                        ByVal objヘッダー As clsヘッダー)

        '都道府県
        Call Sub_Set_CellValue(objSheet, "AD2", objヘッダー.都道府県名)

        '学校名
        Call Sub_Set_CellValue(objSheet, "W4", objヘッダー.学校名)

        '共同調理場
        Call Sub_Set_CellValue(objSheet, "W5", objヘッダー.共同調理場名)

    End Sub

    ''' <summary>
    ''' 機能：        食材使用金額表（3） 飯及び主食併用料理明細部分
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_1明細(ByVal objSheet As Object, _
                             ByVal dttData As DataTable)

        ' Table rows 0 to 3 fill objZ, rows 4 to 7 fill objA and rows 8 to 9 fill objB. An
        ' eleventh row would fall outside objB.
        Dim objZ(0 To 3, 0 To 0) As Object
        Dim objA(0 To 3, 0 To 0) As Object
        Dim objB(0 To 1, 0 To 0) As Object

        Dim intRowIndex As Integer = 0
        Dim dr As DataRow
        For intIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intIndex)

            If intIndex < 4 Then
                ' SysValope.ObjToDec converts each rate to Decimal before it is stored.
                objZ(intIndex, 0) = SysValope.ObjToDec(dr(DT列名_Page3_1.平均残食率))
            ElseIf intIndex < 8 Then
                objA(intIndex - 4, 0) = SysValope.ObjToDec(dr(DT列名_Page3_1.平均残食率))
            Else
                objB(intIndex - 8, 0) = SysValope.ObjToDec(dr(DT列名_Page3_1.平均残食率))
            End If
        Next

        ' objZ goes to E9:E12, objA to I9:I12 and objB to H13:H14. The last call passes
        ' CintMeisaiLeftCol_X日目_たんぱく質 (13) as its top row.
        Call Sub_Set_明細データ(objSheet, intRowIndex, objZ, CintMeisaiLeftCol_Page3_1_主食, 9)
        Call Sub_Set_明細データ(objSheet, intRowIndex, objA, CintMeisaiLeftCol_Page3_1_主食併用, 9)
        Call Sub_Set_明細データ(objSheet, intRowIndex, objB, CintMeisaiLeftCol_Page3_1_おかず牛乳, CintMeisaiLeftCol_X日目_たんぱく質)

    End Sub
    ''' <summary>
    ''' 機能：        食材使用金額表（3） 主食
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_2(ByVal objSheet As Object, _
                                ByVal dttData As DataTable)

        ' Page3_2 has no header cells; only the detail block is written.
        Call Sub_Set_Page3_2明細(objSheet, dttData)

    End Sub
    ''' <summary>
    ''' 機能：        食材使用金額表（3） 主食明細
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_2明細(ByVal objSheet As Object, _
                             ByVal dttData As DataTable)

        ' Ten slots, so the table may hold at most ten rows. With fewer rows the remaining slots
        ' stay Nothing and are written with the block.
        Dim objRecord(0 To 9, 0 To 0) As Object

        Dim intRowIndex As Integer = 0
        Dim dr As DataRow
        For intIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intIndex)

            objRecord(intIndex, 0) = SysValope.ObjToStr(dr(DT列名_Page3_2.主食))

        Next

        ' The block lands in T10:T19.
        Call Sub_Set_明細データ(objSheet, intRowIndex, objRecord, CintMeisaiLeftCol_Page3_2_主食, 10)
    End Sub
    ''' <summary>
    ''' 機能：        食材使用金額表（3） 献立に用いるた主食の産地割合
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_3(ByVal objSheet As Object, _
                                ByVal dttData As DataTable)

        ' Page3_3 has no header cells; only the detail block is written.
        Call Sub_Set_Page3_3明細(objSheet, dttData)

    End Sub
    ''' <summary>
    ''' 機能：        食材使用金額表（3） 献立に用いるた主食の産地割合明細
    ''' </summary>
    ''' <remarks>
    ''' 備考：
    ''' <para>作成情報：2010/10/28</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_Page3_3明細(ByVal objSheet As Object, _
                             ByVal dttData As DataTable)

        ' Table row i goes to slot i*2, so values land on sheet rows 10, 12, 14, 16 and 18, and
        ' the odd slots stay Nothing. A sixth table row would need slot 10 and exceed the bounds.
        Dim obj地域(0 To 9, 0 To 0) As Object
        Dim obj県内(0 To 9, 0 To 0) As Object
        Dim obj国内(0 To 9, 0 To 0) As Object
        Dim obj輸入(0 To 9, 0 To 0) As Object

        Dim intRowIndex As Integer = 0
        Dim dr As DataRow
        For intIndex As Integer = 0 To dttData.Rows.Count - 1
            dr = dttData.Rows(intIndex)

            obj地域(intIndex * 2, 0) = SysValope.ObjToDec(dr(DT列名_Page3_3.地域))
            obj県内(intIndex * 2, 0) = SysValope.ObjToDec(dr(DT列名_Page3_3.県内))
            obj国内(intIndex * 2, 0) = SysValope.ObjToDec(dr(DT列名_Page3_3.国内))
            obj輸入(intIndex * 2, 0) = SysValope.ObjToDec(dr(DT列名_Page3_3.輸入))

        Next

        ' The four columns land in U, W, AA and AC from row 10, each block ten rows tall.
        Call Sub_Set_明細データ(objSheet, intRowIndex, obj地域, CintMeisaiLeftCol_Page3_3_地域, 10)
        Call Sub_Set_明細データ(objSheet, intRowIndex, obj県内, CintMeisaiLeftCol_Page3_3_県内, 10)
        Call Sub_Set_明細データ(objSheet, intRowIndex, obj国内, CintMeisaiLeftCol_Page3_3_国内, 10)
        Call Sub_Set_明細データ(objSheet, intRowIndex, obj輸入, CintMeisaiLeftCol_Page3_3_輸入, 10)

    End Sub
#End Region

#Region " EXCEL操作 "

    ''' 機能：    セルに値をセットする
    ''' 備考：
    ''' <para>作成情報：2010/10/27</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_明細データ(ByVal objSheet As Object, _
                                   ByVal intPage As Int32, _
                                   ByVal objSet明細DT As Object(,), _
                                   ByVal StartX As Int32, _
                                   ByVal StartY As Int32)

        ' The references are kept in locals so that each one can be released in the Finally.
        Dim objCells As Object = Nothing
        Dim objCell_S As Object = Nothing
        Dim objCell_E As Object = Nothing
        Dim objSet As Object = Nothing

        Try
            '罫線/領域選択範囲の作成
            objCells = objSheet.Cells
            ' Cells takes (row, column), so StartY is the row and StartX the column. The end cell
            ' adds each array length minus one: a 60 by 12 array at (10, 13) spans rows 10 to 69
            ' and columns 13 to 24.
            objCell_S = objCells(StartY, StartX)
            objCell_E = objCells(StartY + objSet明細DT.GetLength(0) - 1, _
                                 StartX + objSet明細DT.GetLength(1) - 1)

            'データ挿入データ
            objSet = objSheet.Range(objCell_S, objCell_E)
            ' One Value assignment writes the whole two-dimensional array in a single COM call
            ' rather than one call per cell, with array row 0 landing on StartY.
            objSet.Value = objSet明細DT
        Finally
            '後処理
            Try
                ' References are released from the range down to the Cells collection; a failure
                ' in one release does not stop the others.
                PobjEXCEL.Fnc_Release_Object(objSet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCell_S)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCell_E)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCells)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能：    セル値の取得
    ''' 備考：
    ''' <para>作成情報：2010/10/27</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Get_CellValue(ByVal objSheet As Object, _
                                  ByVal intX As Int32, _
                                  ByVal intY As Int32, _
                                  ByRef objValue As Object)
        ' Reads one cell, with intX as the column and intY as the row, and returns its Value
        ' through the ByRef parameter.
        Dim objCells As Object = Nothing
        Dim objCell As Object = Nothing
        Try
            'セル指定
            objCells = objSheet.Cells
            objCell = objCells(intY, intX)
            objValue = objCell.Value
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objCell)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCells)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能：    セルに値をセットする
    ''' 備考：
    ''' <para>作成情報：2010/10/26</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_CellValue(ByVal objSheet As Object, _
                                  ByVal strCellAddress As String, _
                                  ByVal objValue As Object)
        ' Takes an address such as "C2"; every header cell in this class is written through this
        ' overload.
        Dim objRange As Object = Nothing
        Try
            objRange = objSheet.Range(strCellAddress)
            objRange.Value = objValue
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objRange)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能：    セルに値をセットする
    ''' 備考：
    ''' <para>作成情報：2010/10/26</para>
    ''' <para>改定情報：</para>
    ''' </remarks>
    Private Sub Sub_Set_CellValue(ByVal objSheet As Object, _
                                  ByVal intX As Int32, _
                                  ByVal intY As Int32, _
                                  ByVal objValue As Object)

        ' intX is the column and intY the row; they are passed to Cells in (row, column) order.
        Dim objCells As Object = Nothing
        Dim objCell As Object = Nothing
        Try
            'セル指定
            objCells = objSheet.Cells
            objCell = objCells(intY, intX)
            objCell.Value = objValue
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objCell)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCells)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能    ：セルの水平位置設定
    ''' 機能詳細：領域(intStartX、intStartY)-(intEndX、intEndY)
    ''' 引数    ：objSheet      シートオブジェクト
    ''' 　　　　：intStartX     開始列番号
    ''' 　　　　：intStartY     開始行番号
    ''' 　　　　：intEndX     終了列番号
    ''' 　　　　：intEndY     終了行番号
    ''' 　　　　：enmXlHAlign   水平位置
    ''' 返り値  ：Non
    ''' </remarks>
    Private Sub Sub_Set_セル水平位置(ByVal objSheet As Object, _
                                     ByVal intStartX As Int32, _
                                     ByVal intStartY As Int32, _
                                     ByVal intEndX As Int32, _
                                     ByVal intEndY As Int32, _
                                     ByVal enmXlHAlign As XlHAlign)
        ' Applies one alignment to the rectangle from (intStartY, intStartX) to (intEndY,
        ' intEndX), passing the enum value as Excel's number.
        Dim objCells As Object = Nothing
        Dim objCell_S As Object = Nothing
        Dim objCell_E As Object = Nothing
        Dim objSet As Object = Nothing

        Try
            objCells = objSheet.Cells
            '罫線/領域選択範囲の作成
            objCell_S = objCells(intStartY, intStartX)
            objCell_E = objCells(intEndY, intEndX)

            objSet = objSheet.Range(objCell_S, objCell_E)
            objSet.HorizontalAlignment = enmXlHAlign

        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCell_S)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCell_E)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCells)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能    ：セルの結合
    ''' 機能詳細：領域(intStartX、intStartY)-(intEndX、intEndY)
    ''' 引数    ：objSheet      シートオブジェクト
    ''' 　　　　：intStartX     開始列番号
    ''' 　　　　：intStartY     開始行番号
    ''' 　　　　：intEndX     終了列番号
    ''' 　　　　：intEndY     終了行番号
    ''' 返り値  ：Non
    ''' </remarks>
    Private Sub Sub_Set_セル結合(ByVal objSheet As Object, _
                               ByVal intStartX As Int32, _
                               ByVal intStartY As Int32, _
                               ByVal intEndX As Int32, _
                               ByVal intEndY As Int32)
        Dim objCells As Object = Nothing
        Dim objCell_S As Object = Nothing
        Dim objCell_E As Object = Nothing
        Dim objSet As Object = Nothing

        Try
            objCells = objSheet.Cells
            '罫線/領域選択範囲の作成
            objCell_S = objCells(intStartY, intStartX)
            objCell_E = objCells(intEndY, intEndX)

            objSet = objSheet.Range(objCell_S, objCell_E)
            ' Merge joins the rectangle into one cell; Excel keeps only the upper-left value.
            objSet.Merge()

        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objSet)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCell_S)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCell_E)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
            Try
                PobjEXCEL.Fnc_Release_Object(objCells)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能    ：行の挿入
    ''' 機能詳細：intRowに行挿入
    ''' 引数    ：objSheet      シートオブジェクト
    ''' 　　　　：intRow      挿入行
    ''' 返り値  ：Non
    ''' </remarks>
    Private Sub Sub_ACT_行挿入(ByVal objSheet As Object, _
                               ByVal intRow As Int32)
        Dim objLine As Object = Nothing
        Try
            objLine = objSheet.Rows(intRow)
            ' Insert pushes the row at intRow and every row below it down by one, so cells
            ' addressed by fixed row numbers afterwards hold different content.
            objLine.Insert()
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objLine)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

    ''' 機能    ：行の削除
    ''' 機能詳細：intRowの行削除
    ''' 引数    ：objSheet      シートオブジェクト
    ''' 　　　　：intRow      削除行
    ''' 返り値  ：Non
    ''' </remarks>
    Private Sub Sub_ACT_行削除(ByVal objSheet As Object, _
                               ByVal intRow As Int32)
        Dim objLine As Object = Nothing
        Try
            objLine = objSheet.Rows(intRow)
            ' Delete removes the row and moves every row below it up by one.
            objLine.Delete()
        Finally
            '後処理
            Try
                PobjEXCEL.Fnc_Release_Object(objLine)
            Catch ex As Exception
                'Exceptionは空で捕捉します
            End Try
        End Try
    End Sub

#End Region

End Class

' Declares the constants and enumerations for one part of a Windows Forms form: prompt strings,
' grid cell names, the DataTable column names behind the grid, upper limits for entered
' quantities, a fixed date, and small enums for modes, input groups, output kinds, meal times and
' screen-clear cases. It holds no logic, so these values only take effect where the class uses
' them.
Option Strict On
Option Explicit On

Partial Public Class SKYD300YF0
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prompt texts; 007 and 008 both name F12 to switch between percent and kilogram entry.
    ''' </summary>
    Private Class OpeGuide

        Public Const INFOMSG_001 As String = "献立実施日と学校コードを入力して下さい。"

        Public Const INFOMSG_002 As String = "残菜を総合計(kg)で指示する場合のみ指定してください。"

        Public Const INFOMSG_003 As String = "表示の料理単位に、水区分・残菜量(kg)を入力して下さい。"
        Public Const INFOMSG_004 As String = "入力した残菜量(kg)はＯＫですか。"

        Public Const INFOMSG_005 As String = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
        Public Const INFOMSG_006 As String = "終了→Ｆ１０"

        Public Const INFOMSG_007 As String = "％入力→Ｆ１２     終了→Ｆ１０"
        Public Const INFOMSG_008 As String = "㎏入力→Ｆ１２     終了→Ｆ１０"

        Public Const INFOMSG_009 As String = "処理中..."

        Public Const INFOMSG_010 As String = "一致するデータがありません。   再入力"
        Public Const INFOMSG_011 As String = "実施人員は存在しません。   再入力"

        Public Const INFOMSG_020 As String = "実施日、食事区分、印刷する学校の範囲を入力して下さい。"

        Public Const INFOMSG_021 As String = "指定された学校コードの範囲がおかしい。"

        Public Const INFOMSG_022 As String = "表示の料理単位に、除外区分を入力して下さい。"

        Public Const INFOMSG_031 As String = "指定した学校はマスタ未登録です。   再入力"

        Public Const INFOMSG_032 As String = "表示の料理単位に、水区分・率(％)を入力して下さい。"

    End Class


    ''' <summary>
    ''' Each cell name is the matching GridDT列名 value with a gcn or gct prefix.
    ''' </summary>
    Private Class GridCell名
        Public Const 除外F As String = "gcn除外F"
        Public Const 料理コード As String = "gct料理コード"
        Public Const 料理名 As String = "gct料理名"
        Public Const 一人当配給量 As String = "gcn一人当配給量"
        Public Const 水F As String = "gcn水F"
        Public Const 残菜量 As String = "gcn残菜量"
        Public Const 一人量 As String = "gcn一人量"
        Public Const 率 As String = "gcn率"
    End Class

    ''' <summary>
    ''' Four columns here, from 一人当配給量水あり to 行, have no entry in GridCell名.
    ''' </summary>
    Private Class GridDT列名
        Public Const 除外F As String = "除外F"
        Public Const 料理コード As String = "料理コード"
        Public Const 料理名 As String = "料理名"
        Public Const 一人当配給量 As String = "一人当配給量"
        Public Const 水F As String = "水F"
        Public Const 残菜量 As String = "残菜量"
        Public Const 一人量 As String = "一人量"
        Public Const 率 As String = "率"
        Public Const 一人当配給量水あり As String = "一人当配給量水あり"
        Public Const 一人当配給量水なし As String = "一人当配給量水なし"
        Public Const 単独食品F As String = "単独食品F"
        Public Const 行 As String = "行"
    End Class

    ''' <summary>
    ''' Fixed date of 1 January 1900, held as a compile-time constant.
    ''' </summary>
    Const CdtmErr_日付 As DateTime = #1/1/1900#

    ''' <summary>
    ''' 9999.99 allows four integer digits and two decimals, while 一人量 and 率 share 999.99.
    ''' </summary>
    Const CdecMax_残菜量 As Decimal = 9999.99D
    Const CdecMax_一人量 As Decimal = 999.99D
    Const CdecMax_率 As Decimal = 999.99D

    '列挙定数
    Private Enum ProcessMode
        ''' <summary>
        ''' With no explicit values, End is 0 and Begin is 1, and the brackets are needed because
        ''' End and On are Visual Basic keywords.
        ''' </summary>
        [End]
        Begin
    End Enum

    Private Enum ProcessState
        Off
        [On]
    End Enum

    Private Enum enm入力群
        除外 = 1
        残菜 = 2
        率 = 3
    End Enum

    Private Enum enm処理区分
        ''' <summary>
        ''' Only Excel出力 is set, so プレビュー becomes 2 and 印刷 becomes 3.
        ''' </summary>
        Excel出力 = 1
        プレビュー
        印刷

    End Enum

    Private Enum enm合計学校コード
        小学校合計 = 100000
        中学校合計 = 200000
    End Enum

    Private Enum enm画面クリア区分

        初回 = 0
        取消 = 1
        登録後 = 2
        印刷後 = 3
        登録後印刷前 = 4

    End Enum

    Private Enum enm食事区分
        朝 = 1
        昼 = 2
        夕 = 3
    End Enum

End Class

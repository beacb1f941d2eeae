' Gathers the fixed definitions for this form: enumerations for meal kind, screen stage and
' process control, a parameter structure holding a year, a month, a pattern code and four category
' names, and an error-date constant. Nested classes of string constants name the grid cells, name
' the columns of the menu-ingredient data table, and hold the operator guide messages.
Option Explicit On

Partial Public Class SKYD100F0
    Inherits System.Windows.Forms.Form

#Region "列挙定数"
    Private Enum enmSYOKBN
        朝 = 1
        昼 = 2
        晩 = 3
        給食_２ = 2
    End Enum
#End Region

#Region "構造体"
    ''' <summary>
    ''' As a structure, a WKFDPARAF variable starts with both month fields at 0 and the strings at
    ''' Nothing until they are assigned.
    ''' </summary>
    Private Structure WKFDPARAF
        Dim 当月_年 As Integer
        Dim 当月_月 As Integer
        Dim 対象パターン区分 As String
        Dim 対象区分名1 As String
        Dim 対象区分名2 As String
        Dim 対象区分名3 As String
        Dim 対象区分名4 As String
    End Structure
#End Region

#Region "定数"
    ''' <summary>
    ''' The literal is in month/day/year form, so this is 1 January 1900.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #1/1/1900#
#End Region

#Region "列挙定数"
    ''' <summary>
    ''' Values run from 0 to 4 in declaration order.
    ''' </summary>
    Private Enum enmFormStyle
        InitInit = 0
        Init = 1
        Check = 2
        Proc = 3
        Err = 4
    End Enum

    Private Enum ProcessMode
        '制御モード
        [End] = 0
        Begin = 1
    End Enum

    Private Enum ProcessState
        '制御状態
        Off = 0
        [On] = 1
    End Enum
#End Region

    'セルデータ名
    Private Class GridCell名
        ''' <summary>
        ''' The four 人数 and 使用量 cells are numbered 1 to 4, and each group has a total cell; no
        ''' data-table column matches 人数1 to 人数4 or 人数合計.
        ''' </summary>
        Public Const 人数1 As String = "gcn1人数"
        Public Const 人数2 As String = "gcn2人数"
        Public Const 人数3 As String = "gcn3人数"
        Public Const 人数4 As String = "gcn4人数"
        Public Const 人数合計 As String = "gcn人数合計"
        Public Const 料理食品名 As String = "gct名称"
        Public Const 一人当り使用量 As String = "gcn一人当り使用量"
        Public Const 一人当り単位名 As String = "gct一人当り単位"
        Public Const 使用量1 As String = "gcn1使用量"
        Public Const 使用量2 As String = "gcn2使用量"
        Public Const 使用量3 As String = "gcn3使用量"
        Public Const 使用量4 As String = "gcn4使用量"
        Public Const 合計使用量 As String = "gcn合計使用量"
        Public Const 合計単位 As String = "gct合計単位"
        Public Const 料理区分 As String = "gcn料理区分"
        Public Const 既存行 As String = "gcn既存行"
    End Class

    '献立材料構成TBのデータテーブル列名
    Private Class GridDT列名
        ''' <summary>
        ''' 下処理 and 作り方 have no matching grid cell, and the per-person unit column is 単位名 while its
        ''' cell is gct一人当り単位.
        ''' </summary>
        Public Const 名称 As String = "名称"
        Public Const 使用量 As String = "使用量"
        Public Const 単位名 As String = "単位名"
        Public Const 使用量1 As String = "使用量1"
        Public Const 使用量2 As String = "使用量2"
        Public Const 使用量3 As String = "使用量3"
        Public Const 使用量4 As String = "使用量4"
        Public Const 合計使用量 As String = "合計使用量"
        Public Const 合計単位名 As String = "合計単位名"
        Public Const 料理区分 As String = "料理区分"
        Public Const 下処理 As String = "下処理"
        Public Const 作り方 As String = "作り方"
        Public Const 既存行 As String = "既存行"
    End Class

    Private Class OpeGuide
        ''' <summary>
        ''' Messages 001 to 008 end in a key action or a 再入力 prompt after space padding; 009 and 010
        ''' are progress texts with no hint.
        ''' </summary>
        Public Const INFOMSG_001 As String = "指示日付・参照学校を入力して下さい。           終了→Ｆ１０"
        Public Const INFOMSG_002 As String = "使用献立・食事区分・対象区分を入力して下さい。 終了→Ｆ１０"
        Public Const INFOMSG_003 As String = "釜割の各人数を入力して下さい。                 取消→Ｆ９"
        Public Const INFOMSG_004 As String = "材料名、一人当りの使用量を入力して下さい。     取消→Ｆ９"
        Public Const INFOMSG_005 As String = "各釜の材料を確認、変更を行ってください。       取消→Ｆ９"
        Public Const INFOMSG_006 As String = "指示日付か参照学校が正しくありません。         再入力"
        Public Const INFOMSG_007 As String = "指定されたデータがありません。                 再入力"
        Public Const INFOMSG_008 As String = "献立コードが正しくありません。                 再入力"
        Public Const INFOMSG_009 As String = "帳票出力中..."
        Public Const INFOMSG_010 As String = "プレビュー処理中..."
    End Class

End Class

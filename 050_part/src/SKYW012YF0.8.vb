' Defines the constants for a Windows Forms form that is split across partial class files. It
' holds cell names for a GrapeCity MultiRow grid, the matching DataTable column names, operator
' guidance messages, a key structure for deleted rows, and small enums for processing mode, state,
' fetch direction and run order. Each GridCell名 value is its constant name with a gcd, gct or gcn
' prefix. Each GridDT列名 value equals its constant name, so a grid cell and a table column with the
' same meaning share one member name across the two classes. No logic runs here.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports GcMultiRow = GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Containers

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

#Region "定数"

    ''' <summary>
    ''' With no explicit values, End is 0 and Begin is 1. The brackets escape End because it is a
    ''' Visual Basic keyword.
    ''' </summary>
    Private Enum ProcessMode
        [End]
        Begin
    End Enum

    ''' <summary>
    ''' Off is 0 and On is 1. On is bracketed because it is a reserved word.
    ''' </summary>
    Private Enum ProcessState
        Off
        [On]
    End Enum

    ' *** grid列位置 定数部分 ***

    Private Class GridCell名
        ''' <summary>
        ''' These strings are cell names in the MultiRow template. Renaming a cell in the template
        ''' without changing its constant here breaks lookups by name.
        ''' </summary>
        Public Const 使用日 As String = "gcd使用日"
        Public Const 食品コード As String = "gct食品コード"
        Public Const 食品名 As String = "gct食品名"
        Public Const 食品略名 As String = "gct食品略名"
        Public Const 規格容量 As String = "gcn規格容量"
        Public Const 入数 As String = "gcn入数"
        Public Const 規格名称 As String = "gct規格名称"
        Public Const 総使用量 As String = "gct総使用量"
        Public Const 発注数量 As String = "gcn発注数量"
        Public Const 発注累計kg As String = "gcn発注累計kg"
        Public Const 初期発注差 As String = "gcn初期発注差"
        Public Const 単価区分 As String = "gcn単価区分"
        Public Const 発注単価 As String = "gcn発注単価"
        Public Const 消費税区分 As String = "gcn消費税区分"
        Public Const 仕入先コード As String = "gcn仕入先コード"
        Public Const 仕入先名 As String = "gct仕入先名"
        Public Const 発注群コード As String = "gcn発注群コード"
        Public Const 個数規格 As String = "gcn個数規格"
        Public Const 直送区分 As String = "gcn直送区分"
        Public Const 納入日 As String = "gcd納入日"
        Public Const 納入時間 As String = "gcd納入時間"
        Public Const 納入先コード As String = "gcn納入先コード"
        Public Const 納入先名 As String = "gct納入先名"
        Public Const ご用命事項 As String = "gctご用命事項"
        Public Const 備考 As String = "gct備考"
        Public Const オンライン状態名 As String = "gctオンライン状態名"
        Public Const 初期発注数 As String = "gcn初期発注数"
        Public Const オンライン状態区分 As String = "gcnオンライン状態区分"
        Public Const 行ステータス As String = "gcn行ステータス"
    End Class
    ' *** grid列位置 定数部分 ***

    '*********************************************
    '*  データテーブル列名定数
    '*
    '*  ※行ステータス項目は必ず必要
    '********************************************
    Private Class GridDT列名
        ''' <summary>
        ''' The five KEY_ columns carry the same fields as strc削除行KEY (発注月, 伝票番号, 伝票枝番, 使用日, 食品コード),
        ''' and they sit beside the plain columns of the same data.
        ''' </summary>
        Public Const KEY_発注月 As String = "KEY_発注月"
        Public Const KEY_伝票番号 As String = "KEY_伝票番号"
        Public Const KEY_伝票枝番 As String = "KEY_伝票枝番"
        Public Const KEY_使用日 As String = "KEY_使用日"
        Public Const KEY_食品コード As String = "KEY_食品コード"
        ''' <summary>
        ''' 発注月, 容量規格, 総使用量数量 and 総使用量単位, like the KEY_ columns, have no GridCell名 counterpart, so
        ''' they exist only in the table. 総使用量 does have a grid cell.
        ''' </summary>
        Public Const 発注月 As String = "発注月"
        Public Const 使用日 As String = "使用日"
        Public Const 食品コード As String = "食品コード"
        Public Const 食品名 As String = "食品名"
        Public Const 食品略名 As String = "食品略名"
        Public Const 入数 As String = "入数"
        Public Const 規格容量 As String = "規格容量"
        Public Const 規格名称 As String = "規格名称"
        Public Const 容量規格 As String = "容量規格"
        Public Const 発注数量 As String = "発注数量"
        Public Const 発注累計kg As String = "発注累計kg"
        Public Const 発注単価 As String = "発注単価"
        Public Const 単価区分 As String = "単価区分"
        Public Const 総使用量数量 As String = "総使用量数量"
        Public Const 総使用量単位 As String = "総使用量単位"
        Public Const 総使用量 As String = "総使用量"
        Public Const 消費税区分 As String = "消費税区分"
        Public Const 仕入先コード As String = "仕入先コード"
        Public Const 仕入先名 As String = "仕入先名"
        Public Const 発注群コード As String = "発注群コード"
        Public Const 個数規格 As String = "個数規格"
        Public Const 直送区分 As String = "直送区分"
        Public Const 納入日 As String = "納入日"
        Public Const 納入時間 As String = "納入時間"
        Public Const 納入先コード As String = "納入先コード"
        Public Const 納入先名 As String = "納入先名"
        Public Const ご用命事項 As String = "ご用命事項"
        Public Const 備考 As String = "備考"
        Public Const オンライン状態区分 As String = "オンライン状態区分"
        Public Const オンライン状態名 As String = "オンライン状態名"
        Public Const 初期発注数 As String = "初期発注数"
        Public Const 初期発注差 As String = "初期発注差"
        Public Const 行ステータス As String = "行ステータス"
    End Class

    ''' <summary>
    ''' Guidance texts are numbered 001 to 029 and mix half-width and full-width katakana.
    ''' INFOMSG_016 offers four 対象区分 choices (1 to 4) and INFOMSG_017 offers two (1 to 2), so the
    ''' two are not interchangeable.
    ''' </summary>
    Private Class OpeGuide
        Public Const INFOMSG_001 As String = "表示する仕入先を入力して下さい。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
        Public Const INFOMSG_002 As String = "表示する範囲を入力して下さい。Enterｷｰで処理してください。"
        Public Const INFOMSG_003 As String = "食品ｺｰﾄﾞを指定してください。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
        Public Const INFOMSG_004 As String = "日付範囲が違います。再入力して下さい。"
        Public Const INFOMSG_005 As String = "食品コードがありません。再入力して下さい。"
        Public Const INFOMSG_006 As String = "一個当（ｇ）がありません。再入力して下さい。"
        Public Const INFOMSG_007 As String = "納入指定日が違います。再入力して下さい。"
        Public Const INFOMSG_008 As String = "納入先が違います。再入力して下さい。"
        Public Const INFOMSG_009 As String = "食品コードがおかしい。再入力して下さい。"
        Public Const INFOMSG_010 As String = "明細の項目を訂正できます。"
        Public Const INFOMSG_011 As String = "明細処理中... しばらくお待ちください。"
        Public Const INFOMSG_012 As String = "必須項目を入力して下さい。"
        Public Const INFOMSG_013 As String = "直送区分エラー。再入力して下さい."
        Public Const INFOMSG_014 As String = "仕入先コードが違います。再入力して下さい."
        Public Const INFOMSG_015 As String = "学校コードを入力してください。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
        Public Const INFOMSG_016 As String = "対象区分を入力してください。(1:幼児　2:児童　3:生徒　4:成人)"
        Public Const INFOMSG_017 As String = "対象区分を入力してください。(1:幼児　2:児童生徒)"
        Public Const INFOMSG_018 As String = "税区分エラー。再入力して下さい."
        Public Const INFOMSG_019 As String = "単区分エラー。再入力して下さい."
        Public Const INFOMSG_020 As String = "単価を参照できません."
        Public Const INFOMSG_021 As String = "規格ファイルに単価が入力されていません."
        Public Const INFOMSG_022 As String = "グループを入力してください。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
        Public Const INFOMSG_023 As String = "選択した仕入先でよろしければ、Enterｷｰで処理してください。"
        Public Const INFOMSG_024 As String = "納入日は実施年月または予定年月の範囲内で入力してください。"
        Public Const INFOMSG_025 As String = "発注群エラー。再入力して下さい。"
        Public Const INFOMSG_026 As String = "分類ｺｰﾄﾞを指定してください。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
        Public Const INFOMSG_027 As String = "分類範囲が違います。再入力して下さい。"
        Public Const INFOMSG_028 As String = "食品範囲が違います。再入力して下さい。"
        Public Const INFOMSG_029 As String = "使用日は実施年月または予定年月の範囲内で入力してください。"
    End Class

    ''' <summary>
    ''' Members declared with Dim in a Structure are Public, so code in the class can set each key
    ''' field directly.
    ''' </summary>
    Private Structure strc削除行KEY
        Dim 発注月 As Integer
        Dim 伝票番号 As Integer
        Dim 伝票枝番 As Integer
        Dim 使用日 As DateTime
        Dim 食品コード As String
    End Structure

    ''' <summary>
    ''' 次 is set to 1 and 前 follows implicitly as 2, so neither direction equals the default value
    ''' 0.
    ''' </summary>
    Private Enum 取得区分
        次 = 1
        前
    End Enum
    ''' <summary>
    ''' 未設定 = 0 is the default value of the enum. The orders that follow take 1 to 4 in sequence:
    ''' 使用日順 1, 食品順 2, 見積分類順 3, 仕入先順 4.
    ''' </summary>
    Private Enum 実行区分
        未設定 = 0
        使用日順 = 1
        食品順
        見積分類順
        仕入先順
    End Enum

    ''' <summary>
    ''' Visual Basic date literals are always read as month/day/year, whatever the culture, so this
    ''' is 1 January 1900.
    ''' </summary>
    Private Const Pdtm最小日付 As DateTime = #1/1/1900#
    ''' <summary>
    ''' Together with the next constant, this bounds an inclusive range from 1 to 1000. A 規格容量 of 1
    ''' or 1000 falls inside it, while 0.5 or 1000.5 does not.
    ''' </summary>
    Private Const Cdec規格容量_入力許可値1 As Decimal = 1D  'この許可値と同じか、大きい場合に0非許可チェックを行う
    Private Const Cdec規格容量_入力許可値2 As Decimal = 1000D  'この許可値以下の場合に0非許可チェックを行う
#End Region

End Class

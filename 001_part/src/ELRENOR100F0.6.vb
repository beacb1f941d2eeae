' Supplies helpers for a Windows Forms screen whose guidance text describes printing menus by
' school and day. It computes per-food component amounts from a food DataRow and maps size codes
' to unit labels. It also holds the screen's message texts, grid column keys, number format
' strings and enums, and makes two stored-procedure calls through DataAccess. The component
' calculation reads the class members CintPageRowNum and obj損耗率, so both must be set before it is
' called. The database helpers turn SP_GetData's status into SysConst.Returns codes or a Boolean,
' and MidB and LenB measure text in Shift_JIS bytes.
Imports ItsAppBase

Imports System.Text

Partial Public Class ELRENOR100F0
    Inherits System.Windows.Forms.Form

    Private Const CdtmErr_日付 As Date = #1/2/1900#

#Region " 共通関数 "

    ''' <summary>
    ''' 食品成分計算関数
    ''' </summary>
    ''' <param name="intSEIBUN"></param>
    ''' <param name="decJURYO"></param>
    ''' <param name="intNETKBN"></param>
    ''' <param name="drFOD"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Fnc_Get_食品成分(ByVal intSEIBUN As Integer, ByVal decJURYO As Decimal, ByVal intNETKBN As Integer, ByVal drFOD As DataRow) As Decimal
        ' Returns the amount of component intSEIBUN for decJURYO of the food, read from the column
        ' named "FODSEIBN" plus that number. It stays 0 when intSEIBUN is greater than
        ' CintPageRowNum.
        Dim decWork As Decimal = 0

        If intSEIBUN <= CintPageRowNum Then
            ' NETKBN 0 uses a factor of 1: FODSEIBN3 = 20 and decJURYO = 50 gives 20 * 50 * 1 /
            ' 100 = 10. Any other value multiplies by obj損耗率(intSEIBUN - 1) instead, so component
            ' 1 reads element 0 of that array.
            If intNETKBN = 0 Then
                '総使用量ベースの栄養素・食品成分・アレルギー
                decWork = SysValope.ObjToDec(drFOD("FODSEIBN" & intSEIBUN)) * decJURYO * 1 / 100
            Else
                '正味使用量ベースの栄養素・食品成分・アレルギー
                decWork = SysValope.ObjToDec(drFOD("FODSEIBN" & intSEIBUN)) * decJURYO * SysValope.ObjToDec(obj損耗率(intSEIBUN - 1)) / 100
            End If
        End If

        Return decWork
    End Function

    ''' <summary>
    ''' 規格単位を取得して返す
    ''' </summary>
    ''' <param name="intKIKAK"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Fnc_Get_規格単位(ByVal intKIKAK As Integer) As String

        ' Codes 1 to 9 map to one-character unit labels. Any other code, including 0 and
        ' negatives, returns String.Empty, so callers get a blank label rather than an error.
        Dim strWork As String = String.Empty

        Select Case intKIKAK
            Case 1
                strWork = "個"
            Case 2
                strWork = "枚"
            Case 3
                strWork = "本"
            Case 4
                strWork = "袋"
            Case 5
                strWork = "箱"
            Case 6
                strWork = "㎏"
            Case 7
                strWork = "缶"
            Case 8
                strWork = "パ"
            Case 9
                strWork = "切"
        End Select

        Return strWork

    End Function

#End Region

#Region " 画面用クラス "

    ''' <summary>
    ''' Holds the screen's guidance and validation message texts as Shared fields. They are not
    ''' Const, so any code in the form can reassign them, and every later use sees the change.
    ''' </summary>
    Private Class OpeGuide
        Public Shared MSG_001 As String = "献立を学校別・日別に出力する。"
        Public Shared MSG_002 As String = "期間は年月日で、食事区分は１～３を入力。"
        Public Shared MSG_003 As String = "範囲を入力して下さい。"
        Public Shared MSG_004 As String = "指定した範囲が処理の対象となります。"
        Public Shared MSG_005 As String = "入力した項目はＯＫですか。"
        Public Shared MSG_006 As String = "印刷（F5）キーを押してください。(終了→ＰＦ１０)"
        Public Shared MSG_007 As String = "処理中..."
        Public Shared MSG_008 As String = "期間がおかしい。"
        Public Shared MSG_009 As String = "学校コードがおかしい。"
        Public Shared MSG_010 As String = "指定された期間がおかしい。"
        Public Shared MSG_011 As String = "食事区分がおかしい。"
        Public Shared MSG_012 As String = "連番がおかしい。"
    End Class

    ''' <summary>
    ''' Column-key constants for the grid's DataTable, each equal to its own name so a key is
    ''' spelled in one place. The EIYO, KIJUN, EIYOKEI and JUSOKU groups each run from 1 to 14.
    ''' </summary>
    Private Class GridDT列名
        Public Const NENGONAME As String = "NENGONAME"
        Public Const NENGO As String = "NENGO"
        Public Const TSUKI As String = "TSUKI"
        Public Const NICHI As String = "NICHI"
        Public Const YOUBI As String = "YOUBI"
        Public Const EATTIME As String = "EATTIME"
        Public Const KONKBRENBAN As String = "KONKBRENBAN"
        Public Const GROUP As String = "GROUP"
        Public Const KONNM1 As String = "KONNM1"
        Public Const KONNM2 As String = "KONNM2"
        Public Const SCHNM As String = "SCHNM"
        Public Const JININNM As String = "JININNM"
        Public Const JININ As String = "JININ"
        Public Const JOGAI As String = "JOGAI"
        Public Const 出力日 As String = "出力日"
        Public Const TAINM As String = "TAINM"
        Public Const PAGENO As String = "PAGENO"
        Public Const NO As String = "NO"
        Public Const CODE As String = "CODE"
        Public Const MEISHO As String = "MEISHO"
        Public Const SIRNM As String = "SIRNM"
        Public Const SHOMIJURYO As String = "SHOMIJURYO"
        Public Const SDKYMD As String = "SDKYMD"
        Public Const SDKTAIKB As String = "SDKTAIKB"
        Public Const SDKSYOKB As String = "SDKSYOKB"
        Public Const SDKYOBIKBN1 As String = "SDKYOBIKBN1"
        Public Const SDKKONKB As String = "SDKKONKB"
        Public Const SDKCODE As String = "SDKCODE"
        Public Const TANTAI As String = "TANTAI"
        Public Const TANKA As String = "TANKA"
        Public Const HAIKI As String = "HAIKI"
        Public Const EIYO1 As String = "EIYO1"
        Public Const EIYO2 As String = "EIYO2"
        Public Const EIYO3 As String = "EIYO3"
        Public Const EIYO4 As String = "EIYO4"
        Public Const EIYO5 As String = "EIYO5"
        Public Const EIYO6 As String = "EIYO6"
        Public Const EIYO7 As String = "EIYO7"
        Public Const EIYO8 As String = "EIYO8"
        Public Const EIYO9 As String = "EIYO9"
        Public Const EIYO10 As String = "EIYO10"
        Public Const EIYO11 As String = "EIYO11"
        Public Const EIYO12 As String = "EIYO12"
        Public Const EIYO13 As String = "EIYO13"
        Public Const EIYO14 As String = "EIYO14"
        Public Const KANETU As String = "KANETU"
        Public Const SOUSIYOU As String = "SOUSIYOU"
        Public Const KIJUN1 As String = "KIJUN1"
        Public Const KIJUN2 As String = "KIJUN2"
        Public Const KIJUN3 As String = "KIJUN3"
        Public Const KIJUN4 As String = "KIJUN4"
        Public Const KIJUN5 As String = "KIJUN5"
        Public Const KIJUN6 As String = "KIJUN6"
        Public Const KIJUN7 As String = "KIJUN7"
        Public Const KIJUN8 As String = "KIJUN8"
        Public Const KIJUN9 As String = "KIJUN9"
        Public Const KIJUN10 As String = "KIJUN10"
        Public Const KIJUN11 As String = "KIJUN11"
        Public Const KIJUN12 As String = "KIJUN12"
        Public Const KIJUN13 As String = "KIJUN13"
        Public Const KIJUN14 As String = "KIJUN14"
        Public Const EIYOKEI1 As String = "EIYOKEI1"
        Public Const EIYOKEI2 As String = "EIYOKEI2"
        Public Const EIYOKEI3 As String = "EIYOKEI3"
        Public Const EIYOKEI4 As String = "EIYOKEI4"
        Public Const EIYOKEI5 As String = "EIYOKEI5"
        Public Const EIYOKEI6 As String = "EIYOKEI6"
        Public Const EIYOKEI7 As String = "EIYOKEI7"
        Public Const EIYOKEI8 As String = "EIYOKEI8"
        Public Const EIYOKEI9 As String = "EIYOKEI9"
        Public Const EIYOKEI10 As String = "EIYOKEI10"
        Public Const EIYOKEI11 As String = "EIYOKEI11"
        Public Const EIYOKEI12 As String = "EIYOKEI12"
        Public Const EIYOKEI13 As String = "EIYOKEI13"
        Public Const EIYOKEI14 As String = "EIYOKEI14"
        Public Const JUSOKU1 As String = "JUSOKU1"
        Public Const JUSOKU2 As String = "JUSOKU2"
        Public Const JUSOKU3 As String = "JUSOKU3"
        Public Const JUSOKU4 As String = "JUSOKU4"
        Public Const JUSOKU5 As String = "JUSOKU5"
        Public Const JUSOKU6 As String = "JUSOKU6"
        Public Const JUSOKU7 As String = "JUSOKU7"
        Public Const JUSOKU8 As String = "JUSOKU8"
        Public Const JUSOKU9 As String = "JUSOKU9"
        Public Const JUSOKU10 As String = "JUSOKU10"
        Public Const JUSOKU11 As String = "JUSOKU11"
        Public Const JUSOKU12 As String = "JUSOKU12"
        Public Const JUSOKU13 As String = "JUSOKU13"
        Public Const JUSOKU14 As String = "JUSOKU14"
        Public Const SOUSHOMIJURYO As String = "SOUSHOMIJURYO"
        Public Const SOUTANKA As String = "SOUTANKA"
    End Class

    ''' <summary>
    ''' Numeric format strings whose sections are positive;negative;zero. The negative and zero
    ''' sections hold a single space, so those values print blank: 正味重量 shows 12.5 as "12.50" and 0
    ''' as " ". 総重量 wraps a positive value in parentheses, giving "(12.50)".
    ''' </summary>
    Public Class clsフォーマット
        Public Const 総重量 As String = "(##0.00); ; ; "
        Public Const 正味重量 As String = "##0.00; ; ; "
        Public Const 単体 As String = "#,##0.00; ; ; "
        Public Const 単価 As String = "#,0.00; ; ; "
        Public Const 廃棄率 As String = "#0; ; ; "
        Public Const エネルギー As String = "####; ; ; "
        Public Const 蛋白質 As String = "##0.0; ; ; "
        Public Const 脂質 As String = "##0.0; ; ; "
        Public Const カルシウム As String = "####; ; ; "
        Public Const 鉄分 As String = "#0.0; ; ; "
        Public Const ビタミンＢ１ As String = "#0.00; ; ; "
        Public Const ビタミンＢ２ As String = "#0.00; ; ; "
        Public Const ビタミンＣ As String = "####; ; ; "
        Public Const 塩分 As String = "#0.0; ; ; "
        Public Const 食物繊維 As String = "##0.0; ; ; "
        Public Const 加熱区分 As String = "0; ; ; "
        Public Const 仕入先 As String = "0000000; ; ; "
        ''' <summary>
        ''' 充足率 leaves the negative section empty, which makes negatives use the first section's
        ''' pattern with a minus sign. Only zero prints blank here, and -5 prints as "-5".
        ''' </summary>
        Public Const 充足率 As String = "0;; ; "
        Public Const ﾅﾄﾘｳﾑ As String = "####; ; ; "
        Public Const ﾏｸﾞﾈｼｳﾑ As String = "####; ; ; "
        Public Const 亜鉛 As String = "##0.0; ; ; "
        Public Const ビタミンＡ As String = "####; ; ; "
        Public Const 総使用量 As String = "#0.0; ; ; "
    End Class

    Private Enum ProcessMode As Integer
        [End] = 0
        Begin = 1
    End Enum

    Private Enum ProcessState As Integer
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>
    ''' Member values are neither consecutive nor in ascending order: ナトリウム = 13 and ビタミンA = 16 are
    ''' declared after 廃棄率 = 23. Code must use the values themselves, not the declaration order or a
    ''' count from 1.
    ''' </summary>
    Public Enum enum栄養素 As Integer
        エネルギー = 1
        蛋白質_動 = 3
        蛋白質_植 = 4
        脂質_動 = 5
        脂質_植 = 6
        カルシウム = 10
        鉄分 = 12
        ビタミンB1 = 17
        ビタミンB2 = 18
        ビタミンC = 19
        塩分 = 20
        食物繊維_水 = 21
        食物繊維_不 = 22
        廃棄率 = 23
        ナトリウム = 13
        マグネシウム = 25
        亜鉛 = 26
        ビタミンA = 16
    End Enum

    ''' <summary>
    ''' 実行モード has no member with value 1. Integers other than 0 or 2 cast to it still convert but
    ''' match no named mode.
    ''' </summary>
    Private Enum 実行モード As Integer
        初期状態 = 0
        印刷 = 2
    End Enum

#End Region


#Region " DB関連 "
    ''' <summary>
    ''' 栄養素を取得する
    ''' </summary>
    ''' <param name="dttData"></param>
    ''' <param name="int対象区分"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get栄養素基準(ByRef dttData As DataTable, _
                                          ByVal int対象区分 As Integer) As SysConst.Returns

        ' Runs stored procedure ELRENOR100S500Get栄養素基準 with the target category, passing the
        ' caller's dttData to SP_GetData. NORMAL falls through to return RTN_NORMAL, WARN returns
        ' RTN_WARN, and any other status returns RTN_ERR. The Using blocks dispose the DataAccess
        ' and parameter objects on every return path.
        Using clsDA As New DataAccess
            Using clsDP As New DataParam_SQLServer
                clsDP.Add_In("@i対象区分", int対象区分)
                Select Case clsDA.SP_GetData("ELRENOR100S500Get栄養素基準", clsDP, dttData)
                    Case SysConst.Returns.RTN_NORMAL
                        ' 正常終了
                    Case SysConst.Returns.RTN_WARN
                        ' 警告
                        Return SysConst.Returns.RTN_WARN
                    Case Else
                        ' 異常終了
                        Return SysConst.Returns.RTN_ERR
                End Select
            End Using
        End Using

        Return SysConst.Returns.RTN_NORMAL

    End Function

    ''' <summary>
    ''' 食品アレルギーのチェック
    ''' </summary>
    ''' <param name="str食品コード"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_アレルギー(ByVal str食品コード As String) As Boolean

        ' Returns True only when ELRENOR100S300Check食品アレルギー reports RTN_NORMAL; a warning and an
        ' error both give False. The rows read into dttWork are not inspected and are disposed on
        ' return, so the answer depends on the status code alone.
        Using clsDA As New DataAccess
            Using clsDP As New DataParam_SQLServer
                Using dttWork As New DataTable
                    clsDP.Add_In("@i食品コード", str食品コード)
                    Select Case clsDA.SP_GetData("ELRENOR100S300Check食品アレルギー", clsDP, dttWork)
                        Case SysConst.Returns.RTN_NORMAL
                            ' 正常終了
                            Return True
                        Case Else
                            ' 異常終了
                            Return False
                    End Select

                End Using

            End Using
        End Using

    End Function

    ''' <summary>
    ''' MidB関数の代替
    ''' </summary>
    ''' <param name="stTarget">対象の文字列</param>
    ''' <param name="iStart">開始位置(１スタート)</param>
    ''' <param name="iByteSize">最大バイト数</param>
    ''' <returns>切り出した文字列</returns>
    Public Shared Function MidB(stTarget As String, iStart As Integer, iByteSize As Integer) As String
        ' iStart and iByteSize count Shift_JIS bytes, not characters. For example, "給食A" is 5
        ' bytes, and MidB("給食A", 3, 2) returns "食". A range that cuts a double-byte character
        ' decodes that byte to a substitute character. A size past the end returns the rest; a start beyond that throws
        ' ArgumentOutOfRangeException.
        Dim enc = Encoding.GetEncoding("Shift_JIS")

        Dim bytes = enc.GetBytes(stTarget)


        ' iStart - 1 turns the one-based start into a byte index, and Math.Min cuts the length to
        ' the bytes left. MidB("給食A", 5, 10) uses index 4 and length Min(10, 5 - 4) = 1, returning
        ' "A".
        Return enc.GetString(bytes, iStart - 1, Math.Min(iByteSize, bytes.Length - (iStart - 1)))
    End Function

    ''' <summary>
    ''' LenB関数の代替
    ''' </summary>
    ''' <param name="stTarget">対象の文字列</param>
    ''' <returns>バイト数</returns>
    Public Shared Function LenB(stTarget As String) As Integer
        ' Counts bytes in Shift_JIS, where full-width characters take two bytes and ASCII
        ' characters one. LenB("給食A") is 5 while its Length is 3, matching the byte positions MidB
        ' expects.
        Dim enc = Encoding.GetEncoding("Shift_JIS")

        Return enc.GetByteCount(stTarget)

    End Function

#End Region


End Class

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsEntity

Namespace ItsCustom

    ''' <summary>
    ''' マスタ参照。各 Get* は自分のマスタを読み（db/procedures/ItsCustom.sql）、呼出し元が渡したエンティティ
    ''' または DataTable に設定して、DataAccess.SP_GetData の結果（正常／該当データなし／エラー）を返す。
    ''' </summary>
    Public Class Master
        Implements IDisposable

        ''' <summary>パラメータ取得区分：値は FDPARAF.PARKEY（0:全体部、1:材料_下ごしらえ）</summary>
        Public Enum パラメータ取得区分
            通常 = 0
            全て = 0
            パラメータ取得区分ALL = 0
            共通情報 = 0
            予定献立情報 = 0
            グループ献立区分 = 0
            消費税率 = 0
            全データ = 0
            固定キー = 0
            固定 = 0
            基準日のデータを取得 = 0
            帳表事業所パラメータ = 0
            センター名_翌月 = 0
            ''' <summary>
            ''' Every name except 材料_下ごしらえ is an alias of 0, so any of them reads PARKEY 0; only
            ''' 材料_下ごしらえ reads 1.
            ''' </summary>
            KENKYU = 0
            翌月_必須 = 0
            最新データ = 0
            伝票作成時 = 0
            食材の加工 = 0
            指定キー取得 = 0
            年度共通 = 0
            献立集計フラグ = 0
            メイン処理用 = 0
            旧NEXCS = 0
            初値出力 = 0
            全項目取得 = 0
            Zero = 0
            パラメータコード = 0
            月度情報 = 0
            全体_全体部 = 0
            FDPARAF = 0
            材料_下ごしらえ = 1
        End Enum

#Region " パラメータ "
        Public Function GetFDPARAF(ByVal 取得区分 As パラメータ取得区分, ByVal entFDPARAF As FDPARAF) As Returns
            ' CInt turns the enum into the key value: 材料_下ごしらえ passes 1, and every alias of 0
            ' passes 0.
            Return Fnc_GetEntity("ItsCustomS000GetFDPARAF", entFDPARAF, "@iパラメータキー", CInt(取得区分))
        End Function

        Public Function GetFDPARA4(ByVal strKey As String, ByVal strSubKey As String, ByVal entFDPARA4 As FDPARA4) As Returns
            Return Fnc_GetEntity("ItsCustomS010GetFDPARA4", entFDPARA4, "@iキー", strKey, "@iサブキー", strSubKey)
        End Function
#End Region

#Region " 報告書区分 "
        Public Function GetFDHOUKOK(ByVal int報告書区分 As Integer, ByVal intコード As Integer, ByVal entFDHOUKOK As FDHOUKOK) As Returns
            Return Fnc_GetEntity("ItsCustomS020GetFDHOUKOK", entFDHOUKOK, "@i報告書区分", int報告書区分, "@iコード", intコード)
        End Function

        ''' <summary>報告書区分の全コード（HOUCODE, HOUNAME をコード順）</summary>
        Public Function GetFDHOUKOK_DataTable(ByVal int報告書区分 As Integer, ByVal dttData As DataTable) As Returns
            ' Unlike the entity getters, this one puts every row into the caller's DataTable,
            ' which the caller creates and keeps. The Using disposes the access object and the
            ' parameters once SP_GetData returns or throws.
            Using objDA As New DataAccess, prm As New DataParam_SQLServer
                prm.Add_In("@i報告書区分", int報告書区分)
                Return objDA.SP_GetData("ItsCustomS021GetFDHOUKOK一覧", prm, dttData)
            End Using
        End Function
#End Region

#Region " 学校・仕入先 "
        Public Function GetFDSCHOOLHD(ByVal int学校コード As Integer, ByVal entFDSCHOOLHD As FDSCHOOLHD) As Returns
            Return Fnc_GetEntity("ItsCustomS030GetFDSCHOOLHD", entFDSCHOOLHD, "@i学校コード", int学校コード)
        End Function

        Public Function GetFDSIRMST(ByVal int仕入先コード As Integer, ByVal entFDSIRMST As FDSIRMST) As Returns
            Return Fnc_GetEntity("ItsCustomS040GetFDSIRMST", entFDSIRMST, "@i仕入先コード", int仕入先コード)
        End Function
#End Region

#Region " 食品 "
        Public Function GetFDFODMST(ByVal str食品コード As String, ByVal entFDFODMST As FDFODMST) As Returns
            Return Fnc_GetEntity("ItsCustomS050GetFDFODMST", entFDFODMST, "@i食品コード", str食品コード)
        End Function

        ''' <summary>食品の規格（主規格を先に、一個数量順の先頭）</summary>
        Public Function GetFDKIKKFL(ByVal str食品コード As String, ByVal entFDKIKKFL As FDKIKKFL) As Returns
            ' DBNull.Value asks the same procedure for no quantity match, and Fnc_GetEntity keeps
            ' only row 0, so the entity gets the first spec in the order the summary gives.
            Return Fnc_GetEntity("ItsCustomS060GetFDKIKKFL", entFDKIKKFL, "@i食品コード", str食品コード, "@i一個数量", DBNull.Value)
        End Function

        ''' <summary>食品の規格のうち一個数量が一致するもの</summary>
        Public Function GetFDKIKKFL(ByVal str食品コード As String, ByVal dec一個数量 As Decimal, ByVal entFDKIKKFL As FDKIKKFL) As Returns
            ' When a quantity is given and several rows match, the entity is still filled from the
            ' first row only.
            Return Fnc_GetEntity("ItsCustomS060GetFDKIKKFL", entFDKIKKFL, "@i食品コード", str食品コード, "@i一個数量", dec一個数量)
        End Function

        Public Function GetFDBUNKAI(ByVal str食品コード As String, ByVal entFDBUNKAI As FDBUNKAI) As Returns
            ' FDBUNKAI declares no fields, so SUCCESS fills nothing; the return value alone tells
            ' whether the food has a row.
            Return Fnc_GetEntity("ItsCustomS070GetFDBUNKAI", entFDBUNKAI, "@i食品コード", str食品コード)
        End Function

        ''' <summary>個数の小数部が App個数 に登録された値か</summary>
        Public Function GetApp個数(ByVal dec小数部 As Decimal, ByVal entApp個数 As App個数) As Returns
            ' App個数 has no fields either, so the answer is the return value: SUCCESS when the
            ' fraction, e.g. 0.5 from 2.5 items, is registered, and NoData when it is not.
            Return Fnc_GetEntity("ItsCustomS110GetApp個数", entApp個数, "@i個数", dec小数部)
        End Function
#End Region

#Region " 料理・献立 "
        ''' <remarks>bln全項目：呼出し元は常に True（全項目を読む）。</remarks>
        Public Function GetRYOMSTHD(ByVal int料理コード As Integer, ByVal bln全項目 As Boolean, ByVal entRYOMSTHD As RYOMSTHD) As Returns
            ' Fills RYORCODE, RYOMEISYO and RYOHIRAGANA from columns of those names in the first
            ' row returned.
            Return Fnc_GetEntity("ItsCustomS080GetRYOMSTHD", entRYOMSTHD, "@i料理コード", int料理コード)
        End Function

        ''' <summary>料理の明細（FDRYOMSTMS を RYORSNO 順）</summary>
        Public Function GetRYOMSTMS_DataTable(ByVal int料理コード As Integer, ByVal bln全項目 As Boolean, ByVal dttData As DataTable) As Returns
            ' Same pattern as GetFDHOUKOK_DataTable: the caller's DataTable receives every detail
            ' row of the dish.
            Using objDA As New DataAccess, prm As New DataParam_SQLServer
                prm.Add_In("@i料理コード", int料理コード)
                Return objDA.SP_GetData("ItsCustomS081GetRYOMSTMS", prm, dttData)
            End Using
        End Function

        Public Function GetKONFLHD(ByVal int献立コード As Integer, ByVal bln全項目 As Boolean, ByVal entKONFLHD As KONFLHD) As Returns
            Return Fnc_GetEntity("ItsCustomS090GetKONFLHD", entKONFLHD, "@i献立コード", int献立コード)
        End Function
#End Region

#Region " 帳票管理・エラーデータ "
        Public Function getC帳票管理(ByVal strプログラムID As String, ByVal int帳票番号 As Integer, ByVal entC帳票管理 As AppC帳票管理) As Returns
            ' On SUCCESS only レポートファイル is filled, since AppC帳票管理 declares no other field.
            Return Fnc_GetEntity("ItsCustomS100GetC帳票管理", entC帳票管理, "@iプログラムID", strプログラムID, "@i帳票番号", int帳票番号)
        End Function

        ''' <summary>エラーデータ（Cエラーデータ）に 1 件書く。</summary>
        Public Sub ErrorDataEntry(ByVal int区分 As Integer, ByVal str画面名 As String, ByVal dtm発生日時 As Date, ByVal strメッセージ As String)
            ' The occurrence time comes from the caller, not from the clock here.
            Using objDA As New DataAccess, prm As New DataParam_SQLServer
                prm.Add_In("@i区分", int区分)
                prm.Add_In("@i画面名", str画面名)
                prm.Add_In("@i発生日時", dtm発生日時)
                prm.Add_In("@iメッセージ", strメッセージ)
                objDA.SP_Execute("ItsCustomS120SetエラーデータENTRY", prm)
            End Using
        End Sub
#End Region

        ''' <summary>プロシージャを実行し、1 行目をエンティティに設定する。prms は名前と値の組。</summary>
        Private Function Fnc_GetEntity(ByVal strSP As String, ByVal ent As EntityBase, ByVal ParamArray prms() As Object) As Returns
            ' The temporary DataTable lives only for this call; the entity takes the row's values
            ' before the Using disposes it.
            Using objDA As New DataAccess, prm As New DataParam_SQLServer, dtt As New DataTable
                ' prms holds name, value, name, value and so on. For {"@i報告書区分", 3, "@iコード", 10},
                ' i takes 0 and 2, giving two parameters. A trailing unpaired element is skipped
                ' because the loop stops at Length - 2, and an empty array adds none.
                For i As Integer = 0 To prms.Length - 2 Step 2
                    prm.Add_In(CStr(prms(i)), prms(i + 1))
                Next
                Dim rtn As Returns = objDA.SP_GetData(strSP, prm, dtt)
                ' Only SUCCESS reads Rows(0). On NoData or Err the entity keeps whatever it held,
                ' and rows after the first are ignored.
                If rtn = Returns.SUCCESS Then ent.AllValueSet(dtt.Rows(0))
                Return rtn
            End Using
        End Function

        ''' <summary>
        ''' Dispose holds nothing to release; it lets callers wrap Master in Using, as Syokuhin
        ''' does.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

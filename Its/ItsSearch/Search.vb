Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsEntity

Namespace ItsSearch

    ''' <summary>
    ''' 検索画面：マスタの一覧から1行を選ばせ、選ばれた値を引数に返す。
    ''' 決定でReturns_Search.OK、取消でReturns_Search.Cancelを返す
    ''' </summary>
    Public Class Search
        Implements IDisposable

        ''' <summary>献立試案一覧の区分（どの区分でも全試案を一覧する）</summary>
        Public Enum ELRENOR017区分
            全て
            なし
            通常
            指定なし
        End Enum

#Region "検索"

        ''' <summary>食品一覧</summary>
        Public Function search食品一覧(ByVal ent As FDFODMST) As Returns_Search
            ' Gives the same list as the two-argument overload, with String.Empty as the start
            ' code.
            Return search食品一覧(String.Empty, ent)
        End Function

        ''' <summary>食品一覧（strStart：開始食品コード）</summary>
        Public Function search食品一覧(ByVal strStart As String, ByVal ent As FDFODMST) As Returns_Search
            ' No parameters are given, so the procedure is called without any; on OK the chosen
            ' row fills ent through its same-named fields, such as FODKEY.
            Return Fnc_エンティティ選択("食品一覧", "ItsSearchS食品一覧", Nothing, {"食品コード", "食品名", "ひらがな略名"}, strStart, ent)
        End Function

        ''' <summary>食品一覧（str区分：どの区分でも同じ一覧）</summary>
        Public Function search食品一覧(ByVal strStart As String, ByVal str区分 As String, ByVal ent As FDFODMST) As Returns_Search
            Return search食品一覧(strStart, ent)
        End Function

        ''' <summary>学校一覧</summary>
        Public Function search学校一覧(ByVal ent As FDSCHOOLHD) As Returns_Search
            ' Nothing is passed as the start code, so the list has no start position.
            Return Fnc_エンティティ選択("学校一覧", "ItsSearchS学校一覧", Nothing, {"学校コード", "学校名", "略名"}, Nothing, ent)
        End Function

        ''' <summary>仕入先一覧</summary>
        Public Function search仕入先一覧(ByVal ent As FDSIRMST) As Returns_Search
            Return Fnc_エンティティ選択("仕入先一覧", "ItsSearchS仕入先一覧", Nothing, {"仕入先コード", "仕入先名", "略名"}, Nothing, ent)
        End Function

        ''' <summary>報告書区分一覧（int報告書区分の行のみ）</summary>
        Public Function search報告書区分一覧(ByVal int報告書区分 As Integer, ByVal ent As FDHOUKOK) As Returns_Search
            ' The dialog is shown inside this Using, so prm stays alive until the choice is made
            ' and is disposed afterward.
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i報告書区分", int報告書区分)
                Return Fnc_エンティティ選択("区分一覧", "ItsSearchS報告書区分一覧", prm, {"コード", "名称"}, Nothing, ent)
            End Using
        End Function

        ''' <summary>食品規格一覧（str食品コードの規格のみ）</summary>
        Public Function search食品規格一覧(ByVal str食品コード As String, ByVal ent As FDKIKKFL) As Returns_Search
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i食品コード", str食品コード)
                ' Five captions are given for the spec list; the chosen row fills KIKMEISO,
                ' KIKIRISU and the other FDKIKKFL fields of the same names.
                Return Fnc_エンティティ選択("食品規格一覧", "ItsSearchS食品規格一覧", prm, {"規格名称", "規格容量", "入数", "1個数量", "単価"}, Nothing, ent)
            End Using
        End Function

        ''' <summary>料理一覧（strStart：開始料理コード）</summary>
        Public Function search料理一覧(ByVal strStart As String, ByVal ent As RYOMSTHD) As Returns_Search
            ' strStart is passed as given; the chosen row fills RYORCODE, RYOMEISYO and
            ' RYOHIRAGANA wherever columns of those names exist.
            Return Fnc_エンティティ選択("料理一覧", "ItsSearchS料理一覧", Nothing, {"料理コード", "料理名", "ひらがな"}, strStart, ent)
        End Function

        ''' <summary>標準料理一覧（strStart：開始料理コード）</summary>
        Public Function search標準料理一覧(ByVal strStart As String, ByVal ent As FDHYOJUNHD) As Returns_Search
            ' FDHYOJUNHD has only RYORCODE, so only the code comes back.
            Return Fnc_エンティティ選択("標準料理一覧", "ItsSearchS標準料理一覧", Nothing, {"料理コード", "料理名", "ひらがな"}, strStart, ent)
        End Function

        ''' <summary>献立一覧</summary>
        Public Function search献立一覧(ByVal ent As KONFLHD) As Returns_Search
            Return search献立一覧(0, ent)
        End Function

        ''' <summary>献立一覧（int開始：開始献立コード）</summary>
        Public Function search献立一覧(ByVal int開始 As Integer, ByVal ent As KONFLHD) As Returns_Search
            ' 0 means no start: 0 passes Nothing, and 120 passes "120".
            Return Fnc_エンティティ選択("献立一覧", "ItsSearchS献立一覧", Nothing, {"献立コード", "献立名", "ひらがな"}, If(int開始 = 0, Nothing, int開始.ToString), ent)
        End Function

        ''' <summary>献立試案一覧（全試案）：試案コード、作成月（yyyy年MM月）、試案名を返す</summary>
        Public Function search献立試案一覧(ByVal enm区分 As ELRENOR017区分, ByRef int試案コード As Integer,
                                          ByRef str作成月 As String, ByRef str試案名 As String) As Returns_Search
            ' Year and month 0 turn off both filters, so enm区分 does not change the list.
            Return search献立試案一覧(0, 0, int試案コード, str作成月, str試案名)
        End Function

        ''' <summary>献立試案一覧（作成年月で絞る。0は絞らない）：試案コード、作成月（yyyy年MM月）、試案名を返す</summary>
        Public Function search献立試案一覧(ByVal int年 As Integer, ByVal int月 As Integer, ByRef int試案コード As Integer,
                                          ByRef str作成月 As String, ByRef str試案名 As String) As Returns_Search
            ' row stays Nothing unless a line is chosen; on Cancel the ByRef results are left
            ' untouched.
            Dim row As DataRow = Nothing
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i年", int年)
                prm.Add_In("@i月", int月)
                ' Fnc_一覧選択 is used directly because the result goes to three ByRef values, not to
                ' an entity.
                If Fnc_一覧選択("献立試案一覧", "ItsSearchS献立試案一覧", prm, {"試案コード", "作成月", "試案名"}, Nothing, row) <> Returns_Search.OK Then
                    Return Returns_Search.Cancel
                End If
            End Using
            ' Captions are display labels only; values are read by column name, SIANCODE, 作成月 and
            ' SIANNAME, from the returned row.
            int試案コード = CInt(row("SIANCODE"))
            str作成月 = CStr(row("作成月"))
            str試案名 = CStr(row("SIANNAME"))
            Return Returns_Search.OK
        End Function

        ''' <summary>栄養素順食品リスト（int栄養素：成分番号1～26、多い順）</summary>
        Public Function search栄養素順食品リスト(ByVal str食品コード As String, ByVal int栄養素 As Integer, ByVal str栄養素名称 As String,
                                               ByVal int表示方法 As Integer, ByRef strRet食品コード As String) As Returns_Search
            Dim row As DataRow = Nothing
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i栄養素", int栄養素)
                ' The title and the third caption come from the nutrient name: "鉄" gives the title
                ' "鉄順食品リスト" and a column caption "鉄".
                If Fnc_一覧選択(str栄養素名称 & "順食品リスト", "ItsSearchS栄養素順食品リスト", prm, {"食品コード", "食品名", str栄養素名称}, Nothing, row) <> Returns_Search.OK Then
                    Return Returns_Search.Cancel
                End If
            End Using
            strRet食品コード = CStr(row("FODKEY"))
            Return Returns_Search.OK
        End Function

        ''' <summary>栄養素順料理リスト（int対象：対象区分1～4、int栄養素：成分番号1～26、多い順）</summary>
        Public Function search栄養素順料理リスト(ByVal int料理コード As Integer, ByVal int対象 As Integer, ByVal int栄養素 As Integer,
                                               ByVal str栄養素名称 As String, ByVal int表示方法 As Integer, ByRef intRet料理コード As Integer) As Returns_Search
            Dim row As DataRow = Nothing
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i対象", int対象)
                prm.Add_In("@i栄養素", int栄養素)
                ' Works as in the food list, with both 対象 and 栄養素 sent to the procedure.
                If Fnc_一覧選択(str栄養素名称 & "順料理リスト", "ItsSearchS栄養素順料理リスト", prm, {"料理コード", "料理名", str栄養素名称}, Nothing, row) <> Returns_Search.OK Then
                    Return Returns_Search.Cancel
                End If
            End Using
            intRet料理コード = CInt(row("RYORCODE"))
            Return Returns_Search.OK
        End Function

        ''' <summary>発注食品情報一覧（全期間）：選んだ食品コードをFR・TOに返す</summary>
        Public Function search発注食品情報一覧(ByRef str食品コードFR As String, ByRef str食品コードTO As String) As Returns_Search
            ' DBNull for both dates leaves the usage period open.
            Return Fnc_発注食品(DBNull.Value, DBNull.Value, str食品コードFR, str食品コードTO)
        End Function

        ''' <summary>発注食品情報一覧（使用日の期間）：選んだ食品コードをFR・TOに返す</summary>
        Public Function search発注食品情報一覧(ByVal dte使用日FR As Date, ByVal dte使用日TO As Date,
                                             ByRef str食品コードFR As String, ByRef str食品コードTO As String) As Returns_Search
            Return Fnc_発注食品(dte使用日FR, dte使用日TO, str食品コードFR, str食品コードTO)
        End Function

        ''' <summary>日付選択画面</summary>
        Public Function search日付選択画面(ByVal dte初期値 As Date, ByRef dte選択日 As Date) As Returns_Search
            Return search日付選択画面(dte初期値, SKYDATE1F0.Enm表示条件.通常, dte選択日)
        End Function

        ''' <summary>日付選択画面（enm表示条件：入力終了は日付を選ぶと閉じる）</summary>
        Public Function search日付選択画面(ByVal dte初期値 As Date, ByVal enm表示条件 As SKYDATE1F0.Enm表示条件, ByRef dte選択日 As Date) As Returns_Search
            Using frm As New SKYDATE1F0(dte初期値, enm表示条件)
                ' Anything but OK, including closing by the title bar, returns Cancel and leaves
                ' dte選択日 as it was.
                If frm.ShowDialog() <> DialogResult.OK Then Return Returns_Search.Cancel
                dte選択日 = frm.選択日付
            End Using
            Return Returns_Search.OK
        End Function

#End Region

#Region "共通"

        ''' <summary>
        ''' objFR and objTO are typed Object, so one path can pass either DBNull.Value or a boxed
        ''' Date.
        ''' </summary>
        Private Function Fnc_発注食品(ByVal objFR As Object, ByVal objTO As Object,
                                   ByRef str食品コードFR As String, ByRef str食品コードTO As String) As Returns_Search
            Dim row As DataRow = Nothing
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i使用日FR", objFR)
                prm.Add_In("@i使用日TO", objTO)
                If Fnc_一覧選択("発注食品情報一覧", "ItsSearchS発注食品情報一覧", prm, {"食品コード", "食品名"}, Nothing, row) <> Returns_Search.OK Then
                    Return Returns_Search.Cancel
                End If
            End Using
            str食品コードFR = CStr(row("FODKEY"))
            ' Only one row can be chosen, so FR and TO get the same code, a range of one food.
            str食品コードTO = str食品コードFR
            Return Returns_Search.OK
        End Function

        ''' <summary>一覧から選ばれた行の値をエンティティの同名の項目に入れる</summary>
        Private Function Fnc_エンティティ選択(ByVal strTitle As String, ByVal strSP As String, ByVal prm As DataParam_SQLServer,
                                   ByVal strCaptions() As String, ByVal strStart As String, ByVal objEntity As EntityBase) As Returns_Search
            Dim row As DataRow = Nothing
            If Fnc_一覧選択(strTitle, strSP, prm, strCaptions, strStart, row) <> Returns_Search.OK Then
                Return Returns_Search.Cancel
            End If
            ' Fields whose column is missing from the row keep their previous values.
            objEntity.AllValueSet(row)
            Return Returns_Search.OK
        End Function

        ''' <summary>一覧を読み、検索一覧画面で1行選ばせる</summary>
        Private Function Fnc_一覧選択(ByVal strTitle As String, ByVal strSP As String, ByVal prm As DataParam_SQLServer,
                                   ByVal strCaptions() As String, ByVal strStart As String, ByRef row As DataRow) As Returns_Search
            Dim objDT As New DataTable
            Using objDA As New DataAccess
                ' Callers without filters pass Nothing and use the overload without parameters.
                If prm Is Nothing Then
                    objDA.SP_GetData(strSP, objDT)
                Else
                    objDA.SP_GetData(strSP, prm, objDT)
                End If
            End Using
            ' strStart goes to the list screen unchanged; the selected row belongs to objDT, which
            ' outlives the form.
            Using frm As New SearchListF0(strTitle, objDT, strCaptions, strStart)
                If frm.ShowDialog() <> DialogResult.OK Then Return Returns_Search.Cancel
                ' SelectedRow is read before the Using disposes the form.
                row = frm.SelectedRow
            End Using
            Return Returns_Search.OK
        End Function

#End Region

        ''' <summary>
        ''' Nothing to release; Dispose lets callers use Search in a Using block.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

' Handles the header checks, lookups and grid work for a form that lists a school's menu details
' per meal. Fnc_CHK_指示日付 stores the validated date in the form field dtm指定日付, which the
' stored-procedure reads (Fnc_DB_Get献立コード, Fnc_DB_Check献立コード, Fnc_DB_Read献立情報) pass as @i年月日, so
' the date must be validated before any of them run. Sub_CLR_Body fills PobjWKFDPARAF from the
' parameter master on its first call, and Sub_GET_TAISYOKBN later reads the cached pattern value
' from it. Row範囲, Col範囲 and FLG_範囲指定 hold the grid's range-selection state: -1/-1 means no anchor,
' and both the range clear and the body reset return to that state. Option Compare Text makes
' string comparisons here, such as the Select Case on pattern codes, case-insensitive.
Option Compare Text
Option Explicit On

Imports ItsEntity
Imports ItsAppBase

Partial Public Class SKYD100F0
    Inherits System.Windows.Forms.Form

#Region " 定数 "

#End Region

#Region " WORK "

#End Region

#Region " コントロール "

#End Region

#Region " Private Sub "
    ''' <summary>
    ''' Clears every cell in the rectangle between the anchor cell (Row範囲, Col範囲) and the current
    ''' cell, then ends range mode. With no anchor yet (-1), the current cell is the anchor. If the
    ''' user cancels, nothing is cleared and the current cell gets back the value saved before
    ''' editing.
    ''' </summary>
    Private Sub Sub_ACT_範囲指定クリア()

        '範囲指定終了の処理
        SysMsg.MessageID = SysMsg.ID.IDが2903
        SysMsg.MessageItem1 = "選択した範囲をクリアします。"
        SysMsg.MessageItem2 = Common.ProgramName
        ' When the user does not confirm, the current edit is rolled back. Columns 0, 2 and 8 are
        ' text cells and get str退避; the others are numeric and get dec退避. EndEdit commits the
        ' restored value. The method then returns with the range state untouched, so range mode
        ' stays on.
        If SysMsg.MessageDsp() <> System.Windows.Forms.DialogResult.OK Then
            If Me.gmrGrid.CurrentCell.CellIndex = 0 OrElse Me.gmrGrid.CurrentCell.CellIndex = 2 OrElse Me.gmrGrid.CurrentCell.CellIndex = 8 Then
                Me.gmrGrid.CurrentCell.Value = str退避
            Else
                Me.gmrGrid.CurrentCell.Value = dec退避
            End If
            Me.gmrGrid.EndEdit()

            Exit Sub
        End If

        ' Raised only on the confirmed path, before any cell changes. Nothing in this method
        ' resets it.
        FLG_クリア = True

        ' If no anchor has been recorded, the current cell becomes the anchor, so only that one
        ' cell is cleared.
        If Row範囲 = -1 AndAlso Col範囲 = -1 Then
            Row範囲 = gmrGrid.CurrentCell.RowIndex
            Col範囲 = gmrGrid.CurrentCell.CellIndex
        End If
        ' The names do not match the roles. After the swaps below, intLower..intUpper is the row
        ' span and intRight..intLeft is the column span, both ascending. Example: anchor (row 5,
        ' col 6) and current (row 2, col 3) give rows 2..5 and columns 3..6.
        Dim intLower As Integer = Row範囲
        Dim intRight As Integer = Col範囲
        Dim intUpper As Integer = gmrGrid.CurrentCell.RowIndex
        Dim intLeft As Integer = gmrGrid.CurrentCell.CellIndex

        'Start---移動する方向の確認----'
        If Row範囲 > intUpper Then
            intLower = intUpper
            intUpper = Row範囲
        End If
        If Col範囲 > intLeft Then
            intRight = intLeft
            intLeft = Col範囲
        End If
        'End-----------------------------'

        For vi縦 As Integer = intLower To intUpper
            For vi横 As Integer = intRight To intLeft
                ' Columns are cleared by the same split used for the rollback above: text columns
                ' 0, 2 and 8 become empty and the rest become 0. The white background removes the
                ' range highlight.
                Select Case vi横
                    Case 0, 2, 8
                        Me.gmrGrid.Rows(vi縦).Cells(vi横).Value = String.Empty
                    Case Else
                        Me.gmrGrid.Rows(vi縦).Cells(vi横).Value = 0
                End Select

                Me.gmrGrid.Rows(vi縦).Cells(vi横).Style.BackColor = Color.White
            Next
        Next

        ' Rows intLower..intUpper are recalculated when the column span includes column 1 or
        ' starts at column 2 or later. The only case skipped is a span confined to column 0
        ' (intRight = intLeft = 0).
        If intRight <= 1 And intLeft >= 1 Then
            '縦線１本が範囲指定に入ってそれを消した時のみ
            Call Sub_再計算(intLower, intUpper)

        ElseIf intRight > 1 Then
            Call Sub_再計算(intLower, intUpper)

        End If

        ' Leaves range mode. The -1 sentinels make the next clear start from the current cell.
        ' gcb挿入's colour serves as the button's normal colour. The delete button's state is left
        ' as it was.
        FLG_範囲指定 = False
        Row範囲 = -1
        Col範囲 = -1

        Me.gcb範囲指定.BackColor = Me.gcb挿入.BackColor

        Me.gcbプレビュー.Enabled = True
        Me.gcb印刷.Enabled = True
        Me.gcb挿入.Enabled = True

    End Sub

#End Region

#Region " Private Function "

    ''' <summary>
    ''' No field is examined; the function returns Ｔ正常 unconditionally.
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' DBチェック 発注日付
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_指示日付() As SysConst.Returns

        ' A day of 0 (for example an empty field) is rejected before any date is built. The parts
        ' are zero-padded into "yyyy/MM/dd" form, so an impossible day such as day 31 in a 30-day
        ' month fails the conversion. Either failure puts focus on the day field.
        Dim int年 As Integer = SysValope.ObjToInt(gcn年.Value)
        Dim int月 As Integer = SysValope.ObjToInt(gcn月.Value)
        Dim int日 As Integer = SysValope.ObjToInt(gcn日.Value)

        If 0 = int日 Then
            Me.gcn日.Focus()
            Return SysConst.Returns.Ｅラ
        End If

        Dim dtm指定日付 As Date
        If SysValope.ObjTryToDate(int年.ToString("0000") & "/" & _
                                  int月.ToString("00") & "/" & _
                                  int日.ToString("00"), dtm指定日付) = SysConst.Returns.Ｔ正常 Then

        Else
            Me.gcn日.Focus()
            Return SysConst.Returns.Ｅラ
        End If

        ' Me. is needed because the local of the same name shadows the form field. .Date drops any
        ' time part, so the value sent to the stored procedures carries the date only.
        Me.dtm指定日付 = dtm指定日付.Date

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' DBチェック 学校コード
    '''
    ''' </summary>
    ''' <param name="blnIsErrorMsg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_学校コード(blnIsErrorMsg As Boolean) As SysConst.Returns

        ' The school header record is read only to prove the code exists and is then discarded.
        ' Every result other than Ｔ正常, including Ｒ終了 (not found), is reported as Ｅラ.
        Dim returns As SysConst.Returns = SysConst.Returns.Ｔ正常

        Dim int学校コード = SysValope.ObjToInt(Me.gcn学校コード.Value)
        Using ComM As ItsCustom.Master = New ItsCustom.Master()
            Using FDSCHOOLHD As FDSCHOOLHD = New FDSCHOOLHD()
                returns = ComM.GetFDSCHOOLHD(int学校コード, FDSCHOOLHD)
                Select Case returns
                    Case SysConst.Returns.Ｔ正常
                        '処理なし
                        '取得できた場合
                    Case SysConst.Returns.Ｅラ
                        Return SysConst.Returns.Ｅラ
                    Case SysConst.Returns.Ｒ終了
                        '取得できなかった場合
                        Return SysConst.Returns.Ｅラ
                    Case Else
                        Return SysConst.Returns.Ｅラ
                End Select
            End Using
        End Using

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' DBチェック 献立コード
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_献立コード() As SysConst.Returns

        '全日選択時のみ使う為、ここで考慮するのは全日の献立コードのみなので献立区分の考慮は不要

        Dim int献立コード = SysValope.ObjToInt(Me.gcn献立コード.Value)

        ' Code 0 is rejected without touching the database.
        If int献立コード = 0 Then
            Return SysConst.Returns.Ｅラ
        End If

        Dim str献立名 As String = String.Empty
        '献立コードの存在チェック
        If Fnc_DB_Check献立コード(str献立名) = SysConst.Returns.Ｔ正常 Then
            Me.gcr献立名1.Text = SysValope.StrLeftB(str献立名, 40)
            Me.gcr献立名2.Text = SysValope.StrMidB(str献立名, 41)
        Else
            ' Both name labels are cleared on failure so a name from an earlier valid code is not
            ' left on screen.
            Me.gcr献立名1.Text = String.Empty
            Me.gcr献立名2.Text = String.Empty
            Return SysConst.Returns.Ｅラ
        End If

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' DBチェック 食事区分
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_食事区分() As SysConst.Returns

        Dim int食事区分 As Integer
        int食事区分 = SysValope.ObjToInt(Me.gcn食事区分.Value)

        ' The label is cleared first, so an out-of-range value leaves it empty. For 1..3 the label
        ' shows the enmSYOKBN member name for that value.
        Me.gcr食事区分名.Text = String.Empty

        ''食事区分:1〜3
        If int食事区分 >= 1 AndAlso int食事区分 <= 3 Then
            Me.gcr食事区分名.Text = System.Enum.GetName(GetType(enmSYOKBN), int食事区分)
        Else
            Return SysConst.Returns.Ｅラ
        End If

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' DBチェック 対象区分
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_対象区分() As SysConst.Returns

        Dim int対象区分 As Integer
        int対象区分 = SysValope.ObjToInt(Me.gcn対象区分.Value)

        ' Only 1..4 are accepted; Fnc_CHK_献立区分 below allows 0..2 instead.
        If int対象区分 < 1 OrElse 4 < int対象区分 Then
            Return SysConst.Returns.Ｅラ
        End If

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' DBチェック 献立区分
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_献立区分() As SysConst.Returns

        Dim int献立区分 As Integer
        int献立区分 = SysValope.ObjToInt(Me.gcn献立区分.Value)

        If int献立区分 < 0 OrElse 2 < int献立区分 Then
            Return SysConst.Returns.Ｅラ
        End If

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' 【共通】業者マスタより業者名を取得します。
    ''' </summary>
    ''' <param name="int業者コード">[I ]</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Get_業者名(int業者コード As Integer) As String

        ' Any lookup failure returns an empty string, so a missing supplier and a blank name look
        ' the same to the caller. Returning inside the Using blocks still disposes both objects.
        Dim returns As SysConst.Returns = SysConst.Returns.Ｔ正常
        Dim str業者名 As String = String.Empty
        Using COMM As ItsCustom.Master = New ItsCustom.Master()
            Using FDSIRMST As FDSIRMST = New FDSIRMST()
                returns = COMM.GetFDSIRMST(int業者コード, FDSIRMST)
                If returns <> SysConst.Returns.Ｔ正常 Then Return str業者名
                str業者名 = FDSIRMST.SIRSIRNM
            End Using
        End Using

        Return str業者名

    End Function

    ''' <summary>
    ''' 【共通】グループマスタよりグループマスタ名を取得します。
    ''' </summary>
    ''' <param name="intグループコード">[I ]</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Get_グループ名(intグループコード As Integer) As String

        Dim returns As SysConst.Returns = SysConst.Returns.Ｔ正常
        Dim strグループマスタ名 As String = String.Empty
        Using COMM As ItsCustom.Master = New ItsCustom.Master()
            Using FDHOUKOK As FDHOUKOK = New FDHOUKOK()
                ' The same empty-string-on-failure rule as the supplier lookup applies. The first
                ' argument 42 is passed to GetFDHOUKOK as it stands.
                returns = COMM.GetFDHOUKOK(42, intグループコード, FDHOUKOK)
                If returns <> SysConst.Returns.Ｔ正常 Then Return strグループマスタ名
                strグループマスタ名 = FDHOUKOK.HOUNAME
            End Using
        End Using

        Return strグループマスタ名

    End Function

    ''' <summary>
    ''' パラメータマスタより指定された取得区分別略称を取得します。
    ''' </summary>
    ''' <param name="int対象区分">[I ]パラメータ取得区分 （0:ALL,1:職員略称, 2:一般略称, 3:生徒略称, 4:その他略称）</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Get_対象区分名(ByVal int対象区分 As Integer) As String

        Dim returns As SysConst.Returns = SysConst.Returns.Ｔ正常
        Dim str対象区分略称 As String = String.Empty
        Using COMM As ItsCustom.Master = New ItsCustom.Master()
            Using FDPARAF As FDPARAF = New FDPARAF()
                ' The full parameter record is read on every call, and one of four abbreviation
                ' fields is picked. Any 対象区分 outside 1..4, including 0, yields an empty string
                ' even though the record was read.
                returns = COMM.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.パラメータ取得区分ALL, FDPARAF)
                If returns <> SysConst.Returns.Ｔ正常 Then Return str対象区分略称

                Select Case int対象区分
                    Case 1
                        str対象区分略称 = FDPARAF.PARTAISYORYAK1
                    Case 2
                        str対象区分略称 = FDPARAF.PARTAISYORYAK2
                    Case 3
                        str対象区分略称 = FDPARAF.PARTAISYORYAK3
                    Case 4
                        str対象区分略称 = FDPARAF.PARTAISYORYAK4
                    Case Else
                        '処理なし
                End Select
            End Using
        End Using

        Return str対象区分略称

    End Function

    ''' <summary>
    ''' 学校別献立パターンマスタより学校初期値を取得します
    ''' </summary>
    ''' <param name="int学校コード"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get最小学校コード(ByRef int学校コード As Integer) As SysConst.Returns

        ' The school code is sent as a string. The output parameter is seeded with the caller's
        ' current value.
        Using DA As New DataAccess(DataAccess.DBConnection.iSUS_HOKEN)
            Using DP As New DataParam_SQLServer
                DP.Item.Clear()
                DP.Add_In("@i学校コード", SysValope.ObjToStr(gcn学校コード.Value))
                DP.Add_Out("@o学校コード", int学校コード, SqlDbType.Int)

                If DA.SP_Execute("SKYD100S000Get学校初期値", DP) = SysConst.Returns.Ｔ正常 Then
                    ' int学校コード is ByRef, so a returned 0 is written back to the caller before Ｅラ
                    ' is returned. If the procedure itself fails, the caller's value is left
                    ' unchanged.
                    int学校コード = SysValope.ObjToInt(DP.Item("@o学校コード").Value)
                    If int学校コード = 0 Then
                        Return SysConst.Returns.Ｅラ
                    End If
                Else
                    Return SysConst.Returns.Ｅラ
                End If
            End Using
        End Using

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' 献立データより献立コードの初期値を取得します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get献立コード(ByRef int献立コード As Integer) As SysConst.Returns

        ' This depends on dtm指定日付 from Fnc_CHK_指示日付. Only the first row's 献立コード is used. Ｒ終了 is
        ' passed through, so the caller can tell "no data" apart from an error.
        Using saI As New DataTable
            Using DA As New DataAccess(DataAccess.DBConnection.iSUS_HOKEN)
                Using DP As New DataParam_SQLServer
                    DP.Item.Clear()
                    DP.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
                    DP.Add_In("@i年月日", dtm指定日付)

                    Select Case DA.SP_GetData("SKYD100S100Get献立初期値", DP, saI)
                        Case SysConst.Returns.Ｔ正常
                            '献立コード
                            int献立コード = SysValope.ObjToInt(saI.Rows(0)("献立コード"))
                        Case SysConst.Returns.Ｒ終了
                            Return SysConst.Returns.Ｒ終了
                        Case Else
                            Return SysConst.Returns.Ｅラ
                    End Select
                End Using
            End Using
        End Using
        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' 献立コードが献立データ中に存在するかを確認します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Check献立コード(ByRef str献立名 As String) As SysConst.Returns

        ' The school, menu code and date are all read from the form. On success the menu name
        ' comes from SDKKONNM in the first row; Ｒ終了 and errors leave str献立名 unchanged.
        Using saI As New DataTable
            Using DA As New DataAccess(DataAccess.DBConnection.iSUS_HOKEN)
                Using DP As New DataParam_SQLServer
                    DP.Item.Clear()
                    DP.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
                    DP.Add_In("@i献立コード", SysValope.ObjToInt(Me.gcn献立コード.Value))
                    DP.Add_In("@i年月日", dtm指定日付)

                    Select Case DA.SP_GetData("SKYD100S200Get献立データ", DP, saI)
                        Case SysConst.Returns.Ｔ正常
                            str献立名 = SysValope.ObjToStr(saI.Rows(0)("SDKKONNM"))
                        Case SysConst.Returns.Ｒ終了
                            Return SysConst.Returns.Ｒ終了
                        Case Else
                            Return SysConst.Returns.Ｅラ
                    End Select
                End Using
            End Using
        End Using
        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' 釜割表明細データ単位献立情報読込
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Read献立情報() As SysConst.Returns
        ' An empty 献立区分 or 連番 is sent as 0 rather than being omitted.
        Dim int献立区分 As Integer = 0              '献立区分
        Dim int連番 As Integer = 0                   '連番

        '制御値
        If gcn献立区分.Value.HasValue Then
            int献立区分 = SysValope.ObjToInt(gcn献立区分.Value)
        End If

        If gct連番.Text <> String.Empty Then
            int連番 = SysValope.ObjToInt(gct連番.Text)
        End If

        ' Unlike the other reads, DataAccess is created without a connection argument.
        Using DA As New DataAccess
            Using DP As New DataParam_SQLServer
                DP.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
                DP.Add_In("@i年月日", dtm指定日付)
                DP.Add_In("@i食事区分", SysValope.ObjToInt(Me.gcn食事区分.Value))
                DP.Add_In("@i対象区分", SysValope.ObjToInt(Me.gcn対象区分.Value))
                DP.Add_In("@i献立区分", int献立区分)
                DP.Add_In("@i連番", int連番)

                '名称区分
                If Me.grb略名.Checked = True Then
                    DP.Add_In("@i略称フラグ", 1)        '略名
                Else
                    DP.Add_In("@i略称フラグ", 0)        '正式
                End If

                '廃棄率
                If Me.chk廃棄率.Checked = True Then
                    DP.Add_In("@i廃棄率フラグ", 1)      '廃棄率フラグ
                Else
                    DP.Add_In("@i廃棄率フラグ", 0)      '廃棄率フラグ
                End If

                Using DT As New DataTable
                    ' On success the grid is bound to the result and Sub_SET_Display runs on it.
                    ' On Ｒ終了 or an error the grid keeps its previous contents.
                    Select Case DA.SP_GetData("SKYD100S300Get学校別献立明細データ", DP, DT)
                        Case SysConst.Returns.Ｔ正常
                            Call Sub_SET_Display(DT)
                        Case SysConst.Returns.Ｒ終了
                            Return SysConst.Returns.Ｒ終了
                        Case Else
                            Return SysConst.Returns.Ｅラ
                    End Select
                End Using
            End Using
        End Using

        Return SysConst.Returns.Ｔ正常

    End Function

    ''' <summary>
    ''' Returns the screen to its entry state: the inputs are emptied, the grid is unbound with its
    ''' header head-counts zeroed, and only the first header block stays usable. bln初回 controls
    ''' whether the parameter master is read.
    ''' </summary>
    Private Sub Sub_CLR_Body(ByVal bln初回 As Boolean)

        '当月年
        Me.gcn年.Value = Nothing

        '当月月
        Me.gcn月.Value = Nothing

        '日
        Me.gcn日.Value = Nothing

        '学校コード
        Me.gcn学校コード.Value = Nothing

        '献立コード
        Me.gcn献立コード.Value = Nothing

        '食事区分
        Me.gcn食事区分.Value = Nothing

        '食事区分名
        Me.gcr食事区分名.Text = String.Empty

        '対象区分
        Me.gcn対象区分.Value = Nothing

        '献立区分
        Me.gcn献立区分.Value = Nothing

        '連番
        Me.gct連番.Text = String.Empty

        '正式
        Me.grb正式.Checked = True

        '廃棄率
        Me.chk廃棄率.Checked = True

        '献立名１(表示)
        Me.gcr献立名1.Text = String.Empty

        '献立名２(表示)
        Me.gcr献立名2.Text = String.Empty

        'ラベル
        Me.gcf操作案内1.Text = "指示日付・参照学校を入力して下さい。           終了→Ｆ１０"
        Me.gcf操作案内2.Text = String.Empty

        '******************************************************************************'
        'グリッド1
        Me.gmrGrid.DataSource = Nothing
        '人数
        gmrGrid.ColumnHeaders(0)("gcn1人数").Value = 0        '人数
        gmrGrid.ColumnHeaders(0)("gcn2人数").Value = 0        '人数
        gmrGrid.ColumnHeaders(0)("gcn3人数").Value = 0        '人数
        gmrGrid.ColumnHeaders(0)("gcn4人数").Value = 0        '人数
        gmrGrid.ColumnHeaders(0)("gcn人数合計").Value = 0        '人数
        '******************************************************************************'

        '備考
        Me.gct備考1.Text = String.Empty
        Me.gct備考2.Text = String.Empty

        ' The parameter master is read only on the first call. Later resets reuse the cached
        ' year/month in PobjWKFDPARAF. If the first read fails, the fields keep whatever
        ' PobjWKFDPARAF already held.
        If bln初回 Then
            Using COMM As New ItsCustom.Master
                Using FDPARAF As New FDPARAF
                    If COMM.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.パラメータ取得区分ALL, FDPARAF) = SysConst.Returns.Ｔ正常 Then
                        With Me.PobjWKFDPARAF
                            .当月_年 = FDPARAF.PARYY1
                            .当月_月 = FDPARAF.PARMM1
                            .対象パターン区分 = FDPARAF.PARTAISYOKBN
                            .対象区分名1 = FDPARAF.PARTAISYORYAK1
                            .対象区分名2 = FDPARAF.PARTAISYORYAK2
                            .対象区分名3 = FDPARAF.PARTAISYORYAK3
                            .対象区分名4 = FDPARAF.PARTAISYORYAK4
                        End With
                    End If
                End Using
            End Using
        End If

        '指示年月
        Me.gcn年.Value = Me.PobjWKFDPARAF.当月_年
        Me.gcn月.Value = Me.PobjWKFDPARAF.当月_月

        ' Only cntHead1 accepts input. The grid, footer and the grid action buttons stay off until
        ' a later step enables them.
        Me.cntHead1.Enabled = True
        Me.cntHead2.Enabled = False

        Me.gmrGrid.Enabled = False
        Me.cntFoot.Enabled = False

        Me.gcb挿入.Enabled = False
        Me.gcb範囲指定.Enabled = False
        Me.gcb削除.Enabled = False
        Me.gcbプレビュー.Enabled = False
        Me.gcb印刷.Enabled = False
        Me.gcb取消.Enabled = True
        Me.gcb終了.Enabled = True

        '範囲選択終了の処理を実施する
        Me.Row範囲 = -1
        Me.Col範囲 = -1
        Me.gcb範囲指定.BackColor = Me.gcb挿入.BackColor

        FLG_範囲指定 = False

    End Sub

    ''' <summary>
    ''' ボタン用データ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Buttom()

        Dim int現在行 As Integer

        ' The buttons depend on the current row and on whether row 0's gct名称 is enabled, which
        ' Sub_SET_GridCellEnabled controls.
        int現在行 = Me.gmrGrid.CurrentCellPosition.RowIndex

        ''行数が０以上なら
        If int現在行 >= 0 And Me.gmrGrid.Rows(0)("gct名称").Enabled = True Then
            Me.gcb範囲指定.Enabled = True
            Me.gcbプレビュー.Enabled = True
            Me.gcb印刷.Enabled = True
            Me.gcb挿入.Enabled = True
            ' Delete is refused on the last row. Example: with RowCount 5, rows 0..3 can be
            ' deleted but row 4 cannot.
            If int現在行 < (Me.gmrGrid.RowCount - 1) Then
                Me.gcb削除.Enabled = True
            Else
                Me.gcb削除.Enabled = False
            End If
        Else
            Me.gcb範囲指定.Enabled = False
            Me.gcbプレビュー.Enabled = False
            Me.gcb印刷.Enabled = False
            Me.gcb挿入.Enabled = False
            Me.gcb削除.Enabled = False
        End If

        ' Cancel and exit stay available in every state.
        Me.gcb取消.Enabled = True
        Me.gcb終了.Enabled = True

    End Sub

    ''' <summary>
    ''' 献立コード取得時の対応対象区分取得
    ''' </summary>
    ''' <param name="int対象区分"></param>
    ''' <remarks></remarks>
    Private Sub Sub_GET_TAISYOKBN(ByRef int対象区分 As Integer)

        Dim int学校コード As Integer
        ' Only the leftmost character of the school code is used. For example, code 2150 gives 2.
        int学校コード = SysValope.ObjToInt(SysValope.StrLeftB(Me.gcn学校コード.Value.ToString, 1))

        ' The result combines that leading digit with the cached pattern code. Leading 1 gives 2
        ' for patterns "0"–"2". Leading 2 gives 3 for "0" and 4 for "1" or "2". Leading 5 gives 1
        ' for "0". Every other combination gives 0. Example: 2150 with pattern "1" gives 4.
        Select Case int学校コード
            Case 1
                Select Case Me.PobjWKFDPARAF.対象パターン区分
                    Case "0", "1", "2"
                        int対象区分 = 2
                    Case Else
                        int対象区分 = 0
                End Select
            Case 2
                Select Case Me.PobjWKFDPARAF.対象パターン区分
                    Case "0"
                        int対象区分 = 3
                    Case "1", "2"
                        int対象区分 = 4
                    Case Else
                        int対象区分 = 0
                End Select
            Case 5
                Select Case Me.PobjWKFDPARAF.対象パターン区分
                    Case "0"
                        int対象区分 = 1
                    Case Else
                        int対象区分 = 0
                End Select
            Case Else
                int対象区分 = 0
        End Select

    End Sub

    Private Sub Sub_SET_Display(ByVal dttDT As DataTable)

        With Me.gmrGrid
            .DataSource = dttDT

            ' Sub_挿入 is called with the row count measured after binding, so it sees the new
            ' result's size.
            Call Sub_挿入(.RowCount)

        End With

    End Sub

    Private Sub Sub_SET_GridCellEnabled(ByVal blnEnabled As Boolean)

        Using DT As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)

            Dim intX As Integer
            For intX = 0 To Me.gmrGrid.Rows.Count - 1

                Dim al As New ArrayList
                al.Add("gct名称")
                al.Add("gcn一人当り使用量")
                al.Add("gct一人当り単位")
                al.Add("gct合計単位")
                al.Add("gcn1使用量")
                al.Add("gcn2使用量")
                al.Add("gcn3使用量")
                al.Add("gcn4使用量")
                al.Add("gcn合計使用量")

                ' The nine listed columns of each row get Enabled and Selectable set together, so
                ' a disabled cell also cannot be reached by selection. Sub_SET_Buttom's row-0
                ' check reads gct名称 as set here.
                For Each StrFieldName As String In al
                    Me.gmrGrid.Rows(intX)(StrFieldName).Enabled = blnEnabled
                    Me.gmrGrid.Rows(intX)(StrFieldName).Selectable = blnEnabled
                Next StrFieldName

            Next intX

        End Using
    End Sub

    ''' <summary>
    ''' 印刷・プレビュー呼び出し
    ''' </summary>
    ''' <param name="enm印刷区分">[I ]PrintOpen.PrintMode</param>
    ''' <param name="objDT">[I ]この帳票で使用するDataTable</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Print(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode, ByVal objDT As DataTable) As SysConst.Returns

        Dim strRepFileFullPath As String = String.Empty
        Dim strReportFile As String
        Using COMM As New ItsCustom.Master
            Using C帳票管理 As New AppC帳票管理
                ' The report file name comes from the 帳票管理 record for this program ID with 0 as
                ' the second key. A missing record shows a message and aborts before any file
                ' access.
                If COMM.getC帳票管理(Common.ProgramID, 0, C帳票管理) <> SysConst.Returns.Ｔ正常 Then
                    SysMsg.MessageID = SysMsg.ID.IDがXXXX
                    SysMsg.MessageItem1 = "帳票管理マスタが登録されていません。[" & Common.ProgramID & "]"
                    SysMsg.MessageItem2 = "システム環境エラー"
                    Call SysMsg.MessageDsp()
                    Return SysConst.Returns.Ｅラ

                End If
                strReportFile = C帳票管理.レポートファイル
            End Using
        End Using

        strRepFileFullPath = Common.ReportFilePath & "\" & strReportFile
        'フォルダーにFILEが存在しない場合
        If System.IO.File.Exists(strRepFileFullPath) = False Then
            SysMsg.MessageID = SysMsg.ID.IDがXXXX
            SysMsg.MessageItem1 = "レポートファイル[" & strReportFile & "]が存在しません。" & SysConst.Chars.CrLf & _
                                  "指定フォルダ[" & Common.ReportFilePath & "]"
            SysMsg.MessageItem2 = "エラー"
            SysMsg.MessageDsp()
            Return SysConst.Returns.Ｅラ
        End If

        '実施
        Using ACTREP As New GrapeCity.ActiveReports.SectionReport()
            Using ACTREPXML As New System.Xml.XmlTextReader(strRepFileFullPath)
                ' With XmlResolver set to Nothing, the reader does not fetch external resources
                ' referenced from the layout file.
                ACTREPXML.XmlResolver = Nothing
                ACTREP.LoadLayout(ACTREPXML)
                ACTREPXML.Close()
                ' The loaded layout, the caller's DataTable and the form's print settings W印刷設定
                ' are handed to PrintAction, and enm印刷区分 chooses between preview and print.
                Call ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrTitleText, ACTREP, Me.W印刷設定, objDT, Me, False, True)
            End Using
        End Using

        Return SysConst.Returns.Ｔ正常
    End Function

#End Region

End Class

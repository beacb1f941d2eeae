' Holds the input check, stored-procedure calls and screen-state helpers of a report form that
' offers preview and print. On start-up, Sub_CLR_Body_INIT sets the default ranges and reads the
' year and month from the parameter master. It then fills the wastage-factor table and derives the
' day range from the planned dates a procedure returns for that month. Sub_DB_SetParam rebuilds
' one parameter set from the screen fields, and both data fetches use it. Sub_Set_栄養基準 copies
' nutrient standards into rows 7 to 20 of a two-dimensional array. The methods share the form
' controls and the fields Pdec税率, Pintパターン対象区分 and obj損耗率.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports

Imports ItsAppBase
Imports ItsAppBase.DataAccess
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysCtrl
Imports ItsAppBase.SysDate
Imports ItsAppBase.SysDialog
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysString
Imports ItsAppBase.SysValope
Imports ItsCustom.Master
Imports ItsEntity.FDPARAF
Imports ItsEntity.SIMEIP

Partial Public Class ELRENOR100F0
    Inherits System.Windows.Forms.Form

    ''' <summary>入力チェック (人員_TO)</summary>
    ''' <returns>0 Or 1  0:チェックOK / 1:チェックNG</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_連番TO() As Returns
        Dim int連番FR As Integer = ObjToInt(gcn連番FR.Value)
        Dim int連番TO As Integer = ObjToInt(gcn連番TO.Value)

        ' A TO value of 0 means no upper bound. It is replaced by 99 in both the local and the
        ' control, so this check and the later SP parameter (read from the control in
        ' Sub_DB_SetParam) both see 99.
        If int連番TO = 0 Then
            gcn連番TO.Value = 99
            int連番TO = 99
        End If

        ' Example: FR 5 and TO 3 show the message, move focus back to TO and return RC_EXCEPTION.
        ' FR 5 and TO 0 pass, because TO has just become 99.
        If int連番TO < int連番FR Then
            '大小チェックエラー
            MessageID = ID.E1909
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn連番TO.Focus()
            Return Returns.RC_EXCEPTION
        End If

        Return Returns.RC_SUCCESS
    End Function

    ''' <summary>
    ''' 献立試案予定日Get
    ''' </summary>
    ''' <param name="dtm期間日FR">開始日</param>
    ''' <param name="dtm期間日TO">終了日</param>
    ''' <remarks></remarks>
    Private Sub Sub_Get献立試案予定日(ByRef dtm期間日FR As DateTime, _
    ByRef dtm期間日TO As DateTime)

        ' Both temporaries keep the DateTime default if the procedure returns anything other than
        ' success or not-exists, and that default is what the caller receives.
        Dim dtmTmp開始 As New DateTime
        Dim dtmTmp終了 As New DateTime

        '***  オブジェクトの定義  ***'
        Using dacCom As New DataAccess(ItsAppBase.DataAccess.DBConnection.SqlServer)
            Using prmCom As New DataParam_SQLServer
                '***  変数の定義  ***'

                Dim str年月 As String = String.Empty
                ' The month is zero-padded to two digits and appended to the year text, so month 4
                ' contributes "04" and the key is always the year followed by two month digits.
                str年月 = gcn期間年.Value & CInt(gcn期間月.Value).ToString("00")
                prmCom.Add_In("@i年月", str年月)
                '***  SQL実行  ***'
                Using tblCom As New DataTable
                    Select Case dacCom.SP_GetData("ELRENOR100S000Get献立試案予定日", prmCom, tblCom)
                        Case Returns.RC_SUCCESS
                            ' The first row gives the start and the last row gives the end, so the
                            ' range depends on the row order the procedure returns. A value that
                            ' cannot be converted falls back to the literal date.
                            If ObjTryToDate(tblCom.Rows(0).Item("SIAYMD"), dtmTmp開始) <> Returns.RC_SUCCESS Then
                                dtmTmp開始 = #1/1/1900#
                            End If
                            If ObjTryToDate(tblCom.Rows(tblCom.Rows.Count - 1).Item("SIAYMD"), dtmTmp終了) <> Returns.RC_SUCCESS Then
                                dtmTmp終了 = #1/1/1900#
                            End If
                        ' No planned dates for the month: both ends get the fallback date, whose
                        ' day part is 1.
                        Case Returns.RC_NOTEXISTS
                            dtmTmp開始 = #1/1/1900#
                            dtmTmp終了 = #1/1/1900#
                    End Select
                End Using
            End Using
        End Using
        dtm期間日FR = dtmTmp開始
        dtm期間日TO = dtmTmp終了
    End Sub

    ''' <summary>基本発注計画表より対象名取得処理</summary>
    ''' <remarks></remarks>
    Private Function Fnc_Get_対象名称(ByVal int対象コード As Integer) _
                                                            As String
        ' Stays empty when the procedure does not succeed, so callers get an empty name instead of
        ' an error.
        Dim strRTRCODE As String = String.Empty

        '***---------------------------------------------------------***'
        '***  オブジェクトの定義                                     ***'
        '***---------------------------------------------------------***'
        Using dacCom As New DataAccess(ItsAppBase.DataAccess.DBConnection.SqlServer)
            Using prmCom As New DataParam_SQLServer
                '***-----------------------------------------------------***'
                '***  SP発行                                         ***'
                '***-----------------------------------------------------***'
                Using tblCom As New DataTable
                    ' No parameters are added, so the procedure is called with an empty parameter
                    ' set and only the first returned row is read.
                    Select Case dacCom.SP_GetData("ELRENOR018S000Get対象名", prmCom, tblCom)
                        Case Returns.RC_SUCCESS
                            Dim dtrTmp As DataRow = tblCom.Rows(0)
                            ' Code 0 joins all four abbreviations, each prefixed by its digit:
                            ' abbreviations A, B, C and D give "1A2B3C4D". Any other code picks
                            ' the column by number, so code 2 reads PARTAISYORYAK2.
                            Select Case int対象コード
                                Case 0
                                    strRTRCODE = "1" & ObjToStr(dtrTmp.Item("PARTAISYORYAK1")) & _
                                    "2" & ObjToStr(dtrTmp.Item("PARTAISYORYAK2")) & _
                                    "3" & ObjToStr(dtrTmp.Item("PARTAISYORYAK3")) & _
                                    "4" & ObjToStr(dtrTmp.Item("PARTAISYORYAK4"))
                                Case Else
                                    strRTRCODE = ObjToStr(dtrTmp.Item("PARTAISYORYAK" & int対象コード))
                            End Select
                        Case Else
                    End Select
                End Using
            End Using
        End Using

        Return strRTRCODE
    End Function

    ''' <summary>汎用名取得</summary>
    ''' <returns>0:正常終了 0以外:異常終了</returns>
    ''' <remarks></remarks>
    Private Function Fnc_GET_食品データ取得(ByVal str食品コード As String, ByRef objROW As DataRow) _
                                                            As Returns
        '***---------------------------------------------------------***'
        '***  オブジェクトの定義                                     ***'
        '***---------------------------------------------------------***'
        Using dacCom As New DataAccess(ItsAppBase.DataAccess.DBConnection.SqlServer), _
              prmCom As New DataParam_SQLServer

            '***-----------------------------------------------------***'
            '***  パラメータ設定                                     ***'
            '***-----------------------------------------------------***'
            prmCom.Add_In("@i食品コード", str食品コード)


            '***-----------------------------------------------------***'
            '***  SP発行                                         ***'
            '***-----------------------------------------------------***'
            Using tblCom As New DataTable
                Select Case dacCom.SP_GetData("ELRENOR100S400Get食品データ", prmCom, tblCom)
                    Case Returns.RC_SUCCESS
                        ' Only the first row is handed back. Any other result, including
                        ' not-exists, returns RC_EXCEPTION and leaves objROW as it was.
                        objROW = tblCom.Rows(0)
                    Case Else
                        Return Returns.RC_EXCEPTION
                End Select
            End Using
        End Using

        Return Returns.RC_SUCCESS

    End Function

    ''' <summary>閾値データ取得SP呼び出し処理</summary>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get対象データ(ByRef dttData As DataTable) _
                            As Returns
        '***  オブジェクトの定義  ***'
        Using dacCom As New DataAccess(ItsAppBase.DataAccess.DBConnection.SqlServer), _
              prmCom As New DataParam_SQLServer
            ' Sub_DB_SetParam clears the collection first, so the output count parameter must be
            ' added after it or it would be removed.
            Sub_DB_SetParam(prmCom)
            prmCom.Add_Out("@s件数", 0, SqlDbType.Int)
            '***  SQL実行  ***'
            Select Case dacCom.SP_GetData("ELRENOR100S100Get対象データ", prmCom, dttData)
                Case Returns.RC_SUCCESS
                    ' Even a successful call counts as not-exists when the procedure reports a
                    ' count of 0, so callers see one result for an empty selection.
                    If ObjToInt(prmCom.Item("@s件数").Value) = 0 Then
                        Return Returns.RC_NOTEXISTS
                    End If
                Case Returns.RC_NOTEXISTS
                    Return Returns.RC_NOTEXISTS
                Case Else
                    Return Returns.RC_EXCEPTION
            End Select
        End Using
        Return Returns.RC_SUCCESS
    End Function

    ''' <summary>閾値データ詳細取得SP呼び出し処理</summary>
    ''' <remarks></remarks>
    Private Function Fnc_DB_Get対象データ_詳細(ByRef dttData As DataTable) _
                            As Returns
        Dim rtn As Returns
        '***  オブジェクトの定義  ***'
        Using dacCom As New DataAccess(ItsAppBase.DataAccess.DBConnection.SqlServer), _
              prmCom As New DataParam_SQLServer
            ' Uses the same screen-derived parameters as Fnc_DB_Get対象データ but has no output count,
            ' so success here means only that the procedure returned success.
            Sub_DB_SetParam(prmCom)
            '***  SQL実行  ***'
            rtn = dacCom.SP_GetData("ELRENOR100S200Get対象データ_詳細", prmCom, dttData)
            Select Case rtn
                Case Returns.RC_SUCCESS
                Case Returns.RC_NOTEXISTS
                    Return Returns.RC_NOTEXISTS
                Case Else
                    Return Returns.RC_EXCEPTION
            End Select

        End Using
        Return Returns.RC_SUCCESS
    End Function


    ''' <summary>栄養基準データのセット</summary>
    ''' <conceptionDesign>
    ''' 1.栄養基準の取得
    ''' 1.料理毎の栄養データと栄養基準との差分セットメイン
    ''' </conceptionDesign>
    ''' <remarks></remarks>
    Private Sub Sub_Set_栄養基準(ByVal drDR As DataRow, _
                                ByRef obj栄養基準(,) As Object)

        Try
            Dim rtn As Returns
            '***  パラメータの定義  ***'
            Using dttData As New DataTable
                ' The SDKTAIKB value of the given row selects which standard row is fetched.
                rtn = Fnc_DB_Get栄養素基準(dttData, _
                                            ObjToInt(drDR.Item("SDKTAIKB")))
                ' When the fetch does not succeed, rows 7 to 20 keep their earlier contents, but
                ' the format step below still runs.
                If rtn = Returns.RC_SUCCESS Then

                    Dim drMST As DataRow = dttData.Rows(0)
                    Dim idec値 As Decimal

                    ' Maps array rows to standard columns out of order, for example row 10 from
                    ' column 13 and row 11 from column 10. Rows 8, 9 and 20 each sum two columns:
                    ' for row 8, values 12.5 and 3.0 give 15.5.
                    For i As Integer = 7 To 20
                        ' Reset on every pass so no row inherits the previous row's value.
                        idec値 = 0
                        Select Case i
                            Case 7
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 1))
                            Case 8
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 3)) + _
                                            ObjToDec(drMST.Item("KIJSEIBN" & 4))
                            Case 9
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 5)) + _
                                            ObjToDec(drMST.Item("KIJSEIBN" & 6))
                            Case 10
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 13))
                            Case 11
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 10))
                            Case 12
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 25))
                            Case 13
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 12))
                            Case 14
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 26))
                            Case 15
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 16))
                            Case 16
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 17))
                            Case 17
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 18))
                            Case 18
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 19))
                            Case 19
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 20))
                            Case 20
                                idec値 = ObjToDec(drMST.Item("KIJSEIBN" & 21)) + _
                                            ObjToDec(drMST.Item("KIJSEIBN" & 22))
                        End Select
                        ' Only column 0 of each row is written here; the other columns are left
                        ' for other code.
                        obj栄養基準(i, 0) = idec値
                    Next
                End If

                ' Formatting is applied after the fill, so it sees the new standard values.
                Sub_Set_栄養フォーマット(obj栄養基準)

            End Using

        Catch ex As Exception

        End Try

    End Sub


#Region "Subルーチン部品"

    ''' <summary>
    ''' パラメータINSTANS
    ''' </summary>
    ''' <param name="objParam">パラメータオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)
        ' Clearing first lets the same parameter object be reused; callers must add any extra
        ' parameters after this call.
        objParam.Item.Clear()
        Dim str開始 As String = String.Empty
        Dim str終了 As String = String.Empty

        Dim dtm開始 As DateTime
        Dim dtm終了 As DateTime
        ' The date is assembled from three separate fields. Day 31 with month 4 cannot be
        ' converted, so the fallback date is sent instead of an error.
        str開始 = gcn期間年.Value & "/" & _
                    gcn期間月.Value & "/" & _
                    gcn期間日FR.Value
        If ObjTryToDate(str開始, dtm開始) <> Returns.RC_SUCCESS Then
            dtm開始 = #1/1/1900#
        End If

        str終了 = gcn期間年.Value & "/" & _
                    gcn期間月.Value & "/" & _
                    gcn期間日TO.Value
        If ObjTryToDate(str終了, dtm終了) <> Returns.RC_SUCCESS Then
            dtm終了 = #1/1/1900#
        End If

        ' All range bounds are read from the controls at call time, so values adjusted by
        ' Fnc_CHK_連番TO, such as TO 99, are what the procedures receive.
        objParam.Add_In("@i学校CDFR", ObjToInt(gcn学校コードFR.Value))
        objParam.Add_In("@i学校CDTO", ObjToInt(gcn学校コードTO.Value))
        objParam.Add_In("@i期間FR", dtm開始)
        objParam.Add_In("@i期間TO", dtm終了)
        objParam.Add_In("@i食事区分FR", ObjToInt(gcn食事区分FR.Value))
        objParam.Add_In("@i食事区分TO", ObjToInt(gcn食事区分TO.Value))

        objParam.Add_In("@i連番FR", ObjToInt(gcn連番FR.Value))
        objParam.Add_In("@i連番TO", ObjToInt(gcn連番TO.Value))
    End Sub

    ''' <summary>
    ''' ヘッダー部初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Head()
        gcf処理内容1.Text = String.Empty
        gcf処理内容2.Text = String.Empty
    End Sub

    ''' <summary>
    ''' コントローラー部初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Ctrl()
        gcf操作案内1.Text = String.Empty
        gcf操作案内2.Text = String.Empty
    End Sub

    ''' <summary>
    ''' ボディ部（入力項目）初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        gcn学校コードFR.Value = Nothing
        gcn学校コードTO.Value = Nothing
        gcn期間年.Value = Nothing
        gcn期間月.Value = Nothing
        gcn期間日FR.Value = Nothing
        gcn期間日TO.Value = Nothing
        gcn食事区分FR.Value = Nothing
        gcn食事区分TO.Value = Nothing
        gcn連番FR.Value = Nothing
        gcn連番TO.Value = Nothing
        ' Both option pairs are reset to their "no" choice.
        gccいいえ1.Checked = True
        gccいいえ2.Checked = True
    End Sub

    ''' <summary>
    ''' ボディ部（入力項目）初期値セット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body_INIT()
        ' Defaults cover meal kinds 1 to 3 and school codes 0 to 999999, so an untouched screen
        ' selects everything in those ranges.
        gcn食事区分FR.Value = 1
        gcn食事区分TO.Value = 3
        gcn学校コードFR.Value = 0
        gcn学校コードTO.Value = 999999
        Using master As New ItsCustom.Master
            Using parambase As New ItsEntity.FDPARAF
                ' Only on success are the year, month, tax rate and pattern target kind taken from
                ' the parameter master; otherwise they keep their current values.
                If master.GetFDPARAF _
                (ItsCustom.Master.パラメータ取得区分.消費税率, _
                        parambase) = Returns.RC_SUCCESS Then
                    gcn期間年.Value = parambase.PARYY2
                    gcn期間月.Value = parambase.PARMM2
                    Pdec税率 = parambase.PARSZEIRITU
                    Pintパターン対象区分 = ObjToInt(parambase.PARTAISYOKBN)
                End If
            End Using
        End Using

        Sub_Get_損耗率()

        Dim dtm期間日TO As DateTime
        Dim dtm期間日FR As DateTime
        ' Must run after the year and month are set above, because the procedure key is built from
        ' those two controls.
        Sub_Get献立試案予定日(dtm期間日FR, dtm期間日TO)

        ' Only the day part is used, since year and month come from their own controls. A fallback
        ' date gives day 1.
        gcn期間日FR.Value = dtm期間日FR.Day
        gcn期間日TO.Value = dtm期間日TO.Day
    End Sub


    ''' <summary>
    ''' コントロールのEnabledをセット
    ''' </summary>
    ''' <param name="enum実行モード">実行モード</param>
    ''' <remarks></remarks>
    Private Sub Sub_Enabled_Control(ByVal enum実行モード As 実行モード)
        ' Any mode other than these two changes no control but still refreshes the form.
        Select Case enum実行モード
            Case ELRENOR100F0.実行モード.初期状態
                gcn学校コードFR.Enabled = True
                gcn学校コードTO.Enabled = True
                gcn期間年.Enabled = True
                gcn期間月.Enabled = True
                gcn期間日FR.Enabled = True
                gcn期間日TO.Enabled = True
                gcn食事区分FR.Enabled = True
                gcn食事区分TO.Enabled = True
                gcn連番FR.Enabled = True
                gcn連番TO.Enabled = True
                cnt配合内訳.Enabled = True
                cnt略名.Enabled = True

                gcbプレビュー.Enabled = True
                gcb印刷.Enabled = True
                gcb取消.Enabled = True
                gcb終了.Enabled = True

                gcf処理内容1.Text = OpeGuide.MSG_001
                gcf処理内容2.Text = OpeGuide.MSG_002

                gcf操作案内1.Text = OpeGuide.MSG_003
                gcf操作案内2.Text = OpeGuide.MSG_004

            ' Print mode disables every input and button, including the end button, so nothing can
            ' be pressed while output is produced.
            Case ELRENOR100F0.実行モード.印刷
                gcn学校コードFR.Enabled = False
                gcn学校コードTO.Enabled = False
                gcn期間年.Enabled = False
                gcn期間月.Enabled = False
                gcn期間日FR.Enabled = False
                gcn期間日TO.Enabled = False
                gcn食事区分FR.Enabled = False
                gcn食事区分TO.Enabled = False
                gcn連番FR.Enabled = False
                gcn連番TO.Enabled = False
                cnt配合内訳.Enabled = False
                cnt略名.Enabled = False
                gcbプレビュー.Enabled = False
                gcb印刷.Enabled = False
                gcb取消.Enabled = False
                gcb終了.Enabled = False

                gcf処理内容1.Text = OpeGuide.MSG_001
                gcf処理内容2.Text = OpeGuide.MSG_002

                gcf操作案内1.Text = OpeGuide.MSG_007
                gcf操作案内2.Text = String.Empty
        End Select
        ' Repaints at once so the new enabled state and guide text show before any long-running
        ' work that follows.
        Refresh()
    End Sub


    Public Sub Sub_Get_損耗率()
        ' ReDim without Preserve discards earlier contents and gives 26 slots, indexes 0 to 25.
        ' Index 23 receives no value here, so it keeps whatever ReDim leaves.
        ReDim obj損耗率(25)
        obj損耗率(0) = 1
        obj損耗率(1) = 1
        obj損耗率(2) = 1
        obj損耗率(3) = 1
        obj損耗率(4) = 1
        obj損耗率(5) = 1
        obj損耗率(6) = 1
        obj損耗率(7) = 1
        obj損耗率(8) = 1
        obj損耗率(9) = 1
        obj損耗率(10) = 1
        obj損耗率(11) = 1
        obj損耗率(12) = 1
        ' Indexes 13 to 18 hold the reduced factors: 0.8, 0.8, 0.8, 0.7, 0.75 and 0.5. Every other
        ' assigned index holds 1.
        obj損耗率(13) = 0.8
        obj損耗率(14) = 0.8
        obj損耗率(15) = 0.8
        obj損耗率(16) = 0.7
        obj損耗率(17) = 0.75
        obj損耗率(18) = 0.5
        obj損耗率(19) = 1
        obj損耗率(20) = 1
        obj損耗率(21) = 1
        obj損耗率(22) = 1
        obj損耗率(24) = 1
        obj損耗率(25) = 1
    End Sub
#End Region

End Class

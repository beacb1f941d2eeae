Option Strict Off
Option Explicit On

Imports ItsAppBase
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.Common
Imports ItsPrint_AR.PrintOpen
Imports ItsCustom.Master

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

#Region "列挙体"

#End Region

#Region "変数定義"
#End Region

#Region "SQLパラメータ設定"

    ' ************************************************************************************************
    '　機能： 全検索ＳＱＬのパラメータ設定を行う
    '
    '　戻値： なし
    ' ************************************************************************************************
    Private Sub Sub_DB_SetParam(ByRef objParam As ItsAppBase.DataParam_SQLServer)

        '検索項目
        Dim Date_FR As String = String.Empty
        Dim Date_TO As String = String.Empty
        '摘要日年月日を日付型にする()

        Dim SUB_FR() As String
        ' ReDim(4) makes five slots, 0 to 4: year, "/", month, "/", day.
        ReDim SUB_FR(4)
        ' Each part is taken from its control as it stands, and String.Concat treats a Nothing
        ' part as empty, so a blank month gives text such as "2015//1".
        SUB_FR(0) = gcn摘要日年FR.Value
        SUB_FR(1) = "/"
        SUB_FR(2) = gcn摘要日月FR.Value
        SUB_FR(3) = "/"
        ' The day part is read from gcn印刷範囲日FR, so gcn摘要日日FR takes no part in building this date.
        SUB_FR(4) = gcn印刷範囲日FR.Value

        Dim Work_FR As DateTime
        ' The parts join as year/month/day, e.g. 2015, 4 and 1 give "2015/4/1".
        If ObjTryToDate(String.Concat(SUB_FR), Work_FR) Then
            Work_FR = New Date(1900, 1, 1)
        End If

        Dim SUB_TO() As String
        ReDim SUB_TO(4)
        SUB_TO(0) = gcn摘要日年TO.Value
        SUB_TO(1) = "/"
        SUB_TO(2) = gcn摘要日月TO.Value
        SUB_TO(3) = "/"
        SUB_TO(4) = gcn印刷範囲日TO.Value

        Dim Work_TO As DateTime
        ' Built the same way as the FR date, from the TO controls.
        If ObjTryToDate(String.Concat(SUB_TO), Work_TO) Then
            Work_TO = New Date(1900, 1, 1)
        End If

        'ﾊﾟﾗﾒｰﾀの生成
        With objParam
            ' Cleared first so a parameter object reused across calls never carries names from an
            ' earlier call.
            .Item.Clear()
            ' Fnc_DB_Get対象データ and Fnc_DB_Get対象データ_詳細 both send this same set of inputs, so a
            ' change here reaches both stored procedure calls.
            .Add_In("@i試案コード", ObjToInt(gcnスケジュールNo.Value))
            ' The two date bounds go in as the DateTime values built above, not as the raw year,
            ' month and day texts.
            .Add_In("@i摘要日FR", Work_FR)
            .Add_In("@i摘要日TO", Work_TO)
            ' The sequence range goes in as integers read from gcn連番FR and gcn連番TO.
            .Add_In("@i連番FR", ObjToInt(gcn連番FR.Value))
            .Add_In("@i連番TO", ObjToInt(gcn連番TO.Value))
            '@SCH30_パターン区分 
            .Add_In("@iパターン区分", ObjToInt(m_ptn_KBN))


        End With

    End Sub


#End Region

#Region "DB読込"
    ''' <summary>
    ''' 対象データ（日毎の献立）取得
    ''' </summary>
    Private Function Fnc_DB_Get対象データ(ByRef dttData As DataTable) As SysConst.Returns
        ' The access and parameter objects are disposed when the Using block ends, including on
        ' the early Return paths inside it.
        Using dacCom As New DataAccess, prmCom As New DataParam_SQLServer
            Sub_DB_SetParam(prmCom)
            ' Sub_DB_SetParam clears the list, so the count goes in after it.
            prmCom.Add_Out("@s件数", 0, SqlDbType.Int)
            ' The procedure's result decides the outcome: Failure is passed on as Failure, and any
            ' value other than Success or Failure becomes Err.
            Select Case dacCom.SP_GetData("LANBENOS000Get対象データ", prmCom, dttData)
                Case SysConst.Returns.Success
                    ' Even when the call succeeds, a zero in the output count @s件数 turns the
                    ' result into Failure, so finding no matching days is reported the same way as
                    ' a failed read.
                    If ObjToInt(prmCom.Item("@s件数").Value) = 0 Then
                        Return SysConst.Returns.Failure
                    End If
                Case SysConst.Returns.Failure
                    Return SysConst.Returns.Failure
                Case Else
                    Return SysConst.Returns.Err
            End Select
        End Using
        ' Reached only when the call succeeded and the returned count was non-zero.
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 対象データ詳細（日毎・対象毎の料理と食品）取得
    ''' </summary>
    Private Function Fnc_DB_Get対象データ_詳細(ByRef dttData As DataTable) As SysConst.Returns
        Using dacCom As New DataAccess, prmCom As New DataParam_SQLServer
            Sub_DB_SetParam(prmCom)
            ' Unlike Fnc_DB_Get対象データ, this adds and checks no output count, so success depends
            ' only on the result of SP_GetData.
            Select Case dacCom.SP_GetData("LANBENOS100Get対象データ_詳細", prmCom, dttData)
                Case SysConst.Returns.Success
                Case SysConst.Returns.Failure
                    Return SysConst.Returns.Failure
                Case Else
                    Return SysConst.Returns.Err
            End Select
        End Using
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 試案コード取得
    ''' </summary>
    Private Sub Sub_Get試案コード(str年月 As String, int年月区分 As Integer, ByRef int試案コード As Integer)
        ' The result table is also in the Using list, so it is disposed together with the access
        ' and parameter objects once the code has been read.
        Using clsDataAccess As New DataAccess, clsDataParam As New DataParam_SQLServer, dttGetData As New DataTable
            ' Only the year-month key and its kind are sent, not the shared inputs from
            ' Sub_DB_SetParam.
            clsDataParam.Add_In("@i年月", str年月)
            clsDataParam.Add_In("@i年月区分", int年月区分)
            Select Case clsDataAccess.SP_GetData("LANBENOS200Get試案コード", clsDataParam, dttGetData)
                Case SysConst.Returns.Success
                    ' The code is read from the SIACODE column of the first returned row.
                    int試案コード = ObjToInt(dttGetData.Rows(0)("SIACODE"))
                ' No data yields 0. Any other result leaves the caller's value unchanged.
                Case SysConst.Returns.Failure
                    int試案コード = 0
                Case Else
            End Select
        End Using
    End Sub
#End Region

#Region "帳票印刷"
    ' ************************************************************************************************
    '　機能： 引数で指定された区分による帳票印刷を行う。
    '
    '　戻値： 項目入力チェック戻り
    ' ************************************************************************************************
    Private Function Fnc_Print(ByVal enm印刷区分 As PrintMode, ByVal objDT As DataTable) As SysConst.Returns

        Dim strRPFileName As String = String.Empty  '帳票ファイル名
        Dim strRPFilePath As String = String.Empty  '帳票ファイルパス
        ' inti is not assigned here, so it holds its default of 0 when it is passed to getC帳票管理.
        Dim inti As Integer

        '帳票クラスをインスタンス化(スコープを抜けると処分される)
        Using objMst As New ItsCustom.Master
            ' Both objects are disposed as their Using blocks end, so past this point only the
            ' file name string is kept.
            Using objRPMT As New ItsEntity.AppC帳票管理
                '帳票管理マスタから対象レコードを取得
                If objMst.getC帳票管理(ProgramID, inti, objRPMT) = SysConst.Returns.Sucsess Then
                    strRPFileName = objRPMT.レポートファイル
                Else
                    ' On a missing master row the method stops here, before any path is built.
                    MessageID = SysMsg.ID.定型メッセージID_2014
                    ' ProgramID is put in the message so the user can see which master key was not
                    ' found.
                    MessageItem1 = "帳票管理マスタが登録されていません。[" & ProgramID & "]"
                    MessageItem2 = "システム環境エラー"
                    MessageDsp()
                    Return SysConst.Returns.ERR
                End If
            End Using
        End Using

        'レポートファイルのフルパス()
        strRPFilePath = System.IO.Path.Combine(ReportFilePath, strRPFileName)

        'レポートファイルの存在有無のチェック
        If System.IO.File.Exists(strRPFilePath) = False Then
            MessageID = SysMsg.ID.定型メッセージID_2014
            ' The message gives both the file name and the folder Common.ReportFilePath to show
            ' where the file was looked for.
            MessageItem1 = "レポートファイル[" & strRPFileName & "]が存在しません。" & SysConst.Chars.CrLf _
            & "指定フォルダ[" & Common.ReportFilePath & "]"
            MessageItem2 = "エラー"
            MessageDsp()
            Return SysConst.Returns.ERR
        End If

        'FLT帳票をインスタンス化
        Using objRPT As New GrapeCity.ActiveReports.SectionReport
            'レイアウトファイルの読込み
            Using oFs As New System.Xml.XmlTextReader(strRPFilePath)
                ' The reader is closed as soon as LoadLayout has read the XML, before printing
                ' starts.
                objRPT.LoadLayout(oFs)
                oFs.Close()

                '印刷処理
                Call PrintAction(enm印刷区分, Me.CstrListTitle, objRPT, Me.W印刷設定, objDT, Me, False, True)
            End Using
        End Using

        ' Sucsess is returned whenever the master row and the layout file were found and the
        ' layout was loaded. No result from PrintAction is checked here.
        Return SysConst.Returns.Sucsess

    End Function

#End Region

#Region "画面制御"
    ' ************************************************************************************************
    '　機能： 項目のクリア処理を行う
    '
    ' ************************************************************************************************

    Private Sub Sub_CLR_Head()
        ' Clears the two processing-content labels that Sub_Enabled_Control fills again with
        ' OpeGuide.MSG_001 and MSG_002 in every mode.
        gcf処理内容1.Text = String.Empty
        gcf処理内容2.Text = String.Empty
    End Sub
    Private Sub Sub_CLR_Ctrl()
        ' Clears the two operation-guide labels, which Sub_Enabled_Control sets again for each
        ' mode.
        gcf操作案内1.Text = String.Empty
        gcf操作案内2.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Clears the selection area: schedule number, both date ranges, the sequence range and the
    ''' print names.
    ''' </summary>
    Private Sub Sub_CLR_Body1()
        ' Numeric boxes are set to Nothing rather than 0, and text boxes to an empty string. Both
        ' the 摘要日日 and the 印刷範囲日 day controls are cleared.
        gcnスケジュールNo.Value = Nothing
        gcn摘要日年FR.Value = Nothing
        gcn摘要日月FR.Value = Nothing
        gcn摘要日日FR.Value = Nothing
        gcn摘要日年TO.Value = Nothing
        gcn摘要日月TO.Value = Nothing
        gcn摘要日日TO.Value = Nothing
        gcn印刷範囲日FR.Value = Nothing
        gcn印刷範囲日TO.Value = Nothing
        gcn連番FR.Value = Nothing
        gcn連番TO.Value = Nothing
        gct印刷学校名.Text = String.Empty
        gct印刷ｾﾝﾀｰ名.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Resets the 6 by 6 planned-quantity grid, the per-column target, teacher and meal counts,
    ''' their totals and the column headings.
    ''' </summary>
    Private Sub Sub_CLR_Body2()
        ' These column headings are set again only by Sub_CLR_Body_INIT, so running this after
        ' Sub_CLR_Body_INIT leaves the target columns without headings.
        gct対象0.Text = String.Empty
        gct対象1.Text = String.Empty
        gct対象2.Text = String.Empty
        gct対象3.Text = String.Empty
        gct対象4.Text = String.Empty
        gct対象5.Text = String.Empty
        ' The whole 6 by 6 grid is cleared, although only column 2 is ever enabled for input and
        ' Sub_SET_計算 writes rows 1, 3 and 5 of column 3.
        gcn予定数量0_0.Value = Nothing
        gcn予定数量0_1.Value = Nothing
        gcn予定数量0_2.Value = Nothing
        gcn予定数量0_3.Value = Nothing
        gcn予定数量0_4.Value = Nothing
        gcn予定数量0_5.Value = Nothing
        gcn予定数量1_0.Value = Nothing
        gcn予定数量1_1.Value = Nothing
        gcn予定数量1_2.Value = Nothing
        gcn予定数量1_3.Value = Nothing
        gcn予定数量1_4.Value = Nothing
        gcn予定数量1_5.Value = Nothing
        gcn予定数量2_0.Value = Nothing
        gcn予定数量2_1.Value = Nothing
        gcn予定数量2_2.Value = Nothing
        gcn予定数量2_3.Value = Nothing
        gcn予定数量2_4.Value = Nothing
        gcn予定数量2_5.Value = Nothing
        gcn予定数量3_0.Value = Nothing
        gcn予定数量3_1.Value = Nothing
        gcn予定数量3_2.Value = Nothing
        gcn予定数量3_3.Value = Nothing
        gcn予定数量3_4.Value = Nothing
        gcn予定数量3_5.Value = Nothing
        gcn予定数量4_0.Value = Nothing
        gcn予定数量4_1.Value = Nothing
        gcn予定数量4_2.Value = Nothing
        gcn予定数量4_3.Value = Nothing
        gcn予定数量4_4.Value = Nothing
        gcn予定数量4_5.Value = Nothing
        gcn予定数量5_0.Value = Nothing
        gcn予定数量5_1.Value = Nothing
        gcn予定数量5_2.Value = Nothing
        gcn予定数量5_3.Value = Nothing
        gcn予定数量5_4.Value = Nothing
        gcn予定数量5_5.Value = Nothing
        ' The count and total cells are set to Nothing here. Sub_SET_数量 later puts 0 into the
        ' editable ones and recomputes the totals.
        gcn対象数0.Value = Nothing
        gcn対象数1.Value = Nothing
        gcn対象数2.Value = Nothing
        gcn対象数3.Value = Nothing
        gcn対象数4.Value = Nothing
        gcn対象数5.Value = Nothing
        gcn合計対象数.Value = Nothing
        gcn教員数0.Value = Nothing
        gcn教員数1.Value = Nothing
        gcn教員数2.Value = Nothing
        gcn教員数3.Value = Nothing
        gcn教員数4.Value = Nothing
        gcn教員数5.Value = Nothing
        gcn合計教員数.Value = Nothing
        gcn食数計0.Value = Nothing
        gcn食数計1.Value = Nothing
        gcn食数計2.Value = Nothing
        gcn食数計3.Value = Nothing
        gcn食数計4.Value = Nothing
        gcn食数計5.Value = Nothing
        gcn合計食数計.Value = Nothing
    End Sub

    ''' <summary>
    ''' Order matters: the parameter record must be read first, because the default schedule code is
    ''' derived from m_year2 and m_month2.
    ''' </summary>
    Private Sub Sub_CLR_Body_INIT()
        Dim strYM As String
        ' m_ymd starts at 0, and Sub_Get試案コード leaves it unchanged when the lookup neither succeeds
        ' nor fails, so in that case the initial schedule number is 0.
        Dim m_ymd As Integer

        '年間計画年月の取得()
        Using objMst As New ItsCustom.Master
            Using objFDP As New ItsEntity.FDPARAF
                ' If the parameter read fails, the m_ fields keep whatever they held and the
                ' headings are left unchanged.
                If objMst.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.Zero, objFDP) = SysConst.Returns.Sucsess Then
                    ' m_ptn_KBN, read here, later sets the headings below, the column locks in
                    ' Sub_Enabled_Control and the @iパターン区分 input in Sub_DB_SetParam.
                    m_year1 = objFDP.PARYY1         '年間計画年月(ス)
                    m_month1 = objFDP.PARMM1      'スケジュール
                    m_year2 = objFDP.PARYY2         '年間計画年月(力)
                    m_month2 = objFDP.PARMM2      '教材発注
                    m_ptn_KBN = objFDP.PARTAISYOKBN  'パターン区分
                    m_税率 = objFDP.PARSZEIRITU  '税率

                    '対象見出し行
                    If ObjToInt(m_ptn_KBN) = 0 Then
                        gct対象0.Text = "幼児"
                        gct対象1.Text = String.Empty
                        gct対象2.Text = "児童"
                        gct対象3.Text = String.Empty
                        gct対象4.Text = "生徒"
                        gct対象5.Text = "成人"
                    Else
                        gct対象0.Text = String.Empty
                        gct対象1.Text = String.Empty
                        gct対象2.Text = "児童"
                        gct対象3.Text = String.Empty
                        gct対象4.Text = "生徒"
                        gct対象5.Text = String.Empty
                    End If

                    '食育 27年度は小学校の幼児は無し。
                    If ObjToInt(m_ptn_KBN) = 1 Then

                        gcn対象数0.Enabled = False
                        gcn教員数0.Enabled = False
                        gcn食数計0.Enabled = False
                        gcn対象数5.Enabled = False
                        gcn教員数5.Enabled = False
                        gcn食数計5.Enabled = False


                        ' DisabledBackColor only shows while a cell is disabled, and nothing in
                        ' this class sets it back, so the gray stays for as long as the form is
                        ' open.
                        gcn対象数0.DisabledBackColor = Color.DimGray
                        gcn教員数0.DisabledBackColor = Color.DimGray
                        gcn食数計0.DisabledBackColor = Color.DimGray

                        gcn対象数5.DisabledBackColor = Color.DimGray
                        gcn教員数5.DisabledBackColor = Color.DimGray
                        gcn食数計5.DisabledBackColor = Color.DimGray
                    End If

                End If
            End Using
        End Using

        '試案コードの登録()
        strYM = String.Empty


        ' The month is zero-padded, so a four-digit year always gives a six-digit key, e.g. year
        ' 2015 and month 4 give "201504".
        strYM = String.Concat(CStr(m_year2), m_month2.ToString("00"))

        ' Year-month kind 1 is passed, and the key is built from m_year2 and m_month2 rather than
        ' from m_year1 and m_month1.
        Sub_Get試案コード(strYM, 1, m_ymd)

        ''求められた試案コードから初期値を設定する()
        gcnスケジュールNo.Value = CDec(m_ymd)
        '数量と食数の区分２の初期値()

        Call Sub_SET_数量()

    End Sub


    ' ************************************************************************************************
    '　機能： 各モードにおける画面制御を行う
    '
    ' ************************************************************************************************
    Private Sub Sub_Enabled_Control(ByVal enum実行モード As 実行モード)
        ' 初期状態 and 印刷 both disable every cell that 試案コード決定 enables, so leaving 試案コード決定 for either
        ' mode leaves no input cell open.
        Select Case enum実行モード
            ' Until a code is fixed, only the schedule number, 終了 and 取消 can be used.
            Case 実行モード.初期状態
                ' In 初期状態 every grid, count and total cell is disabled, including the computed 食数計
                ' and 合計 cells.
                gcnスケジュールNo.Enabled = True
                gcn摘要日年FR.Enabled = False
                gcn摘要日月FR.Enabled = False
                gcn摘要日日FR.Enabled = False
                gcn摘要日年TO.Enabled = False
                gcn摘要日月TO.Enabled = False
                gcn摘要日日TO.Enabled = False
                gcn印刷範囲日FR.Enabled = False
                gcn印刷範囲日TO.Enabled = False
                gcn連番FR.Enabled = False
                gcn連番TO.Enabled = False

                gct印刷学校名.Enabled = False
                gct印刷ｾﾝﾀｰ名.Enabled = False
                gcn予定数量0_0.Enabled = False
                gcn予定数量0_1.Enabled = False
                gcn予定数量0_2.Enabled = False
                gcn予定数量0_3.Enabled = False
                gcn予定数量0_4.Enabled = False
                gcn予定数量0_5.Enabled = False
                gcn予定数量1_0.Enabled = False
                gcn予定数量1_1.Enabled = False
                gcn予定数量1_2.Enabled = False
                gcn予定数量1_3.Enabled = False
                gcn予定数量1_4.Enabled = False
                gcn予定数量1_5.Enabled = False
                gcn予定数量2_0.Enabled = False
                gcn予定数量2_1.Enabled = False
                gcn予定数量2_2.Enabled = False
                gcn予定数量2_3.Enabled = False
                gcn予定数量2_4.Enabled = False
                gcn予定数量2_5.Enabled = False
                gcn予定数量3_0.Enabled = False
                gcn予定数量3_1.Enabled = False
                gcn予定数量3_2.Enabled = False
                gcn予定数量3_3.Enabled = False
                gcn予定数量3_4.Enabled = False
                gcn予定数量3_5.Enabled = False
                gcn予定数量4_0.Enabled = False
                gcn予定数量4_1.Enabled = False
                gcn予定数量4_2.Enabled = False
                gcn予定数量4_3.Enabled = False
                gcn予定数量4_4.Enabled = False
                gcn予定数量4_5.Enabled = False
                gcn予定数量5_0.Enabled = False
                gcn予定数量5_1.Enabled = False
                gcn予定数量5_2.Enabled = False
                gcn予定数量5_3.Enabled = False
                gcn予定数量5_4.Enabled = False
                gcn予定数量5_5.Enabled = False
                gcn対象数0.Enabled = False
                gcn対象数1.Enabled = False
                gcn対象数2.Enabled = False
                gcn対象数3.Enabled = False
                gcn対象数4.Enabled = False
                gcn対象数5.Enabled = False
                gcn合計対象数.Enabled = False
                gcn教員数0.Enabled = False
                gcn教員数1.Enabled = False
                gcn教員数2.Enabled = False
                gcn教員数3.Enabled = False
                gcn教員数4.Enabled = False
                gcn教員数5.Enabled = False
                gcn合計教員数.Enabled = False
                gcn食数計0.Enabled = False
                gcn食数計1.Enabled = False
                gcn食数計2.Enabled = False
                gcn食数計3.Enabled = False
                gcn食数計4.Enabled = False
                gcn食数計5.Enabled = False
                gcn合計食数計.Enabled = False

                'ﾎﾞﾀﾝ
                gcbEXCEL表.Enabled = False
                ' The output buttons stay off until a schedule code has been fixed.
                gcbプレビュー.Enabled = False
                gcb印刷.Enabled = False
                gcb終了.Enabled = True
                gcb取消.Enabled = True
                ' The modes differ only in their second guide line: MSG_004 here, MSG_005 once a
                ' code is fixed, and MSG_009 with an empty second line while printing.
                gcf処理内容1.Text = OpeGuide.MSG_001
                gcf処理内容2.Text = OpeGuide.MSG_002
                gcf操作案内1.Text = OpeGuide.MSG_003
                gcf操作案内2.Text = OpeGuide.MSG_004

            ' Locks the schedule number and opens the ranges. Of the quantity grid only column 2
            ' opens, plus the count cells listed.
            Case 実行モード.試案コード決定
                gcnスケジュールNo.Enabled = False
                gcn摘要日年FR.Enabled = True
                gcn摘要日月FR.Enabled = True
                gcn摘要日日FR.Enabled = True
                gcn摘要日年TO.Enabled = True
                gcn摘要日月TO.Enabled = True
                gcn摘要日日TO.Enabled = True
                gcn印刷範囲日FR.Enabled = True
                gcn印刷範囲日TO.Enabled = True
                gcn連番FR.Enabled = True
                gcn連番TO.Enabled = True

                gct印刷学校名.Enabled = True
                gct印刷ｾﾝﾀｰ名.Enabled = True
                '--区分２　しか使用しない。
                gcn対象数0.Enabled = True
                ' The cells enabled in this mode are the same thirteen that Sub_SET_数量 zeroes. An
                ' input cell added here must also be added there and to the 印刷 case.
                gcn教員数0.Enabled = True
                gcn予定数量0_2.Enabled = True
                gcn予定数量1_2.Enabled = True
                gcn予定数量2_2.Enabled = True
                gcn予定数量3_2.Enabled = True
                gcn予定数量4_2.Enabled = True
                gcn予定数量5_2.Enabled = True

                ' Column 3 of the grid, 対象数2 and all 食数計 and 合計 cells stay disabled because
                ' Sub_SET_計算 writes them, which is why only 教員数2 opens in column 2.
                gcn教員数2.Enabled = True
                gcn対象数4.Enabled = True
                gcn教員数4.Enabled = True
                gcn対象数5.Enabled = True
                gcn教員数5.Enabled = True

                ' This block must stay after the enables above: it turns columns 0 and 5 back off
                ' for pattern 1, so moving it earlier would leave those cells editable.
                If ObjToInt(m_ptn_KBN) = 1 Then  '食育は学校幼児なし。
                    gcn対象数0.Enabled = False
                    gcn教員数0.Enabled = False
                    gcn食数計0.Enabled = False
                    gcn対象数5.Enabled = False
                    gcn教員数5.Enabled = False
                    gcn食数計5.Enabled = False


                    gcn対象数0.DisabledBackColor = Color.DimGray
                    gcn教員数0.DisabledBackColor = Color.DimGray
                    gcn食数計0.DisabledBackColor = Color.DimGray

                    gcn対象数5.DisabledBackColor = Color.DimGray
                    gcn教員数5.DisabledBackColor = Color.DimGray
                    gcn食数計5.DisabledBackColor = Color.DimGray
                End If


                'ﾎﾞﾀﾝ
                gcbEXCEL表.Enabled = True
                ' Excel, preview and print become available together once a code is fixed.
                gcbプレビュー.Enabled = True
                gcb印刷.Enabled = True
                gcb終了.Enabled = True
                gcb取消.Enabled = True
                gcf処理内容1.Text = OpeGuide.MSG_001
                gcf処理内容2.Text = OpeGuide.MSG_002
                gcf操作案内1.Text = OpeGuide.MSG_003
                gcf操作案内2.Text = OpeGuide.MSG_005

            ' Everything, 終了 and 取消 included, is locked while printing, so the form cannot be
            ' closed or reset mid-run.
            Case 実行モード.印刷

                ' 印刷 disables the same cells that 試案コード決定 enabled and leaves DisabledBackColor as
                ' it was.
                gcnスケジュールNo.Enabled = False
                gcn摘要日年FR.Enabled = False
                gcn摘要日月FR.Enabled = False
                gcn摘要日日FR.Enabled = False
                gcn摘要日年TO.Enabled = False
                gcn摘要日月TO.Enabled = False
                gcn摘要日日TO.Enabled = False
                gcn印刷範囲日FR.Enabled = False
                gcn印刷範囲日TO.Enabled = False
                gcn連番FR.Enabled = False
                gcn連番TO.Enabled = False
                gct印刷学校名.Enabled = False
                gct印刷ｾﾝﾀｰ名.Enabled = False

                '--区分２　しか使用しない。
                gcn対象数0.Enabled = False
                gcn教員数0.Enabled = False
                gcn予定数量0_2.Enabled = False
                gcn予定数量1_2.Enabled = False
                gcn予定数量2_2.Enabled = False
                gcn予定数量3_2.Enabled = False
                gcn予定数量4_2.Enabled = False
                gcn予定数量5_2.Enabled = False

                gcn教員数2.Enabled = False
                gcn対象数4.Enabled = False
                gcn教員数4.Enabled = False
                gcn対象数5.Enabled = False
                gcn教員数5.Enabled = False

                'ﾎﾞﾀﾝ
                gcbEXCEL表.Enabled = False
                gcbプレビュー.Enabled = False
                gcb印刷.Enabled = False
                gcb終了.Enabled = False
                gcb取消.Enabled = False
                gcf処理内容1.Text = OpeGuide.MSG_001
                gcf処理内容2.Text = OpeGuide.MSG_002
                gcf操作案内1.Text = OpeGuide.MSG_009
                gcf操作案内2.Text = String.Empty


        End Select

        ' Repaints at once so the new enabled states and guide text show before control goes back
        ' to the caller.
        Me.Refresh()

    End Sub

#End Region

#Region "数量・食数"
    ''' <summary>
    ''' 数量と食数の区分２（学年別人数・教員数）と入力できる対象数・教員数を 0 にし、食数を計算し直す
    ''' </summary>
    Private Sub Sub_SET_数量()
        ' These are the thirteen cells that 試案コード決定 enables, so each editable quantity and count
        ' starts at 0 whatever the pattern, including the column 0 and 5 cells that pattern 1
        ' locks.
        For Each gcnWork As GrapeCity.Win.Editors.GcNumber In {gcn予定数量0_2, gcn予定数量1_2, gcn予定数量2_2, gcn予定数量3_2, gcn予定数量4_2, gcn予定数量5_2,
                                                              gcn対象数0, gcn教員数0, gcn教員数2, gcn対象数4, gcn教員数4, gcn対象数5, gcn教員数5}
            gcnWork.Value = 0
        Next
        ' Recomputing right after zeroing makes column 3 of the grid, 対象数2, every 食数計 cell and the
        ' totals 0 as well.
        Call Sub_SET_計算()
    End Sub

    ''' <summary>
    ''' 食数計の計算：児童の対象数は学年別人数の計（区分３は２学年ずつの計）、食数計 = 対象数 + 教員数、合計は各列の計
    ''' </summary>
    Private Sub Sub_SET_計算()
        ' Each grade value in column 2 is read once into this array, and the pair sums and the
        ' 対象数2 total are all built from it.
        Dim dec学年() As Decimal = {ObjToDec(gcn予定数量0_2.Value), ObjToDec(gcn予定数量1_2.Value), ObjToDec(gcn予定数量2_2.Value),
                                    ObjToDec(gcn予定数量3_2.Value), ObjToDec(gcn予定数量4_2.Value), ObjToDec(gcn予定数量5_2.Value)}
        ' Rows 0-1, 2-3 and 4-5 are paired into rows 1, 3 and 5 of column 3. For example, grades
        ' of 30, 31, 32, 33, 34 and 35 give 61, 65 and 69, and 対象数2 becomes 195.
        gcn予定数量1_3.Value = dec学年(0) + dec学年(1)
        gcn予定数量3_3.Value = dec学年(2) + dec学年(3)
        gcn予定数量5_3.Value = dec学年(4) + dec学年(5)
        ' This write must come before the loop, because the loop reads 対象数2 back from the control
        ' to build 食数計2 and the totals.
        gcn対象数2.Value = dec学年.Sum()

        Dim gcn対象数() As GrapeCity.Win.Editors.GcNumber = {gcn対象数0, gcn対象数1, gcn対象数2, gcn対象数3, gcn対象数4, gcn対象数5}
        Dim gcn教員数() As GrapeCity.Win.Editors.GcNumber = {gcn教員数0, gcn教員数1, gcn教員数2, gcn教員数3, gcn教員数4, gcn教員数5}
        Dim gcn食数計() As GrapeCity.Win.Editors.GcNumber = {gcn食数計0, gcn食数計1, gcn食数計2, gcn食数計3, gcn食数計4, gcn食数計5}
        Dim dec対象計 As Decimal = 0, dec教員計 As Decimal = 0
        ' For each column, 食数計 is 対象数 plus 教員数, so 195 and 10 in column 2 give 205. The totals add
        ' all six columns, so a disabled column still counts whatever value it holds.
        For i As Integer = 0 To 5
            dec対象計 += ObjToDec(gcn対象数(i).Value)
            dec教員計 += ObjToDec(gcn教員数(i).Value)
            gcn食数計(i).Value = ObjToDec(gcn対象数(i).Value) + ObjToDec(gcn教員数(i).Value)
        Next
        ' 合計食数計 is the sum of the two running totals, which equals the sum of the six 食数計 cells.
        gcn合計対象数.Value = dec対象計
        gcn合計教員数.Value = dec教員計
        gcn合計食数計.Value = dec対象計 + dec教員計
    End Sub
#End Region

#Region "DataTable"
    ''' <summary>
    ''' Builds an empty table laid out like the print rows. Most value columns are String, so
    ''' numbers go in already formatted. Only YMD and 出力日 are DateTime, and only PAGENO, PAGE, NO
    ''' and LASTNO are Integer.
    ''' </summary>
    Private Function Fnc_Create_PrintDT() As DataTable
        Dim objDT As DataTable
        Using objWork As DataTable = New DataTable

            ' YMD keeps the date as DateTime, while NEN, TSUKI, NICHI and YOUBI are String, so
            ' date parts must be formatted before they are put in.
            objWork.Columns.Add("KONNM1", GetType(String))
            objWork.Columns.Add("KONNM2", GetType(String))
            objWork.Columns.Add("YMD", GetType(DateTime))
            objWork.Columns.Add("NEN", GetType(String))
            objWork.Columns.Add("TSUKI", GetType(String))
            objWork.Columns.Add("NICHI", GetType(String))
            objWork.Columns.Add("YOUBI", GetType(String))
            objWork.Columns.Add("KONKBRENBAN", GetType(String))

            ' 出力日 is the only DateTime column besides YMD, and PAGENO and PAGE are the first
            ' Integer columns.
            objWork.Columns.Add("出力日", GetType(DateTime))
            objWork.Columns.Add("SCHNM", GetType(String))
            objWork.Columns.Add("CENNM", GetType(String))
            objWork.Columns.Add("PAGENO", GetType(Integer))
            objWork.Columns.Add("PAGE", GetType(Integer))
            objWork.Columns.Add("PTNNM1", GetType(String))
            objWork.Columns.Add("NINZU1", GetType(String))
            objWork.Columns.Add("PTNNM2", GetType(String))
            objWork.Columns.Add("NINZU2", GetType(String))
            objWork.Columns.Add("NINZUKEI", GetType(String))
            objWork.Columns.Add("NO", GetType(Integer))
            objWork.Columns.Add("LASTNO", GetType(Integer))
            objWork.Columns.Add("FODNM", GetType(String))
            objWork.Columns.Add("SIRNM", GetType(String))
            ' The columns ending in _1 and _2 form matching sets of SHOMI, SIYO, TANI, TANKA,
            ' SOSIYO and SOKINGK, so a row carries two parallel sets of these values.
            objWork.Columns.Add("SHOMI_1", GetType(String))
            objWork.Columns.Add("SIYO_1", GetType(String))
            objWork.Columns.Add("TANI_1", GetType(String))
            objWork.Columns.Add("TANKA_1", GetType(String))
            objWork.Columns.Add("SOSIYO_1", GetType(String))
            objWork.Columns.Add("SOKINGK_1", GetType(String))
            objWork.Columns.Add("SHOMI_2", GetType(String))
            objWork.Columns.Add("SIYO_2", GetType(String))
            objWork.Columns.Add("TANI_2", GetType(String))
            objWork.Columns.Add("TANKA_2", GetType(String))
            objWork.Columns.Add("SOSIYO_2", GetType(String))
            objWork.Columns.Add("SOKINGK_2", GetType(String))


            ' The GOKEI and KEI total columns are String as well, so any arithmetic on them must
            ' be done before the formatted results are written.
            objWork.Columns.Add("GOKEISIYO", GetType(String))
            objWork.Columns.Add("GOKEITANI", GetType(String))
            objWork.Columns.Add("GOKEIKINGK", GetType(String))
            objWork.Columns.Add("SIYOKEI_1", GetType(String))
            objWork.Columns.Add("TANKAKEI_1", GetType(String))
            objWork.Columns.Add("SOKINGK1_1", GetType(String))
            objWork.Columns.Add("SIYOKEI_2", GetType(String))
            objWork.Columns.Add("TANKAKEI_2", GetType(String))
            objWork.Columns.Add("SOKINGK1_2", GetType(String))
            objWork.Columns.Add("GOKEIKINGKKEI", GetType(String))

            ' Copy gives a separate table with the same columns, so the returned table outlives
            ' the Using block that disposes objWork.
            objDT = objWork.Copy

        End Using

        ' The returned table has all the columns but no rows, ready for the print rows to be
        ' added.
        Return objDT

    End Function

#End Region

End Class

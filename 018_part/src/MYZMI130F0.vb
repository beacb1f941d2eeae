' Builds an Excel export of the planned and implemented menu table. The user supplies a year,
' month, menu schedule code, target code and three print options. On load, fixed parameters are
' read into PobjWKFDPARAF, and startup stops unless the operation pattern is 0. The body is then
' filled with defaults derived from those parameters. Enter validates the current field and moves
' focus to the next. F3, F9 and F10 press the Excel, clear and exit buttons. Before output,
' Fnc_CHK_Body repeats the four field checks, a stored procedure fills a DataTable, and
' MYZMI130_EC0 exports it.
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsControls
Imports ItsCustom

Public Class MYZMI130F0

#Region "帳票範囲指定"

#Region "宣言"
    'Body部の先頭コントロール
    Private PobjTopControl As Control

    ''' <summary>
    ''' Message item shown when the schedule code has no matching row for the entered year and
    ''' month, whether the lookup found nothing or failed.
    ''' </summary>
    Private Const NMLMSG054 As String = "該当する試案スケジュールがありません。 "

    ' タイトル文字
    Private Const CstrTitleText As String = "予定及び実施献立表"

    '操作案内メッセージ
    Private Class OpeGuide
        Public Const MSG_001 As String = "一ヶ月分、週単位に作成されます。"
        Public Const MSG_002 As String = "食品名は略名・正式名が選べます。"
        Public Const MSG_003 As String = "昼のみの印刷となります（選択献立"
        Public Const MSG_004 As String = "は使用できません）"
        Public Const MSG_005 As String = "集計中です。しばらくお待ちください。"
    End Class

    Private Enum 食品名区分
        略名 = 0
        ひらがな = 1
        正式名 = 2
    End Enum

    ''' <summary>
    ''' Values are passed to the exporter's 人数予定量表示 property according to the print radio buttons.
    ''' </summary>
    Private Enum 人数予定量表示区分
        印字する = 0
        印字しない = 1
    End Enum

    ''' <summary>
    ''' Sub_DB_SetParam sends the same numbers as literals: 0 when する is checked, 1 when しない is
    ''' checked.
    ''' </summary>
    Private Enum アレルギー表示区分
        する = 0
        しない = 1
    End Enum

    ''' <summary>
    ''' Filled by Fnc_INI_Program and read by Sub_CLR_Body, which takes the default year and month
    ''' from it.
    ''' </summary>
    Private PobjWKFDPARAF As WKFDPARAF
    Private Structure WKFDPARAF
        Dim センター名 As String
        Dim 翌年_年 As Integer
        Dim 翌年_月 As Integer
        Dim 対象区分 As Integer
    End Structure

    ''' <summary>
    ''' Set when initialization fails, so that Form_FormClosing closes without asking for
    ''' confirmation.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False

    ''' <summary>
    ''' Cleared after each key preview, so the F10 test in ProcessKeyPreview is made afresh for each
    ''' message.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    Private _コマンドライン引数() As String
    ''' <summary>
    ''' Stores and returns the array assigned by the caller, without any processing.
    ''' </summary>
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数
        End Get
        Set(ByVal value As String())
            _コマンドライン引数 = value
        End Set
    End Property


#End Region


#Region "プログラム制御"
    'エラーデータ
    Private Const CdtmErr_日付 As Date = #1/1/1900#
    '制御モード PG制御中:1 PG制御外:0
    Private Enum ProcessMode As Integer
        [End] = 0
        Begin = 1
    End Enum

    '制御状態 On:1 Off:0
    Private Enum ProcessState As Integer
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>
    ''' Starts at Off, the enum's zero value. Fnc_ControlPracticable turns it on while an Excel or
    ''' clear action runs.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

#Region "プログラム制御メソッド"
    ''' <summary>
    ''' Returns MsgDspErr when 対象区分 is not 0. If GetFDPARAF does not return OK, the cleared values
    ''' remain, so 対象区分 stays 0 and startup continues with year and month 0.
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns
        Dim rtn As SysConst.Returns


        '項目クリア処理（管理情報）
        Sub_CLR_WKFDPARAF()

        '管理情報EntityのインスタンスNEW               
        Using objFD = New ItsEntity.FDPARAF
            Using objMT = New ItsCustom.Master
                rtn = objMT.GetFDPARAF(ItsCustom.Master.パラメータ取得区分.固定, objFD)
                If (rtn = SysConst.Returns.OK) Then
                    'パラメータ情報取得
                    PobjWKFDPARAF.センター名 = objFD.PARCNAME
                    PobjWKFDPARAF.翌年_年 = objFD.PARYY2
                    PobjWKFDPARAF.翌年_月 = objFD.PARMM2
                    PobjWKFDPARAF.対象区分 = SysValope.ObjToInt(objFD.PARTAISYOKBN)
                End If
            End Using
        End Using

        '運用パターンチェック
        If Not (PobjWKFDPARAF.対象区分 = 0) Then
            ' 運用パターンがPtn0以外の場合は、終了
            SysMsg.MessageID = SysMsg.ID.何らかのメッセージ管理番号
            SysMsg.MessageItem1 = "運用パターンが違います｡管理情報をご確認ください。"
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            Return SysConst.Returns.MsgDspErr
        End If

        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' Registers the three function keys that GcShortcut1_ShortcutKeyDown maps to buttons.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' Keys are handled only when this form is the application's active form. Otherwise the
        ' event is left unhandled.
        If ActiveForm Is Me Then
            Select Case e.KeyCode
                Case Keys.F3 : gcbExcel.PerformClick()
                Case Keys.F9 : gcb取消.PerformClick()
                Case Keys.F10 : gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the export under the busy guard. If Begin reports On, another action owns the state, so
    ''' the handler leaves without calling End. The Finally block resets the state even when the
    ''' export throws, and the outer Catch then shows the error.
    ''' </summary>
    Private Sub gcbEXCEL_Click(sender As Object, e As EventArgs) Handles gcbExcel.Click

        Try

            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then
                Exit Sub
            End If

            Try
                Sub_ACT_EXCEL出力()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same guard pattern as the Excel button, so clearing cannot start while an export is running.
    ''' </summary>
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If (Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On) Then
                Exit Sub
            End If

            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Intercepts F10 from child controls when the message code is 260, and closes the form, which
    ''' asks for confirmation in Form_FormClosing. Every key message is then passed on to the base
    ''' implementation.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean

        'F10キーの処理
        If (m.WParam = CType(Keys.F10, IntPtr)) AndAlso (isF10_Processed = False) AndAlso (m.Msg = 260) Then
            Sub_ACT_終了()
        End If

        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)

    End Function

    ''' <summary>
    ''' On an initialization error the form sets the flag and closes at once, so none of the body
    ''' setup runs.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            '初期処理
            If (Fnc_INI_Program() <> SysConst.Returns.OK) Then
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If

            ' コントロールの書式設定を初期化する
            ControlSettings.SetIniForm(Me, GcStylePlus1)

            'ショートカット定義
            Sub_INI_Shortcut()

            ' タイトル
            Me.Text = Common.FormTitle
            ' フォームタイトルの設定
            TitleContainerCtrl1.TitleText = "予定及び実施献立表 作成"

            'Body部クリア
            Sub_CLR_Body()
            ' Body部入力可能に
            cntBody.Enabled = True
            '画面表示
            Me.Show()
            Me.Focus()

            'フォーカス設定
            PobjTopControl = gcn作成年
            PobjTopControl.Focus()

            ControlSettings.SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Marks every form-level KeyDown as handled. The form receives these while KeyPreview is True,
    ''' which happens only while a guarded action runs, so keys pressed then are swallowed.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            e.Handled = True        'キーイベントを無効にする

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Another handler may already have cancelled the close. In that case neither
            ' confirmation nor disposal happens.
            If e.Cancel = True Then Exit Sub

            If FLG_起動エラー = True Then
                Sub_Dispose()
                Exit Sub
            End If

            If (AskMsg.MessageDsp(AskMsg.種別.終了確認, Common.ProgramName) = Windows.Forms.DialogResult.OK) Then
                Sub_Dispose()
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub


    ''' <summary>
    ''' Double-clicking the schedule code opens the schedule search.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcn献立スケジュールNo.DoubleClick

        Try

            If sender Is gcn献立スケジュールNo Then
                Sub_ACT_検索()
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Handles only Enter. Each field is validated, and focus moves on only if the check passes:
    ''' year, month, schedule code, target code, then the checked member of each radio group (food
    ''' name, allergy, print), then the Excel button. Because focus changes do not alter sender, at
    ''' most one branch runs per key.
    ''' </summary>
    Private Sub Body_Controls_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        gcn作成年.KeyDown, gcn作成月.KeyDown, gcn献立スケジュールNo.KeyDown, _
        gcn対象コード.KeyDown, gcc印字する.KeyDown, gcc印字しない.KeyDown,
        gcc略名.KeyDown, gccひらがな.KeyDown, gcc正式名.KeyDown, gccする.KeyDown, gccしない.KeyDown

        Dim rtn As SysConst.Returns

        Try

            If e.KeyCode <> Keys.Enter Then Exit Sub      'キーコードがEnter以外は、何もしない

            e.Handled = True        'キーイベントを無効にする

            Try
                ' 制約処理
                If (sender Is gcn作成年) Then
                    rtn = Fnc_CHK_作成年()
                    If (rtn <> SysConst.Returns.OK) Then Exit Sub

                    gcn作成月.Focus()
                End If

                If (sender Is gcn作成月) Then
                    ' The year/month date check is skipped here. The combined date is validated
                    ' only when Fnc_CHK_Body runs before output.
                    rtn = Fnc_CHK_作成月(bln日付チェック:=False)
                    If (rtn <> SysConst.Returns.OK) Then Exit Sub

                    gcn献立スケジュールNo.Focus()
                End If


                If (sender Is gcn献立スケジュールNo) Then

                    rtn = Fnc_CHK_献立スケジュールNO(blnDspMessage:=True)
                    If (rtn <> SysConst.Returns.OK) Then Exit Sub

                    gcn対象コード.Focus()
                End If

                If (sender Is gcn対象コード) Then
                    rtn = Fnc_CHK_対象コード()
                    If (rtn <> SysConst.Returns.OK) Then Exit Sub
                    ' Focus goes to whichever food-name option is currently checked, rather than
                    ' always the first one.
                    If (gcc略名.Checked = True) Then
                        gcc略名.Focus()
                    ElseIf (gccひらがな.Checked = True) Then
                        gccひらがな.Focus()
                    Else
                        gcc正式名.Focus()
                    End If
                End If

                If (sender Is gcc略名 Or sender Is gccひらがな Or sender Is gcc正式名) Then
                    If (gccする.Checked = True) Then
                        gccする.Focus()
                    Else
                        gccしない.Focus()
                    End If
                End If

                If (sender Is gccする Or sender Is gccしない) Then
                    If (gcc印字する.Checked = True) Then
                        gcc印字する.Focus()
                    Else
                        gcc印字しない.Focus()
                    End If
                End If

                If (sender Is gcc印字する Or sender Is gcc印字しない) Then
                    gcbExcel.Focus()
                End If


            Finally
                ' Runs even when a check fails, so the text of the newly focused or still focused
                ' field is selected.
                ControlSettings.SelectText(Me)
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try

    End Sub

    Private Sub Sub_Dispose()
        '-------------------------------------------------------------------------------
        '     機能：後処理（メモリの解放）
        '  戻り値：なし
        ' 機能説明：
        '     備考：
        '-------------------------------------------------------------------------------


    End Sub

    ''' <summary>
    ''' Guards against overlapping actions. Begin returns On if an action is already running.
    ''' Otherwise it marks the state On, enables KeyPreview, shows the wait cursor and returns Off.
    ''' End runs DoEvents before setting the state back to Off, so clicks queued during the work are
    ''' dispatched while the state is still On and are rejected.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        '-------------------------------------------------------------------------------
        '     機能：プログラム制御
        '  戻り値：制御状態
        ' 機能説明：イベント発生時に前イベント処理中は処理抜け（重複処理排除）
        '     備考：
        '-------------------------------------------------------------------------------

        If (enmMode = ProcessMode.Begin) Then
            If (_ProcessState = ProcessState.On) Then
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On
                KeyPreview = True
                Cursor = Cursors.WaitCursor
                Refresh()
            End If

        ElseIf (enmMode = ProcessMode.End) Then
            Cursor = Cursors.Default
            Application.DoEvents()
            KeyPreview = False
            _ProcessState = ProcessState.Off
        End If

        Return ProcessState.Off

    End Function

#End Region

#Region "処理部（画面）"

    ''' <summary>
    ''' Acts only when the schedule code field is active. If both year and month are 0, all
    ''' schedules are listed. Otherwise the search is filtered by the entered year and month, with a
    ''' zero passed for whichever one is empty. On OK the chosen code and name are written back and
    ''' focus moves to the target code.
    ''' </summary>
    Private Sub Sub_ACT_検索()

        Dim rtn As SysConst.Returns_Search

        rtn = SysConst.Returns_Search.該当データなし

        If (Me.ActiveControl Is gcn献立スケジュールNo) Then
            '検索処理
            Dim 試案コード As Integer = 0
            Dim 作成日 As String = String.Empty
            Dim 試案名 As String = String.Empty

            Using objSearch As New ItsSearch.Search
                If (SysValope.ObjToInt(gcn作成年.Value) = 0) And (SysValope.ObjToInt(gcn作成月.Value) = 0) Then
                    rtn = objSearch.search献立試案一覧(ItsSearch.Search.ELRENOR017区分.全て, 試案コード, 作成日, 試案名)
                Else
                    rtn = objSearch.search献立試案一覧(SysValope.ObjToInt(gcn作成年.Value), SysValope.ObjToInt(gcn作成月.Value), 試案コード, 作成日, 試案名)
                End If
            End Using

            If (rtn = SysConst.Returns_Search.OK) Then
                gcn献立スケジュールNo.Value = 試案コード
                gcr献立スケジュール名.Text = 試案名
                gcn対象コード.Focus()
            End If

        End If

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Validates all fields first. The first guide label shows MSG_005 during processing, and
    ''' Finally restores the four guide texts whatever the outcome. No data shows the no-data
    ''' message. Any other database result shows the Excel error message.
    ''' </summary>
    Private Sub Sub_ACT_EXCEL出力()

        'チェック処理
        If (Fnc_CHK_Body() = SysConst.Returns.OK) Then

            Try

                gcf操作案内1.Text = OpeGuide.MSG_005
                gcf操作案内2.Text = String.Empty
                gcf操作案内3.Text = String.Empty
                gcf操作案内4.Text = String.Empty

                Dim eErr As Returns
                Using dt As System.Data.DataTable = New DataTable
                    eErr = Fnc_DB_Get予定及び実施献立表(dt)
                    Select Case eErr
                        Case Returns.OK
                            Using exp = New MYZMI130_EC0
                                ' Starts at 0, the 印字する value, so it stays at that value if
                                ' neither print option is checked.
                                Dim 人数予定量表示オプション As Integer = 0
                                If (gcc印字する.Checked = True) Then
                                    人数予定量表示オプション = 人数予定量表示区分.印字する
                                ElseIf (gcc印字しない.Checked = True) Then
                                    人数予定量表示オプション = 人数予定量表示区分.印字しない
                                End If
                                exp.人数予定量表示 = 人数予定量表示オプション

                                Dim eExport As Returns = exp.Export(dt)
                                If (eExport <> Returns.OK) Then
                                    ' Excelファイルの保存作成に失敗しました。
                                End If
                            End Using


                        Case Returns.該当データなし
                            ' 該当する試案スケジュールがありません。
                            SysMsg.MessageID = SysMsg.ID.該当データなし
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()

                        Case Else
                            ' Excelファイルの保存作成に失敗しました。
                            SysMsg.MessageID = SysMsg.ID.ビジネスロジックココから
                            SysMsg.MessageItem1 = "Ｅｘｃｅｌファイルの保存終了時にエラーが発生しました。"
                            SysMsg.MessageItem2 = "ExcelClose"
                            SysMsg.MessageDsp()

                    End Select
                End Using

            Finally
                gcf操作案内1.Text = OpeGuide.MSG_001
                gcf操作案内2.Text = OpeGuide.MSG_002
                gcf操作案内3.Text = OpeGuide.MSG_003
                gcf操作案内4.Text = OpeGuide.MSG_004
            End Try

        End If

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Clearing happens only when the user confirms. The body is reset to the parameter defaults
    ''' and focus returns to the year field.
    ''' </summary>
    Private Sub Sub_ACT_取消()

        If (AskMsg.MessageDsp(AskMsg.種別.クリア確認, Common.ProgramName) = Windows.Forms.DialogResult.OK) Then

            Sub_CLR_Body()

            gcn作成年.Focus()

            gcf操作案内1.Text = OpeGuide.MSG_001
            gcf操作案内2.Text = OpeGuide.MSG_002
            gcf操作案内3.Text = OpeGuide.MSG_003
            gcf操作案内4.Text = OpeGuide.MSG_004
        End If

        ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs the checks in input order and stops at the first failure. Each check shows its own
    ''' message and focuses its field, so this function only reports MsgDspErr.
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        Dim rtn As SysConst.Returns

        '作成年
        rtn = Fnc_CHK_作成年()
        If (rtn <> SysConst.Returns.OK) Then
            Return SysConst.Returns.MsgDspErr
        End If

        '作成月
        rtn = Fnc_CHK_作成月(True)
        If (rtn <> SysConst.Returns.OK) Then
            Return SysConst.Returns.MsgDspErr
        End If

        rtn = Fnc_CHK_献立スケジュールNO(blnDspMessage:=True)
        If (rtn <> SysConst.Returns.OK) Then
            Return SysConst.Returns.MsgDspErr
        End If

        '対象コード
        rtn = Fnc_CHK_対象コード()
        If (rtn <> SysConst.Returns.OK) Then
            Return SysConst.Returns.MsgDspErr
        End If

        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' A value of 0, whether empty or converted as zero, is treated as missing.
    ''' </summary>
    Private Function Fnc_CHK_作成年() As SysConst.Returns
        '作成年チェック
        If (SysValope.ObjToInt(gcn作成年.Value) = 0) Then
            gcn作成年.Focus()
            SysMsg.MessageID = SysMsg.ID.必須チェック
            SysMsg.MessageItem1 = "作成年"
            SysMsg.MessageDsp()
            Return SysConst.Returns.MsgDspErr
        End If
    End Function

    ''' <summary>
    ''' With bln日付チェック True, the year and month must also convert to a date through V8IntTryToDate.
    ''' On failure, focus goes to the year field. 開始日 only receives the converted value.
    ''' </summary>
    Private Function Fnc_CHK_作成月(ByVal bln日付チェック As Boolean) As SysConst.Returns

        Dim 作成月 As Integer
        Dim 開始日 As Date

        作成月 = SysValope.ObjToInt(gcn作成月.Value)

        If (作成月 = 0) Then
            gcn作成月.Focus()
            SysMsg.MessageID = SysMsg.ID.必須チェック
            SysMsg.MessageItem1 = "作成月"
            SysMsg.MessageDsp()
            Return SysConst.Returns.MsgDspErr
        End If

        If (bln日付チェック = True) Then
            If (SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn作成年.Value), 作成月, 開始日) <> SysConst.Returns.OK) Then
                gcn作成年.Focus()
                SysMsg.MessageID = SysMsg.ID.日付チェック
                SysMsg.MessageItem1 = "年月"
                SysMsg.MessageDsp()
                Return SysConst.Returns.MsgDspErr
            End If
        End If

    End Function

    ''' <summary>
    ''' The name label is cleared first, so it stays empty whenever the code is 0 or the lookup
    ''' fails. With blnDspMessage False, the same checks run silently, which Sub_CLR_Body uses to
    ''' fill the name at start.
    ''' </summary>
    Private Function Fnc_CHK_献立スケジュールNO(ByVal blnDspMessage As Boolean) As SysConst.Returns

        Dim 試案コード As Integer = SysValope.ObjToInt(gcn献立スケジュールNo.Value)
        Dim str試案名 As String = String.Empty

        gcr献立スケジュール名.Text = String.Empty

        '試案コードが入力されていない場合
        If (試案コード = 0) Then
            If (blnDspMessage = True) Then
                gcn献立スケジュールNo.Focus()
                SysMsg.MessageID = SysMsg.ID.必須チェック
                SysMsg.MessageItem1 = "試案コード"
                SysMsg.MessageDsp()
            End If
            Return SysConst.Returns.MsgDspErr
        End If

        If (Fnc_DB_Check献立試案日別ファイル(str試案名) = SysConst.Returns.OK) Then
            gcr献立スケジュール名.Text = str試案名
        Else
            If (blnDspMessage = True) Then
                gcn献立スケジュールNo.Focus()
                SysMsg.MessageID = SysMsg.ID.該当なしムード
                SysMsg.MessageItem1 = NMLMSG054
                SysMsg.MessageItem2 = CstrTitleText
                SysMsg.MessageDsp()
            End If
            Return SysConst.Returns.MsgDspErr
        End If

        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' Treats both 0 and an empty value as missing, then shows a business required-field message
    ''' with the title.
    ''' </summary>
    Private Function Fnc_CHK_対象コード() As SysConst.Returns
        If (gcn対象コード.Value = 0) _
            Or (gcn対象コード.Value Is Nothing) Then
            SysMsg.MessageID = SysMsg.ID.必須チェック_業務
            SysMsg.MessageItem1 = "対象コードなし"
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            gcn対象コード.Focus()
            Return SysConst.Returns.MsgDspErr
        End If

        Return SysConst.Returns.OK
    End Function
#End Region

#Region "DB処理部"

    ''' <summary>
    ''' Looks up the schedule by code, year and month on the default connection. On OK, the name
    ''' comes from SIANNAME in the first row, with trailing spaces trimmed. No data and other
    ''' failures are returned as distinct codes.
    ''' </summary>
    Private Function Fnc_DB_Check献立試案日別ファイル(ByRef str試案名 As String) As SysConst.Returns

        Using objDA As New DataAccess()
            Using objParam As New DataParam_SQLServer
                Dim 試案コード As Integer = SysValope.ObjToInt(gcn献立スケジュールNo.Value)
                objParam.Add_In("@i試案コード", 試案コード)
                objParam.Add_In("@i指定年", SysValope.ObjToInt(gcn作成年.Value))
                objParam.Add_In("@i指定月", SysValope.ObjToInt(gcn作成月.Value))
                Using dttData As New DataTable
                    Select Case objDA.SP_GetData("MYZMI130S000Get献立試案日別ファイル", objParam, dttData)
                        Case SysConst.Returns.OK
                            Dim dtrData As DataRow = dttData.Rows(0)
                            str試案名 = SysValope.ObjToStr(dtrData("SIANNAME")).TrimEnd
                        Case SysConst.Returns.該当データなし
                            Return SysConst.Returns.該当データなし
                        Case Else
                            Return SysConst.Returns.MsgDspErr
                    End Select

                End Using
            End Using
        End Using

        Return SysConst.Returns.OK

    End Function

    ''' <summary>
    ''' Uses the アップサイザ connection, unlike the schedule lookup. The caller's table is filled
    ''' directly, and only the result code is mapped here.
    ''' </summary>
    Private Function Fnc_DB_Get予定及び実施献立表(ByRef dttData As DataTable) As SysConst.Returns

        Using objDA As New DataAccess(DataAccess.DBConnection.アップサイザ)
            Using objParam As New DataParam_SQLServer

                Sub_DB_SetParam(objParam)
                Select Case objDA.SP_GetData("MYZMI130S100Get対象データ", objParam, dttData)
                    Case SysConst.Returns.OK
                    Case SysConst.Returns.該当データなし
                        Return SysConst.Returns.該当データなし
                    Case Else
                        Return SysConst.Returns.MsgDspErr
                End Select

            End Using
        End Using

        Return SysConst.Returns.OK


    End Function

    ''' <summary>
    ''' The item list is cleared before adding, so any earlier parameters are dropped. If no
    ''' food-name option is checked, 0 is sent, the same value as 略名.
    ''' </summary>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)

        Dim 食品名区分_ As Integer = 0
        If (gcc略名.Checked = True) Then
            食品名区分_ = 食品名区分.略名
        ElseIf (gccひらがな.Checked = True) Then
            食品名区分_ = 食品名区分.ひらがな
        ElseIf (gcc正式名.Checked = True) Then
            食品名区分_ = 食品名区分.正式名
        End If

        Dim アレルギー表示区分_ As Integer = 0
        If (gccする.Checked = True) Then
            アレルギー表示区分_ = 0
        ElseIf (gccしない.Checked = True) Then
            アレルギー表示区分_ = 1
        End If

        objParam.Item.Clear()
        objParam.Add_In("@i試案コード", SysValope.ObjToInt(gcn献立スケジュールNo.Value))
        objParam.Add_In("@i作成年", SysValope.ObjToInt(gcn作成年.Value))
        objParam.Add_In("@i作成月", SysValope.ObjToInt(gcn作成月.Value))
        objParam.Add_In("@i対象区分", SysValope.ObjToInt(gcn対象コード.Value))
        objParam.Add_In("@i食品名区分", 食品名区分_)
        objParam.Add_In("@iｱﾚﾙｷﾞｰ表示区分", アレルギー表示区分_)

    End Sub

#End Region

#Region "画面クリア処理"

    ''' <summary>
    ''' Resets the body to defaults. Year and month come from the parameter record. The schedule
    ''' code is built from the year text, the month padded to two digits, and a trailing 1. For
    ''' example, year 1234 and month 5 give "1234" &amp; "05" &amp; "1", which is 1234051.
    ''' </summary>
    Private Sub Sub_CLR_Body()

        '作成年月（管理情報より取得)
        gcn作成年.Value = PobjWKFDPARAF.翌年_年
        gcn作成月.Value = PobjWKFDPARAF.翌年_月

        '献立スケジュールNo
        Dim 試案コード As Integer = SysValope.ObjToInt(CType(PobjWKFDPARAF.翌年_年, String) & PobjWKFDPARAF.翌年_月.ToString("00") & "1")
        gcn献立スケジュールNo.Value = 試案コード
        ' Runs silently to show the default schedule's name, or to leave it blank if no such
        ' schedule exists.
        Fnc_CHK_献立スケジュールNO(blnDspMessage:=False)

        '対象コード（初期表示時には、2：児童　としておく。)
        gcn対象コード.Value = 2

        '略名の初期表示
        gcc略名.Checked = True

        '「す　る」の初期表示
        gccする.Checked = True

        '「印字する」の初期表示
        gcc印字する.Checked = True

        gcf操作案内1.Text = OpeGuide.MSG_001
        gcf操作案内2.Text = OpeGuide.MSG_002
        gcf操作案内3.Text = OpeGuide.MSG_003
        gcf操作案内4.Text = OpeGuide.MSG_004

    End Sub
#End Region

#Region "WKFDPARAF項目クリア"

    ''' <summary>
    ''' Resets the parameter record before each read, so a failed read leaves empty text and zeros.
    ''' </summary>
    Private Sub Sub_CLR_WKFDPARAF()

        PobjWKFDPARAF.センター名 = String.Empty
        PobjWKFDPARAF.翌年_年 = 0
        PobjWKFDPARAF.翌年_月 = 0
        PobjWKFDPARAF.対象区分 = 0

    End Sub

#End Region

#End Region

End Class

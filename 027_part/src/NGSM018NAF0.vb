' Collects a target code, schedule number, print year, month and day range, and display options,
' then checks them and passes rows from a stored procedure to NGSM018NA_EC0 for Excel export. At
' load, Fnc_INI_Program reads the parameter record into PobjWKFDPARAF and builds the category
' guide, and Sub_CLR_Body then fills defaults from the next-month values. Pressing Enter moves
' from field to field and checks each one, while F3, F9 and F10 trigger the buttons. The button
' handlers go through Fnc_ControlPracticable, whose _ProcessState flag turns away a second action
' while one is running. The schedule check both queries the database and, in one mode, rewrites
' the print date fields from the rows it returns.
Imports ItsAppBase
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch
Imports ItsControls
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports GrapeCity.Win.Common
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Containers

Public Class NGSM018NAF0
#Region "定数"
    ''' <summary>
    ''' Used as the window caption, as the title bar text and as the item text in several
    ''' confirmation and error messages.
    ''' </summary>
    Private Const CstrTitleText As String = "献立表(案)複合表示作成"

    'Message リソース
    Private Class OpeGuide
        ''' <summary>
        ''' MSG_001 fills the processing description label on clear. MSG_002 and MSG_003 are the
        ''' idle operator guide, restored after every export. MSG_004 replaces the guide while an
        ''' export runs.
        ''' </summary>
        Public Shared MSG_001 As String = "献立表(案) 複合表示作成を出力します。"
        Public Shared MSG_002 As String = "範囲を入力して下さい"
        Public Shared MSG_003 As String = "指定した範囲が処理の対象になります。"
        Public Shared MSG_004 As String = "処理中..."
    End Class

    '書式設定
    Private Class 書式設定
        ''' <summary>
        ''' Passed to Integer.ToString, so a month is zero-padded to two digits: month 5 becomes
        ''' "05", and Sub_CLR_Body builds "202405" from year 2024.
        ''' </summary>
        Public Const 表示日付_月 As String = "00"
    End Class

    'エラー情報定数
    Private Const CdtmErr_日付 As Date = #1/1/1900#

#End Region

#Region "列挙体"
    ''' <summary>
    ''' Passed to Fnc_ControlPracticable: Begin claims the busy flag before an action, and End
    ''' releases it afterwards.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' When Begin returns On, another action already holds the flag and the caller must leave
    ''' without doing anything.
    ''' </summary>
    Private Enum ProcessState
        [Off] = 0
        [On] = 1
    End Enum

    Private Enum 実行モード
        初期状態 = 0
        実行 = 1
    End Enum
#End Region

#Region "構造体"
    ''' <summary>
    ''' Filled once by Fnc_INI_Program. The next-month pair seeds the default schedule number and
    ''' print year and month. Both month pairs bound the print month accepted by the total check in
    ''' Fnc_CHK_印刷日日TO.
    ''' </summary>
    Private Structure WKFDPARAF
        Dim 当月_年 As Integer
        Dim 当月_月 As Integer
        Dim 翌月_年 As Integer
        Dim 翌月_月 As Integer
        Dim センター名 As String
        Dim 消費税率 As Decimal
    End Structure
#End Region

#Region "変数"
    ''' <summary>
    ''' Each of the four abbreviations is prefixed with its digit 1 to 4 and separated by spaces,
    ''' e.g. "1A 2B 3C 4D". The text is shown beside the target code field.
    ''' </summary>
    Private Pstr対象区分ガイド As String                      '対象区分ガイドを格納

    '元位置保持用
    Private PobjTopControl As Control

    'Form間のパラメータ
    Private PobjWKFDPARAF As New WKFDPARAF

    ''' <summary>
    ''' Set when initialisation fails, so FormClosing skips the exit confirmation and only runs
    ''' Sub_Dispose.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False

    ''' <summary>
    ''' Set by the shortcut handler before it clicks 終了, so ProcessKeyPreview does not close the
    ''' form a second time for the same F10 press.
    ''' </summary>
    Private isF10_Processed As Boolean = False ' F10キーの処理が二重に行われないよう制御

    ''' <summary>
    ''' Busy flag read and written only by Fnc_ControlPracticable.
    ''' </summary>
    Private _ProcessState As ProcessState

    Public Property コマンドライン引数 As String()
#End Region

#Region "イニシャル処理"

    ''' <summary>
    ''' イニシャル処理
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns

        '対象区分ガイドの取得Clear
        Pstr対象区分ガイド = String.Empty

        ' Cleared first, so a failed read leaves zeros and empty strings rather than values from
        ' an earlier run.
        Call Sub_CLR_WKFDPARAF()

        Using objEntity As New FDPARAF
            Using objCustomEntity As New Master

                ' Any result other than Complete aborts setup. Form_Load then sets FLG_起動エラー and
                ' closes the form.
                If objCustomEntity.GetFDPARAF(Master.パラメータ取得区分.翌月_必須, objEntity) <> SysConst.Returns.Complete Then
                    Return SysConst.Returns.Abnormality
                End If

                PobjWKFDPARAF.当月_年 = objEntity.PARYY1
                PobjWKFDPARAF.当月_月 = objEntity.PARMM1
                PobjWKFDPARAF.翌月_年 = objEntity.PARYY2
                PobjWKFDPARAF.翌月_月 = objEntity.PARMM2
                PobjWKFDPARAF.センター名 = objEntity.PARCNAME
                PobjWKFDPARAF.消費税率 = objEntity.PARSZEIRITU

                ' TrimEnd strips trailing padding from each abbreviation, so the guide keeps
                ' single spaces between entries.
                Pstr対象区分ガイド = "1" + objEntity.PARTAISYORYAK1.TrimEnd() + " " +
                       "2" + objEntity.PARTAISYORYAK2.TrimEnd() + " " +
                       "3" + objEntity.PARTAISYORYAK3.TrimEnd() + " " +
                       "4" + objEntity.PARTAISYORYAK4.TrimEnd()


            End Using
        End Using

        Return SysConst.Returns.Complete


    End Function

    Private Sub Sub_INI_Shortcut()

        ' Five keys are registered, but the handler acts only on F3, F9 and F10. F6 and F8 are
        ' still marked handled and so do nothing.
        GcShortcut1.ShortcutKeys.Add(Keys.F3)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F8)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        ' The shortcut component can fire while another form is active. Keys pressed then are
        ' ignored and not marked handled.
        If Me IsNot Form.ActiveForm Then
            Exit Sub
        End If

        Select Case e.KeyCode
            Case Keys.F3
                Me.gcbEXCEL表.PerformClick()
            Case Keys.F9
                Me.gcb取消.PerformClick()
            Case Keys.F10
                ' Set before the click so that the F10 message that follows in ProcessKeyPreview
                ' does not call Sub_ACT_終了 again.
                isF10_Processed = True
                Me.gcb終了.PerformClick()
        End Select

        e.Handled = True
    End Sub

    Private Sub gcbEXCEL表_Click(sender As Object, e As EventArgs) Handles gcbEXCEL表.Click
        Try
            ' Exit Sub sits before the inner Try, so a rejected click never reaches the Finally
            ' and cannot release a flag held by the action already running.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                ' Sub_ACT_EXCEL表 runs Fnc_CHK_Body again, so the checks, including the schedule
                ' query, run twice on each click.
                If Fnc_CHK_Body() = SysConst.Returns.Complete Then
                    Call Sub_ACT_EXCEL表()
                    Me.gcbEXCEL表.Focus()
                End If
            Finally
                ' Runs even when the export throws, so the flag, cursor and KeyPreview are
                ' restored before the outer Catch shows the error.
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Sub_ACT_取消()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' No busy guard here. Closing still passes through the confirmation in FormClosing.
            Call Sub_ACT_終了()
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' WM_KEYDOWN前に処理されるイベント
    ''' F10キーをハンドル（起動元に通知させる場合、Me.KeyPreviewをTrueに設定する必要あり）
    ''' </summary>
    ''' <param name="m">ユーザーが押したキーの情報を表す戻り値の保存先</param>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10 arrives as WM_SYSKEYDOWN. The form closes here only when the shortcut handler has
        ' not already handled this press.
        If (m.WParam = Keys.F10 AndAlso isF10_Processed = False AndAlso m.Msg = Win32.WM_SYSKEYDOWN) Then
            Call Sub_ACT_終了()
        End If
        ' Cleared on every previewed message, so the flag suppresses only the first preview after
        ' a shortcut F10.
        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function


#Region " イベントプロシージャ "

#Region "Form"

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            '起動エラー
            If Fnc_INI_Program() <> SysConst.Returns.Complete Then
                ' Marks the failure before Close, so the FormClosing handler closes without
                ' asking.
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If

            'スタイルの設定
            Call ControlSettings.SetIniForm(Me, Me.GcStylePlus1)

            'ショートカットキーの設定
            Call Sub_INI_Shortcut()


            'タイトルセット
            Me.Text = CstrTitleText
            Me.TitleContainerCtrl1.TitleText = CstrTitleText

            ' Must come after Fnc_INI_Program, because the defaults come from PobjWKFDPARAF and
            ' Pstr対象区分ガイド. The target code field is then remembered as the control Sub_ACT_取消
            ' returns focus to.
            Call Sub_CLR_Body()

            '先頭項目
            Me.PobjTopControl = Me.gcn対象コード

            Me.cntBody.Enabled = True

            'Formを表示
            Me.Show()
            Me.Focus()

            'テキストの選択状態
            Call ControlSettings.SelectText(Me)


        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Every key reaching the form is marked handled. Field-to-field movement is done in
            ' Body_Controls_KeyDown instead.
            e.Handled = True

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' Respects a cancellation already set by an earlier handler.
            If e.Cancel = True Then
                Exit Sub
            End If

            ' After a startup failure there is nothing to confirm.
            If FLG_起動エラー = True Then
                Call Sub_Dispose()
                Exit Sub
            End If

            Dim con確認データ As DialogResult
            Dim msg As AskMsg.種別

            msg = AskMsg.種別.終了処理確認

            con確認データ = AskMsg.MessageDsp(msg, Common.ProgramName)

            ' Only OK lets the close go ahead. Any other answer cancels it and puts focus on the
            ' print year.
            If con確認データ = DialogResult.OK Then
                '破棄処理
                Call Sub_Dispose()
            Else
                e.Cancel = True
                Me.gcn印刷日年.Focus()
                Exit Sub
            End If

        Catch

        End Try

    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

#End Region

#Region "Form項目"

    ''' <summary>
    ''' Double-clicking the schedule number opens the schedule search.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcnスケジュールNo.DoubleClick

        Try

            If sender Is gcnスケジュールNo Then
                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Enter runs the check for the field it was pressed in and moves on only if the check passes.
    ''' A failed check exits with focus left where the check put it, and the Finally still reselects
    ''' the text.
    ''' </summary>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcn対象コード.KeyDown, gcnスケジュールNo.KeyDown, gcn印刷日年.KeyDown, gcn印刷日月.KeyDown, gcn印刷日日FR.KeyDown, gcn印刷日日TO.KeyDown, gcc印刷.KeyDown, gcc略称.KeyDown, gcc漢字.KeyDown, gccひらがな.KeyDown, gcc通常.KeyDown, gcc配布用料理名.KeyDown

        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then

                e.Handled = True

                Try

                    '対象コード
                    If sender Is gcn対象コード Then
                        If Fnc_CHK_対象コード() <> SysConst.Returns.Complete Then Exit Sub
                        Me.gcnスケジュールNo.Focus()
                    End If

                    '試案コード
                    If sender Is gcnスケジュールNo Then
                        ' The True flag fetches dates, so a valid schedule overwrites the print
                        ' year, month and day fields. No message appears when nothing is found.
                        If Fnc_CHK_スケジュールNO(True, False) <> SysConst.Returns.Complete Then Exit Sub
                        Me.gcn印刷日年.Focus()
                    End If

                    '印刷年
                    If sender Is gcn印刷日年 Then
                        If Fnc_CHK_印刷日年() <> SysConst.Returns.Complete Then Exit Sub
                        Me.gcn印刷日月.Focus()
                    End If

                    '印刷月
                    If sender Is gcn印刷日月 Then
                        If Fnc_CHK_印刷日月() <> SysConst.Returns.Complete Then Exit Sub
                        Me.gcn印刷日日FR.Focus()
                    End If

                    '印刷範囲FR
                    If sender Is gcn印刷日日FR Then
                        If Fnc_CHK_印刷日日FR() <> SysConst.Returns.Complete Then Exit Sub
                        Me.gcn印刷日日TO.Focus()
                    End If

                    '印刷範囲TO
                    If sender Is gcn印刷日日TO Then
                        ' False skips the check that the month is the current or next parameter
                        ' month. That check runs only from Fnc_CHK_Body.
                        If Fnc_CHK_印刷日日TO(False) <> SysConst.Returns.Complete Then Exit Sub
                        Me.gcc印刷.Focus()
                    End If

                    If sender Is gcc印刷 Then
                        Me.gcc略称.Focus()

                    End If

                    '略称
                    If sender Is gcc略称 Then
                        ' Enter moves to 漢字 when it is checked and to ひらがな otherwise.
                        If Me.gcc漢字.Checked = True Then
                            Me.gcc漢字.Focus()
                        Else
                            Me.gccひらがな.Focus()
                        End If

                    End If


                    If sender Is gcc漢字 Then
                        ' Likewise, focus goes to 通常 when it is checked and to 配布用料理名 otherwise.
                        ' The same branch follows ひらがな.
                        If Me.gcc通常.Checked = True Then
                            Me.gcc通常.Focus()
                        Else
                            Me.gcc配布用料理名.Focus()
                        End If
                    End If

                    If sender Is gccひらがな Then
                        If Me.gcc通常.Checked = True Then
                            Me.gcc通常.Focus()
                        Else
                            Me.gcc配布用料理名.Focus()
                        End If
                    End If

                    If sender Is gcc通常 Then
                        Me.gcbEXCEL表.Focus()

                    End If


                    If sender Is gcc配布用料理名 Then
                        Me.gcbEXCEL表.Focus()
                    End If

                Finally

                    'テキストの選択状態
                    ControlSettings.SelectText(Me)

                End Try
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#End Region

#Region "内部関数"

#Region "プロセス処理"

#Region "破棄処理"
    Private Sub Sub_Dispose()
    End Sub

#End Region

    ''' <summary>
    '''  制御：処理を中断する
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        ' On Begin, an On flag is returned unchanged so the caller aborts. Otherwise the flag is
        ' set, KeyPreview is turned on, the wait cursor is shown, and Refresh repaints the form
        ' before the long work starts.
        If (enmMode = ProcessMode.Begin) Then
            If (_ProcessState = ProcessState.On) Then
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf (enmMode = ProcessMode.End) Then
            ' DoEvents runs while _ProcessState is still On, so clicks queued during the action
            ' are handled now and rejected by the Begin check instead of starting a new run.
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If

        ' Returned both for a successful Begin and for End.
        Return ProcessState.Off
    End Function

#End Region

    Private Sub Sub_ACT_検索()
        ' Starts as Cancel, so nothing changes unless the search returns Search.
        Dim return_Search As SysConst.Returns_Search = SysConst.Returns_Search.Cancel
        Dim int献立試案コード As Integer

        'Focusがスケジュール№にある時
        If Me.ActiveControl Is gcnスケジュールNo Then

            Dim in納品日FR As String = String.Empty
            Dim in納品日TO As String = String.Empty

            Using objSearch As New Search

                ' Only a Search result is acted on, and the code in int献立試案コード is then written to
                ' the field.
                return_Search = objSearch.search献立試案一覧(0, 0, int献立試案コード, in納品日FR, in納品日TO)

            End Using

            'Focus：試案コード
            If return_Search = SysConst.Returns_Search.Search Then
                gcnスケジュールNo.Value = int献立試案コード
                ' Rechecking with date fetch makes the print date fields follow the chosen
                ' schedule. SelectNextControl then moves focus on as Enter would.
                Call Fnc_CHK_スケジュールNO(True, False)
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If

        End If

        'テキストの選択状態
        Call ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_EXCEL表()

        If Fnc_CHK_Body() = SysConst.Returns.Complete Then

            SysMsg.MessageID = SysMsg.ID.実行確認メッセージ
            SysMsg.MessageItem1 = "作成を開始します。"
            SysMsg.MessageItem2 = CstrTitleText

            ' The fetch and export run only when the user answers OK.
            If SysMsg.MessageDsp() = DialogResult.OK Then

                Try

                    '処理中メッセージ
                    Me.gcf操作案内1.Text = OpeGuide.MSG_004
                    Me.gcf操作案内2.Text = String.Empty

                    Dim tenResult As SysConst.Returns
                    Using dttDB As New DataTable

                        '対象データ取得
                        tenResult = Fnc_DB_Get献立表複合表示(dttDB)

                        ' Warning or Abnormality from the fetch skips the export.
                        If tenResult = SysConst.Returns.Complete Then

                            ' Export receives the fetched table inside a Using, so the exporter is
                            ' disposed whether Export returns or throws.
                            Using ExportExecl As New NGSM018NA_EC0

                                ' EXCEL作成処理
                                tenResult = ExportExecl.Export(dttDB)

                                If tenResult <> SysConst.Returns.Complete Then

                                End If

                            End Using

                        End If

                    End Using

                Finally

                    ' In the Finally, so the idle guide text comes back even when the fetch or
                    ' export throws.
                    Me.gcf操作案内1.Text = OpeGuide.MSG_002
                    Me.gcf操作案内2.Text = OpeGuide.MSG_003

                End Try

            End If

        End If

        'テキストの選択状態
        Call ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_取消()
        '確認メッセージを出し、「はい」選択の場合
        If AskMsg.MessageDsp(AskMsg.種別.処理取消確認, Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then
            Call Sub_CLR_Body()
            Me.PobjTopControl.Focus()
        End If

        'テキストの選択状態
        Call ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which asks for confirmation unless startup failed.
    ''' </summary>
    Private Sub Sub_ACT_終了()

        '終了
        Me.Close()

    End Sub

#Region "Check"

    ''' <summary>
    ''' Checks run in order and stop at the first failure, each putting focus on its own field. The
    ''' schedule check runs before the date checks, so its query may receive CdtmErr_日付 for dates
    ''' that do not yet parse. The last check adds the parameter-month test.
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        '対象コード
        If Fnc_CHK_対象コード() <> SysConst.Returns.Complete Then Return SysConst.Returns.Abnormality

        'スケージュールNO
        If Fnc_CHK_スケジュールNO(False, True) <> SysConst.Returns.Complete Then Return SysConst.Returns.Abnormality

        '印刷日 年
        If Fnc_CHK_印刷日年() <> SysConst.Returns.Complete Then Return SysConst.Returns.Abnormality

        '印刷日 月
        If Fnc_CHK_印刷日月() <> SysConst.Returns.Complete Then Return SysConst.Returns.Abnormality

        '印刷範囲FR
        If Fnc_CHK_印刷日日FR() <> SysConst.Returns.Complete Then Return SysConst.Returns.Abnormality

        '印刷範囲TO
        If Fnc_CHK_印刷日日TO(True) <> SysConst.Returns.Complete Then Return SysConst.Returns.Abnormality

        Return SysConst.Returns.Complete

    End Function

    Private Function Fnc_CHK_対象コード() As SysConst.Returns

        ' A zero or empty code is rejected with focus only and no message.
        If Me.gcn対象コード.Value = 0 OrElse Me.gcn対象コード.Value Is Nothing Then
            Me.gcn対象コード.Focus()
            Return SysConst.Returns.Abnormality
        End If

        Return SysConst.Returns.Complete

    End Function

    ''' <summary>
    ''' FLG_日付取得 makes the query ignore the entered dates and fill the date fields from the result.
    ''' FLG_トータルチェック shows a no-data message when the schedule is not found.
    ''' </summary>
    Private Function Fnc_CHK_スケジュールNO(ByVal FLG_日付取得 As Boolean, ByVal FLG_トータルチェック As Boolean) As SysConst.Returns

        Dim Fnc_Return As SysConst.Returns = SysConst.Returns.Complete

        ' A zero code returns Warning, not Abnormality, and shows no message. Callers treat any
        ' result other than Complete as a failure.
        Dim int試案コード As Integer = SysValope.ObjToInt(Me.gcnスケジュールNo.Value)
        Dim str年月 As String
        Dim str年月TO As String
        Dim dt印刷日FR As Date
        Dim dt印刷日TO As Date

        Dim dtt印刷範囲 As DateTime

        'スケジュールNo
        If int試案コード = 0 Then
            Me.gcnスケジュールNo.Focus()
            Return SysConst.Returns.Warning
        End If

        str年月 = String.Empty
        str年月TO = String.Empty

        ' The entered parts are joined as text, e.g. 2024, 5 and 15 give "2024/5/15". When that
        ' does not parse, for instance with an empty day, CdtmErr_日付 is used.
        If SysValope.ObjTryToDate(Me.gcn印刷日年.Value & "/" & Me.gcn印刷日月.Value & "/" & Me.gcn印刷日日FR.Value, dt印刷日FR) <> SysConst.Returns.Complete Then
            dt印刷日FR = CdtmErr_日付
        End If

        If SysValope.ObjTryToDate(Me.gcn印刷日年.Value & "/" & Me.gcn印刷日月.Value & "/" & Me.gcn印刷日日TO.Value, dt印刷日TO) <> SysConst.Returns.Complete Then
            dt印刷日TO = CdtmErr_日付
        End If


        Using DA As New DataAccess

            Using Para As New DataParam_SQLServer

                '入力パラメータ設定
                Para.Add_In("@i試案コード", int試案コード)
                Para.Add_In("@i対象コード", SysValope.ObjToInt(Me.gcn対象コード.Value))

                ' When dates are to be fetched, both bounds are sent as CdtmErr_日付 instead of the
                ' entered dates.
                If FLG_日付取得 = True Then
                    Para.Add_In("@i印刷日FR", CdtmErr_日付)
                    Para.Add_In("@i印刷日TO", CdtmErr_日付)

                Else
                    Para.Add_In("@i印刷日FR", dt印刷日FR)
                    Para.Add_In("@i印刷日TO", dt印刷日TO)

                End If

                Using DT As New DataTable
                    'SQL実行
                    Fnc_Return = DA.SP_GetData("NGSM018NAS100Check試案コード", Para, DT)

                    '------ SQL終了後 ------
                    Select Case Fnc_Return

                        ' The first and last rows' SIAYMD give the range. For rows dated 2024/5/1
                        ' through 2024/5/31, the fields become year 2024, month 5, from-day 1 and
                        ' to-day 31. The year and month come only from the first row.
                        Case SysConst.Returns.Complete
                            If FLG_日付取得 = True Then
                                If SysValope.ObjTryToDate(DT.Rows(0)!SIAYMD, dt印刷日FR) <> SysConst.Returns.Complete Then
                                    dt印刷日FR = CdtmErr_日付
                                End If

                                If SysValope.ObjTryToDate(DT.Rows(DT.Rows.Count - 1)!SIAYMD, dt印刷日TO) <> SysConst.Returns.Complete Then
                                    dt印刷日TO = CdtmErr_日付
                                End If
                                Me.gcn印刷日年.Value = dt印刷日FR.Year
                                Me.gcn印刷日月.Value = dt印刷日FR.Month
                                Me.gcn印刷日日FR.Value = dt印刷日FR.Day
                                Me.gcn印刷日日TO.Value = dt印刷日TO.Day

                            End If

                        ' Warning from the procedure is passed back as Abnormality. The no-data
                        ' message appears only in the total check.
                        Case SysConst.Returns.Warning

                            '引数でユーザメッセージ表示をさせる場合

                            If FLG_トータルチェック = True Then
                                SysMsg.MessageID = SysMsg.ID.データなし
                                SysMsg.MessageItem2 = CstrTitleText
                                SysMsg.MessageDsp()
                            End If

                            Me.gcnスケジュールNo.Focus()
                            Return SysConst.Returns.Abnormality
                        Case Else
                            Me.gcnスケジュールNo.Focus()
                            Return SysConst.Returns.Abnormality
                    End Select

                End Using

            End Using
        End Using

        Return SysConst.Returns.Complete

    End Function

    ''' <summary>
    ''' A zero year is rejected with focus only and no message. The month check below works the same
    ''' way.
    ''' </summary>
    Private Function Fnc_CHK_印刷日年() As SysConst.Returns

        If SysValope.ObjToInt(Me.gcn印刷日年.Value) = 0 Then
            Me.gcn印刷日年.Focus()
            Return SysConst.Returns.Abnormality
        Else
        End If

        Return SysConst.Returns.Complete

    End Function

    Private Function Fnc_CHK_印刷日月() As SysConst.Returns

        If SysValope.ObjToInt(Me.gcn印刷日月.Value) = 0 Then
            Me.gcn印刷日月.Focus()
            Return SysConst.Returns.Abnormality
        Else
        End If

        Return SysConst.Returns.Complete

    End Function

    ''' <summary>
    ''' An empty day gives the 未入力 message. A day that makes no real date with the entered year and
    ''' month, such as 2024/2/30, gives 不正な値. The from-day is not compared with the to-day here.
    ''' </summary>
    Private Function Fnc_CHK_印刷日日FR() As SysConst.Returns

        Dim int年 As Integer = SysValope.ObjToInt(Me.gcn印刷日年.Value)
        Dim int月 As Integer = SysValope.ObjToInt(Me.gcn印刷日月.Value)
        Dim int日 As Integer = SysValope.ObjToInt(Me.gcn印刷日日FR.Value)

        Dim date帳票印刷日 As Date

        '未入力
        If int日 = 0 Then
            Me.gcn印刷日日FR.Focus()

            SysMsg.MessageID = SysMsg.ID.未入力エラー
            SysMsg.MessageItem1 = "印刷範囲日"
            SysMsg.MessageItem2 = Common.ProgramName

            'ユーザーメッセージ
            SysMsg.MessageDsp()
            Return SysConst.Returns.Abnormality

        ElseIf SysValope.V8IntTryToDate(int年, int月, int日, date帳票印刷日) <> SysConst.Returns.Complete Then
            Me.gcn印刷日日FR.Focus()

            SysMsg.MessageID = SysMsg.ID.不正な値
            SysMsg.MessageItem1 = "印刷範囲日"
            SysMsg.MessageItem2 = Common.ProgramName

            'ユーザーメッセージ
            SysMsg.MessageDsp()
            Return SysConst.Returns.Abnormality

        End If


        Return SysConst.Returns.Complete

    End Function

    ''' <summary>
    ''' Tests in order: empty to-day, impossible date, from-day later than to-day (focus goes to the
    ''' from field), then, only in the total check, the parameter-month range.
    ''' </summary>
    Private Function Fnc_CHK_印刷日日TO(ByVal FLG_トータルチェック As Boolean) As SysConst.Returns

        Dim int年 As Integer = SysValope.ObjToInt(Me.gcn印刷日年.Value)
        Dim int月 As Integer = SysValope.ObjToInt(Me.gcn印刷日月.Value)
        Dim int日TO As Integer = SysValope.ObjToInt(Me.gcn印刷日日TO.Value)
        Dim int日FR As Integer = SysValope.ObjToInt(Me.gcn印刷日日FR.Value)

        Dim date帳票印刷日 As Date

        '未入力
        If int日TO = 0 Then
            SysMsg.MessageID = SysMsg.ID.未入力エラー
            SysMsg.MessageItem1 = "印刷範囲日"
            SysMsg.MessageItem2 = CstrTitleText

            'ユーザーメッセージ
            SysMsg.MessageDsp()
            Me.gcn印刷日日TO.Focus()
            Return SysConst.Returns.Abnormality

        ElseIf SysValope.V8IntTryToDate(int年, int月, int日TO, date帳票印刷日) <> SysConst.Returns.Complete Then

            SysMsg.MessageID = SysMsg.ID.範囲エラー
            SysMsg.MessageItem2 = CstrTitleText
            'ユーザーメッセージ
            SysMsg.MessageDsp()

            Me.gcn印刷日日TO.Focus()
            Return SysConst.Returns.Abnormality
        ElseIf int日FR > int日TO Then

            SysMsg.MessageID = SysMsg.ID.範囲エラー
            SysMsg.MessageItem2 = CstrTitleText
            'ユーザーメッセージ
            SysMsg.MessageDsp()

            Me.gcn印刷日日FR.Focus()
            Return SysConst.Returns.Abnormality

        ElseIf FLG_トータルチェック = True Then

            ' In VB And binds tighter than Or, so the month passes when it equals either the
            ' current month or the next month. With current 2024/4 and next 2024/5, 2024/5 passes
            ' and 2024/6 gives a range error.
            If int年 = PobjWKFDPARAF.当月_年 And int月 = PobjWKFDPARAF.当月_月 Or int年 = PobjWKFDPARAF.翌月_年 And int月 = PobjWKFDPARAF.翌月_月 Then

                Return SysConst.Returns.Complete

            End If

            SysMsg.MessageID = SysMsg.ID.範囲エラー
            SysMsg.MessageItem2 = CstrTitleText
            'ユーザーメッセージ
            SysMsg.MessageDsp()

            Me.gcn印刷日年.Focus()
            Return SysConst.Returns.Abnormality
        End If

        ' Without the total check, a value that passes the first three tests ends here as
        ' Complete.
        Return SysConst.Returns.Complete

    End Function

#End Region

#Region "取得"

    ''' <summary>
    ''' Returns SIACODE from the first result row for a year-month string such as "202405". It
    ''' returns 0 when the procedure does not report Complete.
    ''' </summary>
    Private Function Sub_Get試案コード(ByVal str年月 As String) As Integer

        Dim Fnc_Return As SysConst.Returns

        Dim intResult As Integer = 0

        Using DA As New DataAccess

            Using Para As New DataParam_SQLServer

                '入力パラメータ設定
                Para.Add_In("@i年月", str年月)

                Using DT As New DataTable
                    'SQL実行
                    Fnc_Return = DA.SP_GetData("NGSM018NAS000Get試案コード", Para, DT)

                    '------ SQL終了後 ------
                    If Fnc_Return <> SysConst.Returns.Complete Then Return intResult

                    intResult = SysValope.ObjToInt(DT.Rows(0)!SIACODE)

                End Using

            End Using
        End Using

        Return intResult

    End Function

    ''' <summary>
    ''' Fills the caller's table from the procedure on the Exセントラル connection, with parameters built
    ''' by Sub_DB_SetParam.
    ''' </summary>
    Private Function Fnc_DB_Get献立表複合表示(ByRef dttData As DataTable) As SysConst.Returns

        Dim FNC_Return As SysConst.Returns

        Using DA As New DataAccess(DataAccess.DBConnection.Exセントラル)
            Using Para As New DataParam_SQLServer

                '入力パラメータ設定
                Call Sub_DB_SetParam(Para)

                'SQL実行
                FNC_Return = DA.SP_GetData("NGSM018NAS200Get対象データ", Para, dttData)
                '------ SQL終了後 ------

                Select Case FNC_Return

                    Case SysConst.Returns.Complete

                    ' Warning is passed back unchanged, and Sub_ACT_EXCEL表 then skips the export.
                    ' Every result other than Complete or Warning becomes Abnormality.
                    Case SysConst.Returns.Warning
                        Return SysConst.Returns.Warning

                    Case Else
                        Return SysConst.Returns.Abnormality

                End Select

            End Using
        End Using

        Return SysConst.Returns.Complete

    End Function

#End Region

#Region "DB"

    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)

        Dim dt印刷日FR As Date
        Dim dt印刷日TO As Date

        ' Existing items are cleared first, so an object that already holds parameters does not
        ' carry old entries into this call.
        objParam.Item.Clear()

        Dim str年月 As String = String.Empty
        Dim str年月TO As String = String.Empty


        ' Dates are built as in the schedule check, with CdtmErr_日付 in place of any value that
        ' does not parse.
        If SysValope.ObjTryToDate(Me.gcn印刷日年.Value & "/" & Me.gcn印刷日月.Value & "/" & Me.gcn印刷日日FR.Value, dt印刷日FR) <> SysConst.Returns.Complete Then
            dt印刷日FR = CdtmErr_日付
        End If

        If SysValope.ObjTryToDate(Me.gcn印刷日年.Value & "/" & Me.gcn印刷日月.Value & "/" & Me.gcn印刷日日TO.Value, dt印刷日TO) <> SysConst.Returns.Complete Then
            dt印刷日TO = CdtmErr_日付
        End If



        '入力パラメータ設定
        objParam.Add_In("@i試案コード", SysValope.ObjToInt(Me.gcnスケジュールNo.Value))
        objParam.Add_In("@i対象コード", SysValope.ObjToInt(Me.gcn対象コード.Value))

        objParam.Add_In("@i印刷日FR", dt印刷日FR)
        objParam.Add_In("@i印刷日TO", dt印刷日TO)

        ' Each option is sent as 1 or 0. For the two display choices, only gccひらがな and gcc配布用料理名
        ' are sent, and gcc漢字 and gcc通常 are not among the parameters.
        objParam.Add_In("@i配合内訳", If(Me.gcc印刷.Checked = True, 1, 0))
        objParam.Add_In("@i食品名略名", If(Me.gcc略称.Checked = True, 1, 0))
        objParam.Add_In("@i名称表示", If(Me.gccひらがな.Checked = True, 1, 0))
        objParam.Add_In("@i料理名表示", If(Me.gcc配布用料理名.Checked = True, 1, 0))


    End Sub

#End Region

#Region "Clear"

    ''' <summary>
    ''' Restores the defaults, so it needs PobjWKFDPARAF and Pstr対象区分ガイド to be loaded first.
    ''' </summary>
    Private Sub Sub_CLR_Body()

        Me.gcn対象コード.Value = 2
        Me.gcf対象区分ガイド.Text = Pstr対象区分ガイド

        ' The & operator joins the year and the padded month as text, e.g. 2024 and 5 give
        ' "202405" for the schedule lookup.
        Me.gcnスケジュールNo.Value = Sub_Get試案コード(PobjWKFDPARAF.翌月_年 & PobjWKFDPARAF.翌月_月.ToString(書式設定.表示日付_月))

        Me.gcn印刷日年.Value = PobjWKFDPARAF.翌月_年
        Me.gcn印刷日月.Value = PobjWKFDPARAF.翌月_月
        ' The days are left empty, so the day checks report 未入力 until the user types them or the
        ' schedule check fills them.
        Me.gcn印刷日日FR.Value = Nothing
        Me.gcn印刷日日TO.Value = Nothing
        ' Only 漢字 and 通常 are set to checked here, and ひらがな and 配布用料理名 are not assigned.
        Me.gcc印刷.Checked = False
        Me.gcc略称.Checked = False
        Me.gcc漢字.Checked = True
        Me.gcc通常.Checked = True

        Me.gcf処理内容1.Text = OpeGuide.MSG_001
        Me.gcf処理内容2.Text = String.Empty
        Me.gcf操作案内1.Text = OpeGuide.MSG_002
        Me.gcf操作案内2.Text = OpeGuide.MSG_003

    End Sub

#End Region

#Region "Structure"

    'Structure初期化
    Private Sub Sub_CLR_WKFDPARAF()
        ' Assigning Nothing to the Integer and Decimal fields stores 0.
        PobjWKFDPARAF.当月_年 = Nothing
        PobjWKFDPARAF.当月_月 = Nothing
        PobjWKFDPARAF.翌月_年 = Nothing
        PobjWKFDPARAF.翌月_月 = Nothing
        PobjWKFDPARAF.センター名 = String.Empty
        PobjWKFDPARAF.消費税率 = Nothing

    End Sub
#End Region

#End Region

End Class

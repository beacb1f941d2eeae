' A print screen. The user picks a menu trial number, whose stored dates fill the applicable date
' range, then narrows the print days and serial numbers, adjusts head counts, and previews, prints
' or exports the result to Excel. Every function-key and button action passes through
' Fnc_ControlPracticable, whose shared _ProcessState lets only one action run at a time. The trial
' number has to pass Fnc_CHK_スケジュールNO before the date fields hold usable values, and Fnc_CHK_Body
' must pass before any output is built. The pattern value m_ptn_KBN may only be 0 or 1 and decides
' how head counts are assembled for each output.
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsControls
Imports ItsCustom
Imports ItsPrint_AR.PrintOpen

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

#Region "変数定義"
    Public Property コマンドライン引数 As String()
    Public Property W印刷設定 As ItsEntity.W印刷設定
#End Region

#Region "画面制御関数"
    ''' <summary>
    ''' プログラムファンクション情報の初期化
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As SysConst.Returns

    End Function

    ''' <summary>
    ''' ショートカットキーの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()

        ' Seven keys are registered, but the handler below acts on only F3, F4, F5, F9 and F10. F6
        ' and F8 reach it and are marked handled with no action.
        With GcShortcut1.ShortcutKeys
            .Add(Keys.F3)
            .Add(Keys.F4)
            .Add(Keys.F5)
            .Add(Keys.F6)
            .Add(Keys.F8)
            .Add(Keys.F9)
            .Add(Keys.F10)
        End With

    End Sub

#End Region

#Region "イベント"

    Private Sub GcShortcut1_ShortcutKeyDown( _
    ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles GcShortcut1.ShortcutKeyDown

        '自身のフォームがアクティブフォームの場合のみ処理を実行
        If Me Is Form.ActiveForm Then
            ' PerformClick sends each key through the matching button's Click handler, so keyboard
            ' and mouse share the same busy guard and error display.
            Select Case e.KeyCode
                Case Keys.F4 : gcbプレビュー.PerformClick()
                Case Keys.F5 : gcb印刷.PerformClick()
                Case Keys.F3 : gcbEXCEL表.PerformClick()
                Case Keys.F9 : gcb取消.PerformClick()
                Case Keys.F10 : gcb終了.PerformClick()
            End Select
            ' This is set for every registered key that arrives while this form is active,
            ' including keys with no case above, so none of them go on to the focused control.
            e.Handled = True
        End If

    End Sub

#Region "ファンクションクリック"
    ''' <summary>
    ''' Each button handler follows the same pattern. It returns at once when another action is
    ''' already running, and it releases the busy state in Finally even when the action throws. The
    ''' exception is then shown by ErrMsgDsp.
    ''' </summary>
    Private Sub gcbプレビュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcbプレビュー.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_リスト(PrintMode.Preview)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb印刷.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_リスト(PrintMode.Printer)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcbEXCEL表_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcbEXCEL表.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_EXCEL表()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcb取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_取消()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closing skips the busy guard, so it can be asked for while another action is running.
    ''' </summary>
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        Try
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "キー"

    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' This runs only while KeyPreview is on, which Fnc_ControlPracticable turns on for the
        ' length of an action. F10 closes the form only for message number &H104 and only when
        ' isF10_Processed is False.
        If m.WParam = Keys.F10 AndAlso isF10_Processed = False Then
            If m.Msg = &H104 Then
                Sub_ACT_終了()
            End If
        End If
        ' The flag is cleared after every previewed message, so any suppression applies to a
        ' single message only.
        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "フォーム"

    ''' <summary>
    ''' Setup runs in this order: styling, shortcut registration, title, clearing the header,
    ''' control, body areas and initial values, then the pattern check.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)
            Sub_INI_Shortcut()

            Me.Text = CstrTitleText
            TitleContainerCtrl1.TitleText = CstrTitleText

            Call Sub_CLR_Head()
            Call Sub_CLR_Ctrl()
            Call Sub_CLR_Body1()
            Call Sub_CLR_Body2()
            Call Sub_CLR_Body_INIT()
            'パラメータチェック
            Select Case SysValope.ObjToInt(m_ptn_KBN)
                ' Pattern 0 and pattern 1 both continue. Any other value shows message 1905 and
                ' closes without the exit confirmation, so the rest of setup never runs.
                Case 0
                Case 1
                Case Else
                    SysMsg.MessageID = 1905
                    SysMsg.MessageItem2 = "例外発生"
                    SysMsg.MessageDsp()
                    FLG_終了確認不要 = True     '終了時にＯＫ　ＮＧのメッセージを表示しないための処理
                    Me.Close()
                    Exit Sub
            End Select
            '// ==========================================================================================
            gcn予定数量0_2.MaxValue = 9999
            gcn予定数量1_2.MaxValue = 9999
            gcn予定数量2_2.MaxValue = 9999
            gcn予定数量3_2.MaxValue = 9999
            gcn予定数量4_2.MaxValue = 9999
            gcn予定数量5_2.MaxValue = 9999

            gcn予定数量1_3.MaxValue = 999999
            gcn予定数量3_3.MaxValue = 999999
            gcn予定数量5_3.MaxValue = 999999

            gcn対象数0.MaxValue = 9999
            gcn教員数0.MaxValue = 9999
            gcn食数計0.MaxValue = 99999

            gcn対象数2.MaxValue = 99999
            gcn教員数2.MaxValue = 9999
            gcn食数計2.MaxValue = 99999

            gcn対象数4.MaxValue = 9999
            gcn教員数4.MaxValue = 9999
            gcn食数計4.MaxValue = 999999

            gcn対象数5.MaxValue = 9999
            gcn教員数5.MaxValue = 9999
            gcn食数計5.MaxValue = 999999

            gcn合計対象数.MaxValue = 999999
            gcn合計教員数.MaxValue = 999999
            gcn合計食数計.MaxValue = 999999

            If SysValope.ObjToInt(m_ptn_KBN) = 0 Then
            Else
            End If

            cntBody1.Enabled = True
            Me.Show()
            Me.Focus()

            '開始カーソル位置設定
            PobjTopControl = gcnスケジュールNo
            PobjTopControl.Focus()

            '実行モードの設定
            Call Sub_Enabled_Control(実行モード.初期状態)
            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marking every form-level KeyDown as handled means key moves here are driven only by the
    ''' per-control handlers and the shortcut component.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            e.Handled = True

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form closes without a question when FLG_終了確認不要 is set, for example after a failed
    ''' pattern check. Otherwise it closes only when the user answers OK to message 12. Any other
    ''' answer cancels the close and puts focus back on the trial number. Exceptions here are caught
    ''' without a message.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If e.Cancel Then
                ''キャンセル時は処理を行わない
            Else
                ''キャンセルでない時終了処理を行う
                If FLG_終了確認不要 = True Then
                    '終了確認不要
                    Call Sub_Dispose()
                Else
                    '終了確認必要
                    Select Case AskMsg.MessageDsp(12, Common.ProgramName)
                        Case Windows.Forms.DialogResult.OK
                            Call Sub_Dispose()
                        Case Else
                            e.Cancel = True
                            ''キャンセル
                            Call Me.gcnスケジュールNo.Focus()
                            Exit Sub
                    End Select
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

#End Region

#Region "Body1_ダブルクリック"
    ''' <summary>
    ''' A double-click on the trial number opens the same search that Sub_ACT_検索 runs.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcnスケジュールNo.DoubleClick
        Try
            If sender Is gcnスケジュールNo Then Call Sub_ACT_検索()
            Exit Sub
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region
#Region "Body1_キーダウン"
    ''' <summary>
    ''' Enter moves focus along a fixed chain through the header fields. When a check fails, focus
    ''' stays where the check put it. A valid trial number jumps straight to the print-from day and
    ''' skips the applicable-date fields, because the check has already filled them.
    ''' </summary>
    Private Sub Body1_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles gcnスケジュールNo.KeyDown,
            gcn摘要日年FR.KeyDown, gcn摘要日月FR.KeyDown, gcn摘要日日FR.KeyDown, gcn摘要日年TO.KeyDown, gcn摘要日月TO.KeyDown, gcn摘要日日TO.KeyDown,
            gcn印刷範囲日FR.KeyDown, gcn印刷範囲日TO.KeyDown, gcn連番FR.KeyDown, gcn連番TO.KeyDown, gct印刷学校名.KeyDown, gct印刷ｾﾝﾀｰ名.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                e.Handled = True
                Try
                    Select Case True
                        Case sender Is gcnスケジュールNo
                            If Fnc_CHK_スケジュールNO(True) <> SysConst.Returns.Success Then
                                SysMsg.MessageID = 1006
                                SysMsg.MessageItem1 = "試案番号が未登録か、摘要年月が一致しません。"
                                SysMsg.MessageItem2 = CstrTitleText
                                SysMsg.MessageDsp()
                                Exit Sub
                            Else
                                gcn印刷範囲日FR.Focus()
                            End If

                        Case sender Is gcn摘要日年FR
                            gcn摘要日月FR.Focus()
                        Case sender Is gcn摘要日月FR
                            gcn摘要日日FR.Focus()
                        Case sender Is gcn摘要日日FR
                            gcn摘要日年TO.Focus()
                        Case sender Is gcn摘要日年TO
                            gcn摘要日月TO.Focus()
                        Case sender Is gcn摘要日月TO
                            gcn摘要日日TO.Focus()
                        Case sender Is gcn摘要日日TO
                            gcn印刷範囲日FR.Focus()
                        Case sender Is gcn印刷範囲日FR
                            If Fnc_CHK_印刷範囲FR() = SysConst.Returns.Success Then
                                gcn印刷範囲日TO.Focus()
                            Else : Exit Sub
                            End If
                        Case sender Is gcn印刷範囲日TO
                            If Fnc_CHK_印刷範囲TO() = SysConst.Returns.Success Then
                                gcn連番FR.Focus()
                            Else : Exit Sub
                            End If
                        Case sender Is gcn連番FR
                            gcn連番TO.Focus()
                        Case sender Is gcn連番TO
                            If Fnc_CHK_連番TO() = SysConst.Returns.Success Then
                                gct印刷学校名.Focus()
                            Else : Exit Sub
                            End If
                        Case sender Is gct印刷学校名
                            gct印刷ｾﾝﾀｰ名.Focus()

                    End Select
                Finally
                    ' This runs in Finally, so the current control's text is selected again even
                    ' after the early Exit Sub on a failed check.
                    Call ControlSettings.SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "Body2_リーブ"
    ''' <summary>
    ''' Leaving any listed count field recalculates the totals. gcn対象数2 is not in this list, so
    ''' editing it does not trigger a recalculation.
    ''' </summary>
    Private Sub Body2_Controls_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            gcn予定数量1_2.Leave, gcn予定数量3_2.Leave, gcn予定数量5_2.Leave,
            gcn予定数量0_2.Leave, gcn予定数量2_2.Leave, gcn予定数量4_2.Leave,
            gcn対象数0.Leave, gcn対象数4.Leave, gcn対象数5.Leave,
            gcn教員数0.Leave, gcn教員数2.Leave, gcn教員数4.Leave, gcn教員数5.Leave
        Try
            Sub_SET_計算()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#End Region

#Region "ユーザー関数"
    '//========================
    '// 画面終了処理
    '//========================
    Private Sub Sub_Dispose()
    End Sub
#End Region

#Region "コントロール制御関数"
    ''' <summary>
    ''' The Begin call returns On when an action is already running, and the caller then exits.
    ''' Otherwise it marks the form busy, turns on key preview so F10 can still close, shows the
    ''' wait cursor, and returns Off. The End call undoes all of this and also returns Off. Every
    ''' Begin that returns Off must be paired with an End in Finally, or later actions stay blocked.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then Return ProcessState.On
            _ProcessState = ProcessState.On
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            ' Pending messages, including clicks queued during the action, are processed while
            ' _ProcessState is still On, so the guard turns those clicks away.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function
#End Region

#Region "機能ボタン実行関数"
    ''' <summary>
    ''' ボタンF2 検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_検索()
        ' The search opens only when the trial number has focus. A code chosen in the search goes
        ' through the same check as pressing Enter, including the date fill and the message 1006
        ' on failure.
        Dim enmRet As SysConst.Returns_Search = SysConst.Returns_Search.Failure
        Dim intコード As Integer
        Dim strコード As String, strコード名 As String

        If Me.ActiveControl Is gcnスケジュールNo Then
            Using objDB As New ItsSearch.Search
                enmRet = objDB.search献立試案一覧(0, 0, intコード, strコード, strコード名)
            End Using
            If enmRet = SysConst.Returns_Search.Success Then
                gcnスケジュールNo.Value = intコード
                If Fnc_CHK_スケジュールNO(True) <> SysConst.Returns.Success Then
                    SysMsg.MessageID = 1006
                    SysMsg.MessageItem1 = "試案番号が未登録か、摘要年月が一致しません。"
                    SysMsg.MessageItem2 = CstrTitleText
                    SysMsg.MessageDsp()
                Else
                    gcn印刷範囲日FR.Focus()
                End If
            End If
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' ボタンF3 EXCEL表
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_EXCEL表()
        ' Validation comes before the busy mode. A failed check leaves the screen as it was and
        ' skips the Finally below.
        If Fnc_CHK_Body() <> SysConst.Returns.Success Then Exit Sub
        Try
            Sub_Enabled_Control(実行モード.印刷)
            Dim dtPrn As New DataTable         '印刷用データテーブル

            '==========================================================================================
            Dim dtDel As New DataTable         '印刷用データテーブル
            Dim dtPrn2 As New DataTable         '印刷用データテーブル
            Dim excel_OBJ As New LANBENO_EC0
            '//***** データ作成 ******
            Select Case True

                ' The two queries are joined with And rather than AndAlso, so both run before this
                ' case is decided. Export happens only when both succeed and the FDPARAF parameter
                ' read succeeds.
                Case Fnc_DB_Get対象データ(dtDel) = SysConst.Returns.Success And _
                     Fnc_DB_Get対象データ_詳細(dtPrn2) = SysConst.Returns.Success
                    Using objMA As New ItsCustom.Master, objPRMF As New ItsEntity.FDPARAF
                        If objMA.GetFDPARAF(Master.パラメータ取得区分.初値出力, objPRMF) = SysConst.Returns.Success Then
                            Dim clsREC As New LANBENO_EC0.clsヘッダー
                            clsREC.対象名1 = objPRMF.PARTAISYORYAK1
                            clsREC.対象名2 = objPRMF.PARTAISYORYAK2
                            clsREC.対象名3 = objPRMF.PARTAISYORYAK3
                            clsREC.対象名4 = objPRMF.PARTAISYORYAK4

                            ' In pattern 0 the four header counts come straight from the
                            ' meal-count totals.
                            If m_ptn_KBN = 0 Then
                                clsREC.対象人数1 = gcn食数計0.Value
                                clsREC.対象人数2 = gcn食数計2.Value
                                clsREC.対象人数3 = gcn食数計4.Value
                                clsREC.対象人数4 = gcn食数計5.Value

                                clsREC.人数合計 = gcn合計食数計.Value

                            Else
                                clsREC.対象人数1 = SysValope.ObjToInt(gcn予定数量1_3.Value)
                                clsREC.対象人数2 = SysValope.ObjToInt(gcn予定数量3_3.Value)
                                ' In pattern 1 the third header count adds a planned quantity to
                                ' the teacher count. For example, 120 planned plus 8 teachers
                                ' gives 128.
                                clsREC.対象人数3 = SysValope.ObjToInt(gcn予定数量5_3.Value) + SysValope.ObjToInt(gcn教員数2.Value)
                                clsREC.対象人数4 = SysValope.ObjToInt(gcn食数計4.Value)

                                clsREC.人数合計 = gcn合計食数計.Value
                            End If

                            clsREC.印刷学校名 = gct印刷学校名.Text.Trim
                            clsREC.印刷ｾﾝﾀｰ名 = gct印刷ｾﾝﾀｰ名.Text.Trim
                            clsREC.パターン区分 = m_ptn_KBN
                            clsREC.税率 = m_税率

                            ' The six per-grade counts and the teacher count are sent for both
                            ' patterns.
                            clsREC.学年人数1 = gcn予定数量0_2.Value
                            clsREC.学年人数2 = gcn予定数量1_2.Value
                            clsREC.学年人数3 = gcn予定数量2_2.Value
                            clsREC.学年人数4 = gcn予定数量3_2.Value
                            clsREC.学年人数5 = gcn予定数量4_2.Value
                            clsREC.学年人数6 = gcn予定数量5_2.Value
                            clsREC.教員数 = gcn教員数2.Value

                            '// 帳票データ作成
                            Select Case excel_OBJ.Export(clsREC, dtDel, dtPrn2)
                                ' The export result leads to no message or other action in either
                                ' case.
                                Case SysConst.Returns.Success

                                Case Else
                            End Select

                        Else : Exit Sub
                        End If
                    End Using


                ' No rows in the range: nothing to export, so it leaves early.
                Case dtDel.Rows.Count = 0
                    Exit Sub

                ' This case runs only when the detail query did not succeed. It shows a message
                ' and leaves early.
                Case Else
                    SysMsg.MessageID = 2013
                    SysMsg.MessageItem1 = "印刷データの読込"
                    SysMsg.MessageDsp()
                    Exit Sub
            End Select

            '==========================================================================================

        Finally
            ' Whichever way the export ends, including the early exits, the screen returns to the
            ' trial-decided mode and focus moves to the Print button.
            Sub_Enabled_Control(実行モード.試案コード決定)
            gcb印刷.Focus()
        End Try

        Call ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' プレビュー　印刷　機能用処理
    ''' </summary>
    ''' <param name="enm印刷区分">プレビュー、印刷のパラメータを渡す</param>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_リスト(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode)
        '//****************************
        '// データ抽出・レポート展開
        '//****************************
        If Fnc_CHK_Body() = SysConst.Returns.Success Then
            ' The three Using tables are disposed after output. dtPrn's columns come from
            ' Fnc_Create_PrintDT, and the pattern-specific builder fills it from the header rows
            ' and the detail rows.
            Sub_Enabled_Control(実行モード.印刷)
            Try
                Using dtDel As New DataTable, dtPrn2 As New DataTable, dtPrn As DataTable = Fnc_Create_PrintDT()
                    '//***** データ作成 ******
                    Select Case Fnc_DB_Get対象データ(dtDel)
                        Case SysConst.Returns.Success
                            ' The detail query's result is not checked, so a failed detail read
                            ' still goes on to build and print from whatever dtPrn2 holds.
                            Call Fnc_DB_Get対象データ_詳細(dtPrn2)
                            ' Only patterns 0 and 1 have builders. Form_Load has already closed
                            ' the form for any other value, so dtPrn always gets a builder here.
                            Select Case SysValope.ObjToInt(m_ptn_KBN)
                                Case 0
                                    Call Sub_Creat_帳票データ_0(dtDel, dtPrn2, dtPrn) '帳票データの作成
                                Case 1
                                    Call Sub_Creat_帳票データ_1(dtDel, dtPrn2, dtPrn) '帳票データの作成
                            End Select
                            ' A failed print simply leaves. The Finally block still restores the
                            ' mode and focus.
                            If Fnc_Print(enm印刷区分, dtPrn) <> SysConst.Returns.Success Then Exit Sub '帳票の印刷

                        ' A Failure result from the header query shows message 1903, and any other
                        ' non-success result shows the read-error message 2013.
                        Case SysConst.Returns.Failure
                            SysMsg.MessageID = 1903
                            SysMsg.MessageItem2 = Common.ProgramName
                            SysMsg.MessageDsp()
                        Case Else
                            SysMsg.MessageID = 2013
                            SysMsg.MessageItem1 = "印刷データの読込"
                            SysMsg.MessageDsp()
                    End Select
                End Using


            Finally
                Call Sub_Enabled_Control(実行モード.試案コード決定)
                gcb印刷.Focus()
            End Try
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' ボタンF9 取消
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_取消()
        ' The user must confirm with OK on message 11. Only the first body area is cleared.
        ' Quantities are then reset, and the screen goes back to the initial mode, so a new trial
        ' number must be checked again.
        If AskMsg.MessageDsp(11, Common.ProgramName) = Windows.Forms.DialogResult.OK Then
            Call Sub_CLR_Body1()
            Sub_SET_数量()
            Call Sub_Enabled_Control(実行モード.初期状態)
            PobjTopControl.Focus()
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' ボタンF10 終了
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()

        ' Close passes through Form_FormClosing, so the usual exit confirmation still applies.
        Close()

    End Sub


#End Region

#Region "入力チェック関数"
    ''' <summary>
    ''' 画面制御関数（Body）入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Body() As SysConst.Returns
        ' The checks stop at the first failure, and each one shows its own message and moves focus
        ' itself. The serial-number check can also change the screen, because an empty TO becomes
        ' 99.
        If Fnc_CHK_印刷範囲FR() <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_印刷範囲TO() <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        If Fnc_CHK_連番TO() <> SysConst.Returns.Success Then Return SysConst.Returns.Err
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 試案コード（スケジュールNo）チェック：処理年月の日程がある試案か。flgGet日付 のとき摘要日・印刷範囲に試案の初日と末日を入れ、試案コード決定とする
    ''' </summary>
    Private Function Fnc_CHK_スケジュールNO(ByVal flgGet日付 As Boolean) As SysConst.Returns
        ' A zero trial number returns Failure without a message, leaving the message to the
        ' caller.
        Dim int試案コード As Integer = SysValope.ObjToInt(gcnスケジュールNo.Value)
        If int試案コード = 0 Then
            gcnスケジュールNo.Focus()
            Return SysConst.Returns.Failure
        End If

        Using objDA As New DataAccess, objParam As New DataParam_SQLServer, dttGetData As New DataTable
            objParam.Add_In("@i試案コード", int試案コード)
            ' The year-month key is the year as text followed by the month padded to two digits,
            ' so month 3 becomes "03".
            objParam.Add_In("@i年月", String.Concat(CStr(m_year2), m_month2.ToString("00")))
            If objDA.SP_GetData("LANBENOS300Check試案コード", objParam, dttGetData) <> SysConst.Returns.Success Then
                gcnスケジュールNo.Focus()
                Return SysConst.Returns.Err
            End If

            If flgGet日付 Then
                ' The first result row sets the start date and the last row sets the end date, so
                ' the range depends on the order in which the procedure returns rows.
                Dim dtmFR As Date = CDate(dttGetData.Rows(0)("SIAYMD"))
                Dim dtmTO As Date = CDate(dttGetData.Rows(dttGetData.Rows.Count - 1)("SIAYMD"))
                gcn摘要日年FR.Value = dtmFR.Year
                gcn摘要日月FR.Value = dtmFR.Month
                gcn摘要日日FR.Value = dtmFR.Day
                gcn摘要日年TO.Value = dtmTO.Year
                gcn摘要日月TO.Value = dtmTO.Month
                gcn摘要日日TO.Value = dtmTO.Day
                ' The print range starts out as the whole applicable range and holds only day
                ' numbers. The year and month come from the applicable-date fields.
                gcn印刷範囲日FR.Value = dtmFR.Day
                gcn印刷範囲日TO.Value = dtmTO.Day
                ' Reaching this mode is what lets the output buttons be used. Calling with
                ' flgGet日付 False checks the trial number without changing any field or mode.
                Call Sub_Enabled_Control(実行モード.試案コード決定)
            End If
        End Using

        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 印刷範囲FRチェック：摘要日FRの年月と合わせて日付になり、摘要範囲内にあること
    ''' </summary>
    Private Function Fnc_CHK_印刷範囲FR() As SysConst.Returns
        ' The print-from day is combined with the applicable-from year and month. It fails when
        ' V8IntTryToDate does not return Success or when the date falls outside the applicable
        ' range. For example, with a range from day 5 to day 20 of one month, day 3 fails.
        Dim dtm印刷FR As Date
        If SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn摘要日年FR.Value), SysValope.ObjToInt(gcn摘要日月FR.Value), SysValope.ObjToInt(gcn印刷範囲日FR.Value), dtm印刷FR) <> SysConst.Returns.Success _
            OrElse Fnc_CHK_摘要範囲(dtm印刷FR) <> SysConst.Returns.Success Then
            SysMsg.MessageID = SysMsg.ID.C_メッセージID_IllegalOut
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            gcn印刷範囲日FR.Focus()
            Return SysConst.Returns.Err
        End If
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 印刷範囲TOチェック：摘要日TOの年月と合わせて日付になり、摘要範囲内で印刷範囲FR以降であること
    ''' </summary>
    Private Function Fnc_CHK_印刷範囲TO() As SysConst.Returns
        ' The print-to day takes the applicable-to year and month, so the two print days can fall
        ' in different months when the applicable range spans two months.
        Dim dtm印刷FR As Date, dtm印刷TO As Date
        If SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn摘要日年TO.Value), SysValope.ObjToInt(gcn摘要日月TO.Value), SysValope.ObjToInt(gcn印刷範囲日TO.Value), dtm印刷TO) <> SysConst.Returns.Success _
            OrElse Fnc_CHK_摘要範囲(dtm印刷TO) <> SysConst.Returns.Success Then
            SysMsg.MessageID = SysMsg.ID.C_メッセージID_IllegalOut
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            gcn印刷範囲日TO.Focus()
            Return SysConst.Returns.Err
        End If
        ' The order check runs only when the print-from date can be built. If it can't, only the
        ' range check on the print-to date applies. For example, from day 10 and to day 8 in the
        ' same month fail here.
        If SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn摘要日年FR.Value), SysValope.ObjToInt(gcn摘要日月FR.Value), SysValope.ObjToInt(gcn印刷範囲日FR.Value), dtm印刷FR) = SysConst.Returns.Success _
            AndAlso dtm印刷TO < dtm印刷FR Then
            SysMsg.MessageID = SysMsg.ID.C_メッセージID_IllegalThanTo
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            gcn印刷範囲日TO.Focus()
            Return SysConst.Returns.Err
        End If
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 日付が摘要日FR～TOの範囲にあるか
    ''' </summary>
    Private Function Fnc_CHK_摘要範囲(ByVal dtm日付 As Date) As SysConst.Returns
        ' Both ends count as inside the range. A date equal to the from or to date passes, and a
        ' range whose own dates cannot be built fails every date.
        Dim dtm摘要FR As Date, dtm摘要TO As Date
        If SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn摘要日年FR.Value), SysValope.ObjToInt(gcn摘要日月FR.Value), SysValope.ObjToInt(gcn摘要日日FR.Value), dtm摘要FR) <> SysConst.Returns.Success _
            OrElse SysValope.V8IntTryToDate(SysValope.ObjToInt(gcn摘要日年TO.Value), SysValope.ObjToInt(gcn摘要日月TO.Value), SysValope.ObjToInt(gcn摘要日日TO.Value), dtm摘要TO) <> SysConst.Returns.Success _
            OrElse dtm日付 < dtm摘要FR OrElse dtm日付 > dtm摘要TO Then
            Return SysConst.Returns.Err
        End If
        Return SysConst.Returns.Success
    End Function

    ''' <summary>
    ''' 連番TOチェック：未入力（0）は 99、FRより小さいときはエラー
    ''' </summary>
    Private Function Fnc_CHK_連番TO() As SysConst.Returns
        ' The from serial number has no limit of its own. The to number is checked only against
        ' it. For example, from 5 and to 3 fails, while from 5 and an empty to passes after the to
        ' becomes 99.
        Dim intFR As Integer = SysValope.ObjToInt(gcn連番FR.Value)
        Dim intTO As Integer = SysValope.ObjToInt(gcn連番TO.Value)
        If intTO = 0 Then
            gcn連番TO.Value = 99
            ' The value is read back from the control rather than set to 99 directly, so the
            ' comparison uses whatever the control actually accepted.
            intTO = SysValope.ObjToInt(gcn連番TO.Value)
        End If
        If intTO < intFR Then
            SysMsg.MessageID = SysMsg.ID.C_メッセージID_IllegalThanTo
            SysMsg.MessageItem2 = CstrTitleText
            SysMsg.MessageDsp()
            gcn連番TO.Focus()
            Return SysConst.Returns.Err
        End If
        Return SysConst.Returns.Success
    End Function
#End Region

End Class

' A Windows Forms screen that collects a school code range, a year and month, a day range, a meal
' category range, a serial number range and two yes/no choices, and then previews or prints a list
' from them. Function keys and buttons go through click handlers that use Fnc_ControlPracticable
' to block re-entry; Sub_ACT_リスト then validates with Fnc_CHK_Body, reads the header and detail
' tables, merges them into the report table, and passes it to Fnc_Print. Fnc_Print loads an
' ActiveReports layout named in the report master. Each Enter key press validates the current
' field and moves focus along a fixed order. The form-level fields _ProcessState and
' isF10_Processed carry state between handlers.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope
Imports ItsEntity
Imports ItsCustom
Imports ItsSearch
Imports ItsControls.ControlSettings

Partial Public Class ELRENOR100F0
    Inherits System.Windows.Forms.Form

#Region "条件チェックのためのプロパティー定義"
    ''' <summary>印刷設定</summary>
    Public Property W印刷設定 As ItsEntity.W印刷設定

#End Region

    ''' <summary>初期表示処理</summary>
    ''' <returns>0:正常,0以外:異常</returns>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As Returns
        ' Has no setup of its own and always reports success.
        Return Returns.Nomal
    End Function

    ''' <summary>
    ''' ショートカットキー設定
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        '■ショートカットキー設定
        '各ボタンのクリックイベントをShortCutコンポーネントにて制御するため、ボタンにはfalseを指定して下さい。
        GcShortcut1.ShortcutKeys.Add(Keys.F4)
        ' The shortcut component raises ShortcutKeyDown for these keys whatever control has focus.
        ' F6 and F8 have no case in the handler, so pressing them only marks the key as handled.
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F6)
        GcShortcut1.ShortcutKeys.Add(Keys.F8)
        GcShortcut1.ShortcutKeys.Add(Keys.F9)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Shortcuts are ignored unless this form is the active one, so key presses aimed at a
        ' dialog shown over it do nothing here.
        If Not Me Is Form.ActiveForm Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F4
                gcbプレビュー.PerformClick()
            Case Keys.F5
                gcb印刷.PerformClick()
            Case Keys.F9
                gcb取消.PerformClick()
            Case Keys.F10
                ' Set before the click so that ProcessKeyPreview, which may see the same F10 press
                ' as a system key, does not start a second close.
                isF10_Processed = True
                gcb終了.PerformClick()
        End Select
        ' Handled is set for every registered key, including keys with no case, so none of them
        ' reaches the focused control.
        e.Handled = True
    End Sub

    Private Sub gcbプレビュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcbプレビュー.Click
        Try
            ' When a process is already running, Begin returns On and the handler leaves before
            ' the inner Try, so End is not called and the running process keeps its lock.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Preview)
            Finally
                ' Runs even if printing throws, so the cursor, KeyPreview and _ProcessState are
                ' restored before the outer Catch shows the error.
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
    End Sub

    Private Sub gcb印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb印刷.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Sub_ACT_リスト(ItsPrint_AR.PrintOpen.PrintMode.Print)
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
    End Sub
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If
            Try
                Sub_ACT_取消()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
    End Sub
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        Try
            ' Closing is not guarded by Fnc_ControlPracticable; the confirmation in
            ' Form_FormClosing decides whether the form actually closes.
            Sub_ACT_終了()
        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
    End Sub


    ''' <summary>
    ''' ファンクションキーが押されたときにフォーカスに関係なく発生するメソッド
    ''' </summary>
    ''' <param name="m"></param>
    ''' <returns></returns>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        ' F10 is delivered as WM_SYSKEYDOWN, so this catches an F10 press that the shortcut path
        ' did not already handle and closes the form.
        If m.WParam.ToInt32() = Keys.F10 AndAlso Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
            Call Sub_ACT_終了()
        End If
        ' The flag is cleared on every previewed message, so it suppresses only the one message
        ' that follows a shortcut-driven F10.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)

    End Function


    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Applies the shared form settings and style before the title, the clearing and the
            ' focus steps below.
            SetIniForm(Me, GcStylePlus1)

            '初期化
            '■ショートカットキー設定
            Call Sub_INI_Shortcut()
            '■コントロール初期設定            
            '初期処理
            Text = CstrTitleText
            TitleContainerCtrl1.TitleText = CstrTitleText

            ' The header, controls and body are cleared first, and then Sub_CLR_Body_INIT puts in
            ' the body's starting values; 取消 repeats the same two body steps.
            Call Sub_CLR_Head()
            Call Sub_CLR_Ctrl()
            Call Sub_CLR_Body()

            Call Sub_CLR_Body_INIT()

            ' Show and Focus come before the control focus, because a control on a form that is
            ' not yet visible cannot take focus.
            cntBody.Enabled = True
            Show()
            Focus()

            'Form用スコープ変数にフォーカスを当てるコントロールを設定
            PobjTopControl = gcn学校コードFR
            'フォーカス設定時には変数を用いる
            PobjTopControl.Focus()

            ' Sets the enable state of the controls to the initial mode, the same mode that 取消 and
            ' the end of printing return to.
            Call Sub_Enabled_Control(実行モード.初期状態)

            SelectText(Me)

        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
    End Sub

    ''' <summary>
    ''' フォームキーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Marks every key on the form as handled; the Enter-key navigation runs in
            ' Body_Controls_KeyDown on the controls themselves.
            e.Handled = True

        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロージング
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' If another handler has already cancelled the close, the form leaves without asking
            ' or disposing.
            If e.Cancel = True Then Exit Sub

            ' After a startup error the form closes without asking for confirmation.
            If FLG_起動エラー = True Then
                Call Sub_Dispose()
                Exit Sub
            End If

            ' Only an OK answer lets the close go ahead; any other answer cancels it and puts
            ' focus back on the year field.
            If AskMsg.MessageDsp(AskMsg.種別.終了確認, ProgramName) = DialogResult.OK Then
                Call Sub_Dispose()
            Else
                e.Cancel = True
                'キャンセルの時はセットフォーカス
                gcn期間年.Focus()
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' フォームリサイズ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Try

            '   なし

        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Body Controls ダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
         Handles gcn学校コードFR.DoubleClick, gcn学校コードTO.DoubleClick
        Try
            ' Both school code fields open the school search; Sub_ACT_検索 uses ActiveControl to
            ' decide which field receives the result.
            If sender Is gcn学校コードFR Or sender Is gcn学校コードTO Then

                Sub_ACT_検索()

            End If

        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Body Controls キーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
          Handles gcn学校コードFR.KeyDown, gcn学校コードTO.KeyDown, _
                    gcn期間年.KeyDown, gcn期間月.KeyDown, gcn期間日FR.KeyDown, gcn期間日TO.KeyDown, _
                    gcn食事区分FR.KeyDown, gcn食事区分TO.KeyDown, _
                    gcn連番FR.KeyDown, gcn連番TO.KeyDown, _
                    gccはい1.KeyDown, gccいいえ1.KeyDown, gccはい2.KeyDown, gccいいえ2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                ' Marks Enter as handled before navigating, so the control does not also process
                ' the key.
                e.Handled = True

                ' Each field's check runs before focus moves on. On failure the Exit Sub leaves
                ' focus where the check put it, and the Finally still selects the text.
                Try
                    '=======================================================================================================
                    '条件範囲区分
                    '=======================================================================================================
                    '学校コード
                    If sender Is gcn学校コードFR Then
                        If Fnc_CHK_学校コードFR() <> Returns.Nomal Then Exit Sub
                        gcn学校コードTO.Focus()
                    End If
                    If sender Is gcn学校コードTO Then
                        If Fnc_CHK_学校コードTO() <> Returns.Nomal Then Exit Sub
                        gcn期間年.Focus()
                    End If

                    '年
                    If sender Is gcn期間年 Then
                        If Fnc_CHK_期間年() <> Returns.Nomal Then Exit Sub
                        gcn期間月.Focus()
                    End If
                    '月
                    If sender Is gcn期間月 Then
                        If Fnc_CHK_期間月() <> Returns.Nomal Then Exit Sub
                        gcn期間日FR.Focus()
                    End If
                    '日FR
                    If sender Is gcn期間日FR Then
                        If Fnc_CHK_期間日FR() <> Returns.Nomal Then Exit Sub
                        gcn期間日TO.Focus()
                    End If
                    '日TO
                    If sender Is gcn期間日TO Then
                        If Fnc_CHK_期間日TO() <> Returns.Nomal Then Exit Sub
                        gcn食事区分FR.Focus()
                    End If

                    '食事区分FR
                    If sender Is gcn食事区分FR Then
                        If Fnc_CHK_食事区分FR() <> Returns.Nomal Then Exit Sub
                        gcn食事区分TO.Focus()
                    End If
                    '食事区分TO
                    If sender Is gcn食事区分TO Then
                        If Fnc_CHK_食事区分TO() <> Returns.Nomal Then Exit Sub
                        gcn連番FR.Focus()
                    End If
                    '連番FR
                    If sender Is gcn連番FR Then
                        ' The serial number FR field has no check on Enter; the ordering of FR and
                        ' TO is tested when the TO field is left and again in Fnc_CHK_Body.
                        gcn連番TO.Focus()
                    End If
                    '連番TO
                    If sender Is gcn連番TO Then
                        If Fnc_CHK_連番TO() <> Returns.Nomal Then Exit Sub
                        ' Focus goes to whichever button of the first yes/no pair is checked; if
                        ' いいえ is not checked it goes to はい.
                        If gccいいえ1.Checked Then
                            gccいいえ1.Focus()
                        Else
                            gccはい1.Focus()
                        End If
                    End If
                    '実行区分
                    If sender Is gccいいえ1 Then
                        ' Both buttons of the first pair go on to the checked button of the second
                        ' pair, and both buttons of the second pair go on to the print button.
                        If gccいいえ2.Checked Then
                            gccいいえ2.Focus()
                        Else
                            gccはい2.Focus()
                        End If
                    End If
                    If sender Is gccいいえ2 Then
                        gcb印刷.Focus()
                    End If
                    If sender Is gccはい1 Then
                        If gccいいえ2.Checked Then
                            gccいいえ2.Focus()
                        Else
                            gccはい2.Focus()
                        End If
                    End If
                    If sender Is gccはい2 Then
                        gcb印刷.Focus()
                    End If

                Finally
                    ' Selects the text of the field that now has focus, whether navigation moved
                    ' forward or stopped on a failed check.
                    SelectText(Me)
                End Try

            End If

        Catch exc As Exception
            ErrMsgDsp(exc)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' ファンクション:Dispose
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()

        Try

            ' なし

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' 処理制御関数　使用可否制御
    ''' </summary>
    ''' <param name="enmMode">制御モード Begin/End</param>
    ''' <returns>制御関数の状態  True:制御関数(Begin)による制御を行なっている場合
    '''               False:制御関数(Begin)による制御を行なっていない場合</returns>
    ''' <remarks>制御モードには以下があります Begin:制御開始要求(True), End:制御終了(False)
    '''                                      制御開始要求に対し、既に制御中であれば何もしません
    '''                                      End指定は、必ず実行してください。
    ''' </remarks>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin acts as a flag that is tested and then set: the first caller gets Off and goes
        ' ahead, and any later caller gets On until End runs.
        If enmMode = ProcessMode.Begin Then
            ' A Begin while the state is already On changes nothing and returns On.
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On
                Me.KeyPreview = True
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' Refresh repaints the form now, so the wait cursor shows before the long work
                ' blocks the UI thread.
                Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Cursor = System.Windows.Forms.Cursors.Default
            ' DoEvents lets queued input and paint messages run while the state is still On, so
            ' clicks queued during the process find it busy and exit; only after that is the state
            ' cleared.
            System.Windows.Forms.Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        ' Every path except a rejected Begin returns Off, including End.
        Return ProcessState.Off
    End Function


#Region "アクションボタンクリック処理"
    ''' <summary>
    ''' アクション:検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_検索()
        ' Starts as DataNothing, so the code field is written only when a search in the branch
        ' below returns OK.
        Dim enmRtn As Returns_Search = Returns_Search.DataNothing

        ' Uses ActiveControl rather than the sender. A double-click focuses the field first, so
        ' ActiveControl is the field that was clicked.
        If ActiveControl Is gcn学校コードFR Then
            '------------------------------------------------------------
            '学校コードFR対象
            '------------------------------------------------------------
            Using fdsch As New FDSCHOOLHD
                Using objSch As New Search
                    ' The search dialog fills fdsch with the chosen school. Any result other than
                    ' OK, such as a cancel, leaves the field unchanged.
                    enmRtn = objSch.search学校一覧(fdsch)
                End Using

                If enmRtn = Returns_Search.OK Then
                    gcn学校コードFR.Value = fdsch.SCHCODE
                End If
            End Using

        ElseIf ActiveControl Is gcn学校コードTO Then
            '------------------------------------------------------------
            '学校コードTO対象
            '------------------------------------------------------------
            Using fdsch As New FDSCHOOLHD
                Using objSch As New Search
                    enmRtn = objSch.search学校一覧(fdsch)
                End Using

                If enmRtn = Returns_Search.OK Then
                    gcn学校コードTO.Value = fdsch.SCHCODE
                End If
            End Using

        End If

        SelectText(Me)

    End Sub

    ''' <summary>
    ''' アクション:取消
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_取消()

        ' Clearing happens only after confirmation, and resets the body to the same initial values
        ' and enable state as at load time.
        If AskMsg.MessageDsp(AskMsg.種別.取消確認, ProgramName) = DialogResult.OK Then

            Call Sub_CLR_Body()
            Call Sub_CLR_Body_INIT()

            Call Sub_Enabled_Control(実行モード.初期状態)

            PobjTopControl.Focus()

        End If

        SelectText(Me)

    End Sub


    ''' <summary>
    ''' アクション:終了
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()
        ' Every exit path, including the button and both F10 routes, goes through Form_FormClosing
        ' and its confirmation.
        Me.Close()                  'フォームクロージングに処理をうつす
    End Sub


    ''' <summary>
    ''' アクション:印刷
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_リスト(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode)

        Dim enmRtn As Returns = Returns.Nomal

        ' The range check runs before any control is disabled, so a failed check leaves the form
        ' in its normal state with focus on the field at fault.
        If Fnc_CHK_Body() <> Returns.Nomal Then Exit Sub

        ' Switches the enable state of the controls to printing mode for the duration of the work;
        ' the Finally below always switches it back.
        Sub_Enabled_Control(実行モード.印刷)

        Try

            Using dtbl対象データ As New DataTable
                Using DT明細 As New DataTable
                    Using DT帳票 As DataTable = Fnc_Create_PrintDT()

                        ' Reads the header rows first. The result decides whether details are read
                        ' at all, whether a warning is shown, or whether a read error is reported.
                        enmRtn = Fnc_DB_Get対象データ(dtbl対象データ)
                        Select Case enmRtn
                            Case Returns.Nomal
                                '明細データ取得
                                enmRtn = Fnc_DB_Get対象データ_詳細(DT明細)
                                ' A WarningAlert from the detail read is accepted and printing
                                ' goes on; only other non-normal results stop with the read error
                                ' message.
                                If enmRtn <> Returns.Nomal AndAlso enmRtn <> Returns.WarningAlert Then
                                    MessageID = ID.ReadError2013
                                    MessageItem1 = "印刷データの読込"
                                    MessageDsp()
                                    Exit Sub
                                End If
                                ' Builds the rows of DT帳票, whose columns come from
                                ' Fnc_Create_PrintDT, out of the header and detail tables.
                                Sub_Creat_帳票データ(dtbl対象データ, DT明細, DT帳票)
                                '印刷処理
                                If Fnc_Print(enm印刷区分, DT帳票) <> Returns.Nomal Then Exit Sub
                            ' WarningAlert from the header read shows warning 1903 with the
                            ' program name and prints nothing.
                            Case Returns.WarningAlert
                                MessageID = ID.WarningAlert1903
                                MessageItem2 = ProgramName
                                MessageDsp()
                            Case Else
                                MessageID = ID.ReadError2013
                                MessageItem1 = "印刷データの読込"
                                MessageDsp()
                        End Select

                    End Using
                End Using
            End Using
        Finally

            ' The early Exit Sub paths above still pass through this Finally, which restores the
            ' controls and focuses the print button. Those paths skip the SelectText below.
            Sub_Enabled_Control(実行モード.初期状態)

            '印刷ボタンにセットフォーカス
            gcb印刷.Focus()

        End Try

        SelectText(Me)

    End Sub

#End Region

    '----------------------------------------------------------------------
    'ここにアクション内で呼ばれるプライベートメソッドを記述します
    '----------------------------------------------------------------------
#Region "帳票処理"

    ''' <summary>印刷処理</summary>
    ''' <param name="enm印刷区分">印刷区分</param>
    ''' <param name="objDT">印刷用データテーブル</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_Print(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode, _
                                ByVal objDT As DataTable) As Returns

        Dim strReportNM As String = String.Empty

        '印刷ID
        Dim strレポートファイル As String
        Using objCm As New Master
            Using ent帳票管理 As New AppC帳票管理
                ' The report file name is read from the report master by ProgramID and 0. If no
                ' row is found, a system error message is shown and DBError is returned before any
                ' file is opened.
                If objCm.getC帳票管理(ProgramID, 0, ent帳票管理) = Returns.Nomal Then
                    strレポートファイル = ent帳票管理.レポートファイル
                Else
                    MessageID = ID.DB_SystemError2014
                    MessageItem1 = "帳票管理マスタが登録されていません。" & "[" & ProgramID & "]"
                    MessageItem2 = "システム環境エラー"
                    MessageDsp()
                    Return Returns.DBError
                End If
            End Using
        End Using

        'レポートファイルのパス設定
        strReportNM = System.IO.Path.Combine(ReportFilePath, strレポートファイル)

        'レポートファイルの存在チェック判定
        If Not System.IO.File.Exists(strReportNM) Then
            ' A missing layout file is also returned as DBError; the message shows both the file
            ' name and the folder searched.
            MessageID = ID.DB_SystemError2014
            MessageItem1 = "レポートファイル[" & strレポートファイル & "]が存在しません。" & ItsAppBase.SysConst.Chars.CrLf _
                            & "指定フォルダ[" & ReportFilePath & "]"
            MessageItem2 = "エラー"
            MessageDsp()
            Return Returns.DBError
        End If

        ' The report and the XML reader are both disposed by Using, even if loading the layout or
        ' printing throws.
        Using objReport As New GrapeCity.ActiveReports.SectionReport

            Using objReader As New System.Xml.XmlTextReader(strReportNM)
                ' The layout is loaded from the XML report file into an empty SectionReport; the
                ' data is supplied separately in PrintAction.
                objReport.LoadLayout(objReader)
                objReader.Close()

                ' The mode decides between preview and print. The list title, the print settings
                ' from W印刷設定, the data table and this form as owner are passed along with two
                ' fixed flags.
                ItsPrint_AR.PrintOpen.PrintAction(enm印刷区分, CstrListTitle, _
                                                      objReport, W印刷設定, objDT, Me, False, True)

            End Using
        End Using

        ' Normal is returned once PrintAction has returned; this method does not report any result
        ' from the print or preview itself.
        Return Returns.Nomal

    End Function


#End Region


#Region "チェック処理"

    ''' <summary>
    ''' チェック:BODY
    ''' </summary>
    ''' <returns>0:正常,0以外:異常</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Body() As Returns

        '-----------------------------------------------------------
        '大小チェック
        '-----------------------------------------------------------
        If gcn学校コードFR.Value > gcn学校コードTO.Value OrElse
            gcn学校コードFR.Value Is Nothing OrElse gcn学校コードTO.Value Is Nothing Then
            ' Each range failure writes two guide messages, focuses the FR field of that range and
            ' stops at the first range that fails. For example, days FR 20 and TO 10 fail here
            ' before the meal check runs.
            gcf操作案内1.Text = OpeGuide.MSG_009
            gcf操作案内2.Text = OpeGuide.MSG_004
            gcn学校コードFR.Focus()
            Return Returns.ParameterError
        End If

        ' A day range needs both ends set, with FR not greater than TO; FR 5 and TO 31 passes.
        If gcn期間日FR.Value > gcn期間日TO.Value OrElse
           gcn期間日FR.Value Is Nothing OrElse gcn期間日TO.Value Is Nothing Then
            gcf操作案内1.Text = OpeGuide.MSG_010
            gcf操作案内2.Text = OpeGuide.MSG_004
            gcn期間日FR.Focus()
            Return Returns.ParameterError
        End If

        If gcn食事区分FR.Value > gcn食事区分TO.Value OrElse
           gcn食事区分FR.Value Is Nothing OrElse gcn食事区分TO.Value Is Nothing Then
            gcf操作案内1.Text = OpeGuide.MSG_011
            gcf操作案内2.Text = OpeGuide.MSG_004
            gcn食事区分FR.Focus()
            Return Returns.ParameterError
        End If

        ' The serial number range is checked only for order, so either end may be left empty.
        If gcn連番FR.Value > gcn連番TO.Value Then
            gcf操作案内1.Text = OpeGuide.MSG_012
            gcf操作案内2.Text = OpeGuide.MSG_004
            gcn連番FR.Focus()
            Return Returns.ParameterError
        End If

        Return Returns.Nomal
    End Function

    ''' <summary>
    ''' チェック:学校コードFR
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_学校コードFR() As Returns
        ' An empty or zero school FR is stored as 0, so the lower bound starts from zero and the
        ' check always passes.
        If gcn学校コードFR.Value = 0 OrElse gcn学校コードFR.Value Is Nothing Then
            gcn学校コードFR.Value = 0
        End If

        Return Returns.Nomal

    End Function


    ''' <summary>
    ''' チェック:学校コードTO
    ''' </summary>
    ''' <returns>0:正常,0以外:異常</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_学校コードTO() As Returns

        ' An empty or zero school TO is replaced with 999999. For example, FR 120 with a blank TO
        ' becomes 120–999999 and passes the order check.
        If gcn学校コードTO.Value = 0 OrElse gcn学校コードTO.Value Is Nothing Then
            gcn学校コードTO.Value = 999999
        End If

        ' Both values go through ObjToInt before comparing, so an empty FR counts as 0 here.
        If ObjToInt(gcn学校コードFR.Value) > ObjToInt(gcn学校コードTO.Value) Then
            MessageID = ID.WarningAlert1909
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn学校コードTO.Focus()
            Return Returns.ParameterError
        End If

        Return Returns.Nomal

    End Function


    ''' <summary>
    ''' チェック:対象コード
    ''' </summary>
    ''' <returns>0:正常,0以外:異常</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_対象コード() As Returns

        ' Rejects a meal category FR that is empty or zero, and focuses it.
        If gcn食事区分FR.Value = 0 OrElse gcn食事区分FR.Value Is Nothing Then
            gcn食事区分FR.Focus()
            Return Returns.ParameterError
        End If

        Return Returns.Nomal

    End Function


    ''' <summary>
    ''' チェック:期間_年
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_期間年() As Returns
        ' A year that converts to 0, empty included, is rejected and keeps focus on the year
        ' field.
        If ObjToInt(gcn期間年.Value) = 0 Then
            gcn期間年.Focus()
            Return Returns.ParameterError
        End If
        Return Returns.Nomal
    End Function

    ''' <summary>
    ''' チェック:期間_月
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_期間月() As Returns
        If ObjToInt(gcn期間月.Value) = 0 Then
            gcn期間月.Focus()
            Return Returns.ParameterError
        End If
        Return Returns.Nomal
    End Function

    ''' <summary>
    ''' チェック:期間_日FR
    ''' </summary>
    ''' <returns>0:正常,0以外:異常</returns>
    Private Function Fnc_CHK_期間日FR() As Returns
        Dim if日TO As Integer
        Dim if日FR As Integer
        if日TO = ObjToInt(gcn期間日TO.Value)
        if日FR = ObjToInt(gcn期間日FR.Value)

        ' A start day of 0 is rejected first. Otherwise a TO smaller than FR shows warning 1910;
        ' for example, FR 15 with TO 10 fails, and FR 15 with TO 15 passes.
        If if日FR = 0 Then
            '開始日付 0は不可
            gcn期間日FR.Focus()
            Return Returns.ParameterError

        ElseIf if日TO < if日FR Then
            '開始日 > 終了日
            MessageID = ID.WarningAlert1910
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn期間日FR.Focus()
            Return Returns.ParameterError

        Else
            Return Returns.Nomal
        End If
    End Function

    ''' <summary>
    ''' チェック:期間_日TO
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_期間日TO() As Returns
        Dim if日TO As Integer
        Dim if日FR As Integer
        if日TO = ObjToInt(gcn期間日TO.Value)
        if日FR = ObjToInt(gcn期間日FR.Value)

        ' Mirrors the FR check from the TO side: a TO of 0 is rejected, and TO smaller than FR
        ' shows warning 1910 and keeps focus on TO.
        If if日TO = 0 Then
            '終了日付 0は不可
            gcn期間日TO.Focus()
            Return Returns.ParameterError

        ElseIf if日TO < if日FR Then
            '開始日 > 終了日
            MessageID = ID.WarningAlert1910
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn期間日TO.Focus()
            Return Returns.ParameterError

        Else
            Return Returns.Nomal
        End If
    End Function

    ''' <summary>
    ''' チェック:食事区分FR
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_食事区分FR() As Returns
        If ObjToInt(gcn食事区分FR.Value) = 0 Then
            gcn食事区分FR.Focus()
            Return Returns.ParameterError
        End If
        Return Returns.Nomal
    End Function

    ''' <summary>
    ''' チェック:食事区分TO
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_食事区分TO() As Returns
        ' Empty values become 0 through ObjToInt, so an empty TO is caught by the zero test before
        ' the order test.
        Dim if食事区分FR As Integer = ObjToInt(gcn食事区分FR.Value)
        Dim if食事区分TO As Integer = ObjToInt(gcn食事区分TO.Value)

        ' A TO of 0 fails without a message. A TO smaller than FR shows warning 1909, the same
        ' warning as the school range, while the day range uses 1910.
        If if食事区分TO = 0 Then
            gcn食事区分TO.Focus()
            Return Returns.ParameterError
            'FRがTOより大きい
        ElseIf if食事区分TO < if食事区分FR Then
            MessageID = ID.WarningAlert1909
            MessageItem2 = CstrTitleText
            MessageDsp()
            gcn食事区分TO.Focus()
            Return Returns.ParameterError
        End If
        Return Returns.Nomal
    End Function

#End Region

End Class

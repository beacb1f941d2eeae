' Windows Forms screen that collects a year, month, school code, an optional target category and
' two naming choices, checks them against master tables and stored procedures, and passes that
' month's rows with a header to NGSNA140_EC0.Export. On load it reads the parameter master into
' PobjWKFDPARAF, and that copy sets the default year, month and first school, the target-name
' label, and whether the target category input is shown. Enter moves focus field by field through
' the check functions. F1 and F2 step to the next or previous school through a stored procedure,
' F3 builds the sheet, F9 resets the input and F10 closes after a confirmation. Next, previous and
' cancel run between Fnc_ControlPracticable Begin and End, so a press made while one is running is
' ignored; the export path disables the controls through Sub_Enabled_Control instead.
Option Compare Text

Imports GrapeCity.Win.Editors
Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch
Imports ItsV8Tools

Public Class NGSNA140F0

#Region " 【定数】"

    ''' <summary>
    ''' タイトル
    ''' </summary>
    Private Const CstrTitleText As String = "学校給食予定献立表（三大栄養価六群用）"

    ''' <summary>
    ''' Fallback put into both schedule dates by Sub_Get献立試案予定日 when the procedure returns Warning
    ''' or a row's SIAYMD cannot be read as a date, so callers get one fixed marker instead of an
    ''' unset Date.
    ''' </summary>
    Private Const CdtmErr_日付 As Date = #12/30/1899#

#End Region

#Region " 【変数】"

    ''' <summary>
    ''' Set to the year box in Form_Load; Sub_ACT_取消 moves focus back here after it resets the
    ''' input.
    ''' </summary>
    Private PobjTopControl As Control
    ''' <summary>
    ''' Filled once by Fnc_INI_Program and then only read: by Sub_CLR_Body_INIT for the defaults, by
    ''' Fnc_CHK_学校コード and Fnc_Get対象名称 for パターン区分, and by Sub_ACT_EXCEL表 for the header's センター名.
    ''' Because it is a Structure held in a field, its members are assigned in place.
    ''' </summary>
    Private PobjWKFDPARAF As WKFDPARAF = New WKFDPARAF
    ''' <summary>
    ''' Set when start-up initialisation fails, so that Form_FormClosing closes without the exit
    ''' confirmation.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False

    ''' <summary>
    ''' Set by the shortcut handler just before it clicks 終了, so ProcessKeyPreview does not close a
    ''' second time for the same F10 press; ProcessKeyPreview resets it after every key message.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' Copy of the parameter master fields this screen needs; Sub_CLR_WKFDPARAF resets every member
    ''' to an empty string or zero.
    ''' </summary>
    Private Structure WKFDPARAF
        Public センター名 As String
        Public 当月_年 As Integer
        Public 当月_月 As Integer
        Public 翌月_年 As Integer
        Public 翌月_月 As Integer
        Public パターン区分 As String
        Public 対象1 As String
        Public 対象2 As String
        Public 対象3 As String
        Public 対象4 As String
    End Structure

#End Region

#Region " 【内部プロパティ】"
    Public Property コマンドライン引数 As String()
#End Region

#Region " 【普通の関数】"

    ''' <summary>
    ''' プログラム用変数初期処理（置き換え）
    ''' </summary>
    ''' <returns>SysConst.Returns</returns>
    Private Function Fnc_INI_Program() As SysConst.Returns

        '配列初期化
        Call Sub_CLR_WKFDPARAF()

        'パラメータマスタ取得
        Using objEntityFDPARAF As New FDPARAF
            Using objCusMaster As New Master
                ' If this read fails, the members keep the empty strings and zeros set by
                ' Sub_CLR_WKFDPARAF, so the TrimEnd calls below still work on strings and not on
                ' Nothing.
                If objCusMaster.GetFDPARAF(Master.パラメータ取得区分.全て, objEntityFDPARAF) = SysConst.Returns.Normal Then
                    PobjWKFDPARAF.センター名 = objEntityFDPARAF.PARCNAME
                    PobjWKFDPARAF.当月_年 = objEntityFDPARAF.PARYY2
                    PobjWKFDPARAF.当月_月 = objEntityFDPARAF.PARMM2
                    ' The 翌月 pair takes the same PARYY2 and PARMM2 values as the 当月 pair;
                    ' Sub_CLR_Body_INIT uses the 翌月 pair as the default year and month.
                    PobjWKFDPARAF.翌月_年 = objEntityFDPARAF.PARYY2
                    PobjWKFDPARAF.翌月_月 = objEntityFDPARAF.PARMM2
                    PobjWKFDPARAF.パターン区分 = objEntityFDPARAF.PARTAISYOKBN
                    PobjWKFDPARAF.対象1 = objEntityFDPARAF.PARTAISYORYAK1
                    PobjWKFDPARAF.対象2 = objEntityFDPARAF.PARTAISYORYAK2
                    PobjWKFDPARAF.対象3 = objEntityFDPARAF.PARTAISYORYAK3
                    PobjWKFDPARAF.対象4 = objEntityFDPARAF.PARTAISYORYAK4
                End If
            End Using
        End Using

        '対象名表示
        Me.gcf対象名.Text = "1" & PobjWKFDPARAF.対象1.TrimEnd &
                            " 2" & PobjWKFDPARAF.対象2.TrimEnd &
                            " 3" & PobjWKFDPARAF.対象3.TrimEnd &
                            " 4" & PobjWKFDPARAF.対象4.TrimEnd

        ' Returns Normal whether or not the parameter read succeeded. Sub_CLR_Body_INIT later
        ' replaces the 対象名 label set above with the text from Fnc_Get対象名称(0).
        Return SysConst.Returns.Normal

    End Function


    ''' <summary>
    ''' ショートカット登録
    ''' </summary>
    Private Sub Sub_INI_Shortcut()

        ' Only these five keys raise ShortcutKeyDown; GcShortcut1_ShortcutKeyDown maps each one to
        ' a button click, so a key runs the same path as its button.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F1)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F2)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F3)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)

    End Sub

#End Region

#Region " コントロールイベント処理 "

#Region " Form "
    ''' <summary>
    ''' Acts only while this form is the active form, so the shortcuts do not fire while a message
    ''' box or another window is in front. F1 is next, F2 previous, F3 build, F9 cancel and F10 end.
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown

        'イベント中の場合
        If (Me Is ActiveForm) Then

            Select Case e.KeyCode
                Case Keys.F1
                    'F1
                    Me.gcb次表示.PerformClick()
                Case Keys.F2
                    'F2
                    Me.gcb前表示.PerformClick()
                Case Keys.F3
                    'F3
                    Me.gcbよてい表作表.PerformClick()
                Case Keys.F9
                    'F9
                    Me.gcb取消.PerformClick()
                Case Keys.F10
                    'F10
                    isF10_Processed = True
                    Me.gcb終了.PerformClick()
            End Select

            ' Consumes every registered key, so it is not passed on to the focused control as
            ' normal input.
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Has no Fnc_ControlPracticable guard. Sub_ACT_EXCEL表 disables the buttons during the export
    ''' instead, and any exception is shown through Common.ErrMsgDsp.
    ''' </summary>
    Private Sub gcbよてい表作表_Click(sender As Object, e As EventArgs) Handles gcbよてい表作表.Click
        Try
            Call Sub_ACT_EXCEL表()
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Begin returns On when another guarded action is still running, and then the click is
    ''' dropped. The inner Finally always calls End, so an exception in Sub_ACT_BFAF cannot leave
    ''' the wait cursor or the guard state set. The argument 2 asks the procedure for the previous
    ''' school.
    ''' </summary>
    Private Sub gcb前表示_Click(sender As Object, e As EventArgs) Handles gcb前表示.Click
        Try
            ' 実行中(多重度チェック)なら終了
            If ProcessState.On = Fnc_ControlPracticable(ProcessMode.Begin) Then Exit Sub
            Try
                Call Sub_ACT_BFAF(2)
            Finally
                ' プロセス制御解除
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard pattern as 前表示; the argument 1 asks for the next school.
    ''' </summary>
    Private Sub gcb次表示_Click(sender As Object, e As EventArgs) Handles gcb次表示.Click
        Try
            ' 実行中(多重度チェック)なら終了
            If ProcessState.On = Fnc_ControlPracticable(ProcessMode.Begin) Then Exit Sub
            Try
                Call Sub_ACT_BFAF(1)
            Finally
                ' プロセス制御解除
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Guarded the same way, so the reset confirmation cannot be opened twice by pressing F9
    ''' repeatedly.
    ''' </summary>
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            ' 実行中(多重度チェック)なら終了
            If ProcessState.On = Fnc_ControlPracticable(ProcessMode.Begin) Then Exit Sub
            Try
                Call Sub_ACT_取消()
            Finally
                ' プロセス制御解除
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sub_ACT_終了 only calls Close; the confirmation and any cancel happen in Form_FormClosing.
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Call Sub_ACT_終了()
        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Catches F10 that reaches the form as a system key-down (which happens, for example, when the
    ''' shortcut handler did not run because the form was not active) and requests closing, unless
    ''' the shortcut handler already did so for this keystroke.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        'F10が押された時の処理
        If ((m.WParam = Keys.F10) AndAlso (Not isF10_Processed) AndAlso (m.Msg = WM_SYSKEYDOWN)) = True Then
            'F10処理
            Call Sub_ACT_終了()
        End If
        ' Cleared on every message, so the flag covers only the one keystroke that set it.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ''' <summary>
    ''' The order matters. The parameters must be loaded before Sub_CLR_Body_INIT, which reads them
    ''' for the defaults, and the body is cleared before it is initialised, so the reset leaves only
    ''' the derived defaults.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            'プログラム用変数初期処理（置き換え）
            If Fnc_INI_Program() <> SysConst.Returns.Normal Then
                ' Close is requested but Load continues to its end; FLG_起動エラー makes
                ' Form_FormClosing skip the confirmation.
                FLG_起動エラー = True
                Close()
            End If

            'コントロール初期設定
            ControlSettings.SetIniForm(Me, Me.GcStylePlus1)

            'ショートカット設定
            Call Sub_INI_Shortcut()

            Me.Text = Common.FormTitle

            '画面タイトル
            Me.TitleContainerCtrl1.TitleText = CstrTitleText

            'ヘッダクリア
            Call Sub_CLR_Head()

            'コントロールクリア
            Call Sub_CLR_Ctrl()

            '入力部クリア
            Call Sub_CLR_Body()

            '入力部初期化
            Call Sub_CLR_Body_INIT()

            '入力部有効化
            Me.cntBody.Enabled = True

            ' The form is shown first because a control on a hidden form cannot take focus, and
            ' the next lines focus the year box.
            Me.Show()
            Me.Focus()

            '先頭コントロールの設定
            Me.PobjTopControl = Me.gcn摘要年
            ' Stored so the cancel path can return to the same first field.
            Me.PobjTopControl.Focus()

            'コントロールenabled処理
            Call Sub_Enabled_Control(実行モード.初期状態)

            ' Selects the text of the focused control, so the user's first keystroke overwrites
            ' it.
            ControlSettings.SelectText(Me)

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Marks every key handled. With KeyPreview, which Fnc_ControlPracticable turns on only between
    ''' Begin and End, this handler sees child-control keys first, so typing is swallowed while an
    ''' action runs.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        Try
            e.Handled = True

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A close after a start-up error skips the question. Otherwise the user must confirm, and a
    ''' refusal cancels the close and puts focus back on the year box. Exceptions in this handler
    ''' are ignored, so closing is never blocked by an error dialog.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As System.Object,
                       ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                       Handles Me.FormClosing

        Try
            If e.Cancel = False Then

                ' Sub_Dispose runs only when the close goes ahead.
                If FLG_起動エラー = True Then
                    'ﾌｫｰﾑcloseへ…
                    Call Sub_Dispose()
                ElseIf AskMsg.MessageDsp(AskMsg.種別.終了確認, Common.ProgramName) = DialogResult.OK Then
                    'ﾌｫｰﾑcloseへ…
                    Call Sub_Dispose()
                Else
                    ' Setting Cancel keeps the form open.
                    e.Cancel = True
                    Me.gcn摘要年.Focus()
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub
#End Region

#Region " Body "
    ''' <summary>
    ''' Only the school code box is wired, so a double-click there opens the school search.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn学校コード.DoubleClick

        Try
            '■検索関連
            If (sender Is Me.gcn学校コード) Then
                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Enter validates the sending field and moves focus to the next one. A failed check exits
    ''' early, and because each check function focuses its own field on failure, the cursor stays on
    ''' the bad entry.
    ''' </summary>
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn摘要年.KeyDown,
        gcn摘要月.KeyDown, gcn学校コード.KeyDown, gcn対象区分.KeyDown, gcc通常.KeyDown, gcc配布用料理名.KeyDown, gcc漢字.KeyDown, gccひらがな.KeyDown, gcb次表示.KeyDown, gcb終了.KeyDown, gcb取消.KeyDown, gcb前表示.KeyDown, gcbよてい表作表.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                '改行記号を発生させないため
                e.Handled = True

                Try
                    '■入力チェック関連
                    If (sender Is Me.gcn摘要年) Then
                        ' Passes False, so a zero year only keeps focus on the field and does not
                        ' change the guidance text.
                        If Fnc_CHK_摘要年(False) <> SysConst.Returns.Normal Then Exit Sub

                        Me.gcn摘要月.Focus()
                    End If
                    If (sender Is Me.gcn摘要月) Then
                        ' Same as the year: a zero month keeps focus without a guidance message.
                        If Fnc_CHK_摘要月(False) <> SysConst.Returns.Normal Then Exit Sub

                        Me.gcn学校コード.Focus()
                    End If

                    If (sender Is Me.gcn学校コード) Then
                        ' Passes True, so a failed lookup also shows MSG_008 in the guidance line.
                        If Fnc_CHK_学校コード(True) <> SysConst.Returns.Normal Then Exit Sub

                        ' The target category box is visible only under pattern "1" (set in
                        ' Sub_CLR_Body_INIT). Otherwise focus goes straight to whichever dish-name
                        ' option is currently checked.
                        If Me.gcn対象区分.Visible = True Then
                            Me.gcn対象区分.Focus()
                        Else
                            '文字料理名
                            If Me.gcc通常.Checked Then
                                Me.gcc通常.Focus()
                            Else
                                Me.gcc配布用料理名.Focus()
                            End If
                        End If
                    End If

                    '対象区分
                    If (sender Is Me.gcn対象区分) Then

                        ' A zero or empty category fails here; Fnc_CHK_対象区分 has already put focus
                        ' back on the box.
                        If Fnc_CHK_対象区分() <> SysConst.Returns.Normal Then Exit Sub

                        '文字料理名
                        If Me.gcc通常.Checked Then
                            Me.gcc通常.Focus()
                        Else
                            Me.gcc配布用料理名.Focus()
                        End If
                    End If

                    '料理名_食品名区分
                    If (sender Is Me.gcc通常) Then
                        If Me.gcc漢字.Checked Then
                            Me.gcc漢字.Focus()
                        Else
                            Me.gccひらがな.Focus()
                        End If
                    End If
                    If (sender Is Me.gcc配布用料理名) Then
                        If Me.gcc漢字.Checked Then
                            Me.gcc漢字.Focus()
                        Else
                            Me.gccひらがな.Focus()
                        End If
                    End If
                    If (sender Is Me.gcc漢字) Then
                        Me.gcbよてい表作表.Focus()
                    End If
                    If (sender Is Me.gccひらがな) Then
                        Me.gcbよてい表作表.Focus()
                    End If
                Finally
                    ' Runs on both the success path and the early exits, so the newly focused or
                    ' refocused field always has its text selected.
                    ControlSettings.SelectText(Me)
                End Try

            End If

        Catch ex As Exception
            Call Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#End Region

#Region " 後処理 "

    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region " 遅延実行制御 "
#Region " プロセス実行状態 "

    ''' <summary>
    ''' Returned by Fnc_ControlPracticable; On means a guarded action is already running.
    ''' </summary>
    Private Enum ProcessState As Integer
        Off = 0
        [On] = 1
    End Enum

#End Region

#Region " プロセス制御 "

    Private Enum ProcessMode As Integer
        ''' <summary> プロセス制御解除 </summary>
        [End] = 0
        ''' <summary> プロセス制御開始 </summary>
        Begin = 1

    End Enum

    ''' <summary>
    ''' プロセス制御
    ''' </summary>
    ''' <param name="enmMode">ProcessMode</param>
    ''' <returns>ProcessState</returns>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' With Begin, returns On without changing anything if an action is already running;
        ' otherwise it marks the state On, sets KeyPreview and the wait cursor, and returns Off.
        ' With End, it restores the cursor and the key routing and returns Off. Callers must pair
        ' each successful Begin with exactly one End.
        Select Case enmMode
            Case ProcessMode.Begin
                'Process制御（多重度チェック)
                If _ProcessState = ProcessState.On Then
                    ' The caller sees On and exits, so a second click during processing does
                    ' nothing.
                    Return ProcessState.On
                End If
                ' Marked before the slower cursor and repaint work, so any click handled later
                ' finds the state already On.
                _ProcessState = ProcessState.On
                '多重禁止の設定
                Me.KeyPreview = True
                '処理中は通常のカーソルより処理中のカーソルを表示
                Cursor = Cursors.WaitCursor
                '即時コントロール再描写
                Me.Refresh()

            Case ProcessMode.End
                '通常のカーソルに設定する
                Cursor = Cursors.Default
                ' Queued clicks and keys are processed here while _ProcessState is still On. Their
                ' handlers then get On from Begin and exit, so input made during the action is
                ' dropped rather than run afterwards.
                System.Windows.Forms.Application.DoEvents()
                '多重禁止解除 
                Me.KeyPreview = False
                'Process制御
                _ProcessState = ProcessState.Off

        End Select

        Return ProcessState.Off

    End Function

    ''' <summary>
    ''' Shared guard state for the next, previous and cancel actions; it starts as Off.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

#End Region

#Region " コントロールenabled処理 "

    ''' <summary>
    ''' Selects which control layout Sub_Enabled_Control applies: idle input or running export.
    ''' </summary>
    Private Enum 実行モード As Integer

        '初期状態
        初期状態

        '実行
        実行

    End Enum

    ''' <summary>
    ''' 操作案内クラス
    ''' </summary>
    Private Class OpeGuide
        '初期状態
        Public Shared MSG_001 As String = "範囲を入力してください。"
        ''' <summary>
        ''' Shown in the second guidance line whenever the screen returns to its initial state.
        ''' </summary>
        Public Shared MSG_002 As String = "次又は前の学校表示→次表示・前表示　／　終了→Ｆ１０"
        Public Shared MSG_004 As String = "摘要年を入力してください。"
        Public Shared MSG_005 As String = "摘要月を入力してください。"
        Public Shared MSG_006 As String = "学校コード又は対象区分を入力してください。"
        Public Shared MSG_007 As String = "指定の献立情報がありません。"
        Public Shared MSG_008 As String = "学校コードなし。再入力"
        Public Shared MSG_010 As String = "入力のデータはＯＫですか"
        Public Shared MSG_011 As String = "献立予定表作成中。しばらくお待ちください。"

        Public Shared MSG_100 As String = "対象区分がおかしい。再入力"

    End Class

    ''' <summary>
    ''' In the initial state, turns on every input and button and shows MSG_001 and MSG_002. In the
    ''' running state, turns them all off and shows MSG_011 with an empty second line. Visibility is
    ''' not changed, so a hidden category box stays hidden while enabled.
    ''' </summary>
    Private Sub Sub_Enabled_Control(ByVal enum実行モード As 実行モード)

        Select Case enum実行モード

            '[initial]
            Case 実行モード.初期状態

                Me.gcn摘要年.Enabled = True
                Me.gcn摘要月.Enabled = True
                Me.gcn学校コード.Enabled = True
                Me.gcn対象区分.Enabled = True
                Me.cnt文字.Enabled = True
                Me.cnt料理名.Enabled = True
                Me.gcb次表示.Enabled = True
                Me.gcb前表示.Enabled = True
                Me.gcbよてい表作表.Enabled = True
                Me.gcb取消.Enabled = True
                Me.gcb終了.Enabled = True

                '操作ガイダンス
                Me.gcf操作案内1.Text = OpeGuide.MSG_001
                Me.gcf操作案内2.Text = OpeGuide.MSG_002

            Case 実行モード.実行

                Me.gcn摘要年.Enabled = False
                Me.gcn摘要月.Enabled = False
                Me.gcn学校コード.Enabled = False
                Me.gcn対象区分.Enabled = False
                Me.cnt文字.Enabled = False
                Me.cnt料理名.Enabled = False
                Me.gcb次表示.Enabled = False
                Me.gcb前表示.Enabled = False
                Me.gcbよてい表作表.Enabled = False
                Me.gcb取消.Enabled = False
                Me.gcb終了.Enabled = False

                '操作ガイダンス
                Me.gcf操作案内1.Text = OpeGuide.MSG_011
                Me.gcf操作案内2.Text = String.Empty

        End Select

        ' Repaints at once, so the disabled controls and the "in progress" text appear before a
        ' long export starts.
        Me.Refresh()

    End Sub
#End Region

#Region " 【メインメソッド】"
    ''' <summary>
    ''' Works only when the double-click left focus in the school code box. The search result's code
    ''' and name are copied in, then checked the same way as pressing Enter, including focus moving
    ''' to the category box or the dish-name option.
    ''' </summary>
    Private Sub Sub_ACT_検索()

        Dim enumResult As SysConst.Returns_Search = SysConst.Returns_Search.Cancel

        If Me.ActiveControl Is Me.gcn学校コード Then

            Using objFDSCHOOLHD As New FDSCHOOLHD
                Using objCusSearch As New Search
                    enumResult = objCusSearch.search学校一覧(objFDSCHOOLHD)
                End Using

                ' On Cancel or any other result, the school fields are left as they were.
                If enumResult = SysConst.Returns_Search.Normal Then

                    Me.gcn学校コード.Value = objFDSCHOOLHD.SCHCODE
                    Me.gcf学校名称.Text = objFDSCHOOLHD.SCHSCHNM

                    ' Passes True, so a code the master cannot read shows MSG_008, and
                    ' Fnc_CHK_学校コード rewrites the school name either way.
                    If Fnc_CHK_学校コード(True) = SysConst.Returns.Normal Then
                        If Me.gcn対象区分.Visible = True Then
                            Me.gcn対象区分.Focus()
                        Else
                            '文字料理名
                            If Me.gcc通常.Checked Then
                                Me.gcc通常.Focus()
                            Else
                                Me.gcc配布用料理名.Focus()
                            End If
                        End If
                    End If
                End If
            End Using
        End If

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Export runs only after Fnc_CHK_Body passes, which includes checking in the database that
    ''' menu data exists. The controls stay disabled from the data fetch through the export, and the
    ''' Finally re-enables them even when an exception goes to the click handler.
    ''' </summary>
    Private Sub Sub_ACT_EXCEL表()

        '* EXCEL呼出
        If (Me.Fnc_CHK_Body() = SysConst.Returns.Normal) Then

            Dim enumReturns_DB As SysConst.Returns

            ' The Try begins right after the controls are disabled, so every exit from the fetch
            ' or the export goes through the re-enable in the Finally.
            Try

                '操作ガイダンス
                Call Me.Sub_Enabled_Control(実行モード.実行)

                '*取得データセット
                Using dttData As New DataTable

                    'データ取得（ＤＢ検索）
                    enumReturns_DB = Fnc_DB_Get対象データ(dttData)
                    Select Case enumReturns_DB
                        Case SysConst.Returns.Normal

                            Using objNGSNA140EC0 As New NGSNA140_EC0
                                Dim tinyYear As Integer = SysValope.ObjToInt(Me.gcn摘要年.Value)
                                Dim tinyMonth As Integer = SysValope.ObjToInt(Me.gcn摘要月.Value)
                                Dim dtmTaisyo As DateTime
                                ' Turns the year and month fields into one date in dtmTaisyo,
                                ' which becomes the header's 摘要年月; the same conversion feeds the
                                ' query period in Sub_DB_SetParam.
                                Call SysValope.V8IntTryToDate(tinyYear, tinyMonth, dtmTaisyo)
                                Dim objEC0ヘッダー As New NGSNA140_EC0.clsヘッダー
                                objEC0ヘッダー.摘要年月 = dtmTaisyo
                                objEC0ヘッダー.センター名 = PobjWKFDPARAF.センター名
                                ' The export gets the header and the rows returned by
                                ' NGSNA140S300Get対象データ, which were selected by the same fields.
                                Dim enumResults As SysConst.Returns = objNGSNA140EC0.Export(objEC0ヘッダー, dttData)
                                If enumResults <> SysConst.Returns.Normal Then
                                End If
                            End Using

                        Case SysConst.Returns.Warning
                    End Select

                End Using

            Finally
                ' Restores the initial layout and its guidance text, and leaves focus on the build
                ' button so F3 or Enter can repeat the export.
                Call Me.Sub_Enabled_Control(実行モード.初期状態)
                Me.gcbよてい表作表.Focus()
            End Try
        End If

        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' After confirmation, clears the inputs and then sets up the defaults again, so the default
    ''' school is fetched again from the stored procedure and the screen looks as it did after
    ''' start-up.
    ''' </summary>
    Private Sub Sub_ACT_取消()

        If AskMsg.MessageDsp(AskMsg.種別.取消確認, Common.ProgramName) = DialogResult.OK Then

            '入力部クリア
            Me.Sub_CLR_Body()

            '入力部初期化
            Call Sub_CLR_Body_INIT()

            'コントロールenabled処理
            Call Sub_Enabled_Control(実行モード.初期状態)

            '先頭コントロールへFocus
            Me.PobjTopControl.Focus()
        End If
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Close raises Form_FormClosing, which asks for confirmation and can cancel.
    ''' </summary>
    Private Sub Sub_ACT_終了()

        Me.Close()

    End Sub

#End Region


#Region " 【入力チェック系】"

    ''' <summary>
    ''' Checks run in this order: school, year, month, then the database check. The first failure
    ''' stops the rest, keeps focus on that field and returns ErrCheck, even when the database check
    ''' itself returned Warning.
    ''' </summary>
    Private Function Fnc_CHK_Body() As SysConst.Returns

        If Me.Fnc_CHK_学校コード(True) <> SysConst.Returns.Normal Then Return SysConst.Returns.ErrCheck
        If Me.Fnc_CHK_摘要年(True) <> SysConst.Returns.Normal Then Return SysConst.Returns.ErrCheck
        If Me.Fnc_CHK_摘要月(True) <> SysConst.Returns.Normal Then Return SysConst.Returns.ErrCheck
        If Me.Fnc_CHK_献立情報() <> SysConst.Returns.Normal Then Return SysConst.Returns.ErrCheck

        Return SysConst.Returns.Normal

    End Function

    ''' <summary>
    ''' Has no guidance text; it only refocuses the box and reports ErrCheck for an empty or zero
    ''' category.
    ''' </summary>
    Private Function Fnc_CHK_対象区分() As SysConst.Returns

        If Me.gcn対象区分.Value = 0 Or Me.gcn対象区分.Value Is Nothing Then
            Me.gcn対象区分.Focus()
            Return SysConst.Returns.ErrCheck
        Else
            Return SysConst.Returns.Normal
        End If

    End Function

    ''' <summary>
    ''' Zero covers both an empty box and a value ObjToInt turns into 0. flgError only decides
    ''' whether MSG_004 is shown; focus always returns to the field.
    ''' </summary>
    Private Function Fnc_CHK_摘要年(ByVal flgError As Boolean) As SysConst.Returns

        If (SysValope.ObjToInt(Me.gcn摘要年.Value)) = 0 Then

            'エラー通知
            If flgError = True Then
                Me.gcf操作案内1.Text = OpeGuide.MSG_004
            End If

            '再入力
            Me.gcn摘要年.Focus()

            Return SysConst.Returns.ErrCheck
        Else
            Return SysConst.Returns.Normal
        End If

    End Function

    ''' <summary>
    ''' Same rule as the year check, with MSG_005 as the message.
    ''' </summary>
    Private Function Fnc_CHK_摘要月(ByVal flgError As Boolean) As SysConst.Returns

        If (SysValope.ObjToInt(Me.gcn摘要月.Value)) = 0 Then

            'エラー通知
            If flgError = True Then
                Me.gcf操作案内1.Text = OpeGuide.MSG_005
            End If

            '再入力
            Me.gcn摘要月.Focus()

            Return SysConst.Returns.ErrCheck
        Else
            Return SysConst.Returns.Normal
        End If

    End Function

    ''' <summary>
    ''' Always clears the school name first, so a failed lookup leaves the name empty. A successful
    ''' lookup may also set the category from the first digit of the code.
    ''' </summary>
    Private Function Fnc_CHK_学校コード(ByVal flgError As Boolean) As SysConst.Returns

        Dim intコード2 As Integer
        Dim str先頭桁 As String

        ' With the code box hidden there is nothing to check, and the check passes.
        If Not Me.gcn学校コード.Visible Then Return SysConst.Returns.Normal

        '学校名をクリア
        Me.gcf学校名称.Text = String.Empty

        'keyValue初期化
        intコード2 = SysValope.ObjToInt(Me.gcn学校コード.Value)
        Using objFDSCHOOLHD As New FDSCHOOLHD
            'Masterより読込
            Using objCusMaster As New Master

                ' Any result other than Normal from GetFDSCHOOLHD counts as an unknown code.
                If objCusMaster.GetFDSCHOOLHD(intコード2, objFDSCHOOLHD) = SysConst.Returns.Normal Then
                    '■読込成功
                    '学校名表示
                    Me.gcf学校名称.Text = objFDSCHOOLHD.SCHSCHNM

                    'パターン区分が１なら対象区分入力します。
                    If PobjWKFDPARAF.パターン区分.Trim = "1" Then

                        ' Under pattern "1" the category is left for the user to type, and the
                        ' function ends here without the digit mapping. Option Compare Text makes
                        ' the comparison above ignore case.
                        Exit Function

                    Else
                        '対象区分セット

                        str先頭桁 = intコード2.ToString.Trim.Substring(0, 1)
                        ' Maps the first digit of the code to a category. For example, code 1234
                        ' starts with "1" and sets category 2, 2xxx sets 3, 3xxx sets 4, and 5xxx
                        ' sets 1.
                        Select Case str先頭桁
                            Case "1"
                                Me.gcn対象区分.Value = 2

                            Case "2"
                                Me.gcn対象区分.Value = 3

                            Case "3"
                                Me.gcn対象区分.Value = 4

                            Case "5"
                                Me.gcn対象区分.Value = 1

                            ' Codes starting with any other digit leave the category value as it
                            ' was.
                            Case Else
                                '1-先頭が"0"とかの予えある
                                Exit Function
                        End Select
                    End If

                Else
                    '■読込失敗
                    'エラー通知
                    If flgError = True Then
                        Me.gcf操作案内1.Text = OpeGuide.MSG_008
                    End If

                    ' Reached only after a failed master read; MSG_008 is shown only when the
                    ' caller asked for messages.
                    Return SysConst.Returns.ErrCheck
                End If

            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function

#End Region

#Region " 【サブメソッド】"

    ''' <summary>
    ''' Asks NGSNA140S100Get学校コードBFAF for the school after (1) or before (2) the current one. If
    ''' year or month is still zero, an empty 年月 with 区分 0 is sent and the returned SDKYM fills in
    ''' the year and month; otherwise 区分 is 1 with the current year and month.
    ''' </summary>
    Private Sub Sub_ACT_BFAF(ByVal int次前 As Integer)

        Dim outYear As Date
        Dim enumReturns As SysConst.Returns
        Dim strYYYYMM As String = String.Empty

        Using dttBFAF As New DataTable
            Using objDA As New DataAccess

                Using objDP As New DataParam_SQLServer
                    '初回[String.Empty]、以降年月セット
                    If (SysValope.ObjToDec(Me.gcn摘要年.Value) <> 0) And (SysValope.ObjToDec(Me.gcn摘要月.Value) <> 0) Then
                        ' ToString("0000") and ToString("00") pad the parts, so month 3 is written
                        ' as "03" after the four-digit year, giving the six-character YYYYMM form.
                        strYYYYMM = SysValope.ObjToDec(Me.gcn摘要年.Value).ToString("0000") & SysValope.ObjToDec(Me.gcn摘要月.Value).ToString("00")
                    End If

                    objDP.Add_In("@i年月", strYYYYMM)

                    If strYYYYMM = String.Empty Then
                        objDP.Add_In("@i年月区分", 0)
                    Else
                        objDP.Add_In("@i年月区分", 1)
                    End If

                    objDP.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
                    objDP.Add_In("@i次前", int次前)

                    enumReturns = objDA.SP_GetData("NGSNA140S100Get学校コードBFAF", objDP, dttBFAF)
                    Select Case enumReturns
                        Case SysConst.Returns.Normal

                            ' Only the first returned row is used.
                            Dim dtrwWork As DataRow = dttBFAF.Rows(0)

                            If strYYYYMM = String.Empty Then
                                ' SDKYM is read as YYYYMM: its first four characters become the
                                ' year and the next two the month, with "/01" added so it parses
                                ' as a date. The fields are changed only when that parse succeeds.
                                If SysValope.ObjTryToDate(dtrwWork("SDKYM").ToString.Substring(0, 4) & "/" & dtrwWork("SDKYM").ToString.Substring(4, 2) & "/01", outYear) = SysConst.Returns.Normal Then
                                    Me.gcn摘要年.Value = outYear.Year
                                    Me.gcn摘要月.Value = outYear.Month
                                End If
                            End If

                            ' The returned code replaces the current one. A nonzero code is then
                            ' checked silently, which fills the school name and may set the
                            ' category.
                            Me.gcn学校コード.Value = SysValope.ObjToInt((dtrwWork("SDKCODE")))

                            If Me.gcn学校コード.Value <> 0 Then
                                Call Fnc_CHK_学校コード(False)
                            End If
                        ' Warning means there is no school in that direction. The message ID
                        ' differs for next (メッセージ3) and previous (メッセージ2), and the current inputs
                        ' are kept.
                        Case SysConst.Returns.Warning

                            Select Case int次前
                                Case 1
                                    SysMsg.MessageID = SysMsg.ID.メッセージ3
                                    SysMsg.MessageItem1 = "学校別日別献立情報"
                                    SysMsg.MessageItem2 = CstrTitleText
                                    SysMsg.MessageDsp()
                                Case 2
                                    SysMsg.MessageID = SysMsg.ID.メッセージ2
                                    SysMsg.MessageItem1 = "学校別日別献立情報"
                                    SysMsg.MessageItem2 = CstrTitleText
                                    SysMsg.MessageDsp()
                            End Select

                            Me.gcn摘要年.Focus()
                    End Select
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' With code 0, returns the label text "1&lt;name&gt; 2&lt;name&gt; 3&lt;name&gt;
    ''' 4&lt;name&gt;", without the 3 entry when the pattern is "2". Any other code returns only
    ''' that one column, for example 3 reads PARTAISYORYAK3. If the procedure call does not return
    ''' Normal, the result is an empty string.
    ''' </summary>
    Private Function Fnc_Get対象名称(ByVal int対象コード As Integer) As String

        Dim enumResults As SysConst.Returns
        Dim strWork As String = String.Empty

        'DB準備
        Using objDA As New DataAccess(DataAccess.DBConnection.ItsValope)
            Using objDP As New DataParam_SQLServer
                Using dttALL As New DataTable

                    ' The procedure is called with no parameters and only its first row is read.
                    enumResults = objDA.SP_GetData("ELRENOR120S000Get対象名", objDP, dttALL)
                    If enumResults <> SysConst.Returns.Normal Then
                        Return strWork
                    End If

                    Dim drwDATA As DataRow = dttALL.Rows(0)
                    Select Case int対象コード
                        Case 0   '対象区分
                            If PobjWKFDPARAF.パターン区分 = "2" Then
                                strWork = "1" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK1")) &
                                          " 2" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK2")) &
                                          " 4" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK4"))

                            Else
                                strWork = "1" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK1")) &
                                          " 2" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK2")) &
                                          " 3" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK3")) &
                                          " 4" & SysValope.ObjToStr(drwDATA("PARTAISYORYAK4"))
                            End If
                        Case Else
                            strWork = SysValope.ObjToStr(drwDATA("PARTAISYORYAK" & int対象コード))
                    End Select
                End Using
            End Using
        End Using

        Return strWork

    End Function

    ''' <summary>
    ''' Returns the school code from the first row of NGSNA140S000Get学校コード, or 0 when the call does
    ''' not return Normal. Callers treat 0 as "no school" and then skip the school check.
    ''' </summary>
    Private Function fnc_Get学校コード(ByVal str年月 As String, ByVal int年月区分 As Integer) As Integer

        Dim enumResults As SysConst.Returns
        ' Nothing for an Integer is 0, the value returned when no row is found.
        Dim int学校コード As Integer = Nothing

        'DB準備
        Using objDA As New DataAccess(DataAccess.DBConnection.ItsValope)
            Using objDP As New DataParam_SQLServer
                objDP.Add_In("@i年月", str年月)                                     '空白時は初回起動とみなす
                objDP.Add_In("@i年月区分", int年月区分)
                objDP.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
                Using dttALL As New DataTable

                    enumResults = objDA.SP_GetData("NGSNA140S000Get学校コード", objDP, dttALL)
                    Select Case enumResults
                        Case SysConst.Returns.Normal
                            int学校コード = SysValope.ObjToInt(dttALL.Rows(0)("SDKCODE"))
                        Case SysConst.Returns.Warning
                            'Ｆ３は…とりまＲｅｔｕｒｎ初期値
                    End Select
                End Using
            End Using
        End Using

        Return int学校コード

    End Function

    ''' <summary>
    ''' 実行前チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_献立情報() As SysConst.Returns

        ' Checks that NGSNA140S200Check献立情報 returns Normal for the chosen year-month, school and
        ' category. Any other result shows MSG_007 and returns Warning, which Fnc_CHK_Body turns
        ' into ErrCheck.
        Dim enumResults As SysConst.Returns
        '対象日
        Dim strYYYYMM As String

        Using objDA As New DataAccess(DataAccess.DBConnection.ItsValope)
            Using objDP As New DataParam_SQLServer

                '年月：YYYYMM(YYYY年　MM月)が設定されていること
                strYYYYMM = SysValope.ObjToDec(Me.gcn摘要年.Value).ToString("0000") _
                          & SysValope.ObjToDec(Me.gcn摘要月.Value).ToString("00")

                ' Clears first so only the three parameters below are sent.
                objDP.Item.Clear()
                objDP.Add_In("@i年月", strYYYYMM)
                objDP.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
                objDP.Add_In("@i対象区分", SysValope.ObjToInt(Me.gcn対象区分.Value))

                Using dttResults As New DataTable
                    enumResults = objDA.SP_GetData("NGSNA140S200Check献立情報", objDP, dttResults)

                    If enumResults = SysConst.Returns.Normal Then
                        Return SysConst.Returns.Normal
                    Else
                        Me.gcf操作案内1.Text = OpeGuide.MSG_007
                        Return SysConst.Returns.Warning
                    End If

                End Using
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Returns through ByRef the SIAYMD of the first and of the last row from
    ''' ELRENOR018S200Get献立試案予定日, as the From and To dates. A result other than Normal or Warning
    ''' leaves both at Date's default value.
    ''' </summary>
    Private Sub Sub_Get献立試案予定日(ByRef dtm予定日FR As Date, ByRef dtm予定日TO As Date)

        Dim dtm_Work As Date
        Dim dtm_Work_TO As Date

        Using objDA As New DataAccess(DataAccess.DBConnection.ItsValope)
            Using objDP As New DataParam_SQLServer

                '献立試案日付(From.To)
                Using dttWork As New DataTable
                    Select Case objDA.SP_GetData("ELRENOR018S200Get献立試案予定日", objDP, dttWork)
                        Case SysConst.Returns.Normal
                            If SysValope.ObjTryToDate(dttWork.Rows(0)("SIAYMD"), dtm_Work) <> SysConst.Returns.Normal Then
                                dtm_Work = CdtmErr_日付
                            End If
                            ' Rows.Count - 1 is the last row; with a single row, From and To come
                            ' from the same row.
                            If SysValope.ObjTryToDate(dttWork.Rows(dttWork.Rows.Count - 1)("SIAYMD"), dtm_Work_TO) <> SysConst.Returns.Normal Then
                                dtm_Work_TO = CdtmErr_日付
                            End If
                        Case SysConst.Returns.Warning
                            dtm_Work = CdtmErr_日付
                            dtm_Work_TO = CdtmErr_日付
                    End Select
                End Using
            End Using
        End Using

        ' The values go to the ByRef arguments only at the end, so the caller's variables are
        ' unchanged until both dates are known.
        dtm予定日FR = dtm_Work
        dtm予定日TO = dtm_Work_TO

    End Sub

#End Region

#Region " 【ＤＢ系】"

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="dttData">DataTable</param>
    ''' <returns>SysConst.Returns</returns>
    Private Function Fnc_DB_Get対象データ(ByRef dttData As DataTable) As SysConst.Returns

        ' Fills the caller's dttData. Warning (no rows) passes through as Warning, any other
        ' failure becomes ErrSystem, and Normal means rows were loaded.
        Dim enumReturns As SysConst.Returns

        'DB準備
        Using objDA As New DataAccess(DataAccess.DBConnection.ItsValope)
            Using objDP As New DataParam_SQLServer

                ' The parameters are built from the current screen values, so they match the
                ' values that Fnc_CHK_Body just checked.
                Call Sub_DB_SetParam(objDP)
                enumReturns = objDA.SP_GetData("NGSNA140S300Get対象データ", objDP, dttData)
                If enumReturns <> SysConst.Returns.Normal Then

                    If enumReturns = SysConst.Returns.Warning Then
                        Return SysConst.Returns.Warning
                    Else
                        Return SysConst.Returns.ErrSystem
                    End If
                End If

            End Using
        End Using

        Return SysConst.Returns.Normal

    End Function

    ''' <summary>
    ''' Turns the year and month into a full calendar-month range. The period starts at the first
    ''' day of the month given by the year and month and ends at that month's last day, found by
    ''' DateGetEndOfMonth from the first day. The school, the category and the two option choices
    ''' are also added as 0 or 1 flags.
    ''' </summary>
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer)
        '対象日
        Dim dtmTaisyo As DateTime
        Dim tinyYear As Integer = SysValope.ObjToInt(Me.gcn摘要年.Value)
        Dim tinyMonth As Integer = SysValope.ObjToInt(Me.gcn摘要月.Value)
        Call SysValope.V8IntTryToDate(tinyYear, tinyMonth, dtmTaisyo)
        '月初日付(From.To)
        Dim dtmW月初日付 As Date
        dtmW月初日付 = ItsAppBase.SysValope.DateGetFirstOfMonth(dtmTaisyo)
        Dim dtmW月末日付 As Date
        dtmW月末日付 = ItsAppBase.SysValope.DateGetEndOfMonth(dtmW月初日付)

        ' Clears any parameters already present, so a reused parameter object does not send old or
        ' duplicate values.
        objParam.Item.Clear()

        '作成期間FR
        objParam.Add_In("@i作成期間FR", dtmW月初日付)
        '作成期間TO
        objParam.Add_In("@i作成期間TO", dtmW月末日付)
        '学校コード
        objParam.Add_In("@i学校コード", SysValope.ObjToInt(Me.gcn学校コード.Value))
        '対象区分
        objParam.Add_In("@i対象区分", SysValope.ObjToInt(Me.gcn対象区分.Value))
        '料理名区分
        If Me.gcc通常.Checked = True Then
            ' 0 when 通常 is checked, 1 for the 配布用 option.
            objParam.Add_In("@i料理名区分", 0)
        Else
            objParam.Add_In("@i料理名区分", 1)
        End If
        '食品名区分
        If Me.gcc漢字.Checked = True Then
            ' 0 when 漢字 is checked, 1 for the ひらがな option.
            objParam.Add_In("@i食品名区分", 0)
        Else
            objParam.Add_In("@i食品名区分", 1)
        End If

    End Sub

#End Region

#Region " 【画面クリア処理】"

    ''' <summary>
    ''' ヘッダクリア
    ''' </summary>
    Private Sub Sub_CLR_Head()

    End Sub

    ''' <summary>
    ''' コントロールクリア
    ''' </summary>
    Private Sub Sub_CLR_Ctrl()
        ' Empties both guidance lines; Sub_Enabled_Control fills them again in Form_Load.
        Me.gcf操作案内1.Text = String.Empty
        Me.gcf操作案内2.Text = String.Empty
    End Sub

    ''' <summary>
    ''' 入力部クリア
    ''' </summary>
    Private Sub Sub_CLR_Body()

        '* フォーム項目
        Me.gcn摘要年.Value = Nothing
        Me.gcn摘要月.Value = Nothing
        Me.gcn学校コード.Value = Nothing
        Me.gcf学校名称.Text = String.Empty
        ' After the values are cleared, 漢字 and 通常 become the checked options, so an untouched form
        ' sends 0 for both name flags.
        Me.gcn対象区分.Value = Nothing

        '食品名
        Me.gcc漢字.Checked = True
        '料理名
        Me.gcc通常.Checked = True

    End Sub

    ''' <summary>
    ''' Members are set to empty strings instead of Nothing, so Trim and TrimEnd work even when the
    ''' parameter read fails.
    ''' </summary>
    Private Sub Sub_CLR_WKFDPARAF()
        PobjWKFDPARAF.センター名 = String.Empty
        PobjWKFDPARAF.当月_年 = 0
        PobjWKFDPARAF.当月_月 = 0
        PobjWKFDPARAF.翌月_年 = 0
        PobjWKFDPARAF.翌月_月 = 0
        PobjWKFDPARAF.パターン区分 = String.Empty
        PobjWKFDPARAF.対象1 = String.Empty
        PobjWKFDPARAF.対象2 = String.Empty
        PobjWKFDPARAF.対象3 = String.Empty
        PobjWKFDPARAF.対象4 = String.Empty
    End Sub

#End Region

#Region " 【初期処理】"

    ''' <summary>
    ''' Sets the year and month defaults first, because fnc_Get学校コード and Fnc_CHK_学校コード read these
    ''' screen fields. It then fills the first school for that month, the target-name label, and
    ''' whether the category input is shown.
    ''' </summary>
    Private Sub Sub_CLR_Body_INIT()

        Dim strWork As String

        '摘要年
        Me.gcn摘要年.Value = PobjWKFDPARAF.翌月_年
        '摘要月
        Me.gcn摘要月.Value = PobjWKFDPARAF.翌月_月

        ' Builds YYYYMM from the 翌月 pair with padding, so month 4 becomes "04"; 区分 1 tells the
        ' procedure that a year-month is supplied.
        strWork = PobjWKFDPARAF.翌月_年.ToString("0000") & PobjWKFDPARAF.翌月_月.ToString("00")

        '学校ｺｰﾄﾞ
        Me.gcn学校コード.Value = fnc_Get学校コード(strWork, 1)
        ' Code 0 means the procedure found no school, and the silent check is skipped.
        If Me.gcn学校コード.Value <> 0 Then
            Call Fnc_CHK_学校コード(False)
        End If

        '対象名称
        Me.gcf対象名.Text = Fnc_Get対象名称(0)

        'パターンが"1"なら'対象区分表示
        If PobjWKFDPARAF.パターン区分 = "1" Then
            ' Under pattern "1" the category label, box and name list are shown and enabled. Under
            ' any other pattern they are hidden, and Enter navigation and the search skip the box
            ' because they test its Visible property.
            Me.gcc対象区分.Visible = True
            Me.gcn対象区分.Visible = True
            Me.gcn対象区分.Enabled = True
            Me.gcf対象名.Visible = True
        Else
            Me.gcc対象区分.Visible = False
            Me.gcn対象区分.Visible = False
            Me.gcn対象区分.Enabled = False
            Me.gcf対象名.Visible = False
        End If

    End Sub

#End Region

End Class

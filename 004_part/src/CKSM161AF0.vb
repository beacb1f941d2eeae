' Drives a form that collects a school-code range, a day range within one year and month,
' meal-type and serial-number ranges, and a short-name or full-name choice, then builds a
' per-person menu report with allergy display. Form_Load reads the system parameter record to seed
' the default period, then fills the fields through Sub_CLR_Body. Enter moves through the fields
' in a fixed order and checks each one on the way, and F3, F9 and F10 press the create, cancel and
' close buttons. The create path runs the full check in Fnc_CHK_Body, asks for confirmation, loads
' the allergy-name and menu tables through stored procedures, and passes them to
' CKSM161A_EC0.Export. A _ProcessState flag stops the create and cancel buttons from running again
' while one of them is still working.
Option Explicit On
Option Infer Off

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.PlusPak

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg

Imports ItsEntity

Imports ItsControls.ControlSettings


''' <summary>
''' 個人別献立表(印刷)
''' </summary>
''' <remarks></remarks>
Public Class CKSM161AF0

    '---画面タイトル文字定数
    Private Const CstrTitleText As String = "個人別献立表(アレルギー表示)作成"

    '---モジュールグローバル変数
    Private Pdtm作成日初期値FR As Date                  '作成日初期値(FROM)
    Private Pdtm作成日初期値TO As Date                  '作成日初期値(TO)
    ''' <summary>
    ''' Set from PARCNAME when the parameter read succeeds, otherwise left empty, and copied into
    ''' the report header by Sub_ACT_作成.
    ''' </summary>
    Private Pstrセンター名 As String
    ''' <summary>
    ''' When True, Form_FormClosing skips the exit confirmation dialog; Form_Load sets it before
    ''' closing the form if initialisation does not return Normal.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = False         '終了時の確認メッセージ不要フラグ
    ''' <summary>
    ''' Read by ProcessKeyPreview, which sets it back to False after every message it previews.
    ''' </summary>
    Private isF10_Processed As Boolean = False     'F10処理済みフラグ

    'コマンドライン引数
    Private _コマンドライン引数 As String()

    '処理中状態
    Private _ProcessState As ProcessState

    ''' <summary>
    ''' Holds whatever argument array the caller assigns; the code shown here does not read it.
    ''' </summary>
    Public Property コマンドライン引数() As String()
        Get
            Return _コマンドライン引数

        End Get
        Set(ByVal Value() As String)
            _コマンドライン引数 = Value

        End Set
    End Property


    '--------------------------------------------------------------------------------------------------------------
    'イニシャライズ処理
    Private Function Fnc_INI_Program() As Returns

        '---変数定義
        Dim rtn As Returns

        '------------------------------------------------------------------------------------------
        '---パラメータ管理マスタデータの読込み(FDPARAF)

        Pdtm作成日初期値FR = CdtmErr_作成日初期値日付
        ' Both period defaults are reset first, so a failed parameter read leaves FR at
        ' CdtmErr_作成日初期値日付 and an empty centre name.
        Pdtm作成日初期値TO = Nothing
        Pstrセンター名 = String.Empty

        ' システム初期パラメータの取得
        Using objCom As New ItsCustom.Master  'カスタムコンポーネント
            Using FDPARAF As New FDPARAF
                With objCom
                    ' The request asks for every parameter kind; only a Normal return updates the
                    ' defaults below.
                    rtn = .GetFDPARAF(ItsCustom.Master.パラメータ取得区分.全て, FDPARAF)
                    If rtn = Returns.Normal Then
                        'パラメータ管理テーブルデータ取得が正常の場合のみ初期値を設定する
                        ObjTryToDate(FDPARAF.PARYY2.ToString & "/" & FDPARAF.PARMM2.ToString & "/" & "01", Pdtm作成日初期値FR)
                        ' The year and month come from PARYY2 and PARMM2 with the day fixed at 01,
                        ' so Sub_CLR_Body later shows day 1 as the default start day.
                        Pstrセンター名 = FDPARAF.PARCNAME
                    End If
                End With

            End Using
        End Using
        '
        Pdtm作成日初期値TO = DateGetEndOfMonth(Pdtm作成日初期値FR)

        '------------------------------------------------------------------------------------------
        Return Returns.Normal

    End Function

    '--------------------------------------------------------------------------------------------------------------
    'ファンクションキー定義
    Private Sub Sub_INI_Shortcut()

        'ファンクションキー設定()
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F3) 'F3            '作成
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9) 'F9            '取消
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10) 'F10          '終了

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    'GcShortcutキーデリゲート処理
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles GcShortcut1.ShortcutKeyDown

        ' Shortcuts act only while this form is the active one, so a search or message window that
        ' is on top does not trigger the buttons behind it.
        If Me Is Form.ActiveForm Then
            'その他のイベント処理
            Select Case e.KeyCode

                Case Keys.F3                                '作成ボタンクリック

                    '作成ボタンクリック時イベント
                    gcb作成.PerformClick()

                Case Keys.F9                                '取消ボタンクリック

                    '取消ボタンクリック時イベント
                    gcb取消.PerformClick()

                Case Keys.F10                               '終了ボタンクリック

                    '終了ボタンクリック時イベント
                    gcb終了.PerformClick()

            End Select
            ' Every registered shortcut is marked handled once it is routed, so the key does not
            ' also reach the focused field.
            e.Handled = True
        End If

    End Sub
    '--------------------------------------------------------------------------------------------------------------
    '作成ボタンクリック時イベント
    Private Sub gcb作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb作成.Click

        Try
            ' If another create or cancel is still running, Begin returns On and this click is
            ' dropped without running End, which would clear the running job's busy state.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Sub_ACT_作成()

            Finally
                ' Run in Finally so the buttons, cursor and busy flag are restored even when
                ' Sub_ACT_作成 throws; the outer Catch then shows the error.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)

        End Try

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    '取消ボタンクリック時イベント
    Private Sub gcb取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb取消.Click

        Try
            ' Uses the same re-entrancy guard as the create button, so cancel cannot start while a
            ' report is being built.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Sub_ACT_取消()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)

        End Try

    End Sub
    '--------------------------------------------------------------------------------------------------------------
    ' 終了ボタンクリック時イベント
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        Try
            ' Not wrapped in the busy guard; the close request goes to Form_FormClosing, which
            ' asks for confirmation.
            Sub_ACT_終了()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    ' KeyPreview=True時にキー入力のプレビューを行う
    ' フォーム側でキーが横取りされたい場合KeyPreview=Trueに設定し当処理を作ります、先にフォーム側にキーベントは通します
    ' Me.KeyPreview = True（フォームのプロパティでも設定可）
    ' ByRef m As System.Windows.Forms.Message System.Windows.Forms.Formにてオーバーライドされる。
    ' mは押されたキーは確認可能
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' KeyDownイベントとKeyPreviewとキーの横取りならGcShortcut、F1は優先度低いため横取り不可。

        If m.WParam = Keys.F10 AndAlso Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
            ' F10 arrives as WM_SYSKEYDOWN because Windows treats it as a menu key, so this check
            ' closes the form on F10 by that path as well as through GcShortcut1.
            Sub_ACT_終了()
        End If
        ' Cleared on every previewed message, whichever key it carries.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            '---画面初期設定
            If Fnc_INI_Program() <> Returns.Normal Then
                FLG_終了確認不要 = True
                ' FLG_終了確認不要 is set first so the close goes through without the exit confirmation
                ' dialog.
                Me.Close()
            End If

            Call SetIniForm(Me, GcStylePlus1)

            Call Sub_INI_Shortcut()

            '---フォームタイトル作成
            Me.Text = FormTitle

            '---処理にあったタイトル設定---
            Me.TitleContainerCtrl1.TitleText = CstrTitleText

            '-画面内容変数等初期化
            Call Sub_CLR_Ctrl()            '画面情報変数等初期化）

            ' Fills every field with its default, including the period taken from the parameter
            ' values that Fnc_INI_Program has just loaded.
            Call Sub_CLR_Body()            'ヘッダー項目クリア

            '入力可とする
            Me.cntBody.Enabled = True

            '---画面の表示---
            Me.Show()
            Me.Focus()
            ' The school-code start field is the first stop in the Enter chain in
            ' Body_Controls_KeyDown.
            gcn学校コードFR.Focus()
            'カーソルが来たときテキストモード(全選択）選択にする
            Call SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)

        End Try

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Any key that reaches the form's own KeyDown event is marked handled, so no
            ' form-level key processing follows it.
            e.Handled = True

        Catch ex As Exception
            ErrMsgDsp(ex)

        End Try
    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            If e.Cancel = False Then
                ' Select Case True checks the cases in order and stops at the first match, so the
                ' confirmation dialog appears only when FLG_終了確認不要 is False.
                Select Case True
                    Case FLG_終了確認不要 = True                                                '終了情報確認不要（Form_Load時に異常発生等）
                        Sub_Dispose()

                    Case ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了確認, ProgramName) = Windows.Forms.DialogResult.OK
                        Sub_Dispose()

                    Case Else
                        ' A refused confirmation cancels the close and puts the cursor back on the
                        ' first field.
                        e.Cancel = True
                        gcn学校コードFR.Focus()

                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    'オブジェクトエンター時のImeモード設定
    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntBody.Enter

        Try
            Try
                ' The sentence mode is changed only for a GrapeCity EditBase control whose IME is
                ' not disabled; the inner Try discards any error from the IME call so that
                ' entering the panel is not interrupted.
                If Me.ActiveControl IsNot Nothing _
                        AndAlso GetType(EditBase).IsAssignableFrom(Me.ActiveControl.GetType()) _
                        AndAlso Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                    Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, CType(2, ImeSentenceMode))

                End If
            Catch ex As Exception
            End Try

        Catch ex As Exception
            ErrMsgDsp(ex)

        End Try

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    'コントロールダブルクリック処理実行
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles gcn学校コードFR.DoubleClick, gcn学校コードTO.DoubleClick

        Try
            ' Sub_ACT_検索 chooses its target from ActiveControl rather than from sender, so it
            ' depends on the double-clicked field having focus.
            If sender Is gcn学校コードFR Or sender Is gcn学校コードTO Then

                Call Sub_ACT_検索()

            End If

        Catch ex As Exception
            ErrMsgDsp(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Used by Fnc_DB_Get個人別献立表 as the period value when the typed year, month and day do not form
    ''' a valid date.
    ''' </summary>
    Const CdtmErr_日付 As Date = #1/1/1900#
    ''' <summary>
    ''' Starting value of the default period, kept whenever the parameter read does not supply a
    ''' usable year and month.
    ''' </summary>
    Const CdtmErr_作成日初期値日付 As Date = #1/1/2001#

    Private Sub Body_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles gcn学校コードFR.KeyDown, gcn学校コードTO.KeyDown, gcn期間年.KeyDown, gcn期間月.KeyDown, _
                    gcn期間日FR.KeyDown, gcn期間日TO.KeyDown, _
                    gcn食事区分FR.KeyDown, gcn食事区分TO.KeyDown, gcn連番FR.KeyDown, gcn連番TO.KeyDown, _
                    rdo正式名.KeyDown, rdo略名.KeyDown

        Try
            ' Only Enter is handled here; each If block below matches a single sender, validates
            ' it and moves focus to the next field in the chain.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try

                    If sender Is gcn学校コードFR Then
                        ' Always passes; it only replaces an empty or zero start code with 0.
                        If Fnc_CHK_学校コードFR() <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn学校コードTO.Focus()
                        End If
                    End If

                    If sender Is gcn学校コードTO Then
                        If Fnc_CHK_学校コードTO() <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn期間年.Focus()
                        End If
                    End If

                    If sender Is gcn期間年 Then
                        ' Quick checks during Enter navigation pass False, so a failure only
                        ' returns focus to the field without a message.
                        If Fnc_CHK_期間年(False) <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn期間月.Focus()
                        End If
                    End If

                    If sender Is gcn期間月 Then
                        If Fnc_CHK_期間月(False) <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn期間日FR.Focus()
                        End If
                    End If

                    If sender Is gcn期間日FR Then
                        ' With False, only a zero day is rejected here; whether year, month and
                        ' day form a real date is checked only when creating.
                        If Fnc_CHK_期間日FR(False) <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn期間日TO.Focus()
                        End If
                    End If

                    If sender Is gcn期間日TO Then
                        If Fnc_CHK_期間日TO(False) <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn食事区分FR.Focus()
                        End If
                    End If

                    If sender Is gcn食事区分FR Then
                        If Fnc_CHK_食事区分FR() <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn食事区分TO.Focus()
                        End If
                    End If

                    If sender Is gcn食事区分TO Then
                        ' Called with True, so an inverted meal-type range shows the error message
                        ' even during Enter navigation.
                        If Fnc_CHK_食事区分TO(True) <> Returns.Normal Then
                            Exit Sub
                        Else
                            gcn連番FR.Focus()

                        End If
                    End If

                    If sender Is gcn連番FR Then

                        ' The serial-number start field has no check of its own; Fnc_CHK_連番TO
                        ' compares both ends.
                        gcn連番TO.Focus()
                    End If

                    If sender Is gcn連番TO Then
                        ' Also called with True, so an inverted serial range shows its message
                        ' during Enter navigation too.
                        If Fnc_CHK_連番TO(True) <> Returns.Normal Then
                            Exit Sub
                        Else
                            Me.rdo略名.Focus()

                        End If

                    End If

                    ' After either radio button, Enter moves to the create button, so a further
                    ' Enter presses it.
                    If sender Is rdo略名 Or sender Is rdo正式名 Then

                        Me.gcb作成.Focus()

                    End If


                Finally
                    'すべて選択
                    Call SelectText(Me)
                End Try
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Called from Form_FormClosing just before the form closes; the body is empty, so it releases
    ''' nothing at present.
    ''' </summary>
    Private Sub Sub_Dispose()    '終了時Dispose処理

        'Formで使用した変数等にDisposeを行う

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    '処理中のコントロール使用可否の制御
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin returns On only when a job is already running, which callers take as a cue to
        ' exit; every other path returns Off.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On
                ' Disabling the button container blocks further clicks, and Refresh paints the
                ' wait cursor and disabled buttons before the long work starts.
                Me.cntButtons.Enabled = False
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            Me.cntButtons.Enabled = True
            ' _ProcessState is still On while DoEvents runs, so any click queued during the work
            ' reaches the guard and is dropped instead of starting a second job.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If

        Return ProcessState.Off

    End Function

    '------------------------------------------------------------------------------------------------------------------------
    '-検索処理
    Private Sub Sub_ACT_検索()

        Dim rtn As Returns_Search = Returns_Search.Canceled

        ' One school-search dialog serves both ends of the range; the focused field decides which
        ' value is filled.
        If Me.ActiveControl Is gcn学校コードFR Then

            Using FDSCHOOLHD As New FDSCHOOLHD             'エンティティクラス
                Using objS As New ItsSearch.Search         '検索コンポーネント
                    rtn = objS.search学校一覧(FDSCHOOLHD)
                End Using

                ' A cancelled or empty search leaves the field unchanged.
                If rtn = Returns_Search.Normal Then
                    '検索データがあった場合、該当データをセット
                    gcn学校コードFR.Value = FDSCHOOLHD.SCHCODE
                End If

            End Using

        ElseIf Me.ActiveControl Is gcn学校コードTO Then             '至

            Using FDSCHOOLHD As New FDSCHOOLHD             'エンティティクラス
                Using objS As New ItsSearch.Search         '検索コンポーネント
                    rtn = objS.search学校一覧(FDSCHOOLHD)
                End Using

                If rtn = Returns_Search.Normal Then
                    '検索データがあった場合、該当データをセット
                    gcn学校コードTO.Value = FDSCHOOLHD.SCHCODE

                End If
            End Using

        End If
        'すべて選択
        Call SelectText(Me)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    '作成処理
    Private Sub Sub_ACT_作成()

        '入力チェック処理
        If Fnc_CHK_Body() = Returns.Normal Then           'Body部入力チェック

            '作成確認
            MessageID = ID.処理確認
            ' Confirmation comes after the full input check, so the dialog only appears for input
            ' that passed.
            MessageItem1 = "作表を開始します。"
            MessageItem2 = ProgramName
            If MessageDsp() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Try
                ' The guide lines show the in-progress text during the data fetch and export and
                ' are put back in the Finally block.
                Me.gcf操作案内1.Text = OpeGuide.MSG_003
                Me.gcf操作案内2.Text = OpeGuide.MSG_004
                Dim Rtn As Returns

                Using dttアレルギー名 As New DataTable
                    Using dttData As New DataTable

                        ' Normal leads to export, NotData shows the no-data message and any other
                        ' result shows the read-failure message.
                        Select Case Fnc_DB_Get個人別献立表(dttアレルギー名, dttData)
                            Case Returns.Normal    '-正常時

                                Using CKSM161A_EC0 As New CKSM161A_EC0
                                    '帳票出力処理
                                    Dim cls As New CKSM161A_EC0.clsヘッダー
                                    cls.センター名 = Pstrセンター名
                                    cls.dttアレルギー名 = Nothing
                                    ' The header gets a Copy, so its table is separate from
                                    ' dttアレルギー名, which the Using block disposes.
                                    cls.dttアレルギー名 = dttアレルギー名.Copy

                                    Rtn = CKSM161A_EC0.Export(cls, dttData)
                                    If Rtn <> Returns.Normal Then
                                    End If
                                End Using

                            Case Returns.NotData    'データなしの場合、ｴﾗｰﾒｯｾｰｼﾞを表示

                                MessageID = ID.該当データがありません
                                MessageItem2 = ProgramName
                                MessageDsp()
                            Case Else

                                MessageID = ID.出力データ読込み失敗
                                MessageItem1 = "出力データの読込"
                                MessageItem2 = ProgramName
                                MessageDsp()
                        End Select


                    End Using
                End Using
            Finally
                ' Runs whether the fetch or export succeeds or fails, putting the cursor back on
                ' the year field and restoring the idle guide text.
                gcn期間年.Focus()

                Me.gcf操作案内1.Text = OpeGuide.MSG_001
                Me.gcf操作案内2.Text = OpeGuide.MSG_002

            End Try
        End If

        'すべて選択
        Call SelectText(Me)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    '取消処理
    Private Sub Sub_ACT_取消()

        ' Fields reset only when the user confirms with OK; any other answer leaves the input as
        ' it is.
        Select Case ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.取消確認, ProgramName)
            Case Windows.Forms.DialogResult.OK

                Sub_CLR_Body()
                gcn期間年.Focus()

        End Select

        'すべて選択
        Call SelectText(Me)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    '終了処理
    Private Sub Sub_ACT_終了()
        ' Closing raises Form_FormClosing, where the exit confirmation can still cancel it.
        Me.Close()

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    '入力チェック
    Private Function Fnc_CHK_Body() As Returns

        ' True selects full-check mode, in which each field check shows its own error message when
        ' it fails.
        Dim blnTotalErr As Boolean = True

        ' Select Case True evaluates the checks in order and stops at the first failure, so only
        ' one message appears and focus stays on that field.
        Select Case True
            Case Fnc_CHK_学校コードFR() <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_学校コードTO() <> Returns.Normal
                Return Returns.Err
            ' Month is checked before year, so when both are zero the month field gets the focus
            ' and message.
            Case Fnc_CHK_期間月(blnTotalErr) <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_期間年(blnTotalErr) <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_期間日FR(blnTotalErr) <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_期間日TO(blnTotalErr) <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_食事区分FR() <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_食事区分TO(blnTotalErr) <> Returns.Normal
                Return Returns.Err
            Case Fnc_CHK_連番TO(blnTotalErr) <> Returns.Normal
                Return Returns.Err

            Case Else

        End Select

        Return Returns.Normal

    End Function

    Private Function Fnc_CHK_学校コードFR() As Returns
        ' An empty or zero start code becomes 0, and the check then passes for any value.
        If gcn学校コードFR.Value = 0 Or gcn学校コードFR.Value Is Nothing Then
            gcn学校コードFR.Value = 0
        End If
        Return Returns.Normal

    End Function
    Private Function Fnc_CHK_学校コードTO() As Returns
        Dim int_学校FR As Integer
        Dim int_学校TO As Integer

        If gcn学校コードTO.Value = 0 Or gcn学校コードTO.Value Is Nothing Then
            ' An empty or zero end code is replaced by 999999 as the upper bound, so a range with
            ' only a start entered, e.g. 120 to blank, becomes 120 to 999999 and passes.
            gcn学校コードTO.Value = 999999
        End If

        int_学校FR = ObjToInt(gcn学校コードFR.Value)
        int_学校TO = ObjToInt(gcn学校コードTO.Value)

        ' An inverted range such as 500 to 300 fails and moves focus to the end code; no message
        ' is shown in either mode.
        If int_学校FR > int_学校TO Then
            gcn学校コードTO.Focus()
            Return Returns.Err
        End If

        Return Returns.Normal

    End Function

    '期間年チェック
    Private Function Fnc_CHK_期間年(ByVal blnTotal As Boolean) As Returns

        ' Only a zero or empty year is rejected; no range limit is applied here.
        If ObjToInt(gcn期間年.Value) = 0 Then
            gcn期間年.Focus()
            If blnTotal Then

                MessageID = ID.入力エラー
                MessageItem2 = CstrTitleText
                MessageDsp()

            End If
            Return Returns.Err
        End If

        Return Returns.Normal

    End Function

    '期間月チェック
    Private Function Fnc_CHK_期間月(ByVal blnTotal As Boolean) As Returns

        ' Only a zero or empty month is rejected; an out-of-range month is caught later when the
        ' day checks in full mode fail to parse the date.
        If ObjToInt(gcn期間月.Value) = 0 Then
            gcn期間月.Focus()
            If blnTotal Then

                MessageID = ID.入力エラー
                MessageItem2 = CstrTitleText
                MessageDsp()

            End If
            Return Returns.Err
        End If

        Return Returns.Normal

    End Function

    '期間日FRチェック
    Private Function Fnc_CHK_期間日FR(ByVal blnTotal As Boolean) As Returns

        Dim dtm As Date
        Dim str日付 As String = String.Empty

        If ObjToInt(gcn期間日FR.Value) = 0 Then
            gcn期間日FR.Focus()
            If blnTotal Then

                MessageID = ID.入力エラー
                MessageItem2 = CstrTitleText
                MessageDsp()

            End If
            Return Returns.Err
        Else

            ' The date string is built from the year, month and start-day fields as they stand.
            str日付 = gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日FR.Value

            If blnTotal Then
                ' In full mode the string must parse as a real date, so month 2 with day 30 fails
                ' here.
                If ObjTryToDate(str日付, dtm) <> Returns.Normal Then '取得した日付をチェック
                    MessageID = ID.入力エラー
                    MessageItem2 = CstrTitleText
                    MessageDsp()
                    gcn期間日FR.Focus()
                    Return Returns.Err
                End If
            End If
        End If

        Return Returns.Normal

    End Function

    '期間日TOチェック
    Private Function Fnc_CHK_期間日TO(ByVal blnTotal As Boolean) As Returns

        Dim dtm As Date
        Dim int_TO As Integer = ObjToInt(gcn期間日TO.Value)
        Dim int_FR As Integer = ObjToInt(gcn期間日FR.Value)
        Dim str日付 As String = String.Empty

        ' A zero end day fails just as a zero start day does.
        If int_TO = 0 Then
            gcn期間日TO.Focus()
            If blnTotal Then

                MessageID = ID.入力エラー
                MessageItem2 = CstrTitleText
                MessageDsp()

            End If
            Return Returns.Err
        Else
            str日付 = gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日TO.Value

            ' In full mode the end day must form a valid date and must not be smaller than the
            ' start day; for example start 20 and end 10 fails and moves focus to the start day.
            If blnTotal Then
                If ObjTryToDate(str日付, dtm) <> Returns.Normal Then '取得した日付をチェック
                    gcn期間日TO.Focus()

                    MessageID = ID.入力エラー
                    MessageItem2 = CstrTitleText
                    MessageDsp()
                    Return Returns.Err

                ElseIf int_TO < int_FR Then
                    gcn期間日FR.Focus()

                    MessageID = ID.入力エラー
                    MessageItem2 = CstrTitleText
                    MessageDsp()
                    Return Returns.Err
                End If

            End If
        End If

        Return Returns.Normal

    End Function

    Private Function Fnc_CHK_食事区分FR() As Returns
        If ObjToInt(gcn食事区分FR.Value) = 0 Then
            ' An empty or zero start meal type is replaced by 2, and the check then passes.
            gcn食事区分FR.Value = 2
        End If
        Return Returns.Normal

    End Function
    Private Function Fnc_CHK_食事区分TO(ByVal blnTotal As Boolean) As Returns

        Dim int_食事区分FR As Integer = ObjToInt(gcn食事区分FR.Value)
        Dim int_食事区分TO As Integer = ObjToInt(gcn食事区分TO.Value)

        ' An empty or zero end meal type is also replaced by 2, and the new value is read back so
        ' that the comparison uses it.
        If int_食事区分TO = 0 Then
            gcn食事区分TO.Value = 2
            int_食事区分TO = ObjToInt(gcn食事区分TO.Value)
        End If
        ' An inverted range fails, for example start 3 with an empty end, which becomes 2 and is
        ' smaller than 3; focus lands on the start field with a message in full mode, or on the
        ' end field without one.
        If int_食事区分TO < int_食事区分FR Then
            gcn食事区分TO.Focus()
            If blnTotal Then
                gcn食事区分FR.Focus()

                '食事区分がおかしい。
                MessageID = ID.アプリエラー
                MessageItem1 = "食事区分がおかしい。"
                MessageItem2 = CstrTitleText
                MessageDsp()
            Else
                gcn食事区分TO.Focus()
            End If
            Return Returns.Err
        End If

        Return Returns.Normal

    End Function

    Private Function Fnc_CHK_連番TO(ByVal blnTotal As Boolean) As Returns

        Dim int_FR As Integer = ObjToInt(gcn連番FR.Value)
        Dim int_TO As Integer = ObjToInt(gcn連番TO.Value)

        ' An empty or zero end serial becomes 99, so a start of 5 with an empty end checks as 5 to
        ' 99.
        If int_TO = 0 Then
            gcn連番TO.Value = 99
            int_TO = ObjToInt(gcn連番TO.Value)
        End If
        ' An inverted range such as 5 to 3 fails, with focus on the start field and a message in
        ' full mode, or on the end field otherwise.
        If int_TO < int_FR Then
            If blnTotal Then
                gcn連番FR.Focus()

                '連番がおかしい。
                MessageID = ID.アプリエラー
                MessageItem1 = "連番がおかしい。"
                MessageItem2 = CstrTitleText
                MessageDsp()
            Else
                gcn連番TO.Focus()
            End If
            Return Returns.Err
        End If

        Return Returns.Normal

    End Function

    '-DB-処理(個人別献立表データ取得)
    Private Function Fnc_DB_Get個人別献立表(ByRef dttアレルギー名 As DataTable, ByRef dttData As DataTable) As Returns
        Dim 期間FR As Date
        Dim 期間TO As Date

        Dim str期間FR As String = String.Empty
        Dim str期間TO As String = String.Empty

        Dim int略名 As Integer = 0

        ' A period date that does not parse is replaced by CdtmErr_日付 instead of stopping, because
        ' Fnc_CHK_Body has already checked these dates before this runs.
        str期間FR = gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日FR.Value
        If ObjTryToDate(str期間FR, 期間FR) <> Returns.Normal Then           '期間FRCheck
            期間FR = CdtmErr_日付
        End If
        '
        str期間TO = gcn期間年.Value & "/" & gcn期間月.Value & "/" & gcn期間日TO.Value
        If ObjTryToDate(str期間TO, 期間TO) <> Returns.Normal Then           '期間TOCheck
            期間TO = CdtmErr_日付
        End If

        ' The procedure receives 1 when the short-name button is checked and 0 when the full-name
        ' button is checked.
        int略名 = 0 : If rdo略名.Checked Then int略名 = 1

        Using objDA As New DataAccess

            '---メソッド呼出し     '--データ取得共通関数
            Using objDP As New DataParam_SQLServer

                Dim R As Returns

                ' The allergy-name list takes no parameters; both Normal and NotData are accepted,
                ' so the report can go ahead with no allergy names.
                R = objDA.SP_GetData("CKSM161AS000Getアレルギー名称", dttアレルギー名)

                If R <> Returns.Normal AndAlso R <> Returns.NotData Then
                    Return Returns.Err                       '異常終了
                End If

                'SQL文中のパラメータをクリア
                objDP.Item.Clear()
                With objDP
                    '帳票検索キー設定
                    .Add_In("@i学校CDFR", ObjToInt(gcn学校コードFR.Value))
                    .Add_In("@i学校CDTO", ObjToInt(gcn学校コードTO.Value))
                    .Add_In("@i期間FR", 期間FR)
                    .Add_In("@i期間TO", 期間TO)
                    .Add_In("@i食事区分FR", ObjToInt(gcn食事区分FR.Value))
                    .Add_In("@i食事区分TO", ObjToInt(gcn食事区分TO.Value))
                    .Add_In("@i連番FR", ObjToInt(gcn連番FR.Value))
                    .Add_In("@i連番TO", ObjToInt(gcn連番TO.Value))
                    .Add_In("@i略名", int略名)

                End With

                'データ取得
                R = objDA.SP_GetData("CKSM161AS100Get個人別献立表", objDP, dttData)

                ' NotData is passed back separately from other failures so that Sub_ACT_作成 can
                ' show the no-data message instead of a read error.
                If R <> Returns.Normal Then
                    If R = Returns.NotData Then             'データなしの場合、各ボタンセットへ
                        Return Returns.NotData
                    Else
                        Return Returns.Err                    '異常終了
                    End If
                End If

            End Using

        End Using

        Return Returns.Normal

    End Function

    '-画面初期設定関数
    Private Sub Sub_CLR_Ctrl()

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    'Body項目初期表示処理
    Private Sub Sub_CLR_Body()

        ' These defaults match the values the field checks fill in for empty input: school codes 0
        ' to 999999, meal types 2 to 2 and serials 0 to 99.
        gcn学校コードFR.Value = 0
        gcn学校コードTO.Value = 999999
        ' The period shows the parameter month from its first day to its last, as derived by
        ' Fnc_INI_Program; with a 30-day month the day range is 1 to 30.
        gcn期間年.Value = Pdtm作成日初期値FR.Year
        gcn期間月.Value = Pdtm作成日初期値FR.Month
        gcn期間日FR.Value = Pdtm作成日初期値FR.Day
        gcn期間日TO.Value = Pdtm作成日初期値TO.Day
        gcn食事区分FR.Value = 2
        gcn食事区分TO.Value = 2
        gcn連番FR.Value = 0
        gcn連番TO.Value = 99
        Me.rdo略名.Checked = True

        Me.gcf操作案内1.Text = OpeGuide.MSG_001
        Me.gcf操作案内2.Text = OpeGuide.MSG_002

    End Sub

    '--------------------------------------------------------------------------------------------------------------
    '列挙型
    Private Enum ProcessMode
        ''' <summary>
        ''' End has the value 0 and Begin the value 1; Fnc_ControlPracticable tests each mode by
        ''' name.
        ''' </summary>
        [End]
        Begin
    End Enum
    ''' <summary>
    ''' Off is 0, so the _ProcessState field starts as Off and the first button press is allowed
    ''' through.
    ''' </summary>
    Private Enum ProcessState
        Off
        [On]
    End Enum

    '--------------------------------------------------------------------------------------------------------------
    '共有定数クラス、列挙型

    Private Class OpeGuide
        ''' <summary>
        ''' MSG_001 and MSG_002 are the idle guide lines, set by Sub_CLR_Body and restored after
        ''' creation ends.
        ''' </summary>
        Public Const MSG_001 As String = "食品名は略名・正式名が選べます"
        Public Const MSG_002 As String = "朝昼晩、選択献立、バイキングも対応します"
        ''' <summary>
        ''' MSG_003 and MSG_004 are shown on the guide lines while Sub_ACT_作成 fetches and exports
        ''' the data.
        ''' </summary>
        Public Const MSG_003 As String = "集計中です。しばらくお待ちください。"
        Public Const MSG_004 As String = ""

        ' チェック処理エラーメッセージ
        Public Const ERRMSG901 As String = "ERRMSG901:食事区分がおかしい。"
        ''' <summary>
        ''' The check routines do not use ERRMSG901 or ERRMSG902; they pass their own message text
        ''' to MessageItem1.
        ''' </summary>
        Public Const ERRMSG902 As String = "ERRMSG902:連番がおかしい。"

    End Class
End Class

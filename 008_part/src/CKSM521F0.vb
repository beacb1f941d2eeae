' Builds the range-entry screen for a per-target food inspection register and sends the selected
' rows to an Excel export. On load, Fnc_INI_Program reads two parameter sets into PobjWKFDPARAF.
' Sub_Set_CtrlEnable and Sub_CLR_Head then use those values to enable or lock the inputs and to
' preset the date range. Pressing F3 or the Excel button runs validation (Fnc_CHK_Head), then the
' stored procedure through Fnc_DB_Get食品検収簿 and Sub_DB_SetParam, and then CKSM521_EC0.Export.
' _ProcessState, set and cleared by Fnc_ControlPracticable, stops a second button action from
' starting while one is still running.
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope
Imports ItsCustom
Imports ItsControls
Imports ItsEntity
Imports ItsSearch

''' <summary>
''' Range-entry form: supplier code range, start year/month/day, end day in the same month,
''' page-break choice and a short-food-name option.
''' </summary>
Public Class CKSM521F0
    '***************************************************************************************
    '*機能：帳票範囲指定:画面設計
    '***************************************************************************************

    '============================================================================
    ' 定数定義
    '============================================================================
    Private Const CstrTitleText As String = "食品検収簿(対象別) 作成" 'キャプションVer.込みで設定すること

    '日付エラー時の日付
    Private Const CdtmErr_日付 As Date = #1/1/1900#

#Region "案内メッセージ定数"

    '*** メッセージ定数（案内） ***
    Private Class OpeGuide
        ''' <summary>
        ''' Shown in the guidance line when the form is reset and when the supplier range is
        ''' reversed.
        ''' </summary>
        Public Shared MSG_001 As String = "範囲を指定してください。"                       'プロセス完了
        Public Shared MSG_002 As String = ""                       'プロセス完了
        Public Shared MSG_003 As String = "印刷（F3）キーを押して下さい。"               '確認メッセージ
        Public Shared MSG_004 As String = "実行中..."      'プロセス開始     

        '実行時メッセージ
        Public Shared MSG_163 As String = "学校コードを入力してください。"
        Public Shared MSG_164 As String = "ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
        Public Shared MSG_165 As String = "対象区分を入力してください。"
        Public Shared MSG_166 As String = "(1:幼児　2:児童　3:生徒　4:成人)"
        Public Shared MSG_167 As String = "対象区分を入力してください。"
        Public Shared MSG_168 As String = "(1:幼児　2:児童生徒　3:成人)"
        Public Shared MSG_999 As String = "仕入先コードを入力してください。"
        Public Shared MSG_998 As String = "日付を入力してください。"
        ''' <summary>
        ''' Shown in the guidance line while the export runs, until Sub_Set_FormState(0) in the
        ''' Finally block replaces it.
        ''' </summary>
        Public Shared MSG_997 As String = "データ出力中です。"
    End Class

#End Region

#Region "定数Enum"

    '*** ステートメント定数 ***
    Private Enum ProcessState
        ''' <summary>
        ''' Returned by Fnc_ControlPracticable; On from a Begin call means another action already
        ''' holds the form.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum

    '*** メソッドモード定数 ***
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    '*** 実行モード定数 ***
    Private Enum 実行モード
        初期状態 = 0
        実行 = 1
    End Enum

#End Region

#Region "構造体"

    '帳票条件に関するデータを保持
    Private Structure WKFDPARAF
        ''' <summary>
        ''' Values read once from the parameter file at load and reused by the clear, enable and
        ''' export steps.
        ''' </summary>
        Dim グループ献立区分 As String
        ''' <summary>
        ''' Only the value 2 leaves the inputs usable; any other value makes Sub_Set_CtrlEnable lock
        ''' the form.
        ''' </summary>
        Dim 発注対象区分 As Integer
        ''' <summary>
        ''' Year and month that Sub_CLR_Head uses as the default start date, with the end day set to
        ''' that month's last day.
        ''' </summary>
        Dim 当月_年_買掛 As Integer
        Dim 当月_月_買掛 As Integer
        ''' <summary>
        ''' The four target names and the center name are copied unchanged into the export's
        ''' management object.
        ''' </summary>
        Dim 対象区分名1_買掛 As String
        Dim 対象区分名2_買掛 As String
        Dim 対象区分名3_買掛 As String
        Dim 対象区分名4_買掛 As String
        Dim センター名_買掛 As String
    End Structure

#End Region

#Region "変数定義"

    '*** 前画面からの引数（前画面貼り付け） ***
    Public Property コマンドライン引数() As String()

    '*** 共通変数の定義 ***
    Private PobjTopControl As Control                           'メニュー処理用トップコントロール

    '*** ローカル変数の定義 ***
    Private PobjWKFDPARAF As New WKFDPARAF
    ''' <summary>
    ''' Last state passed to Sub_Set_FormState: 0 for the editable screen, 1 for the locked one.
    ''' </summary>
    Private m_FormState As Integer                              'ファンクションキーの状態を変更するための変数
    ''' <summary>
    ''' When True, Form_FormClosing closes without asking for confirmation.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False                     'データ不整合発生時
    ''' <summary>
    ''' Read by ProcessKeyPreview and reset to False after every previewed message, so any
    ''' suppression lasts for a single message.
    ''' </summary>
    Private isF10_Processed As Boolean = False                  '終了ボタン今だけF10キー入力無効
    ''' <summary>
    ''' Re-entry guard owned by Fnc_ControlPracticable; the Excel and Cancel handlers both go
    ''' through it.
    ''' </summary>
    Private _ProcessState As ProcessState


#End Region

    '============================================================================
    'ファンクション定義
    ' Function Fnc_INI_Program():フォームの初期設定（初期処理）
    '============================================================================

#Region "初期設定 Fnc_INI_Program"

    ''' <summary>
    ''' Resets every cached parameter, then reads the common-information set and the planned-menu
    ''' set separately. If a read does not return ccNormal, its fields keep the defaults set here
    ''' while the other read still applies. The function returns ccNormal whichever reads succeed.
    ''' </summary>
    Private Function Fnc_INI_Program() As Returns

        '対象年月など画面で利用する値を格納
        PobjWKFDPARAF.発注対象区分 = 0
        ' The strings are set to String.Empty instead of staying Nothing, so the export receives
        ' empty text when a read fails.
        PobjWKFDPARAF.グループ献立区分 = String.Empty
        PobjWKFDPARAF.当月_年_買掛 = 0
        PobjWKFDPARAF.当月_月_買掛 = 0
        PobjWKFDPARAF.センター名_買掛 = String.Empty
        PobjWKFDPARAF.対象区分名1_買掛 = String.Empty
        PobjWKFDPARAF.対象区分名2_買掛 = String.Empty
        PobjWKFDPARAF.対象区分名3_買掛 = String.Empty
        PobjWKFDPARAF.対象区分名4_買掛 = String.Empty

        '1.FDPARAF(コントロールマスタ)の読み込み
        Using parafEntity As New FDPARAF,
            masterDB As New ItsCustom.Master
            ' The common-information read supplies the order-target division checked in Form_Load
            ' and the group menu division passed to the export.
            If masterDB.GetFDPARAF(Master.パラメータ取得区分.共通情報, parafEntity) = Returns.ccNormal Then
                PobjWKFDPARAF.発注対象区分 = parafEntity.PARHACPTN
                PobjWKFDPARAF.グループ献立区分 = parafEntity.PARCTL
            End If
        End Using


        '2.FDPARAF(予定献立情報)の読み込み
        Using parafEntity As New FDPARAF,
            masterDB As New ItsCustom.Master
            ' The planned-menu read supplies the current year and month, the center name and the
            ' four target names.
            If masterDB.GetFDPARAF(Master.パラメータ取得区分.予定献立情報, parafEntity) = Returns.ccNormal Then
                PobjWKFDPARAF.当月_年_買掛 = parafEntity.PARYY1
                PobjWKFDPARAF.当月_月_買掛 = parafEntity.PARMM1

                PobjWKFDPARAF.センター名_買掛 = parafEntity.PARCNAME
                PobjWKFDPARAF.対象区分名1_買掛 = parafEntity.PARTAISYORYAK1
                PobjWKFDPARAF.対象区分名2_買掛 = parafEntity.PARTAISYORYAK2
                PobjWKFDPARAF.対象区分名3_買掛 = parafEntity.PARTAISYORYAK3
                PobjWKFDPARAF.対象区分名4_買掛 = parafEntity.PARTAISYORYAK4
            End If
        End Using

        Return Returns.ccNormal

    End Function

    ''' <summary>
    ''' Only keys registered here raise GcShortcut1_ShortcutKeyDown; F3, F9 and F10 map to Excel,
    ''' Cancel and Exit.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()

        GcShortcut1.ShortcutKeys.Add(Keys.F3)   '印刷
        GcShortcut1.ShortcutKeys.Add(Keys.F9)   '取消
        GcShortcut1.ShortcutKeys.Add(Keys.F10)  '終了

    End Sub

#End Region

#Region "ショートカットキー押下時処理"
    '********************************************************************************
    '*  処理概要     : ショートカットキー押下時処理
    '********************************************************************************
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are acted on only while this form is the active window, so a dialog opened from
        ' here (such as the supplier search) does not fire the form's buttons.
        If Me Is System.Windows.Forms.Form.ActiveForm Then

            Select Case e.KeyCode

                Case Keys.F3    '印刷
                    ' The key goes through the button's click so that the re-entry check and error
                    ' display in the click handler also apply to keyboard use.
                    gcbEXCEL表.PerformClick()

                Case Keys.F9    '取消
                    gcb取消.PerformClick()

                Case Keys.F10   '終了
                    gcb終了.PerformClick()
            End Select
            'イベントが処理されたことを表す
            e.Handled = True
        End If
    End Sub
#End Region

#Region "ボタン処理"

    'EXCEL表ボタン
    Private Sub gcbEXCEL表_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcbEXCEL表.Click
        ' If Begin reports that an action is already running, the click is dropped. The inner
        ' Finally always calls End, so an exception inside Sub_ACT_EXCEL表 still clears the busy
        ' state before the outer Catch shows the error.
        Try
            '-- 実行のチェック ----------------------------------------------------
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            '-- メイン ------------------------------------------------------------
            Try
                Call Sub_ACT_EXCEL表()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)        '実行の後処理
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try
    End Sub

    '取消ボタン
    Private Sub gcb取消_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcb取消.Click
        ' Same guard pattern as the Excel button: the busy state is released in Finally even if
        ' the cancel dialog or clearing throws.
        Try

            '-- 実行のチェック ----------------------------------------------------
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            '-- メイン ------------------------------------------------------------
            Try
                Call Sub_ACT_取消()
            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)        '実行の後処理
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try
    End Sub

#Region "終了ボタン押下時処理"
    '********************************************************************************
    '*  処理概要     : 終了処理
    '********************************************************************************
    Private Sub gcb終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb終了.Click
        ' Exit has no re-entry guard; the close confirmation is handled in Form_FormClosing.
        Try
            Call Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try
    End Sub
    ''' <summary>
    ''' Windows delivers F10 as a system key (WM_SYSKEYDOWN) and not as a normal key-down, so F10 is
    ''' caught here and passed to the exit routine. Every message is still forwarded to the base
    ''' implementation.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        If m.WParam = Keys.F10 AndAlso (Not isF10_Processed) AndAlso m.Msg = WM_SYSKEYDOWN Then
            Call Sub_ACT_終了()
        End If
        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region

#End Region

#Region "フォームイベント"

    '------------------------------------------------------------------------------
    'フォームロード
    '------------------------------------------------------------------------------
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: the parameters must be loaded before Sub_Set_CtrlEnable reads the
        ' order-target division and before Sub_CLR_Head reads the default year and month.
        Try

            '初期設定
            If Fnc_INI_Program() <> Returns.ccNormal Then
                'データ不整合の発生による起動エラー
                FLG_起動エラー = True
                Me.Close()
            End If

            ' Only warns; the form stays open, and Sub_Set_CtrlEnable then disables everything
            ' except Exit for any value other than 2.
            If PobjWKFDPARAF.発注対象区分 <> 2 Then
                MessageID = ID.W1003
                MessageItem1 = "管理情報ファイルの発注対象区分=2:対象別　のみ有効です。"
                MessageItem2 = ProgramName
                Call MessageDsp()
            End If

            ' Applies the shared form style before the title, shortcuts and control states are
            ' set.
            Call ControlSettings.SetIniForm(Me, GcStylePlus1)

            'ショートカットキーの初期設定
            Call Sub_INI_Shortcut()

            Me.Text = CstrTitleText
            TitleContainerCtrl1.TitleText = CstrTitleText

            ' The body container is enabled as a whole; Sub_Set_FormState then sets each control
            ' inside it.
            cntBody.Enabled = True

            'ファンクションの状態を設定
            Call Sub_Set_CtrlEnable()

            ' Fills the supplier range, options and dates from the cached parameters; see
            ' Sub_CLR_Head.
            Call Sub_CLR_Head()

            ' The form is shown first because focus and text selection only take effect on a
            ' visible form.
            Me.Show()

            Me.Focus()

            Call ControlSettings.SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try
    End Sub

    ' KeyDown イベント
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Key-downs that reach the form are marked handled. While Fnc_ControlPracticable has
            ' KeyPreview on during an action, this includes keys typed into child controls.
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try
    End Sub

    'FormClosing イベント
    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Decides whether closing goes ahead. A startup error closes without asking; otherwise the
        ' user must confirm. Any exception in this handler is caught and ignored, leaving e.Cancel
        ' as it was.
        Try

            'CancelEventArgs プロパティCancelに基づきイベントをキャンセルするかどうかを決定 　Trueイベントをキャンセル Falseイベントは続行
            If e.Cancel = False Then

                ' Skips the confirmation when startup failed, so the form can close without user
                ' input.
                If FLG_起動エラー = True Then

                    Call Sub_Dispose()

                Else
                    '--------------------------------------------------------------------
                    '   確認メッセージ表示（終了していいですか？）
                    '--------------------------------------------------------------------
                    If AskMsg.MessageDsp(AskMsg.種別.終了, ProgramName) = System.Windows.Forms.DialogResult.OK Then
                        Call Sub_Dispose()

                    Else
                        ' Declining the confirmation cancels the close and returns the cursor to
                        ' the first input.
                        e.Cancel = True

                        gcn開始仕入先コード.Focus()
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    'フォームのリサイズ時イベント
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

#Region "ヘッダー部のテキストボックス,ボタンのイベント処理"

    'ダブルクリックイベント　仕入先コード
    Private Sub HeadControls_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    gcn開始仕入先コード.DoubleClick, _
    gcn終了仕入先コード.DoubleClick

        ' Double-clicking either supplier code box opens the supplier list; Sub_ACT_検索 uses
        ' ActiveControl to decide which box receives the chosen code.
        Try

            If sender Is gcn開始仕入先コード Or _
                sender Is gcn終了仕入先コード Then

                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try

    End Sub
    'KeyDown　テキストボックス、ラジオボタン、チェックボックス
    Private Sub HeadControls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcn開始仕入先コード.KeyDown, gcn終了仕入先コード.KeyDown, gcn開始年.KeyDown, gcn開始月.KeyDown, gcn開始日.KeyDown,
                                                                           gcn終了日.KeyDown, gcc使用日毎.KeyDown, gcc仕入先毎.KeyDown, gcc納品日毎.KeyDown, gcc食品略名使用.KeyDown

        ' Enter moves focus along a fixed order: start supplier, end supplier, year, month, start
        ' day, end day, the checked page-break option, short-name option, Excel button. Each If
        ' tests the original sender, so only one block matches per key press even though focus
        ' changes.
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try

                    'テキストボックスのエンターキーの動作を記入（規格範囲外）
                    If sender Is gcn開始仕入先コード Then
                        gcn終了仕入先コード.Focus()
                    End If

                    If sender Is gcn終了仕入先コード Then
                        ' Leaving the end supplier box runs the range check with messages on; if
                        ' the range is reversed, focus stays on the end code and the next step is
                        ' skipped.
                        If Fnc_CHK_仕入先コード() <> Returns.ccNormal Then Exit Sub
                        gcn開始年.Focus()
                    End If

                    If sender Is gcn開始年 Then
                        gcn開始月.Focus()
                    End If

                    If sender Is gcn開始月 Then
                        gcn開始日.Focus()
                    End If

                    If sender Is gcn開始日 Then
                        gcn終了日.Focus()
                    End If

                    ' From the end day, focus goes to the checked page-break option when it is
                    ' 使用日毎 or 仕入先毎; otherwise (including 納品日毎) it goes straight to the short-name
                    ' option.
                    If sender Is gcn終了日 Then
                        If gcc使用日毎.Checked = True Then
                            gcc使用日毎.Focus()
                        ElseIf gcc仕入先毎.Checked = True Then
                            gcc仕入先毎.Focus()
                        Else
                            gcc食品略名使用.Focus()
                        End If
                    End If

                    If sender Is gcc使用日毎 Then
                        gcc食品略名使用.Focus()
                    End If

                    If sender Is gcc仕入先毎 Then
                        gcc食品略名使用.Focus()
                    End If

                    If sender Is gcc納品日毎 Then
                        gcc食品略名使用.Focus()
                    End If

                    If sender Is gcc食品略名使用 Then
                        gcbEXCEL表.Focus()
                    End If

                Finally
                    ' Runs in Finally, so the newly focused control has its text selected even
                    ' when the supplier check exits early.
                    Call ControlSettings.SelectText(Me)
                End Try

            End If
        Catch ex As Exception
            ErrMsgDsp(ex)       'エラーメッセージの表示
        End Try
    End Sub

#End Region

#End Region

#Region "Dispose処理"

    Private Sub Sub_Dispose()
    End Sub

#End Region

#Region "処理モード Fnc_ControlPracticable"

    '********************************************************************************
    '*  機能        : 実行中かチェック、実行中マークの設定/解除
    '*
    '*  Parameters  : enmMode  (I/ ) : ProcessMode.Begin / ProcessMode.End
    '*
    '*  Return      : ProcessState.On - 既に実行中
    '********************************************************************************
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin returns On only when an action is already running. Otherwise it marks the form
        ' busy, turns on KeyPreview so key-downs go to Form_KeyDown, and shows the wait cursor.
        ' End undoes each of these.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                'コントロールのストック
                _ProcessState = ProcessState.On

                'キー入力の有効化　使う場合は、Form_KeyDownにHandlerを記述
                Me.KeyPreview = True
                'カーソルをビジー表示に
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' Repaints at once so the wait cursor appears before the long-running work starts.
                Me.Refresh()
            End If

        ElseIf enmMode = ProcessMode.End Then
            'カーソルをビジーでなくする
            Me.Cursor = Cursors.Default

            ' Pending messages are processed while _ProcessState is still On, so clicks queued
            ' during the action call Begin, receive On and are dropped instead of starting a
            ' second run.
            System.Windows.Forms.Application.DoEvents()

            'キー入力の無効化
            Me.KeyPreview = False


            'コントロールの開放
            _ProcessState = ProcessState.Off

        End If

        ' Off is returned both after a successful Begin and after End, so callers only need to
        ' test for On.
        Return ProcessState.Off

    End Function

#End Region

#Region "検索ボタン処理"
    ''' <summary>
    ''' Opens the supplier list for whichever supplier box has focus. The selected code is copied
    ''' only when the search returns ccSelect; on cancel the box keeps its old value and focus does
    ''' not move.
    ''' </summary>
    Private Sub Sub_ACT_検索()

        Dim ret As Returns_Search = Returns_Search.ccCancel

        If ActiveControl Is gcn開始仕入先コード Then

            Using objEntity As New FDSIRMST
                Using searchDB As New Search
                    '仕入先一覧検索画面を呼び出し
                    ret = searchDB.search仕入先一覧(objEntity)
                End Using
                'メソッド後の処理
                If ret = Returns_Search.ccSelect Then
                    '検索にて選択されたデータの表示をする
                    gcn開始仕入先コード.Value = objEntity.SIRCODE
                    ' After a selection, focus moves to the next input, matching the Enter-key
                    ' order.
                    gcn終了仕入先コード.Focus()
                End If
            End Using

        ElseIf ActiveControl Is gcn終了仕入先コード Then

            Using objEntity As New FDSIRMST
                Using searchDB As New Search
                    '仕入先一覧検索画面を呼び出し
                    ret = searchDB.search仕入先一覧(objEntity)
                End Using
                'メソッド後の処理
                If ret = Returns_Search.ccSelect Then
                    '検索にて選択されたデータの表示をする
                    gcn終了仕入先コード.Value = objEntity.SIRCODE
                    gcn開始年.Focus()
                End If
            End Using

        End If

        ' Runs on every path, including when neither supplier box was active.
        Call ControlSettings.SelectText(Me)

    End Sub
#End Region

#Region "Excelボタン処理"
    '------------------------------------------------------------------------------
    'Excelボタン処理
    '------------------------------------------------------------------------------
    Private Sub Sub_ACT_EXCEL表()

        ' Builds the export in order: header validation, user confirmation, option codes,
        ' stored-procedure read, then Excel output. Any early Exit Try still reaches the Finally
        ' that restores the form state.
        Dim 開始年月日 As Date

        If Fnc_CHK_Head() = Returns.ccNormal Then
            '処理開始メッセージ表示
            MessageID = ID.M1000
            MessageItem1 = "作成を開始します。"
            MessageItem2 = ProgramName
            ' Only an OK answer proceeds; any other answer skips the export and only reselects the
            ' text.
            If MessageDsp() = System.Windows.Forms.DialogResult.OK Then

                '操作案内メッセージ
                gcf操作案内1.Text = OpeGuide.MSG_997

                ' The Finally calls Sub_Set_FormState(0) on every path, which re-enables the
                ' inputs and replaces the in-progress guidance text with the initial one.
                Try

                    '--------------------------
                    ' データ取得
                    '--------------------------
                    Dim ret As Returns

                    Using objDataTable As New DataTable

                        Dim int条件123 As Integer             'ページ換え条件 1:使用日毎 2:仕入先毎 3:納品日毎
                        Dim int条件4 As Integer               '食品略名 1:使用する 0:使用しない

                        ' The page-break choice becomes a code for the stored procedure and the
                        ' export: 使用日毎 gives 1, 仕入先毎 gives 2, 納品日毎 gives 3. If none is checked,
                        ' nothing is exported.
                        If gcc使用日毎.Checked = True Then
                            int条件123 = 1
                        ElseIf gcc仕入先毎.Checked = True Then
                            int条件123 = 2
                        ElseIf gcc納品日毎.Checked = True Then
                            int条件123 = 3
                        Else
                            Exit Try
                        End If

                        ' The short-food-name option is passed to the export as 1 when checked and
                        ' 0 when not.
                        If gcc食品略名使用.Checked = True Then
                            int条件4 = 1
                        Else
                            int条件4 = 0
                        End If

                        '開始日付作成
                        Dim ret2 As Returns
                        ' The start date is rebuilt from the three inputs for the report header;
                        ' if V8IntTryToDate does not return ccNormal, the fixed error date is
                        ' used.
                        ret2 = V8IntTryToDate(ObjToInt(gcn開始年.Value), ObjToInt(gcn開始月.Value), ObjToInt(gcn開始日.Value), 開始年月日)
                        If ret2 <> Returns.ccNormal Then
                            開始年月日 = CdtmErr_日付
                        End If

                        ' Fills objDataTable through the stored procedure; the page-break code is
                        ' also sent as a procedure parameter.
                        ret = Fnc_DB_Get食品検収簿(objDataTable, int条件123)

                        ' Only ccNormal leads to the Excel output and only ccWarning shows the
                        ' no-data message; any other result leaves the Select with no further
                        ' action.
                        Select Case ret
                            Case Returns.ccNormal  '正常

                                'EXCEL出力へ
                                Using EXCEL帳票 As New CKSM521_EC0
                                    '設定
                                    Dim objEx帳票ヘッダー As New CKSM521_EC0.clsヘッダー
                                    ' Per-run choices go into the header object; the cached
                                    ' parameter names go into the management object below.
                                    objEx帳票ヘッダー.開始日付 = 開始年月日
                                    objEx帳票ヘッダー.食品略名チェック = int条件4
                                    objEx帳票ヘッダー.ページ換え条件 = int条件123
                                    Dim objEx帳票管理 As New CKSM521_EC0.cls管理
                                    objEx帳票管理.対象1 = PobjWKFDPARAF.対象区分名1_買掛
                                    objEx帳票管理.対象2 = PobjWKFDPARAF.対象区分名2_買掛
                                    objEx帳票管理.対象3 = PobjWKFDPARAF.対象区分名3_買掛
                                    objEx帳票管理.対象4 = PobjWKFDPARAF.対象区分名4_買掛
                                    objEx帳票管理.センター = PobjWKFDPARAF.センター名_買掛
                                    objEx帳票管理.グループ献立区分 = PobjWKFDPARAF.グループ献立区分

                                    ' The filled table is handed to the export together with both
                                    ' objects; a non-normal result ends the Try without a message
                                    ' from this method.
                                    ret = EXCEL帳票.Export(objEx帳票ヘッダー, objDataTable, objEx帳票管理)
                                    If ret <> Returns.ccNormal Then Exit Try

                                End Using

                            Case Returns.ccWarning 'データ無し
                                'メッセージ表示
                                MessageID = ID.W2001
                                MessageItem1 = "データがありませんでした。"
                                MessageItem2 = ProgramName
                                Call MessageDsp()
                                Exit Try
                        End Select

                    End Using

                Finally
                    Call Sub_Set_FormState(0)
                End Try

            End If
        End If

        Call ControlSettings.SelectText(Me)

    End Sub
#End Region

#Region "取消ボタン処理"

    ''' <summary>
    ''' After the user confirms, the header is reset to the parameter defaults and the form returns
    ''' to its editable state. If the user declines, only focus moves back to the first supplier
    ''' box.
    ''' </summary>
    Private Sub Sub_ACT_取消()

        '--------------------------------------------------------------------
        '   確認メッセージ表示（取り消していいですか？）
        '--------------------------------------------------------------------
        If AskMsg.MessageDsp(AskMsg.種別.取消, ProgramName) = System.Windows.Forms.DialogResult.OK Then
            'クリア
            Call Sub_CLR_Head()
            'フォーム制御
            Call Sub_Set_FormState(0)
        Else
            gcn開始仕入先コード.Focus()
        End If

        Call ControlSettings.SelectText(Me)

    End Sub

#End Region

#Region "終了ボタン処理"

    ''' <summary>
    ''' Closing goes through Form_FormClosing, which asks for confirmation unless startup failed.
    ''' </summary>
    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub

#End Region

#Region "入力チェック"

#Region "ヘッダーチェック Fnc_CHK_Head"
    ''' <summary>
    ''' Runs the checks in on-screen order and stops at the first failure. The supplier check shows
    ''' a message dialog; the date checks only move focus and set the guidance text.
    ''' </summary>
    Private Function Fnc_CHK_Head() As Returns

        '仕入先コード
        If Fnc_CHK_仕入先コード(True) <> Returns.ccNormal Then
            Return Returns.ccError
        End If

        '開始年
        If Fnc_CHK_開始年月日_年() <> Returns.ccNormal Then
            Return Returns.ccError
        End If

        '開始月
        If Fnc_CHK_開始年月日_月() <> Returns.ccNormal Then
            Return Returns.ccError
        End If

        '開始日
        If Fnc_CHK_開始年月日_日() <> Returns.ccNormal Then
            Return Returns.ccError
        End If

        '終了日
        If Fnc_CHK_終了日() <> Returns.ccNormal Then
            Return Returns.ccError
        End If

        Return Returns.ccNormal

    End Function

#End Region

#Region "仕入先コード Fnc_CHK_仕入先コード"
    ''' <summary>
    ''' Compares the two supplier codes as integers. Equal codes pass; a start of 100 with an end of
    ''' 50 fails. With ErrMSG False, the error is returned without moving focus or showing a
    ''' message.
    ''' </summary>
    Private Function Fnc_CHK_仕入先コード(Optional ByVal ErrMSG As Boolean = True) As Returns

        '矛盾チェック
        If ObjToInt(gcn開始仕入先コード.Value) > ObjToInt(gcn終了仕入先コード.Value) Then
            If ErrMSG = True Then
                gcn終了仕入先コード.Focus()
                MessageID = ID.E1006
                MessageItem1 = OpeGuide.MSG_001
                MessageItem2 = ProgramName
                Call MessageDsp()
                gcf操作案内1.Text = OpeGuide.MSG_001
            End If
            Return Returns.ccError
        End If

        Return Returns.ccNormal

    End Function

#End Region

#Region "開始年月日チェック Fnc_CHK_開始年月日_年"
    ''' <summary>
    ''' A year that converts to 0 is treated as not entered.
    ''' </summary>
    Private Function Fnc_CHK_開始年月日_年() As Returns

        If ObjToInt(gcn開始年.Value) = 0 Then
            gcn開始年.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        Return Returns.ccNormal

    End Function

#End Region

#Region "開始年月日チェック Fnc_CHK_開始年月日_月"
    ''' <summary>
    ''' A month that converts to 0 is rejected, and focus is moved to the year box.
    ''' </summary>
    Private Function Fnc_CHK_開始年月日_月() As Returns

        If ObjToInt(gcn開始月.Value) = 0 Then
            gcn開始年.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        Return Returns.ccNormal

    End Function

#End Region

#Region "開始年月日チェック Fnc_CHK_開始年月日_日"
    ''' <summary>
    ''' A zero day is rejected first. After that, V8IntTryToDate decides whether year, month and day
    ''' form a date; if not, focus returns to the year box.
    ''' </summary>
    Private Function Fnc_CHK_開始年月日_日() As Returns

        Dim int年 As Integer = ObjToInt(gcn開始年.Value)
        Dim int月 As Integer = ObjToInt(gcn開始月.Value)
        Dim int日 As Integer = ObjToInt(gcn開始日.Value)
        Dim wkValue As Date

        If int日 = 0 Then
            gcn開始年.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        If V8IntTryToDate(int年, int月, int日, wkValue) <> Returns.ccNormal Then
            gcn開始年.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        Return Returns.ccNormal

    End Function

#End Region

#Region "終了年月日チェック Fnc_CHK_終了日"
    ''' <summary>
    ''' The end date shares the start's year and month, so the range always lies within one month.
    ''' The end day must be non-zero, must form a date, and must be at least the start day: start 10
    ''' and end 5 fails, start 10 and end 10 passes.
    ''' </summary>
    Private Function Fnc_CHK_終了日() As Returns

        Dim int年 As Integer = ObjToInt(gcn開始年.Value)
        Dim int月 As Integer = ObjToInt(gcn開始月.Value)
        Dim int日開始 As Integer = ObjToInt(gcn開始日.Value)

        Dim int日終了 As Integer = ObjToInt(gcn終了日.Value)
        Dim wkValue As Date

        If int日終了 = 0 Then
            gcn終了日.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        If V8IntTryToDate(int年, int月, int日終了, wkValue) <> Returns.ccNormal Then
            gcn終了日.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        ' The comparison is on day numbers only, which is valid because both days belong to the
        ' same year and month.
        If int日開始 > int日終了 Then
            gcn終了日.Focus()
            gcf操作案内1.Text = OpeGuide.MSG_998
            Return Returns.ccError
        End If

        Return Returns.ccNormal

    End Function

#End Region

#End Region

#Region "データベース処理 Fnc_DB_"
    '********************************************************************************
    '*  機能        : SP(ストアドプロシージャ)の実行   
    '********************************************************************************
    Private Function Fnc_DB_Get食品検収簿(ByRef dttData As DataTable, ByVal int条件123 As Integer) As Returns

        ' Runs the stored procedure and fills dttData. ccNormal falls through to the final return,
        ' ccWarning (no rows) is passed up, and any other result becomes ccError.
        Using objDB As New DataAccess(DataAccess.DBConnection.SQLServer)

            Using objParam As New DataParam_SQLServer

                Call Sub_DB_SetParam(objParam, int条件123)

                Select Case objDB.SP_GetData("CKSM521S000Get食品検収簿_対象別", objParam, dttData)

                    Case Returns.ccNormal  '正常

                    Case Returns.ccWarning 'データ無し

                        Return Returns.ccWarning

                    Case Else

                        Return Returns.ccError

                End Select

            End Using

        End Using

        Return Returns.ccNormal

    End Function
#End Region

#Region "SPへのパラメタセット Sub_DB_SetParam"
    '********************************************************************************
    '*  機能        : SP(ストアードプロシージャ)用のパラメタをセット
    '*
    '*  Parameters  : objParam (I/O) : パラメタークラス
    '********************************************************************************
    Private Sub Sub_DB_SetParam(ByRef objParam As DataParam_SQLServer, ByVal int条件123 As Integer)
        ' Clearing the parameter list first keeps names from being added twice if the object
        ' already holds items.
        With objParam
            .Item.Clear()   '初期化(必須)

            '値取得
            Dim dtm開始年月日 As Date
            Dim ret1 As Returns
            ' Both dates are rebuilt from the inputs rather than taken from validation; a date
            ' that cannot be formed is sent as the fixed error date.
            ret1 = V8IntTryToDate(ObjToInt(gcn開始年.Value), ObjToInt(gcn開始月.Value), ObjToInt(gcn開始日.Value), dtm開始年月日)
            If ret1 <> Returns.ccNormal Then
                dtm開始年月日 = CdtmErr_日付
            End If

            Dim dtm終了年月日 As Date
            Dim ret2 As Returns
            ' The end date uses the start year and month with the end day: start day 1 and end day
            ' 15 give a range from day 1 to day 15 of the entered month.
            ret2 = V8IntTryToDate(ObjToInt(gcn開始年.Value), ObjToInt(gcn開始月.Value), ObjToInt(gcn終了日.Value), dtm終了年月日)
            If ret2 <> Returns.ccNormal Then
                dtm終了年月日 = CdtmErr_日付
            End If

            'セット
            .Add_In("@i開始年月日", dtm開始年月日)                                        '開始年月日
            .Add_In("@i終了年月日", dtm終了年月日)                                        '終了年月日
            .Add_In("@i開始仕入先コード", ObjToInt(gcn開始仕入先コード.Value))           '開始仕入先コード
            .Add_In("@i終了仕入先コード", ObjToInt(gcn終了仕入先コード.Value))           '終了仕入先コード
            ' Carries the page-break code 1, 2 or 3 chosen in Sub_ACT_EXCEL表.
            .Add_In("@i条件", int条件123)

        End With
    End Sub

#End Region

#Region "クリア Sub_CLR_"

#Region "ヘッダー部クリア Sub_CLR_Head"
    ''' <summary>
    ''' Sets the defaults: supplier range 0 to 9999999, 使用日毎 and 食品略名使用 checked, and start date on
    ''' day 1 of the parameter year and month. The end day becomes that month's last day, so a
    ''' 30-day month gives an end day of 30.
    ''' </summary>
    Private Sub Sub_CLR_Head()
        gcn開始仕入先コード.Value = 0
        gcn終了仕入先コード.Value = 9999999
        gcc使用日毎.Checked = True
        gcc食品略名使用.Checked = True
        gcn開始年.Value = PobjWKFDPARAF.当月_年_買掛
        gcn開始月.Value = PobjWKFDPARAF.当月_月_買掛
        gcn開始日.Value = 1

        Dim dtmdate As Date
        Dim ret As Returns

        Dim int年 As Integer = PobjWKFDPARAF.当月_年_買掛
        Dim int月 As Integer = PobjWKFDPARAF.当月_月_買掛

        ' If the parameter year and month do not form a date (for example, when the read failed
        ' and both are 0), the end day falls back to the start day of 1.
        ret = V8IntTryToDate(int年, int月, 1, dtmdate)

        If ret = Returns.ccNormal Then
            Dim lastdt As Date
            lastdt = DateGetEndOfMonth(dtmdate)
            gcn終了日.Value = lastdt.Day
        Else
            gcn終了日.Value = gcn開始日.Value
        End If

    End Sub
#End Region

#Region "フッター部クリア Sub_CLR_Ctrl"

    ''' <summary>
    ''' Empties both guidance lines.
    ''' </summary>
    Private Sub Sub_CLR_Ctrl()

        gcf操作案内1.Text = String.Empty
        gcf操作案内2.Text = String.Empty

    End Sub

#End Region

#End Region

#Region "コントロールの可変処理"

#Region "コントロールの動作及び使用可能/不可の設定 Sub_Set_CtrlEnable"
    ''' <summary>
    ''' The order-target division value 2 gives the editable screen; any other value locks the form
    ''' and leaves only Exit usable.
    ''' </summary>
    Private Sub Sub_Set_CtrlEnable()

        '発注対象区分
        Select Case PobjWKFDPARAF.発注対象区分

            Case 2
                Sub_Set_FormState(0)    '初期状態
            Case Else
                Sub_Set_FormState(1)

        End Select


    End Sub
#End Region

#Region "フォームの状態制御 Sub_Set_FormState"
    ''' <summary>
    ''' State 0 enables every input and button and puts focus on the first supplier box. State 1
    ''' disables everything except Exit. Any other value is only stored in m_FormState.
    ''' </summary>
    Private Sub Sub_Set_FormState(ByVal State As Integer)

        m_FormState = State

        Select Case State

            Case 0  '画面初期状態

                gcn開始仕入先コード.Enabled = True
                gcn終了仕入先コード.Enabled = True

                gcn開始年.Enabled = True
                gcn開始月.Enabled = True
                gcn開始日.Enabled = True
                gcn終了日.Enabled = True

                gcc使用日毎.Enabled = True
                gcc仕入先毎.Enabled = True
                gcc納品日毎.Enabled = True

                gcc食品略名使用.Enabled = True

                gcbEXCEL表.Enabled = True

                gcb取消.Enabled = True
                gcb終了.Enabled = True

                '操作案内メッセージ
                gcf操作案内1.Text = OpeGuide.MSG_001
                gcf操作案内2.Text = OpeGuide.MSG_002
                ' Focus is set only in the editable state, because in state 1 the supplier box is
                ' disabled.
                gcn開始仕入先コード.Focus()

            Case 1   'フォーム使用不可

                gcn開始仕入先コード.Enabled = False
                gcn終了仕入先コード.Enabled = False

                gcn開始年.Enabled = False
                gcn開始月.Enabled = False
                gcn開始日.Enabled = False
                gcn終了日.Enabled = False

                gcc使用日毎.Enabled = False
                gcc仕入先毎.Enabled = False
                gcc納品日毎.Enabled = False

                gcc食品略名使用.Enabled = False

                gcbEXCEL表.Enabled = False

                gcb取消.Enabled = False
                ' Exit stays enabled in the locked state so the user can still close the form.
                gcb終了.Enabled = True

                '操作案内メッセージ
                gcf操作案内1.Text = OpeGuide.MSG_001
                gcf操作案内2.Text = OpeGuide.MSG_002

        End Select

    End Sub


#End Region

#End Region

End Class

' Binds this form's function keys, buttons, header fields and grid cell editing to processing
' routines held elsewhere in the class, such as the Sub_ACT_ actions and the Fnc_CHK_ checks.
' Function keys click the matching buttons, and most button handlers bracket their action with
' Fnc_ControlPracticable Begin and End so that a second action cannot start while one is running.
' In the header, Enter checks the current field and then moves focus. Enter on the TO field of the
' chosen display order calls Sub_最終項目KeyEnter instead. In the grid, Enter checks the current cell
' and sets FLG_Gridチェック済 so the CellValidating that follows does not check the cell again. Several
' flags are shared between handlers: isF10_Processed links the shortcut path to ProcessKeyPreview,
' 実行モード is set by the order radio group and read on Enter, and FLG_終了確認不要 tells FormClosing
' whether to ask before closing.
Option Compare Text
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsControls
Imports ItsEntity
Imports ItsSearch
Imports ItsCustom

Partial Public Class SKYW012YF0
    Inherits System.Windows.Forms.Form

#Region " フォームショートカット作成定義 "

    ''-----------------------------------------------------------------------
    ''名称               : ショートカットキーボタンクリック処理
    ''機能               : 各ファンクションに対応するボタン処理へ移る
    ''                     (ファンクションキー押下時、ショートカットを作成)
    ''関連System         : F1～F12:各ファンクションへのディスパッチ
    ''引数   1 e         : 実行キーのKeyEeventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) _
    Handles GcShortcut1.ShortcutKeyDown
        ' フォーム上に他のForm開いている状態でEnterが（開いているフォームへそのまま？）
        ' バブリングするのを避けるための。
        If Me Is Form.ActiveForm Then
            ' コードで使用するファンクションキーを定義
            Select Case e.KeyCode
                ' Each mapped key clicks its button in code, so the button's own Click handler
                ' does the guarded work. F8, F11 and F12 have no case here, but they still reach
                ' the Handled line below.
                Case Keys.F1
                    ' F1 moves to the next entry and F2 to the previous one, through the same
                    ' handlers the buttons use.
                    gcb次表示.PerformClick()
                    ' ｢次表示｣ボタンを実行します。
                Case Keys.F2
                    gcb前表示.PerformClick()
                    ' ｢前表示｣ボタンを実行します。
                Case Keys.F3
                    ' F3 and F4 start the bulk change and the row insert through their buttons.
                    gcb一括変更.PerformClick()
                    ' ｢一括変更｣ボタンを実行します。
                Case Keys.F4
                    gcb挿入.PerformClick()
                    ' ｢挿入｣ボタンを実行します。
                Case Keys.F5
                    ' F5 checks Enabled itself and calls the handler directly. Enabled is true
                    ' only while a lookup-capable header field has focus (see Head_Controls_Enter
                    ' and Leave), so ActiveControl inside the handler is still that field.
                    If gcb一覧照会.Enabled Then gcb一覧照会_Click(gcb一覧照会, New System.EventArgs())
                    ' ｢一覧照会｣ボタンを実行します。
                Case Keys.F6
                    ' F6, F7 and F9 run update, delete and cancel through their buttons.
                    gcb更新.PerformClick()
                    ' ｢更新｣ボタンを実行します。
                Case Keys.F7
                    gcb削除.PerformClick()
                    ' ｢削除｣ボタンを実行します。
                Case Keys.F9
                    gcb取消.PerformClick()
                    ' ｢取消｣ボタンを実行します。
                Case Keys.F10
                    ' The flag is set before the click. It tells ProcessKeyPreview that closing
                    ' has already been started for this F10, so Sub_ACT_終了 is not run a second
                    ' time for the same keystroke.
                    isF10_Processed = True
                    gcb終了.PerformClick()
                    ' ｢終了｣ボタンを実行します。
            End Select
            ' Runs for every key handled while this form is active, mapped or not, so no shortcut
            ' key travels further once this form is in front.
            e.Handled = True
        End If
    End Sub
#End Region

#Region " ボタンクリックイベント定義 "

    ''-----------------------------------------------------------------------
    ''名称               : gcb次表示クリック処理
    ''機能               : 次仕入先のデータに移る
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb次表示_Click(sender As Object, e As EventArgs) Handles gcb次表示.Click
        ' When Begin reports the processing state as already On, another action is in progress and
        ' the click does nothing. The outer Try sends any error, including one from End, to
        ' ErrMsgDsp.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            ' The inner Finally makes sure End runs even if the action throws. Without it, the
            ' state would stay On and every later guarded button would exit at once.
            Try
                ' 処理を実行する。
                Sub_ACT_対象仕入先前後(取得区分.次, True)
            Finally
                ' Ends the processing state that Begin opened; it is reached only when Begin did
                ' not report On.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ' Errors are shown to the user and the form stays open.
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb前表示クリック処理
    ''機能               : 前仕入先のデータに移る
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb前表示_Click(sender As Object, e As EventArgs) Handles gcb前表示.Click
        ' Same guard pattern as the next-entry button; only the 取得区分 passed to the shared routine
        ' differs.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            ' Sub_ACT_対象仕入先前後 serves both directions. The direction argument is the only
            ' difference between this handler and gcb次表示_Click.
            Try
                ' 処理を実行する。
                Sub_ACT_対象仕入先前後(取得区分.前, True)
            Finally
                ' Runs on both success and exception, so the state opened by Begin is always
                ' closed.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb一括変更クリック処理
    ''機能               : 一括変更処理
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb一括変更_Click(sender As Object, e As EventArgs) Handles gcb一括変更.Click
        ' Bulk change uses the same Begin, action, End sequence, so it cannot overlap with
        ' navigation, update or the other guarded actions.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                ' 処理を実行する。
                Sub_ACT_一括変更()
            Finally
                ' Closes the guard even when Sub_ACT_一括変更 throws.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb挿入クリック処理
    ''機能               : 挿入クリック処理
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb挿入_Click(sender As Object, e As EventArgs) Handles gcb挿入.Click
        ' Row insert is guarded like the other editing actions.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                ' 処理を実行する。
                Sub_ACT_挿入()
            Finally
                ' Closes the guard even when Sub_ACT_挿入 throws.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb一覧照会クリック処理
    ''機能               : 一覧照会ボタンを押した時の処理
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb一覧照会_Click(sender As Object, e As EventArgs) Handles gcb一覧照会.Click
        ' Unlike the other buttons, this handler only reads _ProcessState and does not call
        ' Fnc_ControlPracticable Begin or End.
        Try
            ' As on a double-click, the lookup leaves the processing state to the load a choice starts.
            If _ProcessState = ProcessState.On Then Exit Sub

            ' The focused control tells Sub_ACT_検索 which field the lookup is for. This matches
            ' what Head_Controls_DoubleClick passes as sender.
            Dim objControl As Control = ActiveControl       ' カレントコントロールを取得

            ' 処理を実行する。
            Sub_ACT_検索(objControl)
        Catch ex As Exception
            ' A failed lookup is reported, and focus and field values are left as they were.
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb更新クリック処理
    ''機能               : 更新ボタンを押した時の処理
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb更新_Click(sender As Object, e As EventArgs) Handles gcb更新.Click
        ' Update is guarded so that it cannot start while another guarded action is running, for
        ' example a repeated F6.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                ' 処理を実行する。
                Sub_ACT_更新()
            Finally
                ' Closes the guard whether or not Sub_ACT_更新 completed.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb削除クリック処理
    ''機能               : 削除ボタンを押した時の処理
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb削除_Click(sender As Object, e As EventArgs) Handles gcb削除.Click
        ' Row delete follows the same guard pattern.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                ' 処理を実行する。
                Sub_ACT_行削除()
            Finally
                ' Closes the guard even when Sub_ACT_行削除 throws.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb取消クリック処理
    ''機能               : 取消処理
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        ' Cancel is guarded like the editing actions.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                ' 処理を実行する。
                Sub_ACT_取消()
            Finally
                ' Closes the guard whether or not Sub_ACT_取消 completed.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb終了クリック処理
    ''機能               : このフォームを閉じる
    ''関連System         : なし
    ''引数   1 sender    : クリックされたオブジェクト
    ''       2 e         : クリックイベントのEventArgs
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        ' This handler has no Fnc_ControlPracticable guard, so Sub_ACT_終了 runs even when the
        ' processing state is On.
        Try
            ' 処理を実行する。
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region " 終了処理(F10)が未処理だった場合は必ず実行する(F10抑止対策) "

    ''-----------------------------------------------------------------------
    ''名称               : F10用ProcessKeyPreviewイベント
    ''機能               : ファンクションキー【F10：終了】が確実に実行される様に
    ''                     するための対策処理。
    ''                     KeyDownイベントで終了処理を実行すると、Dataがアクティ
    ''                     ブになっている場合に、キー入力が取られてしまい、
    ''                     Formのイベントまで渡らない。この対策として、ベースフォー
    ''                     ムからWndProcを呼び出してイベントの前にProcessKeyMessage
    ''                     を呼び出すことで対応している。
    ''関連System         : Sub_ACT_終了
    ''引数   1 m 　　　　: メッセージ
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' Handles only F10, and only when the shortcut path has not already marked this keystroke
        ' as handled. It acts only on message &H104, which is WM_SYSKEYDOWN, because F10 is a
        ' system key and arrives as a system key-down, not WM_KEYDOWN. The flag is then cleared
        ' for every message that reaches this method, so a flag set by the shortcut handler blocks
        ' only the next preview. Every message, F10 or not, is still passed on to the base
        ' ProcessKeyPreview.
        If m.WParam = Keys.F10 Then
            ' F10が押された場合
            If isF10_Processed = False Then
                ' 処理がまだである場合
                If m.Msg = &H104 Then
                    ' キー押下（まだフォーカスは当たっている）の場合には
                    ' 終了処理を実行する。
                    Sub_ACT_終了()
                End If
            End If
        End If

        ' F10による処理が完了した場合にはフラグを初期化
        isF10_Processed = False

        ' 元々のProcessKeyPreviewイベント処理を呼び出し
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region " イベント定義 Form "

    ''-----------------------------------------------------------------------
    ''名称               : Form_Loadイベント
    ''機能               : フォームのロード時の処理を行う
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション（アクティブコントロール等）
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets up the form in order: program initialisation, control styling, shortcut keys,
        ' title, clearing, then focus. A failure in Fnc_INI_Program stops the load before any of
        ' the later steps run.
        Try
            '-----------------------------------------------------------------------
            '-- プログラムの初期処理を行う。
            '-----------------------------------------------------------------------
            If Fnc_INI_Program() <> Returns.処理正常 Then
                ' The flag makes Form_FormClosing skip the exit question and go straight to
                ' Sub_Dispose, so a failed start closes without asking the user.
                FLG_終了確認不要 = True         ' 終了確認メッセージ表示無
                Me.Close()
                Exit Sub
            End If

            '-----------------------------------------------------------------------
            '-- コントロール調整
            '-----------------------------------------------------------------------
            ControlSettings.SetIniForm(Me, GcStylePlus1)

            '-----------------------------------------------------------------------
            '-- フォームのショートカットキーを設定する。
            '-----------------------------------------------------------------------
            Call Sub_INI_Shortcut()                 ' フォームのショートカットキー設定

            '==================================================================================
            '== ボディー部の初期処理
            '==================================================================================
            Text = Common.FormTitle                 ' メイン画面のテキストの書きかえ
            ' The header is cleared before the body, and both are cleared before the form is
            ' shown, so no earlier values appear on screen.
            Call Sub_CLR_Head(True)                 ' ヘッダー部のクリア
            Call Sub_CLR_Body()                     ' ボディー部のクリア
            ' Only the header is usable at start; the grid is disabled a few lines below, so input
            ' begins in the header fields.
            cntHead.Enabled = True                  ' ヘッダー部を使用可
            ' 画面の表示(Show)とトップコントロールへのFocus設定を行う。
            MyBase.Show()
            ' Show comes first because a Windows Forms control cannot take focus while its form is
            ' not yet visible. The form is focused first, then the top control that PobjTopControl
            ' names.
            Me.Focus()
            PobjTopControl.Focus()
            ' The grid is disabled after focus is placed in the header, so focus cannot land in
            ' the grid during start-up.
            gmrGrid.Enabled = False                 ' ボディー部を使用不可
            ' Selects the text of the focused text box so that typing replaces it.
            ControlSettings.SelectText(Me)          ' テキストボックスのテキスト全選択

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Form_KeyDownイベントProcedure
    ''機能               : フォーカスのあるコントロールでキーが押されたとき（本イベ
    ''                     ントはフォームで拾うよりコントロールでキー入力をトラ
    ''                     ップするイベント）のイベント処理を定義。
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション（KeyCode、Handled、Shift 等）
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        ' Of the three choices listed below, only the first is used: every key that reaches this
        ' handler is marked handled.
        Try

            '-----------------------------------------------------------------------
            '-- 下記のいずれかの処理を行う
            '--   キーイベント処理抑止          True設定  キーダウンされた処理が
            '--                                               ここで止まる
            '--   キーイベント処理抑止解除      False設定 キーダウンされた処理が
            '--                                               他のコントロールのイベ
            '--                                               ントまで流れる
            '--   キーイベント処理移行(基本)    なにもしない. コントロール側の
            '--                                               KeyDown流れる。
            '-----------------------------------------------------------------------
            e.Handled = True                        ' Trueを設定するとイベントを抑止

        Catch ex As Exception
            ' Errors here are shown but do not stop the form.
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Form_FormClosingイベントProcedure
    ''機能               : フォームが閉じられるときに発生するイベント
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''                     (Cancel : falseで閉じる, trueでこれ以上閉じない)
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Does nothing when another handler has already cancelled the close.
        Try
            If Not e.Cancel Then
                ' When the flag is set, as after a failed start, resources are released without
                ' asking. Otherwise the exit question decides.
                If FLG_終了確認不要 Then
                    ' 初期化処理を行う。
                    Sub_Dispose()
                Else
                    ' 終了
                    If AskMsg.MessageDsp(AskMsg.種別.Q040_終了確認, ProgramName) = DialogResult.OK Then
                        '初期化処理を行う。
                        Sub_Dispose()
                    Else
                        ' Any answer other than OK keeps the form open, and Sub_Dispose is not
                        ' called.
                        e.Cancel = True
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Form_Resizeイベント
    ''機能               : フォームのリサイズ時の処理
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " イベント定義 Head部                                "
    ''-----------------------------------------------------------------------
    ''名称               : Panel_Enterイベント
    ''機能               : フォーカスがPanelに入った場合の処理
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Panel_Enter(sender As Object, e As System.EventArgs) Handles cntHead.Enter
        ' The buttons' states are refreshed every time focus enters the header panel.
        Try
            Call Sub_SET_ボタン()

            If sender Is cntHead Then
                '== ヘッダー部
                Try
                    ' The IME step runs only when there is an active control of type EditBase
                    ' whose ImeMode is not Disable. Its errors are caught by the inner Catch, so
                    ' they never reach ErrMsgDsp.
                    If ActiveControl IsNot Nothing Then
                        '== ヘッダー部
                        If GetType(EditBase).IsAssignableFrom(ActiveControl.GetType) Then
                            '== EditBase
                            '　コントロールのImeModeがDisableではない場合
                            If ActiveControl.ImeMode <> ImeMode.Disable Then
                                'Imeモードの設定
                                GcIme1.SetImeSentenceMode(ActiveControl, CType(2, ImeSentenceMode))
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Head_Controls_DoubleClickイベント
    ''機能               : ヘッダー部のダブルクリックした時の処理
    ''特記事項 　        : 検索処理のみ
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Head_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn学校コード.DoubleClick _
                                          , gcnグループ.DoubleClick _
                                          , gcn仕入先コード.DoubleClick _
                                          , gcn見積分類FR.DoubleClick _
                                          , gcn見積分類TO.DoubleClick _
                                          , gct食品コードFR.DoubleClick _
                                          , gct食品コードTO.DoubleClick _
                                          , gcd使用日FR.DoubleClick _
                                          , gcd使用日TO.DoubleClick
        Try
            ' The list matches the Handles clause, so any control wired here passes its own
            ' reference to Sub_ACT_検索 as the field to look up. gcn対象区分 is not wired for
            ' double-click.
            If sender Is gcnグループ OrElse
               sender Is gcn学校コード OrElse
               sender Is gcn仕入先コード OrElse
               sender Is gcn見積分類FR OrElse
               sender Is gcn見積分類TO OrElse
               sender Is gct食品コードFR OrElse
               sender Is gct食品コードTO OrElse
               sender Is gcd使用日FR OrElse
               sender Is gcd使用日TO Then
                ' 検索処理
                Call Sub_ACT_検索(sender)
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Head_Controls_Enterイベント
    ''機能               : ヘッダー部にいったときの処理
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Head_Controls_Enter(sender As Object, e As EventArgs) Handles gcn学校コード.Enter _
                                    , gcnグループ.Enter _
                                    , gcn仕入先コード.Enter _
                                    , gcn見積分類FR.Enter _
                                    , gcn見積分類TO.Enter _
                                    , gct食品コードFR.Enter _
                                    , gct食品コードTO.Enter _
                                    , gcn対象区分.Enter _
                                    , gcd使用日FR.Enter _
                                    , gcd使用日TO.Enter
        Try
            ' These are the header fields that offer a lookup. gcn対象区分 is wired for Enter but left
            ' out here, so F5 and the lookup button stay off while it has focus.
            If sender Is gcnグループ OrElse
               sender Is gcn学校コード OrElse
               sender Is gcn仕入先コード OrElse
               sender Is gcn見積分類FR OrElse
               sender Is gcn見積分類TO OrElse
               sender Is gct食品コードFR OrElse
               sender Is gct食品コードTO OrElse
               sender Is gcd使用日FR OrElse
               sender Is gcd使用日TO Then
                ' Head_Controls_Leave turns the button off again, so the lookup is available only
                ' while one of these fields has focus.
                gcb一覧照会.Enabled = True
            End If

            '-----------------------------------------------------------------------
            '--メッセージ表示処理
            '-----------------------------------------------------------------------
            Select Case True
                ' Select Case True runs the first case whose expression is true, so each field
                ' sets exactly one guidance text. Group, target and school clear the text.
                Case sender Is gcnグループ _
                  , sender Is gcn対象区分 _
                  , sender Is gcn学校コード
                    'ヘッダー項目.グループ　 ヘッダー項目.対象区分
                    gcr案内メッセージ.Text = String.Empty
                ' Both date fields share one message.
                Case sender Is gcd使用日FR _
                  , sender Is gcd使用日TO
                    'ヘッダー項目使用日
                    gcr案内メッセージ.Text = "表示する範囲を入力して下さい。Enterｷｰで処理してください。"
                ' The FR and TO estimate-category fields share the message that offers a lookup
                ' list on double-click.
                Case sender Is gcn見積分類FR _
                   , sender Is gcn見積分類TO
                    '見積分類
                    gcr案内メッセージ.Text = "分類ｺｰﾄﾞを指定してください。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
                ' The FR and TO food-code fields share their message in the same way.
                Case sender Is gct食品コードFR _
                   , sender Is gct食品コードTO
                    '食品コード
                    gcr案内メッセージ.Text = "食品ｺｰﾄﾞを指定してください。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
                ' The supplier field has a message of its own.
                Case sender Is gcn仕入先コード
                    '仕入先コード
                    gcr案内メッセージ.Text = "表示する仕入先を入力して下さい。ﾀﾞﾌﾞﾙｸﾘｯｸで一覧表示できます。"
            End Select

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Head_Controls_Leaveイベント
    ''機能               : ヘッダー部が離れた時の処理
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Head_Controls_Leave(sender As Object, e As EventArgs) Handles gcn学校コード.Leave _
                                    , gcnグループ.Leave _
                                    , gcn仕入先コード.Leave _
                                    , gcn見積分類FR.Leave _
                                    , gcn見積分類TO.Leave _
                                    , gct食品コードFR.Leave _
                                    , gct食品コードTO.Leave _
                                    , gcn対象区分.Leave _
                                    , gcd使用日FR.Leave _
                                    , gcd使用日TO.Leave
        Try
            ' Uses the same field list as Enter, so the button goes off only when one of the
            ' fields that turned it on loses focus.
            If sender Is gcnグループ OrElse
              sender Is gcn学校コード OrElse
              sender Is gcn仕入先コード OrElse
              sender Is gcn見積分類FR OrElse
              sender Is gcn見積分類TO OrElse
              sender Is gct食品コードFR OrElse
              sender Is gct食品コードTO OrElse
              sender Is gcd使用日FR OrElse
              sender Is gcd使用日TO Then
                ' Disabled here and re-enabled by the next Enter, so the lookup follows the
                ' focused field.
                gcb一覧照会.Enabled = False
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : Head_Controls_KeyDownイベント
    ''機能               : ヘッダー部のKeyDown時の処理
    ''                     ヘッダー部の各コントロールでEnterを押された場合の処理(遷移先指定)
    ''                      1) 対象区分
    ''                      2) グループコード
    ''                      3) 学校コード
    ''                      4) 使用日FR
    ''                      5) 使用日TO
    ''                      6) 食品コードFR
    ''                      7) 食品コードTO
    ''                      8) 見積分類FR
    ''                      9) 見積分類TO
    ''                     10) 仕入先コード
    ''　　　　　　　　　　　次のチェクポイント
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub Head_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn学校コード.KeyDown _
                                   , gcnグループ.KeyDown _
                                   , gcn仕入先コード.KeyDown _
                                   , gct食品コードFR.KeyDown _
                                   , gct食品コードTO.KeyDown _
                                   , gcn見積分類FR.KeyDown _
                                   , gcn見積分類TO.KeyDown _
                                   , gcd使用日FR.KeyDown _
                                   , gcd使用日TO.KeyDown _
                                   , gcn対象区分.KeyDown _
                                   , grb表示区分_使用日順.KeyDown _
                                   , grb表示区分_食品順.KeyDown _
                                   , grb表示区分_見積分類順.KeyDown _
                                   , grb表示区分_仕入先順.KeyDown _
                                   , gcb略名表示.KeyDown
        Try
            ' Only Enter is handled. Other keys reach the control unchanged.
            If e.KeyCode = Keys.Enter Then
                ' Marking Enter as handled stops the control's default Enter handling, because
                ' this method chooses the next focus itself.
                e.Handled = True
                '--各コントロールでEnter押下時のCheckポイント
                Try
                    ' Each field's check runs with True. When a check does not return 処理正常, Exit
                    ' Sub leaves focus in the field, and the Finally block below still selects its
                    ' text.
                    If sender Is gcn対象区分 Then
                        If Fnc_CHK_H対象区分(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                    ElseIf sender Is gcnグループ Then
                        If Fnc_CHK_Hグループ(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                    ElseIf sender Is gcn学校コード Then
                        If Fnc_CHK_H学校コード(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                    ElseIf sender Is gcd使用日FR Then
                        If Fnc_CHK_H使用日FR(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                    ElseIf sender Is gcd使用日TO Then
                        ' The check runs first. Only when the date range passes, and 使用日順 is the
                        ' chosen order, does header input end here. For example, with 実行モード set to
                        ' 食品順, Enter on gcd使用日TO passes its check and moves on to the next control
                        ' instead.
                        If Fnc_CHK_H使用日TO(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                        '使用日順の場合にヘッダーを更新
                        If 実行モード = 実行区分.使用日順 Then
                            ' Exit Sub skips SelectNextControl, so Sub_最終項目KeyEnter decides where
                            ' focus goes after header input ends.
                            Call Sub_最終項目KeyEnter()
                            Exit Sub
                        End If
                    ElseIf sender Is gct食品コードFR Then
                        If Fnc_CHK_H食品コードFR(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                    ElseIf sender Is gct食品コードTO Then
                        ' In 食品順, the food-code TO field is the last header field, and Enter there
                        ' ends header input.
                        If Fnc_CHK_H食品コードTO(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                        '食品順の場合にヘッダーを更新
                        If 実行モード = 実行区分.食品順 Then
                            Call Sub_最終項目KeyEnter()
                            Exit Sub
                        End If
                    ElseIf sender Is gcn見積分類FR Then
                        If Fnc_CHK_H見積分類FR(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                    ElseIf sender Is gcn見積分類TO Then
                        ' In 見積分類順, the estimate-category TO field is the last header field, and
                        ' Enter there ends header input.
                        If Fnc_CHK_H見積分類TO(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                        '見積分類順の場合にヘッダーを更新
                        If 実行モード = 実行区分.見積分類順 Then
                            Call Sub_最終項目KeyEnter()
                            Exit Sub
                        End If
                    ElseIf sender Is gcn仕入先コード Then
                        ' The supplier code has no FR and TO pair. In 仕入先順 it is the last field,
                        ' and a passing check ends header input.
                        If Fnc_CHK_H仕入先コード(True) <> Returns.処理正常 Then
                            Exit Sub
                        End If
                        '仕入先順の場合にヘッダーを更新
                        If 実行モード = 実行区分.仕入先順 Then
                            Call Sub_最終項目KeyEnter()
                            Exit Sub
                        End If

                    End If
                    Select Case True
                        Case sender Is gcb略名表示 _
                             , sender Is grb表示区分_使用日順 _
                             , sender Is grb表示区分_食品順 _
                             , sender Is grb表示区分_見積分類順 _
                             , sender Is grb表示区分_仕入先順
                            '通常のTAB
                    End Select
                    ' The arguments are forward, tab stops only, nested and wrap. Enter therefore
                    ' acts like Tab and moves to the next tab stop after the sender, wrapping to
                    ' the first one at the end.
                    MyBase.SelectNextControl(sender, True, True, True, True)
                Finally
                    ' テキストボックスのテキスト全選択
                    ControlSettings.SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ' Errors from the checks or from the focus move are shown here. Any text selection in
            ' the Finally block has already run.
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : grb表示区分_CheckedChangedイベント
    ''機能               : 表示順部の処理
    ''                     実行区分の設定と部品の移動
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub grb表示区分_CheckedChanged(sender As Object, e As EventArgs) Handles grb表示区分_食品順.CheckedChanged _
                                                                                  , grb表示区分_見積分類順.CheckedChanged _
                                                                                  , grb表示区分_仕入先順.CheckedChanged
        '実行区分の値設定、移動項目セット
        Select Case True
            ' The case is chosen from the Checked states, not from sender. The 使用日順 branch is
            ' therefore taken whenever one of the three wired buttons raises the event while 使用日順
            ' is the checked one. Each branch also moves focus to the FR field of its order.
            Case grb表示区分_使用日順.Checked
                実行モード = 実行区分.使用日順
                gcd使用日FR.Focus()
            Case grb表示区分_食品順.Checked
                実行モード = 実行区分.食品順
                gct食品コードFR.Focus()
            Case grb表示区分_見積分類順.Checked
                実行モード = 実行区分.見積分類順
                gcn見積分類FR.Focus()
            Case grb表示区分_仕入先順.Checked
                実行モード = 実行区分.仕入先順
                gcn仕入先コード.Focus()
        End Select
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gcb略名表示_CheckedChangedイベント
    ''機能               : 略名表示のチェック時の処理(グリッドのColumnを隠す)
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gcb略名表示_CheckedChanged(sender As Object, e As EventArgs) Handles gcb略名表示.CheckedChanged
        ' Each row shows exactly one of the full name and the short name: checked shows the short
        ' name, unchecked shows the full name.
        Dim i As Integer        ' カウンタ

        'カラムの表示・非表示
        If gmrGrid.RowCount <> 0 Then
            ' With no rows the loop is skipped. Only the rows present at this moment are changed.
            For i = 0 To gmrGrid.RowCount - 1
                gmrGrid.Rows(i).Cells("gct食品名").Visible = Not (gcb略名表示.Checked)
                gmrGrid.Rows(i).Cells("gct食品略名").Visible = gcb略名表示.Checked
            Next i
        End If

    End Sub

    ''-----------------------------------------------------------------------
    ''名称               : pnl表示区分_Leaveイベント
    ''機能               : 表示順部からフォーカスが離れた時の処理
    ''                     (PanelにTabStop=Trueだとタブが回ってしまう為の対策)
    ''                     各表示順ボタンのTabStopをFalseにする
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub pnl表示区分_Leave(sender As Object, e As EventArgs) Handles pnl表示区分.Leave
        ' All four order buttons lose their tab stop when focus leaves the panel, so Tab does not
        ' cycle through them from outside.
        grb表示区分_使用日順.TabStop = False
        grb表示区分_食品順.TabStop = False
        grb表示区分_見積分類順.TabStop = False
        grb表示区分_仕入先順.TabStop = False
    End Sub
#End Region

#Region " イベント定義 Body部                                "

    ''-----------------------------------------------------------------------
    ''名称               : gmrGridイベント
    ''機能               : フォーカスがGridに入った場合の処理
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gmrGrid_Enter(sender As Object, e As EventArgs) Handles gmrGrid.Enter
        ' The buttons' states are refreshed every time focus enters the grid, just as on entering
        ' the header.
        Try
            Call Sub_SET_ボタン()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gmrGrid_CellValidatingイベント
    ''機能               : セル検証中の処理(主にチェック)
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gmrGrid_CellValidating(sender As Object, e As CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try
            ' Checks are skipped while a button is active, so clicking a button is not blocked by
            ' an invalid cell.
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then Exit Sub

            ' The flag is set by editingControl_KeyDown after its Enter checks pass. It is used
            ' once here and cleared, so the cell just checked on Enter is not checked a second
            ' time.
            If FLG_Gridチェック済 = True Then
                '前の処理でチェックをすませているか確認
                FLG_Gridチェック済 = False
            Else
                ' The pending edit is written to the cell first, so the check sees the value being
                ' left.
                gmrGrid.CommitEdit()
                ' Each listed cell has its own check. Cells not listed are never checked here.
                ' Setting Cancel keeps the current cell and its editor in place.
                Select Case e.CellName
                    Case "gcd使用日"
                        If Fnc_CHK_B使用日(e.RowIndex, True, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gct食品コード"
                        If Fnc_CHK_B食品コード(e.RowIndex, True, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn規格容量"
                        If Fnc_CHK_B規格容量(e.RowIndex, True, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn発注数量"
                        If Fnc_CHK_B発注数量(e.RowIndex, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn単価区分"
                        If Fnc_CHK_B単価区分(e.RowIndex, True, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn消費税区分"
                        If Fnc_CHK_B消費税区分(e.RowIndex, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn仕入先コード"
                        If Fnc_CHK_B仕入先コード(e.RowIndex, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn発注群コード"
                        If Fnc_CHK_B発注群コード(e.RowIndex, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn直送区分"
                        If Fnc_CHK_B直送区分(e.RowIndex, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcd納入日"
                        If Fnc_CHK_B納入日(e.RowIndex, True) <> Returns.処理正常 Then e.Cancel = True
                    Case "gcn納入先コード"
                        If Fnc_CHK_B納入先コード(e.RowIndex, True, True) <> Returns.処理正常 Then e.Cancel = True
                End Select
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : gmrGrid_EditingControlShowingイベント
    ''機能               : 内部のEditControl表示前のイベント
    ''                     KeyDownとDoubleClickイベント作成
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) _
                                                                            Handles gmrGrid.EditingControlShowing
        Try
            ' The grid shows an editing control for each cell edit. Removing each handler before
            ' adding it keeps at most one subscription per control, even when the same control is
            ' shown again.
            Dim EditingCtrl As Control = e.Control

            If EditingCtrl IsNot Nothing Then
                ' Removing a handler that was never added does nothing, so the first time this
                ' runs is harmless.
                RemoveHandler EditingCtrl.KeyDown, AddressOf editingControl_KeyDown
                AddHandler EditingCtrl.KeyDown, AddressOf editingControl_KeyDown
                RemoveHandler EditingCtrl.DoubleClick, AddressOf editingControl_DoubleClick
                AddHandler EditingCtrl.DoubleClick, AddressOf editingControl_DoubleClick
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''-----------------------------------------------------------------------
    ''名称               : editingControl_KeyDownイベント
    ''機能               : 内部のコントロールでキーを押された場合の処理
    ''関連System         : なし
    ''引数   1 sender    : イベントの発行主
    ''       2 e         : イベントオプション
    ''戻り値             : なし
    ''-----------------------------------------------------------------------
    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' Row and cell are read before any move, so the checks and the last-row test refer to
            ' the cell where Enter was pressed.
            Dim RowNo As Integer = gmrGrid.CurrentCellPosition.RowIndex
            Dim CellNo As String = gmrGrid.CurrentCellPosition.CellName

            If e.KeyCode = Keys.Enter Then
                '-----------------------------------------------------------------------
                '--処理抑止   (これがないとGridのデフォルト動作が始まる)
                '-----------------------------------------------------------------------
                ' Handled stops the grid's own Enter movement. The cursor is moved further down
                ' only after the check for this cell passes.
                e.Handled = True
                ' The edit is written to the cell before the check, the same step CellValidating
                ' takes.
                gmrGrid.CommitEdit()
                ' キー押下時にチェック処理を行う
                Select Case CellNo
                    Case "gcd使用日"
                        ' On the last row, a passing date adds a row through
                        ' Sub_挿入(gmrGrid.RowCount). For example, with 5 rows and Enter on row 4,
                        ' Sub_挿入(5) is called. If that leaves 6 rows, the last-row test further
                        ' down sees row 4 as not last, and the cursor moves on.
                        If Fnc_CHK_B使用日(RowNo, True, True) = Returns.処理正常 Then
                            '明細最終行の場合、挿入
                            If RowNo = gmrGrid.RowCount - 1 Then
                                Sub_挿入(gmrGrid.RowCount)
                            End If
                        Else
                            Exit Sub
                        End If
                    Case "gct食品コード"
                        ' Every other cell follows one rule: a failed check exits with the cursor
                        ' left in the cell and the flag not set.
                        If Fnc_CHK_B食品コード(RowNo, True, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn規格容量"
                        If Fnc_CHK_B規格容量(RowNo, True, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn発注数量"
                        If Fnc_CHK_B発注数量(RowNo, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn単価区分"
                        If Fnc_CHK_B単価区分(RowNo, True, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn消費税区分"
                        If Fnc_CHK_B消費税区分(RowNo, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn仕入先コード"
                        If Fnc_CHK_B仕入先コード(RowNo, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn発注群コード"
                        If Fnc_CHK_B発注群コード(RowNo, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn直送区分"
                        If Fnc_CHK_B直送区分(RowNo, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcd納入日"
                        If Fnc_CHK_B納入日(RowNo, True) <> Returns.処理正常 Then Exit Sub
                    Case "gcn納入先コード"
                        If Fnc_CHK_B納入先コード(RowNo, True, True) <> Returns.処理正常 Then Exit Sub
                End Select
                ' The flag is reached only when every check above passed. It lets the
                ' CellValidating raised by the coming move skip a repeat check.
                FLG_Gridチェック済 = True ' エンター時のCellValidatingイベントが重複しチェックを省く為にON
                '-----------------------------------------------------------------------
                '--入力エラーで無い場合，カーソル移動
                '-----------------------------------------------------------------------
                '明細最終行でない場合、次へ移動
                If RowNo <> gmrGrid.RowCount - 1 Then
                    ' The move happens only when this is not the last row. When PARKBN10 equals 1,
                    ' Enter moves to the next row; any other value moves to the next cell. On the
                    ' last row the cursor stays where it is.
                    If Pobjパラメータ00.PARKBN10 = 1 Then
                        'Enterキー行移動の場合
                        SelectionActions.MoveToNextRow.Execute(gmrGrid)
                    Else
                        SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    End If
                End If
            ElseIf TypeOf sender Is GcTextBoxEditingControl Or TypeOf sender Is GcNumberEditingControl Then
                Select Case e.KeyCode
                    Case Keys.Up
                        e.Handled = True
                        ' Handled is set before the move so the editor does not also act on the
                        ' key.
                        SelectionActions.MoveUp.Execute(gmrGrid)
                    Case Keys.Down
                        e.Handled = True
                        SelectionActions.MoveDown.Execute(gmrGrid)
                End Select
            End If
        Catch ex As Exception
            ' Errors from checks or cursor moves are shown to the user. The key has already been
            ' marked handled.
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

End Class

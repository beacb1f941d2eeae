' Runs a single-record maintenance form for the grade-by-grade supply breakdown, keyed by the food
' code in the header panel. Pressing Enter on the code, or starting with a code passed in by the
' caller, reads the record through Fnc_DB_Read学年別供給内訳. If the record is found, the form goes into
' update mode; if not, it goes into insert mode. In both cases the body panel is enabled and the
' header is locked. Button clicks, F-keys, double-clicks and Enter handling all pass through the
' Fnc_ControlPracticable Begin/End pair, which shares _ProcessState so that a second action cannot
' start while one is still running. Body inputs are checked both on Enter and on Validating;
' FLG_チェック中 stops the two paths from checking the same value twice.
Option Compare Text
Option Strict On

Imports System.ComponentModel
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.Program
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysValope
Imports ItsControls.ControlSettings
Imports ItsCustom
Imports ItsCustom.AskMsg
Imports ItsPrintBase.PrintForm

Partial Public Class SKYS060_MainF0
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"

#Region "ShortcutKey"

    ''' <summary>
    ''' Maps function keys to their buttons through PerformClick, so each key runs the same guarded
    ''' click handler as the mouse. It acts only while this form is the active form, and it marks
    ''' every key it receives as handled, including keys that are not mapped here.
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F1
                    gcb次表示.PerformClick()
                Case Keys.F2
                    gcb前表示.PerformClick()
                Case Keys.F5
                    gcb一覧表示.PerformClick()
                Case Keys.F6
                    gcb登録.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    ' The flag is set before the exit click so that ProcessKeyPreview, if it sees
                    ' this same F10 message afterwards, skips its own Sub_ACT_終了 call and exit is
                    ' not requested twice.
                    isF10_Processed = True
                    gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

#End Region

#Region "ファンクションボタンイベント"

    ''' <summary> 次表示ボタン_クリック処理 </summary>
    Private Sub gcb次表示_Click(sender As Object, e As EventArgs) _
           Handles gcb次表示.Click
        Try
            ' Begin returns On when another action is still running, and the click is then
            ' dropped. Exit Sub comes before the inner Try, so End is not called and the running
            ' action keeps its busy state.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_前後(Enm読込区分.次コード)
            Finally
                ' End runs even when the action throws. The outer Catch then shows the error, so
                ' the form never stays stuck in the busy state.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> 前表示ボタン_クリック処理 </summary>
    Private Sub gcb前表示_Click(sender As Object, e As EventArgs) _
            Handles gcb前表示.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_前後(Enm読込区分.前コード)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> 取消ボタン_クリック処理 </summary>
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) _
            Handles gcb取消.Click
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

    ''' <summary> 登録ボタン_クリック処理 </summary>
    Private Sub gcb登録_Click(sender As Object, e As EventArgs) _
            Handles gcb登録.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_登録()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> 終了ボタン_クリック処理 </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) _
            Handles gcb終了.Click
        Try
            ' Exit does not go through the busy guard, so it can be requested while another action
            ' is in progress.
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> 一覧表示ボタン_クリック処理 </summary>
    Private Sub gcb一覧表示_Click(sender As Object, e As EventArgs) _
            Handles gcb一覧表示.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_一覧表()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> 削除ボタン_クリック処理 </summary>
    Private Sub gcb削除_Click(sender As Object, e As EventArgs) _
            Handles gcb削除.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_削除()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> 画面印刷ボタン_クリック処理 </summary>
    Private Sub gcb画面印刷_Click(sender As Object, e As EventArgs) _
            Handles gcb画面印刷.FormPrintButtom_Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Prints an image of the current form contents. It is guarded like the other
                ' buttons, so it cannot overlap a running action.
                PrintFormPicture(Me)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "フォーム共通イベント"

    ''' <summary>
    ''' Catches F10 at the key-preview stage because the menu shortcut would otherwise act before
    ''' Form_KeyDown.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        ' 260 is the Windows WM_SYSKEYDOWN message, which is how F10 arrives as a system key. Exit
        ' is requested here only when the shortcut handler has not already done it for this
        ' keystroke.
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso isF10_Processed = False AndAlso m.Msg = 260 Then
            ' Form_KeyDownより先にメニューのショートカットキーが動作してしまうため
            Sub_ACT_終了()
        End If
        ' The flag is cleared after every previewed message, so it suppresses at most the one F10
        ' message that immediately follows the shortcut handler.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ''' <summary>　フォームロード時の処理 </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) _
            Handles MyBase.Load
        ' Startup order: program INI, form INI and styles, shortcuts, title, colours, then
        ' clearing the panels. The form is left with only the header usable.
        Try
            '#####プログラムINIファイル読込#################################
            If Fnc_INI_Program() <> 0 Then
                ' Set before Close so that FormClosing disposes without showing the exit
                ' confirmation.
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If
            '#####フォームのINIファイル読込#################################
            SetIniForm(Me, GcStylePlus1)
            '#####ショートカットキーをセット#############################
            Call Sub_INI_Shortcut()
            '#####画面タイトル表示##################################
            Text = CstrPGNAME
            '#####画面用配色セット##################################
            Call Sub_INI_DisabledColor()
            '#####コントロールの初期化処理##########################
            Call Sub_CLR_Head(True)      ' ヘッダクリア
            ' The body stays disabled until a food code has been read successfully in
            ' Sub_PressEnter_H食品コード or Sub_ACT_前後.
            Call Sub_CLR_Body()          ' ボディクリア
            cntHead.Enabled = True       ' ヘッダパネルを Enabled
            cntBody.Enabled = False      ' ボディパネルを Disabled
            ' The form must be visible before Focus calls can succeed, because WinForms will not
            ' focus controls on a hidden form.
            Me.Show()                    ' Form を Show する
            Me.Focus()                   ' Form にフォーカスを当てる
            'フォームが開かれたときのコントロールのフォーカス処理
            PobjTopControl = gctH食品コード
            PobjTopControl.Focus()
            '呼出元からの起動の場合、あらかじめパラメータをセットしておく
            If IN_食品コード <> String.Empty Then
                Pstr食品コード = IN_食品コード
                gctH食品コード.Text = IN_食品コード
                Call Sub_PressEnter_H食品コード()
            End If
            Call SelectText(Me)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> フォームキーダウン処理 </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) _
            Handles Me.KeyDown
        Try
            ' The form only gets KeyDown for child-control keys while KeyPreview is on, and
            ' Fnc_ControlPracticable turns it on only during an action. Keystrokes typed while an
            ' action runs are therefore discarded here.
            e.Handled = True   ' キーイベントの中断
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> フォームクローズ時の処理 </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) _
            Handles Me.FormClosing
        ' A startup failure closes the form without a prompt. Otherwise the user must confirm, and
        ' declining sets Cancel so the form stays open. Any exception in this handler is swallowed
        ' without a message.
        Try
            'フォームイベントのキャンセルでない場合
            If e.Cancel = False Then
                'エラーで起動をキャンセルして終了する場合
                If FLG_起動エラー Then
                    Sub_Dispose()
                Else
                    'ユーザによる終了確認を行う場合
                    If AskMsg.MessageDsp(AskMsg.種別.終了確認, ProgramName) = DialogResult.OK Then
                        Sub_Dispose()
                    Else
                        'ユーザーのキャンセル処理
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "フォーム変更イベント(全般)"

    ''' <summary> フォームのサイズ変更時の処理 </summary>
    Private Sub Form_Resize(sender As Object, e As EventArgs) _
            Handles Me.Resize
    End Sub

#End Region

#Region "フォーム変更イベント(スタイル変更)"

    ''' <summary> スタイル変更時、エラー表示対象コントロールの配色をセットする </summary>
    Private Sub GcStylePlus1_StyleChanged(sender As Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) _
            Handles GcStylePlus1.StyleChanged
        ' Only non-button controls whose names are members of Enmエラー表示Ctrl名 get the Tag colours,
        ' and only when the theme state is the zero value.
        Try
            'ボタンコントロールは除外
            If TypeOf (e.Control) Is GrapeCity.Win.Buttons.GcButton Then Exit Sub
            If e.ThemeState = CType(0, GrapeCity.Win.Common.ThemeStates) Then
                If Not [Enum].IsDefined(GetType(Enmエラー表示Ctrl名), e.Control.Name) Then Exit Sub
                e.Control.BackColor = Color_Tag_BackColor
                e.Control.ForeColor = Color_Tag_ForeColor
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#End Region


#Region "コントロールイベント"

    ''' <summary> 親コンテナのエンター時の処理　※子コントロールのエンターイベントの前に実行 </summary>
    Private Sub Panel_Enter(sender As Object, e As EventArgs) _
            Handles cntHead.Enter,
                cntBody.Enter
        ' Refreshes the function-button state each time a panel is entered. For the header, an
        ' editor control that allows IME gets its sentence mode set. Failures in that IME step are
        ' ignored, so the button setup already done is kept.
        Try
            Call Sub_SET_Buttom()
            If sender Is cntHead Then
                Try
                    If Me.ActiveControl IsNot Nothing AndAlso
                           GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(Me.ActiveControl.GetType) AndAlso
                           Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                        GcIme1.SetImeSentenceMode(Me.ActiveControl, CType(2, GrapeCity.Win.Editors.ImeSentenceMode))
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> ヘッダーコントロールエンター処理 </summary>
    Private Sub Head_Controls_Enter(sender As Object, e As EventArgs) _
            Handles gctH食品コード.Enter
        ' Entering the food code control refreshes the function buttons. This covers focus moves
        ' within the header that do not raise the panel's Enter event.
        Try
            Sub_SET_Buttom()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> ヘッダーコントロールダブルクリック処理　一覧画面を呼び出す </summary>
    Private Sub Head_Controls_DoubleClick(sender As Object, e As EventArgs) _
            Handles gctH食品コード.DoubleClick
        ' Double-clicking the food code opens the list screen under the same busy guard as the
        ' list button.
        Try
            If sender Is gctH食品コード Then
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                Try
                    Sub_ACT_一覧表()
                Finally
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> ヘッダーコントロールのキーダウン(ENTERキー押下)　</summary>
    Private Sub Head_Controls_KeyDown(sender As Object, e As KeyEventArgs) _
            Handles gctH食品コード.KeyDown
        Try
            ' Only a plain Enter with no modifiers is handled. Handled is set before the busy
            ' check, so Enter is swallowed even when the action is then skipped.
            If (e.KeyCode = Keys.Enter) And
               (e.Alt = False) And (e.Control = False) And (e.Shift = False) Then
                ' 続けてキー処理を行わせる（これがないと既定の処理である音が鳴ったり
                ' フォーカスが移動しない旨を教えてくれるダイアログが表示される）
                e.Handled = True
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                Try
                    If sender Is gctH食品コード Then Call Sub_PressEnter_H食品コード()
                Finally
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> ボディー部コントロールダブルクリック処理 </summary>
    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) _
            Handles gcnB食品規格1.DoubleClick, gcnB食品規格2.DoubleClick,
                    gcnB食品規格3.DoubleClick, gcnB食品規格4.DoubleClick,
                    gcnB食品規格5.DoubleClick, gcnB食品規格6.DoubleClick

        ' Double-clicking any of the six food-standard fields opens the list screen under the busy
        ' guard.
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_一覧表()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> ボディー部のコントロールのキーダウン(ENTERキー押下)　</summary>
    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) _
            Handles gccB供給形態_学年別.KeyDown, gccB供給形態_低中高.KeyDown, gccB供給形態_低高.KeyDown,
                    gccB米パン区分_パン.KeyDown, gccB米パン区分_米飯.KeyDown, gccB米パン区分_小麦粉製品.KeyDown, gccB米パン区分_その他.KeyDown,
                    gcnB食品規格1.KeyDown, gcnB食品規格2.KeyDown, gcnB食品規格3.KeyDown, gcnB食品規格4.KeyDown, gcnB食品規格5.KeyDown, gcnB食品規格6.KeyDown,
                    gcnB個数1.KeyDown, gcnB個数2.KeyDown, gcnB個数3.KeyDown, gcnB個数4.KeyDown, gcnB個数5.KeyDown, gcnB個数6.KeyDown,
                    gcnB小麦粉重量1.KeyDown, gcnB小麦粉重量2.KeyDown, gcnB小麦粉重量3.KeyDown, gcnB小麦粉重量4.KeyDown, gcnB小麦粉重量5.KeyDown, gcnB小麦粉重量6.KeyDown
        Try
            ' Enter in a body field checks that field and moves focus forward only if the check
            ' returns ChkOK. On a failed check, focus stays in the field.
            If (e.KeyCode = Keys.Enter) And
                (e.Alt = False) And (e.Control = False) And (e.Shift = False) Then
                ' 続けてキー処理を行わせる（これがないと既定の処理である音が鳴ったり
                ' フォーカスが移動しない旨を教えてくれるダイアログが表示される）
                e.Handled = True
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                ' Set after the guard so a skipped Enter leaves the flag alone. While it is True,
                ' the Validating event raised by SelectNextControl does not repeat the check just
                ' done.
                FLG_チェック中 = True
                Try
                    '通常時
                    '■ラジオボタン・チェックボックス
                    If sender Is gccB供給形態_学年別 Or
                        sender Is gccB供給形態_低中高 Or
                        sender Is gccB供給形態_低高 Or
                        sender Is gccB米パン区分_パン Or
                        sender Is gccB米パン区分_米飯 Or
                        sender Is gccB米パン区分_小麦粉製品 Or
                        sender Is gccB米パン区分_その他 Then
                        ' Radio buttons and check boxes have nothing to check, so Enter simply
                        ' advances focus.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '■食品規格コード
                    ElseIf sender Is gcnB食品規格1 Then
                        If Fnc_CHK_B食品規格(1, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB食品規格2 Then
                        If Fnc_CHK_B食品規格(2, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB食品規格3 Then
                        If Fnc_CHK_B食品規格(3, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB食品規格4 Then
                        If Fnc_CHK_B食品規格(4, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB食品規格5 Then
                        If Fnc_CHK_B食品規格(5, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB食品規格6 Then
                        If Fnc_CHK_B食品規格(6, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                        '■個数
                    ElseIf sender Is gcnB個数1 Then
                        If Fnc_CHK_B個数(1, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB個数2 Then
                        If Fnc_CHK_B個数(2, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB個数3 Then
                        If Fnc_CHK_B個数(3, False) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB個数4 Then
                        If Fnc_CHK_B個数(4, False) = Returns.ChkOK Then
                            ' Row 4 is the last row when 低高 is selected. With its flour-weight
                            ' field disabled, focus jumps through Sub_SET_BodyFocus instead of
                            ' tabbing to the next control.
                            If gccB供給形態_低高.Checked And gcnB小麦粉重量4.Enabled = False Then
                                Call Sub_SET_BodyFocus()
                            Else
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            End If
                        End If
                    ElseIf sender Is gcnB個数5 Then
                        If Fnc_CHK_B個数(5, False) = Returns.ChkOK Then
                            ' Row 5 is the last row when 低中高 is selected, handled the same way as
                            ' row 4.
                            If gccB供給形態_低中高.Checked And gcnB小麦粉重量5.Enabled = False Then
                                Call Sub_SET_BodyFocus()
                            Else
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            End If
                        End If
                    ElseIf sender Is gcnB個数6 Then
                        If Fnc_CHK_B個数(6, False) = Returns.ChkOK Then
                            ' Row 6 is last in every case, so a disabled row-6 flour weight always
                            ' sends focus through Sub_SET_BodyFocus.
                            If gcnB小麦粉重量6.Enabled = False Then
                                Call Sub_SET_BodyFocus()
                            Else
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            End If
                        End If
                        '■小麦粉重量
                    ElseIf sender Is gcnB小麦粉重量1 Then
                        If Fnc_CHK_B小麦粉重量(1) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB小麦粉重量2 Then
                        If Fnc_CHK_B小麦粉重量(2) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB小麦粉重量3 Then
                        If Fnc_CHK_B小麦粉重量(3) = Returns.ChkOK Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    ElseIf sender Is gcnB小麦粉重量4 Then
                        If Fnc_CHK_B小麦粉重量(4) = Returns.ChkOK Then
                            ' After a valid row-4 flour weight under 低高, the row is finished, so
                            ' focus returns through Sub_SET_BodyFocus rather than moving into row
                            ' 5.
                            If gccB供給形態_低高.Checked Then
                                Call Sub_SET_BodyFocus()
                            Else
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            End If
                        End If
                    ElseIf sender Is gcnB小麦粉重量5 Then
                        If Fnc_CHK_B小麦粉重量(5) = Returns.ChkOK Then
                            If gccB供給形態_低中高.Checked Then
                                Call Sub_SET_BodyFocus()
                            Else
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            End If
                        End If
                    ElseIf sender Is gcnB小麦粉重量6 Then
                        If Fnc_CHK_B小麦粉重量(6) = Returns.ChkOK Then
                            ' A valid row-6 flour weight ends the body input and always sends
                            ' focus through Sub_SET_BodyFocus.
                            Call Sub_SET_BodyFocus()
                        End If
                    End If
                Finally
                    ' The busy state and FLG_チェック中 are reset even when a check throws. Text is
                    ' then reselected so the next typing replaces the field contents.
                    Fnc_ControlPracticable(ProcessMode.End)
                    FLG_チェック中 = False
                    Call SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> チェック処理 </summary>
    Private Sub Body1_Controls_Validating(sender As Object, e As CancelEventArgs) _
            Handles gcnB食品規格1.Validating, gcnB食品規格2.Validating, gcnB食品規格3.Validating, gcnB食品規格4.Validating, gcnB食品規格5.Validating, gcnB食品規格6.Validating,
                    gcnB個数1.Validating, gcnB個数2.Validating, gcnB個数3.Validating, gcnB個数4.Validating, gcnB個数5.Validating, gcnB個数6.Validating,
                    gcnB小麦粉重量1.Validating, gcnB小麦粉重量2.Validating, gcnB小麦粉重量3.Validating, gcnB小麦粉重量4.Validating, gcnB小麦粉重量5.Validating, gcnB小麦粉重量6.Validating
        ' No check is made when focus moves to a button, so buttons such as cancel or exit work
        ' even with an invalid value. No check is made during Enter handling either, which has
        ' already checked the value.
        If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then Exit Sub   '　ボタン押下の時はチェック不要
        If FLG_チェック中 Then Exit Sub '　処理中のチェックなし
        Try
            ' Each field uses the same check as its Enter path, matched by control and row index 1
            ' to 6. A failed check cancels validation, so focus cannot leave the field.
            If sender Is gcnB食品規格1 Then
                If Fnc_CHK_B食品規格(1, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB食品規格2 Then
                If Fnc_CHK_B食品規格(2, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB食品規格3 Then
                If Fnc_CHK_B食品規格(3, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB食品規格4 Then
                If Fnc_CHK_B食品規格(4, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB食品規格5 Then
                If Fnc_CHK_B食品規格(5, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB食品規格6 Then
                If Fnc_CHK_B食品規格(6, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB個数1 Then
                If Fnc_CHK_B個数(1, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB個数2 Then
                If Fnc_CHK_B個数(2, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB個数3 Then
                If Fnc_CHK_B個数(3, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB個数4 Then
                If Fnc_CHK_B個数(4, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB個数5 Then
                If Fnc_CHK_B個数(5, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB個数6 Then
                If Fnc_CHK_B個数(6, False) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB小麦粉重量1 Then
                If Fnc_CHK_B小麦粉重量(1) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB小麦粉重量2 Then
                If Fnc_CHK_B小麦粉重量(2) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB小麦粉重量3 Then
                If Fnc_CHK_B小麦粉重量(3) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB小麦粉重量4 Then
                If Fnc_CHK_B小麦粉重量(4) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB小麦粉重量5 Then
                If Fnc_CHK_B小麦粉重量(5) <> Returns.ChkOK Then e.Cancel = True
            ElseIf sender Is gcnB小麦粉重量6 Then
                If Fnc_CHK_B小麦粉重量(6) <> Returns.ChkOK Then e.Cancel = True
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary> ボディー部のコントロールのクリック(ラジオ、チェックボックスのみ)　</summary>
    Private Sub Body_Controls__Click(sender As Object, e As EventArgs) _
            Handles gccB供給形態_学年別.Click, gccB供給形態_低中高.Click, gccB供給形態_低高.Click
        ' Clicking a supply-form option re-applies the body enabled states through
        ' Sub_Enabled_Body, which decides which of rows 4 to 6 accept input.
        If sender Is gccB供給形態_学年別 Or
          sender Is gccB供給形態_低中高 Or
          sender Is gccB供給形態_低高 Then
            Call Sub_Enabled_Body()
        End If
    End Sub

    ''' <summary> 供給形態ラジオボタングループリーブで正式コントロールへ値セット※回避処理 </summary>
    Private Sub Body_Controls_Leave(sender As Object, e As EventArgs) _
            Handles gbf供給形態.Leave
        ' The radio selection is copied through Sub_SET_供給形態 once, when focus leaves the whole
        ' group, not on each click inside it.
        If sender Is gbf供給形態 Then
            Call Sub_SET_供給形態()
        End If
    End Sub

#End Region


#Region "フォーム・システム処理"

    '　////////////////////////////////////////////////////
    '        フォームの終了が確定した時(閉じる　×　)　
    '          破棄が出来るオブジェクトはここで破棄
    '/////////////////////////////////////////////////////
    Private Sub Sub_Dispose()
    End Sub

    ''' <summary>
    ''' Re-entrancy guard shared by every user action. Begin returns On when an action is already
    ''' running; otherwise it marks the form busy and returns Off, meaning the caller may go on. End
    ''' always returns Off, and callers must pair it only with a Begin that returned Off.
    ''' </summary>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState

        Select Case enmMode

            Case ProcessMode.Begin
                If _ProcessState = ProcessState.On Then Return ProcessState.On
                _ProcessState = ProcessState.On
                Me.KeyPreview = True
                Cursor = Cursors.WaitCursor
                ' Repaints at once so the wait cursor shows before the blocking work starts.
                Me.Refresh()

            Case ProcessMode.End
                Cursor = Cursors.Default
                ' DoEvents runs while _ProcessState is still On and KeyPreview is still True.
                ' Clicks queued during the action therefore hit the guard and are dropped, and
                ' queued keystrokes are swallowed by Form_KeyDown.
                Application.DoEvents()
                Me.KeyPreview = False
                _ProcessState = ProcessState.Off

        End Select

        Return ProcessState.Off
    End Function

#End Region

#Region "ファンクション処理"
    ''' <summary> 食品コードエンターの時の処理 </summary>
    Private Sub Sub_PressEnter_H食品コード()
        ' Header Enter flow: the code is checked, then read as the current code. The result
        ' decides update mode, insert mode or an error message.
        Dim strWK食品コード As String
        Dim Ret As Returns
        Try
            '入力された値の取得
            strWK食品コード = ObjToStr(gctH食品コード.Text)
            'ヘッダーのチェック処理
            If Fnc_CHK_H食品コード(True) = Returns.ChkOK Then
                'ヘッダのデータを読込
                Ret = Fnc_DB_Read学年別供給内訳(Enm読込区分.カレントコード, strWK食品コード)
                Select Case Ret
                    ' The body is enabled before Sub_SET_BodyFocus because a disabled panel cannot
                    ' take focus. The header is disabled only after focus has left it.
                    Case Returns.ChkOK    '読込成功の時はカレント食品コードのセット
                        Penm処理区分 = ExecuteMode.UpdateMode
                        cntBody.Enabled = True  'ボディパネルを Enabled
                        Call Sub_SET_BodyFocus()
                        cntHead.Enabled = False 'ヘッダパネルを Disabled
                        ' The loaded code is remembered only when a record was found. The
                        ' not-found branch leaves Pstr食品コード unchanged.
                        Pstr食品コード = strWK食品コード
                    Case Returns.ChkNG   '該当レコードが無い場合、新規モード
                        Penm処理区分 = ExecuteMode.InsertMode
                        cntBody.Enabled = True  'ボディパネルを Enabled
                        Call Sub_SET_BodyFocus()
                        cntHead.Enabled = False 'ヘッダパネルを Disabled
                    ' Any result other than ChkOK or ChkNG shows the read-failure message. Both
                    ' panels keep their state, so the user stays in the header.
                    Case Else
                        SysMsg.MessageID = ID.メッセージC013
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()
                End Select
            End If
        Finally
            SelectText(Me)
        End Try
    End Sub

    ''' <summary> 前・次データ表示処理 </summary>
    Private Sub Sub_ACT_前後(int読込区分 As Enm読込区分)
        ' Reads the record before or after the code currently in the header. The callers hold the
        ' busy guard, so this method does not take it.
        Dim strWK食品コード As String
        Dim Ret As Returns
        strWK食品コード = ObjToStr(gctH食品コード.Text)
        Ret = Fnc_DB_Read学年別供給内訳(int読込区分, strWK食品コード)
        Select Case Ret
            Case Returns.ChkOK    '読込成功の時
                Penm処理区分 = ExecuteMode.UpdateMode
                cntBody.Enabled = True  'ボディパネルを Enabled
                Call Sub_SET_BodyFocus()
                cntHead.Enabled = False 'ヘッダパネルを Disabled
            Case Returns.ChkNG   '該当レコードが無い場合
                ' The not-found message depends on direction: previous gives C025, next gives
                ' C026, and any other read type gives C027.
                Select Case int読込区分
                    Case Enm読込区分.前コード : SysMsg.MessageID = ID.メッセージC025
                    Case Enm読込区分.次コード : SysMsg.MessageID = ID.メッセージC026
                    Case Else : SysMsg.MessageID = ID.メッセージC027
                End Select
                SysMsg.MessageItem1 = "学年別供給"
                SysMsg.MessageItem2 = ProgramName
                SysMsg.MessageDsp()
                ' After a failed step, focus returns to whichever panel is active. With nothing
                ' loaded yet, the header is still enabled and gets focus; otherwise focus goes to
                ' the body.
                If cntHead.Enabled Then
                    gctH食品コード.Focus()
                Else
                    Call Sub_SET_BodyFocus()
                End If
            Case Else
                SysMsg.MessageID = ID.メッセージC013
                SysMsg.MessageItem1 = "読込"
                SysMsg.MessageDsp()
        End Select
        SelectText(Me)
    End Sub

#End Region

End Class

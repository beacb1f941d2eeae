' Event handlers for a form that edits a dish record: a header with dish and reference codes, a
' body with names and a class code, a rate grid and a food grid. Each handler passes its work to
' the class's Sub_ACT_, Sub_SET_, Sub_PressEnter_ and Fnc_CHK_ routines, and most of them wrap
' that work in a Fnc_ControlPracticable Begin/End pair. State is shared across handlers through
' fields: Pint対象フラグ and Pobj対象 select the displayed target and hold the four rates,
' PintMoveSelectRow tracks a row move, and FLG_起動エラー, FLG_Gridチェック済, FLG_登録中断 and isF10_Processed
' steer closing, validation and key handling. Form_Load must pass Fnc_INI_Program before any
' control is enabled.
Option Compare Text
Option Explicit On

Imports ItsAppBase
Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

    '********************************************************
    '* コントロールイベント
    '********************************************************
#Region "ボタン 取消"
    ''' <summary>
    ''' Cancel button. When the Begin call reports ProcessState.On the action is skipped, and End is
    ''' not called because this Begin had no effect to undo.
    ''' </summary>
    Private Sub gcb取消_Click(sender As Object, e As System.EventArgs) Handles gcb取消_S4.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_取消()

            Finally
                ' End sits in Finally, so each Begin that went ahead is closed even when the
                ' action throws; the exception then reaches the outer Catch.
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ' Any failure, from the guard or the action, is reported in a message box and not
            ' rethrown out of the event.
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "ボタン 削除"
    ''' <summary>
    ''' Delete button, using the same Begin/End bracket as the cancel button.
    ''' </summary>
    Private Sub gcb削除_Click(sender As Object, e As System.EventArgs) Handles gcb削除_S4.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_削除()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "ボタン 終了"
    ''' <summary>
    ''' Exit button. There is no Begin/End bracket here, so this is the same direct call that
    ''' ProcessKeyPreview makes for F10.
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As System.EventArgs) Handles gcb終了_S4.Click
        Try
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "ボタン 工程入力"
    ''' <summary>
    ''' Process-input button, bracketed like the other action buttons.
    ''' </summary>
    Private Sub gcb工程入力_S3_Click(sender As Object, e As EventArgs) Handles gcb工程入力_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_工程入力()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ボタン 指示書入力"
    ''' <summary>
    ''' Instruction-sheet input button, bracketed like the other action buttons.
    ''' </summary>
    Private Sub gcb指示書入力_S3_Click(sender As Object, e As EventArgs) Handles gcb指示書入力_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_指示書入力()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ボタン 出来上り量釜数"
    ''' <summary>
    ''' Finished-quantity and batch-count button, bracketed like the other action buttons.
    ''' </summary>
    Private Sub gcb出来上り量釜数_S3_Click(sender As Object, e As EventArgs) Handles gcb出来上り量釜数_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_出来上り量釜数()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "ボタン B3 各栄養素別の多い食品リスト"
    ''' <summary>
    ''' One handler serves all fifteen nutrient buttons. The clicked button is passed on as sender,
    ''' so Sub_ACT_栄養素順食品リスト can tell which nutrient was chosen.
    ''' </summary>
    Private Sub gcbB3エネルギー_Click(sender As Object, e As EventArgs) _
        Handles gcbB3エネルギー.Click, gcbB3蛋白1.Click, gcbB3蛋白2.Click, gcbB3脂質.Click,
                gcbB3繊維1.Click, gcbB3繊維2.Click, gcbB3鉄.Click, gcbB3亜鉛.Click, gcbB3レチノール当量.Click,
                gcbB3ビタミンC.Click, gcbB3ビタミンB1.Click, gcbB3ビタミンB2.Click,
                gcbB3塩分.Click, gcbB3カルシウム.Click, gcbB3マグネシウム.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Sub_ACT_栄養素順食品リスト(sender)
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ボタン 成分/可食部 対象切替"
    ''' <summary>
    ''' Rotates the displayed target through four entries, then redraws the label and the nutrient
    ''' values for the new one.
    ''' </summary>
    Private Sub gcb対象切替_Click(sender As Object, e As EventArgs) Handles gcb対象切替.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Wraps around after the last index. For example, 2 becomes 3 and 3 becomes 0, so
                ' Pint対象フラグ stays within the 0 to 3 bounds of Pobj対象.
                If Pint対象フラグ = 3 Then
                    Pint対象フラグ = 0
                Else
                    Pint対象フラグ += 1
                End If

                ' The label shows the new target's name in 【】 brackets. It is set before
                ' Sub_SET_成分 so both reflect the same flag value.
                CType(gcf対象名, Label).Text = "【" & Pobj対象(Pint対象フラグ).str名称 & "】"

                Sub_SET_成分()
            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ボタン 画面印刷"
    ''' <summary>
    ''' Bound to the custom FormPrintButtom_Click event of the print control, not to a plain Click.
    ''' </summary>
    Private Sub gcb画面印刷_Click(sender As Object, e As EventArgs) Handles gcb画面印刷.FormPrintButtom_Click
        Try
            ' 処理中
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                ' Prints an image of the whole form.
                ItsPrintBase.PrintForm.PrintFormPicture(Me)
            Finally
                ' 処理終了
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ' Same error display as elsewhere, called here without the Common qualifier.
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region


    '********************************************************
    '* フォームイベント
    '********************************************************
#Region "F10キー"
    ''' <summary>
    ''' F10 is sent as WM_SYSKEYDOWN (&amp;H104) and not as WM_KEYDOWN, so it is caught here before
    ''' the menu handling takes it. isF10_Processed lets another handler suppress one F10; the flag
    ''' is cleared on every message, so it only suppresses the next one.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' WM_SYSKEYDOWNと既処理の確認
        If m.WParam = System.Windows.Forms.Keys.F10 AndAlso
                                                  isF10_Processed = False AndAlso
                                                  m.Msg = &H104 Then
            ' メソッド
            Sub_ACT_終了()
        End If

        ' フラグ解除
        isF10_Processed = False

        ' 標準処理
        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region
#Region "フォーム ロード"
    ''' <summary>
    ''' Startup sequence. The order matters: initialise the program, style, grids and colours, clear
    ''' the fields, show the form, and only then set focus, because Focus has no effect on a form
    ''' that is not yet visible.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Errors during load are shown and the form stays open in whatever state it reached.
        Try
            ' プログラム初期化ロジック。
            If Fnc_INI_Program() <> SysConst.Returns.Success Then
                ' Marks the failed start so Form_FormClosing disposes without asking for
                ' confirmation, and then closes at once.
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If

            ' Style適用
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)

            ' ショートカット
            Call Sub_INI_Shortcut()

            ' フォームタイトル
            Me.Text = CstrPGNAME

            ' データグリッド初期設定
            Call Sub_INI_Grid0()
            ' The grids are set up before Sub_CLR_Body, which clears them.
            Call Sub_INI_Grid1()
            Call Sub_INI_Grid2()

            ' Disabled時の色
            Call Sub_INI_DisabledColor()

            ' クリア
            Call Sub_CLR_Head(True)
            ' Passing True to Sub_CLR_Head is a head-clear option; the body is cleared separately.
            Call Sub_CLR_Body()

            ' 操作可能
            cntHead.Enabled = True
            ' Only the head and the two button panels are enabled here; the body stays disabled by
            ' Sub_SET_BodyCntEnabeld(False) until a code has been processed.
            cntButtons1.Enabled = True
            cntButtons3.Enabled = True

            ' 表示
            MyBase.Show()
            ' The form must be shown before the focus calls below can move the cursor.
            Me.Focus()

            ' 初期カーソル位置
            pobjTopControl = gcnH料理コード
            ' pobjTopControl records the dish-code field as the top control, and the cursor starts
            ' there.
            pobjTopControl.Focus()

            'ヘッダ・ボディ非活性化
            Call Sub_SET_BodyCntEnabeld(False)

            ' 呼出し元より料理コードが渡された場合
            If IN_料理コード <> Nothing Then

                ' A code passed in by the caller is placed into the header field as an integer
                ' before the lookup.
                gcnH料理コード.Value = CInt(IN_料理コード)
                ' Both objects are disposed by Using even when the lookup fails.
                Using clsMaster As New ItsCustom.Master
                    Using entRYOMSTHD As New ItsEntity.RYOMSTHD
                        'データ取得
                        If clsMaster.GetRYOMSTHD(IN_料理コード, True, entRYOMSTHD) = SysConst.Returns.Success Then
                            ' Only when the dish header record exists is the code processed as if
                            ' Enter had been pressed. Unlike the KeyDown path, this call has no
                            ' Begin/End bracket around it.
                            Sub_PressEnter_H料理コード()
                        End If
                    End Using
                End Using
            End If

            ' テキスト選択
            ItsControls.ControlSettings.SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "フォーム キー操作"
    ''' <summary>
    ''' Marks every key press on the form itself as handled.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' プレビュー時
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "フォーム 閉じる"
    ''' <summary>
    ''' Asks for confirmation before closing, unless the start failed or another handler has already
    ''' cancelled the close.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A close that is already cancelled is left alone, so no question is shown.
            If e.Cancel = True Then Exit Sub

            ' After a failed start, resources are released without asking anything.
            If FLG_起動エラー = True Then
                ' 何もしない
                Sub_Dispose()
            ElseIf ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了, MyBase.Text) = DialogResult.OK Then
                ' OK
                Sub_Dispose()

            Else
                ' The user declined, so the close is cancelled and focus returns to the first
                ' enabled field among dish code, reference code and dish name, in that order.
                e.Cancel = True
                ' The header controls can be disabled by Head_Controls_Leave, which is why each
                ' one is tested before it gets focus.
                If gcnH料理コード.Enabled Then
                    gcnH料理コード.Focus()
                ElseIf gcnH参照コード.Enabled Then
                    gcnH参照コード.Focus()
                ElseIf gctB1料理名称.Enabled Then
                    gctB1料理名称.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "フォーム リサイズ"
    Private Sub Form_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
    End Sub
#End Region
#Region "STYLE"
    ''' <summary>
    ''' Colours the row-move button by state: red-selection colour while it is disabled, special
    ''' colour while enabled. Form_Load does not test for move mode this way, but gmrGrid_CellEnter
    ''' does, by comparing this back colour.
    ''' </summary>
    Private Sub GcStylePlus1_StyleChanged(sender As Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged
        Try
            ' コントロール別配色
            If e.Control.Name = gcb行移動_S2.Name Then
                ' The disabled state of the row-move button is what marks move mode;
                ' gmrGrid_MouseDown acts only while it is disabled.
                If gcb行移動_S2.Enabled = False Then
                    e.Control.BackColor = SysColor.SelectionItemBackColorR
                Else
                    e.Control.BackColor = SysColor.SpecialBackColor2
                End If
            ElseIf TypeOf e.Control Is GrapeCity.Win.Buttons.GcButton Then
                ' ボタンの場合は、デザイナの設定に従う。

            Else
                ' スタイルタイプによる配色
                Select Case e.ThemeState

                    ' The default editable theme is left with its own colours; other controls keep
                    ' the style's colours too.
                    Case GrapeCity.Win.Editors.ControlThemeState.DefaultEditable
                        ' デフォルトのスタイル
                End Select
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "パネル（エリア） カーソル進入"
    ''' <summary>
    ''' Refreshes the buttons whenever focus enters the head or the body. For the body it also sets
    ''' the IME to single-sentence mode.
    ''' </summary>
    Private Sub Panel_Enter(sender As Object, e As System.EventArgs) _
                                                        Handles cntHead.Enter,
                                                                cntBody1.Enter
        Try
            Sub_SET_Buttons()
            ' ヘッダー項目
            If sender Is cntBody1 Then
                Try
                    ' Only GrapeCity editors (EditBase and subclasses) whose IME is not disabled
                    ' get the sentence mode, so numeric fields with IME off are skipped.
                    If Me.ActiveControl IsNot Nothing AndAlso GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(ActiveControl.GetType()) Then
                        If Me.ActiveControl.ImeMode <> System.Windows.Forms.ImeMode.Disable Then
                            GcIme1.SetImeSentenceMode(Me.ActiveControl,
                            GrapeCity.Win.Editors.ImeSentenceMode.Single)
                        End If
                    End If
                Catch ex As Exception
                    ' 無視
                End Try
            End If
        Catch ex As Exception
            ' Failures in the IME step are ignored by the inner Catch, so only Sub_SET_Buttons
            ' errors reach this message.
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ヘッダー入力項目 カーソル操作"
#Region "カーソル進入"
    Private Sub Head_Controls_Enter(sender As Object, e As System.EventArgs) _
                                                        Handles gcnH料理コード.Enter,
                                                                gcnH参照コード.Enter
        Try
            ' Both header code fields refresh the button states when entered.
            Sub_SET_Buttons()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "カーソル離脱"
    ''' <summary>
    ''' Runs when focus leaves the reference-code field. If focus stays in the head or either button
    ''' panel, nothing changes.
    ''' </summary>
    Private Sub Head_Controls_Leave(sender As Object, e As EventArgs) _
                                                        Handles gcnH参照コード.Leave
        Try
            If (cntHead.Contains(Me.ActiveControl) Or
               cntButtons1.Contains(Me.ActiveControl) Or
               cntButtons3.Contains(Me.ActiveControl)) Then
            Else
                ' Focus has gone elsewhere, for example into the body. In new mode the reference
                ' code is cleared, and the whole head is locked so the codes cannot change while
                ' the body is edited.
                If Penm処理区分 = Enm処理区分.新規 Then
                    gcnH参照コード.Value = Nothing
                End If
                cntHead.Enabled = False
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ダブルクリック"
    ''' <summary>
    ''' Double-clicking either header code opens the list display, bracketed by Begin/End.
    ''' </summary>
    Private Sub Head_Controls_DoubleClick(sender As Object, e As EventArgs) _
                                                        Handles gcnH料理コード.DoubleClick,
                                                                gcnH参照コード.DoubleClick
        Try
            If sender Is gcnH料理コード Or sender Is gcnH参照コード Then
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                Try
                    Sub_ACT_一覧表示()
                Finally
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "キーダウン･･･ENTERキーIME前解放"
    ''' <summary>
    ''' Plain Enter, with no Alt, Ctrl or Shift, confirms a header code. e.Handled stops the default
    ''' Enter behaviour before the IME or the form acts on it.
    ''' </summary>
    Private Sub Head_Controls_KeyDown(sender As Object, e As KeyEventArgs) _
                                                        Handles gcnH料理コード.KeyDown,
                                                                gcnH参照コード.KeyDown
        Try
            ' 料理コード
            If sender Is gcnH料理コード Then
                ' Enterで決定
                If (e.KeyCode = Keys.Enter) And (Not e.Alt) And (Not e.Control) And (Not e.Shift) Then
                    ' Handled is set before the guard, so Enter is swallowed even when the Begin
                    ' call refuses the action.
                    e.Handled = True
                    If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try
                        Sub_PressEnter_H料理コード()

                    Finally
                        Fnc_ControlPracticable(ProcessMode.End)
                    End Try
                End If
                ' 参照コード
            ElseIf sender Is gcnH参照コード Then
                If (e.KeyCode = Keys.Enter) And (Not e.Alt) And (Not e.Control) And (Not e.Shift) Then
                    e.Handled = True
                    If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try
                        ' The reference code is confirmed through its own routine, with the same
                        ' bracket.
                        Sub_PressEnter_H参照コード()

                    Finally
                        Fnc_ControlPracticable(ProcessMode.End)
                    End Try
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#End Region
#Region "ボディ1入力項目 カーソル操作"
#Region "カーソル進入"
    ''' <summary>
    ''' Sets single-sentence IME mode on the body's name fields as they are entered; any IME error
    ''' is ignored.
    ''' </summary>
    Private Sub Body1_Controls_Enter(sender As Object, e As System.EventArgs) Handles _
                                                                gctB1料理名称.Enter,
                                                                gctB1ひらがな料理名.Enter,
                                                                gctB1料理カナ名.Enter,
                                                                gctB1配布用料理名.Enter
        Try
            Try
                If Me.ActiveControl IsNot Nothing AndAlso GetType(GrapeCity.Win.Editors.EditBase).IsAssignableFrom(ActiveControl.GetType()) Then
                    If Me.ActiveControl.ImeMode <> System.Windows.Forms.ImeMode.Disable Then
                        GcIme1.SetImeSentenceMode(Me.ActiveControl,
                        GrapeCity.Win.Editors.ImeSentenceMode.Single)
                    End If
                End If
            Catch ex As Exception
                ' 無視
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "ダブルクリック"
    Private Sub Body1_Controls_DoubleClick(sender As Object, e As EventArgs) _
                                                        Handles gcnB1料理分類コード.DoubleClick
        Try
            If sender Is gcnB1料理分類コード Then
                ' Double-clicking the class code runs the search directly, without a Begin/End
                ' bracket.
                Sub_ACT_検索()
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region "キーダウン･･･ENTERキーIME前解放"
    ''' <summary>
    ''' Enter on the dish name or the class code. The name moves on to the next control; the class
    ''' code is validated and then jumps into the food grid.
    ''' </summary>
    Private Sub Body1_Controls_KeyDown(sender As Object, e As KeyEventArgs) _
                                                        Handles gcnB1料理分類コード.KeyDown,
                                                                gctB1料理名称.KeyDown
        Try
            ' 料理名称
            If sender Is gctB1料理名称 Then
                ' Enterで決定
                If (e.KeyCode = Keys.Enter) And (Not e.Alt) And (Not e.Control) And (Not e.Shift) Then
                    e.Handled = True

                    ' In new, reference and standard-reference modes, an empty distribution name
                    ' is filled from the dish name. A distribution name already present is kept,
                    ' so later edits to the dish name do not overwrite it.
                    Select Case Penm処理区分
                        Case Enm処理区分.新規, Enm処理区分.参照, Enm処理区分.標準参照
                            If gctB1配布用料理名.Text = String.Empty Then
                                gctB1配布用料理名.Text = gctB1料理名称.Text
                            End If
                    End Select

                    ' Moves forward to the next tab-stop control, including nested ones, wrapping
                    ' at the end.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
                ' 料理分類コード
            ElseIf sender Is gcnB1料理分類コード Then
                If (e.KeyCode = Keys.Enter) And (Not e.Alt) And (Not e.Control) And (Not e.Shift) Then
                    e.Handled = True

                    ' If the check fails, the text is selected and the cursor stays in the
                    ' class-code field.
                    If Fnc_CHK_B1料理分類コード(True) <> SysConst.Returns.Success Then  '単体チェック NG
                        ' テキスト選択
                        ItsControls.ControlSettings.SelectText(Me)
                        Exit Sub
                    End If

                    ' 最初の行へ
                    gmrGrid1_食品一覧.Focus()
                    ' The check passed, so the grid gets focus on row 0 at cell index 1.
                    gmrGrid1_食品一覧.CurrentCell = gmrGrid1_食品一覧(0, 1)
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "バリデート･･･単体チェック"
    ''' <summary>
    ''' Rechecks the class code whenever it loses focus. The result is ignored and e.Cancel is never
    ''' set, so the user can leave the field even when the check fails.
    ''' </summary>
    Private Sub Body1_Controls_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles _
                                                    gcnB1料理分類コード.Validating
        Try
            If sender Is gcnB1料理分類コード Then
                ' 料理分類コード
                Call Fnc_CHK_B1料理分類コード(False)
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#End Region
#Region "グリッド2 掛率"
#Region " セルからカーソルが離れたとき"
    ''' <summary>
    ''' When focus leaves the rate grid, the edit is committed, the four rates are copied into
    ''' Pobj対象, and the base column is chosen.
    ''' </summary>
    Private Sub gmrGrid0_掛率_Leave(sender As System.Object, e As System.EventArgs) Handles gmrGrid0_掛率.Leave
        Try
            ' EndEdit runs first so a value still being typed is counted in the read below.
            Call gmrGrid0_掛率.EndEdit()

            ' The base column defaults to 1 and moves to the last of the cells gcn対象掛率1 to 4 whose
            ' rate is exactly 1.0. For example, rates 0.8, 1.0, 1.2, 1.0 give Pint基準列 = 4; if no
            ' rate equals 1.0 it stays 1.
            Pint基準列 = 1
            For i As Integer = 0 To 3
                Dim Lstr掛率 As String = "gcn対象掛率" & (i + 1).ToString("0")
                Dim Ldec掛率 As Decimal
                Ldec掛率 = ObjToDec(gmrGrid0_掛率(0, Lstr掛率).Value)

                Pobj対象(i).dec掛率 = Ldec掛率
                If Ldec掛率 = 1.0 Then
                    Pint基準列 = i + 1
                End If
            Next

            ' Tab stops are recalculated from the new rates and base column.
            Call Sub_SET_GridCellTabStop()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#End Region
#Region "グリッド1 食品"
#Region " グリッド カーソルが入ったとき"
    Private Sub gmrGrid_Enter(sender As Object, e As System.EventArgs) Handles _
                                                gmrGrid1_食品一覧.Enter
        Try
            ' Refreshes the button states when focus enters the food grid.
            Sub_SET_Buttons()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region " RowEnter: 行へのフォーカスが変わった時"
    Private Sub gmrGrid_RowEnter(sender As System.Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles _
                                                gmrGrid1_食品一覧.RowEnter
        Try
            ' Negative row indexes, which are not data rows, are skipped. The current row is
            ' highlighted green.
            If e.RowIndex >= 0 Then
                gmrGrid1_食品一覧.Rows(e.RowIndex).BackColor = SysColor.SelectionItemBackColorG
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region " RowLeave: 行へのフォーカスが離れた時"
    Private Sub gmrGrid_RowLeave(sender As System.Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles _
                                                gmrGrid1_食品一覧.RowLeave
        Try
            ' The highlight is cleared only when focus is still in the grid, its editor or the
            ' insert-row button. When focus moves to another control, the row keeps its colour.
            If Not Me.ActiveControl Is gmrGrid1_食品一覧 _
                                        AndAlso Not Me.ActiveControl Is gmrGrid1_食品一覧.EditingControl _
                                        AndAlso Not Me.ActiveControl Is gcb行挿入_S2 Then Exit Sub

            If e.RowIndex >= 0 Then
                ' Color.Empty returns the row to its default colour.
                gmrGrid1_食品一覧.Rows(e.RowIndex).BackColor = System.Drawing.Color.Empty
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
#End Region
#Region " CellEnter: セルへのフォーカスが変わった時"
    ''' <summary>
    ''' Enables the food-code side panel and the spec-creation button only on a food-code cell.
    ''' </summary>
    Private Sub gmrGrid_CellEnter(sender As System.Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles _
                                                gmrGrid1_食品一覧.CellEnter
        Try
            ' 他のコントロール進入イベントによる遷移なら無視
            If Not Me.ActiveControl Is gmrGrid1_食品一覧 Then Exit Sub

            ' 移動モード時は処理しない
            If gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR Then Exit Sub

            If e.CellName = "gct食品コード" Then
                cntBody3.Enabled = True
                ' Spec creation needs a food code, so the button is enabled only when the cell
                ' holds one.
                If ObjToStr(gmrGrid1_食品一覧.CurrentCell.Value) <> String.Empty Then
                    gcb規格作成_S3.Enabled = True
                Else
                    gcb規格作成_S3.Enabled = False
                End If
            Else
                ' On any other column, both the side panel and the spec button are disabled.
                cntBody3.Enabled = False
                gcb規格作成_S3.Enabled = False
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region " CellDoubleClick: セルのダブルクリック"
    Private Sub gmrGrid_CellDoubleClick(sender As System.Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles _
                                                        gmrGrid1_食品一覧.CellDoubleClick
        Try
            ' Only double-clicks on data rows are handled, not on header or footer sections.
            If Not e.Scope = GrapeCity.Win.MultiRow.CellScope.Row Then
                Exit Sub
            End If

            If e.CellName = "gct食品コード" Then
                ' The cell edit is cancelled first so the typed text is dropped before the search
                ' dialog runs.
                Call GrapeCity.Win.MultiRow.EditingActions.CancelCellEdit.Execute(gmrGrid1_食品一覧)

                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                Try
                    Sub_ACT_検索()
                Finally
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try
            ElseIf e.CellName.StartsWith("gcn使用量") Then
                ' The count cell is matched by the last character of the usage cell name, taken
                ' with StrRightB. For example, gcn使用量2 gives 2 and the cell gcn個数2.
                Dim Lint入数 As Integer = ObjToInt(StrRightB(e.CellName, 1))
                Dim Lstr個数 = "gcn個数" & Lint入数.ToString("0")

                ' A usage cell opens the search only when its matching count is not zero.
                If ObjToDec(gmrGrid1_食品一覧(e.RowIndex, Lstr個数).Value) <> 0 Then
                    Call GrapeCity.Win.MultiRow.EditingActions.CancelCellEdit.Execute(gmrGrid1_食品一覧)

                    If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try
                        Sub_ACT_検索()
                    Finally
                        Fnc_ControlPracticable(ProcessMode.End)
                    End Try
                End If
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#Region "移動モード 行選択"
    ''' <summary>
    ''' Row move by mouse. The first click picks the source row; the second click picks the target
    ''' and calls Sub_ACT_行移動. This handler has no Try/Catch.
    ''' </summary>
    Private Sub gmrGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles gmrGrid1_食品一覧.MouseDown
        '----------------------------------------------
        ' 行移動モードかチェック
        If gcb行移動_S2.Enabled = True Then Exit Sub


        ' HitTest converts the click point into a grid section, and SectionIndex is then used as
        ' the row index.
        Dim hti As HitTestInfo = TryCast(sender, GcMultiRow).HitTest(e.X, e.Y)
        ' マウスが押されたのが行の場合
        If hti.Type = HitTestType.Row Then
            '-------------------------------------------
            ' 移動元行が選択されていない場合
            If PintMoveSelectRow = -1 Then
                '-------------------------------------------
                ' 最終行が移動元に選択された場合
                If hti.SectionIndex = gmrGrid1_食品一覧.RowCount - 1 Then
                    ' The last row can never be a source; a message is shown and move mode stays
                    ' on.
                    SysMsg.MessageID = SysMsg.ID.ITS2014
                    SysMsg.MessageItem1 = "最終行を移動することはできません。"     ' ※要管理
                    SysMsg.MessageItem2 = MyBase.Text
                    SysMsg.MessageDsp()
                    Exit Sub                                            ' 最終行を移動元にすることはできない
                    '-------------------------------------------
                    ' 最終行が移動元として選択されていない場合
                Else
                    ' The source row is remembered and coloured red until the target is chosen.
                    PintMoveSelectRow = hti.SectionIndex                ' 行番号を変数に保持
                    gmrGrid1_食品一覧.Rows(PintMoveSelectRow).BackColor = SysColor.SelectionItemBackColorR
                End If
            Else
                '-------------------------------------------
                ' 最終行を移動先に選択した場合
                If hti.SectionIndex = gmrGrid1_食品一覧.RowCount - 1 Then
                    SysMsg.MessageID = SysMsg.ID.ITS2014
                    SysMsg.MessageItem1 = "最終行に移動することはできません。"     ' ※要管理
                    SysMsg.MessageItem2 = MyBase.Text
                    SysMsg.MessageDsp()

                    ' Choosing the last row as the target shows a message and leaves move mode.
                    Call Sub_ACT_行移動モード切替(False)

                    Exit Sub
                    '-------------------------------------------
                    ' 移動元行と同じ行を移動先に選択した場合
                ElseIf hti.SectionIndex = PintMoveSelectRow Then
                    ' Picking the source row again restores its green highlight, and Sub_ACT_行移動
                    ' is still called with that same index.
                    gmrGrid1_食品一覧.Rows(PintMoveSelectRow).BackColor = SysColor.SelectionItemBackColorG
                End If
                Call Sub_ACT_行移動(hti.SectionIndex)                   ' 行移動メソッドへ
            End If
        End If
    End Sub
#End Region
#Region " バリデート"
    ''' <summary>
    ''' Checks the edited grid cell before the cursor leaves it. e.Cancel keeps the cursor in place
    ''' when a check fails.
    ''' </summary>
    Private Sub gmrGrid_CellValidating(sender As Object, e As GrapeCity.Win.MultiRow.CellValidatingEventArgs) Handles gmrGrid1_食品一覧.CellValidating
        Try

            ' The register-interrupt flag is cleared on every validation; only the food-code
            ' branch below can set it again.
            FLG_登録中断 = False

            ' When focus has moved to a button other than insert-row, move-row or register,
            ' validation is skipped, so such buttons can act without a check.
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then
                If Not (Me.ActiveControl Is gcb行挿入_S2 Or Me.ActiveControl Is gcb行移動_S2) Then
                    If Me.ActiveControl IsNot gcb登録_S1 Then Return
                End If
            End If

            ' One-shot skip: a set flag bypasses exactly one validation and is cleared at the same
            ' moment.
            If FLG_Gridチェック済 = True Then
                FLG_Gridチェック済 = False
                Exit Sub
            End If

            ' The edit is committed so Value holds the typed text. The current cell position is
            ' used rather than the event arguments.
            Call gmrGrid1_食品一覧.CommitEdit()
            Dim i As Integer = gmrGrid1_食品一覧.CurrentCellPosition.RowIndex
            Dim S As String = gmrGrid1_食品一覧.CurrentCellPosition.CellName

            If S = "gct食品コード" Then

                ' Each branch checks only while an editor is open, so cells that were never edited
                ' are not checked again.
                If gmrGrid1_食品一覧.EditingControl Is Nothing Then Exit Sub

                ' 単体チェック
                If Fnc_CHK_G食品コード(i, False) <> SysConst.Returns.Success Then  '単体チェック NG
                    ' A food code that fails the check holds the cursor only when the cell is not
                    ' empty; an empty code may be left.
                    If ObjToStr(gmrGrid1_食品一覧.CurrentCell.Value) <> String.Empty Then
                        e.Cancel = True
                        ' テキスト選択
                        ItsControls.ControlSettings.SelectText(Me)
                        Exit Sub
                    End If
                ElseIf Me.ActiveControl Is gcb登録_S1 Then
                    ' When the food code passes and the register button has focus, FLG_登録中断 is
                    ' set.
                    FLG_登録中断 = True
                End If
            ElseIf S.StartsWith("gcn個数") Then

                If gmrGrid1_食品一覧.EditingControl Is Nothing Then Exit Sub

                ' 単体チェック
                If Fnc_CHK_G個数(S, i, False) <> SysConst.Returns.Success Then    '単体チェック NG
                    ' Count and usage cells that fail their check always hold the cursor, whether
                    ' empty or not.
                    e.Cancel = True
                    ' テキスト選択
                    ItsControls.ControlSettings.SelectText(Me)
                    Exit Sub
                End If
            ElseIf S.StartsWith("gcn使用量") Then

                If gmrGrid1_食品一覧.EditingControl Is Nothing Then Exit Sub

                ' 単体チェック
                If Fnc_CHK_G使用量(S, i, False) <> SysConst.Returns.Success Then    '単体チェック NG
                    e.Cancel = True
                    ' テキスト選択
                    ItsControls.ControlSettings.SelectText(Me)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
#End Region
#End Region

End Class

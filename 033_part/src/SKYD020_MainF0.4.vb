' Event handlers for a menu-editing form: button clicks, the F10 key, form load and close, focus
' and IME handling, and the events of the head fields, body fields and MultiRow grids. Most action
' handlers call Fnc_ControlPracticable(ProcessMode.Begin), do nothing when it reports
' ProcessState.On, and otherwise run their action inside Try/Finally so that the matching End call
' always follows; exceptions are shown through ErrMsgDsp. Form_Load initializes the grids and
' clears head and body, then focuses the menu code field with the body disabled. When a caller
' passes a code, Form_Load can also run the same Enter processing a user would trigger. Grid
' events keep row colours, button enablement and FLG_コード上書き in step with the current cell. Option
' Compare Text makes the string comparisons here, such as cell-name checks, case-insensitive.
Option Compare Text

Imports ItsAppBase 'SysConst
Imports ItsAppBase.Common
Imports ItsControls 'ControlsSettings・Effect
Imports GrapeCity.Win.Editors

Public Partial Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

#Region "Partial 元プロシージャをここに再定義"

#Region "control_Click"
    Private Sub gcb料理登録_S3_Click(sender As Object, e As EventArgs) Handles gcb料理登録_S3.Click
        Try
            ' When Begin reports On the click is ignored. Otherwise the inner Finally pairs End
            ' with this Begin even if the action throws, and the outer Catch then shows the
            ' exception.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                Sub_ACT_料理登録()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same guarded Begin/action/End pattern as the dish-registration button, running the notes
    ''' action.
    ''' </summary>
    Private Sub gcb注意点_S3_Click(sender As Object, e As EventArgs) Handles gcb注意点_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                Sub_ACT_注意点()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same guarded pattern, running the graph display action.
    ''' </summary>
    Private Sub gcbグラフ表示_S3_Click(sender As Object, e As EventArgs) Handles gcbグラフ表示_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                Sub_ACT_グラフ表示()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same guarded pattern, running the composition preview action.
    ''' </summary>
    Private Sub gcb構成プレビュー_S3_Click(sender As Object, e As EventArgs) Handles gcb構成プレビュー_S3.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                Sub_ACT_構成プレビュー()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves fifteen nutrient buttons; passing sender lets the food-list routine tell
    ''' which nutrient was clicked.
    ''' </summary>
    Private Sub gcbB3エネルギー_Click(sender As Object, e As EventArgs) Handles _
                gcbB3鉄.Click, gcbB3亜鉛.Click, gcbB3レチノール当量.Click, gcbB3ビタミンB1.Click, gcbB3ビタミンB2.Click, gcbB3ビタミンC.Click,
                gcbB3塩分.Click, gcbB3繊維1.Click, gcbB3繊維2.Click, gcbB3エネルギー.Click, gcbB3蛋白1.Click, gcbB3蛋白2.Click,
                gcbB3脂質.Click, gcbB3カルシウム.Click, gcbB3マグネシウム.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                Sub_ACT_栄養素順食品リスト(sender)

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub gcb対象切替_Click(sender As Object, e As EventArgs) Handles gcb栄養価対象.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                ' Cycles the target index through 0, 1, 2, 3 and back to 0, so Pobj対象 must hold
                ' entries 0 to 3; for example 3 becomes 0 and 1 becomes 2.
                If Pint対象フラグ = 3 Then
                    Pint対象フラグ = 0
                Else
                    Pint対象フラグ += 1
                End If
                ' The label shows the new target's name in brackets, and the component values are
                ' then refreshed for that target.
                gcf対象名_S3.Text = "【" & Pobj対象(Pint対象フラグ).str名称 & "】"
                Sub_SET_成分()

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to the custom FormPrintButtom_Click event of the print control rather than a standard
    ''' Click; it prints a picture of the whole form.
    ''' </summary>
    Private Sub gcb画面印刷_Click(sender As Object, e As EventArgs) Handles gcb画面印刷.FormPrintButtom_Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try

                ItsPrintBase.PrintForm.PrintFormPicture(Me)

            Finally
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "ProcessKeyPreview"

    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        ' Exits the form on F10 only for messages whose Msg is 260 and only when isF10_Processed
        ' is False.
        If m.WParam = Keys.F10 AndAlso isF10_Processed = False AndAlso m.Msg = 260 Then
            Sub_ACT_終了()
        End If
        ' Cleared after every previewed message, so a True flag suppresses the F10 exit for a
        ' single message only.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function
#End Region

#Region "Form"
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A True result from Fnc_INI_Program aborts loading; FLG_起動エラー makes FormClosing
            ' dispose without asking for confirmation.
            If Fnc_INI_Program() Then
                FLG_起動エラー = True
                Me.Close()
                Exit Sub
            End If
            ControlSettings.SetIniForm(Me, GcStylePlus1)
            Sub_INI_Shortcut()
            Call SetApplicationTitle(Me, CstrPGNAME)

            ' Grids and disabled colours are set up before head and body are cleared, since
            ' clearing works on the initialized grids.
            Sub_INI_Grid0()
            Sub_INI_Grid1()
            Sub_INI_Grid2()
            Sub_INI_DisabledColor()
            Sub_CLR_Head(True)
            Sub_CLR_Body()

            'Footの状態設定
            cntHead.Enabled = True
            cntButtons3.Enabled = True

            ' The form is shown before focusing, because Focus only takes effect on a visible
            ' control.
            Me.Show()

            'TopControlのFocus設定
            Me.Focus()
            PobjTopControl = gcnH献立コード
            PobjTopControl.Focus()
            ' The body stays disabled until a menu code has been accepted in the head.
            Sub_SET_BodyCntEnabeld(False)

            '呼出し元情報を設定
            If IN_献立コード Then
                ' A caller-supplied code is echoed to OUT_献立コード and the head field. Enter
                ' processing runs only when GetKONFLHD returns 0 for that code; otherwise the code
                ' just sits in the field.
                OUT_献立コード = IN_献立コード
                gcnH献立コード.Value = IN_献立コード
                'Enter処理
                Using Master As New ItsCustom.Master, KONFLHD As New ItsEntity.KONFLHD
                    If Master.GetKONFLHD(IN_献立コード, True, KONFLHD) = 0 Then
                        Sub_PressEnter_H献立コード()
                    End If
                End Using
            End If

            ' Selects the text of the focused control so typing replaces the shown value.
            Call ControlSettings.SelectText(Me)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Marks every form-level KeyDown as handled.
            e.Handled = True 'Formのプレビュー(Key処理)は行わない
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A close already cancelled by someone else is left untouched.
            If e.Cancel = False Then
                '起動エラーの時はメッセージ表示なしで終了
                If FLG_起動エラー Then
                    Sub_Dispose()
                    Exit Sub
                End If
                '処理確認メッセージ
                If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.Q30_ウィンドウを閉じる, Me.Text) = Windows.Forms.DialogResult.OK Then
                    Sub_Dispose()
                Else
                    e.Cancel = True
                    '閉じる処理でエラーして場合は、適当なコントロールにフォーカスセット
                    If gcnH献立コード.Enabled Then
                        gcnH献立コード.Focus()
                    ElseIf gcnH参照コード.Enabled Then
                        gcnH参照コード.Focus()
                    ElseIf gctB1献立名称1.Enabled Then
                        gctB1献立名称1.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub GcStylePlus1_StyleChanged(sender As Object, e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged
        Try
            ' The row-move button is coloured by its Enabled state. Its disabled colour,
            ' SelectionItemBackColorR, is later read in CellEnter as a sign that button states
            ' must be kept.
            Select Case e.Control.Name
                Case gcb行移動_S2.Name
                    If gcb行移動_S2.Enabled = False Then
                        e.Control.BackColor = SysColor.SelectionItemBackColorR
                    Else
                        e.Control.BackColor = SysColor.SpecialBackColor2
                    End If
                Case Else
                    If TypeOf e.Control Is GrapeCity.Win.Buttons.GcButton Then Exit Sub
                    Select Case e.ThemeState
                        Case GrapeCity.Win.Buttons.GcButtonState.Active
                    End Select
            End Select

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "Enter"
    ''' <summary>
    ''' Entering any panel refreshes which buttons are usable.
    ''' </summary>
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles _
                cntHead.Enter, cntBody1.Enter, cntBody2.Enter
        Try
            Sub_SET_Buttons()           '使用可能ボタン設定処理
            ' Only for the body panel, an editor derived from EditBase whose ImeMode is not
            ' Disable gets phrase conversion mode; IME failures here are swallowed so they never
            ' reach ErrMsgDsp.
            If sender Is cntBody1 Then
                Try
                    If Me.ActiveControl IsNot Nothing AndAlso _
                        GetType(EditBase).IsAssignableFrom(Me.ActiveControl.GetType) AndAlso _
                        Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                        Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, ImeSentenceMode.Phrase)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "Leave"

#End Region

#Region "Validating"

#End Region

#Region "Scope"
    ''' <summary>
    ''' Focus on either head code field refreshes the usable buttons.
    ''' </summary>
    Private Sub Head_Controls_Enter(sender As Object, e As EventArgs) Handles gcnH献立コード.Enter, gcnH参照コード.Enter
        Try
            Sub_SET_Buttons()           '使用可能ボタン設定処理
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Head_Controls_Leave(sender As Object, e As EventArgs) Handles gcnH参照コード.Leave
        Try
            '動的に処理ボタン制御が行われるため意味をなさないコード(閉じない)
            If cntHead.Contains(Me.ActiveControl) Or cntButtons3.Contains(Me.ActiveControl) Then
            Else
                ' Leaving to elsewhere in 新規 mode clears the reference code, and the head is
                ' disabled in every mode.
                If Penm処理区分 = Enm処理区分.新規 Then
                    gcnH参照コード.Value = Nothing
                End If
                cntHead.Enabled = False
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking either head code field opens the list display inside the usual Begin/End
    ''' guard.
    ''' </summary>
    Private Sub Head_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcnH献立コード.DoubleClick, gcnH参照コード.DoubleClick
        Try
            If sender Is gcnH献立コード Or sender Is gcnH参照コード Then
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

    Private Sub Head_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcnH献立コード.KeyDown, gcnH参照コード.KeyDown
        Try
            If sender Is gcnH献立コード Then
                ' Only a plain Enter, with no Alt, Ctrl or Shift, starts processing. Each field
                ' runs its own Enter routine under the guard, and the key is marked handled even
                ' when the guard blocks the action.
                If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
                    e.Handled = True    '単一のセルにフォーカスがある時（通常時）エンターキーでセルを移動する動作を防ぐ
                    If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try

                        Sub_PressEnter_H献立コード()

                    Finally
                        Fnc_ControlPracticable(ProcessMode.End)
                    End Try
                End If
            ElseIf sender Is gcnH参照コード Then
                If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
                    e.Handled = True    '単一のセルにフォーカスがある時（通常時）エンターキーでセルを移動する動作を防ぐ
                    If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                    Try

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

    ''' <summary>
    ''' Gives the two name boxes phrase IME mode on entry, under the same EditBase and ImeMode
    ''' conditions as the body panel; errors are ignored.
    ''' </summary>
    Private Sub Body_Controls_Enter(sender As Object, e As EventArgs) Handles gctB1献立名称1.Enter, gctB1献立名称2.Enter
        Try
            Try
                If Me.ActiveControl IsNot Nothing AndAlso _
                    GetType(EditBase).IsAssignableFrom(Me.ActiveControl.GetType) AndAlso _
                    Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                    Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, ImeSentenceMode.Phrase)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the classification code opens the search directly, without the Begin/End
    ''' guard used elsewhere.
    ''' </summary>
    Private Sub Body_Controls_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gcnB1献立分類コード.DoubleClick
        Try
            If sender Is gcnB1献立分類コード Then
                Sub_ACT_検索()
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcnB1献立分類コード.KeyDown
        Try
            If sender Is gcnB1献立分類コード Then
                If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
                    e.Handled = True    '単一のセルにフォーカスがある時（通常時）エンターキーでセルを移動する動作を防ぐ
                    ' A True result from the check keeps focus in the field and reselects its
                    ' text. Otherwise focus moves to the grid's row 0 dish-code cell, so the grid
                    ' must have at least one row.
                    If Fnc_CHK_B1献立分類コード(True) Then
                        Call ControlSettings.SelectText(Me)
                    Else
                        gmrGrid1_料理食品一覧.Focus() 'KeyDownイベントハンドラ内はなぜかBodyイベントハンドラのGotfocusが実行されない
                        gmrGrid1_料理食品一覧.CurrentCell = gmrGrid1_料理食品一覧(0, "gcn料理コード")
                    End If
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gcnB1献立分類コード.Validating
        Try
            If sender Is gcnB1献立分類コード Then
                ' The same check runs on Validating with False and never sets e.Cancel, so focus
                ' is never held here.
                Fnc_CHK_B1献立分類コード(False)
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles gctB1献立名称1.Validated, gctB1献立名称2.Validated
        Try
            ' The two name boxes show either hiragana or normal names; FLG_ひらがな表示 decides which
            ' header field receives the text, so switching display mode must happen after pending
            ' text is validated.
            If sender Is gctB1献立名称1 Then
                If FLG_ひらがな表示 Then
                    Pobjヘッダー.strひらがな献立名1 = gctB1献立名称1.Text
                Else
                    Pobjヘッダー.str献立名称1 = gctB1献立名称1.Text
                End If
            ElseIf sender Is gctB1献立名称2 Then
                If FLG_ひらがな表示 Then
                    Pobjヘッダー.strひらがな献立名2 = gctB1献立名称2.Text
                Else
                    Pobjヘッダー.str献立名称2 = gctB1献立名称2.Text
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcnB料理掛率_Enter(sender As Object, e As EventArgs) Handles gcnB料理掛率.Enter
        Try
            Sub_SET_Buttons()           '使用可能ボタン設定処理
            ' The rate is reset to 100 every time the field is entered, discarding any earlier
            ' value.
            gcnB料理掛率.Value = 100
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub gcn料理掛率_KeyDown(sender As Object, e As KeyEventArgs) Handles gcnB料理掛率.KeyDown
        Try
            ' A plain Enter applies the rate inside the guard; the key is marked handled first so
            ' the grid does not also move.
            If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
                e.Handled = True    '単一のセルにフォーカスがある時（通常時）エンターキーでセルを移動する動作を防ぐ
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                Try

                    Sub_PressEnter_B料理掛率()

                Finally
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid0_掛率_Leave(sender As Object, e As EventArgs) Handles gmrGrid0_掛率.Leave
        Try
            ' Commits any pending cell edit so the values read below are the ones the user typed.
            gmrGrid0_掛率.EndEdit()

            '掛率より基準列を求める
            Pint基準列 = 1
            For i As Integer = 0 To 3
                Dim colname As String = "gcn対象掛率" & (i + 1).ToString("0")
                Dim dec掛率 As Decimal = ObjToDec(gmrGrid0_掛率(0, colname).Value)
                Pobj対象(i).dec掛率 = dec掛率
                If dec掛率 = 1.0 Then Pint基準列 = i + 1
            Next

            ' Tab stops are recomputed because they depend on the new base column.
            Sub_SET_GridCellTabStop()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_Enter(sender As Object, e As EventArgs) Handles gmrGrid1_料理食品一覧.Enter
        Try
            Sub_SET_Buttons()           '使用可能ボタン設定処理
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_RowEnter(sender As Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid1_料理食品一覧.RowEnter
        Try
            ' Negative row indexes, such as header rows, are skipped; the entered row gets the
            ' selection colour.
            If e.RowIndex >= 0 Then
                gmrGrid1_料理食品一覧.Rows(e.RowIndex).BackColor = SysColor.SelectionItemBackColorG
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_RowLeave(sender As Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid1_料理食品一覧.RowLeave
        Try
            ' Rows are recoloured only while focus is in the grid, its editing control or the
            ' insert-row button; otherwise the leaving row keeps its highlight.
            If Me.ActiveControl Is gmrGrid1_料理食品一覧 Or Me.ActiveControl Is gmrGrid1_料理食品一覧.EditingControl Or Me.ActiveControl Is gcb行挿入_S2 Then
            Else
                Exit Sub
            End If
            If e.RowIndex >= 0 Then
                With gmrGrid1_料理食品一覧.Rows(e.RowIndex)
                    ' A row's colour depends on its bound KONRSKBN value: foods inside a dish get
                    ' SpecialBackColor2, and any other row returns to the default colour. Unbound
                    ' rows keep their current colour.
                    If .DataBoundItem IsNot Nothing Then
                        If ObjToInt(CType(.DataBoundItem, DataRowView)("KONRSKBN")) = Enm料理区分.料理内食品 Then
                            .BackColor = SysColor.SpecialBackColor2
                        Else
                            .BackColor = Color.Empty
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_CellEnter(sender As Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid1_料理食品一覧.CellEnter
        Try
            ' Ignored unless the grid itself is the active control, so entering a cell from code
            ' elsewhere changes nothing.
            If Me.ActiveControl Is gmrGrid1_料理食品一覧 Then
            Else
                Exit Sub
            End If


            '変更ボタンの状態を保持 20130927
            If gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR Then

            Else

                '食品切替・料理一覧ボタンの状態は非同期のボタンになった(要はCellEnterイベントは常に発生するがボタン状態は変更する場合）
                If e.CellName = "gcn料理コード" Or e.CellName = "gct食品コード" Then
                    cntBody3.Enabled = True
                Else
                    cntBody3.Enabled = False
                End If
                If e.CellName = "gcn料理コード" Then
                    gcb料理検索食品指定_S3.Enabled = True
                Else
                    gcb料理検索食品指定_S3.Enabled = False
                End If
                ' Standard creation needs a food code and a food name different from Cstr未登録食品名.
                If ObjToStr(gmrGrid1_料理食品一覧.CurrentRow("gct食品コード").Value) = String.Empty OrElse
                 ObjToStr(gmrGrid1_料理食品一覧.CurrentRow("gct食品名").Value) = Cstr未登録食品名 Then
                    gcb規格作成_S3.Enabled = False
                Else
                    gcb規格作成_S3.Enabled = True
                End If
                '食品切替の状態は非同期のボタンになった(要はCellEnterイベントは常に発生するがボタン状態は変更する場合）
                If ObjToInt(gmrGrid1_料理食品一覧.CurrentRow("gcn料理コード").Value) = 0 OrElse
                   ObjToStr(gmrGrid1_料理食品一覧.CurrentRow("gct料理名").Value) = Cstr未登録食品名 Then
                    gcb料理登録_S3.Enabled = False
                Else
                    gcb料理登録_S3.Enabled = True
                End If
            End If


            ' FLG_コード上書き is True when the entered code cell already holds a nonzero dish code or
            ' non-empty food code; other cells leave the flag unchanged.
            If e.CellName = "gcn料理コード" Then
                If ObjToInt(gmrGrid1_料理食品一覧.CurrentCell.Value) = 0 Then
                    FLG_コード上書き = False
                Else
                    FLG_コード上書き = True
                End If
            ElseIf e.CellName = "gct食品コード" Then
                If ObjToStr(gmrGrid1_料理食品一覧.CurrentCell.Value) = String.Empty Then
                    FLG_コード上書き = False
                Else
                    FLG_コード上書き = True
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_CellDoubleClick(sender As Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid1_料理食品一覧.CellDoubleClick
        Try
            ' Only row cells that are not read-only react to a double-click.
            If e.Scope <> GrapeCity.Win.MultiRow.CellScope.Row Then Exit Sub
            If gmrGrid1_料理食品一覧(e.RowIndex, e.CellName).ReadOnly Then Exit Sub

            If e.CellName = "gcn料理コード" Or e.CellName = "gct食品コード" Or e.CellName = "gcn調理形態" Then
                ' The edit begun by the double-click is cancelled before the search opens. The
                ' Exit Sub inside Try still runs the Finally, so End is called.
                GrapeCity.Win.MultiRow.EditingActions.CancelCellEdit.Execute(gmrGrid1_料理食品一覧)
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                Try

                    Sub_ACT_検索()
                    Exit Sub

                Finally
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try
            Else

                ' For a usage cell, the trailing character of its name picks the matching count
                ' column; for example, gcn使用量2 maps to gcn個数2. The search opens only when that
                ' count is nonzero, and a zero count leaves the double-click as a normal edit.
                If e.CellName.StartsWith("gcn使用量") Then
                    Dim col摘要順 As Integer = ObjToInt(StrRightB(e.CellName, 1))
                    Dim colname As String = "gcn個数" & col摘要順.ToString("0")

                    If ObjToDec(gmrGrid1_料理食品一覧(e.RowIndex, colname).Value) = 0 Then
                    Else
                        GrapeCity.Win.MultiRow.EditingActions.CancelCellEdit.Execute(gmrGrid1_料理食品一覧)
                        If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
                        Try

                            Sub_ACT_検索()

                        Finally
                            Fnc_ControlPracticable(ProcessMode.End)
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#End Region

End Class

' Form for entering cooking instructions for one dish. It shows the dish code and name in a
' disabled header and lists the rows of the passed food table, minus its last row, in a MultiRow
' grid. In the grid the user enters a cut code, pre-processing text and method text. The cut code
' is checked against a master lookup, whether it is typed and confirmed or picked through the F5
' or double-click search, and each cell's Style.Tag remembers the last checked value so an
' unchanged code is not looked up again. Fnc_ControlPracticable brackets each search run so a
' second run cannot start while one is busy, and leaving through the back button or F10 copies the
' grid text back into 食品一覧データ row by row before closing.
Option Compare Text

Imports ItsAppBase
Imports ItsCustom

Partial Public Class SKYD010_MainF3

    Const CstrTitleText As String = "料理指示情報登録"

    ''' <summary>
    ''' Cell names in the grid template. The three listed are the only cells the cursor may rest in
    ''' while the grid has focus (see gmrGrid_CellEnter).
    ''' </summary>
    Private Class GridCell名
        Public Const 切り方 As String = "gcn切り方"
        Public Const 下処理 As String = "gct下処理"
        Public Const 作り方 As String = "gct作り方"
    End Class
    ''' <summary>
    ''' Column names in 食品一覧データ that Sub_SET_Data writes the edited text back into.
    ''' </summary>
    Private Class GridDT列名
        Public Const 下処理 As String = "RYOSITASYORI"
        Public Const 作り方調理方法 As String = "RYOTUKURIKATA"
    End Class
    ''' <summary>
    ''' Selects which half of the busy bracket Fnc_ControlPracticable performs.
    ''' </summary>
    Private Enum ProcessMode As Integer
        [End]
        Begin
    End Enum
    ''' <summary>
    ''' Busy state returned by Fnc_ControlPracticable; On means a run is already in progress and the
    ''' caller must stop.
    ''' </summary>
    Private Enum ProcessState As Integer
        Off
        [On]
    End Enum

    'プロパティ(渡されてくる値)
    Public Property 料理コード As Integer
    ''' <summary>
    ''' These input values must be assigned before the form loads, because Form_Load copies them
    ''' into the header and the grid.
    ''' </summary>
    Public Property 料理名称 As String
    ''' <summary>
    ''' Shared with the caller: Sub_SET_Grid shows a copy, but Sub_SET_Data writes the edited text
    ''' straight into this table's rows, matched by index.
    ''' </summary>
    Public Property 食品一覧データ As DataTable

    ''' <summary>
    ''' Tag value marking a cut-code cell as not successfully checked; while the tag holds it, the
    ''' cell value differs from the tag and Fnc_CHK_G切り方 repeats the lookup.
    ''' </summary>
    Const CintTagErr_数値コード As Integer = -9

    ''' <summary>
    ''' Control that gets focus after load and after a cancelled close; Form_Load sets it to the
    ''' grid.
    ''' </summary>
    Private PobjTopControl As Control                                   ' 最上位コントロール
    ''' <summary>
    ''' Set by the Enter handling in editingControl_KeyDown so that the CellValidating which follows
    ''' skips the check just done; CellValidating clears it after one use.
    ''' </summary>
    Private FLG_Gridチェック済 As Boolean                               ' チェック関数で送られてくる値のチェック済フラグ
    ''' <summary>
    ''' Only ever set to True in this code, so FormClosing never asks for confirmation and goes
    ''' straight to Sub_Dispose.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = True                          '終了時確認メッセージを表示するか否か。初期状態では表示しない。
    ''' <summary>
    ''' Marks that F10 already ran through GcShortcut1, so ProcessKeyPreview does not run the exit a
    ''' second time for the same key.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' Busy state, read and changed only by Fnc_ControlPracticable.
    ''' </summary>
    Private _ProcessState As ProcessState

    ''' <summary>
    ''' As written this returns success unconditionally, so Form_Load never takes its close branch.
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns
        '----------------------------------------------------------------
        '　機能：プログラム初期設定取得
        '----------------------------------------------------------------
        Fnc_INI_Program = SysConst.Returns.Inf_Success

    End Function

    ''' <summary>
    ''' Registers the keys that GcShortcut1 watches; GcShortcut1_ShortcutKeyDown maps them to the
    ''' search and back buttons.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        '----------------------------------------------------------------
        '　機能：ショートカットキー設定
        '----------------------------------------------------------------
        GcShortcut1.ShortcutKeys.Add(Keys.F5)
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    Private Sub Sub_INI_Grid()
        ' Applies the grid template and the standard entry settings before the key remapping
        ' below, which relies on that template.
        ItsControls.ControlSettings.SetIniGrid_Entry(New SKYD010_MainT4, gmrGrid)

        'Enterキーでの動作を設定
        With gmrGrid
            .ShortcutKeyManager.Unregister(Keys.Return)
            ' Enter opens the editor instead of doing its default action; once an editor is open,
            ' editingControl_KeyDown takes over Enter to validate and move on.
            .ShortcutKeyManager.Register(GrapeCity.Win.MultiRow.EditingActions.BeginEdit, Keys.Return)
        End With

        'ユーザーによるコピー、ペースト、カット、削除を無効化
        With gmrGrid
            ' With these keys unregistered, grid text can change only by typing or through the
            ' code search.
            .ShortcutKeyManager.Unregister(Keys.Control Or Keys.X)
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Delete)
            .ShortcutKeyManager.Unregister(Keys.Control Or Keys.C)
            .ShortcutKeyManager.Unregister(Keys.Control Or Keys.Insert)
            .ShortcutKeyManager.Unregister(Keys.Control Or Keys.V)
            .ShortcutKeyManager.Unregister(Keys.Shift Or Keys.Insert)
            .ShortcutKeyManager.Unregister(Keys.Delete)
        End With
    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        '----------------------------------------------------------------
        '　機能：ショートカットキー設定
        '----------------------------------------------------------------
        If Me Is Form.ActiveForm Then                   'メインフォームがアクティブ時のみ有効
            ' Shortcuts act only while this form is the active form, so keys pressed in another
            ' open form do not trigger them here.
            Select Case e.KeyCode
                Case Keys.F5
                    gcb検索.PerformClick()
                Case Keys.F10
                    ' The flag is set before the click so that ProcessKeyPreview knows this F10
                    ' was already handled and skips its own exit call.
                    isF10_Processed = True
                    gcb戻る.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

    Private Sub gcb検索_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb検索.Click
        '----------------------------------------------------------------
        '　機能：料理検索　ボタン　クリック処理
        '----------------------------------------------------------------
        Try
            ' Busy guard: if a search is already running, this click is dropped. The Finally
            ' releases the guard even when the search throws.
            If Fnc_ControlPracticable(ProcessMode.Begin) = SKYD010_MainF3.ProcessState.[On] Then Exit Sub
            Try
                Sub_ACT_検索()
            Finally
                Fnc_ControlPracticable(ProcessMode.[End])
            End Try
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb戻る_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcb戻る.Click
        '----------------------------------------------------------------
        '　機能：戻る　ボタン　クリック処理
        '----------------------------------------------------------------
        Try
            '終了処理
            Sub_ACT_終了()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F10 is a system key, so it arrives as WM_SYSKEYDOWN (&amp;H104) with virtual key code 121 in
    ''' WParam. When GcShortcut1 has not already handled it, the exit runs here instead. The flag is
    ''' reset on every message, so it only suppresses the message seen right after the shortcut set
    ''' it.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        '----------------------------------------------------------------
        '　機能：F10ショートカットキー ボタン　クリック処理
        '　備考：ItsKeyPreviewはオーバーライドしていないため,フォーカス持つコントロールでKeyDownイベント発生
        '----------------------------------------------------------------
        'KeyPreviewのみTrueのため,ボタンのClickイベントが発生しない。
        If m.WParam = 121 AndAlso isF10_Processed = False AndAlso m.Msg = &H104 Then
            Sub_ACT_終了()
        End If
        isF10_Processed = False
        '他のコントロールもキー入力処理を行いたい場合
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ''' <summary>
    ''' The setup order matters. The grid template must exist before Sub_SET_Grid binds the data and
    ''' writes the tags, and the header is filled before it is disabled.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '----------------------------------------------------------------
        '　機能：Loadイベント
        '----------------------------------------------------------------
        Try
            'プログラム初期設定取得
            If Fnc_INI_Program() <> SysConst.Returns.Inf_Success Then
                FLG_終了確認不要 = True
                Me.Close()
            End If
            'フォームのコントロール初期化（自動設定）
            ItsControls.ControlSettings.SetIniForm(Me, GcStylePlus1)
            'ショートカットキー設定
            Call Sub_INI_Shortcut()
            '画面物理名設定
            Text = CstrTitleText
            '明細部Tmplate内のコントロール初期化
            Call Sub_INI_Grid()
            Sub_SET_Head()
            Sub_SET_Grid()

            gmrGrid.Enabled = True

            ' The form is shown before the focus calls so that they act on a visible form and
            ' grid.
            Me.Show()
            Me.Focus()
            PobjTopControl = gmrGrid
            PobjTopControl.Focus()
            'ヘッダは編集不能にする
            cntHead.Enabled = False
            'フォーカスの選択テキスト選択
            ItsControls.ControlSettings.SelectText(Me)
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Marks every key that reaches the form as handled, so no form-level default key action runs;
    ''' per-cell key handling is done in editingControl_KeyDown.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '----------------------------------------------------------------
        '　機能：キー入力が成されたとき
        '　備考：判断はコントロールごとに行う（コントロールのKeyDownに処理を書いた場合、
        '　　　　そのコントロールがEnterを処理しない限り、フォームにまで伝播してくるは
        '　　　　ずなのだが、ComponentOneの場合は何故か伝播してこないため）
        '----------------------------------------------------------------
        Try
            e.Handled = True
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when FLG_終了確認不要 is False. On Cancel, e.Cancel keeps the form open
    ''' and focus returns to PobjTopControl. Any exception is swallowed.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '----------------------------------------------------------------
        '　機能：フォームクローズ時（キャンセルは機能しない）
        '----------------------------------------------------------------
        Try
            If e.Cancel = False Then
                If FLG_終了確認不要 = True Then
                    'ユニークコントロールクリア
                    Sub_Dispose()
                Else
                    If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.ThisEndWithoutStorage, Me.Text) = DialogResult.OK Then
                        'ユニークコントロールクリア
                        Sub_Dispose()
                    Else
                        e.Cancel = True
                        PobjTopControl.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            '閉じさせないのが目的なので、エラーが出てもムシする
        End Try
    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '----------------------------------------------------------------
        '　機能：フォームサイズ変更時
        '----------------------------------------------------------------
    End Sub


    Private Sub gmrGrid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gmrGrid.Enter
        '----------------------------------------------------------------
        '　機能：明細部グリッド　エンター時　処理
        '----------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Runs only while the grid itself has focus. The search button is usable only on the cut-code
    ''' cell, and entering any cell other than the three named ones moves the cursor to the cut-code
    ''' cell of the same row.
    ''' </summary>
    Private Sub gmrGrid_CellEnter(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellEnter
        '----------------------------------------------------------------
        '　機能：明細部グリッド　セルエンター時　処理
        '----------------------------------------------------------------
        Try
            If Me.ActiveControl IsNot gmrGrid Then Exit Sub
            If e.CellName = GridCell名.切り方 Then
                gcb検索.Enabled = True
            Else
                gcb検索.Enabled = False
            End If

            If e.CellName <> GridCell名.切り方 AndAlso e.CellName <> GridCell名.下処理 AndAlso e.CellName <> GridCell名.作り方 Then
                gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(e.RowIndex, GridCell名.切り方)
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only a double-click on a cut-code cell inside a row opens the search. The pending edit is
    ''' cancelled first, so the search result replaces the cell value rather than the half-typed
    ''' text.
    ''' </summary>
    Private Sub gmrGrid_CellDoubleClick(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles gmrGrid.CellDoubleClick
        '----------------------------------------------------------------
        '　機能：明細部グリッド　セルダブルクリック時　処理
        '----------------------------------------------------------------
        Try
            If e.Scope <> GrapeCity.Win.MultiRow.CellScope.Row Then Exit Sub
            If e.CellName = GridCell名.切り方 Then
                GrapeCity.Win.MultiRow.EditingActions.CancelCellEdit.Execute(gmrGrid)
                If Fnc_ControlPracticable(ProcessMode.Begin) = SKYD010_MainF3.ProcessState.[On] Then Exit Sub
                Try
                    Sub_ACT_検索()
                Finally
                    Fnc_ControlPracticable(ProcessMode.[End])
                End Try
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Skips when a button has focus, so pressing back or search is not blocked by a bad code.
    ''' Otherwise it commits the edit and silently checks the cut-code cell, but only while its
    ''' editor is open.
    ''' </summary>
    Private Sub gmrGrid_CellValidating(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellValidatingEventArgs) Handles gmrGrid.CellValidating
        '----------------------------------------------------------------
        '　機能：入力検証（各項目のフォーマット、妥当性チェックのみ行う）
        '----------------------------------------------------------------
        Try
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then Exit Sub
            ' One-shot skip: the Enter handler has already validated this cell.
            If FLG_Gridチェック済 = True Then
                FLG_Gridチェック済 = False
            Else
                gmrGrid.CommitEdit()
                Dim intRIndex As Integer = gmrGrid.CurrentCellPosition.RowIndex
                If gmrGrid.CurrentCellPosition.CellName = GridCell名.切り方 Then
                    If gmrGrid.EditingControl IsNot Nothing Then
                        If Fnc_CHK_G切り方(intRIndex, False) <> SysConst.Returns.Inf_Success Then
                            ' Cancelling keeps the cursor in the cell. No message appears here
                            ' because blnIsMessage is False.
                            e.Cancel = True
                            ItsControls.ControlSettings.SelectText(Me)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removing the handler before adding it keeps a single subscription on the editor. Without the
    ''' removal, each time the editor is shown another copy would be added and the key handler would
    ''' run repeatedly.
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        '----------------------------------------------------------------
        '　機能：編集コントロールが表示される場合に目的
        '----------------------------------------------------------------
        Try
            With e.Control
                If e.Control Is Nothing Then Exit Sub

                '' KeyDownイベントに別イベントの紐づけが残っている場合、2重で呼ばれるため、一旦削除
                RemoveHandler .KeyDown, AddressOf editingControl_KeyDown
                AddHandler .KeyDown, AddressOf editingControl_KeyDown
            End With

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter commits the edit and advances. On the cut-code cell the move happens only after the
    ''' code passes the check, which shows a message on failure and leaves the cursor in place. On
    ''' the method cell of the last row, Enter stays put. Up and Down in text or number editors move
    ''' between rows instead of the caret.
    ''' </summary>
    Private Sub editingControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        '----------------------------------------------------------------
        '　機能：編集コントロールでのキー入力時
        '----------------------------------------------------------------
        Try
            Dim intRIndex As Integer = gmrGrid.CurrentCellPosition.RowIndex
            Dim strCName As String = gmrGrid.CurrentCellPosition.CellName
            Dim iLastNo As Integer = ItsAppBase.SysValope.ObjToInt(SysValope.StrRightB(strCName, 1))
            If e.KeyCode = Keys.Return Then
                ' Tells CellValidating, raised by the move below, that this cell has just been
                ' checked.
                FLG_Gridチェック済 = True

                e.Handled = True
                gmrGrid.CommitEdit()
                Try
                    If strCName = GridCell名.切り方 Then
                        If gmrGrid.EditingControl IsNot Nothing Then
                            If gmrGrid.EditingControl IsNot Nothing Then
                                If Fnc_CHK_G切り方(intRIndex, True) <> SysConst.Returns.Inf_Success Then
                                    Exit Sub
                                End If
                            End If
                        End If
                        GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    ElseIf strCName = GridCell名.下処理 Then
                        GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    ElseIf strCName = GridCell名.作り方 Then
                        If intRIndex <> gmrGrid.RowCount - 1 Then
                            GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                        End If
                    End If
                Finally
                    ' Runs even after the Exit Sub on a failed check, so the skip flag never
                    ' outlives this key press.
                    FLG_Gridチェック済 = False
                    ItsControls.ControlSettings.SelectText(Me)
                End Try
            End If
            If TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl _
            Or TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl _
            Then
                Select Case e.KeyCode
                    Case Keys.Down
                        e.Handled = True
                        '１行下に移動する
                        GrapeCity.Win.MultiRow.SelectionActions.MoveDown.Execute(gmrGrid)
                    Case Keys.Up
                        e.Handled = True
                        '１行上に移動する
                        GrapeCity.Win.MultiRow.SelectionActions.MoveUp.Execute(gmrGrid)
                End Select
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        '----------------------------------------------------------------
        '　機能：ショートカットキー設定
        '----------------------------------------------------------------
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Sub_Dispose()
        '----------------------------------------------------------------
        '　機能：終了時処理
        '----------------------------------------------------------------

    End Sub
    ''' <summary>
    ''' Busy guard around a search. Begin returns On when a run is already active, telling the
    ''' caller to quit. Otherwise it marks the form busy, disables the button panel, turns
    ''' KeyPreview on, shows the wait cursor and returns Off. End undoes all of this. Each Begin
    ''' that returned Off is paired with an End, which callers place in a Finally.
    ''' </summary>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState
        If enmMode = ProcessMode.Begin Then
            '//実行可能の場合
            If _ProcessState = ProcessState.[On] Then
                Return ProcessState.[On]
            Else
                '処理状態
                _ProcessState = ProcessState.[On]
                'ボタンを使用不可とする
                cntButtons.Enabled = False
                KeyPreview = True
                'カーソル変更（砂時計）
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.[End] Then
            Me.Cursor = Cursors.[Default]
            'ボタンを使用可とする
            cntButtons.Enabled = True
            ' DoEvents runs while the state is still On, so a click queued during the search is
            ' handled now and rejected by Begin instead of starting a new run.
            Application.DoEvents()

            KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function

    ''' <summary>
    ''' Acts only when the grid has focus and the current cell is the cut-code cell. The search
    ''' dialog fills _E; on NoErr the chosen HOUCODE goes into the cell and is checked with messages
    ''' on, and on success the cursor moves on. Any other result leaves the cell unchanged.
    ''' </summary>
    Private Sub Sub_ACT_検索()
        '----------------------------------------------------------------
        '　機能：検索処理 - 伝送情報明細行に対するコード検索
        '----------------------------------------------------------------
        Dim enmResult As SysConst.Returns_Search = SysConst.Returns_Search.Err
        If Me.ActiveControl Is gmrGrid Then
            Dim intRIndex As Integer = gmrGrid.CurrentRow.Index
            Select Case gmrGrid.CurrentCell.Name
                Case GridCell名.切り方
                    Using _E As New ItsEntity.FDHOUKOK
                        Using _S As New ItsSearch.Search
                            enmResult = _S.search報告書区分一覧(SysConst.Kind.料理指示, _E)
                        End Using
                        If enmResult = SysConst.Returns_Search.NoErr Then
                            gmrGrid.CurrentCell.Value = _E.HOUCODE
                            If Fnc_CHK_G切り方(intRIndex, True) = SysConst.Returns.Inf_Success Then
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(gmrGrid)
                            End If

                        End If
                    End Using
            End Select
        End If
        ItsControls.ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' Grid text is written back before Close so that the caller finds it in 食品一覧データ.
    ''' </summary>
    Private Sub Sub_ACT_終了()
        '----------------------------------------------------------------
        '　機能：終了処理 - 明細の入力内容を反映してフォームを閉じる
        '----------------------------------------------------------------
        Sub_SET_Data()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The lookup runs only when the cell value differs from its Style.Tag. Example: with tag 5 and
    ''' value 5 it returns success at once, and with value 7 it looks up code 7. During the check
    ''' the tag holds CintTagErr_数値コード, so a failed lookup leaves the cell unchecked and the next
    ''' call retries. Only a success stores the new value in the tag. A value of 0 succeeds without
    ''' a lookup and stores 0.
    ''' </summary>
    Private Overloads Function Fnc_CHK_G切り方(ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As SysConst.Returns
        '----------------------------------------------------------------
        '　機能：検証処理 - 明細部の報告書区分、下処理、作り方/調理方法 を取得する
        '　戻値：結果コード
        '----------------------------------------------------------------
        With gmrGrid
            Dim objCell As GrapeCity.Win.MultiRow.Cell = .Rows(intRIndex).Cells(GridCell名.切り方)
            Dim intNew As Integer = ItsAppBase.SysValope.ObjToInt(objCell.Value)
            Dim intOld As Integer = ItsAppBase.SysValope.ObjToInt(objCell.Style.Tag)
            If intNew <> intOld Then
                Using _dt As DataTable = CType(.DataSource, DataTable)
                    '対象行
                    Dim _dr As DataRow = _dt.Rows(intRIndex)
                    Dim enmResult As SysConst.Returns = SysConst.Returns.Err
                    Try
                        _dr.BeginEdit()
                        '検証中を示す為にあえて異なる値（検証エラー用）を入れる
                        objCell.Style.Tag = CintTagErr_数値コード
                        If intNew = 0 Then Exit Try
                        Using _M As New ItsCustom.Master
                            Using _E As New ItsEntity.FDHOUKOK
                                Select Case _M.GetFDHOUKOK(SysConst.Kind.料理指示, intNew, _E)
                                    Case SysConst.Returns.Inf_Success
                                        ' On a hit, the master name is appended to the row's
                                        ' pre-processing text after trailing spaces are trimmed
                                        ' from both. Example: "Boil  " and "Dice " give
                                        ' "BoilDice".
                                        _dr.Item("RYOSITASYORI") = SysValope.ObjToStr(_dr.Item("RYOSITASYORI")).TrimEnd & _E.HOUNAME.TrimEnd()

                                    ' Unknown code: when messages are requested, the cursor goes
                                    ' to the cell and an invalid-code message is shown. The Err
                                    ' result makes callers keep the cursor there.
                                    Case SysConst.Returns.Wrn_Error
                                        If blnIsMessage Then
                                            .CurrentCell = objCell
                                            SysMsg.MessageID = SysMsg.ID.Err_CD入力不正
                                            SysMsg.MessageItem1 = "報告書コードなし "
                                            SysMsg.MessageItem2 = Me.Text
                                            SysMsg.MessageDsp()
                                        End If
                                        Return enmResult

                                    Case Else
                                        Return enmResult

                                End Select
                            End Using
                        End Using
                    Finally
                        ' The Finally also runs on the Return paths and on Exit Try, so the row
                        ' edit is always ended.
                        _dr.EndEdit()
                    End Try
                End Using
                '検証完了済（検証に成功しても正常入力値を入れる）
                objCell.Style.Tag = intNew
            End If
        End With
        Return SysConst.Returns.Inf_Success
    End Function

    Private Sub Sub_SET_Head()
        gcn料理コード.Value = 料理コード
        gct料理名称.Text = 料理名称
    End Sub
    ''' <summary>
    ''' The grid gets a copy of the passed table with its last row removed, so the caller's table
    ''' keeps all its rows. Because Sub_SET_Data matches rows by index, the caller's last row is
    ''' left untouched. The table must have at least one row; with none, RemoveAt(-1) throws and
    ''' Form_Load reports the error.
    ''' </summary>
    Private Sub Sub_SET_Grid()
        Using _dtTmp As DataTable = 食品一覧データ.Copy
            ' 末尾の1行を削除
            Dim row = _dtTmp.Rows.Count - 1
            _dtTmp.Rows.RemoveAt(row)
            gmrGrid.DataSource = _dtTmp
        End Using
        ' Seeds every cut-code tag with the loaded value, so codes that came in with the data are
        ' looked up only after they change.
        Sub_SET_GridCellTag(-1, False)
        gmrGrid.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, GridCell名.切り方)
    End Sub

    ''' <summary>
    ''' intRIndex -1 covers every row; any other value covers just that row. bln初期値 True marks the
    ''' cells as unchecked with CintTagErr_数値コード, while False copies each cell value into its tag,
    ''' marking it as already checked. Example: with 3 rows, -1 loops over rows 0 to 2.
    ''' </summary>
    Private Sub Sub_SET_GridCellTag(ByVal intRIndex As Integer, ByVal bln初期値 As Boolean)
        'if intRIndex = -1 then ALL head
        Dim intSt As Integer = 0
        Dim intLt As Integer = 0
        If intRIndex = -1 Then
            '----- ALL Rows
            intSt = 0
            intLt = gmrGrid.RowCount - 1
        Else
            intSt = intRIndex
            intLt = intRIndex
        End If
        '----- 数値コード->文字列コード候補が入る可能性のある項目に対しては、次のように設定します。
        Dim alst数値コード項目 = New ArrayList
        alst数値コード項目.Add(GridCell名.切り方)
        For intI As Integer = intSt To intLt
            Dim objCell As GrapeCity.Win.MultiRow.Cell = Nothing
            For Each item As String In alst数値コード項目
                objCell = gmrGrid.Rows(intI).Cells(item)
                If bln初期値 = True Then
                    If item = GridCell名.切り方 Then
                        objCell.Style.Tag = CintTagErr_数値コード
                    End If
                Else
                    objCell.Style.Tag = objCell.Value
                End If
            Next
        Next
    End Sub


    Private Sub Sub_SET_Data()
        '----------------------------------------------------------------
        '　機能：明細の下処理、作り方/調理方法を食品一覧データへ反映
        '----------------------------------------------------------------
        gmrGrid.EndEdit()
        ' Grid row intI maps to row intI of 食品一覧データ. That table has one more row than the grid, so
        ' its last row is never written.
        For intI As Integer = 0 To gmrGrid.RowCount - 1
            With 食品一覧データ.Rows(intI)
                Try
                    .BeginEdit()
                    .Item(GridDT列名.下処理) = SysValope.ObjToStr(gmrGrid.Item(intI, GridCell名.下処理).Value)
                    .Item(GridDT列名.作り方調理方法) = SysValope.ObjToStr(gmrGrid.Item(intI, GridCell名.作り方).Value)
                Finally
                    .EndEdit()
                End Try
            End With
        Next

    End Sub
End Class

' Dialog form that shows a menu's dish and food list and lets the user enter a cutting code plus
' preparation and cooking text for each row. The caller fills the four public properties before
' showing it. Form_Load binds a copy of the list to the grid, hides rows without a code, and
' stores each cutting cell's current value in its style Tag. A changed cutting code, whether
' typed, checked on Enter or on leaving the cell, or picked through the F5 search, is looked up in
' the report master under category 31, and its name is appended to the row's preparation text.
' Closing with the back button or F10 copies the grid's preparation and cooking text back into
' 料理食品一覧データ by row index, and Fnc_ControlPracticable keeps search actions from running twice at
' once.
Option Compare Text

Imports ItsAppBase.Common
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg
Imports ItsAppBase.SysConst

Imports ItsControls.ControlSettings
Imports ItsCustom.AskMsg
Imports ItsCustom.Constants.FunctionKey
Imports ItsCustom.Constants.Form
Imports ItsCustom.Constants.Row
Imports ItsCustom.Constants.Column
Imports ItsCustom.Master
Imports ItsSearch.Search
Imports ItsEntity.FDHOUKOK
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan

Public Class SKYD020_MainF3

    Private Const CstrTitleText As String = "献立指示情報登録"
    ''' <summary>
    ''' Tag marker for a cutting cell whose code has not been checked or failed the lookup. As long
    ''' as the cell holds a different number, Fnc_CHK_G切り方 treats the cell as changed and checks it
    ''' again.
    ''' </summary>
    Private Const CintTagErr_数値コード As Integer = -9

#Region "列挙体"
    '--------------------<<列挙体>>--------------------
    ''' <summary>Gridセル名</summary>
    Private Class GridCell名
        ''' <summary>料理名 </summary>
        Public Const 食品名 As String = "gct食品名_S2"
        ''' <summary>切り方 </summary>
        Public Const 切り方 As String = "gcn切り方"
        ''' <summary>下処理 </summary>
        Public Const 下処理 As String = "gct下処理"
        ''' <summary>作り方 </summary>
        Public Const 作り方 As String = "gct作り方"
    End Class

    ''' <summary>Grid列名</summary>
    Private Class GridDT列名
        ''' <summary>料理食品コード </summary>
        Public Const 料理食品コード As String = "KONRSCD"
        ''' <summary>料理区分 </summary>
        Public Const 料理区分 As String = "KONRSKBN"
        ''' <summary>料理名 </summary>
        Public Const 料理名 As String = "KONRYORIMEI"
        ''' <summary>食品名 </summary>
        Public Const 食品名 As String = "FODNAME"
        ''' <summary>下処理 </summary>
        Public Const 下処理 As String = "KONSITASYORI"
        ''' <summary>作り方調理方法 </summary>
        Public Const 作り方調理方法 As String = "KONTUKURIKATA"
    End Class

    ''' <summary>料理区分</summary>
    Private Enum Enm料理区分
        ''' <summary>食品 </summary>
        食品 = 0
        ''' <summary>料理</summary>
        料理 = 1
        ''' <summary>料理内食品</summary>
        料理内食品 = 2
        ''' <summary>新規行 </summary>
        新規行 = -1
    End Enum
#End Region

#Region "PUBLIC"
    ''' <summary>献立コード</summary>
    Public Property 献立コード As Integer
    ''' <summary>献立名称1</summary>
    Public Property 献立名称1 As String
    ''' <summary>献立名称2</summary>
    Public Property 献立名称2 As String
    ''' <summary>料理食品一覧データ</summary>
    Public Property 料理食品一覧データ As DataTable
#End Region

#Region "変数"
    ''' <summary>TabIndex制御用オブジェクト </summary>
    Private PobjTopControl As Control
    ''' <summary>Gridチェック済みフラグ</summary>
    Private FLG_Gridチェック済 As Boolean
    ''' <summary>終了確認不要フラグ</summary>
    Private FLG_終了確認不要 As Boolean = True
    ''' <summary>F10キー処理済みフラグ</summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>画面処理制御</summary>
    Private _ProcessState As ProcessState

    ''' <summary>画面処理制御</summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>画面処理制御</summary>
    Private Enum ProcessState
        ''' <summary>
        ''' Off lets a guarded action start. On is returned while one is already running, and the
        ''' caller then exits.
        ''' </summary>
        Off = 0
        [On] = 1
    End Enum
#End Region

#Region "初期処理～終了処理"

    ''' <summary>
    ''' [機能]  初期処理(プログラム終了処理に対応するもの)
    ''' </summary>
    ''' <returns>正常:0 異常:<>0</returns>
    Private Function Fnc_INI_Program() As Returns
        ' Always succeeds here; Form_Load closes the form when this returns anything other than
        ' Normal.
        Return Returns.Normal
    End Function

    ''' <summary>
    ''' [機能]ショートカットの設定
    ''' </summary>
    Private Sub Sub_INI_Shortcut()
        ' F5:検索
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F5)
        ' F10:終了
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    ''' <summary>
    ''' [機能]Gridの初期設定処理
    ''' </summary>
    Private Sub Sub_INI_Grid()
        ' フォーマット設定処理
        ItsControls.ControlSettings.SetIniGrid_Entry(New SKYD020_MainT3, gmrGrid)
        'Enter Keyを編集モード開始　Ctrl+Xを編集モード開始から外さないと
        'ポップアップを開いてしまう

        Dim gmr As GcMultiRow = Me.gmrGrid
        ' Enter Key で編集開始
        With gmr.ShortcutKeyManager
            ' EnterKey の登録解除
            .Unregister(Keys.Enter)
            ' EnterKey で編集開始を登録
            .Register(EditingActions.BeginEdit, Keys.Enter)
        End With
        ' The grid's built-in cut, copy, paste and delete keys are removed, so cells cannot be
        ' changed through the clipboard or cleared with those keys.
        With gmr.ShortcutKeyManager
            .Unregister(Keys.Control Or Keys.X)         '切り取り：Ctrl+X
            .Unregister(Keys.Shift Or Keys.Delete)      '切り取り：Shift+Delete
            .Unregister(Keys.Control Or Keys.C)         'コピー：Ctrl+C
            .Unregister(Keys.Control Or Keys.Insert)    'コピー：Ctrl+Insert
            .Unregister(Keys.Control Or Keys.V)         '貼付け：Ctrl+V
            .Unregister(Keys.Shift Or Keys.Insert)      '貼付け：Shift+Insert
            .Unregister(Keys.Delete)                    '切り取り：Delete
        End With
    End Sub
#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' [機能] GcShortcut1_ShortcutKeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        'キー動作が適用される時である場合
        If Me Is Form.ActiveForm Then
            ' F5 and F10 are routed to the buttons' Click handlers, so keyboard and mouse share
            ' one path, including the reentry guard in the search handler.
            Select Case e.KeyCode
                Case Keys.F5 '検索
                    Me.gcb検索.PerformClick()
                Case Keys.F10 '戻る
                    Me.gcb戻る.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' [機能] gcb検索_Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb検索_Click(sender As Object, e As System.EventArgs) Handles gcb検索.Click
        Try
            ' 処理制御
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            ' End runs in Finally, so the buttons, cursor and state are restored even when the
            ' search throws.
            Try
                ' Focus goes back to the grid first because Sub_ACT_検索 only acts when the grid is
                ' the active control, which it is not right after a button click.
                Me.gmrGrid.Focus()
                Sub_ACT_検索()
            Finally
                ' 処理制御
                Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] gcb戻る_Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb戻る_Click(sender As Object, e As System.EventArgs) Handles gcb戻る.Click
        Try
            ' Writes the grid text into the source table and closes the form; an exception is
            ' shown instead, and the form stays open.
            Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] キープレビュー処理
    ''' </summary>
    ''' <param name="m"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10キーを無効にする
        If m.WParam = Keys.F10 AndAlso Not isF10_Processed AndAlso m.Msg = 260 Then
            ' An F10 message with id 260 ends the screen here too, besides the GcShortcut path;
            ' Sub_ACT_終了 writes the grid back before closing.
            Sub_ACT_終了()
        End If
        ' The flag is cleared after every message, and the base preview still runs, so normal key
        ' preview handling is kept.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ''' <summary>
    ''' [機能] フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If initialization fails, the form is closed without a confirmation prompt.
            If Fnc_INI_Program() <> Returns.Normal Then
                FLG_終了確認不要 = True
                Me.Close()
            End If
            Call SetIniForm(Me, GcStylePlus1)
            'ショートカットキー設定
            Sub_INI_Shortcut()
            Me.Text = CstrTitleText
            'Grid制御
            Call Sub_INI_Grid()

            'ヘッダ部設定
            Call Sub_SET_Head()

            'Grid部設定
            Call Sub_SET_Grid()

            'Gridを編集可能状態にする
            Me.gmrGrid.Enabled = True

            'フォーム表示
            Me.Show()
            ' The form is shown and focused before the grid gets focus, because a control on a
            ' hidden form cannot take focus.
            Me.Focus()

            'TabIndex制御用コントロールを設定
            PobjTopControl = Me.gmrGrid

            '初期フォーカス設定
            PobjTopControl.Focus()
            'ヘッダ部の設定が完了してからページ全体入力不可プロパティ
            Me.cntHead.Enabled = False
            'テキストを選択
            Call SelectText(Me)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] フォームKeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every KeyDown that reaches the form is marked as handled, so no form-level default
            ' key handling follows.
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] フォームクローズ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not e.Cancel Then
                ' FLG_終了確認不要 starts True and is only ever set to True in this class, so closing
                ' goes straight to Sub_Dispose. In the confirmation branch, any answer other than
                ' OK keeps the form open and refocuses the grid.
                If FLG_終了確認不要 Then
                    Call Sub_Dispose()
                Else
                    If ItsCustom.AskMsg.MessageDsp(種別.Q_終了, Me.Text) = Windows.Forms.DialogResult.OK Then
                        Call Sub_Dispose()
                    Else
                        e.Cancel = True
                        PobjTopControl.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' [機能] フォームリサイズ制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' フォームがサイズ変更された場合に機能します。
    ''' </remarks>
    Private Sub Form_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' [機能] Enter時チェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_Enter(sender As Object, e As EventArgs) Handles gmrGrid.Enter
    End Sub

    ''' <summary>
    ''' [機能] GcMRGrid_CellEnter
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellEnter(sender As Object, e As CellEventArgs) Handles gmrGrid.CellEnter
        Try
            ' リサイズ中は処理をしない 
            If Me.ActiveControl IsNot Me.gmrGrid Then Exit Sub

            'スポットの時 下処理・作り方をクリック不可とする
            If e.CellName = GridCell名.切り方 Then
                '２択　切り方(食品)or(料理)
                Me.gcb検索.Enabled = True
            Else
                ' The search button is usable only on the cutting cell, because Sub_ACT_検索 only
                ' acts there.
                Me.gcb検索.Enabled = False
            End If

            If e.CellName <> GridCell名.切り方 AndAlso
                e.CellName <> GridCell名.下処理 AndAlso
                e.CellName <> GridCell名.作り方 Then
                ' Entering any other cell, such as the name column, sends the caret to the same
                ' row's cutting cell, so only the three input cells can become current.
                Me.gmrGrid.CurrentCellPosition = New CellPosition(e.RowIndex, GridCell名.切り方)
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] GcMRGrid_CellDoubleClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellDoubleClick(sender As Object, e As CellEventArgs) Handles gmrGrid.CellDoubleClick
        Try

            ' Only double clicks on cells of the row itself start a search; other sections of the
            ' grid are ignored.
            If e.Scope <> CellScope.Row Then Exit Sub

            'e.CellNameが食品名又は読替を判断する

            If e.CellName = GridCell名.切り方 Then '２択　切り方(食品)or(料理)　'もしくは 標準切り方入力

                'セル編集中を解除してから検索処理を実行 
                EditingActions.CancelCellEdit.Execute(Me.gmrGrid)

                ' 処理制御
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

                Try
                    Sub_ACT_検索()

                Finally
                    ' 処理制御
                    Fnc_ControlPracticable(ProcessMode.End)
                End Try

            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] GcMRGrid_Validating
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_CellValidating(sender As Object, e As CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try
            ' Leaving the cell for a button skips the check, so 検索 or 戻る can still be reached
            ' while the code is invalid.
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then
                Exit Sub
            End If

            'Enter処理でチェック済みの場合
            If FLG_Gridチェック済 Then
                ' The Enter key handler already ran the check with messages, so this one
                ' validation is skipped and the flag is consumed.
                FLG_Gridチェック済 = False
                Exit Sub
            End If

            ' Commits the editor text to the cell value, so Fnc_CHK_G切り方 reads what was typed.
            Me.gmrGrid.CommitEdit()

            Dim p_intRIndex As Integer

            p_intRIndex = Me.gmrGrid.CurrentCellPosition.RowIndex

            If Me.gmrGrid.CurrentCellPosition.CellName = GridCell名.切り方 Then
                ' Checked without messages: an unknown code only cancels leaving the cell, which
                ' keeps the focus there with its text selected.
                If (Me.gmrGrid.EditingControl IsNot Nothing) _
                    AndAlso (Fnc_CHK_G切り方(p_intRIndex, False) <> Returns.Normal) Then
                    e.Cancel = True
                    SelectText(Me)
                End If
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' [機能] gmrGrid_EditingControlShowing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        Try
            Dim editingControl As Control = e.Control
            If editingControl IsNot Nothing Then
                ' Removing before adding keeps exactly one subscription when the grid reuses the
                ' same editing control for later cells; removing a handler that is not attached
                ' does nothing.
                RemoveHandler editingControl.KeyDown, New KeyEventHandler(AddressOf editingControl_KeyDown)
                AddHandler editingControl.KeyDown, New KeyEventHandler(AddressOf editingControl_KeyDown)
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            Dim r_idx As Integer = Me.gmrGrid.CurrentCellPosition.RowIndex
            Dim cellName As String = Me.gmrGrid.CurrentCellPosition.CellName
            Dim colIDx As Integer = ObjToInt(StrRightB(cellName, 1))

            If e.KeyCode = Keys.Enter Then
                ' Tells the CellValidating that follows that this cell has already been checked.
                FLG_Gridチェック済 = True
                'Enterキーによるに既定の演算を抑制する場合true 
                e.Handled = True
                ' The edit is committed first so the check and the cell move see the typed value.
                Me.gmrGrid.CommitEdit()

                Try
                    '切り方をチェック
                    If cellName = GridCell名.切り方 Then    '２択　切り方(食品)or(料理)　'もしくは 標準切り方入力

                        '２択　切り方(食品)or(料理)の場合
                        If (Me.gmrGrid.EditingControl IsNot Nothing) _
                            AndAlso (Me.gmrGrid.EditingControl IsNot Nothing) _
                            AndAlso (Fnc_CHK_G切り方(r_idx, True) <> Returns.Normal) Then
                            ' On a failed check the flag is cleared so the next validation checks
                            ' again, and the caret stays put; the Finally below still selects the
                            ' text.
                            FLG_Gridチェック済 = False
                            Exit Sub
                        End If
                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                    ElseIf cellName = GridCell名.下処理 Then

                        SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)

                    ElseIf cellName = GridCell名.作り方 Then
                        ' 最終行の次の行で、EnterをするとExceptionが発生 RowCount-1をプラス
                        If r_idx <> Me.gmrGrid.RowCount - 1 Then
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    End If
                Finally
                    SelectText(Me)
                End Try
                Exit Sub
            End If
            'テキストボックスの行移動
            If TypeOf sender Is GcTextBoxEditingControl _
                Or TypeOf sender Is GcNumberEditingControl Then

                ' Up and Down in a text or number editor move to the row above or below instead of
                ' moving within the text.
                Select Case e.KeyCode
                    Case Keys.Up
                        e.Handled = True
                        SelectionActions.MoveUp.Execute(Me.gmrGrid)
                    Case Keys.Down
                        e.Handled = True
                        SelectionActions.MoveDown.Execute(Me.gmrGrid)
                End Select
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' [機能] ProcessCmdKey処理
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        '各キーコマンド処理
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "共通処理"

    ''' <summary>
    ''' [機能] 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()
    End Sub

    ''' <summary>
    ''' [機能] 画面処理制御処理
    ''' </summary>
    ''' <param name="enmMode">画面処理制御区分</param>
    ''' <returns>画面処理制御状況</returns>
    ''' <remarks></remarks>
    Private Function Fnc_ControlPracticable(enmMode As ProcessMode) As ProcessState
        ' Begin returns On when a guarded action is already running, and the caller must then
        ' exit. Otherwise it marks the state On, disables the button panel, shows the wait cursor
        ' and returns Off. Every Begin that returned Off must be paired with End, which the
        ' callers do in Finally.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On
                Me.cntButtons.Enabled = False
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            Me.cntButtons.Enabled = True
            ' Input queued during the work is dispatched here while the state is still On, so any
            ' search it would start is rejected by the Begin check instead of running a second
            ' time.
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function
#End Region

#Region "アクション処理"

    ''' <summary>
    ''' [機能] 検索処理
    ''' </summary>
    Private Sub Sub_ACT_検索()

        Dim r_enmRetSearch As Returns_Search = Returns_Search.ErrorEnd

        ' Acts only when the grid is active and the current cell is the cutting cell; in every
        ' case the text is reselected at the end.
        If Me.ActiveControl Is Me.gmrGrid Then

            ' Index of the row within the grid's rows, passed to the check below.
            Dim intRIndex As Integer = Me.gmrGrid.CurrentRow.Section.Index

            '食品検索なのかを判断する
            If Me.gmrGrid.CurrentCell.Name = GridCell名.切り方 Then

                Using v_objFDHOUKOK = New ItsEntity.FDHOUKOK

                    Using sc = New ItsSearch.Search
                        '報告書区分検索
                        r_enmRetSearch = sc.search報告書区分一覧(31, v_objFDHOUKOK)
                    End Using

                    If r_enmRetSearch = Returns_Search.Normal Then
                        ' The picked code is written into the cell and checked with messages at
                        ' once, which appends its name to the preparation text. Only a passing
                        ' code moves on to the next cell; a cancelled search changes nothing.
                        Me.gmrGrid.CurrentCell.Value = v_objFDHOUKOK.HOUCODE

                        If Fnc_CHK_G切り方(intRIndex, True) = Returns.Normal Then
                            SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                        End If
                    End If
                End Using
            End If
        End If

        SelectText(Me)
    End Sub


    ''' <summary>
    ''' [機能] 終了処理
    ''' </summary>
    Private Sub Sub_ACT_終了()
        ' Data is copied back before Close, so it is saved whichever way the closing goes.
        Call Sub_SET_Data()
        Me.Close()
    End Sub
#End Region

#Region "ファンクション"

    ''' <summary>
    ''' [機能]Grid 切替スポット・サブ献立インデックスの検証を行います。
    ''' </summary>
    ''' <param name="intRIndex">対象行インデックス</param>
    ''' <param name="blnIsMessage">True:メッセージ表示する       False:メッセージ表示しない</param>
    ''' <returns>Returns.Normal:正常   Returns.Error:エラー</returns>
    ''' <remarks>If Fnc_CHK_G食品(1,True) = Returns.Normal Then</remarks>
    Private Function Fnc_CHK_G切り方(ByVal intRIndex As Integer, ByVal blnIsMessage As Boolean) As Returns

        Dim r_enmRet As Returns
        Dim p_objCell As Cell
        Dim p_int切り方 As Integer
        Dim p_int切り方前 As Integer

        With Me.gmrGrid
            ' The cell's style Tag holds the last accepted code. It is compared with the current
            ' value to decide whether a lookup is needed at all.
            p_objCell = .Rows(intRIndex)(GridCell名.切り方)

            p_int切り方 = ObjToInt(p_objCell.Value)
            p_int切り方前 = ObjToInt(p_objCell.Style.Tag)

            '変更がある場合
            If p_int切り方 <> p_int切り方前 Then
                ' The grid row index is used directly as the index into the bound table, which
                ' holds the rows in grid order, hidden rows included.
                Dim p_dt料理食品一覧データ As DataTable = CType(.DataSource, DataTable)
                Dim dr As DataRow = p_dt料理食品一覧データ.Rows(intRIndex)

                Try
                    ' The Tag is set to the -9 marker before the lookup, so a failing code leaves
                    ' it there and the next check runs again.
                    dr.BeginEdit()

                    '値が変わったのでTagを更新
                    p_objCell.Style.Tag = CintTagErr_数値コード

                    'NULLの場合何もしない
                    If p_int切り方 = 0 Then
                        ' A cleared cell (0) counts as accepted: Exit Try still runs Finally and
                        ' then stores 0 as the new Tag.
                        Exit Try
                    End If
                    Dim v_intRet As Returns
                    '報告書マスタを検索
                    Using v_objMaster = New ItsCustom.Master
                        Using v_objFDHOUKOK = New ItsEntity.FDHOUKOK
                            v_intRet = v_objMaster.GetFDHOUKOK(31, p_int切り方, v_objFDHOUKOK)
                            Select Case v_intRet
                                Case Returns.Normal
                                    ' Example: with preparation text "A " and HOUNAME "B ", the
                                    ' row gets "AB". Each accepted change appends again and does
                                    ' not replace earlier text.
                                    dr(GridDT列名.下処理) = ObjToStr(dr(GridDT列名.下処理)).TrimEnd & v_objFDHOUKOK.HOUNAME.TrimEnd
                                Case Returns.NotFound
                                    If blnIsMessage Then
                                        ' 入力エラーメッセージ表示
                                        .CurrentCell = p_objCell
                                        MessageID = ID.E_入力エラー04
                                        MessageItem1 = "報告書コードなし "
                                        MessageItem2 = Me.Text
                                        MessageDsp()
                                    End If
                                    ' Return inside Try still runs EndEdit in Finally but skips
                                    ' the Tag update below, so the -9 marker stays.
                                    Return Returns.InputError
                                Case Else
                                    ' Other lookup results also fail, with no message even when
                                    ' blnIsMessage is True.
                                    Return Returns.InputError
                            End Select
                        End Using
                    End Using
                Finally
                    dr.EndEdit()
                End Try
                ' Reached only on success or an empty code. For example, with Tag 5 and value 12
                ' found, the Tag becomes 12, so checking the same cell again returns Normal with
                ' no second lookup or append.
                p_objCell.Style.Tag = p_int切り方
            End If
        End With
        '-------------------------------
        '最後に戻り値を返す
        '-------------------------------
        Return Returns.Normal

    End Function

#End Region

#Region "データ・Viewコントロール設定処理"

    ''' <summary>
    ''' [機能]ヘッダ部
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Head()
        ' The number control takes a Decimal, so the integer code is converted.
        Me.gcn献立コード.Value = New Decimal(献立コード)
        Me.gct献立名称1.Text = 献立名称1
        Me.gct献立名称2.Text = 献立名称2

    End Sub

    ''' <summary>
    ''' [機能]Grid部　料理食品一覧の設定
    ''' </summary>
    Private Sub Sub_SET_Grid()
        ' A copy is bound so that edits and appended names stay out of 料理食品一覧データ until
        ' Sub_SET_Data writes them back.
        Using dtGrid As DataTable = 料理食品一覧データ.Copy
            'コピーしたデータの最後の行を削除,行頭スペースを設定
            Dim intRCount As Integer = dtGrid.Rows.Count - 1
            ' The table must hold at least one row; with none, the index is -1 and RemoveAt
            ' throws, which Form_Load reports.
            dtGrid.Rows.RemoveAt(intRCount)
            Me.gmrGrid.DataSource = dtGrid

            For Each mrow In gmrGrid.Rows
                Dim dr As DataRowView = DirectCast(mrow.DataBoundItem, DataRowView)
                Dim cellReorui = DirectCast(mrow, Row)("gct食品名_S2")

                '料理食品コードがからの際はVisibleをfalseにする
                If ObjToStr(dr("KONRSCD")) = String.Empty Then
                    ' Rows without a code stay in the grid but are hidden, so grid and table
                    ' indexes still line up.
                    DirectCast(mrow, Row).Visible = False
                Else
                    'FODNAMEを表示する

                    Select Case ObjToInt(dr(GridDT列名.料理区分))
                        Case Enm料理区分.食品
                            cellReorui.Value = ObjToStr(dr(GridDT列名.食品名))
                        Case Enm料理区分.料理
                            cellReorui.Value = ObjToStr(dr(GridDT列名.料理名))
                        Case Enm料理区分.料理内食品
                            ' Foods inside a dish get one leading space so they appear indented
                            ' under their dish; for example, kind 2 with name "X" shows " X".
                            cellReorui.Value = " " & ObjToStr(dr(GridDT列名.食品名))
                        Case Else
                            ' Any other kind, such as -1 for a new row, is hidden.
                            DirectCast(mrow, Row).Visible = False
                    End Select

                End If
            Next
        End Using

        'Gridを更新前に戻す
        Call Sub_SET_GridCellTag(-1, False)
        '食品行の切り方を編集可にする
        Me.gmrGrid.CurrentCellPosition = New CellPosition(0, GridCell名.切り方)
    End Sub

    ''' <summary>
    ''' [機能]Gridの変更前の値を識別するためにTagに値をセット
    ''' </summary>
    ''' <param name="intRIndex">行指定 -1の場合Gridすべての行</param>
    ''' <param name="bln初期値">True：初期状態をセット False：入力値をセット</param>
    ''' <remarks></remarks>
    Private Sub Sub_SET_GridCellTag(ByVal intRIndex As Integer, ByVal bln初期値 As Boolean)
        Dim r_intStartRow As Integer = 0
        Dim r_intEndRow As Integer = 0
        Dim r_intCount As Integer = 0
        Dim r_strKey As String

        '行指定
        If intRIndex = -1 Then
            r_intStartRow = 0
            ' -1 selects every grid row, hidden ones included.
            r_intEndRow = Me.gmrGrid.RowCount - 1
        Else
            r_intStartRow = intRIndex
            r_intEndRow = intRIndex
        End If

        '対象列リスト作成
        Dim aryCells As New ArrayList
        ' Only the cutting cell keeps a before value.
        aryCells.Add(GridCell名.切り方)

        '対象行と列でループ
        For r_intCount = r_intStartRow To r_intEndRow
            For Each r_strKey In aryCells
                Dim v_objCell As Cell = Me.gmrGrid.Rows(r_intCount)(r_strKey)
                If bln初期値 Then
                    If r_strKey = GridCell名.切り方 Then
                        ' Initial mode stores the -9 marker, so every code is treated as changed
                        ' and checked again.
                        v_objCell.Style.Tag = CintTagErr_数値コード
                    End If
                Else
                    ' Input mode stores the current value, so the cell counts as already accepted.
                    ' Sub_SET_Grid uses this mode so that loaded codes are not looked up or
                    ' appended again.
                    v_objCell.Style.Tag = v_objCell.Value
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' [機能]セットデータ
    ''' </summary>
    Private Sub Sub_SET_Data()

        '編集中の場合終了
        Me.gmrGrid.EndEdit()

        'Grid部 
        Dim intRowCount As Integer = Me.gmrGrid.RowCount - 1

        ' Grid row i is written to row i of the caller's table, which relies on the copy keeping
        ' the row order. Only the preparation and cooking columns are copied back.
        For r_intRCCnt = 0 To intRowCount

            Dim dr As DataRow = 料理食品一覧データ.Rows(r_intRCCnt)

            Try
                ' BeginEdit and EndEdit in Finally group the two column assignments into one row
                ' edit, and the edit is closed even if reading a cell throws.
                dr.BeginEdit()

                dr.Item(GridDT列名.下処理) = ObjToStr(Me.gmrGrid.Item(r_intRCCnt, GridCell名.下処理).Value)
                dr.Item(GridDT列名.作り方調理方法) = ObjToStr(Me.gmrGrid.Item(r_intRCCnt, GridCell名.作り方).Value)
            Finally
                dr.EndEdit()
            End Try
        Next

    End Sub
#End Region

End Class

' Event handlers for the dish and food grid gmrGrid1_料理食品一覧 on the menu registration form, with
' Option Compare Text making every cell-name comparison below a text comparison. Edit start saves
' the dish-name values, two mouse clicks pick the source and target rows of a row move, and
' validation and Enter key handling both call the same Fnc_CHK_G* checks before moving focus.
' State is shared through form flags. FLG_Gridチェック済 lets an Enter-driven check skip the validation
' that follows it. FLG_GridBackInput carries a backspace from PreviewKeyDown through CellBeginEdit
' to KeyPress, and PintMoveSelectRow (-1 means no row picked) links the two row-move clicks.
Option Compare Text
Option Strict Off
Option Explicit On
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports MD = GrapeCity.Win.MultiRow
Imports ItsAppBase
Imports ItsAppBase.SysValope
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsControls

''' <summary>
''' [SKYD020]献立登録
''' </summary>
Partial Public Class SKYD020_MainF0
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 編集開始時の料理名退避
    ''' </summary>
    Private Sub gmrGrid_CellBeginEdit3(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid1_料理食品一覧.CellBeginEdit
        ' Both buffers are cleared on every edit start, so only the buffer for the cell now being
        ' edited holds a value, and a name saved for an earlier cell never carries over.
        Try
            PstrBuff料理名 = String.Empty
            PstrBuffひらがな料理名 = String.Empty
            If e.CellName = "gct料理名" Then
                ' CurrentCell.Value is read before any typing is committed, so the buffer holds
                ' the value from before the edit.
                PstrBuff料理名 = ObjToStr(gmrGrid1_料理食品一覧.CurrentCell.Value)
            ElseIf e.CellName = "gctひらがな料理名" Then
                PstrBuffひらがな料理名 = ObjToStr(gmrGrid1_料理食品一覧.CurrentCell.Value)
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#Region "行移動"

    ''' <summary>
    ''' グリッド  MouseDown
    ''' </summary>
    Private Sub gmrGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles gmrGrid1_料理食品一覧.MouseDown

        'ボタンの状態とずれがある場合があるため、行移動ボタンの状態を確認する
        If gcb行移動_S2.Enabled = True Then
            ' Clicks only drive row moving while gcb行移動_S2 is disabled. With the button enabled,
            ' the mouse-down is left to normal grid handling.
            Return
        End If

        ' The handler is wired only to this grid, so the cast yields the GcMultiRow whose HitTest
        ' maps the click to a section.
        Dim MR As MD.GcMultiRow = TryCast(sender, MD.GcMultiRow)
        'マウス位置のセル情報を取得
        Dim hti As MD.HitTestInfo = MR.HitTest(e.X, e.Y)

        '行セクションでの操作以外はさようなら
        If hti.Type <> MD.HitTestType.Row Then Return

        ' Row moving takes two clicks. With PintMoveSelectRow at -1 this click picks the source
        ' row; otherwise it picks the target.
        If PintMoveSelectRow = -1 Then
            'まだ選択されてない時
            If hti.SectionIndex = gmrGrid1_料理食品一覧.RowCount - 1 Then

                ' The last row cannot be a source. For example, with RowCount 5 a click on section
                ' 4 shows this message and leaves PintMoveSelectRow at -1.
                SysMsg.MessageID = SysMsg.ID.Info
                SysMsg.MessageItem1 = "最終行を移動することはできません。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Return
            End If
            'クリック位置の行インデックスを退避
            PintMoveSelectRow = hti.SectionIndex
            ' The source row keeps this highlight until the second click restores or moves it.
            gmrGrid1_料理食品一覧.Rows(PintMoveSelectRow).BackColor = SysColor.SelectionItemBackColorR
        Else
            'すでに選択済の場合
            If hti.SectionIndex = gmrGrid1_料理食品一覧.RowCount - 1 Then

                ' The last row cannot be a target either. The message is shown and row-move mode
                ' is switched off instead of moving.
                SysMsg.MessageID = SysMsg.ID.Info
                SysMsg.MessageItem1 = "最終行に移動することはできません。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Sub_ACT_行移動モード切替(False)

                Return
            End If

            ' Clicking the source row again only restores its colour here; Sub_ACT_行移動 is still
            ' called, with the same index as the source.
            If hti.SectionIndex = PintMoveSelectRow Then
                'もとに戻すパターン
                gmrGrid1_料理食品一覧.Rows(PintMoveSelectRow).BackColor = SysColor.SelectionItemBackColorG
            End If
            ' The target index is passed in, and the source comes from PintMoveSelectRow.
            Sub_ACT_行移動(hti.SectionIndex)
        End If

    End Sub


#End Region

#Region "セルバリデート"
    ''' <summary>
    ''' グリッドセルバリデート
    ''' </summary>
    Private Sub gmrGrid_CellValidating(sender As Object, e As MD.CellValidatingEventArgs) Handles gmrGrid1_料理食品一覧.CellValidating

        Try
            ' Reset on every validation. It becomes True only when a dish or food code passes
            ' while the register button gcb登録_S1 is the active control. Focus moving to any other
            ' GcButton than row insert, row move or register returns before any check.
            FLG_登録中断 = False
            '   ボタンクリックからのバリデートはここまで
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton AndAlso
                    Me.ActiveControl IsNot gcb行挿入_S2 And Me.ActiveControl IsNot gcb行移動_S2 AndAlso
                    Me.ActiveControl IsNot gcb登録_S1 Then Return

            ' The Enter handler sets this flag before it moves the cell, because it has already
            ' run the same check. The flag is consumed once here so the check is not repeated.
            If FLG_Gridチェック済 Then
                FLG_Gridチェック済 = False
                Return
            End If

            ' Committing first lets the Fnc_CHK_G* checks read the typed value from the cell
            ' rather than the editor.
            gmrGrid1_料理食品一覧.CommitEdit()
            Dim rowIndex As Integer = gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex
            Dim cellName As String = gmrGrid1_料理食品一覧.CurrentCellPosition.CellName

            ' 料理区分名：エディターのデフォルトはコンボ項目の先頭項目に戻す
            If cellName.StartsWith("cmb料理区分名") Then
                ' Checks run only while an editing control exists, that is, while the cell was
                ' actually being edited.
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_G料理区分名コンボ(rowIndex, False) <> Returns.I_OK Then
                        ' An invalid dish category resets the editor to the Enm料理区分.料理 name, and
                        ' the cancel keeps focus in the cell.
                        gmrGrid1_料理食品一覧.EditingControl.Text = Enm料理区分.料理.ToString()    'デフォルトはコンボ項目の先頭項目

                        e.Cancel = True
                        ControlSettings.SelectText(Me)
                        Return
                    End If
                End If

                ' 料理コード
            ElseIf cellName = "gcn料理コード" Then
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_G料理コード(rowIndex, False) <> Returns.I_OK Then
                        '料理コード空白の場合は抜ける
                        If ObjToInt(gmrGrid1_料理食品一覧.CurrentCell.Value) = 0 Then
                            ' A failed dish code still lets focus leave when the cell value
                            ' converts to 0, so an empty code is not blocked.
                            Return
                        End If

                        e.Cancel = True
                        ControlSettings.SelectText(Me)
                        Return
                    Else
                        'エラー無し
                        If Me.ActiveControl Is gcb登録_S1 Then
                            ' A valid code while register is active marks registration to be
                            ' interrupted, so the register action can stop after this validation.
                            FLG_登録中断 = True
                        End If

                        '新料理の場合は、料理掛率へ（個数以降の入力をスキップ）
                        If FLG_New料理 = True Then
                            ' For a new dish the cancel is not an error. It keeps the grid from
                            ' moving on while focus goes to gcnB料理掛率 and
                            ' Sub_SET_BodyCntEnabeld(False) disables the count and amount entry.
                            e.Cancel = True
                            gcnB料理掛率.Enabled = True
                            gcnB料理掛率.Focus()
                            Sub_SET_BodyCntEnabeld(False)
                            ControlSettings.SelectText(Me)
                        End If

                    End If
                End If

                ' 料理名
            ElseIf cellName = "gct料理名" Then
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_G料理名(rowIndex) <> Returns.I_OK Then
                        e.Cancel = True
                        ControlSettings.SelectText(Me)
                        Return
                    End If
                End If
            ElseIf cellName = "gctひらがな料理名" Then
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_Gひらがな料理名(rowIndex) <> Returns.I_OK Then
                        e.Cancel = True
                        ControlSettings.SelectText(Me)
                        Return
                    End If
                End If

                ' 食品コード
            ElseIf cellName = "gct食品コード" Then
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_G食品コード(rowIndex, False) <> Returns.I_OK Then
                        '食品名が空白以外であればエラー
                        If Not ObjToStr(gmrGrid1_料理食品一覧.CurrentCell.Value) = String.Empty Then
                            e.Cancel = True
                            ControlSettings.SelectText(Me)
                            Return
                        End If
                    Else
                        'エラー無し
                        If Me.ActiveControl Is gcb登録_S1 Then
                            FLG_登録中断 = True
                        End If
                    End If
                End If

            ElseIf cellName = "gcn調理形態" Then
                ' 調理形態
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_G調理形態(rowIndex, False) <> Returns.I_OK Then
                        ' A failed cooking form blocks only a nonzero value, so 0 or empty passes.
                        ' Here the check gets False, while the Enter handler passes True.
                        If Not ObjToInt(gmrGrid1_料理食品一覧.CurrentCell.Value) = 0 Then
                            e.Cancel = True
                            ControlSettings.SelectText(Me)
                            Return
                        End If
                    End If
                End If

                ' 個数
            ElseIf cellName.StartsWith("gcn個数") Then
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    ' Count cells share the prefix gcn個数 with a column suffix. The full cell name
                    ' is passed so the check knows which column is being edited.
                    If Fnc_CHK_G個数(cellName, rowIndex, False) <> Returns.I_OK Then
                        e.Cancel = True
                        ControlSettings.SelectText(Me)
                        Return
                    End If
                End If

                ' 使用量
            ElseIf cellName.StartsWith("gcn使用量") Then
                If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                    If Fnc_CHK_G使用量(cellName, rowIndex, False) <> Returns.I_OK Then
                        e.Cancel = True
                        ControlSettings.SelectText(Me)
                        Return
                    End If
                End If
            End If

        Catch ex As Exception
            ' Exceptions are shown rather than rethrown, and e.Cancel stays as set so far.
            ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#Region "編集中コントロールのイベントハンドラ"

    ''' <summary>
    ''' 編集中コントロール表示
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) Handles gmrGrid1_料理食品一覧.EditingControlShowing
        Try
            ' TextBox,NumberBoxのイベントハンドラを設定する
            Dim ctl As Control
            ctl = e.Control
            If ctl IsNot Nothing Then
                ' Removing before adding keeps a reused editing control from firing the handler
                ' twice. RemoveHandler on a handler that was never attached does nothing.
                RemoveHandler ctl.KeyDown, AddressOf editingControl_KeyDown
                AddHandler ctl.KeyDown, AddressOf editingControl_KeyDown
                RemoveHandler ctl.KeyPress, AddressOf editingControl_KeyPress
                AddHandler ctl.KeyPress, AddressOf editingControl_KeyPress
            End If

            ' ComboBox,CheckBoxはCellDirtyStateChangedイベントハンドラでコミットする
            Dim cb As GcComboBoxEditingControl = TryCast(e.Control, GcComboBoxEditingControl)
            ' Combo editors get a DirtyStateChanged handler so a selection is committed right
            ' away, without waiting for Enter.
            If cb IsNot Nothing Then
                RemoveHandler cb.DirtyStateChanged, AddressOf editingComboBox_DirtyStateChanged
                AddHandler cb.DirtyStateChanged, AddressOf editingComboBox_DirtyStateChanged
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Handles Enter for every editing control, running the same check as CellValidating and then
    ''' choosing the next cell explicitly. Up and Down arrows move rows only in text and number
    ''' editors.
    ''' </summary>
    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            Dim RowIndex As Integer = gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex
            Dim strCellName As String = gmrGrid1_料理食品一覧.CurrentCellPosition.CellName
            ' The column number is taken from the right end of the cell name. Below it is compared
            ' with Pint基準列 to detect the base 使用量 column.
            Dim intColNo As Integer = ObjToInt(StrRightB(strCellName, 1))

            ' Static, so it survives between key presses. It records that the jump from the base
            ' 使用量 column back to a 個数 column has already happened, and is reset when Enter is
            ' pressed on 食品コード.
            Static FLG_移動済 As Boolean = False


            '   エンターキーのハンドリングのみ行う
            If e.KeyCode = Keys.Enter Then

                ' Set before CommitEdit and the cell moves, so the CellValidating they trigger
                ' returns at once. The Finally clears it again even after an early Return.
                FLG_Gridチェック済 = True
                e.Handled = True

                Me.gmrGrid1_料理食品一覧.CommitEdit()

                Try
                    ' 料理区分名
                    If strCellName = "cmb料理区分名" Then
                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_G料理区分名コンボ(RowIndex, False) <> Returns.I_OK Then
                                gmrGrid1_料理食品一覧.EditingControl.Text = Enm料理区分.料理.ToString()    'デフォルトはコンボ項目の先頭項目
                                Return
                            End If
                        End If
                        ' The handler moves to the next cell only when the category passes; a
                        ' failure resets the editor text and stays.
                        MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)

                        ' 料理コード
                    ElseIf strCellName = "gcn料理コード" Then
                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_G料理コード(RowIndex, False) <> Returns.I_OK Then
                                Return
                            End If
                        End If

                        '新料理の場合は、料理掛率へ（個数以降の入力をスキップ）
                        If FLG_New料理 = True Then
                            ' Same new-dish path as in CellValidating: focus jumps to the dish
                            ' rate box, and count and amount entry is disabled.
                            gcnB料理掛率.Enabled = True
                            gcnB料理掛率.Focus()
                            Sub_SET_BodyCntEnabeld(False)
                            Return
                        Else
                            MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                        End If

                        ' 料理名
                    ElseIf strCellName = "gct料理名" Then

                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_G料理名(RowIndex) <> Returns.I_OK Then
                                Return
                            End If
                        End If

                        MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)

                    ElseIf strCellName = "gctひらがな料理名" Then

                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_Gひらがな料理名(RowIndex) <> Returns.I_OK Then
                                Return
                            End If
                        End If

                        MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)

                        ' 食品コード
                    ElseIf strCellName = "gct食品コード" Then
                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_G食品コード(RowIndex, False) <> Returns.I_OK Then
                                Return
                            End If
                        End If
                        '主食orおかず
                        Dim drv As DataRowView = DirectCast(gmrGrid1_料理食品一覧.CurrentRow.DataBoundItem, DataRowView)
                        ' Food rows go on to the staple-mark checkbox, and all other rows skip to
                        ' the direct-delivery checkbox.
                        If ObjToInt(drv("KONRSKBN")) = Enm料理区分.食品 Then
                            gmrGrid1_料理食品一覧.CurrentCellPosition = New MD.CellPosition(RowIndex, "chk主食マーク")
                        Else
                            gmrGrid1_料理食品一覧.CurrentCellPosition = New MD.CellPosition(RowIndex, "chk直送区分")
                        End If
                        ' Leaving the food code re-arms the one-time jump from the base 使用量
                        ' column.
                        FLG_移動済 = False

                        ' 調理形態
                    ElseIf strCellName = "gcn調理形態" Then
                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_G調理形態(RowIndex, True) <> Returns.I_OK Then
                                Return
                            End If
                        End If

                        MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)

                    ElseIf strCellName = "gcn倍率" Then
                        ' Enter on 倍率 jumps to the count cell of the base column; for example,
                        ' Pint基準列 = 2 gives "gcn個数2".
                        gmrGrid1_料理食品一覧.CurrentCellPosition = New MD.CellPosition(RowIndex, "gcn個数" & Pint基準列.ToString("0"))

                        ' 個数
                    ElseIf strCellName.StartsWith("gcn個数") Then
                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            Dim iRtn As Returns = Fnc_CHK_G個数(strCellName, RowIndex, True)
                            ' Only I_NG_RunErr stops the move. I_OK, I_Other and any other result
                            ' fall through to MoveToNextCell.
                            Select Case iRtn
                                Case Returns.I_OK

                                Case Returns.I_Other

                                Case Returns.I_NG_RunErr
                                    Return
                            End Select
                        End If

                        MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)

                        ' 使用量
                    ElseIf strCellName.StartsWith("gcn使用量") Then
                        If gmrGrid1_料理食品一覧.EditingControl IsNot Nothing Then
                            If Fnc_CHK_G使用量(strCellName, RowIndex, True) <> Returns.I_OK Then
                                Return
                            End If
                        End If
                        '編集中コントロールに入力なしで、使用量の場合は基準列へ行く
                        If FLG_移動済 = False And intColNo = Pint基準列 Then
                            ' On the base 使用量 column, the first Enter goes back to the leftmost
                            ' count column before the base whose rate is nonzero; Pobj対象 is
                            ' zero-based, hence cnt - 1. For example, with base 3 and rates 0 and
                            ' 1.2 for columns 1 and 2, focus goes to gcn個数2, and the next Enter
                            ' moves on normally.
                            For cnt As Integer = 1 To Pint基準列 - 1
                                If Pobj対象(cnt - 1).dec掛率 <> 0 Then
                                    gmrGrid1_料理食品一覧.CurrentCellPosition = New MD.CellPosition(RowIndex, "gcn個数" & cnt.ToString("0"))
                                    FLG_移動済 = True
                                    Return
                                End If
                            Next
                        End If

                        ' On the last row, when the two-character column number in the name equals
                        ' Enm繰返数.P, no move is made and focus stays in that cell.
                        If Not (RowIndex = gmrGrid1_料理食品一覧.RowCount - 1 AndAlso
                            ObjToInt(StrRightB(strCellName, 2)) = Enm繰返数.P) Then
                            MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                        End If
                    End If
                Finally
                    ' Runs on every exit from the Enter branch, including the early Returns, so
                    ' the skip flag never leaks into a later validation.
                    FLG_Gridチェック済 = False
                    ControlSettings.SelectText(Me)
                End Try

                '  十字キーのハンドリングで終了
            ElseIf TypeOf sender Is GcTextBoxEditingControl OrElse TypeOf sender Is GcNumberEditingControl Then
                ' In text and number editors, Up and Down are taken over to move between rows
                ' instead of being handled inside the editor.
                Select Case e.KeyCode
                    Case Keys.Up
                        e.Handled = True
                        MD.SelectionActions.MoveUp.Execute(gmrGrid1_料理食品一覧)
                        Return
                    Case Keys.Down
                        e.Handled = True
                        MD.SelectionActions.MoveDown.Execute(gmrGrid1_料理食品一覧)
                        Return
                End Select
            End If


        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        ' Every command key is passed to the base form unchanged.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' 選択中セルの状態に応じたキー操作のコントロール。<para />
    ''' 主食と直送区分のチェックボックスにて、エンター操作にて次のセルに移動
    ''' </summary>
    Private Sub gmrGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles gmrGrid1_料理食品一覧.KeyDown

        Try
            ' Only read-only or checkbox cells are handled here, because Enter in editable cells
            ' is handled by editingControl_KeyDown on the editing control.
            If gmrGrid1_料理食品一覧.CurrentCell.[ReadOnly] OrElse (TypeOf gmrGrid1_料理食品一覧.CurrentCell Is CheckBoxCell) Then
                Dim RowIndex As Integer = gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex
                Dim strCellName As String = gmrGrid1_料理食品一覧.CurrentCellPosition.CellName

                If e.KeyCode = Keys.Enter Then
                    e.Handled = True

                    Try
                        If strCellName = "gct料理区分名" Then

                            '   項目移動後、強制的に編集モードに
                            MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                            ' After leaving the read-only category text, the next cell is forced
                            ' into edit mode so typing can start at once.
                            MD.EditingActions.BeginEdit.Execute(gmrGrid1_料理食品一覧)

                        ElseIf strCellName = "chk主食マーク" Then
                            ' When the cooking form is editable it is the next stop. Otherwise
                            ' Enter jumps to the next row's category: the combo if it is visible,
                            ' else the text cell. On the last row nothing moves.
                            If gmrGrid1_料理食品一覧(RowIndex, "gcn調理形態").[ReadOnly] = False Then
                                MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                            Else
                                If Not (RowIndex = gmrGrid1_料理食品一覧.RowCount - 1) Then
                                    If gmrGrid1_料理食品一覧(RowIndex + 1, "cmb料理区分名").Visible Then
                                        gmrGrid1_料理食品一覧.CurrentCellPosition = New MD.CellPosition(RowIndex + 1, "cmb料理区分名")
                                    Else
                                        gmrGrid1_料理食品一覧.CurrentCellPosition = New MD.CellPosition(RowIndex + 1, "gct料理区分名")
                                    End If
                                End If
                            End If

                        ElseIf strCellName = "gct空白" Then

                            MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)

                        ElseIf strCellName = "chk直送区分" Then

                            '   直送区分から他へ移動時 空白セルに移動し、編集中状態とする
                            MD.SelectionActions.MoveToNextCell.Execute(gmrGrid1_料理食品一覧)
                            ' Moving off 直送区分 lands on the next cell and starts editing it at
                            ' once.
                            MD.EditingActions.BeginEdit.Execute(gmrGrid1_料理食品一覧)

                        End If

                    Finally
                        ControlSettings.SelectText(Me)
                    End Try

                End If

            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles gmrGrid1_料理食品一覧.PreviewKeyDown
        Try
            ' The flag is True only for Backspace; any other key clears it.
            If e.KeyCode = Keys.Back Then
                '  バックスペースキーが押された場合にグリッド上でのフラグをON
                FLG_GridBackInput = True
            Else
                FLG_GridBackInput = False
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_CellBeginEdit(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid1_料理食品一覧.CellBeginEdit
        Try
            ' The flag survives only when editing started by typing a single character, so a
            ' Backspace that opened the editor is still recognised in KeyPress.
            If e.BeginEditReason <> GrapeCity.Win.MultiRow.BeginEditReason.SingleChar Then
                FLG_GridBackInput = False
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub editingControl_KeyPress(sender As Object, e As KeyPressEventArgs)

        Try
            ' Per the comment above, ending the edit when a Backspace opened the editor clears the
            ' typed text. The flag is cleared so the Backspace raised again after EndEdit is not
            ' handled a second time.
            If e.KeyChar = SysConst.Chars.Back Then
                'バックスペースキー入力時のみ処理
                If FLG_GridBackInput Then
                    '入力モードを脱しないとバックスペースキーイベントが反映されず、現在入力されている文字がクリアされない。
                    '下の行を書くと次のようになります。入力されている文字をクリアして入力モード状態にする。
                    '　　Ex.サイドミート→　状態１→サイドミー　　状態２→サイドミ　　状態３→サイドミ(半角スペース)
                    e.Handled = True
                    MD.EditingActions.EndEdit.Execute(gmrGrid1_料理食品一覧)
                    '上の行で入力モードを脱した際に再度バックスペースキーイベントが呼ばれるためフラグをOFF
                    FLG_GridBackInput = False
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try


    End Sub

    ''' <summary>
    ''' オープンコンボボックスに対するイベントハンドラ。
    ''' </summary>
    Private Sub editingComboBox_DirtyStateChanged(sender As Object, e As EventArgs)

        ' The combo value is committed to the cell first, so Sub_SET_GridCellEnabled sees the new
        ' category when it sets which cells of the row are enabled.
        Try
            '   セル内エディタの変更をセルに即反映
            gmrGrid1_料理食品一覧.CommitEdit()

            '   編集中のセル移動制御については、バリデートイベントハンドラ内で処理する
            Sub_SET_GridCellEnabled(gmrGrid1_料理食品一覧.CurrentCellPosition.RowIndex)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_CellEnter2(sender As Object, e As CellEventArgs) Handles gmrGrid1_料理食品一覧.CellEnter
        ' Runs only while the grid itself has focus. Checkbox cells then enter edit mode on
        ' arrival, which lets the checkbox Enter handling and the edit styling apply.
        Try
            ' OH！点不正対応
            If Me.ActiveControl IsNot gmrGrid1_料理食品一覧 Then Return

            ' チェックボックスセルの場合は編集中に入る
            If TypeOf gmrGrid1_料理食品一覧(e.RowIndex, e.CellIndex) Is CheckBoxCell Then
                gmrGrid1_料理食品一覧.BeginEdit(True)
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub gmrGrid_CellBeginEdit2(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid1_料理食品一覧.CellBeginEdit
        Try
            Dim cl As Cell = gmrGrid1_料理食品一覧.CurrentCell

            If TypeOf cl Is CheckBoxCell Then
                ' A checkbox being edited gets the grid selection colours, and CellEndEdit sets
                ' them back to Nothing so the cell style falls back to its default.
                cl.Style.BackColor = SysColor.GridSelectionBackColor
                cl.Style.ForeColor = SysColor.GridSelectionForeColor
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub gmrGrid_CellEndEdit2(sender As Object, e As CellEndEditEventArgs) Handles gmrGrid1_料理食品一覧.CellEndEdit
        Try
            Dim cl As Cell = gmrGrid1_料理食品一覧.CurrentCell

            If TypeOf cl Is CheckBoxCell Then
                cl.Style.BackColor = Nothing
                cl.Style.ForeColor = Nothing
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub


    ''' <summary>
    ''' チェックボックスセルのチェック状態が変更時
    ''' 主食マークに対しては主食であることの排他チェックの実装
    ''' 直送区分に対しては料理の場合に複数行を連動して変更
    ''' </summary>
    Private Sub gmrGrid_CellEditedFormattedValueChanged(sender As Object, e As CellEditedFormattedValueChangedEventArgs) Handles gmrGrid1_料理食品一覧.CellEditedFormattedValueChanged
        ' Reacts to checkbox changes at cell scope: the staple mark is kept to one row, and a
        ' dish's direct-delivery flag is copied to its food rows.
        Try
            Dim row As Row = gmrGrid1_料理食品一覧.Rows(e.RowIndex)
            Dim dr As DataRowView = DirectCast(row.DataBoundItem, DataRowView)
            Dim cell As Cell = row.Cells(e.CellIndex)
            If e.Scope = CellScope.Cell AndAlso TypeOf cell Is CheckBoxCell Then
                If e.CellName = "chk主食マーク" Then
                    ' When the staple check returns I_OK or I_Other and the box is now checked,
                    ' every other row's staple mark is cleared, so at most one row is checked.
                    ' Unchecking leaves the other rows alone.
                    Select Case Fnc_CHK_G主食マーク(e.RowIndex)
                        Case Returns.I_OK, Returns.I_Other
                            If CBool(cell.EditedFormattedValue) Then
                                For Each r As Row In gmrGrid1_料理食品一覧.Rows
                                    If r.Index <> row.Index Then
                                        r.Cells("chk主食マーク").Value = False
                                    End If
                                Next
                            End If
                    End Select
                ElseIf e.CellName = "chk直送区分" AndAlso
                        ObjToInt(dr("KONRSKBN")) = Enm料理区分.料理 Then
                    ' Dish rows copy their 直送区分 value down to their food rows. For example, dish
                    ' row 3 with last index 6 updates rows 4 to 6. If the last index is not
                    ' greater than the row index, the loop does not run.
                    Dim lastIdx As Integer = Fnc_Get_G料理内食品LastIndex(e.RowIndex)
                    For i As Integer = e.RowIndex + 1 To lastIdx
                        gmrGrid1_料理食品一覧(i, "chk直送区分").Value = cell.EditedFormattedValue
                    Next
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub


#End Region

#Region "Disposeオーバーライド"

    ''' <summary>
    ''' 解放処理
    ''' </summary>
    Private Sub Sub_Dispose()


    End Sub


#End Region

End Class

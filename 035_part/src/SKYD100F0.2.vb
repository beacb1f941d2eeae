' Handles the grid events and button actions of a form for building a menu and its unit
' quantities. Header head-counts and detail rows (name, per-person usage and units) are entered in
' gmrGrid. Enter-key handling and cell validation share the same steps: total the head-counts, set
' the dish kind, keep one blank trailing row, and recalculate. Either a Delete key or the insert
' and delete buttons change rows, always after a confirmation dialog. A range mode is driven by
' FLG_範囲指定 and an anchor in Row範囲/Col範囲 (-1 when unset), and shades a block of cells.
' FLG_Gridチェック済 is set by the Enter handler so that the validation that follows the cell move is
' skipped once.
Option Compare Text
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysValope
Imports ItsControls
Imports ItsCustom

Partial Public Class SKYD100F0
    Inherits System.Windows.Forms.Form

    '****************************************************************************************
    '*	機能　　：　献立作成・原単位作成　各処理分岐
    '****************************************************************************************
    '料理名入力中
    Private Sub gmrGrid_Enter(sender As Object, e As EventArgs) Handles gmrGrid.Enter
        ' While the detail name cells are still disabled (header entry), focus stays where it is;
        ' otherwise the cursor jumps to the first visible cell.
        Try
            If Not gmrGrid.Rows(0).Item("gct名称").Enabled Then Exit Sub
            gmrGrid.CurrentCellPosition = gmrGrid.FirstDisplayedCellPosition
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_SelectionChanged(sender As Object, e As EventArgs) Handles gmrGrid.SelectionChanged
        ' Button states are refreshed only for an enabled, non-empty grid, so selection changes
        ' while the grid is locked or cleared are ignored.
        If gmrGrid.Enabled And gmrGrid.RowCount > 0 Then
            Call Sub_SET_Buttom()
        End If
    End Sub

    ''' <summary>
    ''' セルが検証される時に発生します。
    ''' </summary>
    ''' <param name="sender">イベントの発生元。</param>
    ''' <param name="e">イベントデータを格納している<see cref="CellValidatingEventArgs"/>。</param>
    Private Sub gmrGrid_CellValidating(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try
            ' Focus moving to a button (for example a toolbar click) must not run the edit side
            ' effects below.
            If TypeOf (Me.ActiveControl) Is GrapeCity.Win.Buttons.GcButton Then Exit Sub
            If gmrGrid.RowCount = 0 Then Exit Sub
            ' The Enter handler has already done this work for the cell being left, so the flag is
            ' used up once and the handler exits.
            If FLG_Gridチェック済 Then
                FLG_Gridチェック済 = False
                Exit Sub
            End If

            ' Commits first so that Value holds the text just typed rather than the previous
            ' value.
            gmrGrid.CommitEdit()

            Dim intWork行 As Integer = gmrGrid.CurrentCellPosition.RowIndex
            Dim C As String = gmrGrid.CurrentCellPosition.CellName

            ' Any of the four header head-counts updates the total, e.g. 10 + 20 + 0 + 5 = 35, and
            ' all detail rows are recalculated only once detail entry is enabled.
            If C = "gcn1人数" OrElse C = "gcn2人数" OrElse C = "gcn3人数" OrElse C = "gcn4人数" Then
                gmrGrid.ColumnHeaders(0).Cells("gcn人数合計").Value = _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn1人数").Value) + _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn2人数").Value) + _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn3人数").Value) + _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn4人数").Value)
                If gmrGrid.Rows(0).Item("gct名称").Enabled Then
                    Call Sub_再計算(0, gmrGrid.RowCount - 1)
                End If
            End If

            If C = "gct名称" Then
                ' Only new rows (gcn既存行 = 0) get a dish kind: 1 when StrLeftB of the name with 2
                ' equals a full-width space, else 0; existing rows keep theirs.
                If ObjToInt(gmrGrid.Item(intWork行, "gcn既存行").Value) = 0 Then
                    If StrLeftB(ObjToStr(gmrGrid.Item(intWork行, "gct名称").Value), 2) = "　" Then
                        gmrGrid.Item(intWork行, "gcn料理区分").Value = 1
                    Else
                        gmrGrid.Item(intWork行, "gcn料理区分").Value = 0
                    End If
                End If
                ' A non-empty name on the last row appends a fresh row after it, so the grid keeps
                ' a blank row at the bottom for further input.
                If intWork行 = gmrGrid.Rows.Count - 1 Then
                    If ObjToStr(gmrGrid.Item(intWork行, C).Value).Length <> 0 Then Call Sub_挿入(intWork行 + 1)
                End If
            End If

            If C = "gcn一人当り使用量" Then
                Call Sub_再計算(intWork行, intWork行)
                If intWork行 = gmrGrid.Rows.Count - 1 Then
                    If ObjToStr(gmrGrid.Item(intWork行, C).Value).Length = 0 Then
                        If ObjToDec(gmrGrid.Item(intWork行, C).Value) <> 0 Then Call Sub_挿入(intWork行 + 1)
                    End If
                End If
                ' If the second-to-last row has a blank name and zero usage, it is removed from
                ' the bound DataTable and the cursor goes to the name of the remaining last row,
                ' collapsing back to a single blank trailing row.
                If intWork行 = gmrGrid.Rows.Count - 2 Then
                    If ObjToStr(gmrGrid.Item(intWork行, "gct名称").Value).Trim = String.Empty Then
                        If ObjToDec(gmrGrid.Item(intWork行, C).Value) = 0 Then
                            Using dt As DataTable = DirectCast(gmrGrid.DataSource, DataTable)
                                dt.Rows.RemoveAt(intWork行)
                            End Using
                            gmrGrid.CurrentCell = gmrGrid.Rows(gmrGrid.Rows.Count - 1).Cells("gct名称")
                        End If
                    End If
                End If
            End If

            If C = "gct一人当り単位" Then
                Call Sub_再計算(intWork行, intWork行)
            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The editing control can be reused across cells, so the handler is removed before being added
    ''' to keep exactly one subscription.
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        Try
            Dim editingControl As Control = e.Control
            If editingControl Is Nothing Then
                Return
            End If
            RemoveHandler editingControl.KeyDown, AddressOf editingControl_KeyDown
            AddHandler editingControl.KeyDown, AddressOf editingControl_KeyDown
        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub editingControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            Dim intWork行 As Integer = gmrGrid.CurrentCellPosition.RowIndex
            Dim C As String = gmrGrid.CurrentCellPosition.CellName

            ' In range mode Delete clears the selected block instead of editing text.
            If FLG_範囲指定 AndAlso e.KeyCode = Keys.Delete Then
                Call Sub_ACT_範囲指定クリア()
                Exit Sub
            End If
            If e.KeyCode = Keys.Enter Then

                ' Tells the next CellValidating (raised by the cell move below) to skip, since
                ' this handler performs the same steps itself.
                FLG_Gridチェック済 = True

                ' Enter is consumed here and navigation is done explicitly further down.
                e.Handled = True
                gmrGrid.CommitEdit()

                If C = "gcn1人数" OrElse C = "gcn2人数" OrElse C = "gcn3人数" OrElse C = "gcn4人数" Then
                    gmrGrid.ColumnHeaders(0).Cells("gcn人数合計").Value = _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn1人数").Value) + _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn2人数").Value) + _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn3人数").Value) + _
                    ObjToInt(gmrGrid.ColumnHeaders(0).Cells("gcn4人数").Value)
                    If gmrGrid.Rows(0).Item("gct名称").Enabled Then
                        Call Sub_再計算(0, gmrGrid.RowCount - 1)
                    End If
                End If

                ' gcn4人数 is the last header field: Enter there unlocks the detail cells, footer
                ' and buttons, moves to the first row's name and recalculates every row, then
                ' exits without the usual move to the next cell.
                If C = "gcn4人数" Then
                    Call Sub_SET_GridCellEnabled(True)
                    Me.cntFoot.Enabled = True
                    gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells("gct名称")
                    Call Sub_再計算(0, gmrGrid.RowCount - 1)
                    '先頭
                    Me.gcb範囲指定.Enabled = True
                    Me.gcb挿入.Enabled = True
                    Me.gcb削除.Enabled = True 'ELSE対応
                    Me.gcb印刷.Enabled = True 'ELSE対応
                    Me.gcbプレビュー.Enabled = True 'ELSE対応

                    Me.gcf操作案内1.Text() = "材料名、一人当りの使用量を入力して下さい。     取消→Ｆ９"
                    Exit Sub
                End If

                If C = "gct名称" Then

                    If ObjToInt(gmrGrid.Item(intWork行, "gcn既存行").Value) = 0 Then
                        If StrLeftB(ObjToStr(gmrGrid.Item(intWork行, "gct名称").Value), 2) = "　" Then
                            gmrGrid.Item(intWork行, "gcn料理区分").Value = 1
                        Else
                            gmrGrid.Item(intWork行, "gcn料理区分").Value = 0
                        End If
                    End If
                    If intWork行 = gmrGrid.Rows.Count - 1 Then
                        If ObjToStr(gmrGrid.Item(intWork行, C).Value).Length <> 0 Then Call Sub_挿入(intWork行 + 1)
                    End If
                End If

                If C = "gcn一人当り使用量" Then
                    Call Sub_再計算(intWork行, intWork行)
                    If intWork行 = gmrGrid.Rows.Count - 1 Then
                        If ObjToStr(gmrGrid.Item(intWork行, C).Value).Length = 0 Then
                            If ObjToDec(gmrGrid.Item(intWork行, C).Value) <> 0 Then Call Sub_挿入(intWork行 + 1)
                        End If
                    End If
                    If intWork行 = gmrGrid.Rows.Count - 2 Then
                        If ObjToStr(gmrGrid.Item(intWork行, "gct名称").Value).Trim = String.Empty Then
                            If ObjToDec(gmrGrid.Item(intWork行, C).Value) = 0 Then
                                Using dt As DataTable = DirectCast(gmrGrid.DataSource, DataTable)
                                    dt.Rows.RemoveAt(intWork行)
                                End Using
                                gmrGrid.CurrentCell = gmrGrid.Rows(gmrGrid.Rows.Count - 1).Cells("gct名称")
                            End If
                        End If
                    End If
                End If

                If C = "gct一人当り単位" Then
                    Call Sub_再計算(intWork行, intWork行)
                End If

                ' On the last column the edit is ended, and the cursor advances only when not on
                ' the last row; every other column advances to the next cell.
                If C = "gct合計単位" Then
                    EditingActions.EndEdit.Execute(gmrGrid)
                    If intWork行 <> gmrGrid.RowCount - 1 Then
                        SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    End If
                Else
                    SelectionActions.MoveToNextCell.Execute(gmrGrid)
                End If

            Else
                ' Arrow keys inside text and number editors move between cells instead of moving
                ' the caret.
                If TypeOf sender Is GcTextBoxEditingControl Or TypeOf sender Is GcNumberEditingControl Then
                    Select Case e.KeyCode
                        Case Keys.Up
                            e.Handled = True
                            SelectionActions.MoveUp.Execute(gmrGrid)
                        Case Keys.Down
                            e.Handled = True
                            SelectionActions.MoveDown.Execute(gmrGrid)
                        Case Keys.Left
                            e.Handled = True
                            SelectionActions.MoveLeft.Execute(gmrGrid)
                        Case Keys.Right
                            e.Handled = True
                            SelectionActions.MoveRight.Execute(gmrGrid)
                    End Select
                End If
            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Modifier bits are masked off so Delete is recognised with or without Shift/Ctrl.
        Dim key As Keys = keyData And Keys.KeyCode
        ' Delete is handled here only when the grid has focus and no cell is being edited; the key
        ' is always passed on to the base class afterwards.
        If Me.ActiveControl.Name = "gmrGrid" AndAlso Not (gmrGrid.IsCurrentCellInEditMode) Then
            If key = System.Windows.Forms.Keys.Delete Then
                If FLG_範囲指定 Then
                    ' FLG_クリア suppresses a repeated range clear.
                    If Not FLG_クリア Then
                        Call Sub_ACT_範囲指定クリア()
                    End If
                Else
                    If Not (gmrGrid.CurrentCell.ReadOnly) Then
                        ' Cells 0, 2 and 8 are cleared to an empty string; every other editable
                        ' cell is cleared to 0, matching the split used in gmrGrid_CellClick.
                        If gmrGrid.CurrentCell.CellIndex = 0 OrElse gmrGrid.CurrentCell.CellIndex = 2 OrElse gmrGrid.CurrentCell.CellIndex = 8 Then
                            gmrGrid.CurrentCell.Value = String.Empty
                        Else
                            gmrGrid.CurrentCell.Value = 0
                        End If
                    End If
                End If
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' キー入力でコマンドを実行するショートカットキーを解除します。
    ''' </summary>
    ''' <param name="sender">イベントの発生元。</param>
    ''' <param name="e">イベントデータを格納している<see cref="PreviewKeyDownEventArgs"/>。</param>
    Private Sub gmrGrid_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles gmrGrid.PreviewKeyDown
        ' Unregistering MultiRow's Delete shortcut keeps it from deleting the whole row, so
        ' ProcessCmdKey's cell clearing applies; any failure here is ignored.
        Try
            'デフォルトのショットカットキーの解除
            gmrGrid.ShortcutKeyManager.Unregister(Keys.Delete)   ' 行の削除

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' クリック時(背景色)
    ''' </summary>
    Private Sub gmrGrid_CellClick(ByVal sender As Object, ByVal e As CellEventArgs) Handles gmrGrid.CellClick

        Try

            ' Outside range mode clicks do nothing; inside it the first click sets the anchor, and
            ' each click re-shades the block between anchor and clicked cell.
            If Not FLG_範囲指定 Then
                Exit Sub
            Else
                If Row範囲 = -1 AndAlso Col範囲 = -1 Then
                    Row範囲 = gmrGrid.CurrentCell.RowIndex
                    Col範囲 = gmrGrid.CurrentCell.CellIndex
                End If
                ' The clicked cell's value is saved as text for cells 0, 2 and 8 and as a decimal
                ' for the others.
                If gmrGrid.CurrentCell.CellIndex = 0 OrElse gmrGrid.CurrentCell.CellIndex = 2 OrElse gmrGrid.CurrentCell.CellIndex = 8 Then
                    str退避 = gmrGrid.CurrentCell.Value.ToString
                Else
                    dec退避 = ObjToDec(gmrGrid.CurrentCell.Value)
                End If
                Call Sub_背景色クリア()
                Dim int開始Row As Integer = Row範囲
                Dim int開始Col As Integer = Col範囲
                Dim intSelRow As Integer = gmrGrid.CurrentCell.RowIndex
                Dim intSelCol As Integer = gmrGrid.CurrentCell.CellIndex

                ' Start and end are swapped when the click lies above or left of the anchor, e.g.
                ' anchor (5,3) and click (2,1) shade rows 2–5, cells 1–3.
                If int開始Row <= intSelRow Then
                Else
                    int開始Row = intSelRow
                    intSelRow = Row範囲
                End If
                If int開始Col <= intSelCol Then
                Else
                    int開始Col = intSelCol
                    intSelCol = Col範囲
                End If

                For intRowNum As Integer = int開始Row To intSelRow
                    For intColNum As Integer = int開始Col To intSelCol
                        gmrGrid.Rows(intRowNum).Cells(intColNum).Style.BackColor = SysColor.SelectionItemBackColorG
                    Next
                Next
                ' Row deletion is disabled when the block reaches the bottom row, the blank
                ' trailing row.
                If intSelRow = gmrGrid.Rows.Count - 1 Then
                    Me.gcb削除.Enabled = False
                Else
                    Me.gcb削除.Enabled = True
                End If

            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try

    End Sub

#Region " フォームオーバライド "

#Region " フォーム破棄 "

    '****************************************************************************************
    '* フォーム破棄
    '****************************************************************************************
    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region " フォーム状態制御 "

    '****************************************************************************************
    '* フォーム状態制御
    '****************************************************************************************
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin returns On when a process is already running so the caller can detect re-entry;
        ' otherwise it marks the form busy, shows the wait cursor and returns Off. End undoes
        ' this.
        Select Case enmMode
            Case ProcessMode.Begin
                If _ProcessState = ProcessState.On Then
                    Return ProcessState.On
                End If

                _ProcessState = ProcessState.On

                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()

            Case ProcessMode.End
                Me.Cursor = Cursors.Default
                ' Pending messages are processed before KeyPreview is turned off and the state
                ' reset.
                Application.DoEvents()

                Me.KeyPreview = False

                _ProcessState = ProcessState.Off

        End Select

        Return ProcessState.Off

    End Function

#End Region

#End Region

#Region " 各ボタン押下時処理 "

#Region " 検索 "
    Private Sub Sub_ACT_検索()
        Dim enmRet As SysConst.Returns_Search = SysConst.Returns_Search.Cancel
        ' Search opens only from the school code field; on OK the chosen code is written back and
        ' validated through Fnc_CHK_学校コード(True).
        If Me.ActiveControl Is Me.gcn学校コード Then
            '検索 ｵｰﾌﾟﾝ
            Using info As New ItsEntity.FDSCHOOLHD, srch As New ItsSearch.Search
                enmRet = srch.search学校一覧(info)
                '値を返す
                If enmRet = SysConst.Returns_Search.OK Then
                    Me.gcn学校コード.Value = info.SCHCODE
                    Call Fnc_CHK_学校コード(True)
                End If
            End Using
        End If
        Call ControlSettings.SelectText(Me)

    End Sub
#End Region

#Region " 挿入 "

    Private Sub Sub_ACT_挿入()
        Dim curCell As CellPosition = gmrGrid.CurrentCellPosition
        Dim intWorkRow As Integer = curCell.RowIndex
        Dim intWorkCol As Integer = curCell.CellIndex
        ' Cells 0 to 8 of the current row are shaded to show where the new row will go while the
        ' confirmation is open.
        For i As Integer = 0 To 8
            gmrGrid.Rows(intWorkRow).Cells(i).Style.BackColor = SysColor.SelectionItemBackColorG
        Next
        SysMsg.MessageID = SysMsg.ID.ITS_Q02
        SysMsg.MessageItem1 = "この明細行の前に一行追加します。"
        SysMsg.MessageItem2 = Common.ProgramName
        If SysMsg.MessageDsp <> Windows.Forms.DialogResult.OK Then
            For i As Integer = 0 To 8
                gmrGrid.Rows(intWorkRow).Cells(i).Style.BackColor = Color.White
            Next
            gmrGrid.Focus()
            gmrGrid.CurrentCellPosition = New CellPosition(intWorkRow, intWorkCol)
            Exit Sub
        Else
            ' After insertion at the current index the shaded row has moved to index + 1, which is
            ' why that row's shading is cleared and the cursor goes to the new row's name.
            Call Sub_挿入(intWorkRow)
            For i As Integer = 0 To 8
                gmrGrid.Rows(intWorkRow + 1).Cells(i).Style.BackColor = Color.White
            Next
            gmrGrid.Focus()
            gmrGrid.CurrentCellPosition = New CellPosition(intWorkRow, "gct名称")
            Call ControlSettings.SelectText(Me)
        End If
    End Sub

#End Region

#Region " 行削除 "

    Private Sub Sub_ACT_行削除()
        Dim intWorkRow As Integer = gmrGrid.CurrentCellPosition.RowIndex
        Dim intWorkRowEnd As Integer = gmrGrid.CurrentCellPosition.RowIndex
        ' In range mode the rows from anchor to current row, in either order, are deleted;
        ' otherwise only the current row.
        If FLG_範囲指定 Then
            If Row範囲 = -1 AndAlso Col範囲 = -1 Then
                Row範囲 = gmrGrid.CurrentCellPosition.RowIndex
                Col範囲 = gmrGrid.CurrentCellPosition.CellIndex
            End If
            If Row範囲 > gmrGrid.CurrentCellPosition.RowIndex Then
                intWorkRow = gmrGrid.CurrentCellPosition.RowIndex
                intWorkRowEnd = Row範囲
            Else
                intWorkRow = Row範囲
                intWorkRowEnd = gmrGrid.CurrentCellPosition.RowIndex
            End If
        End If
        For j As Integer = intWorkRow To intWorkRowEnd
            For i As Integer = 0 To 8
                gmrGrid.Rows(j).Cells(i).Style.BackColor = SysColor.SelectionItemBackColorR
            Next
        Next
        SysMsg.MessageID = SysMsg.ID.ITS_Q02
        SysMsg.MessageItem1 = "この明細行を削除します。"
        SysMsg.MessageItem2 = Common.ProgramName
        If SysMsg.MessageDsp <> Windows.Forms.DialogResult.OK Then
            For j As Integer = intWorkRow To intWorkRowEnd
                For i As Integer = 0 To 8
                    gmrGrid.Rows(j).Cells(i).Style.BackColor = Color.White
                Next
            Next
            ' On cancel in range mode, the red shading is replaced by the green block from the
            ' anchor column to the current column so the selection stays visible.
            If FLG_範囲指定 Then
                Dim int開始Col As Integer = Col範囲
                Dim intSelCol As Integer = gmrGrid.CurrentCell.CellIndex
                Dim intSelRow As Integer = gmrGrid.CurrentCell.RowIndex
                Dim intSelAutCol As Integer = gmrGrid.CurrentCell.CellIndex
                If int開始Col > intSelCol Then
                    int開始Col = intSelCol
                    intSelCol = Col範囲
                End If

                For intRowNum As Integer = intWorkRow To intWorkRowEnd
                    For intColNum As Integer = int開始Col To intSelCol
                        gmrGrid.Rows(intRowNum).Cells(intColNum).Style.BackColor = SysColor.SelectionItemBackColorG
                    Next
                Next
                gmrGrid.Focus()
                gmrGrid.CurrentCellPosition = New CellPosition(intSelRow, intSelAutCol)
            End If
        Else
            Using dt As DataTable = DirectCast(gmrGrid.DataSource, DataTable)
                ' Each removal shifts the next row up into the same index, so removing at
                ' intWorkRow (end - start + 1) times deletes the whole block, e.g. rows 3–5 are
                ' removed as index 3 three times.
                For i As Integer = intWorkRow To intWorkRowEnd
                    dt.Rows.RemoveAt(intWorkRow)
                Next
            End Using
            ' When the old end index equals the new row count, a row is appended at that index;
            ' past the end, the cursor goes to the last row.
            If intWorkRowEnd = gmrGrid.Rows.Count Then
                Call Sub_挿入(intWorkRowEnd)
                gmrGrid.CurrentCellPosition = New CellPosition(gmrGrid.Rows.Count - 1, "gct名称")
            ElseIf intWorkRowEnd > gmrGrid.Rows.Count Then
                gmrGrid.CurrentCellPosition = New CellPosition(gmrGrid.Rows.Count - 1, "gct名称")
            Else
                gmrGrid.CurrentCellPosition = New CellPosition(intWorkRowEnd, "gct名称")
            End If

            ' A successful range deletion leaves range mode, resets the anchor and re-enables the
            ' buttons disabled in Sub_ACT_範囲指定.
            If FLG_範囲指定 Then
                FLG_範囲指定 = False
                Row範囲 = -1
                Col範囲 = -1
                Me.gcb範囲指定.BackColor = Me.gcb挿入.BackColor
                Me.gcbプレビュー.Enabled = True
                Me.gcb印刷.Enabled = True
                Me.gcb挿入.Enabled = True
            End If
            gmrGrid.Focus()
            ' The cursor finally lands on cell 0 of the first deleted row's index.
            gmrGrid.CurrentCellPosition = New CellPosition(intWorkRow, 0)
            Call ControlSettings.SelectText(Me)
        End If
    End Sub

#End Region

#Region " 印刷 "

    '****************************************************************************************
    '* 印刷
    '****************************************************************************************
    Private Sub Sub_ACT_リスト(ByVal enm印刷区分 As ItsPrint_AR.PrintOpen.PrintMode)

        ' Detail rows are recalculated before the print data is built, but only when detail entry
        ' is enabled.
        If Me.gmrGrid.Rows.Item(0).Item("gct名称").Enabled Then
            Call Sub_再計算(0, gmrGrid.RowCount - 1)
        End If

        '印刷・ﾌﾟﾚﾋﾞｭｰ
        Using dtp As New DataTable
            Try
                If enm印刷区分 = ItsPrint_AR.PrintOpen.PrintMode.Preview Then
                    gcf操作案内1.Text = "プレビュー処理中..."
                Else
                    gcf操作案内1.Text = "帳票出力中..."
                End If

                Call Sub_印刷Data作成(dtp)

                ' Sub_印刷Data作成 fills dtp and Fnc_Print previews or prints it; a non-normal result
                ' simply ends the action.
                If Fnc_Print(enm印刷区分, dtp) <> SysConst.Returns.Ｔ正常 Then Exit Sub

            Finally
                ' Finally restores the input guidance whether printing succeeded, stopped early or
                ' threw.
                gcf操作案内1.Text = "材料名、一人当りの使用量を入力して下さい。     取消→Ｆ９"

            End Try

        End Using

    End Sub

#End Region

#Region " 取消 "

    Private Sub Sub_ACT_取消()
        'メッセージ表示
        If AskMsg.MessageDsp(AskMsg.種別.qあり打消, Common.ProgramName) = Windows.Forms.DialogResult.OK Then
            Call Sub_CLR_Body(False)
            gcn年.Focus()
        End If
        Call ControlSettings.SelectText(Me)
    End Sub

#End Region

#Region " 終了 "
    Private Sub Sub_ACT_終了()
        Me.Close()
    End Sub
#End Region

#Region " 範囲指定 "

    Private Sub Sub_ACT_範囲指定()
        ' Each toggle resets FLG_クリア. Entering range mode disables preview, print and insert;
        ' leaving it clears the anchor and shading and re-enables them together with delete.
        FLG_クリア = False
        If FLG_範囲指定 = False Then
            FLG_範囲指定 = True
            Me.gcbプレビュー.Enabled = False
            Me.gcb印刷.Enabled = False
            Me.gcb挿入.Enabled = False
        Else
            FLG_範囲指定 = False
            Row範囲 = -1
            Col範囲 = -1
            Call Sub_背景色クリア()

            Me.gcbプレビュー.Enabled = True
            Me.gcb印刷.Enabled = True
            Me.gcb挿入.Enabled = True
            Me.gcb削除.Enabled = True
        End If

    End Sub

#End Region

#End Region

End Class

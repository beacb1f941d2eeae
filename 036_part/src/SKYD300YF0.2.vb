' Drives a data-entry and output screen built on MultiRow and InputMan controls. The first header
' block takes date, school and serial fields, and Enter advances through them only when each
' Fnc_CHK_H check passes. Later blocks take a school range for print, preview or Excel output,
' plus a total that a grid of per-row values is edited against. Each action ends by returning to
' the same rest state: cntHead1 enabled, PobjTopControl focused, and the other header blocks and
' the grid disabled. Option Compare Text makes string comparisons here case-insensitive, including
' the Select Case on grid cell names.
Option Compare Text

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsAppBase.SysMsg
Imports ItsControls.ControlSettings
Imports ItsCustom
Imports GrapeCity.Win.MultiRow
Imports System.Data.SqlTypes
Imports ItsPrint
Imports ItsPrint_AR
Imports ItsSearch
Imports ItsEntity
Imports System.Data.SqlClient

Partial Public Class SKYD300YF0
    Inherits System.Windows.Forms.Form

#Region "フォーム関連"
    ''' <summary>
    ''' Fnc_INI_Program returning True means start-up cannot continue. FLG_終了確認不要 is set before
    ''' Close so that Form_FormClosing skips the exit confirmation and disposes directly.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Fnc_INI_Program() Then
                FLG_終了確認不要 = True
                Me.Close()
                Exit Sub
            End If

            'フォームの初期化
            SetIniForm(Me, GcStylePlus1)

            '全般的なセットアップメソッド群
            Sub_INI_Shortcut()

            '画面タイトルなど
            Me.Text = ItsAppBase.Common.FormTitle
            Titlecontainerctrl1.TitleText = CstrTitleText

            'グリッドに色々セット
            Sub_INI_Grid()
            Sub_INI_DisabledColor()

            ' The 初回 mode tells Sub_CLR_Head this is the first clear. The grid is set up
            ' beforehand so that Sub_CLR_Body has rows and styles to reset.
            Sub_CLR_Head(enm画面クリア区分.初回)
            Sub_CLR_Body()
            cntHead1.Enabled = True
            cntButtons.Enabled = True


            'フォームを表示して先頭項目にフォーカスを設定し
            '先頭項目以外のコントロールを使用不能に
            Me.Show()
            Me.Focus()

            ' PobjTopControl is the control that every reset path and a cancelled close return
            ' focus to. Only cntHead1 stays usable until its last field is confirmed.
            PobjTopControl = gcn献立実施年
            PobjTopControl.Focus()
            cntHead2.Enabled = False
            cntHead3.Enabled = False
            cntHead4.Enabled = False
            gmrGrid.Enabled = False

            '全特定コントロール上文字反転
            SelectText(Me)

        Catch ex As Exception
            ' Errors are reported through ErrMsgDsp, and the form stays open in whatever state it
            ' reached.
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form only sees key presses first while KeyPreview is True, which Fnc_ControlPracticable
    ''' sets during processing. Marking them handled here keeps keystrokes away from the controls
    ''' while work runs.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            'フォーム上のキー入力はキャンセルする
            e.Handled = True

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A close already cancelled by another handler is left alone. Otherwise the close either
    ''' disposes at once, when confirmation is waived, or asks the user and, on anything but OK,
    ''' cancels the close and puts focus back on the top field.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If e.Cancel = False Then
                If FLG_終了確認不要 = True Then
                    Call Sub_Dispose()
                Else
                    If AskMsg.MessageDsp(AskMsg.種別.終了確認, ItsAppBase.Common.ProgramName) = DialogResult.OK Then
                        Call Sub_Dispose()
                    Else
                        e.Cancel = True
                        PobjTopControl.Focus()
                    End If
                End If
            End If

        Catch ex As Exception
            'エラーが発生してもフォームを終了する
        End Try

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub
#End Region

#Region "コントロール関連"

#Region "グループコントロール"
    ''' <summary>
    ''' Only cntHead1, cntHead3 and cntHead4 refresh button states on entry, so entering cntHead2
    ''' leaves the buttons as they were.
    ''' </summary>
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntHead1.Enter, cntHead3.Enter, cntHead4.Enter
        Try
            'ボタンの状態を設定
            Sub_SET_Buttom()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region

#Region "ヘッダ１テキストボックス"
    ''' <summary>
    ''' Entering any header-1 field re-evaluates which buttons apply, so the button states follow
    ''' the focused field.
    ''' </summary>
    Private Sub Head1_Controls_Enter(sender As Object, e As EventArgs) Handles gcn献立実施年.Enter, gcn献立実施月.Enter, gcn献立実施日.Enter, gcn学校コード.Enter, gcn食事区分.Enter, gcn献立区分.Enter, gcn連番.Enter
        Try

            'ボタンの状態を設定
            Sub_SET_Buttom()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Sub_ACT_検索 picks its target from ActiveControl, so this relies on the double-clicked box
    ''' holding focus. A chosen school is then written back and re-checked.
    ''' </summary>
    Private Sub Head1_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn学校コード.DoubleClick
        Try
            If Not sender Is gcn学校コード Then Exit Sub
            Sub_ACT_検索()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each Fnc_CHK_H function returns True when the value fails, and focus then stays on the
    ''' failing field. On False, the guide text is reset and focus moves to the next field in the
    ''' fixed order year, month, day, school code, meal class, menu class, serial. For example, a
    ''' valid day moves focus to gcn学校コード.
    ''' </summary>
    Private Sub Head1_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn献立実施年.KeyDown, gcn献立実施月.KeyDown, gcn献立実施日.KeyDown, gcn学校コード.KeyDown, gcn食事区分.KeyDown, gcn献立区分.KeyDown, gcn連番.KeyDown
        Try

            ' Enter is consumed here so that the control's own Enter handling does not also move
            ' focus.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try

                    '献立実施年
                    If sender Is gcn献立実施年 Then
                        If Fnc_CHK_H献立実施年() Then
                            Exit Sub
                        Else
                            gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
                            gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
                            gcn献立実施月.Focus()
                        End If
                    End If

                    '献立実施月
                    If sender Is gcn献立実施月 Then
                        If Fnc_CHK_H献立実施月() Then
                            Exit Sub
                        Else
                            gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
                            gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
                            gcn献立実施日.Focus()
                        End If
                    End If

                    '献立実施日
                    If sender Is gcn献立実施日 Then
                        If Fnc_CHK_H献立実施日() Then
                            Exit Sub
                        Else
                            gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
                            gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
                            gcn学校コード.Focus()
                        End If
                    End If

                    '学校コード
                    If sender Is gcn学校コード Then
                        If Fnc_CHK_H学校コード() Then
                            Exit Sub
                        Else
                            gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
                            gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
                            gcn食事区分.Focus()
                        End If
                    End If

                    '食事区分
                    If sender Is gcn食事区分 Then
                        If Fnc_CHK_H食事区分() Then
                            Exit Sub
                        Else
                            gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
                            gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
                            gcn献立区分.Focus()
                        End If
                    End If

                    '献立区分
                    If sender Is gcn献立区分 Then
                        If Fnc_CHK_H献立区分() Then
                            Exit Sub
                        Else
                            gcf操作案内1.Text = "献立実施日と学校コードを入力して下さい。"
                            gcf操作案内2.Text = "ﾌﾟﾚﾋﾞｭｰ→Ｆ４　　　印刷→Ｆ５      終了→Ｆ１０"
                            gcn連番.Focus()
                        End If
                    End If

                    '連番
                    If sender Is gcn連番 Then
                        '最終項目処理
                        Sub_Head1_最終項目Entter()
                    End If

                Finally
                    ' Finally also runs after the Exit Sub calls above, so text selection is
                    ' refreshed whether or not a check failed.
                    SelectText(Me)
                End Try
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
#End Region


#Region "ヘッダー3テキストボックス"
    ''' <summary>
    ''' Both range boxes run the same search, and Sub_ACT_検索 tells them apart by ActiveControl to
    ''' decide which box receives the chosen school code.
    ''' </summary>
    Private Sub Head3_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gcn印刷範囲FR.DoubleClick, gcn印刷範囲TO.DoubleClick
        Try
            If Not sender Is gcn印刷範囲FR And Not sender Is gcn印刷範囲TO Then Exit Sub

            If sender Is gcn印刷範囲FR Then
                '検索処理実行
                Call Sub_ACT_検索()
            End If

            If sender Is gcn印刷範囲TO Then
                '検索処理実行
                Call Sub_ACT_検索()
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The start code is not validated on Enter; it only moves focus to the end code. The end
    ''' code's Enter runs the header-3 completion step, which covers the range as a whole.
    ''' </summary>
    Private Sub Head3_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn印刷範囲FR.KeyDown, gcn印刷範囲TO.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                e.Handled = True
                Try

                    '開始学校コード
                    If sender Is gcn印刷範囲FR Then
                        gcf操作案内1.Text = "実施日、食事区分、印刷する学校の範囲を入力して下さい。"
                        gcf操作案内2.Text = "終了→Ｆ１０"
                        gcn印刷範囲TO.Focus()
                    End If

                    '終了学校コード
                    If sender Is gcn印刷範囲TO Then
                        '最終項目処理
                        Sub_Head3_最終項目Entter()
                    End If

                Finally
                    SelectText(Me)
                End Try
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

#End Region


#Region "ヘッダー4テキストボックス"
    ''' <summary>
    ''' Enter combined with Alt, Ctrl or Shift is ignored. Only a plain Enter in gcn残菜合計 triggers
    ''' the header-4 completion step.
    ''' </summary>
    Private Sub Head4_Controls_KeyDown(sender As Object, e As KeyEventArgs) Handles gcn残菜合計.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Or e.Alt Or e.Control Or e.Shift Then Exit Sub

            If e.KeyCode = Keys.Enter And Not (e.Alt = True Or e.Control = True Or e.Shift = True) Then
                e.Handled = True
                Try
                    '作成
                    If sender Is gcn残菜合計 Then
                        Sub_Head4_最終項目Entter()
                    End If

                Finally
                    SelectText(Me)
                End Try
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub
#End Region

#Region "グリッドコントロールイベント"
    ''' <summary>
    ''' Button states follow row changes only while FLG_Grid処理中 is set. The flag is cleared when
    ''' focus leaves the grid, so row entries raised while the grid is filled or reset do not touch
    ''' the buttons.
    ''' </summary>
    Private Sub gmrGrid_RowEnter(sender As Object, e As EventArgs) Handles gmrGrid.RowEnter
        Try
            'グリッドの処理中でない時は抜ける
            If Not FLG_Grid処理中 Then Exit Sub

            'ボタンの状態を設定
            Sub_SET_Buttom()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gmrGrid_Leave(sender As Object, e As EventArgs) Handles gmrGrid.Leave
        Try
            FLG_Grid処理中 = False

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validation is skipped when the grid is disabled, and when focus is moving to any button
    ''' other than gcb実行. That lets the user leave through other buttons without being stopped by a
    ''' bad cell.
    ''' </summary>
    Private Sub gmrGrid_CellValidating(sender As Object, e As CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Try
            If gmrGrid.Enabled = False Then Exit Sub
            '実行ボタン以外のボタンへ移るときはチェックをしない
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then
                If Not Me.ActiveControl Is gcb実行 Then Exit Sub
            End If
            ' The flag is set by editingControl_KeyDown after it has already checked the cell on
            ' Enter. It is consumed once here so the check does not run a second time for the same
            ' move.
            If FLG_Gridチェック済 = True Then
                FLG_Gridチェック済 = False
                Exit Sub
            End If
            '現在変更中の内容（変更しなければ、直前の内容）の確定
            gmrGrid.CommitEdit()
            Dim G_No As Integer
            G_No = gmrGrid.CurrentCellPosition.RowIndex

            ' Only gcn水F is checked here, and only while an editing control is open. A True result
            ' cancels validation, keeping the caret in the cell.
            If gmrGrid.CurrentCellPosition.CellName = "gcn水F" Then
                If Not gmrGrid.EditingControl Is Nothing Then
                    If Fnc_CHK_G水F(G_No) Then
                        e.Cancel = True
                        SelectText(Me)
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The same editing control can be shown again for later cells. Removing the handler before
    ''' adding it keeps a single subscription, so editingControl_KeyDown runs once per key.
    ''' </summary>
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        Try
            Dim edit As Control = e.Control
            If edit Is Nothing Then Exit Sub
            RemoveHandler edit.KeyDown, AddressOf editingControl_KeyDown
            AddHandler edit.KeyDown, AddressOf editingControl_KeyDown
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves through the grid by column rules. gcn除外F goes down its own column. gcn水F is
    ''' checked first and then moves to the next cell. gcn残菜量 and gcn率 jump to gcn水F on the next
    ''' row. On the last row, for example row index 4 when RowCount is 5, editing ends and focus
    ''' goes to gcb実行.
    ''' </summary>
    Private Sub editingControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim G_No As Integer
            G_No = gmrGrid.CurrentCellPosition.RowIndex
            Dim cellName = gmrGrid.CurrentCellPosition.CellName
            If e.KeyCode = Keys.Enter Then
                'Gridのチェック済判定
                FLG_Gridチェック済 = True

                e.Handled = True

                '現在変更中の内容（変更しなければ、直前の内容）の確定
                gmrGrid.CommitEdit()

                Select Case cellName
                    Case "gcn除外F"
                        If Not gmrGrid.EditingControl Is Nothing Then
                            If G_No = gmrGrid.RowCount - 1 Then
                                GrapeCity.Win.MultiRow.EditingActions.EndEdit.Execute(gmrGrid)
                                Me.gcb実行.Focus()
                            Else
                                gmrGrid.CurrentCell = Nothing
                                gmrGrid.CurrentCell = gmrGrid.Rows(G_No + 1).Cells("gcn除外F")
                            End If
                        End If
                    Case "gcn水F"
                        'チェック
                        If Not gmrGrid.EditingControl Is Nothing Then
                            If Fnc_CHK_G水F(G_No) Then
                                ' The cell stays put after a failed check, so the flag is cleared
                                ' to make the next real validation run the check again.
                                FLG_Gridチェック済 = False
                                SelectText(Me)
                                Exit Sub
                            Else
                                SelectionActions.MoveToNextCell.Execute(gmrGrid)
                            End If
                        End If

                    Case "gcn残菜量", "gcn率"
                        If Not gmrGrid.EditingControl Is Nothing Then
                            If G_No = gmrGrid.RowCount - 1 Then
                                GrapeCity.Win.MultiRow.EditingActions.EndEdit.Execute(gmrGrid)
                                Me.gcb実行.Focus()
                            Else
                                gmrGrid.CurrentCell = Nothing
                                gmrGrid.CurrentCell = gmrGrid.Rows(G_No + 1).Cells("gcn水F")
                            End If
                        End If

                End Select
            Else
                'Enter以外の時は入力コントロールでのキーの状態を優先する。
                If TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl Or TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl Then
                    Select Case e.KeyCode
                        Case Keys.Up
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveUp.Execute(gmrGrid)
                        Case Keys.Down
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveDown.Execute(gmrGrid)
                        Case Keys.Left
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveLeft.Execute(gmrGrid)
                        Case Keys.Right
                            e.Handled = True
                            GrapeCity.Win.MultiRow.SelectionActions.MoveRight.Execute(gmrGrid)
                    End Select
                End If
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub


#End Region


#End Region

#Region "処理関連"
    ''' <summary>
    ''' No extra shortcut handling is done here; command keys go straight to the base Form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Called from Form_FormClosing on every accepted close; it does no work at present.
    ''' </summary>
    Private Sub Sub_Dispose()

    End Sub

    ''' <summary>コントロールの制御を行う</summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Begin acts as a re-entry guard. If processing is already On, it returns On and changes
        ' nothing. Otherwise it marks processing On, disables the buttons, turns on KeyPreview so
        ' Form_KeyDown swallows keys, and shows the wait cursor.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then Return ProcessState.On

            '処理実行可にする
            _ProcessState = ProcessState.On

            'ボタンのコントロールを無効
            cntButtons.Enabled = False
            Me.KeyPreview = True

            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()

        ElseIf enmMode = ProcessMode.End Then

            Me.Cursor = Cursors.Default
            cntButtons.Enabled = True
            ' DoEvents runs while KeyPreview is still True, so keystrokes queued during the work
            ' reach Form_KeyDown and are discarded before normal key routing resumes.
            Application.DoEvents()

            Me.KeyPreview = False
            _ProcessState = ProcessState.Off

        End If

        ' Both a successful Begin and an End return Off. Only a Begin while already busy returns
        ' On, which callers can treat as "do not start".
        Return ProcessState.Off

    End Function


    ''' <summary>
    ''' Each branch opens the school list into an FDSCHOOLHD record. Only a DataExists result copies
    ''' SCHCODE into the focused box. Only the header school code is re-validated afterwards; the
    ''' range boxes just take the value. If none of the three boxes is active, nothing is searched.
    ''' </summary>
    Private Sub Sub_ACT_検索()

        Dim enmReturn As Returns_Search = 1

        '学校コード
        If Me.ActiveControl Is gcn学校コード Then
            Using cll学校 As New FDSCHOOLHD
                Using cllSearch As New ItsSearch.Search
                    enmReturn = cllSearch.search学校一覧(cll学校)
                End Using
                If enmReturn = Returns_Search.DataExists Then
                    gcn学校コード.Value = cll学校.SCHCODE
                    Fnc_CHK_H学校コード()
                End If
            End Using
            '印刷範囲
        ElseIf Me.ActiveControl Is gcn印刷範囲FR Then
            Using cll学校 As New FDSCHOOLHD
                Using cllSearch As New ItsSearch.Search
                    enmReturn = cllSearch.search学校一覧(cll学校)
                End Using
                If enmReturn = Returns_Search.DataExists Then
                    gcn印刷範囲FR.Value = cll学校.SCHCODE
                End If
            End Using

            '印刷範囲TO
        ElseIf Me.ActiveControl Is gcn印刷範囲TO Then
            Using cll学校 As New FDSCHOOLHD
                Using cllSearch As New ItsSearch.Search
                    enmReturn = cllSearch.search学校一覧(cll学校)
                End Using
                If enmReturn = Returns_Search.DataExists Then
                    gcn印刷範囲TO.Value = cll学校.SCHCODE
                End If
            End Using

        End If

        SelectText(Me)
    End Sub

    ''' <summary>
    ''' Loading runs in three ordered steps, and any failure stops it with the same 処理失敗 message.
    ''' Fnc_DB_Get実施人員 signals failure with True, and Fnc_DB_Get最小献立コード with -1. The detail step
    ''' distinguishes no data from error.
    ''' </summary>
    Private Sub Sub_ACT_読込()

        If Fnc_DB_Get実施人員() Then
            SysMsg.MessageID = ID.処理失敗
            SysMsg.MessageItem1 = "読込"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Exit Sub
        Else
            gcn実施人員.Value = Pint実施人員
        End If

        Dim int献立コード As Integer = 0
        Dim str献立名 As String = String.Empty
        If Fnc_DB_Get最小献立コード(int献立コード, str献立名) = -1 Then
            SysMsg.MessageID = ID.処理失敗
            SysMsg.MessageItem1 = "読込"
            SysMsg.MessageItem2 = Common.ProgramName
            SysMsg.MessageDsp()
            Exit Sub
        Else
            gcn献立コード.Value = int献立コード
            ' The trimmed name is split by StrMidB into positions 1–40 and 41–80 across the two
            ' labels. For example, a 50-position name shows 40 in the first label and the last 10
            ' in the second.
            gct献立名1.Text = StrMidB(str献立名.TrimEnd, 1, 40)
            gct献立名2.Text = StrMidB(str献立名.TrimEnd, 41, 40)
        End If

        Dim enmResult As Returns = Fnc_DB_Get献立明細()

        Select Case enmResult

            Case Returns.Succeed

            ' No matching detail clears the body and sends the user back to the year field to
            ' re-enter the key.
            Case Returns.NoData
                '実施日の入力へ
                Sub_CLR_Body()
                gcn献立実施年.Focus()
                gcf操作案内1.Text = "一致するデータがありません。   再入力"
                Exit Sub
            Case Else
                SysMsg.MessageID = ID.処理失敗
                SysMsg.MessageItem1 = "読込"
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()
                Exit Sub

        End Select

    End Sub

    ''' <summary>
    ''' Output runs only when the header-3 check succeeds. Focus moves to the export button and the
    ''' guide shows 処理中 before the query. Refresh paints that before the long-running work starts.
    ''' </summary>
    Private Sub Sub_ACT_Excel出力()

        'ヘッダー３チェック
        If Fnc_CHK_Head3() = Returns.Succeed Then

            gcbExcel出力.Focus()

            gcf操作案内1.Text = "処理中..."
            gcf操作案内2.Text = String.Empty
            Me.Refresh()

            Try

                Using cll残菜按分表 As New DataTable

                    ' The DataTable is filled by Fnc_DB_Get残菜按分表 and lives only inside this Using,
                    ' so it is released once the export or message is done.
                    Select Case Fnc_DB_Get残菜按分表(cll残菜按分表)

                        Case Returns.Succeed

                            Using cllExcel As New SKYD300Y_EC0

                                Dim clsヘッダー As New SKYD300Y_EC0.clsヘッダー

                                Dim enmResult As Returns = cllExcel.Export(clsヘッダー, cll残菜按分表)

                                If enmResult Then
                                    '出力に失敗しました。
                                End If

                            End Using

                        Case Returns.NoData
                            gcf操作案内1.Text = "一致するデータがありません。   再入力"
                            gcf操作案内2.Text = "終了→Ｆ１０"
                            Me.Refresh()

                        Case Else
                            SysMsg.MessageID = ID.処理失敗
                            SysMsg.MessageItem1 = "出力データの読込"
                            SysMsg.MessageDsp()

                    End Select

                End Using

            Finally
                gcf操作案内1.Text = String.Empty
                gcf操作案内2.Text = String.Empty

                If cntHead1.Enabled = False And _
                   cntHead3.Enabled = False And _
                   cntHead4.Enabled = False And _
                   FLG_Grid処理中 = False Then

                    chk合計作成.Checked = False

                Else

                    '##### ST 再出力対応-E S C処理 #####
                    'Excel出力後もValidationが掛かりエラーとなっていた為、ヘッダーの処理を追加
                    Sub_CLR_Head(enm画面クリア区分.印刷後)

                    cntHead1.Enabled = True
                    PobjTopControl.Focus()
                    cntHead2.Enabled = False
                    cntHead3.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False
                    '##### ED 再出力対応-E S C処理 #####

                End If

            End Try

        End If

        '全テキストボックスの文字選択状態
        SelectText(Me)

    End Sub

    '----------------------------------------------------------------
    ' 機能      : 印刷処理
    '----------------------------------------------------------------
    Private Sub Sub_ACT_リスト(ByVal enm印刷区分 As PrintOpen.PrintMode)

        'ヘッダー３チェック
        If Fnc_CHK_Head3() = Returns.Succeed Then

            If enm印刷区分 = PrintOpen.PrintMode.Preview Then
                gcbプレビュー.Focus()
            Else
                gcb印刷.Focus()
            End If

            gcf操作案内1.Text = "処理中..."
            gcf操作案内2.Text = String.Empty
            Me.Refresh()

            Try

                Using cll残菜按分表 As New DataTable

                    Select Case Fnc_DB_Get残菜按分表(cll残菜按分表)

                        Case Returns.Succeed
                            ' When Fnc_Print returns True, Exit Sub leaves early. The Finally
                            ' below still resets the guide text and screen state, but the closing
                            ' SelectText is skipped.
                            If Fnc_Print(enm印刷区分, cll残菜按分表) Then
                                Exit Sub
                            End If

                        Case Returns.NoData
                            gcf操作案内1.Text = "一致するデータがありません。   再入力"
                            gcf操作案内2.Text = "終了→Ｆ１０"
                            Me.Refresh()

                        Case Else
                            SysMsg.MessageID = ID.処理失敗
                            SysMsg.MessageItem1 = "印刷データの読込"
                            SysMsg.MessageDsp()

                    End Select

                End Using

            Finally
                gcf操作案内1.Text = String.Empty
                gcf操作案内2.Text = String.Empty

                If cntHead1.Enabled = False And _
                   cntHead3.Enabled = False And _
                   cntHead4.Enabled = False And _
                   FLG_Grid処理中 = False Then
                    chk合計作成.Checked = False

                Else

                    Sub_CLR_Head(enm画面クリア区分.印刷後)

                    cntHead1.Enabled = True
                    PobjTopControl.Focus()
                    cntHead2.Enabled = False
                    cntHead3.Enabled = False
                    cntHead4.Enabled = False
                    gmrGrid.Enabled = False

                End If

                ' Pint処理区分 is reset to 0 after every print attempt, whatever its outcome.
                Pint処理区分 = 0

            End Try

        End If

        '全テキストボックスの文字選択状態
        SelectText(Me)

    End Sub

    '----------------------------------------------------------------
    ' 機能      : 更新処理
    '----------------------------------------------------------------
    Private Sub Sub_ACT_更新(ByVal int画面クリア区分 As enm画面クリア区分)
        gcf操作案内1.Text = "処理中..."
        gcf操作案内2.Text = String.Empty

        ' Fnc_DB_Set献立明細ファイル returns True on failure, which only shows the 更新失敗 message. The
        ' screen is cleared in both cases, in the mode the caller passes in.
        If Fnc_DB_Set献立明細ファイル() Then
            SysMsg.MessageID = ID.更新失敗
            SysMsg.MessageDsp()
        End If

        gcf操作案内1.Text = String.Empty
        gcf操作案内2.Text = String.Empty

        '##### ST 再出力対応-E S C処理 #####
        Sub_CLR_Head(int画面クリア区分)
        Sub_CLR_Body()
        cntHead1.Enabled = True
        PobjTopControl.Focus()
        cntHead2.Enabled = False
        cntHead3.Enabled = False
        cntHead4.Enabled = False
        gmrGrid.Enabled = False
        '##### ED 再出力対応-E S C処理 #####

        '全テキストボックスの文字選択状態
        SelectText(Me)

    End Sub

    Private Sub Sub_ACT_再計算()
        ' Recalculation runs only after the body check passes. The apportioning step is skipped
        ' when gcn残菜合計 is blank or 0, leaving the grid values as entered.
        If Fnc_CHK_Body() = Returns.Succeed Then
            '残菜量率按分の計算前に、合計数値が入力されているかチェック
            If ObjToDec(gcn残菜合計.Value) <> 0 Then
                Call Sub_CALC_残菜量_合計按分()
            End If

            ' Focus returns to gcn水F on the first row, so the grid must hold at least one row at
            ' this point.
            gmrGrid.CurrentCell = gmrGrid.Rows(0).Cells("gcn水F")
            SelectText(Me)
        End If

    End Sub

    Private Sub Sub_ACT_取消()
        ' Only an OK answer clears the header in 取消 mode and the body, then returns to the
        ' header-1 rest state. Text selection is refreshed whichever answer is given.
        If AskMsg.MessageDsp(AskMsg.種別.取消確認, Common.ProgramName) = System.Windows.Forms.DialogResult.OK Then
            Sub_CLR_Head(enm画面クリア区分.取消)
            Sub_CLR_Body()
            cntHead1.Enabled = True
            PobjTopControl.Focus()
            cntHead2.Enabled = False
            cntHead3.Enabled = False
            cntHead4.Enabled = False
            gmrGrid.Enabled = False
        End If

        '全テキストボックスの文字選択状態
        SelectText(Me)

    End Sub

#End Region

End Class

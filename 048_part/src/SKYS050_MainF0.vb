' Maintains the composition of a compound food: a header food code, an optional reference food
' whose composition can be copied, and a grid of up to fifty component food codes with blend
' rates, all read, saved, deleted and paged through with stored procedures. Entering or searching
' a header code checks it against the food master and reads its existing composition. The form
' then moves either to the grid (data exists, Modify) or to the reference code (new data, Insert
' or Reuse). Each grid cell check refreshes the component name, allergy highlight, rate-cell lock
' and the total shown outside the grid. Every button and key action runs inside a
' Fnc_ControlPracticable Begin/End pair, so one action cannot start while another is still
' running.
Option Compare Text

Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch

Imports GrapeCity.Win.Common
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Containers
Imports GrapeCity.Win.Components
Imports GrapeCity.Win.PlusPak

Public Class SKYS050_MainF0

#Region " 定　数 "

    Private Enum Enm読込区分
        カレントコード = 0
        前コード = 1
        次コード = 2
    End Enum

#Region " エラーTag値　定数 "

    Private Const CintTagErr_数値コード = -9
    Private Const CdecTagErr_数量金額 As Decimal = -999999999.99D

#End Region

    ''' <summary>
    ''' Fixed row count of the grid; the validation, total and save loops index rows 0 to 49
    ''' directly, so the grid's data source must hold at least this many rows when they run.
    ''' </summary>
    Private Const CintMax行 As Integer = 50
    ''' <summary>
    ''' Written into the name column when a component code is not found in the food master, so an
    ''' unknown code shows a row of full-width question marks instead of a blank.
    ''' </summary>
    Private Const CstrErr名 As String = "？？？？？？？？？？？？？？？？？？？？？"

    ''' <summary>
    ''' Control that receives focus after startup and after a confirmed cancel; set to the header
    ''' food code box during Form_Load.
    ''' </summary>
    Private PobjTopControl As Control

    ' グリッド列名
    Private Class GridCell名
        ''' <summary>
        ''' Cell names in the MultiRow template, used to address cells and to match
        ''' CurrentCellPosition.CellName; Option Compare Text makes those matches case-insensitive.
        ''' </summary>
        Public Const 食品コード As String = "gctB食品コード"
        Public Const 食品名 As String = "gcrB食品名"
        Public Const 配合率 As String = "gcnB配合率"
    End Class

    ''' <summary>
    ''' Column names of the DataTable bound to the grid; Fnc_Create_GridDataTable builds exactly
    ''' these three, and Fnc_SET_GridColumns strips every other column from a read result.
    ''' </summary>
    Private Class GridDT列名
        Public Const 食品コード As String = "BUNKOCODE"
        Public Const 食品名 As String = "BUNNAME"
        Public Const 配合率 As String = "BUNGANYUU"
    End Class

#Region " 画面戻り値定数定義 "

    ''' <summary>
    ''' Message text shown by Fnc_CHK_H食品コード when the composition lookup for the header code fails
    ''' with an error rather than no data.
    ''' </summary>
    Private Const CSTERR01 = "食品コードなし再入力"

#End Region

#End Region

#Region " 共　通　処　理　部 "

    Const CstrPGNAME As String = "食品配合作成"

    ''' <summary>
    ''' Error and default colours applied by Sub_SET_CtrlColor; the Tag pair records the colours
    ''' most recently applied there.
    ''' </summary>
    Private Color_Err_BackColor As System.Drawing.Color = System.Drawing.Color.Yellow
    Private Color_Err_ForeColor As System.Drawing.Color = System.Drawing.Color.Red
    Private Color_Def_BackColor As System.Drawing.Color = System.Drawing.Color.White
    Private Color_Def_ForeColor As System.Drawing.Color = System.Drawing.Color.Black
    Private Color_Tag_BackColor As System.Drawing.Color
    Private Color_Tag_ForeColor As System.Drawing.Color

    ' 処理区分　定数宣言
    Private Penm処理区分 As Program.ExecuteMode

    ''' <summary>
    ''' Set by the grid editor's Enter handling after it has already checked the cell, so the
    ''' CellValidating that follows the move skips a second check; CellValidating clears it on first
    ''' use.
    ''' </summary>
    Private FLG_Gridチェック済 As Boolean
    ''' <summary>
    ''' Lets Form_FormClosing close without the end-of-program confirmation when startup fails.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False

#End Region

    ''' <summary>
    ''' Startup hook consulted by Form_Load; a result other than Error_Success marks a startup error
    ''' and closes the form.
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns
        Return SysConst.Returns.Error_Success
    End Function

    '起動時処理
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            '初期処理
            If Fnc_INI_Program() <> SysConst.Returns.Error_Success Then
                ' Set before Close so the FormClosing handler raised by Close skips the
                ' confirmation dialog.
                FLG_起動エラー = True
                Me.Close()
            End If

            ' フォーム共通設定
            ControlSettings.SetIniForm(Me, GcStylePlus1)

            ' デフォルトボタン、キャンセルボタン設定
            Sub_INI_Shortcut()

            ' フォームタイトル   [SKX000] [PG名称] 処理名
            Text = CstrPGNAME

            ' Grid定義の読込
            Sub_INI_Grid()

            'DisabledBackColor色設定
            Sub_INI_DisabledColor()

            ' Head部クリア
            Sub_CLR_Head(True)

            ' Body部クリア
            Sub_CLR_Body()

            ' 操作可否設定
            cntHead.Enabled = True
            ' The grid stays disabled until a header code has been accepted; the header is the
            ' only input open at start.
            cntButtons.Enabled = True
            gmrGrid.Enabled = False

            ' フォーム表示
            Me.Show()

            ' フォーカス設定
            Me.Focus()
            ' Recorded before any branch so a later cancel can refocus the header code box.
            Me.PobjTopControl = Me.gctH食品コード

            ' A caller can preset IN_食品コード before showing the form; the code is then loaded
            ' exactly as if typed and confirmed with Enter. In VB a Nothing string compares equal
            ' to String.Empty, so an unset property takes the Else branch.
            If Me.IN_食品コード <> String.Empty Then
                Me.gctH食品コード.Text = Me.IN_食品コード
                Me.Sub_PressEnter_H食品コード()
            Else
                PobjTopControl.Focus()
            End If

            ' テキスト全選択
            ControlSettings.SelectText(Me)

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

#Region " コントロールフォーカス時処理 "

    '画面制御
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Key events reach the form itself mainly while Fnc_ControlPracticable has KeyPreview
            ' on, so marking them handled drops keystrokes typed during a running action.
            e.Handled = True

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try
    End Sub

    '画面制御
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Another handler may already have vetoed the close; nothing more is done then.
            If e.Cancel = True Then
                Exit Sub
            End If

            ' 起動エラーがある場合は確認なしでクローズする
            If FLG_起動エラー = True Then
                Sub_Dispose()
                Exit Sub
            End If

            ' Asks for confirmation of ending the program; any answer other than OK keeps the form
            ' open.
            If AskMsg.MessageDsp(AskMsg.種別.PgEnd, Common.ProgramName) <> DialogResult.OK Then
                e.Cancel = True
                Exit Sub
            End If

            ' Any exception in this handler is swallowed, so an error here never blocks or reports
            ' the close.
            Sub_Dispose()

        Catch ex As Exception


        End Try
    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

#End Region

#Region " コントロールフォーカス時処理 "

    ''' <summary>
    ''' The Select Case on the theme state has no branches, so a style change has no effect here.
    ''' </summary>
    Private Sub GcStylePlus1_StyleChanged(ByVal sender As System.Object, ByVal e As GrapeCity.Win.Components.StyleChangedEventArgs) Handles GcStylePlus1.StyleChanged
        Try

            Select Case e.ThemeState

            End Select

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region " コントロール　テキストボックス等　フォーカス時処理 "

    'コントロールフォーカス制御
    Private Sub Panel_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntGkei.Enter, cntHead.Enter
        ' Shared Enter handler for the header and total containers; it refreshes button
        ' availability for the area just entered.
        Try

            'ボタン制御
            Call Sub_SET_Buttom()

            ' Header editors that accept IME input are switched to single-conversion sentence
            ' mode; a failure of SetImeSentenceMode is ignored so it cannot interrupt focus
            ' changes.
            If sender Is cntHead Then
                Try
                    '半角入力用(SetImeSentenceModeの処理中エラー発生のため)
                    If Me.ActiveControl IsNot Nothing AndAlso
                       TypeOf Me.ActiveControl Is GrapeCity.Win.Editors.EditBase AndAlso
                       Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                        Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, ImeSentenceMode.SingleConversion)
                    End If
                Catch ex As Exception
                    '処理なし
                End Try
            End If

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    'コントロールフォーカス制御
    Private Sub Head_Controls_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gctH食品コード.Enter, gctH参照コード.Enter
        ' Sub_SET_Buttom disables 取消 while the header is active; entering the reference code turns
        ' it on so a new entry can be abandoned before the grid opens.
        If sender Is gctH参照コード Then
            'ボタン制御
            gcb取消.Enabled = True
        End If
        Try
            '半角入力用(SetImeSentenceModeの処理中エラー発生のため)
            If Me.ActiveControl IsNot Nothing AndAlso
               TypeOf Me.ActiveControl Is GrapeCity.Win.Editors.EditBase AndAlso
               Me.ActiveControl.ImeMode <> ImeMode.Disable Then
                ' Same single-conversion IME setting as Panel_Enter, applied per control; errors
                ' are ignored on purpose.
                Me.GcIme1.SetImeSentenceMode(Me.ActiveControl, ImeSentenceMode.SingleConversion)
            End If
        Catch ex As Exception
            '処理なし
        End Try
    End Sub

    '検索画面表示
    Private Sub Head_Controls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gctH食品コード.DoubleClick,
                                                                                                   gctH参照コード.DoubleClick
        Try

            ' Double-click on either header code opens the food search; Sub_ACT_一覧表 itself decides
            ' which box receives the result by checking which one is enabled.
            If sender Is gctH食品コード Or sender Is gctH参照コード Then
            Else
                Exit Sub
            End If

            ' Busy guard: if another action still holds the state, the double-click is dropped,
            ' and End is called only by the action that won Begin.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_一覧表(True)

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    '検索画面表示
    Private Sub Head_Controls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gctH食品コード.KeyDown,
                                                                                                                   gctH参照コード.KeyDown
        Try

            ' Only a bare Enter confirms a header code; Enter with Alt, Ctrl or Shift and all
            ' other keys fall through to normal handling.
            If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And e.Shift = False Then
            Else
                Exit Sub
            End If

            ' Marked handled before the busy check so the Enter never reaches the control, even
            ' when the action is skipped.
            e.Handled = True

            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                If sender Is gctH食品コード Then
                    Me.Sub_PressEnter_H食品コード()

                ElseIf sender Is gctH参照コード Then
                    Me.Sub_PressEnter_H参照コード()

                End If

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    'コントロールフォーカス制御
    Private Sub gmrGrid_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gmrGrid.Enter
        ' Entering the grid switches the buttons to their detail-area state, where register and
        ' cancel are available.
        Try
            'ボタン制御
            Call Sub_SET_Buttom()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region " MultiRow処理 "

    ''' <summary>
    ''' Checks a grid cell as the user leaves it. The check is skipped when focus is moving to a
    ''' button, because register runs Fnc_CHK_Grid over all rows anyway, and skipped once right
    ''' after the editor's Enter handling has already checked the cell.
    ''' </summary>
    Private Sub gmrGrid_CellValidating(ByVal sender As System.Object, ByVal e As GrapeCity.Win.MultiRow.CellValidatingEventArgs) Handles gmrGrid.CellValidating
        Dim intRIndex As Integer

        Try
            If TypeOf Me.ActiveControl Is GrapeCity.Win.Buttons.GcButton Then
                Exit Sub
            End If
            If FLG_Gridチェック済 Then
                FLG_Gridチェック済 = False
                Exit Sub
            End If
            ' Commits the editor text to the bound row first, because both checks read cell or row
            ' values rather than the editing control.
            Me.gmrGrid.CommitEdit()
            intRIndex = Me.gmrGrid.CurrentCellPosition.RowIndex
            Select Case Me.gmrGrid.CurrentCellPosition.CellName
                Case GridCell名.食品コード
                    If Me.gmrGrid.EditingControl IsNot Nothing Then
                        ' Passes blnSet False, so the component name is not looked up again here;
                        ' only the allergy colour, rate lock and total are refreshed.
                        If Me.Fnc_CHK_B食品コード(intRIndex, False) <> SysConst.Returns.Error_Success Then
                            ' チェック処理内でMsgBoxでキーを吸収する
                            '   そのため、ハンドルをこの処理で行わないと、キーが伝達されカーソルがセルを無視して移動する
                            e.Cancel = True
                            ControlSettings.SelectText(Me)
                        End If
                    End If

                ' Fnc_CHK_B配合率 corrects out-of-range rates instead of rejecting them, so this
                ' branch only cancels if that function's result changes.
                Case GridCell名.配合率
                    If Me.gmrGrid.EditingControl IsNot Nothing Then
                        If Me.Fnc_CHK_B配合率(intRIndex) <> SysConst.Returns.Error_Success Then
                            ' チェック処理内でMsgBoxでキーを吸収する
                            '   そのため、ハンドルをこの処理で行わないと、キーが伝達されカーソルがセルを無視して移動する
                            e.Cancel = True
                            ControlSettings.SelectText(Me)
                        End If
                    End If

            End Select
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ' すべてのテキストにした。
    Private Sub gmrGrid_EditingControlShowing(ByVal sender As System.Object, ByVal e As GrapeCity.Win.MultiRow.EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        ' MultiRow reuses editing controls, so the handlers are removed before being added again;
        ' without the removal each edit would attach one more copy and fire the key handling
        ' repeatedly.
        Try
            Dim objControl As Control = e.Control
            If objControl IsNot Nothing Then
                RemoveHandler objControl.KeyDown, AddressOf editingControl_KeyDown
                AddHandler objControl.KeyDown, AddressOf editingControl_KeyDown

                RemoveHandler objControl.DoubleClick, AddressOf editingControl_DoubleClick
                AddHandler objControl.DoubleClick, AddressOf editingControl_DoubleClick

            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a component code cell opens the food search and keeps focus on the code cell
    ''' afterwards (blnNext False); other cells ignore the double-click.
    ''' </summary>
    Private Sub editingControl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim intRIndex As Integer

        intRIndex = Me.gmrGrid.CurrentCellPosition.RowIndex
        Select Case Me.gmrGrid.CurrentCellPosition.CellName
            Case GridCell名.食品コード
                If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                    Exit Sub
                End If

                Try
                    Call Sub_ACT_一覧表(False)

                Finally

                    Call Fnc_ControlPracticable(ProcessMode.End)

                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Handles keys inside the grid's editing control. Enter commits and checks the current cell,
    ''' then moves on; arrow keys in text and number editors move between cells instead of moving
    ''' the caret.
    ''' </summary>
    Private Sub editingControl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim intRIndex As Integer
        Dim strCellName As String
        Dim strBuncd As String

        Try
            intRIndex = Me.gmrGrid.CurrentCellPosition.RowIndex
            strCellName = Me.gmrGrid.CurrentCellPosition.CellName
            If e.KeyCode = Keys.Enter Then
                ' Set before committing so the CellValidating raised by the move below does not
                ' check the same cell a second time.
                Me.FLG_Gridチェック済 = True
                e.Handled = True
                Me.gmrGrid.CommitEdit()
                Select Case strCellName
                    Case GridCell名.食品コード
                        strBuncd = SysValope.ObjToStr(Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.食品コード).Value)
                        If Me.gmrGrid.EditingControl IsNot Nothing Then
                            ' Enter on an empty component code opens the food search, which fills
                            ' the code and moves to the rate cell of the same row.
                            If strBuncd = String.Empty Then
                                Me.Sub_ACT_一覧表(True)
                            Else
                                ' blnSet True refreshes the component name from the food master
                                ' before the cursor moves on.
                                If Me.Fnc_CHK_B食品コード(intRIndex, True) <> SysConst.Returns.Error_Success Then
                                    ControlSettings.SelectText(Me)
                                    Exit Sub
                                End If
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                            End If
                        End If

                    Case GridCell名.配合率
                        If Me.gmrGrid.EditingControl IsNot Nothing Then
                            If Me.Fnc_CHK_B配合率(intRIndex) <> SysConst.Returns.Error_Success Then
                                ControlSettings.SelectText(Me)
                                Exit Sub
                            End If
                            ' Row 49 is the last of the CintMax行 rows; Enter on its rate cell
                            ' stays in place rather than leaving the grid. The flag set above then
                            ' stays on until the next CellValidating, which it skips.
                            If intRIndex <> 49 Then
                                GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(Me.gmrGrid)
                            End If
                        End If

                End Select
            ElseIf TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcTextBoxEditingControl Or
                   TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl Then
                ' Arrow keys are taken over only for the InputMan text and number editing
                ' controls; other editors keep their own arrow behaviour.
                Select Case e.KeyCode
                    Case Keys.Up
                        e.Handled = True
                        GrapeCity.Win.MultiRow.SelectionActions.MoveUp.Execute(Me.gmrGrid)
                    Case Keys.Down
                        e.Handled = True
                        GrapeCity.Win.MultiRow.SelectionActions.MoveDown.Execute(Me.gmrGrid)
                    Case Keys.Left
                        e.Handled = True
                        GrapeCity.Win.MultiRow.SelectionActions.MoveLeft.Execute(Me.gmrGrid)
                    Case Keys.Right
                        e.Handled = True
                        GrapeCity.Win.MultiRow.SelectionActions.MoveRight.Execute(Me.gmrGrid)
                End Select
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub

    '[オーバーライド重要]
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region " ボタン・イベント "

    ''' <summary>
    ''' Function keys are acted on only while this form is the active form, so keys pressed in the
    ''' modal Excel dialog do not trigger this screen's buttons. Each key works by clicking the
    ''' matching button, so the button's own busy guard applies.
    ''' </summary>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F1
                    Me.gcb次表示.PerformClick()
                Case Keys.F2
                    Me.gcb前表示.PerformClick()
                Case Keys.F3
                    Me.gcbエクセル出力.PerformClick()
                Case Keys.F6
                    Me.gcb登録.PerformClick()
                Case Keys.F7
                    Me.gcb削除.PerformClick()
                Case Keys.F9
                    Me.gcb取消.PerformClick()
                Case Keys.F10
                    ' Records that this F10 is already being handled, so ProcessKeyPreview does
                    ' not close the form a second time for the same key.
                    isF10_Processed = True
                    Me.gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the composition of the code after the current header code; paging uses whatever text
    ''' is in the header code box.
    ''' </summary>
    Private Sub gcb次表示_Click(sender As Object, e As EventArgs) Handles gcb次表示.Click

        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_前後(Enm読込区分.次コード)

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try
    End Sub

    Private Sub gcb前表示_Click(sender As Object, e As EventArgs) Handles gcb前表示.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_前後(Enm読込区分.前コード)

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Validates and saves the grid; see Sub_ACT_登録 for the total-rate confirmations.
    ''' </summary>
    Private Sub gcb登録_Click(sender As Object, e As EventArgs) Handles gcb登録.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_登録()

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try
    End Sub
    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_取消()

            Finally

                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try

    End Sub


    Private Sub gcb削除_Click(sender As Object, e As EventArgs) Handles gcb削除.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_削除()

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Exit is not wrapped in the busy guard, so it can be reached while another action runs;
    ''' closing still asks for confirmation in FormClosing.
    ''' </summary>
    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            Call Sub_ACT_終了()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try
    End Sub

    Private Sub gcbエクセル出力_Click(sender As Object, e As EventArgs) Handles gcbエクセル出力.Click
        Try
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then
                Exit Sub
            End If

            Try
                Call Sub_ACT_Excel出力()

            Finally
                Call Fnc_ControlPracticable(ProcessMode.End)

            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try

    End Sub
#End Region

#Region " F10 Bug Fix.. "

    ''' <summary>
    ''' Set by the shortcut handler when its own F10 mapping has already started the exit, and
    ''' cleared after every key preview so it suppresses at most one message.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    ''' <summary>
    ''' Catches F10 messages (message number 260) that reach the form's key preview without going
    ''' through the shortcut handler and ends the program for them. The flag is reset on every call,
    ''' whatever the key, so a handled F10 suppresses only the next preview.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        If m.WParam = CType(Keys.F10, IntPtr) _
              AndAlso isF10_Processed = False _
              AndAlso m.Msg = 260 Then
            Call Sub_ACT_終了()
        End If
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

    ''' <summary>
    ''' Cleanup hook called from FormClosing before the form closes; it has no body.
    ''' </summary>
    Private Sub Sub_Dispose()
    End Sub

    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum

    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum

    Private _ProcessState As ProcessState
    ''' <summary>
    ''' Reentrancy guard for user actions. Begin returns On if an action is already running, and the
    ''' caller must then exit without calling End. Otherwise it claims the state, turns on
    ''' KeyPreview so Form_KeyDown swallows keys and shows the wait cursor. End pumps pending
    ''' messages with DoEvents while KeyPreview is still on, so keys queued during the action are
    ''' discarded, then releases the state. Every caller calls End in a Finally so an exception
    ''' cannot leave the form locked.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        If enmMode = ProcessMode.Begin Then
            ' 処理開始時
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On
            End If

            _ProcessState = ProcessState.On
            Me.KeyPreview = True
            Me.Cursor = Cursors.WaitCursor
            ' Refresh paints the wait cursor and state before the long-running work starts on the
            ' UI thread.
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            ' 処理終了時
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function

#Region " 判定処理 "
    ''' <summary>
    ''' Confirms the header food code. An empty code opens the food search instead, and choosing a
    ''' food calls back into this method. A valid code has its composition read: a count of 0 means
    ''' new data and moves to the reference code box, otherwise the existing rows are in the grid
    ''' and editing starts in Modify mode at row 0.
    ''' </summary>
    Private Sub Sub_PressEnter_H食品コード()
        Dim strHinCD As String
        Dim intKensu As Integer

        Try
            strHinCD = SysValope.ObjToStr(Me.gctH食品コード.Text)
            intKensu = 0
            If strHinCD = String.Empty Then
                Call Sub_ACT_一覧表(True)
                Exit Sub
            End If
            ' Fnc_CHK_H食品コード shows its own message on failure, so nothing more is done here in
            ' that case.
            If Me.Fnc_CHK_H食品コード() = SysConst.Returns.Error_Success Then
                ' カレントコード reads the entered code itself and leaves the header fields as typed;
                ' intKensu receives the procedure's output count.
                Select Case Me.Fnc_DB_Read食品分解(Enm読込区分.カレントコード, strHinCD, intKensu)
                    Case SysConst.Returns.Error_Success
                        If intKensu = 0 Then
                            Me.Penm処理区分 = Program.ExecuteMode.Insert
                            Me.gctH参照コード.Enabled = True
                            Me.gctH参照コード.Focus()
                            Me.gctH食品コード.Enabled = False
                        Else
                            Me.Penm処理区分 = Program.ExecuteMode.Modify
                            Me.gmrGrid.Enabled = True
                            Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                            Me.gmrGrid.Focus()
                            Me.cntHead.Enabled = False
                        End If
                    ' No data is treated like a new composition, except the mode set by
                    ' Fnc_CHK_H食品コード is kept as it is.
                    Case SysConst.Returns.Error_NoData
                        Me.gctH参照コード.Enabled = True
                        Me.gctH参照コード.Focus()
                        Me.gctH食品コード.Enabled = False

                    Case Else
                        SysMsg.MessageID = SysMsg.ID.Ams2013
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()

                End Select
            End If

        Finally
            ' Runs even after an early exit so the focused text is always selected for overtyping.
            ControlSettings.SelectText(Me)

        End Try

    End Sub

    ''' <summary>
    ''' Confirms the optional reference code. An empty code skips the read and opens the grid in the
    ''' mode already set. A code with an existing composition loads that composition into the grid
    ''' as a starting point (Reuse), and the header code stays as entered because the read is a
    ''' カレントコード read. A code without one is cleared and the entry continues as Insert.
    ''' </summary>
    Private Sub Sub_PressEnter_H参照コード()
        Dim strSknCD As String
        Dim intKensu As Integer

        Try
            strSknCD = SysValope.ObjToStr(Me.gctH参照コード.Text)
            intKensu = 0
            If strSknCD = String.Empty Then
            Else
                Select Case Me.Fnc_DB_Read食品分解(Enm読込区分.カレントコード, strSknCD, intKensu)
                    Case SysConst.Returns.Error_Success
                        If intKensu = 0 Then
                            Me.gctH参照コード.Text = String.Empty
                            Me.Penm処理区分 = Program.ExecuteMode.Insert
                        Else
                            Me.Penm処理区分 = Program.ExecuteMode.Reuse

                        End If

                    Case SysConst.Returns.Error_NoData
                        Me.gctH参照コード.Text = String.Empty
                        Me.Penm処理区分 = Program.ExecuteMode.Insert

                    Case Else
                        SysMsg.MessageID = SysMsg.ID.Ams2013
                        SysMsg.MessageItem1 = "読込"
                        SysMsg.MessageDsp()
                        ' A read error leaves focus in the header; every other path falls through
                        ' and opens the grid.
                        Exit Sub

                End Select
            End If
            Me.gmrGrid.Enabled = True
            Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
            Me.gmrGrid.Focus()
            Me.cntHead.Enabled = False

        Finally
            ControlSettings.SelectText(Me)

        End Try

    End Sub


#End Region

#Region " 実行処理 "

    ''' <summary>
    ''' Reads the previous or next composition relative to the header code. Because these reads use
    ''' the display flag, the header code and name are replaced with those of the row found. With no
    ''' neighbour in that direction, a direction-specific message is shown and focus returns to
    ''' wherever editing was.
    ''' </summary>
    Private Sub Sub_ACT_前後(ByVal int読込区分 As Enm読込区分)
        Dim strHinCD As String
        Dim enmReturn As SysConst.Returns
        Dim intKensu As Integer

        ' Trailing spaces are trimmed before the code is sent, so paging from a padded code starts
        ' from the same key as the trimmed one.
        strHinCD = SysValope.ObjToStr(Me.gctH食品コード.Text.TrimEnd)
        intKensu = 0

        ' DB From Read
        enmReturn = Me.Fnc_DB_Read食品分解(int読込区分, strHinCD, intKensu)

        Select Case enmReturn
            Case SysConst.Returns.Error_Success
                '明細へフォーカス
                Me.Penm処理区分 = Program.ExecuteMode.Modify
                Me.gmrGrid.Enabled = True
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                Me.gmrGrid.Focus()
                Me.cntHead.Enabled = False

            Case SysConst.Returns.Error_NoData
                Select Case int読込区分
                    Case Enm読込区分.前コード
                        SysMsg.MessageID = SysMsg.ID.Ams5902
                    Case Enm読込区分.次コード
                        SysMsg.MessageID = SysMsg.ID.Ams5903
                    Case Else
                        SysMsg.MessageID = SysMsg.ID.Ams5904
                End Select
                SysMsg.MessageItem1 = "複合食品情報"
                SysMsg.MessageItem2 = Common.ProgramName
                SysMsg.MessageDsp()

                ' Focus returns to the header if it is still open, otherwise to the first grid
                ' row, so a failed page keeps the user where they were.
                If Me.cntHead.Enabled Then
                    Me.gctH食品コード.Focus()
                Else
                    Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                    Me.gmrGrid.Focus()
                End If

            Case Else
                SysMsg.MessageID = SysMsg.ID.Ams2013
                SysMsg.MessageItem1 = "読込"
                SysMsg.MessageDsp()
        End Select

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Saves the composition. Fnc_CHK_Grid must pass first, then the total from gctB合計 is compared
    ''' with 100. Example: rates 60 and 30 give 90, so the "not reached" confirmation appears; 70
    ''' and 40 give 110 and the "exceeds" one; exactly 100 saves without asking. After a successful
    ''' save the header keeps its code, the grid is emptied and input returns to the header.
    ''' </summary>
    Private Sub Sub_ACT_登録()
        Dim objValut As Object
        Dim decBunkaWaritukesuu As Decimal

        If Me.Fnc_CHK_Grid() = SysConst.Returns.Error_Success Then     ' Body部入力内容チェック
        Else
            Exit Sub
        End If

        ' Reads the displayed total, kept current by Sub_SET_配合率計, rather than summing the rows
        ' again.
        objValut = Me.gctB合計.Value
        decBunkaWaritukesuu = SysValope.ObjToDec(objValut)

        ' 警告メッセージ　確認なしの問合せ
        If decBunkaWaritukesuu > 100 Then
            SysMsg.MessageID = SysMsg.ID.Ams2902
            SysMsg.MessageItem1 = "按分率が１００％を超えています。強制格納"
            SysMsg.MessageItem2 = Common.ProgramName
            If SysMsg.MessageDsp() = DialogResult.OK Then
            Else
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                Me.gmrGrid.Focus()
                Exit Sub
            End If
        End If

        If decBunkaWaritukesuu < 100 Then
            SysMsg.MessageID = SysMsg.ID.Ams2902
            SysMsg.MessageItem1 = "按分率が１００％に達していません。 強制格納"
            SysMsg.MessageItem2 = Common.ProgramName
            If SysMsg.MessageDsp() = DialogResult.OK Then
            Else
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                Me.gmrGrid.Focus()
                Exit Sub
            End If
        End If

        'DB更新処理 
        If Me.Fnc_DB_Set食品分解() <> SysConst.Returns.Error_Success Then
            ' The save failure message depends on the mode: Insert and Reuse use the insert
            ' failure message, Modify the update one.
            If Me.Penm処理区分 = Program.ExecuteMode.Insert Or Me.Penm処理区分 = Program.ExecuteMode.Reuse Then
                SysMsg.MessageID = SysMsg.ID.Ams2008
                SysMsg.MessageDsp()
            ElseIf Me.Penm処理区分 = Program.ExecuteMode.Modify Then
                SysMsg.MessageID = SysMsg.ID.Ams2009
                SysMsg.MessageDsp()
            End If
            Exit Sub
        End If

        ' False keeps the saved code in the header so previous/next paging can continue from it.
        Call Sub_CLR_Head(False)

        Call Sub_CLR_Body()

        Me.cntHead.Enabled = True
        Me.gctH食品コード.Focus()

        Me.gmrGrid.Enabled = False

        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Deletes the composition of the header code after confirmation. Cancelling the confirmation
    ''' returns focus to the first grid row; a failed delete exits with the screen unchanged and no
    ''' message from this method.
    ''' </summary>
    Private Sub Sub_ACT_削除()

        Try
            SysMsg.MessageID = SysMsg.ID.Ams2907
            SysMsg.MessageItem1 = ""
            SysMsg.MessageItem2 = Common.ProgramName
            If SysMsg.MessageDsp() = DialogResult.OK Then
            Else
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                Me.gmrGrid.Focus()
                Exit Sub
            End If

            'DB更新処理 
            If Me.Fnc_DB_Delete食品分解() = SysConst.Returns.Error_Success Then
            Else
                Exit Sub
            End If

            Call Sub_CLR_Head(False)
            Call Sub_CLR_Body()

            Me.cntHead.Enabled = True
            Me.gctH食品コード.Focus()

            Me.gmrGrid.Enabled = False

        Finally
            ControlSettings.SelectText(Me)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the food search and feeds the choice into the active input. The target is decided in
    ''' order: header food code if enabled, else reference code if enabled, else the grid editor
    ''' when the current cell is a component code. For the grid, blnNext True moves on to the rate
    ''' cell after a valid pick and False stays on the code cell; a cancelled search keeps the code
    ''' cell.
    ''' </summary>
    Private Sub Sub_ACT_一覧表(ByVal blnNext As Boolean)
        Dim intRIndex As Integer
        Dim pReturn As SysConst.Returns_Search = SysConst.Returns_Search.Error_Search

        If Me.gctH食品コード.Enabled Then
            Using cblFDFODMST As New FDFODMST
                Using srcSearch As New Search
                    pReturn = srcSearch.search食品一覧(cblFDFODMST)
                End Using
                If pReturn = SysConst.Returns_Search.Error_Success Then
                    ' The selected key is confirmed exactly as if typed, which may show the grid
                    ' or the reference code box.
                    Me.gctH食品コード.Text = cblFDFODMST.FODKEY
                    Me.Sub_PressEnter_H食品コード()
                Else
                    Me.gctH食品コード.Focus()
                End If
            End Using
        ElseIf Me.gctH参照コード.Enabled Then
            Using cblFDFODMST As New FDFODMST
                Using srcSearch As New Search
                    pReturn = srcSearch.search食品一覧(cblFDFODMST)
                End Using
                If pReturn = SysConst.Returns_Search.Error_Success Then
                    Me.gctH参照コード.Text = cblFDFODMST.FODKEY
                    Me.Sub_PressEnter_H参照コード()
                Else
                    Me.gctH参照コード.Focus()
                End If
            End Using
        ElseIf TypeOf Me.ActiveControl Is GrapeCity.Win.MultiRow.IEditingControl Then
            ' Only an editing control that belongs to this form's grid is handled; any other
            ' active control gets no search.
            If DirectCast(Me.ActiveControl, GrapeCity.Win.MultiRow.IEditingControl).GcMultiRow.Name = Me.gmrGrid.Name Then
                Me.gmrGrid.CommitEdit()
                intRIndex = Me.gmrGrid.CurrentRow.Index
                If Me.gmrGrid.CurrentCell.Name Is GridCell名.食品コード Then
                    Using cblFDFODMST As New FDFODMST
                        Using srcSearch As New Search
                            pReturn = srcSearch.search食品一覧(cblFDFODMST)
                        End Using
                        If pReturn = SysConst.Returns_Search.Error_Success Then
                            ' Writes into the editing control and commits, so the bound row holds
                            ' the code before Fnc_CHK_B食品コード reads it.
                            Me.gmrGrid.EditingControl.Text = cblFDFODMST.FODKEY
                            Me.gmrGrid.CommitEdit()
                            If Me.Fnc_CHK_B食品コード(intRIndex, True) = SysConst.Returns.Error_Success Then
                                If blnNext = True Then
                                    Me.gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.配合率)
                                Else
                                    Me.gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.食品コード)
                                End If
                            End If
                        Else
                            Me.gmrGrid.CurrentCell = Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.食品コード)
                        End If
                    End Using
                End If
            End If
        End If
        ControlSettings.SelectText(Me)

    End Sub

    ''' <summary>
    ''' Cancels the current entry after confirmation. Declining returns focus to the reference code
    ''' if the header is open, otherwise to the first grid row. Confirming clears everything except
    ''' the header code and refocuses the header food code box.
    ''' </summary>
    Private Sub Sub_ACT_取消()
        If AskMsg.MessageDsp(AskMsg.種別.PgClose, Common.ProgramName) <> DialogResult.OK Then
            If Me.cntHead.Enabled Then
                Me.gctH参照コード.Focus()
            Else
                Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
                Me.gmrGrid.Focus()
            End If
            ControlSettings.SelectText(Me)
            Exit Sub
        End If

        Call Sub_CLR_Head(False)
        Call Sub_CLR_Body()

        Me.cntHead.Enabled = True
        PobjTopControl.Focus()
        Me.gmrGrid.Enabled = False
        ControlSettings.SelectText(Me)

    End Sub

    Private Sub Sub_ACT_終了()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the Excel output dialog modally; this form waits until it closes.
    ''' </summary>
    Private Sub Sub_ACT_Excel出力()

        Using frmExcel As New SKYS050_MainF1
            frmExcel.ShowDialog()
        End Using
        ControlSettings.SelectText(Me)
    End Sub

#End Region

#Region " チェック処理 "

    ''' <summary>
    ''' Checks the header code against the food master and shows its name. The reference code and
    ''' name are cleared first, so a rejected code leaves no stale values. It then looks up the
    ''' composition to set the mode: found gives Modify, no data gives Insert, and an error sets
    ''' Reuse and rejects the code with a message.
    ''' </summary>
    Private Function Fnc_CHK_H食品コード() As SysConst.Returns
        Dim strHinCD As String

        strHinCD = SysValope.ObjToStr(Me.gctH食品コード.Text.TrimEnd)
        Me.gcrH食品名.Text = String.Empty
        Me.gctH参照コード.Text = String.Empty
        Using dr食品マスタ As New FDFODMST
            Using mst As New Master
                If mst.GetFDFODMST(strHinCD, dr食品マスタ) = SysConst.Returns.Error_Success Then
                    Me.gcrH食品名.Text = dr食品マスタ.FODNAME
                Else
                    Me.gctH食品コード.Focus()
                    SysMsg.MessageID = SysMsg.ID.Ams5904
                    SysMsg.MessageItem1 = "食品コード"
                    SysMsg.MessageItem2 = CstrPGNAME
                    SysMsg.MessageDsp()
                    Return SysConst.Returns.Error_Ignore
                End If
            End Using
        End Using
        Using dr部門カウント As New FDBUNKAI
            Using mst As New Master
                Select Case mst.GetFDBUNKAI(strHinCD, dr部門カウント)

                    Case SysConst.Returns.Error_Success
                        ' レコードが存在する場合
                        Me.Penm処理区分 = Program.ExecuteMode.Modify

                    Case SysConst.Returns.Error_NoData
                        ' レコードが存在しない場合
                        Me.Penm処理区分 = Program.ExecuteMode.Insert

                    Case Else        ' 処理エラーの場合
                        Me.Penm処理区分 = Program.ExecuteMode.Reuse
                        ' フォーカス設定
                        Me.gctH食品コード.Focus()
                        SysMsg.MessageID = SysMsg.ID.Ams1904
                        SysMsg.MessageItem1 = CSTERR01
                        SysMsg.MessageItem2 = CstrPGNAME
                        SysMsg.MessageDsp()
                        Return SysConst.Returns.Error_Ignore      'エラー戻り。

                End Select
            End Using
        End Using

        Return SysConst.Returns.Error_Success

    End Function


    ''' <summary>
    ''' Validates the whole grid before saving. At least one of the fifty rows must have a component
    ''' code, otherwise a message is shown and focus goes to row 0. Then each row gets the same code
    ''' and rate checks used during editing, with names refreshed from the master, stopping at the
    ''' first row that fails.
    ''' </summary>
    Private Function Fnc_CHK_Grid() As SysConst.Returns
        Dim blnNotNull配合率 As Boolean

        '編集中の途中でSaveボタンを押した時にエラーが発生する不具合を修正

        Me.gmrGrid.CommitEdit()

        ' Body部入力内容チェック
        ' 全明細使用の場合、MultiData1行目の明細行のデータソース値が空文字列であることをチェック

        blnNotNull配合率 = False

        ' Scans the bound table rather than the cells, so the CommitEdit above is needed for a
        ' code still being typed to count.
        Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
            For intRLoop As Integer = 0 To CintMax行 - 1 Step 1
                If SysValope.ObjToStr(dt.Rows(intRLoop)(GridDT列名.食品コード)) = String.Empty Then
                    Continue For
                End If
                blnNotNull配合率 = True
                Exit For
            Next intRLoop
        End Using

        If blnNotNull配合率 = False Then
            Me.gmrGrid.CurrentCell = Me.gmrGrid.Item(0, GridCell名.食品コード)
            Me.gmrGrid.Focus()
            SysMsg.MessageID = SysMsg.ID.Ams2014
            SysMsg.MessageItem1 = "配合情報が未登録です。"
            SysMsg.MessageItem2 = CstrPGNAME
            SysMsg.MessageDsp()
            Return SysConst.Returns.Error_Ignore
        End If

        'レコードの存在する範囲でのエラーチェック
        For intRLoop As Integer = 0 To CintMax行 - 1 Step 1

            If Me.Fnc_CHK_B食品コード(intRLoop, True) <> SysConst.Returns.Error_Success Then
                Return SysConst.Returns.Error_Ignore        'エラー戻り。
            End If

            If Me.Fnc_CHK_B配合率(intRLoop) <> SysConst.Returns.Error_Success Then     ' 入力項目チェック処理
                Return SysConst.Returns.Error_Ignore        'エラー戻り。
            End If

        Next intRLoop

        Return SysConst.Returns.Error_Success

    End Function

    ''' <summary>
    ''' Checks and refreshes one grid row after its component code changes. An empty code clears the
    ''' name and highlight. Otherwise blnSet True looks up the name in the food master, writing
    ''' CstrErr名 if it is missing, and the allergy check colours the cell yellow when the procedure
    ''' reports 1. Whatever path is taken, the Finally block ends the row edit, locks or unlocks the
    ''' rate cell and recomputes the total.
    ''' </summary>
    Private Function Fnc_CHK_B食品コード(ByVal intRIndex As Integer, ByRef blnSet As Boolean) As SysConst.Returns
        Dim cllTarget As Cell
        Dim strBuncd As String
        Dim bolFlg As Boolean
        Dim intArerugi As Integer

        cllTarget = Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.食品コード)
        strBuncd = SysValope.ObjToStr(cllTarget.Value)
        bolFlg = False
        intArerugi = 0
        Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
            Dim dr As DataRow = dt.Rows(intRIndex)
            Try
                dr.BeginEdit()

                If strBuncd = String.Empty Then
                    dr(GridDT列名.食品名) = String.Empty
                    cllTarget.Style.BackColor = Me.Color_Def_BackColor
                    ' Exit Try still runs the Finally block, so clearing a code also zeroes and
                    ' locks its rate and updates the total.
                    Exit Try
                End If

                If blnSet Then
                    ' 明細構成品名を取得し設定
                    Using dr構成マスタ As New FDFODMST
                        Using mst As New Master
                            If mst.GetFDFODMST(strBuncd, dr構成マスタ) = SysConst.Returns.Error_Success Then
                                dr(GridDT列名.食品名) = dr構成マスタ.FODNAME
                            Else
                                dr(GridDT列名.食品名) = CstrErr名
                            End If
                        End Using
                    End Using
                End If

                ' アレルギー警告
                Me.Fnc_DB_Chkアレルギー(strBuncd, intArerugi)
                If intArerugi = 1 Then      '表示
                    cllTarget.Style.BackColor = Me.Color_Err_BackColor
                Else
                    cllTarget.Style.BackColor = Me.Color_Def_BackColor
                End If
            Finally
                dr.EndEdit()
                Call SUB_SET_BEnabled(intRIndex)
                Call Sub_SET_配合率計()
            End Try
        End Using

        If bolFlg = True Then
            ' チェックエラーの場合
            Return SysConst.Returns.Error_Ignore
        End If

        Return SysConst.Returns.Error_Success

    End Function

    ''' <summary>
    ''' Corrects a row's blend rate instead of rejecting it: a negative value is replaced by 0.01
    ''' and a value above 100 by 100, in the bound row. Example: -5 becomes 0.01, 120 becomes 100,
    ''' and 0 to 100 are unchanged. The total is recomputed afterwards in every case.
    ''' </summary>
    Private Function Fnc_CHK_B配合率(ByVal intRIndex As Integer) As SysConst.Returns
        Dim decBunganyuu As Decimal

        decBunganyuu = SysValope.ObjToDec(Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.配合率).Value)
        Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
            Dim dr As DataRow = dt.Rows(intRIndex)
            Try
                dr.BeginEdit()

                If decBunganyuu < 0 Then
                    dr(GridDT列名.配合率) = 0.01
                End If
                If decBunganyuu > 100 Then
                    dr(GridDT列名.配合率) = 100
                End If

            Finally
                dr.EndEdit()
            End Try
        End Using

        ' 配合率計のグリッド外項目設定
        Call Sub_SET_配合率計()

        Return SysConst.Returns.Error_Success
    End Function

    ''' <summary>
    ''' Sums the rates of every row whose component code is not empty and shows the sum in gctB合計. A
    ''' sum of exactly 100 or 0 uses the normal read-only colour, below 100 red and above 100 blue.
    ''' Example: 40 + 35 = 75 shows red, and adding a 25 row brings it to 100 and back to normal.
    ''' </summary>
    Private Sub Sub_SET_配合率計()
        Dim strHinCD As String
        Dim decBunganyuu As Decimal
        Dim decBunganyuuT As Decimal

        '配合率計の設定
        decBunganyuuT = 0
        Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
            For intRLoop As Integer = 0 To CintMax行 - 1 Step 1
                Dim dr As DataRow = dt.Rows(intRLoop)
                strHinCD = SysValope.ObjToStr(dr(GridDT列名.食品コード))        ' 食品コード
                decBunganyuu = SysValope.ObjToDec(dr(GridDT列名.配合率))        ' 配合率
                ' Rows without a code are left out even if a rate is still stored;
                ' SUB_SET_BEnabled also zeroes such rates.
                If strHinCD = String.Empty Then
                Else
                    ' 配合率計の合計
                    decBunganyuuT = decBunganyuuT + decBunganyuu
                End If
            Next
            Me.gctB合計.Value = decBunganyuuT
            If decBunganyuuT = 100 Or decBunganyuuT = 0 Then
                Me.gctB合計.DisabledForeColor = SysColor.ReadOnlyForeColor
            ElseIf decBunganyuuT < 100 Then
                Me.gctB合計.DisabledForeColor = Color.Red
            Else
                Me.gctB合計.DisabledForeColor = Color.Blue
            End If
        End Using

    End Sub

#End Region

#Region " DB処理 "

    ''' <summary>
    ''' Calls the read procedure with the direction, code and an output count. On success it stores
    ''' the count and loads the result into the grid; prev/next reads also overwrite the header with
    ''' the found food. No data and failure are returned without touching the screen. The count is
    ''' only set on success, so callers initialise it first.
    ''' </summary>
    Private Function Fnc_DB_Read食品分解(ByVal int読込区分 As Enm読込区分, ByVal str食品コード As String, ByRef int件数 As Integer) As SysConst.Returns
        Dim blnDspFlg As Boolean

        Select Case int読込区分
            Case Enm読込区分.カレントコード
                blnDspFlg = False
            Case Else
                blnDspFlg = True
        End Select

        Using ado As New DataAccess
            Using prm As New DataParam_SQLServer

                prm.Add_In("@i読込区分", int読込区分)
                prm.Add_In("@i食品コード", str食品コード)
                prm.Add_Out("@o件数", 0, SqlDbType.Int)
                Using dt As New DataTable
                    Select Case ado.SP_GetData("SKYS050S000Get食品分解", prm, dt)

                        Case SysConst.Returns.Error_Success
                            int件数 = SysValope.ObjToInt(prm.Item("@o件数").Value)
                            Call Sub_SET_Display(blnDspFlg, dt)

                        Case SysConst.Returns.Error_NoData
                            Return SysConst.Returns.Error_NoData

                        Case Else
                            Return SysConst.Returns.Error_Failure

                    End Select
                End Using

            End Using
        End Using

        Return SysConst.Returns.Error_Success

    End Function

    ''' <summary>
    ''' Builds a table of all fifty grid rows, including empty ones, and passes it with the trimmed
    ''' header code to the save procedure. Each row carries its code, rate, 0-based row number GYONO
    ''' and SETFLG 1 for a filled code or 0 for an empty one. Example: codes only in rows 0 and 2
    ''' send fifty rows with SETFLG 1 at 0 and 2. Names are not sent.
    ''' </summary>
    Private Function Fnc_DB_Set食品分解() As SysConst.Returns
        Dim dttWTAIDT As DataTable
        Dim dttINS As DataTable
        Dim strHinCD As String
        Dim decBunganyuu As Decimal
        Dim drINS As DataRow

        dttWTAIDT = DirectCast(Me.gmrGrid.DataSource, DataTable)

        dttINS = New DataTable
        dttINS.Columns.Add(GridDT列名.食品コード, GetType(String))
        dttINS.Columns.Add(GridDT列名.配合率, GetType(Decimal))
        dttINS.Columns.Add("GYONO", GetType(Integer))
        dttINS.Columns.Add("SETFLG", GetType(Integer))

        For intRLoop As Integer = 0 To CintMax行 - 1 Step 1
            With dttWTAIDT.Rows(intRLoop)
                strHinCD = SysValope.ObjToStr(.Item(GridDT列名.食品コード))     ' 食品コード
                decBunganyuu = SysValope.ObjToDec(.Item(GridDT列名.配合率))     ' 配合率
            End With

            drINS = dttINS.NewRow
            drINS.BeginEdit()
            Try
                drINS(GridDT列名.食品コード) = strHinCD
                drINS(GridDT列名.配合率) = decBunganyuu
                drINS("GYONO") = intRLoop
                If strHinCD = String.Empty Then
                    drINS("SETFLG") = 0
                Else
                    drINS("SETFLG") = 1
                End If
            Finally
                drINS.EndEdit()
            End Try
            ' Inserting at the loop index keeps the table in grid order, matching GYONO.
            dttINS.Rows.InsertAt(drINS, intRLoop)
        Next

        Using ado As New DataAccess
            Using prm As New DataParam_SQLServer
                prm.Add_In("@iH食品コード", SysValope.ObjToStr(Me.gctH食品コード.Text.TrimEnd))
                prm.Add_In("@iDATA", dttINS)
                Select Case ado.SP_Execute("SKYS050S100Set食品分解", prm)
                    Case SysConst.Returns.Error_Success
                        Return SysConst.Returns.Error_Success
                    Case Else
                        Return SysConst.Returns.Error_Failure
                End Select

            End Using
        End Using

    End Function

    ''' <summary>
    ''' Deletes by the trimmed header code and returns the procedure's result unchanged.
    ''' </summary>
    Private Function Fnc_DB_Delete食品分解() As SysConst.Returns

        Using ado As New DataAccess
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i食品コード", SysValope.ObjToStr(Me.gctH食品コード.Text.TrimEnd))
                Return ado.SP_Execute("SKYS050S200Delete食品分解", prm)

            End Using
        End Using

    End Function

    ''' <summary>
    ''' Asks the allergy procedure about one component code. The output flag is read only when the
    ''' call succeeds, so any failure leaves intArerugi at 0; the caller uses only the flag, not the
    ''' returned status.
    ''' </summary>
    Private Function Fnc_DB_Chkアレルギー(ByVal str食品コード As String, ByRef intArerugi As Integer) As SysConst.Returns
        Dim enmReturn As SysConst.Returns

        intArerugi = 0

        Using ado As New DataAccess
            Using prm As New DataParam_SQLServer
                prm.Add_In("@i食品コード", str食品コード)
                prm.Add_Out("@oアレルギー", 0, SqlDbType.Int)

                enmReturn = ado.SP_Execute("SKYS050S300Checkアレルギー", prm)
                Select Case enmReturn

                    Case SysConst.Returns.Error_Success
                        intArerugi = SysValope.ObjToInt(prm.Item("@oアレルギー").Value)

                End Select
                Return enmReturn

            End Using
        End Using

    End Function

#End Region

#Region " 表示処理 "

    ''' <summary>
    ''' Applies the error or default colour pair to both the enabled and disabled appearance of an
    ''' editor, so the state stays visible while the control is disabled, and records the applied
    ''' colours in the Tag fields.
    ''' </summary>
    Private Sub Sub_SET_CtrlColor(ByVal objGcEdiror As EditBase, ByVal IsError As Boolean)
        If IsError Then     ' エラー表示コントロール色制御
            objGcEdiror.BackColor = Color_Err_BackColor
            objGcEdiror.ForeColor = Color_Err_ForeColor
            objGcEdiror.DisabledBackColor = Color_Err_BackColor
            objGcEdiror.DisabledForeColor = Color_Err_ForeColor
        Else
            objGcEdiror.BackColor = Color_Def_BackColor
            objGcEdiror.ForeColor = Color_Def_ForeColor
            objGcEdiror.DisabledBackColor = Color_Def_BackColor
            objGcEdiror.DisabledForeColor = Color_Def_ForeColor
        End If
        Color_Tag_BackColor = objGcEdiror.BackColor
        Color_Tag_ForeColor = objGcEdiror.ForeColor
    End Sub

    ''' <summary>
    ''' Resets the header for a new entry. True also clears the food code, as at startup; False
    ''' keeps it after save, delete or cancel. The reference code is always disabled again, because
    ''' it only opens after a code is confirmed.
    ''' </summary>
    Private Sub Sub_CLR_Head(ByVal blnSetコード初期値 As Boolean)

        If blnSetコード初期値 Then
            Me.gctH食品コード.Text = String.Empty
        End If
        Me.gcrH食品名.Text = String.Empty
        Me.gctH参照コード.Text = String.Empty

        Me.gctH食品コード.Enabled = True
        Me.gctH参照コード.Enabled = False

    End Sub

    ''' <summary>
    ''' Empties the bound table and resets the total with its normal colour; the RowCount check
    ''' avoids reading a data source when the grid has no rows.
    ''' </summary>
    Private Sub Sub_CLR_Body()

        If Me.gmrGrid.RowCount > 0 Then
            Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
                dt.Rows.Clear()
            End Using
        End If

        Me.gctB合計.Value = 0
        Me.gctB合計.DisabledForeColor = SysColor.ReadOnlyForeColor

    End Sub

    ''' <summary>
    ''' Sets button availability for the area holding focus. In the header register, delete and
    ''' cancel are off. In the detail area register and cancel are on, and delete is on only in
    ''' Modify mode because Insert and Reuse have nothing stored yet.
    ''' </summary>
    Private Sub Sub_SET_Buttom()

        If Me.cntHead.Contains(Me.ActiveControl) Then
            ' 操作可否設定
            Me.gcb次表示.Enabled = True
            Me.gcb前表示.Enabled = True
            Me.gcb登録.Enabled = False
            Me.gcb削除.Enabled = False
            Me.gcb取消.Enabled = False
            Me.gcb終了.Enabled = True
            Me.gcbエクセル出力.Enabled = True
        Else
            Me.gcb次表示.Enabled = True
            Me.gcb前表示.Enabled = True
            Me.gcb取消.Enabled = True
            Select Case Me.Penm処理区分
                Case Program.ExecuteMode.Modify
                    Me.gcb登録.Enabled = True
                    Me.gcb削除.Enabled = True
                    Me.gcbエクセル出力.Enabled = True
                Case Else
                    Me.gcb登録.Enabled = True
                    Me.gcb削除.Enabled = False
                    Me.gcbエクセル出力.Enabled = True
            End Select
            Me.gcb終了.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Binds a read result to the grid through Fnc_SET_GridColumns, which keeps only the grid's
    ''' three columns. The header fields come from row 0 of the original result, which still has
    ''' BUNSCODE and FODNAME, so the result must have at least one row. Each row is then checked
    ''' with blnSet False so names from the result are kept while allergy colours, rate locks and
    ''' the total are refreshed.
    ''' </summary>
    Private Sub Sub_SET_Display(ByVal blnHset As Boolean, ByVal dttDT As DataTable)

        ' グリッドにデータ設定
        Me.gmrGrid.DataSource = Fnc_SET_GridColumns(dttDT)

        Dim dr As DataRow = dttDT.Rows(0)
        If blnHset Then
            Me.gctH食品コード.Text = SysValope.ObjToStr(dr("BUNSCODE"))
            Me.gcrH食品名.Text = SysValope.ObjToStr(dr("FODNAME"))
            Me.gctH参照コード.Text = String.Empty
        End If

        Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
            With dt
                For intRLoop As Integer = 0 To .Rows.Count - 1 Step 1
                    ' 入力項目チェック処理
                    Fnc_CHK_B食品コード(intRLoop, False)    ' セットしているデータそのままのため True False 設定が重要
                Next intRLoop
            End With
        End Using

        ' 配合率計のグリッド外項目設定
        Call Sub_SET_配合率計()
    End Sub

    ''' <summary>
    ''' Locks the rate cell and forces its rate to 0 when the row has no component code, and unlocks
    ''' it otherwise, so a rate can only be entered for a filled row.
    ''' </summary>
    Private Sub SUB_SET_BEnabled(ByRef intRIndex As Integer)
        Dim strBuncd As String
        Dim drTarget As DataRow
        Dim clTarget As Cell

        Using dt As DataTable = DirectCast(Me.gmrGrid.DataSource, DataTable)
            drTarget = dt.Rows(intRIndex)
            clTarget = Me.gmrGrid.Rows(intRIndex).Cells(GridCell名.配合率)
            strBuncd = SysValope.ObjToStr(drTarget(GridDT列名.食品コード))      ' 食品コード
            Try
                drTarget.BeginEdit()

                If strBuncd = String.Empty Then
                    drTarget(GridDT列名.配合率) = 0
                    clTarget.ReadOnly = True
                Else
                    clTarget.ReadOnly = False
                End If
            Finally
                drTarget.EndEdit()
            End Try
        End Using
    End Sub

    '****************************************************************
    '   グリッド用DataTable作成
    '****************************************************************
    Private Function Fnc_Create_GridDataTable() As DataTable
        ' Returns a copy so the table handed to the caller outlives the one disposed at the end of
        ' the Using block.
        Using dt As New DataTable
            dt.Columns.Add(GridDT列名.食品コード, GetType(String))
            dt.Columns.Add(GridDT列名.食品名, GetType(String))
            dt.Columns.Add(GridDT列名.配合率, GetType(Decimal))
            Return dt.Copy()
        End Using
    End Function
    ''' <summary>
    ''' DataTableの期待する列を取得する
    ''' </summary>
    ''' <param name="dttCheckDT">列を取得する元とする<see cref="DataTable"/></param>
    ''' <returns>指定された<paramref name="dttCheckDT"/>より取り出した期待する列を持つ<see cref="DataTable"/></returns>
    ''' <remarks>基本的にフロート「分類標準項目DT」の列を抽出できればよい</remarks>
    Private Function Fnc_SET_GridColumns(ByVal dttCheckDT As DataTable) As DataTable
        ' 分類標準項目Tableの列に本プログラムの期待する項目で十分であるか確認
        '  不足する列があった場合はそれを除外
        Using dttResult As DataTable = dttCheckDT.Copy              ' 作業用DT作成
            ' Every column of the read result that is not one of the three grid columns is removed
            ' from the working copy; columns are only removed, never added, so a result missing
            ' one of the three stays without it.
            Using dttCorrectDT As DataTable = Me.Fnc_Create_GridDataTable()     ' 処理に必要な正しい列が入ったDTを取得
                For intCount As Integer = 0 To dttCheckDT.Columns.Count - 1
                    If dttCorrectDT.Columns.Contains(dttCheckDT.Columns(intCount).ColumnName) Then
                    Else
                        dttResult.Columns.Remove(dttCheckDT.Columns(intCount).ColumnName)
                    End If
                Next intCount
            End Using
            Return dttResult.Copy
        End Using
    End Function
#End Region

#Region "DisabledBackColor色設定"

    ''' <summary>
    ''' Gives editors in the header and total containers the standard read-only colours for their
    ''' disabled state, so disabling the header shows the usual locked look.
    ''' </summary>
    Private Sub Sub_INI_DisabledColor()

        Sub_INI_DisabledColor(Me.cntHead)
        Sub_INI_DisabledColor(Me.cntGkei)

    End Sub

    Private Sub Sub_INI_DisabledColor(ByVal objGcContainer As GcContainer)

        ' Only direct children of the container are visited; editors nested in a further container
        ' keep their own colours.
        For Each aControl As Control In objGcContainer.Controls
            If GetType(EditBase).IsAssignableFrom(aControl.GetType) Then
                Call Sub_INI_DisabledColor(DirectCast(aControl, EditBase))
            End If
        Next

    End Sub

    Private Sub Sub_INI_DisabledColor(ByVal objGcEditor As EditBase)

        objGcEditor.DisabledBackColor = ItsAppBase.SysColor.ReadOnlyBackColor
        objGcEditor.DisabledForeColor = ItsAppBase.SysColor.ReadOnlyForeColor

    End Sub

#End Region
    ''' <summary>
    ''' Registers the function keys that GcShortcut1 reports through ShortcutKeyDown; a key missing
    ''' here would never reach that handler.
    ''' </summary>
    Private Sub Sub_INI_Shortcut()

        ' デフォルト処理追加
        With Me.GcShortcut1.ShortcutKeys
            .Add(Keys.F1)
            .Add(Keys.F2)
            .Add(Keys.F3)
            .Add(Keys.F6)
            .Add(Keys.F7)
            .Add(Keys.F9)
            .Add(Keys.F10)
        End With

    End Sub

    Private Sub Sub_INI_Grid()
        ' Grid定義の読込
        ItsControls.ControlSettings.SetIniGrid_Entry(New SKYS050_MainT0, gmrGrid)

        With Me.gmrGrid
            .CurrentRowBorderLine = Nothing
            ' Editing starts on a keystroke or shortcut key, so plain navigation through cells
            ' does not open an editor.
            .EditMode = GrapeCity.Win.MultiRow.EditMode.EditOnKeystrokeOrShortcutKey
        End With
        ' Grid クリア
        Using dt As DataTable = Me.Fnc_Create_GridDataTable
            gmrGrid.DataSource = dt
        End Using
    End Sub

    Public Property コマンドライン引数 As String()

    ''' <summary>
    ''' Optional food code set by the caller before the form loads; when it is not empty Form_Load
    ''' confirms it immediately.
    ''' </summary>
    Public Property IN_食品コード As String

End Class

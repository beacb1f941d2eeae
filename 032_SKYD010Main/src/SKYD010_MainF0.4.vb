' Handles keyboard behaviour in the gmrGrid1_食品一覧 MultiRow grid and the header and body actions of
' the SKYD010_MainF0 form. Entering a code in the header either loads an existing record for
' editing or starts a new one. The body actions insert, delete and move grid rows, run lookup
' searches and open sub-forms. Editing controls get KeyDown and KeyPress handlers each time they
' are shown, and Enter then runs a column-specific check before moving focus. Backspace handling
' is split across three handlers that share FLG_GridBackInput. Penm処理区分, FLG_New食品,
' PintMoveSelectRow and _ProcessState carry state between these methods, and most actions end by
' calling SelectText(Me).
Option Compare Text
Option Explicit On

Imports ItsAppBase
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysMsg
Imports ItsAppBase.Common
Imports ItsAppBase.SysColor
Imports ItsControls.ControlSettings
Imports ItsCustom
Imports ItsEntity
Imports ItsSearch

Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD010_MainF0
    Inherits System.Windows.Forms.Form

#Region " 変数定義 "

#End Region

#Region " コントロール "

#End Region

#Region " イベント [KeyDown]"

    ''--------------------------------------------------------------------------------
    '   MultiRow.EditingControlShowing
    '       引数：各種
    '       機能：コントロール取得後、キーイベントのデリゲート設定(+ｶｰｿﾙ及びBackKeyの特殊対応)
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub gmrGrid_EditingControlShowing(ByVal sender As Object, ByVal e As EditingControlShowingEventArgs) Handles gmrGrid1_食品一覧.EditingControlShowing
        Try
            Dim ctlEditingControl As Control = e.Control

            ' Enterイベント設定 
            If ctlEditingControl IsNot Nothing Then
                ' MultiRow can show the same editing control more than once, so the handler is
                ' detached first to keep at most one subscription. Without this, a single Enter
                ' would run the checks several times.
                RemoveHandler ctlEditingControl.KeyDown, AddressOf editingControl_KeyDown
                AddHandler ctlEditingControl.KeyDown, AddressOf editingControl_KeyDown
                ' KeyPress is subscribed the same way; editingControl_KeyPress relies on it to
                ' swallow the Backspace that started an edit.
                RemoveHandler ctlEditingControl.KeyPress, AddressOf editingControl_KeyPress
                AddHandler ctlEditingControl.KeyPress, AddressOf editingControl_KeyPress
            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''--------------------------------------------------------------------------------
    '   editingControl_KeyDown
    '       引数：各種
    '       機能：Grid上キー操作(Enterによる左右キー移動)
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub editingControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' Row index and cell name are captured before CommitEdit or any focus move, so later
            ' checks still refer to the cell the key was pressed in.
            Dim Wint行 As Integer = gmrGrid1_食品一覧.CurrentCellPosition.RowIndex
            Dim Wstr列名 As String = gmrGrid1_食品一覧.CurrentCellPosition.CellName
            ' Columns that repeat are named with a trailing digit, so for "gcn使用量3" this gives 3.
            ' That number is compared with Pint基準列 further down.
            Dim Wint列番号 As Integer = ObjToInt(StrRightB(Wstr列名, 1))
            If e.KeyCode = Keys.Return Then
                ' FLG_Gridチェック済 stays True only while this Enter handling runs. The Finally block
                ' clears it even when an Exit Sub leaves early.
                FLG_Gridチェック済 = True
                e.Handled = True
                ' The edit is committed before any check so the Fnc_CHK_ functions read the value
                ' just typed rather than the old cell value.
                gmrGrid1_食品一覧.CommitEdit()

                Try
                    If (Wstr列名 = "gct食品コード") Then
                        '--------------------------------------------------
                        '   食品コードにてENTER時（個数入力カーソル移動）
                        '--------------------------------------------------
                        If gmrGrid1_食品一覧.EditingControl IsNot Nothing Then
                            ' CommitEdit from the check leaves focus where it is. ReturnError also
                            ' stops here, but when the cell is empty it ends editing first so the
                            ' user is not stuck inside an empty editor.
                            Select Case Fnc_CHK_G食品コード(Wint行, False)
                                Case Returns.CommitEdit
                                    Exit Sub
                                Case Returns.ReturnError
                                    If ObjToStr(gmrGrid1_食品一覧.CurrentCell.Value) = String.Empty Then
                                        EditingActions.EndEdit.Execute(gmrGrid1_食品一覧)
                                    End If
                                    Exit Sub
                            End Select
                        End If

                        ' After a newly entered food, Enter jumps straight to the gcn個数 cell of
                        ' column Pint基準列 instead of the next cell in tab order. For example, with
                        ' Pint基準列 = 2 it goes to "gcn個数2".
                        If FLG_New食品 Then
                            gmrGrid1_食品一覧.CurrentCellPosition = _
                                   New CellPosition(Wint行, "gcn個数" & Pint基準列.ToString("0"))
                        Else
                            SelectionActions.MoveToNextCell.Execute(gmrGrid1_食品一覧)
                        End If

                    ElseIf (Wstr列名 = "gcn倍率") Then
                        '--------------------------------------------------
                        '   倍率にてENTER時
                        '--------------------------------------------------
                        SelectionActions.MoveToNextCell.Execute(gmrGrid1_食品一覧)

                    ElseIf (Wstr列名.StartsWith("gcn個数")) Then
                        '--------------------------------------------------
                        '   個数にてENTER時（分量等移動）
                        '--------------------------------------------------
                        If gmrGrid1_食品一覧.EditingControl IsNot Nothing Then
                            ' Only ReturnError blocks the move. ReturnCode and any other result
                            ' fall through to MoveToNextCell.
                            Select Case Fnc_CHK_G個数(Wstr列名, Wint行, True)
                                Case Returns.ReturnCode
                                Case Returns.ReturnError
                                    Exit Sub
                            End Select
                        End If
                        SelectionActions.MoveToNextCell.Execute(gmrGrid1_食品一覧)

                    ElseIf (Wstr列名.StartsWith("gcn使用量")) Then
                        '--------------------------------------------------
                        '   使用量にてENTER時
                        '--------------------------------------------------
                        If gmrGrid1_食品一覧.EditingControl IsNot Nothing Then
                            ' Any result other than ReturnCode stops the Enter handling, so focus
                            ' stays in the invalid 使用量 cell.
                            If Fnc_CHK_G使用量(Wstr列名, Wint行, True) <> Returns.ReturnCode Then
                                Exit Sub
                            End If
                        End If

                        ' This runs once, when the new food's 使用量 in the base column is confirmed.
                        ' FLG_New食品 is cleared, and focus goes back to the first earlier column
                        ' whose Pobj対象 entry has a non-zero dec掛率. Pobj対象 is zero-based, hence the
                        ' -1.
                        If FLG_New食品 And Wint列番号 = Pint基準列 Then
                            FLG_New食品 = False

                            ' Wint列番号 is reused as the loop variable. For example, with Pint基準列 =
                            ' 3, Pobj対象(0).dec掛率 = 0 and Pobj対象(1).dec掛率 = 1.5, focus moves to
                            ' "gcn個数2". If every earlier column has zero, the loop ends without
                            ' moving and the code below runs.
                            For Wint列番号 = 1 To Pint基準列 - 1
                                If Pobj対象(Wint列番号 - 1).dec掛率 <> 0 Then
                                    gmrGrid1_食品一覧.CurrentCellPosition = _
                                           New CellPosition(Wint行, "gcn個数" & Wint列番号.ToString("0"))
                                    Exit Sub
                                End If
                            Next Wint列番号
                        End If

                        ' On the last row, Enter in the 使用量 column whose name ends in 4 does not
                        ' advance. In every other case focus moves on to the next cell.
                        If Wint行 <> gmrGrid1_食品一覧.RowCount - 1 OrElse _
                           ObjToInt(StrRightB(Wstr列名, 2)) <> 4 Then
                            SelectionActions.MoveToNextCell.Execute(gmrGrid1_食品一覧)
                        End If
                    End If 'Enter、フォーカス制御 ends

                Finally
                    ' SelectText(Me) runs after every Enter path, including early exits, so the
                    ' text in the newly focused control is selected.
                    FLG_Gridチェック済 = False
                    SelectText(Me)
                End Try

            ElseIf TypeOf sender Is InputMan.GcTextBoxEditingControl _
            Or TypeOf sender Is GrapeCity.Win.MultiRow.InputMan.GcNumberEditingControl Then
                ' Up and Down are marked handled and turned into grid row moves. Otherwise the
                ' text or number editor would consume the arrow keys and focus would not leave the
                ' cell.
                Select Case e.KeyCode
                    Case Keys.Up
                        e.Handled = True
                        SelectionActions.MoveUp.Execute(gmrGrid1_食品一覧)

                    Case Keys.Down
                        e.Handled = True
                        SelectionActions.MoveDown.Execute(gmrGrid1_食品一覧)

                End Select
            End If 'キーカット

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''--------------------------------------------------------------------------------
    '   ProcessCmdKey
    '       引数：Messageオブジェクト、キー名称
    '       機能：キーイベントのプレビュー
    '       備考：：
    '--------------------------------------------------------------------------------
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Passes every key straight to the base form; no keys are intercepted here.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''--------------------------------------------------------------------------------
    '   MultiRow.PreviewKeyDown
    '       引数：object,KeyEventArgs
    '       機能：BackSpaceキー有効処理用(Backキー入力でのEnter、0クリア対応)
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub gmrGrid1_食品一覧_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles gmrGrid1_食品一覧.PreviewKeyDown
        Try
            ' The flag records whether the key that reached the grid was Backspace. CellBeginEdit
            ' and editingControl_KeyPress read it to tell whether that Backspace is what opened
            ' the editor.
            If e.KeyCode = Keys.Back Then
                FLG_GridBackInput = True
            Else
                FLG_GridBackInput = False
            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''--------------------------------------------------------------------------------
    '   MultiRow.CellBeginEdit
    '       引数：object,CellBeginEditEventArgs
    '       機能：コントロール取得後、Backキー押下時のみ値を取得する
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub gmrGrid1_食品一覧_CellBeginEdit(sender As Object, e As CellBeginEditEventArgs) Handles gmrGrid1_食品一覧.CellBeginEdit
        Try
            ' Any edit not started by a key press (for example by mouse or code) cancels the
            ' Backspace flag. This way a later Backspace typed inside that editor is not
            ' swallowed.
            If e.BeginEditReason <> BeginEditReason.KeyDown Then
                FLG_GridBackInput = False
            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

    ''--------------------------------------------------------------------------------
    '   editingControl_KeyPress
    '       引数：各種
    '       機能：Backspaceキー押下時の値Clear処理
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub editingControl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try

            ' Applies only when the Backspace that began the edit is the one reaching the editor.
            ' That character is swallowed and editing ends at once. The flag is then reset, so
            ' further Backspaces in a later edit are handled normally.
            If CStr(e.KeyChar) = Chars.Back AndAlso FLG_GridBackInput Then
                e.Handled = True
                EditingActions.EndEdit.Execute(gmrGrid1_食品一覧)
                FLG_GridBackInput = False
            End If

        Catch ex As Exception
            Call ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region " Dispose処理 "

    '-----------------------------------------------------------------------
    '   デイスポーズ
    '      引数：なし
    '      戻値: なし
    '      機能：各AppBaseモジュールの終了処理を行う
    '      備考：
    '-----------------------------------------------------------------------
    Private Sub Sub_Dispose()

        ' The table is released and the field set to Nothing. Any use of PdttFDKOUTEI after this
        ' call will find no table.
        PdttFDKOUTEI.Dispose() '    揚げ工程用TABLE
        PdttFDKOUTEI = Nothing

    End Sub

#End Region

#Region " 処理制御 "

    ''--------------------------------------------------------------------------------
    '   Fnc_ControlPracticable
    '       引数：処理区分
    '       機能：実行、終了ｽﾃｰﾀｽのセット
    '       備考：
    '--------------------------------------------------------------------------------
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        ' Acts as a re-entrancy guard. A Begin while a process is already On returns On. The first
        ' Begin switches to On, shows the wait cursor and returns Off.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then
                Return ProcessState.On

            Else
                _ProcessState = ProcessState.On
                KeyPreview = True                       'キープレビュー
                Cursor = Cursors.WaitCursor
                Refresh()
            End If

        ElseIf enmMode = ProcessMode.End Then
            ' End always returns Off. DoEvents lets pending messages be handled while the default
            ' cursor is restored, and before KeyPreview is turned off.
            Cursor = Cursors.Default
            Application.DoEvents()
            KeyPreview = False                          'キープレビュー
            _ProcessState = ProcessState.Off

        End If

        Return ProcessState.Off
    End Function

#End Region

#Region " ヘッダー項目 "

#Region " イベント "

    ''--------------------------------------------------
    '   ヘッダー部　料理コード
    ''--------------------------------------------------
    Private Sub Sub_PressEnter_H料理コード()
        Try
            Dim Wint料理コード As Integer
            ' A code of 0 or an empty value opens the list search. Any other value is treated as a
            ' code to look up.
            Wint料理コード = ObjToInt(gcnH料理コード.Value)

            If Wint料理コード = 0 Then
                '--------------------------------------------------
                '   一覧表示
                '--------------------------------------------------
                Sub_ACT_一覧表示()

            Else
                '--------------------------------------------------
                '   料理情報表示
                '--------------------------------------------------
                Select Case Fnc_DB_Read料理情報(Enm参照区分.通常, Wint料理コード)
                    ' An existing record is opened in edit mode: the body is enabled, focus moves
                    ' to the name field and the header is locked.
                    Case Returns.ReturnCode
                        '更新
                        Penm処理区分 = Enm処理区分.修正

                        Sub_SET_BodyCntEnabeld(True)

                        gctB1料理名称.Focus()
                        cntHead.Enabled = False

                    ' No record means a new entry. Before the row is set up, the first three
                    ' characters of the entered text must match an FDHOUKOK entry, looked up with
                    ' key 4.
                    Case Returns.Read_NoData
                        '追加
                        Penm処理区分 = Enm処理区分.新規

                        Dim Wint親コード As Integer
                        ' For example, text "1230045" gives the parent code 123.
                        Wint親コード = ObjToInt(gcnH料理コード.Text.Substring(0, 3))

                        Using cst報告書区分 As New Master
                            Using ent報告書区分 As New FDHOUKOK
                                Select Case cst報告書区分.GetFDHOUKOK(4, Wint親コード, ent報告書区分)
                                    ' A missing FDHOUKOK entry shows message 1006 and leaves the
                                    ' form in its current state. The Case Else branch exits
                                    ' silently, with no message.
                                    Case Returns.Read_NoData
                                        MessageID = 1006
                                        MessageItem1 = "コード作成に誤りがあります。"
                                        MessageItem2 = Text
                                        MessageDsp()
                                        Exit Sub

                                    Case Returns.ReturnCode
                                        Exit Select

                                    Case Else
                                        Exit Sub
                                End Select
                            End Using
                        End Using

                        ' A new record starts with one empty grid row at index 0. The header's
                        ' reference code field is then unlocked so a record can be copied from it,
                        ' and the code field is locked.
                        Sub_Insert_NewRow(0)
                        gcnH参照コード.Enabled = True
                        gcnH参照コード.Focus()
                        gcnH料理コード.Enabled = False

                        Sub_SET_BodyCntEnabeld(True)

                    ' Read results other than found or not found show the read-error message 2013.
                    Case Else
                        MessageID = 2013
                        MessageItem1 = "読込"
                        MessageDsp()
                End Select 'レコード有無によって処理分岐 ends
            End If

        Finally
            Call SelectText(Me)
        End Try
    End Sub

    ''--------------------------------------------------
    '   ヘッダー部　参照コード
    ''--------------------------------------------------
    Private Sub Sub_PressEnter_H参照コード()
        Try
            Dim Wint料理コード As Integer                               '入力料理コード
            Wint料理コード = ObjToInt(gcnH参照コード.Value)

            ' A zero reference code clears the field but still falls through to enable the body
            ' and lock the header. Penm処理区分 keeps the value set by Sub_PressEnter_H料理コード.
            If Wint料理コード = 0 Then
                gcnH参照コード.Value = Nothing
            Else
                ' A record found by reference code switches Penm処理区分 to 参照. Not found and error
                ' both exit and keep the header editable.
                Select Case Fnc_DB_Read料理情報(Enm参照区分.参照, Wint料理コード)
                    Case Returns.ReturnCode       '該当データは存在する
                        Penm処理区分 = Enm処理区分.参照

                    Case Returns.Read_NoData
                        MessageID = 5901
                        MessageItem1 = "該当データがありません。"
                        MessageItem2 = Text
                        MessageDsp()
                        Exit Sub

                    Case Else
                        MessageID = 2013
                        MessageItem1 = "読込"
                        MessageDsp()
                        Exit Sub
                End Select
            End If

            Sub_SET_BodyCntEnabeld(True)
            gctB1料理名称.Focus()
            cntHead.Enabled = False

        Finally
            Call SelectText(Me)
        End Try
    End Sub

    ''--------------------------------------------------------------------------------
    '   Sub_ACT_一覧表示      【F01：一覧】
    '       引数：Null
    '       機能：料理一覧検索
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub Sub_ACT_一覧表示()
        Dim Wrtn As Returns_Search = Returns_Search.Cancel

        ' The branch is chosen by which header field is enabled. The code field is enabled before
        ' a record is opened; the reference field is enabled only while a new record is being set
        ' up.
        If gcnH料理コード.Enabled Then
            Using ent料理 As New RYOMSTHD
                Using prsド_料理 As New Search
                    Wrtn = prsド_料理.search料理一覧(gcnH料理コード.Value.ToString, ent料理)
                End Using

                ' Choosing a row writes its code back and replays the Enter handling, so a choice
                ' from the list goes through the same path as typing the code.
                If Wrtn = SysConst.Returns_Search.ReturnCode Then
                    gcnH料理コード.Value = CDec(ent料理.RYORCODE)
                    Sub_PressEnter_H料理コード()
                    '一覧から選択してレコード表示する
                Else
                    ' When the list is closed without a choice, focus returns to the field that
                    ' started the search.
                    gcnH料理コード.Focus()
                    '一覧でEcsをした時にフォーカス移動
                End If
            End Using

        ElseIf gcnH参照コード.Enabled Then
            Using ent料理 As New RYOMSTHD
                Using prsド_料理 As New Search
                    Wrtn = prsド_料理.search料理一覧(gcnH料理コード.Value.ToString, ent料理)
                End Using

                If Wrtn = SysConst.Returns_Search.ReturnCode Then
                    gcnH参照コード.Value = CDec(ent料理.RYORCODE)
                    Sub_PressEnter_H参照コード()
                    '一覧から選択してレコード表示する
                Else
                    gcnH参照コード.Focus()
                    '一覧でEcsをした時にフォーカス移動
                End If
            End Using
        End If

        Call SelectText(Me)
    End Sub

    ''--------------------------------------------------------------------------------
    '   Sub_ACT_標準料理      【F01：参照】
    '       引数：Null
    '       機能：標準料理を検索
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub Sub_ACT_標準料理()
        Dim Wint結果 As Returns_Search = Returns_Search.Cancel

        ' Only offered while the reference code field is enabled, that is, while a new record is
        ' being set up.
        If gcnH参照コード.Enabled Then
            Using ent検索_Head As FDHYOJUNHD = New FDHYOJUNHD()                                                      '検索先HEADレコードクラス
                Using prsド_基本一覧 As Search = New Search()                                                        '基本一覧プロセスドメイン
                    Wint結果 = prsド_基本一覧.search標準料理一覧(gcnH料理コード.Value.ToString, ent検索_Head)
                End Using

                If Wint結果 = Returns_Search.ReturnCode Then
                    ' The selected code is shown in the reference field. The standard record is
                    ' then read, and on success Penm処理区分 becomes 標準参照.
                    gcnH参照コード.Value = CDec(ent検索_Head.RYORCODE)
                    Select Case Fnc_DB_Read標準料理情報(ent検索_Head.RYORCODE)
                        Case Returns.ReturnCode       '該当データは存在する
                            Penm処理区分 = Enm処理区分.標準参照

                        Case Returns.Read_NoData
                            MessageID = 5901
                            MessageItem1 = "該当データがありません。"
                            MessageItem2 = Text
                            MessageDsp()
                            Exit Sub

                        Case Else
                            MessageID = 2013
                            MessageItem1 = "読込"
                            MessageDsp()
                            Exit Sub
                    End Select

                    Sub_SET_BodyCntEnabeld(True)

                    gctB1料理名称.Focus()
                    cntHead.Enabled = False

                Else
                    '一覧でEcsをした時にフォーカス移動
                    gcnH参照コード.Focus()
                End If
            End Using
        End If

        Call SelectText(Me)
    End Sub

    ''--------------------------------------------------------------------------------
    '   Sub_ACT_自動作成     【F01：自動作成】
    '       引数：Null
    '       機能：
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub Sub_ACT_自動作成()
        Dim Wint結果 As Returns_Search = Returns_Search.Cancel
        Dim Wint親コード As Integer
        Dim Wstr親コード As String
        Dim Wint子コード As Integer

        Using ent料理 As New RYOMSTHD
            Using prsド_料理 As New Search
                ' The user picks an existing dish. The next free code in the same three-digit
                ' family is then searched for, counting upwards from the picked code.
                Wint結果 = prsド_料理.search料理一覧(gcnH料理コード.Value.ToString, ent料理)
            End Using

            If Wint結果 = SysConst.Returns_Search.ReturnCode Then
                Dim Wint料理コードフル As Integer = ent料理.RYORCODE
                ' Codes are padded to seven digits before splitting. For example, 1230045 gives
                ' the parent "123" and a first candidate child 46, which is the code 1230046.
                Wstr親コード = StrLeftB(Wint料理コードフル.ToString("0000000"), 3)
                Wint子コード = ObjToInt(StrRightB(Wint料理コードフル.ToString("0000000"), 4)) + 1
                ' Each candidate is probed with GetRYOMSTHD. The first one that returns
                ' Read_NoData becomes the new code, and the picked code becomes the reference
                ' code. Running Sub_PressEnter_H料理コード then follows its new-record path.
                Do Until Wint子コード > 9999
                    Wint親コード = ObjToInt(Wstr親コード & Wint子コード.ToString("0000"))
                    Using cst料理 As Master = New Master()
                        Using ent料理_Head As RYOMSTHD = New RYOMSTHD()
                            ' Any result other than Read_NoData, including a read error, counts as
                            ' taken and the loop tries the next number.
                            If cst料理.GetRYOMSTHD(Wint親コード, True, ent料理_Head) = Returns.Read_NoData Then
                                gcnH料理コード.Value = CDec(Wint親コード)
                                gcnH参照コード.Value = CDec(Wint料理コードフル)
                                Sub_PressEnter_H料理コード()
                                Exit Do
                            End If
                        End Using
                    End Using
                    Wint子コード = Wint子コード + 1
                Loop

                ' The child counter stays at or below 9999 only when a free code was found.
                ' Otherwise every number up to 9999 was taken and focus returns to the code field.
                If Wint子コード <= 9999 Then
                Else
                    gcnH料理コード.Focus()
                End If
            Else
                gcnH料理コード.Focus()
            End If
        End Using

        Call SelectText(Me)
    End Sub

    ''--------------------------------------------------------------------------------
    '   Sub_ACT_検索     【F02：検索】
    '       引数：Null
    '       機能：各項目の一覧検索画面表示
    '       備考：
    '--------------------------------------------------------------------------------
    Private Sub Sub_ACT_検索()
        Dim Wint結果 As Returns_Search = Returns_Search.Cancel

        ' The search shown depends on the focused control. A control with no search does nothing
        ' except reselect the text.
        If Me.ActiveControl Is gcnB1料理分類コード Then

            Using entHOU As New FDHOUKOK
                Using prsド_Convert As New Search
                    ' On a choice, both the classification code and its name label are filled from
                    ' the selected FDHOUKOK entry.
                    Wint結果 = prsド_Convert.search報告書区分一覧(14, entHOU)
                End Using
                If Wint結果 = Returns_Search.ReturnCode Then
                    gcnB1料理分類コード.Value = CDec(entHOU.HOUCODE)
                    gcfB1料理分類名.Text = entHOU.HOUNAME
                End If
            End Using


        ElseIf (Me.ActiveControl Is gmrGrid1_食品一覧) Then
            ' The current row's index is used for both reading the food code and the follow-up
            ' checks.
            Dim Wint行 As Integer = CType(gmrGrid1_食品一覧.CurrentRow, Section).Index

            '食品一覧
            If (gmrGrid1_食品一覧.CurrentCell.Name = "gct食品コード") Then
                Using entFOD_Head As New FDFODMST
                    Using prsド_Convert As New Search
                        Dim strCodeValue As String = ObjToStr(gmrGrid1_食品一覧(Wint行, "gct食品コード").Value)
                        Wint結果 = prsド_Convert.search食品一覧(strCodeValue, entFOD_Head)
                    End Using
                    If Wint結果 = Returns_Search.ReturnCode Then

                        ' The chosen key is written into the cell, then validated with the second
                        ' argument True. On success focus jumps to the base-column 個数 cell, and
                        ' FLG_New食品 is set so the Enter logic on 使用量 will later run the column
                        ' loop.
                        gmrGrid1_食品一覧.CurrentCell.Value = entFOD_Head.FODKEY
                        '一覧検索後、食品名取得用の処理
                        If Fnc_CHK_G食品コード(Wint行, True) = Returns.ReturnCode Then
                            gmrGrid1_食品一覧.CurrentCellPosition = _
                                   New CellPosition(Wint行, "gcn個数" & Pint基準列.ToString("0"))
                            FLG_New食品 = True
                        End If
                    End If
                End Using

                '使用量
            ElseIf (gmrGrid1_食品一覧.CurrentCell.Name.StartsWith("gcn使用量")) Then
                Using entKIK_Body As New FDKIKKFL
                    Using prsド_Convert As New Search
                        Dim strCodeValue As String = ObjToStr(gmrGrid1_食品一覧(Wint行, "gct食品コード").Value)
                        ' The search is keyed by the row's food code, so it lists the entries for
                        ' that food.
                        Wint結果 = prsド_Convert.search食品規格一覧(strCodeValue, entKIK_Body)
                    End Using
                    If Wint結果 = Returns_Search.ReturnCode Then

                        '上限値を超える場合は上限値をセット
                        If entKIK_Body.KIKIKOSURYO > 999.99D Then
                            gmrGrid1_食品一覧.CurrentCell.Value = 999.99D
                        Else
                            gmrGrid1_食品一覧.CurrentCell.Value = entKIK_Body.KIKIKOSURYO
                        End If
                        Fnc_CHK_G使用量(gmrGrid1_食品一覧.CurrentCell.Name, Wint行, True)
                    End If
                End Using
            End If
        End If

        Call SelectText(Me)
    End Sub

    ''--------------------------------------------------
    '   行移動制御
    ''--------------------------------------------------
    Private Sub Sub_ACT_行移動(ByVal intSetIndex As Integer)
        ' Picking the row that is already selected leaves the table unchanged, but move mode is
        ' still switched off below.
        If intSetIndex = PintMoveSelectRow Then
            '戻す

        Else
            Dim Wtbl As DataTable
            Dim Wdrw As DataRow
            Dim Wint挿入行 As Integer
            Dim Wint削除行 As Integer
            Dim Wint最終フォーカス As Integer

            ' The copy is inserted after the target row. When the source row sits after the
            ' target, the insert pushes it down one place, so the removal index is raised to
            ' match.
            Wint挿入行 = (intSetIndex + 1)

            Wint削除行 = PintMoveSelectRow

            If (PintMoveSelectRow > intSetIndex) Then
                ' Moving down example: with source 1 and target 4, the copy goes in at 5 and row 1
                ' is removed. The copy then sits at index 4, which is the focus row.
                Wint削除行 = PintMoveSelectRow + 1
            End If
            Wint最終フォーカス = intSetIndex

            Try
                gmrGrid1_食品一覧.SuspendLayout()
                ' Rows are moved in the bound DataTable, not in the grid itself. The grid follows
                ' the data source, and layout is suspended until the Finally block so the grid
                ' redraws only once.
                Wtbl = CType(gmrGrid1_食品一覧.DataSource, DataTable)
                '選択行データ取得
                Wdrw = Wtbl.NewRow
                ' The source row's values are copied into a new row, because a DataRow cannot be
                ' inserted while it still belongs to the table.
                Wdrw.ItemArray = Wtbl.Rows(PintMoveSelectRow).ItemArray

                '行挿入
                Wtbl.Rows.InsertAt(Wdrw, Wint挿入行)

                Wtbl.Rows.RemoveAt(Wint削除行)

                'シーケンス
                Sub_SET_GridシーケンスNo()

                gmrGrid1_食品一覧.CurrentCell = CType(gmrGrid1_食品一覧.Rows(Wint最終フォーカス), Section)("gct食品名")

            Finally
                gmrGrid1_食品一覧.ResumeLayout()
            End Try

        End If

        'モード解除
        Call Sub_ACT_行移動モード切替(False)
    End Sub

    ''--------------------------------------------------
    '   行移動対象選択モード切替
    ''--------------------------------------------------
    Private Sub Sub_ACT_行移動モード切替(ByVal blnIsStart As Boolean)
        Const int行移動対象外 As Integer = -1   '対象外行指定用
        ' Both starting and ending move mode reset PintMoveSelectRow to -1, which means no source
        ' row is selected.
        PintMoveSelectRow = int行移動対象外

        If blnIsStart Then
            gmrGrid1_食品一覧.Focus()
            ' While move mode is on, the move button is disabled and recoloured. Sub_SET_Buttons
            ' then refreshes the other buttons to match the mode.
            gcb行移動_S2.Enabled = False
            gcb行移動_S2.BackColor = SysColor.SelectionItemBackColorR
            Call Sub_SET_Buttons()
        Else
            gmrGrid1_食品一覧.Focus()
            gcb行移動_S2.Enabled = True
            gcb行移動_S2.BackColor = SysColor.SpecialBackColor2
            Call Sub_SET_Buttons()
        End If
    End Sub

#End Region

#End Region

#Region " ボディー項目 "

#Region " イベント "


    ''--------------------------------------------------
    '   行の挿入
    ''--------------------------------------------------
    Private Sub Sub_ACT_行挿入()
        Dim Wint行 As Integer    '追加対象行のindex

        Try

            ' Pending edits are committed first so they are not lost when the rows under the
            ' current cell shift.
            gmrGrid1_食品一覧.CommitEdit()

            '行追加
            Wint行 = CType(gmrGrid1_食品一覧.CurrentRow, Section).Index
            ' The new row takes the current row's index, so the current row and everything below
            ' it move down by one.
            Sub_Insert_NewRow(Wint行)

            ' The current cell is cleared before the position is set, so focus lands on the new
            ' row's food code cell.
            gmrGrid1_食品一覧.CurrentCell = Nothing

            '追加直後は表示部先頭に
            gmrGrid1_食品一覧.CurrentCellPosition = New CellPosition(Wint行, "gct食品コード")
            gmrGrid1_食品一覧.Focus()

        Finally
            Call SelectText(Me)
        End Try
    End Sub

    ''--------------------------------------------------
    '   行削除
    ''--------------------------------------------------
    Private Sub Sub_ACT_行削除()
        Dim Wint行 As Integer

        Try
            Wint行 = CType(gmrGrid1_食品一覧.CurrentRow, Section).Index

            ' The last row is protected. The Enter logic treats it as the end of the grid, so
            ' removing it is refused with message 2014.
            If Wint行 = gmrGrid1_食品一覧.RowCount - 1 Then
                MessageID = 2014
                MessageItem1 = "最終行を削除することはできません。"
                MessageItem2 = Text
                MessageDsp()
                Exit Sub
            End If

            ' The row is highlighted while the confirmation is shown and restored if the user does
            ' not answer OK.
            CType(gmrGrid1_食品一覧.Rows(Wint行), Section).BackColor = SelectionItemBackColorR

            MessageID = 3902
            MessageItem1 = "明細削除"
            MessageItem2 = Text

            If MessageDsp() <> DialogResult.OK Then
                CType(gmrGrid1_食品一覧.Rows(Wint行), Section).BackColor = SelectionItemBackColorG
                Exit Sub
            Else
                ' After the row is removed, sequence numbers are rebuilt and the dish totals are
                ' recalculated. The same index then points at the row that followed the deleted
                ' one.
                CType(gmrGrid1_食品一覧.DataSource, DataTable).Rows.RemoveAt(Wint行)
                Sub_SET_GridシーケンスNo()
                Fnc_DB_Get料理再計算()
            End If

            gmrGrid1_食品一覧.CurrentCellPosition = New CellPosition(Wint行, "gct食品コード")

        Finally
            gmrGrid1_食品一覧.Focus()
            Call SelectText(Me)
        End Try
    End Sub

#End Region

#Region " ボタン処理 "

    Private Sub Sub_ACT_アレルギー表示()

        Using entDetail As New SKYD010_MainF1
            ' The dialog receives the grid's DataTable as its food list, so it works from the rows
            ' as they stand now.
            entDetail.食品一覧データ = CType(gmrGrid1_食品一覧.DataSource, DataTable)
            entDetail.ShowDialog()
        End Using

        gctB1料理名称.Focus()
        Call SelectText(Me)
    End Sub

#Region " 前後処理 "

    Private Sub Sub_ACT_前後(ByVal int読込区分 As Enm読込区分)
        Dim Wint料理コード As Integer
        Dim Wrtn As Returns

        Wint料理コード = ObjToInt(gcnH料理コード.Value)
        ' int読込区分 is passed straight to the reader, which picks the record relative to the current
        ' code. A found record opens in edit mode, just like typing its code.
        Wrtn = Fnc_DB_Read料理情報(int読込区分, Wint料理コード)

        Select Case Wrtn
            Case Returns.ReturnCode       '該当データは存在する
                Penm処理区分 = Enm処理区分.修正

                Sub_SET_BodyCntEnabeld(True)

                gctB1料理名称.Focus()
                cntHead.Enabled = False

            Case Returns.Read_NoData      '該当データは存在しない
                ' The message differs by direction: 5902 for previous, 5903 for next and 5904
                ' otherwise. Focus then goes back to whichever part of the form is still editable.
                Select Case int読込区分
                    Case Enm読込区分.前コード
                        MessageID = 5902

                    Case Enm読込区分.次コード
                        MessageID = 5903

                    Case Else
                        MessageID = 5904
                End Select

                MessageItem1 = "料理情報"
                MessageItem2 = Text
                MessageDsp()

                If cntHead.Enabled Then
                    gcnH料理コード.Focus()
                Else
                    gctB1料理名称.Focus()
                End If

            Case Else
                MessageID = 2013
                MessageItem1 = "読込"
                MessageDsp()
        End Select

        Call SelectText(Me)
    End Sub
#End Region

    ''--------------------------------------------------
    '   食品の作成
    ''--------------------------------------------------
    Private Sub Sub_ACT_食品作成()
        Dim Wstr食品コード As String    '食品コード

        '値確定
        gmrGrid1_食品一覧.CommitEdit()

        '食品コード
        Wstr食品コード = ObjToStr(CType(gmrGrid1_食品一覧.CurrentRow, Section)("gct食品コード").Value)

        Using frm食品メンテ As New SKYS040_MainF0
            ' The current row's food code is passed even when it is empty, so the maintenance form
            ' opens for any row.
            frm食品メンテ.IN_食品コード = Wstr食品コード
            frm食品メンテ.ShowDialog()
        End Using


        gmrGrid1_食品一覧.Focus()
        Call SelectText(Me)
    End Sub

    ''--------------------------------------------------
    '   規格の作成
    ''--------------------------------------------------
    Private Sub Sub_ACT_規格作成()
        Dim Wstr食品コード As String    '食品コード

        '値確定
        gmrGrid1_食品一覧.CommitEdit()

        '食品コード
        Wstr食品コード = ObjToStr(CType(gmrGrid1_食品一覧.CurrentRow, Section)("gct食品コード").Value)

        ' Unlike the food form, this one opens only when the current row has a food code.
        If Wstr食品コード <> String.Empty Then
            Using frmGGマスタメンテ As New SKYS041_MainF0
                frmGGマスタメンテ.IN_食品コード = Wstr食品コード
                frmGGマスタメンテ.ShowDialog()
            End Using
        End If

        gmrGrid1_食品一覧.Focus()
        Call SelectText(Me)
    End Sub

#End Region

#End Region

End Class

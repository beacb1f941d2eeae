' Shows a dish's process steps for editing and writes the edits back into the table the caller
' supplied. The caller sets 料理コード, 料理名称 and 工程データ before the form loads. Load copies the code and
' name into a header panel that is then disabled, and copies the first row's KOUTEI1 to KOUTEI20
' and EISEIPOINT columns into a 20-row grid and a text box. The back button, or F10, runs
' Sub_ACT_終了, which writes the grid and text back into that same DataRow and then closes the form.
' F10 can be caught both by the shortcut component and by ProcessKeyPreview, and isF10_Processed
' keeps one press from triggering two exits.
Option Explicit On
Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsAppBase.SysConst
Imports ItsAppBase.SysValope
Imports ItsCustom.SkyControls.Columns
Imports ItsCustom.AskMsg
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Containers
Imports ItsControls
Imports ItsControls.ControlSettings

Public Class SKYD010_MainF2
    Private Const CstrTitleText As String = "工程入力"
    Private PobjTopControl As Control
    ''' <summary>
    ''' While True, FormClosing skips the exit confirmation prompt; the only assignment shown also
    ''' sets it to True.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = True
    ''' <summary>
    ''' The shortcut handler sets this after it has already clicked 戻る for F10. ProcessKeyPreview
    ''' reads it so the same keystroke does not run the exit a second time.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    Private _料理コード As Integer
    Private _料理名称 As String
    ''' <summary>
    ''' Only row 0 of this table is read and written, and that row must have columns KOUTEI1 to
    ''' KOUTEI20 and EISEIPOINT.
    ''' </summary>
    Private _工程データ As DataTable

    ''' <summary>
    ''' 料理コード
    ''' </summary>
    ''' <returns></returns>
    Public Property 料理コード As Integer
        Get
            Return _料理コード
        End Get
        Set(value As Integer)
            _料理コード = value
        End Set
    End Property


    ''' <summary>
    ''' 料理名称
    ''' </summary>
    ''' <returns></returns>
    Public Property 料理名称 As String
        Get
            Return _料理名称
        End Get
        Set(value As String)
            _料理名称 = value
        End Set
    End Property

    ''' <summary>
    ''' 工程
    ''' </summary>
    ''' <returns></returns>
    Public Property 工程データ As DataTable
        Get
            Return _工程データ
        End Get
        Set(value As DataTable)
            _工程データ = value
        End Set
    End Property
#Region "初期設定"

    ''' <summary>
    ''' Always returns success, so Load never takes its early-close branch.
    ''' </summary>
    Private Function Fnc_INI_Program() As SysConst.Returns
        Return SysConst.Returns.pcSuccess
    End Function

    Private Sub Sub_INI_Shortcut()
        ' Registering F10 here is what makes ShortcutKeyDown fire for that key.
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)
    End Sub

    ''' <summary>
    ''' グリッドの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Grid()
        SetIniGrid_Entry(New SKYD010_MainT3(), gmrGrid)
        With gmrGrid
            ' One row per KOUTEI column. Sub_SET_Body and Sub_SET_Data address rows 0 to 19
            ' directly, so a different count must be matched in those loops.
            .RowCount = 20
            .EditMode = EditMode.EditOnKeystrokeOrF2
        End With
    End Sub

#End Region

#Region "ファンクションキー押下時処理"

    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' When another form is active, the handler exits before setting e.Handled, so the key is
        ' left unhandled.
        If Me IsNot Form.ActiveForm Then Exit Sub
        Select Case e.KeyCode
            '戻るボタン
            Case System.Windows.Forms.Keys.F10
                ' Set before PerformClick so that ProcessKeyPreview, which sees the same F10
                ' message, skips its own call to Sub_ACT_終了.
                isF10_Processed = True
                gcb戻る.PerformClick()
        End Select
        e.Handled = True
    End Sub
#End Region

#Region "ボタンクリック処理"
    ''' <summary>
    ''' 戻るボタン押下時の処理を行います
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb戻る_Click(sender As Object, e As EventArgs) Handles gcb戻る.Click
        Try
            Sub_ACT_終了()

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F10キー押下時の処理
    ''' </summary>
    ''' <param name="m"></param>
    ''' <returns></returns>
    ''' <remarks>戻るボタンが複数操作される現象(Bug)を防ぐため、Message受信時に判定を行います</remarks>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) _
            As Boolean
        ' 121 is the virtual-key code of F10 and 260 is WM_SYSKEYDOWN, the message Windows sends
        ' for F10. This path exits only when the shortcut handler has not already done so.
        If m.WParam = 121 AndAlso isF10_Processed = False AndAlso m.Msg = 260 Then
            Sub_ACT_終了()
        End If
        ' Cleared for every previewed message, so a flag set by the shortcut handler suppresses
        ' only the message being processed now.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)

    End Function

#End Region

#Region "フォームイベント処理"

    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If Fnc_INI_Program() <> SysConst.Returns.pcSuccess Then
                FLG_終了確認不要 = True
                Me.Close()
            End If
            SetIniForm(Me, GcStylePlus1)

            Sub_INI_Shortcut()

            Me.Text = CstrTitleText

            'グリッドの初期設定
            Sub_INI_Grid()
            ' The grid must already have its 20 rows before Sub_SET_Body fills rows 0 to 19. If
            ' 工程データ was never set, or has no rows, Sub_SET_Body throws and the error goes to
            ' ErrMsgDsp.
            Sub_SET_Head()
            Sub_SET_Body()

            gmrGrid.Enabled = True
            cntBody.Enabled = True
            Me.Show()
            Me.Focus()

            ' Kept so FormClosing can return focus to the grid when a close is cancelled.
            PobjTopControl = gmrGrid
            PobjTopControl.Focus()

            ' Disabled only after Sub_SET_Head has filled it, so the code and name are
            ' display-only.
            cntHead.Enabled = False

            SelectText(Me)

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try

    End Sub
    ''' <summary>
    ''' KeyDifnームキー動作（フォーム）
    ''' KeyPreview = True時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            '子グリッド内、NextControl動作を中止
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロージング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Another handler has already cancelled the close, so this one does nothing.
            If e.Cancel Then Exit Sub
            If FLG_終了確認不要 Then
                Sub_Dispose()
            Else
                ' On OK the close goes ahead; any other answer cancels it and puts focus back on
                ' the grid.
                If ItsCustom.AskMsg.MessageDsp(種別.終了, Text) = System.Windows.Forms.DialogResult.OK Then
                    Sub_Dispose()
                Else
                    e.Cancel = True
                    PobjTopControl.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' リサイズイベント処理（フォーム）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub
#End Region

#Region "エリアイベント処理"
    ''' <summary>
    ''' フォーカス取得時処理（エリア）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Enter(sender As Object, e As EventArgs) Handles cntBody.Enter
        Try
            If sender Is cntBody Then
                Try
                    ' Only applies to controls derived from EditBase whose IME is not disabled.
                    ' The inner Try discards any IME failure, so no error message is shown for it.
                    If ActiveControl IsNot Nothing AndAlso GetType(EditBase).IsAssignableFrom(ActiveControl.GetType) AndAlso ActiveControl.ImeMode <> System.Windows.Forms.ImeMode.Disable Then
                        GcIme1.SetImeSentenceMode(ActiveControl, ImeSentenceMode.Input)
                    End If
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub
    ''' <summary>
    ''' セルを編集可能にする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gmrGrid_EditingControlShowing(sender As Object, e As EditingControlShowingEventArgs) Handles gmrGrid.EditingControlShowing
        Try
            With e.Control
                If e.Control Is Nothing Then Exit Sub
                ' The grid raises this event each time editing starts, and removing the handler
                ' before adding it keeps one subscription per editing control.
                RemoveHandler .KeyDown, AddressOf editingControl_KeyDown
                AddHandler .KeyDown, AddressOf editingControl_KeyDown
            End With
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 編集時キーイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub editingControl_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            Dim PintRow As Integer = gmrGrid.CurrentCellPosition.RowIndex
            Dim PintCol As Integer = ObjToInt(StrRightB(gmrGrid.CurrentCellPosition.CellName, 1))

            If e.KeyCode = (Keys.Enter) Then
                e.Handled = True
                ' Committing first puts the typed text into the cell value, which is what
                ' Sub_SET_Data reads when the form exits.
                gmrGrid.CommitEdit()
                Try
                    ' With 20 rows, Enter on rows 0 to 18 moves to the next cell, while Enter on
                    ' row 19 moves focus out of the grid to the next control.
                    If PintRow < (gmrGrid.RowCount - 1) Then

                        SelectionActions.MoveToNextCell.Execute(gmrGrid)
                    Else
                        ComponentActions.SelectNextControl.Execute(gmrGrid)

                    End If
                Finally
                    ' Runs even when the move throws, so text selection is reapplied either way.
                    SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region "ユーザー定義処理"
    ''' <summary>
    ''' プログラム終了時の処理を行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_Dispose()

    End Sub

#End Region

#Region "処理モード・状態"
    Private Enum ProcessMode
        [End] = 0             ''処理終了
        Begin = 1           ''処理開始
    End Enum
    Private Enum ProcessState
        Off = 0             ''処理中ではない
        [On] = 1              ''処理中
    End Enum
    Private _ProcessState As ProcessState           ''処理状態

    ''' <summary>
    ''' Begin returns On when processing is already under way, so the caller can stop. Otherwise it
    ''' marks the state On, disables the buttons, shows the wait cursor and returns Off. End undoes
    ''' these steps and also returns Off.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then     ''処理中の場合
                Return ProcessState.On
            Else
                _ProcessState = ProcessState.On

                cntButtons.Enabled = False
                Me.KeyPreview = True

                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            Me.Cursor = Cursors.Default
            cntButtons.Enabled = True
            ' Pending messages are pumped while the state is still On, so a Begin call raised by
            ' queued input returns On instead of starting again.
            Windows.Forms.Application.DoEvents()
            Me.KeyPreview = False
            _ProcessState = ProcessState.Off
        End If
        Return ProcessState.Off
    End Function

#End Region

#Region "処理"

    ''' <summary>
    ''' 終了処理を行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()
        ' The data is written back before Close, so the caller's DataRow holds the edits even if a
        ' handler later cancels the close.
        Sub_SET_Data()
        Me.Close()
    End Sub

#End Region


#Region "データ取得"

    ''' <summary>
    ''' ヘッダー部データセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Head()
        gcn料理コード.Value = 料理コード
        gct料理名称.Text = 料理名称
    End Sub

    ''' <summary>
    ''' ボディー部データセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Body()
        Dim PintSURYO As Integer
        Dim PobjRow As DataRow

        ' Column names are built from the loop index: grid row 0 gets KOUTEI1 and row 19 gets
        ' KOUTEI20.
        PobjRow = 工程データ.Rows(0)
        For PintSURYO = 1 To 20
            gmrGrid(PintSURYO - 1, 0).Value = ObjToStr(PobjRow("KOUTEI" & PintSURYO.ToString))

        Next

        gct衛生管理.Text = ObjToStr(PobjRow("EISEIPOINT"))

    End Sub

    ''' <summary>
    ''' ボディー部データ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Data()
        Dim PintSURYO As Integer
        Dim PobjRow As DataRow

        PobjRow = 工程データ.Rows(0)
        Try
            ' BeginEdit defers the row's change events until EndEdit, so all 21 column changes
            ' land as one edit. EndEdit sits in Finally so the row does not stay in edit mode if a
            ' write throws.
            PobjRow.BeginEdit()
            For PintSURYO = 1 To 20
                PobjRow("KOUTEI" & PintSURYO.ToString) = ObjToStr(gmrGrid(PintSURYO - 1, 0).Value)
            Next

            PobjRow("EISEIPOINT") = ObjToStr(gct衛生管理.Text)
        Finally
            PobjRow.EndEdit()
        End Try

    End Sub


#End Region
End Class

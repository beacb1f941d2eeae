' Shows a small form that takes a from/to range of food codes, checks it, and exports the food
' formulation table (食品配合表) for that range. Clicking 出力 (or pressing F3) validates the range and
' fills a DataTable from the stored procedure SKYS050S400Get食品配合表. The filled table is then passed
' to SKYS050_EC0.Export. Each button action is wrapped by Fnc_ControlPracticable, which sets a
' shared busy state so a second click while busy is ignored. Form_Load has to run first, because
' it sets PobjTopControl, which the output, cancel and close paths later focus.
Option Compare Text
Option Strict On
Option Explicit On
Option Infer Off

Imports GrapeCity.Win.MultiRow
Imports ItsAppBase.Common
Imports ItsAppBase.SysValope
Imports ItsControls.ControlSettings

Public Class SKYS050_MainF1

#Region "起動時引数"

#End Region

#Region "Const Değişkenlence"

    'Const値
    Private Const CstrTitleText As String = "食品配合表　作成"

    'フォームロード時のカーソル制御
    Private Enum ProcessMode As Integer
        ''' <summary>
        ''' Tells Fnc_ControlPracticable whether an action is starting (Begin) or finishing (End).
        ''' </summary>
        [End] = 0
        Begin
    End Enum

    'フォームロード時のカーソル制御
    Private Enum ProcessState As Integer
        ''' <summary>
        ''' Busy flag held in _ProcessState: On while a guarded action is running, Off otherwise.
        ''' </summary>
        Off = 0
        [On]
    End Enum

    '操作案内
    Private Class OpeGuide
        ''' <summary>
        ''' Guide texts shown in gcf操作案内1 and gcf操作案内2, which step the user from entering a range,
        ''' through confirming it, to pressing output.
        ''' </summary>
        Public Const MSG_001 As String = "範囲を入力してください。"
        Public Const MSG_002 As String = "します。"
        Public Const MSG_003 As String = "入力した範囲は宜しいですか？"
        Public Const MSG_004 As String = "処理中…"
        Public Const MSG_005 As String = "出力キーを押してください。"
    End Class

    'エラーメッセージ
    Private Class ErrMsg
        Public Const ERRMSG001 As String = "食品コードの範囲指定エラー　再入力"
    End Class

#End Region

#Region "Özel Değişkenler"
    'エラー日付項目用
    Private Const CdtmErr_日付 As Date = #1/1/1900#
    'コントロール退避用
    Private PobjTopControl As Control
    ''' <summary>
    ''' When True, closing skips the exit confirmation and goes straight to cleanup.
    ''' </summary>
    Private FLG_起動エラー As Boolean = False
    ''' <summary>
    ''' Set when F10 has already been handled as a shortcut, so ProcessKeyPreview does not close the
    ''' form a second time for the same press.
    ''' </summary>
    Private isF10_Processed As Boolean = False
    '処理中状態
    Private _ProcessState As ProcessState

#End Region

#Region "Standart Özel Yordamlar"
    Private Function Fnc_INI_Program() As ItsAppBase.SysConst.Returns

    End Function

    Private Sub Sub_INI_Shortcut()
        ' F3, F9 and F10 are routed to the output, cancel and exit buttons in
        ' GcShortcut1_ShortcutKeyDown.
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F3)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F9)
        Me.GcShortcut1.ShortcutKeys.Add(Keys.F10)
    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Shortcuts act only while this form is the active form, so keys pressed in another open
        ' form are not handled here.
        If Me Is ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F3
                    Me.gcb出力.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    ' The flag is set before the click, because the click closes the form and the
                    ' same F10 message still reaches ProcessKeyPreview afterwards.
                    isF10_Processed = True
                    gcb終了.PerformClick()
            End Select
            e.Handled = True
        End If
    End Sub

    Private Sub gcb出力_Click(sender As Object, e As EventArgs) Handles gcb出力.Click
        Try
            ' Returns On only when an action is already running, so a repeated click exits here
            ' without starting a second run.
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Me.Sub_ACT_出力()
            Finally
                ' Runs even when the action throws, so the wait cursor and busy flag are always
                ' reset.
                Call Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb取消_Click(sender As Object, e As EventArgs) Handles gcb取消.Click
        Try
            If Me.Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                Call Me.Sub_ACT_取消()

            Finally
                Call Me.Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub gcb終了_Click(sender As Object, e As EventArgs) Handles gcb終了.Click
        Try
            ' Closing is not guarded by the busy state, so it can be requested during a running
            ' action; FormClosing still asks for confirmation.
            Call Me.Sub_ACT_終了()
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        ' &H104 is the system-key-down message that F10 produces. This path closes the form on F10
        ' only when the shortcut handler has not already done so.
        If (m.WParam.ToInt32 = Keys.F10 AndAlso Not isF10_Processed AndAlso m.Msg = &H104) Then
            Call Me.Sub_ACT_終了()
        End If
        ' The flag is cleared on every previewed message, so it only suppresses the press that set
        ' it.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '初期処理
            '初期設定
            Call SetIniForm(Me, Me.GcStylePlus1)

            'ショートカットイベントの追加
            Call Sub_INI_Shortcut()

            'プログラム名称セット
            Me.Text = CstrTitleText
            TitleContainerCtrl1.TitleText = CstrTitleText

            ' The fields are reset to their defaults before the form is shown, so the first output
            ' covers the full range unless the user edits it.
            Call Me.Sub_CLR_Ctrl()

            Call Me.Sub_CLR_Body()
            Me.cntBody.Enabled = True

            '表示
            Me.Show()
            Me.Focus()
            ' The "from" field is stored as the home control, which the cancel, output and
            ' close-cancel paths return focus to.
            PobjTopControl = Me.gct食品コードFR '頭
            PobjTopControl.Focus()
            Call SelectText(Me)
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            e.Handled = True
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Does nothing if another handler has already cancelled the close.
            If Not e.Cancel Then
                If Me.FLG_起動エラー Then
                    '後処理実施
                    Call Me.Sub_Dispose()
                Else
                    ' Cleanup runs only after the user confirms with OK; any other answer cancels
                    ' the close and puts focus back on the first field.
                    If ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了確認, ItsAppBase.Common.ProgramName) = Windows.Forms.DialogResult.OK Then
                        '後処理実施
                        Call Me.Sub_Dispose()
                    Else
                        'キャンセル
                        e.Cancel = True
                        PobjTopControl.Focus() '頭
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub Body_Controls_DoubleClick(sender As Object, e As EventArgs) Handles gct食品コードFR.DoubleClick, gct食品コードTO.DoubleClick
        Try
            ' A double-click on either code field opens the food search, and the result is written
            ' into whichever field is active.
            If sender Is Me.gct食品コードFR Or sender Is Me.gct食品コードTO Then
                Call Me.Sub_ACT_検索()
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Body_Controls_KeyDown(sender As System.Object, e As KeyEventArgs) Handles gct食品コードFR.KeyDown, gct食品コードTO.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try
                    If sender Is Me.gct食品コードFR Then
                        ' An empty "from" leaves that field blank but sets "to" to 9999999, which
                        ' is the same default the validation applies.
                        If Me.gct食品コードFR.Text.Length = 0 Then Me.gct食品コードTO.Text = "9999999"
                        Me.gct食品コードTO.Focus()
                    End If
                    If sender Is Me.gct食品コードTO Then
                        ' Focus moves on to the output button only when the range is valid;
                        ' otherwise the validator has already moved focus back to "to".
                        If Me.Fnc_CHK_食品コードTO() <> 0 Then Exit Sub
                        Me.gcb出力.Focus()
                    End If
                Finally
                    Call SelectText(Me)
                End Try
            End If
        Catch ex As Exception
            ErrMsgDsp(ex)
        End Try
    End Sub

    Private Sub Sub_Dispose()

    End Sub

    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState
        Dim enmRet As ProcessState

        If enmMode = ProcessMode.Begin Then
            ' A nested Begin reports On and changes nothing, so only the outer call resets the
            ' state in its Finally block.
            If Me._ProcessState = ProcessState.On Then
                Return ProcessState.On
            Else
                ' KeyPreview is on only while busy, and the wait cursor is drawn at once by
                ' Refresh.
                Me._ProcessState = ProcessState.On
                Me.KeyPreview = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
            End If
        ElseIf enmMode = ProcessMode.End Then
            ' DoEvents lets queued input run while KeyPreview is still on, and only then is the
            ' busy state cleared.
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Me.KeyPreview = False
            Me._ProcessState = ProcessState.Off
        End If
        ' On a successful Begin this returns enmRet, which was never assigned and so holds its
        ' default Off; that lets the caller go ahead.
        Return enmRet
    End Function

#End Region

#Region "Action"
    Private Sub Sub_ACT_検索()
        Dim enmReturn As ItsAppBase.SysConst.Returns_Search = ItsAppBase.SysConst.Returns_Search.Failure
        ' The search acts on ActiveControl, so it matches the field that was double-clicked.
        If Me.ActiveControl Is Me.gct食品コードFR Then
            Using Fdfod As New ItsEntity.FDFODMST
                Using Search As New ItsSearch.Search
                    enmReturn = Search.search食品一覧(Me.gct食品コードFR.Text, Fdfod)
                End Using
                If enmReturn = ItsAppBase.SysConst.Returns_Search.Success Then
                    Me.gct食品コードFR.Text = Fdfod.FODKEY
                    Call SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            End Using
        ElseIf Me.ActiveControl Is Me.gct食品コードTO Then
            Using Fdfod As New ItsEntity.FDFODMST
                Using Search As New ItsSearch.Search
                    enmReturn = Search.search食品一覧(Me.gct食品コードTO.Text, Fdfod)
                End Using
                If enmReturn = ItsAppBase.SysConst.Returns_Search.Success Then
                    Me.gct食品コードTO.Text = Fdfod.FODKEY
                    ' After a search fills "to", the range is checked again, and focus advances
                    ' only if it passes.
                    If Me.Fnc_CHK_食品コードTO() = 0 Then
                        Call SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If

                End If
            End Using
        End If
        Call SelectText(Me)
    End Sub

    Private Sub Sub_ACT_出力()
        ' Output runs only when the range check passes. If it fails, the error text and focus set
        ' by the validator stay on screen.
        If Me.Fnc_CHK_Body() = 0 Then
            Try
                Me.gcf操作案内1.Text = OpeGuide.MSG_004 '処理中…
                Me.gcf操作案内2.Text = String.Empty
                Using dttData As New DataTable
                    ' Success exports the rows. NoData shows message MSG1903 with the program
                    ' name, and any other result shows MSG2013 about reading the output data.
                    Select Case Me.Fnc_DB_Get食品配合表(dttData)
                        Case ItsAppBase.SysConst.Returns.Success
                            'Excel出力
                            Using objExcelEdit As New SKYS050_EC0
                                If objExcelEdit.Export(dttData) <> ItsAppBase.SysConst.Returns.Success Then
                                End If
                            End Using
                        Case ItsAppBase.SysConst.Returns.NoData
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG1903
                            ItsAppBase.SysMsg.MessageItem2 = ItsAppBase.Common.ProgramName
                            ItsAppBase.SysMsg.MessageDsp()
                        Case Else
                            ItsAppBase.SysMsg.MessageID = ItsAppBase.SysMsg.ID.MSG2013
                            ItsAppBase.SysMsg.MessageItem1 = "出力データの読込"
                            ItsAppBase.SysMsg.MessageDsp()
                    End Select
                End Using
            Finally
                ' Whatever the outcome, focus and the guide text go back to the range-entry state.
                Me.PobjTopControl.Focus()
                Me.gcf操作案内1.Text = OpeGuide.MSG_001 '範囲を入力してください。
                Me.gcf操作案内2.Text = String.Empty
            End Try
        End If
        Call SelectText(Me)
    End Sub

    Private Sub Sub_ACT_取消()
        Call Me.Sub_CLR_Body()
        PobjTopControl.Focus()
        Call SelectText(Me)
    End Sub

    Private Sub Sub_ACT_終了()
        Close()
    End Sub
#End Region

#Region "Kontrol"
    Private Function Fnc_CHK_Body() As ItsAppBase.SysConst.Returns
        If Me.Fnc_CHK_食品コードTO() <> 0 Then Return ItsAppBase.SysConst.Returns.ErrWarning
        Return ItsAppBase.SysConst.Returns.Success
    End Function

    Private Function Fnc_CHK_食品コードTO() As ItsAppBase.SysConst.Returns
        ' An empty "to" is filled with 9999999 before the comparison, so an empty upper bound
        ' means the whole range.
        If Me.gct食品コードTO.Text.Length = 0 Then Me.gct食品コードTO.Text = "9999999"
        ' Under Option Compare Text the codes compare as text, not as numbers: "5" against "40" is
        ' treated as greater, so that range is rejected even though 5 < 40.
        If ObjToStr(Me.gct食品コードFR.Text) > ObjToStr(Me.gct食品コードTO.Text) Then
            Me.gct食品コードTO.Focus()
            Me.gcf操作案内1.Text = OpeGuide.MSG_001 '範囲を入力してください。
            Me.gcf操作案内2.Text = ErrMsg.ERRMSG001 '食品コードの範囲指定エラー　再入力
            Return ItsAppBase.SysConst.Returns.ErrWarning
        Else
            Me.gcf操作案内1.Text = OpeGuide.MSG_003 '入力した範囲は宜しいですか？
            Me.gcf操作案内2.Text = OpeGuide.MSG_005 '出力キーを押してください。
            Return ItsAppBase.SysConst.Returns.Success
        End If
    End Function
#End Region

#Region "Erişim"
    Private Function Fnc_DB_Get食品配合表(ByRef dttData As DataTable) As ItsAppBase.SysConst.Returns
        Using objDataAccess As New ItsAppBase.DataAccess
            Using objParam As New ItsAppBase.DataParam_SQLServer
                '入力パラメータセット
                Call Me.Sub_DB_SetParam(objParam)

                ' SP_GetData fills dttData through the ByRef parameter. Its result code is mapped
                ' to Success, NoData or Failure for Sub_ACT_出力.
                Select Case objDataAccess.SP_GetData("SKYS050S400Get食品配合表", objParam, dttData)
                    Case ItsAppBase.SysConst.Returns.Success
                    Case ItsAppBase.SysConst.Returns.NoData
                        Return ItsAppBase.SysConst.Returns.NoData
                    Case Else
                        Return ItsAppBase.SysConst.Returns.Failure
                End Select
            End Using
        End Using
        ' Only the Success case falls through to here, after both Using blocks have disposed their
        ' objects.
        Return ItsAppBase.SysConst.Returns.Success
    End Function

    Private Sub Sub_DB_SetParam(ByRef objParam As ItsAppBase.DataParam_SQLServer)
        ' The two inputs are bound from the raw field text, so they carry whatever defaults
        ' validation wrote, such as 9999999 for an empty "to".
        objParam.Item.Clear() '並び順指定
        objParam.Add_In("@i食品コードFR", Me.gct食品コードFR.Text)
        objParam.Add_In("@i食品コードTO", Me.gct食品コードTO.Text)

    End Sub
#End Region

#Region "Bildirim"

#End Region

#Region "Init"

    ''' <summary>
    ''' コントロールのクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Ctrl()

    End Sub

    ''' <summary>
    ''' 明細のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_CLR_Body()
        ' The defaults 0 and 9999999 make the initial range cover all codes, and they pass the
        ' textual comparison because "0" sorts before "9999999".
        Me.gct食品コードFR.Text = "0"
        Me.gct食品コードTO.Text = "9999999"
        Me.gcf操作案内1.Text = OpeGuide.MSG_001 '範囲を入力してください。
        Me.gcf操作案内2.Text = String.Empty
    End Sub

#End Region

End Class

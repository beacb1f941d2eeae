' Runs a modal dialog for one dish, where the user enters the number of kettles used and a
' finished amount for each of up to four targets, next to read-only target names and net usage
' amounts. Before showing the form, the caller sets 料理コード, 料理名称, 釜数表示情報 and 釜数入力情報, and Form_Load
' copies them into the controls through Sub_SET_Head and Sub_SET_Body. Update (F6) validates the
' inputs, writes them back into 釜数入力情報 and closes with OK. Close (F10) closes with Cancel and
' leaves that property as it was. A row whose net usage is zero takes no typed finished amount.
Imports ItsAppBase
Imports ItsControls
Imports ItsEntity
Imports ItsSearch

Imports GrapeCity.Win.Editors

Public Class SKYD010_MainF4

#Region "定数 Const"
#End Region

#Region "処理モード列挙体 ProcessMode"
    ''' <summary>
    ''' Passed to Fnc_ControlPracticable: Begin marks the start of a guarded action and End marks
    ''' its finish.
    ''' </summary>
    Private Enum ProcessMode
        [End] = 0
        Begin = 1
    End Enum
#End Region

#Region "処理状態列挙体 ProcessState"
    ''' <summary>
    ''' Value returned by Fnc_ControlPracticable and held in _ProcessState; On means a guarded
    ''' action is already running.
    ''' </summary>
    Private Enum ProcessState
        Off = 0
        [On] = 1
    End Enum
#End Region

    ''' <summary>
    ''' Values the user edits: the kettle count plus finished amounts for slots 1 to 4, where slot n
    ''' matches slot n of 釜数表示Info.
    ''' </summary>
    Public Structure 釜数入力Info
        Dim int使用釜数 As Integer
        Dim dec出来上り量1 As Decimal
        Dim dec出来上り量2 As Decimal
        Dim dec出来上り量3 As Decimal
        Dim dec出来上り量4 As Decimal
    End Structure

    ''' <summary>
    ''' Read-only labels and net usage for each of the four slots; a zero net usage disables typing
    ''' in that slot's finished amount.
    ''' </summary>
    Public Structure 釜数表示Info
        Dim str対象名1 As String
        Dim str対象名2 As String
        Dim str対象名3 As String
        Dim str対象名4 As String
        Dim dec正味使用量1 As Decimal
        Dim dec正味使用量2 As Decimal
        Dim dec正味使用量3 As Decimal
        Dim dec正味使用量4 As Decimal
    End Structure

#Region "定数 Const"
    Private Const CstrTitleText As String = "料理出来上り量・使用釜数登録" '処理名称
#End Region

#Region "変数 Dim"
    Private PobjTopControl As System.Windows.Forms.Control
    ''' <summary>
    ''' Set by the shortcut handler when it has already handled F10, so ProcessKeyPreview does not
    ''' run the close action a second time; cleared after each previewed key message.
    ''' </summary>
    Private isF10_Processed As Boolean = False              'F10ｷｰ処理済ﾌﾗｸﾞ
    ''' <summary>
    ''' While True, Form_FormClosing skips the confirmation prompt and goes straight to Sub_Dispose;
    ''' it starts True and Form_Load sets it True again when initialisation fails.
    ''' </summary>
    Private FLG_終了確認不要 As Boolean = True                   '終了不要ﾌﾗｸﾞ
#End Region

#Region "ﾌﾟﾛﾊﾟﾃｨ定義"

#Region "データキー 料理コード Property"
    ''' <summary>
    ''' データキー 料理コード：Control"gcn料理コード"
    ''' </summary>
    ''' <value>int料理コード</value>
    ''' <returns>int料理コード</returns>
    Private _料理コード As Integer
    ''' <summary>
    ''' Set by the caller before the form is shown; Sub_SET_Head shows it in gcn料理コード on load and on
    ''' cancel.
    ''' </summary>
    Public Property 料理コード() As Integer
        Get
            '料理コードを編集
            Return _料理コード
        End Get
        Set(ByVal value As Integer)
            _料理コード = value
        End Set
    End Property
#End Region

#Region "項目 料理名称 Property"
    ''' <summary>
    ''' データキー 料理名称：Control"gct料理名称"
    ''' </summary>
    ''' <value>str料理名称</value>
    ''' <returns>str料理名称</returns>

    Private _料理名称 As String
    Public Property 料理名称() As String
        Get
            '料理名称
            Return _料理名称
        End Get
        Set(ByVal value As String)
            _料理名称 = value
        End Set
    End Property
#End Region

#Region "項目 釜数表示情報 Property"
    ''' <summary>
    ''' 項目 釜数表示情報：Control"gcc対象名1_S1,gcc対象名2_S1,gcc対象名3_S1,gcc対象名4_S1,gcn正味使用量1,gcn正味使用量2,gcn正味使用量3,gcn正味使用量4"の設定値
    ''' </summary>
    ''' <value>Info釜数表示情報</value>
    ''' <returns>Info釜数表示情報</returns>
    ''' <remarks></remarks>
    Private _釜数表示情報 As 釜数表示Info
    ''' <summary>
    ''' Only read by this form, in Sub_SET_Body; the form never writes it back.
    ''' </summary>
    Public Property 釜数表示情報() As 釜数表示Info
        Get
            '釜数表示情報
            Return _釜数表示情報
        End Get
        Set(ByVal value As 釜数表示Info)
            _釜数表示情報 = value
        End Set
    End Property
#End Region

#Region "項目 釜数入力情報 Property"
    ''' <summary>
    ''' 項目 釜数入力情報：Control"gcn使用釜数,gcn出来上り量1,gcn出来上り量2,gcn出来上り量3,gcn出来上り量4"の設定値
    ''' </summary>
    ''' <value>Info釜数入力情報</value>
    ''' <returns>Info釜数入力情報</returns>
    ''' <remarks></remarks>
    Private _釜数入力情報 As 釜数入力Info
    ''' <summary>
    ''' Serves as both input and result: read on load and on cancel, and replaced by Sub_SET_Data
    ''' only after a successful update. Because the type is a structure, the getter hands out a
    ''' copy.
    ''' </summary>
    Public Property 釜数入力情報() As 釜数入力Info
        Get
            '釜数入力情報
            Return _釜数入力情報
        End Get
        Set(ByVal value As 釜数入力Info)
            _釜数入力情報 = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Defaults to Off (enum value 0); only Fnc_ControlPracticable changes it.
    ''' </summary>
    Private _ProcessState As ProcessState

#End Region

#Region "フォーム Event"

    ''' =======================================================================
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <returns>SysConst.Return</returns>
    ''' <remarks></remarks>
    ''' =======================================================================
    Private Function Fnc_INI_Program() As SysConst.Returns


        ' As written this always returns Normal_End, so the close branch in Form_Load is not
        ' reached.
        Return SysConst.Returns.Normal_End

    End Function

    ''' =======================================================================
    ''' <summary>
    ''' 画面ショートカットキー処理設定( F6.F9.F10ｷｰ)
    ''' </summary>
    ''' <remarks></remarks>
    ''' =======================================================================
    Private Sub Sub_INI_Shortcut()
        '処理条件設定
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F6)    'F6.登録更新
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F9)    'F9.取消し
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)   'F10.中止終了
    End Sub

    ''' <summary>
    ''' ショートカットキーキーを押した時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Keys are acted on only while this form is the active form; otherwise they pass through
        ' untouched.
        If Me Is System.Windows.Forms.Form.ActiveForm Then
            Select Case e.KeyCode
                Case Keys.F6
                    gcb更新.PerformClick()
                Case Keys.F9
                    gcb取消.PerformClick()
                Case Keys.F10
                    ' The flag is raised before the click so that ProcessKeyPreview, which also
                    ' sees F10, skips its own close call while the flag is set.
                    isF10_Processed = True
                    gcb終了.PerformClick()
            End Select
            ' Marks the shortcut as consumed so no other key handling acts on it.
            e.Handled = True
        End If
    End Sub

#Region "ボタンコントロールのイベント"
    ''' <summary>
    ''' 更新
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb更新_Click(sender As System.Object, e As System.EventArgs) Handles gcb更新.Click
        ' Exceptions from validation, writing the data or closing are reported through ErrMsgDsp
        ' rather than propagating out of the click.
        Try
            Call Sub_ACT_登録()
        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 取消
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb取消_Click(sender As System.Object, e As System.EventArgs) Handles gcb取消.Click
        Try
            ' If a cancel is already running, Begin returns On and this click is dropped.
            ' Otherwise Begin locks the buttons, and the inner Finally always releases them, even
            ' when Sub_ACT_取消 throws.
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub
            Try
                'ボタンの連続処理は不可に
                Call Sub_ACT_取消()
            Finally
                'ボタンの連続処理は可能に
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try
        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcb戻る_Click(sender As System.Object, e As System.EventArgs) Handles gcb終了.Click
        Try
            Call Sub_ACT_終了()
        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#Region "Form関連のイベント"

    ''' <summary>F10ｷｰのｲﾍﾞﾝﾄ先取り処理</summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' F10 is the Windows system key, so it arrives as WM_SYSKEYDOWN (0x104 = 260) rather than
        ' WM_KEYDOWN; the check below matches on both the key code and the message type.
        Const F10_Value As Integer = 121 'F10のVirtual-Key Code
        Const WM_SYSKEYDOWN As Integer = 260

        'F10の押下情報取得
        If (m.WParam = CType(F10_Value, System.IntPtr)) AndAlso Not isF10_Processed AndAlso m.Msg = WM_SYSKEYDOWN Then
            '終了処理の実行
            Call Sub_ACT_終了()
        End If
        'F10ｷｰ処理済ﾌﾗｸﾞを戻す
        isF10_Processed = False

        ' The flag has just been cleared for every previewed message, so it suppresses only the
        ' F10 that the shortcut handler already acted on.
        Return MyBase.ProcessKeyPreview(m)

    End Function

    ''' <summary>
    '''画面Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Order matters: styling and shortcuts come first, then the controls are filled from the
        ' properties, and the form is shown before any control is focused.
        Try
            'プロシージャ（初期処理）
            Select Case Fnc_INI_Program()
                Case SysConst.Returns.Normal_End
                Case Else
                    'プロシージャ（処理終了）
                    FLG_終了確認不要 = True
                    Me.Close()
            End Select
            'コントロール位置合わせとスタイル設定
            ControlSettings.SetIniForm(Me, GcStylePlus1)
            'プロシージャ（ショートカットキー設定）
            Call Sub_INI_Shortcut()

            'タイトルの設定
            Me.Text = Me.Text

            ' The heading comes from the fixed process name, not from the form's own Text.
            TitleContainerCtrl1.TitleText = CstrTitleText

            Call Sub_SET_Head()
            Call Sub_SET_Body()
            cntBody.Enabled = True
            ' A control can take focus only once its form is visible, so Show and Focus must come
            ' before the focus call on gcn使用釜数.
            Me.Show()
            Me.Focus()
            ' Stored so that cancel and a refused close can return focus to the kettle-count
            ' field.
            PobjTopControl = Me.gcn使用釜数
            PobjTopControl.Focus()
            'ヘッダーは編集不可
            cntHead.Enabled = False

            'コントロールに入っているテキストを選択状態にする
            ControlSettings.SelectText(Me)


        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form_KeyDownイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Every key that reaches the form-level KeyDown is marked handled, so none falls
            ' through to further default processing.
            e.Handled = True
        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form_FormClosingイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim msgRsult As System.Windows.Forms.DialogResult  '確認メッセージ内容
        Try
            ' If an earlier handler has already cancelled the close, nothing else is done.
            If e.Cancel = True Then
                Exit Sub
            End If

            ' With the flag set, no prompt is shown; resources are released and the close goes
            ' ahead.
            If FLG_終了確認不要 = True Then
                Call Sub_Dispose()
                Exit Sub
            End If

            '確認メッセージの表示
            msgRsult = ItsCustom.AskMsg.MessageDsp(ItsCustom.AskMsg.種別.終了確認Return, Me.Text)
            ' OK lets the close go ahead after cleanup; any other answer cancels it and puts focus
            ' back on the kettle count.
            If msgRsult = System.Windows.Forms.DialogResult.OK Then
                'リソースの解放
                Call Sub_Dispose()
            Else
                e.Cancel = True
                Me.PobjTopControl.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Form_Resizeイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
    End Sub

#End Region

#Region "コントロール関連イベント"

#Region "数値用"
    ''' <summary>
    ''' 正味使用量が0の時は出来上り量入力できなくする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gcn出来上り量1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles gcn出来上り量4.KeyPress,
                                                                                                                  gcn出来上り量3.KeyPress,
                                                                                                                  gcn出来上り量2.KeyPress,
                                                                                                                  gcn出来上り量1.KeyPress
        ' Each of the four finished-amount fields is paired with the net usage of the same slot.
        ' When SysValope.ObjToDec of that net usage is 0, e.Handled drops the typed character, so
        ' the field cannot be typed into.
        Try
            If sender Is gcn出来上り量1 Then
                If SysValope.ObjToDec(gcn正味使用量1.Value) = 0 Then
                    e.Handled = True
                End If
            ElseIf sender Is gcn出来上り量2 Then
                If SysValope.ObjToDec(gcn正味使用量2.Value) = 0 Then
                    e.Handled = True
                End If
            ElseIf sender Is gcn出来上り量3 Then
                If SysValope.ObjToDec(gcn正味使用量3.Value) = 0 Then
                    e.Handled = True
                End If
            ElseIf sender Is gcn出来上り量4 Then
                If SysValope.ObjToDec(gcn正味使用量4.Value) = 0 Then
                    e.Handled = True
                End If
            End If

        Catch ex As Exception
            Call ItsAppBase.Common.ErrMsgDsp(ex)
        End Try
    End Sub

#End Region

#End Region

#End Region

#Region "ユーザープロシージャ"

    ''' =======================================================================
    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    ''' <remarks></remarks>
    ''' =======================================================================
    Private Sub Sub_Dispose()
    End Sub


    ''' =======================================================================
    ''' <summary>
    ''' コントロール制御(処理モードにより連続処理を制御する)
    ''' </summary>
    ''' <param name="enmMode">処理モード</param>
    ''' <returns>処理状態</returns>
    ''' <remarks>処理モードが[処理中]の時、処理状態は［入力禁止］となる
    ''' </remarks>
    ''' =======================================================================
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState


        ' Returns On only when Begin finds an action already running; every other path, including
        ' End, returns Off.
        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then Return ProcessState.On

            ' The state is set before the buttons are disabled, so a nested attempt made during
            ' the work sees On and backs off.
            _ProcessState = ProcessState.On
            '全てのコントロールの入力を無効にする
            cntButtons.Enabled = False
            'F5,F9～F11を使用するのでキープレビューをTrueに
            Me.KeyPreview = True
            'カーソルを待機状態にする
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Repaints at once so the disabled buttons and the wait cursor appear before the
            ' action starts.
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            'カーソルを元に戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
            'すべてのコントロールの入力を有効にする
            cntButtons.Enabled = True
            ' _ProcessState is still On while DoEvents pumps queued messages, so a click queued
            ' during the action reaches Begin, gets On and is ignored.
            System.Windows.Forms.Application.DoEvents()
            'F5,F9～F11を使用しないのでキープレビューをFalseに
            Me.KeyPreview = False

            _ProcessState = ProcessState.Off
        End If


        Return ProcessState.Off
    End Function


    ''' <summary>
    ''' 登録更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_登録()
        ' A failed check leaves the form open and the property untouched; the check has already
        ' shown a message and moved focus.
        If Fnc_CHK_Body() <> SysConst.Returns.Normal_End Then Exit Sub

        ' The property is written before closing so the caller can read it once ShowDialog returns
        ' OK.
        Call Sub_SET_Data()

        ' On a modal form, setting DialogResult also ends the dialog; FormClosing runs either way.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' 項目のクリアと初期値セット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_取消()
        ' 釜数入力情報 changes only on a successful update, so cancel restores exactly the values passed
        ' in when the form opened.
        Call Sub_SET_Head()
        Call Sub_SET_Body()
        Me.PobjTopControl.Focus()
        'コントロールに入っているテキストを選択状態にする
        ControlSettings.SelectText(Me)
    End Sub

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_ACT_終了()
        ' Cancel tells the caller to ignore the dialog; 釜数入力情報 keeps its value from before the
        ' form opened.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 入力チェック（Body）
    ''' </summary>
    ''' <returns>SysConst.Returns</returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_Body() As SysConst.Returns
        ' The kettle count is checked before the amounts, and the first failure stops the run, so
        ' only one message is shown.
        If Fnc_CHK_B使用釜数() <> SysConst.Returns.Normal_End Then Return SysConst.Returns.Abend_End
        If Fnc_CHK_B出来上り量() <> SysConst.Returns.Normal_End Then Return SysConst.Returns.Abend_End

        Return SysConst.Returns.Normal_End
    End Function
    ''' <summary>
    ''' 使用釜数のチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_B使用釜数() As SysConst.Returns
        ' The kettle count is required only if some net usage is above 0. For example, usages 0,
        ' 0, 2.5, 0 with a kettle count of 0 focus gcn使用釜数, show the message and return Abend_End;
        ' if all usages are 0, any count passes.
        If SysValope.ObjToDec(gcn正味使用量1.Value) > 0 OrElse SysValope.ObjToDec(gcn正味使用量2.Value) > 0 OrElse SysValope.ObjToDec(gcn正味使用量3.Value) > 0 OrElse SysValope.ObjToDec(gcn正味使用量4.Value) > 0 Then
            '有効な品目があったら
            '使用釜数が入力されているか確認
            If SysValope.ObjToInt(gcn使用釜数.Value) <= 0 Then
                gcn使用釜数.Focus()
                SysMsg.MessageID = SysMsg.ID.入力チェックの必須チェック
                SysMsg.MessageItem1 = "使用釜数を入力してください。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Return SysConst.Returns.Abend_End
            End If
        End If

        Return SysConst.Returns.Normal_End
    End Function
    ''' <summary>
    ''' 出来上り量のチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc_CHK_B出来上り量() As SysConst.Returns
        ' One finished amount above 0 in any slot is enough; it need not be in a slot with usage.
        ' For example, usages 1.2, 0, 3, 0 with all amounts blank fail, and focus goes to
        ' gcn出来上り量1, the first slot whose usage is above 0.
        If SysValope.ObjToDec(gcn正味使用量1.Value) > 0 OrElse SysValope.ObjToDec(gcn正味使用量2.Value) > 0 OrElse SysValope.ObjToDec(gcn正味使用量3.Value) > 0 OrElse SysValope.ObjToDec(gcn正味使用量4.Value) > 0 Then
            '有効な品目があったら
            '出来上り量が入力されているか確認
            If SysValope.ObjToDec(gcn出来上り量1.Value) <= 0 AndAlso
                SysValope.ObjToDec(gcn出来上り量2.Value) <= 0 AndAlso
                SysValope.ObjToDec(gcn出来上り量3.Value) <= 0 AndAlso
                SysValope.ObjToDec(gcn出来上り量4.Value) <= 0 Then
                '正味使用量が入力されているところにフォーカスが移動
                If SysValope.ObjToDec(gcn正味使用量1.Value) > 0 Then
                    gcn出来上り量1.Focus()
                ElseIf SysValope.ObjToDec(gcn正味使用量2.Value) > 0 Then
                    gcn出来上り量2.Focus()
                ElseIf SysValope.ObjToDec(gcn正味使用量3.Value) > 0 Then
                    gcn出来上り量3.Focus()
                ElseIf SysValope.ObjToDec(gcn正味使用量4.Value) > 0 Then
                    gcn出来上り量4.Focus()
                End If
                SysMsg.MessageID = SysMsg.ID.入力チェックの必須チェック
                SysMsg.MessageItem1 = "出来上り量を入力してください。"
                SysMsg.MessageItem2 = Me.Text
                SysMsg.MessageDsp()
                Return SysConst.Returns.Abend_End
            End If
        End If

        Return SysConst.Returns.Normal_End
    End Function


    ''' <summary>
    ''' Head項目のセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Head()
        ' Fills the header from the properties; Form_Load disables the header container after
        ' this, so these fields are display-only.
        Me.gcn料理コード.Value = Me.料理コード
        Me.gct料理名称.Text = Me.料理名称
    End Sub

    ''' <summary>
    ''' 各種表示項目のセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Body()
        'プロパティのデータ
        Dim stcInputValueSet As 釜数表示Info
        ' Works on a copy of the display structure; the controls are filled from it and the
        ' property itself is not changed.
        stcInputValueSet = Me.釜数表示情報

        'ラベルの設定
        gcc対象名1_S1.Text = stcInputValueSet.str対象名1
        gcc対象名2_S1.Text = stcInputValueSet.str対象名2
        gcc対象名3_S1.Text = stcInputValueSet.str対象名3
        gcc対象名4_S1.Text = stcInputValueSet.str対象名4

        '正味使用量1
        If stcInputValueSet.dec正味使用量1 = 0 Then
            ' A zero net usage is shown blank, and its finished amount is dropped from the tab
            ' order, which works together with the KeyPress block.
            gcn正味使用量1.Value = Nothing
            gcn出来上り量1.TabStop = False
        Else
            gcn正味使用量1.Value = stcInputValueSet.dec正味使用量1
        End If
        '正味使用量2
        If stcInputValueSet.dec正味使用量2 = 0 Then
            gcn正味使用量2.Value = Nothing
            gcn出来上り量2.TabStop = False
        Else
            gcn正味使用量2.Value = stcInputValueSet.dec正味使用量2
        End If
        '正味使用量3
        If stcInputValueSet.dec正味使用量3 = 0 Then
            gcn正味使用量3.Value = Nothing
            gcn出来上り量3.TabStop = False
        Else
            gcn正味使用量3.Value = stcInputValueSet.dec正味使用量3
        End If
        '正味使用量4
        If stcInputValueSet.dec正味使用量4 = 0 Then
            gcn正味使用量4.Value = Nothing
            gcn出来上り量4.TabStop = False
        Else
            gcn正味使用量4.Value = stcInputValueSet.dec正味使用量4
        End If
        'その他の入力項目については0は表示しない
        stcInputValueSet = Nothing

        Dim stcInput釜数入力Info As 釜数入力Info
        ' Previously entered values come from the same property that Sub_SET_Data writes, so a
        ' reopened form shows the last saved entries.
        stcInput釜数入力Info = Me.釜数入力情報

        ' The kettle count is assigned as it is, without the zero-to-blank rule used for the
        ' amounts below.
        gcn使用釜数.Value = stcInput釜数入力Info.int使用釜数  '使用釜数
        '出来上り量1
        If stcInput釜数入力Info.dec出来上り量1 = 0 Then
            ' Zero amounts are shown blank rather than as 0.
            gcn出来上り量1.Value = Nothing
        Else
            gcn出来上り量1.Value = stcInput釜数入力Info.dec出来上り量1
        End If
        '出来上り量2
        If stcInput釜数入力Info.dec出来上り量2 = 0 Then
            gcn出来上り量2.Value = Nothing
        Else
            gcn出来上り量2.Value = stcInput釜数入力Info.dec出来上り量2
        End If
        '出来上り量3
        If stcInput釜数入力Info.dec出来上り量3 = 0 Then
            gcn出来上り量3.Value = Nothing
        Else
            gcn出来上り量3.Value = stcInput釜数入力Info.dec出来上り量3
        End If
        '出来上り量4
        If stcInput釜数入力Info.dec出来上り量4 = 0 Then
            gcn出来上り量4.Value = Nothing
        Else
            gcn出来上り量4.Value = stcInput釜数入力Info.dec出来上り量4
        End If
    End Sub

    ''' <summary>
    ''' データセットの作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_SET_Data()
        ' A fresh structure is built from all five controls, with blanks converted through
        ' SysValope, and it replaces the property as a whole.
        Dim stcInputアレンジ As 釜数入力Info


        stcInputアレンジ.int使用釜数 = SysValope.ObjToInt(gcn使用釜数.Value)
        stcInputアレンジ.dec出来上り量1 = SysValope.ObjToDec(gcn出来上り量1.Value)
        stcInputアレンジ.dec出来上り量2 = SysValope.ObjToDec(gcn出来上り量2.Value)
        stcInputアレンジ.dec出来上り量3 = SysValope.ObjToDec(gcn出来上り量3.Value)
        stcInputアレンジ.dec出来上り量4 = SysValope.ObjToDec(gcn出来上り量4.Value)

        釜数入力情報 = stcInputアレンジ
    End Sub


#End Region

End Class

' Edits the caution note for a single menu item, shown with its code and two names. The caller
' sets 献立コード, 献立名称1, 献立名称2 and 注意事項 before the form loads. Form_Load copies these into the header
' controls, which are then locked, and into the editable note box. Pressing F10 or the return
' button runs Sub_ACT_終了, which writes the edited text back into _注意事項 before closing. The caller
' can then read the result from 注意事項.
Option Strict On
Option Explicit On
Imports SKYD020_E.SKYD020Const
Imports Com01_E.DProjConst
Imports SKYD020_E.SKYD020_Entity
Imports ItsAppBase
Imports ItsControls
Imports ItsCustom
Imports GrapeCity.Win.Editors

Partial Public Class SKYD020_MainF6
    '==========================================<<共通Cst宣言>>

    '==========================================<<共通Pub変数宣言>>

    '==========================================<<フォームPri変数宣言>>
    Private Const CstrTitleText As String = "注意点入力"           'フォームタイトル
    Private PobjTopControl As Control                              '表示切替時フォーカス位置制御
    ''' <summary>
    ''' FormClosing asks the user to confirm only while this is False; in this form it is only ever
    ''' set to True.
    ''' </summary>
    Dim FLG_終了確認不要 As Boolean = True                         '更新が行われたかどうか
    ''' <summary>
    ''' ProcessKeyPreview checks this flag and then clears it for every message, so a True value
    ''' suppresses only the next message.
    ''' </summary>
    Private isF10_Processed As Boolean = False

    Private _献立コード As Integer
    Private _献立名称1 As String
    Private _献立名称2 As String
    Private _注意事項 As String

    ''' <summary>
    ''' Holds the busy state for Fnc_ControlPracticable, so a second Begin call while busy does
    ''' nothing.
    ''' </summary>
    Private _ProcessState As ProcessState

    Private Enum ProcessState As Integer
        Off = 0
        [On] = 1
    End Enum

    Private Enum ProcessMode As Integer
        [End] = 0
        Begin = 1
    End Enum

    ''' <summary>
    ''' These four properties are the form's input and output. They are read only during Form_Load,
    ''' and 注意事項 is refreshed from the text box only when Sub_ACT_終了 runs.
    ''' </summary>
    Public Property 献立コード As Integer
        Get
            Return _献立コード
        End Get
        Set(ByVal value As Integer)
            _献立コード = value
        End Set
    End Property
    Public Property 献立名称1 As String
        Get
            Return _献立名称1
        End Get
        Set(ByVal value As String)
            _献立名称1 = value
        End Set
    End Property
    Public Property 献立名称2 As String
        Get
            Return _献立名称2
        End Get
        Set(ByVal value As String)
            _献立名称2 = value
        End Set
    End Property
    Public Property 注意事項 As String
        Get
            Return _注意事項
        End Get
        Set(ByVal value As String)
            _注意事項 = value
        End Set
    End Property

    Private Function Fnc_INI_Program() As SysConst.Returns

        Return SysConst.Returns.SS_NOMAL

    End Function

    Private Sub Sub_INI_Shortcut()

        'Shortcutに値を設定する
        GcShortcut1.ShortcutKeys.Add(System.Windows.Forms.Keys.F10)

    End Sub

    Private Sub GcShortcut1_ShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        'Shortcutキー設定

        '操作用Shortcutキー処理
        If Me Is Form.ActiveForm Then
            Select Case e.KeyCode
                'Event発生無しの直接コマンド系
                Case Keys.F10       '前画面に戻る
                    gcb戻る.PerformClick()      'PerformClickでEvent起動
                Case Else
            End Select
            e.Handled = True
        End If

    End Sub

#Region "<<戻る(F10)ボタン押下処理>>"

    Private Sub gcb戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcb戻る.Click
        Try

            Sub_ACT_終了()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Windows delivers F10 as a system key, WM_SYSKEYDOWN, rather than WM_KEYDOWN. Catching it
    ''' here closes the form through the same path as the return button.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        Const WM_SYSKEYDOWN As Integer = &H104
        Const VK_F10 As Integer = &H79

        If m.WParam = CType(VK_F10, IntPtr) AndAlso
            Not isF10_Processed AndAlso
            m.Msg = WM_SYSKEYDOWN Then

            Sub_ACT_終了()
        End If

        ' The flag is reset after every message, whether or not it matched, before normal preview
        ' processing continues.
        isF10_Processed = False
        Return MyBase.ProcessKeyPreview(m)
    End Function


#End Region

#Region "<<フォームイベント>>"

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            '初期処理失敗時
            If Fnc_INI_Program() <> SysConst.Returns.SS_NOMAL Then
                'コントロール使用禁止
                FLG_終了確認不要 = True
                ' Close is requested here, but execution continues through the rest of Load.
                Me.Close()
            End If

            'コントロールの初期化
            ControlSettings.SetIniForm(Me, GcStylePlus1)            '2018/09/03 V3.7修正
            Call Sub_INI_Shortcut()
            Me.Text = CstrTitleText     'タイトル表示

            'ヘッダーセット
            Call Sub_SET_Head()

            '明細のセット
            Call Sub_SET_Body()

            'デフォルトパネル選択
            cntBody.Enabled = True      '2018/05/24 V3.5修正

            ' The form is shown before focus is set, because a control on a form that is not yet
            ' visible cannot take focus.
            Me.Show()

            Me.Focus()

            ' The note box is also where FormClosing returns focus when the user cancels closing.
            PobjTopControl = Me.gct注意事項
            PobjTopControl.Focus()

            'ヘッダーロック
            cntHead.Enabled = False

            ControlSettings.SelectText(Me)                          '2018/09/03 V3.7修正

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Every key reaching the form's own KeyDown is swallowed; this applies to previewed
            ' keys only while KeyPreview is True.
            e.Handled = True

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' A close already cancelled elsewhere is left alone. Exceptions in this handler are
            ' swallowed, so an error does not stop the form closing.
            If e.Cancel = False Then
                If FLG_終了確認不要 = True Then
                    Sub_Dispose()
                Else
                    If AskMsg.MessageDsp(AskMsg.種別.終了時問合せ, Me.Text) = Windows.Forms.DialogResult.OK Then
                        Sub_Dispose()
                    Else
                        e.Cancel = True
                        PobjTopControl.Focus()
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub Panel_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles cntBody.Enter

        Try
            If (sender Is cntBody) Then
                Try
                    ' When the active control is an EditBase, its IME is switched to hiragana
                    ' sentence mode, unless IME is disabled for it. Errors here are ignored so
                    ' that entering the panel cannot fail.
                    If (Not Me.ActiveControl Is Nothing AndAlso GetType(EditBase).IsAssignableFrom(Me.ActiveControl.GetType())) Then
                        'Me.ActiveControlがEditBaseならば、入力モードを設定します。
                        If (Not Me.ActiveControl.ImeMode = Windows.Forms.ImeMode.Disable) Then
                            'Me.ActiveControlのImeModeが「Disable」でなければ設定します。
                            GcIme1.SetImeSentenceMode(Me.ActiveControl, ImeSentenceMode.Hiragana)
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try
    End Sub
    Private Sub Sub_Dispose()
        '終了処理

    End Sub
#End Region

#Region "<<コントロールの使用禁止>>"

    ''' <summary>
    ''' This wraps long operations. Begin disables the buttons, turns on key preview and shows a
    ''' wait cursor; End undoes each of these. The function returns On only when Begin is called
    ''' while already busy, and returns Off in every other case.
    ''' </summary>
    Private Function Fnc_ControlPracticable(ByVal enmMode As ProcessMode) As ProcessState

        If enmMode = ProcessMode.Begin Then
            If _ProcessState = ProcessState.On Then     'すでに処理中なら何もしない
                Return ProcessState.On
            End If

            _ProcessState = ProcessState.On

            'Buttonコントロールは使用禁止
            Me.cntButtons.Enabled = False        '2018/06/12 V3.6追加
            'KeyPreview有効
            KeyPreview = True       '2018/05/24 V3.5修正
            '長時間処理用マウスポインタ表示
            Cursor = Cursors.WaitCursor
            'コントローラーの再描画
            Me.Refresh()
        ElseIf enmMode = ProcessMode.End Then
            '長時間処理用マウスポインタを消去
            Cursor = Cursors.Default

            'Buttonコントロールは使用可能
            Me.cntButtons.Enabled = True            '2018/06/12 V3.6追加
            ' Pending messages are processed while KeyPreview is still True, so any keys queued
            ' during the operation are swallowed by Form_KeyDown.
            Application.DoEvents()
            'KeyPreview無効
            KeyPreview = False      '2018/05/24 V3.5修正
            _ProcessState = ProcessState.Off
        End If

        Return ProcessState.Off

    End Function

#End Region

    '終了
    Private Sub Sub_ACT_終了()

        ' The text is saved before Close, so the caller can read 注意事項 even after the form is gone.
        Call Sub_SET_Data()

        Me.Close()

    End Sub

    '共通ヘッダーをセット
    Private Sub Sub_SET_Head()

        ' The header values are only displayed; cntHead is disabled after loading, so they cannot
        ' be edited.
        Me.gcn献立コード.Value = _献立コード
        Me.gct献立名称1.Text = _献立名称1
        Me.gct献立名称2.Text = _献立名称2

    End Sub

    Private Sub Sub_SET_Body()

        Me.gct注意事項.Text = _注意事項

    End Sub

    Private Sub Sub_SET_Data()
        ' This is the only place the edited note flows back into the property.
        _注意事項 = Me.gct注意事項.Text
    End Sub

End Class

' Sets up a form and handles its keys. On load it applies the form style and copies four division
' names from the main-processing parameter record into form fields. It then registers F10 and F12
' as shortcuts and sets the title, and shows the form before reading its data. F10 and F12 are
' routed to the back and display-switch buttons, whose click handlers run the matching actions and
' report any exception through Common.ErrMsgDsp. F10 is also caught in the key preview, because
' Windows sends it as WM_SYSKEYDOWN.
Option Strict On
Option Explicit On

Imports ItsAppBase
Imports ItsAppBase.Common
Imports ItsEntity
Imports ItsCustom
Imports ItsAppBase.SysConst
Imports ItsControls.ControlSettings

Partial Public Class SKYD020_MainF2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    '''  前プログラムからの受け渡し
    ''' </summary>
    ''' <remarks></remarks>
    Public Property 献立コード As Integer
    Public Property 対象区分 As Integer
    Public Property 米飯フラグ As Boolean

#Region "初期処理"

    ''' <summary>
    ''' INIファイル読込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Fnc_INI_Program() As Returns

        '===全サブシステム INI処理

        Using clsItem As New FDPARAF
            Using clsCls As New Master
                ' Names are copied only when the fetch ends normally; otherwise the fields keep
                ' whatever they held before, and the function still returns normal end.
                If clsCls.GetFDPARAF(Master.パラメータ取得区分.メイン処理用, clsItem) = Returns.正常終了 Then
                    '★状態設定
                    Pstr区分名1 = clsItem.PARTAISYORYAK1
                    Pstr区分名2 = clsItem.PARTAISYORYAK2
                    Pstr区分名3 = clsItem.PARTAISYORYAK3
                    Pstr区分名4 = clsItem.PARTAISYORYAK4
                End If
            End Using
        End Using

        Return Returns.正常終了
    End Function

    ''' <summary>
    ''' 色設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Color()

    End Sub

    ''' <summary>
    ''' ショートカットキー設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub_INI_Shortcut()

        'ショートカットキー追加
        GcShortcut1.ShortcutKeys.Add(Keys.F10)
        ' Only keys added here raise ShortcutKeyDown, matching the two cases handled in
        ' GcShortcut1_ShortcutKeyDown.
        GcShortcut1.ShortcutKeys.Add(Keys.F12)

    End Sub

#End Region

#Region "イベント処理"

    ''' <summary>
    ''' 関数キー処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント発生時イベントデータ</param>
    Private Sub GcShortcut1_ShortcutKeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GcShortcut1.ShortcutKeyDown
        ' Shortcut keys are acted on and marked handled only while this form is the active form;
        ' otherwise the key is left untouched.
        If Me Is Form.ActiveForm Then
            '押されたキーに応じて処理
            Select Case e.KeyCode
                Case Keys.F10
                    gcb戻り.PerformClick()

                Case Keys.F12
                    gcb表示対象切替.PerformClick()

            End Select

            e.Handled = True
        End If
    End Sub

#End Region

#Region "ボタンイベント"

    ''' <summary>
    ''' F10:戻る
    ''' </summary>
    ''' <param name="sender">このイベントを生成したオブジェクト</param>
    ''' <param name="e">イベント データ</param>
    ''' <remarks></remarks>
    Private Sub gcb戻り_Click(sender As System.Object, e As System.EventArgs) Handles gcb戻り.Click
        Try
            Sub_ACT_戻り()
        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F12:年計/食数 切替
    ''' </summary>
    ''' <param name="sender">このイベントを生成したオブジェクト</param>
    ''' <param name="e">イベント データ</param>
    ''' <remarks></remarks>
    Private Sub gcb表示対象切替_Click(sender As System.Object, e As System.EventArgs) Handles gcb表示対象切替.Click
        Try
            '処理状態チェック
            If Fnc_ControlPracticable(ProcessMode.Begin) = ProcessState.On Then Exit Sub

            Try
                Sub_ACT_表示対象切替()

            Finally
                ' Placed in Finally so End runs even when the switch throws, before the outer
                ' Catch displays the error.
                Call Fnc_ControlPracticable(ProcessMode.End)
            End Try

        Catch ex As Exception
            Common.ErrMsgDsp(ex)
        End Try

    End Sub

#End Region

#Region "キー押下処理"

    ''' <summary>
    ''' コントロールに到達する前にキーイベントを処理する
    ''' </summary>
    ''' <param name="m">処理する Message。このメッセージは、ウィンドウプロシージャに送信されるので、値を変更しないでください</param>
    ''' <returns></returns>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        Const WM_SYSKEYDOWN As Integer = &H104

        ''コントロールに到達する前にキーイベントを処理する
        ''F10 を戻るボタンへ割り当て
        If m.WParam = CType(Keys.F10, IntPtr) AndAlso isF10_Processed = False AndAlso m.Msg = WM_SYSKEYDOWN Then
            Call Sub_ACT_戻り()
        End If
        ' The flag is cleared after every previewed message, so it can hold back at most the one
        ' message being previewed.
        isF10_Processed = False

        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' 起動時処理
    ''' </summary>
    ''' <param name="sender">フォーム</param>
    ''' <param name="e">イベント</param>
    Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            'フォームの初期設定
            SetIniForm(Me, GcStylePlus1)

            'INI処理
            '===各サブシステムの　INI関数をコールして下さい。
            Fnc_INI_Program()

            Call Sub_INI_Shortcut()

            'タイトルバー
            Me.Text = CstrPGNAME
            TitleContainerCtrl1.TitleText = CstrTitleText

            '色設定
            Sub_INI_Color()

            ' The form is shown and focused before the data read, so it is already on screen while
            ' Sub_ACT_読込 runs; an exception in any step skips the remaining steps and is
            ' displayed.
            Me.Show()

            'フォーカス設定
            Me.Focus()

            'データ取得・指定
            Sub_ACT_読込()

        Catch ex As Exception
            Common.ErrMsgDsp(ex)

        End Try

    End Sub


#End Region

End Class

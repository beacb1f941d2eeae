Namespace ItsControls

    ''' <summary>
    ''' 画面・グリッドの初期設定
    ''' </summary>
    Public Module ControlSettings

        ''' <summary>
        ''' 画面の初期設定：画面中央に表示する（キーの先取りは各画面が処理中だけ KeyPreview で行う）
        ''' </summary>
        Public Sub SetIniForm(ByVal frm As Form, ByVal objStyle As GrapeCity.Win.Components.GcStylePlus)
            ' The start position is only read when the form is first shown, so this call has to
            ' come before Show or ShowDialog.
            frm.StartPosition = FormStartPosition.CenterScreen
            ' Mono の Form.Close は終了を取り消しても閉じた印を残し、Form.ActiveForm が二度とその画面を返さず
            ' ファンクションキーが効かなくなるため、取り消された終了の後で印を外す
            Dim fldClosed As Reflection.FieldInfo = GetType(Form).GetField("closed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' BeginInvoke posts the reset to the message queue, so it runs only after Close has
            ' returned. When Form has no private field named closed, GetField returns Nothing and
            ' no handler is added.
            If fldClosed IsNot Nothing Then AddHandler frm.FormClosing, Sub(s, e) If e.Cancel Then frm.BeginInvoke(Sub() fldClosed.SetValue(frm, False))
        End Sub

        ''' <summary>
        ''' アクティブなコントロールの文字列を全選択する
        ''' </summary>
        Public Sub SelectText(ByVal frm As Form)
            Dim ctl As Control = frm.ActiveControl
            ' Descends through nested containers, such as a UserControl or SplitContainer, to the
            ' innermost focused control, and stops at a container that has nothing active. If the
            ' form itself has no active control, ctl is Nothing and nothing is selected.
            Do While TypeOf ctl Is ContainerControl AndAlso DirectCast(ctl, ContainerControl).ActiveControl IsNot Nothing
                ctl = DirectCast(ctl, ContainerControl).ActiveControl
            Loop
            ' Only controls derived from TextBoxBase are selected; any other focused control is
            ' left as it is.
            If TypeOf ctl Is TextBoxBase Then
                DirectCast(ctl, TextBoxBase).SelectAll()
            End If
        End Sub

        ''' <summary>
        ''' 入力用グリッドの初期設定
        ''' </summary>
        Public Sub SetIniGrid_Entry(ByVal objTemplate As GrapeCity.Win.MultiRow.Template, ByVal objGrid As GrapeCity.Win.MultiRow.GcMultiRow)
            objGrid.Template = objTemplate
        End Sub

        ''' <summary>
        ''' 参照用グリッドの初期設定
        ''' </summary>
        Public Sub SetIniGrid_Read(ByVal objTemplate As GrapeCity.Win.MultiRow.Template, ByVal objGrid As GrapeCity.Win.MultiRow.GcMultiRow)
            objGrid.Template = objTemplate
            ' ReadOnly on the grid blocks editing of every cell, and that is the only difference
            ' from SetIniGrid_Entry.
            objGrid.ReadOnly = True
        End Sub

        ''' <summary>
        ''' 画面のタイトルを設定する
        ''' </summary>
        Public Sub SetApplicationTitle(ByVal frm As Form, ByVal strTitle As String)
            frm.Text = strTitle
        End Sub

    End Module

End Namespace

''' <summary>
''' Win32メッセージ定数（どの画面からも修飾なしで参照できるよう名前空間の外に置く）
''' </summary>
Public Module Win32
    ''' <summary>
    ''' Win32 message number for a key pressed while Alt is held, or for F10.
    ''' </summary>
    Public Const WM_SYSKEYDOWN As Integer = &H104
End Module

''' <summary>
''' フォーカスを受け取らないボタン
''' </summary>
Public Class NotSelectableGcButton
    Inherits GrapeCity.Win.Buttons.GcButton

    Public Sub New()
        ' Clearing Selectable keeps a click on the button from taking focus away from the control
        ' that has it.
        Me.SetStyle(ControlStyles.Selectable, False)
    End Sub
End Class

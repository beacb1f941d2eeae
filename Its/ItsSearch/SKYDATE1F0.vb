Namespace ItsSearch

    ''' <summary>
    ''' 日付選択画面
    ''' </summary>
    Public Class SKYDATE1F0
        Inherits Form

        ''' <summary>表示条件</summary>
        Public Enum Enm表示条件
            ''' <summary>OKで決定</summary>
            通常
            ''' <summary>カレンダーで日付を選んだ時点で入力を終了する</summary>
            入力終了
        End Enum

        ''' <summary>
        ''' WithEvents is needed for the Handles clause on CloseUp; the buttons need only their
        ''' DialogResult.
        ''' </summary>
        Private WithEvents dtp日付 As New DateTimePicker
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button
        ''' <summary>
        ''' Fixed in the constructor; CloseUp reads it to decide whether to close the form.
        ''' </summary>
        Private ReadOnly Penm表示条件 As Enm表示条件

        ''' <summary>選択された日付</summary>
        Public ReadOnly Property 選択日付 As Date
            Get
                ' .Date drops the time part, which the picker keeps from the initial value or from
                ' the current time.
                Return dtp日付.Value.Date
            End Get
        End Property

        Public Sub New(ByVal dte初期値 As Date, ByVal enm表示条件 As Enm表示条件)
            Penm表示条件 = enm表示条件
            Me.Text = "日付選択"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            ' Enter acts as OK and Esc acts as Cancel.
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
            dtp日付.Format = DateTimePickerFormat.Short
            dtp日付.SetBounds(8, 12, 160, 24)
            ' A date outside the picker's range, such as Date.MinValue, would make the Value
            ' setter throw, so it is skipped and the picker keeps today's date.
            If dte初期値 >= dtp日付.MinDate AndAlso dte初期値 <= dtp日付.MaxDate Then
                dtp日付.Value = dte初期値
            End If
            Me.ClientSize = New Size(176, 84)
            btnOK.Text = "OK"
            btnOK.SetBounds(8, 48, 76, 28)
            ' A button with a DialogResult closes the modal form with that result when it is
            ' clicked.
            btnOK.DialogResult = DialogResult.OK
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(92, 48, 76, 28)
            btnCancel.DialogResult = DialogResult.Cancel
            Me.Controls.AddRange(New Control() {dtp日付, btnOK, btnCancel})
        End Sub

        Private Sub dtp日付_CloseUp(sender As Object, e As EventArgs) Handles dtp日付.CloseUp
            If Penm表示条件 = Enm表示条件.入力終了 Then
                ' Setting DialogResult closes the modal form; CloseUp fires whenever the calendar
                ' closes, even when the date was not changed.
                Me.DialogResult = DialogResult.OK
            End If
        End Sub

    End Class

End Namespace

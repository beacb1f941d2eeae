Namespace ItsV8Tools

    ''' <summary>
    ''' 画面印刷ボタン。押されるとFormPrintButtom_Clickを発生させる
    ''' </summary>
    Public Class FormPrintButtom
        Inherits Button

        Public Event FormPrintButtom_Click(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            Me.Text = "画面" & vbCrLf & "印刷"
            Me.TabStop = False
        End Sub

        ''' <summary>
        ''' The base call raises Click first, so Click handlers run before FormPrintButtom_Click
        ''' handlers for the same press.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent FormPrintButtom_Click(Me, e)
        End Sub

    End Class

End Namespace

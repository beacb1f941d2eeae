Namespace ItsV8Tools

    ''' <summary>
    ''' 画面上部のタイトル表示帯
    ''' </summary>
    Public Class TitleContainerCtrl
        Inherits UserControl

        Private mstrTitleText As String = String.Empty

        Public Sub New()
            Me.BackColor = Color.Navy
            Me.ForeColor = Color.White
            Me.DoubleBuffered = True
        End Sub

        ''' <summary>タイトル文字列</summary>
        Public Property TitleText As String
            Get
                Return mstrTitleText
            End Get
            Set(value As String)
                ' Nothing is stored as an empty string, so the getter never returns Nothing;
                ' Invalidate makes OnPaint draw the new text.
                mstrTitleText = If(value, String.Empty)
                Me.Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' The base call raises the Paint event before the title is drawn, so anything its
            ' handlers draw lies beneath the text, which is left-aligned across the whole client
            ' area.
            MyBase.OnPaint(e)
            ' 使用不可（Enabled = False）でも文字色は変えない
            TextRenderer.DrawText(e.Graphics, mstrTitleText, Me.Font, Me.ClientRectangle, Me.ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub

    End Class

End Namespace

''' <summary>
''' Each new instance calls InitializeComponent from its constructor, so that setup runs at
''' creation.
''' </summary>
Public Class SKYD010_MainT4

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

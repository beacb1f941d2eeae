''' <summary>
''' Template whose constructor only runs InitializeComponent to build its layout.
''' </summary>
Public Class SKYD010_MainT3

    ''' <summary>
    ''' 工程入力（工程１～２０）のテンプレート
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

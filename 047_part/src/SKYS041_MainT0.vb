' Declares a MultiRow grid template that appears in the designer toolbox and whose constructor
' runs InitializeComponent.
Imports GrapeCity.Win.MultiRow

<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYS041_MainT0
    Inherits Template

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

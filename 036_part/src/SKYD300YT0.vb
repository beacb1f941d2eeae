' Declares a GrapeCity MultiRow Template subclass; constructing it calls InitializeComponent.
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan

Public Class SKYD300YT0
    Inherits Template

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

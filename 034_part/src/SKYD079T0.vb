' Defines a GrapeCity MultiRow template, running InitializeComponent whenever an instance is
' constructed.
Partial Public Class SKYD079T0
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

' GrapeCity MultiRow template, shown in the toolbox, initialized on construction.
Imports GrapeCity.Win.MultiRow

<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class SKYNY030T0
    Inherits Template

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

''' <summary>
''' Marks the class as eligible for listing in a visual designer's toolbox.
''' </summary>
<System.ComponentModel.ToolboxItem(True)>
Public Class SKYD010_MainT2

End Class

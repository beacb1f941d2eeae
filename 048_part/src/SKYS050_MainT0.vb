''' <summary>
''' Declares an empty public class, marked with ToolboxItem(True) so design-time toolboxes can list
''' it.
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class SKYS050_MainT0
End Class

''' <summary>
''' Declares an empty class whose attribute marks it as a designer toolbox item.
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class SKYW012YT0

End Class

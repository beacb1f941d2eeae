''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class SKYX110T0
End Class

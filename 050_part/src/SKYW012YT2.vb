''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class SKYW012YT2

End Class

' Stand-in for GrapeCity's components (InputMan editor field objects): set by the Designer files only.

Namespace GrapeCity.Win.Editors.Fields

    Public Class NumberDisplayField
    End Class
    Public Class NumberIntegerPartDisplayField
        Inherits NumberDisplayField
        ''' <summary>
        ''' These properties only hold values in this stub, while in InputMan they set how the
        ''' number is formatted on screen.
        ''' </summary>
        Public Property GroupSizes As Integer()
        Public Property MinDigits As Integer
        Public Property GroupSeparator As Char
    End Class
    Public Class NumberDecimalPartDisplayField
        Inherits NumberDisplayField
        Public Property MaxDigits As Integer
        Public Property MinDigits As Integer
    End Class
    Public Class NumberDecimalSeparatorDisplayField
        Inherits NumberDisplayField
    End Class
    Public Class NumberSignDisplayField
        Inherits NumberDisplayField
        Public Property NegativePattern As String
        Public Property PositivePattern As String
    End Class

    Public Class DateField
    End Class
    Public Class DateYearField
        Inherits DateField
    End Class
    Public Class DateMonthField
        Inherits DateField
    End Class
    Public Class DateDayField
        Inherits DateField
    End Class
    Public Class DateLiteralField
        Inherits DateField
        Public Property Text As String
    End Class

End Namespace

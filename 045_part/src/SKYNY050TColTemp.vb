' Declares an empty public class with no fields, methods or behavior.
Imports GrapeCity.Win.MultiRow

Public Class SKYNY050TColTemp

End Class

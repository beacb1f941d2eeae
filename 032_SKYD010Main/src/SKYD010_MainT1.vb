' Defines a MultiRow grid template type that adds nothing to the inherited Template.
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan

Public Class SKYD010_MainT1
    Inherits Template
End Class

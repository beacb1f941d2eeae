''' <summary>
''' 給食献立管理マスク別枠テンプレート
''' </summary>
Public Partial Class SKYD020_MainT2
    Inherits GrapeCity.Win.MultiRow.Template

End Class

' A MultiRow grid template; constructing it builds its layout through InitializeComponent.
Imports GrapeCity.Win.MultiRow

Partial Public Class SKYD020_MainT1
    Inherits Template
    Public Sub New()

        ' この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class

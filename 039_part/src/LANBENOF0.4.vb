Option Strict On
Option Explicit On

Partial Public Class LANBENOF0
    Inherits System.Windows.Forms.Form

End Class

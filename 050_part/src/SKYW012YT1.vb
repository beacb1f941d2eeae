''' <summary>
''' Class shown in the designer toolbox; its constructor just runs InitializeComponent.
''' </summary>
<System.ComponentModel.ToolboxItem(True)>
Public Class SKYW012YT1

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "フィールド・定数"

#End Region

#Region "プロパティ"

#End Region

#Region "サブルーチン"

#End Region

#Region "ファンクション"

#End Region

End Class

' 施設の情報 (システム設定テーブルの同名のキー)。Common.Startup が読み込む。
Namespace ItsAppBase
    ''' <summary>
    ''' Each value starts as an empty string, so reading one before it is loaded gives "" rather
    ''' than Nothing.
    ''' </summary>
    Public Module SysFile
        Public Property SerialNo As String = String.Empty
        Public Property Address As String = String.Empty
        Public Property ZipCode As String = String.Empty
        Public Property Tell As String = String.Empty
        Public Property Fax As String = String.Empty
        Public Property FD As String = String.Empty
        Public Property Pivot2 As String = String.Empty
        Public Property Pivot3 As String = String.Empty
        Public Property Pivot4 As String = String.Empty
    End Module
End Namespace

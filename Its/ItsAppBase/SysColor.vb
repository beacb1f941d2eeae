' 画面の標準色

Namespace ItsAppBase
    ''' <summary>
    ''' Each value is created once, when the module is first used, and is read-only. The grid
    ''' selection colors use the system highlight colors instead of fixed RGB values.
    ''' </summary>
    Public Module SysColor
        ''' <summary>
        ''' Light gray (235, 235, 235) background for read-only fields, paired with black text
        ''' below.
        ''' </summary>
        Public ReadOnly Property ReadOnlyBackColor As Color = Color.FromArgb(235, 235, 235)
        Public ReadOnly Property ReadOnlyForeColor As Color = Color.Black
        Public ReadOnly Property DisableForeColor As Color = Color.Gray
        ''' <summary>
        ''' The R and G variants differ only in which channel stays at 255: a pale red and a pale
        ''' green.
        ''' </summary>
        Public ReadOnly Property SelectionItemBackColorR As Color = Color.FromArgb(255, 210, 210)
        Public ReadOnly Property SelectionItemBackColorG As Color = Color.FromArgb(210, 255, 210)
        ''' <summary>
        ''' The numbered special colors are pale yellow, pale blue and pale orange by their RGB
        ''' values.
        ''' </summary>
        Public ReadOnly Property SpecialBackColor2 As Color = Color.FromArgb(255, 255, 190)
        Public ReadOnly Property SpecialBackColor4 As Color = Color.FromArgb(190, 230, 255)
        Public ReadOnly Property SpecialBackColor9 As Color = Color.FromArgb(255, 225, 180)
        Public ReadOnly Property GridSelectionBackColor As Color = SystemColors.Highlight
        Public ReadOnly Property GridSelectionForeColor As Color = SystemColors.HighlightText
        Public ReadOnly Property GridDefaultCellForeColor As Color = Color.Black
    End Module
End Namespace

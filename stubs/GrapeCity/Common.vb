' Stand-in for GrapeCity's components (common look settings, buttons, containers, style and mouse
' components): WinForms controls with the extra settings the Designer files set kept as plain properties.
Imports System.ComponentModel
Imports GrapeCity.Win.Common

Namespace GrapeCity.Win.Common

    Public Class GradientEffect
        Public Property Style As GradientStyle
        Public Property Direction As GradientDirection
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Sub New(style As GradientStyle, direction As GradientDirection, color1 As Color, color2 As Color)
            Me.Style = style : Me.Direction = direction : Me.Color1 = color1 : Me.Color2 = color2
        End Sub
    End Class

    Public Enum GradientDirection
        BottomRight
    End Enum
    Public Enum GradientStyle
        Vertical
    End Enum
    Public Enum TextEffect
        [Default]
        Flat
        None
        Normal
        Standard
    End Enum
    Public Enum TextHAlign
        Left
        Center
        Right
        Far
        Near
        Justify
    End Enum
    Public Enum TextVAlign
        Top
        Middle
        Bottom
        Center
        Far
        Near
    End Enum
    Public Enum TextWrapMode
        [Default]
        Auto
        [Char]
        CharWrap
        Character
        DefaultWrap
        EllipsisCharacter
        NoWrap
        None
        Normal
        SingleLine
        Undefined
        Word
        WordWrap
        Wrap
        WrapByWord
    End Enum
    Public Enum ThemeStates
        Standard
    End Enum

    Friend Module Align
        Function ToContent(h As TextHAlign, v As TextVAlign) As ContentAlignment
            Dim col As Integer = If(h = TextHAlign.Center OrElse h = TextHAlign.Justify, 1, If(h = TextHAlign.Right OrElse h = TextHAlign.Far, 2, 0))
            Dim row As Integer = If(v = TextVAlign.Middle OrElse v = TextVAlign.Center, 1, If(v = TextVAlign.Bottom OrElse v = TextVAlign.Far, 2, 0))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
        ''' <summary>Draws text aligned in a rectangle and clipped to it, also a line taller than the rectangle.</summary>
        Sub DrawText(g As Graphics, text As String, font As Font, color As Color, r As Rectangle, a As ContentAlignment)
            Dim row As Integer = If(a >= ContentAlignment.BottomLeft, 2, If(a >= ContentAlignment.MiddleLeft, 1, 0))
            Using sf As New StringFormat With {.Alignment = CType((CInt(a) >> (row * 4)) \ 2, StringAlignment), .LineAlignment = CType(row, StringAlignment)},
                  b As New SolidBrush(color)
                g.DrawString(text, font, b, r, sf)
            End Using
        End Sub
    End Module

End Namespace

Namespace GrapeCity.Win.Buttons

    Public Class GcLabel
        Inherits Label
        Private _h As TextHAlign, _v As TextVAlign
        Public Property DisabledForeColor As Color = SystemColors.GrayText
        Public Property WrapMode As TextWrapMode
        Public Property TextHAlign As TextHAlign
            Get
                Return _h
            End Get
            Set(value As TextHAlign)
                _h = value : TextAlign = Align.ToContent(_h, _v)
            End Set
        End Property
        Public Property TextVAlign As TextVAlign
            Get
                Return _v
            End Get
            Set(value As TextVAlign)
                _v = value : TextAlign = Align.ToContent(_h, _v)
            End Set
        End Property
        ''' <summary>Draws the text inside border and Padding, clipped (Mono's Label draws none where less than one line fits), in DisabledForeColor when disabled.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As New Rectangle(Padding.Left, Padding.Top, ClientSize.Width - Padding.Horizontal, ClientSize.Height - Padding.Vertical)
            Align.DrawText(e.Graphics, Text, Font, If(Enabled, ForeColor, DisabledForeColor), r, TextAlign)
        End Sub
    End Class

    ''' <summary>Button; PreventMultipleClick ignores a click while the previous click's handlers still run.</summary>
    Public Class GcButton
        Inherits Button
        Private _busy As Boolean
        Public Property PreventMultipleClick As Boolean
        ''' <summary>
        ''' Only stored: no gradient is painted here, whereas GrapeCity's GcButton fills its face
        ''' with the effect's colors.
        ''' </summary>
        Public Property GradientEffect As GradientEffect
        Protected Overrides Sub OnClick(e As EventArgs)
            If PreventMultipleClick AndAlso _busy Then Return
            _busy = True
            Try
                MyBase.OnClick(e)
            Finally
                _busy = False
            End Try
        End Sub
        ''' <summary>Mono's Button draws no caption where not one line fits inside its 4 px frame: it is drawn here then, clipped.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = Rectangle.Inflate(ClientRectangle, -4, -4)
            If r.Height < TextRenderer.MeasureText(Text.Split(ChrW(10))(0), Font).Height Then Align.DrawText(e.Graphics, Text, Font, If(Enabled, ForeColor, SystemColors.GrayText), r, TextAlign)
        End Sub
    End Class

    Public Class GcCheckBox
        Inherits CheckBox
        ''' <summary>
        ''' Only stored: the base CheckBox draws its disabled caption in the system's own gray, so
        ''' this color never shows, unlike GrapeCity's GcCheckBox, which uses it for the disabled
        ''' caption.
        ''' </summary>
        Public Property DisabledForeColor As Color
    End Class

    Public Class GcRadioButton
        Inherits RadioButton
    End Class

    Public Enum GcButtonState
        Normal
        Active
    End Enum

End Namespace

Namespace GrapeCity.Win.Containers

    Public Class CaptionFormat
        Public ReadOnly Property Width As Integer
        Public ReadOnly Property BackColor As Color
        Public ReadOnly Property ForeColor As Color
        Public ReadOnly Property Font As Font
        Public ReadOnly Property TextHAlign As TextHAlign
        Public ReadOnly Property TextVAlign As TextVAlign
        Public Sub New(width As Integer, spacing As Integer, backColor As Color, foreColor As Color, borderColor As Color, font As Font,
                       h As TextHAlign, v As TextVAlign, effect As TextEffect, orientation As CaptionOrientation, wrap As TextWrapMode)
            ' Only width, colors, font and the two alignments are kept; spacing, border color,
            ' text effect, orientation and wrap mode are dropped, and GcContainer's painting reads
            ' no alignment either, always drawing the caption left-aligned and vertically
            ' centered, whereas GrapeCity's caption format carries all of these into the caption's
            ' look.
            Me.Width = width : Me.BackColor = backColor : Me.ForeColor = foreColor : Me.Font = font : TextHAlign = h : TextVAlign = v
        End Sub
    End Class

    ''' <summary>Panel that paints a caption (SetCaptionText) left of each child control, in CaptionFormat's look.</summary>
    Public Class GcContainer
        Inherits Panel
        Private ReadOnly _captions As New Dictionary(Of Control, String)
        Public Property ApplyCaptionFormat As ApplyToChild
        Public Property CaptionFormat As CaptionFormat
        Public Property SingleBorderColor As Color

        Public Sub SetCaptionText(ctl As Control, text As String)
            _captions(ctl) = text
            Invalidate()
        End Sub

        ''' <summary>Disabled while it holds its form's active control, it passes the focus to the form's next control, as on
        ''' Windows (Mono leaves the focus on the disabled control).</summary>
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            Dim f As Form = FindForm()
            If Not Enabled AndAlso f IsNot Nothing AndAlso Contains(f.ActiveControl) Then f.SelectNextControl(Me, True, True, True, True)
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If CaptionFormat Is Nothing Then Return
            For Each kv In _captions
                Dim r As New Rectangle(kv.Key.Left - CaptionFormat.Width, kv.Key.Top, CaptionFormat.Width, kv.Key.Height)
                Using b As New SolidBrush(CaptionFormat.BackColor)
                    e.Graphics.FillRectangle(b, r)
                End Using
                TextRenderer.DrawText(e.Graphics, kv.Value, If(CaptionFormat.Font, Font), r, CaptionFormat.ForeColor, TextFormatFlags.VerticalCenter)
            Next
        End Sub
    End Class

    Public Enum ApplyToChild
        None
        All
        Enable
        [True]
        Auto
        LabelOnly
        BackColor
        Enabled
        AllDescendants
        Caption
        Both
        Control
        AllChildren
        ApplyToAllControls
        [Default]
        Overwrite
        Add
        Unchecked_Enabled
        [Variant]
        UseParentSetting
        Bound
        CaptionAll
        Button
        Slim
    End Enum
    Public Enum CaptionOrientation
        [Default]
        Auto
        Horizontal
        Leading
        Left
        LeftToRight
        Near
        None
        Normal
        North
        Right
        Top
        TopSide
        Undefined
        Vertical
    End Enum

End Namespace

Namespace GrapeCity.Win.Components

    ''' <summary>Style component: the framework applies the form settings; StyleChanged is raised by whoever restyles a control.</summary>
    Public Class GcStylePlus
        Inherits Component
        Public Event StyleChanged As EventHandler(Of StyleChangedEventArgs)
        Public Sub OnStyleChanged(e As StyleChangedEventArgs)
            RaiseEvent StyleChanged(Me, e)
        End Sub
    End Class

    Public Class StyleChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Control As Control
        Public ReadOnly Property ThemeState As ThemeStates
        Public Sub New(ctl As Control, state As ThemeStates)
            Control = ctl : ThemeState = state
        End Sub
    End Class

    ''' <summary>Mouse component: keeps its target form.</summary>
    Public Class GcMouse
        Inherits Component
        Public Property TargetForm As Form
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

    Public Enum EventState
        None
    End Enum

End Namespace

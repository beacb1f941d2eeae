' Stand-in for GrapeCity's components (MultiRow's editor cells): template cells that make their grid column,
' and the editing controls the grid shows (the editors, also usable as grid editing controls).
Imports System.ComponentModel
Imports GrapeCity.Win.Editors

Namespace GrapeCity.Win.MultiRow.InputMan

    Public Class GcNumberCell
        Inherits Cell
        Implements ISupportInitialize
        Public Property Fields As New NumberFields
        Public Property DisplayFields As New List(Of NumberDisplayField)
        Public Property Spin As New Spin
        Public Property AcceptsCrLf As CrLfMode
        Public Property DropDown As New DropDownSettings
        Public Property FlatStyle As FlatStyle
        Public Property HighlightText As Boolean
        Public Property NegativeColor As Color
        Public Property PopUpCalculator As New PopUpSettings
        Public Property ValueSign As ValueSignControl
        Public Property AlternateText As New TextBoxAlternateText
        Public Property AllowDeleteToNull As Boolean
        Public Property MaxValue As Decimal = 999999999999999D
        Public Property MinValue As Decimal = -999999999999999D
        Public Property EditMode As Editors.EditMode
        Public Sub New()
        End Sub
        Public Sub New(useCompatible As Boolean)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' In this stub, the cell's settings reach the grid only as a DataGridView column's value
        ''' type and display format, whereas GrapeCity's MultiRow is a grid of its own and does not
        ''' build DataGridView columns from its cells. The integer part's group sizes give "#,##0"
        ''' or "0", and the decimal part adds the digits; for example, group size 3 with decimal
        ''' MinDigits 1 and MaxDigits 2 gives "#,##0.0#".
        ''' </summary>
        Friend Overrides Function CreateColumn() As DataGridViewColumn
            Dim col As New DataGridViewColumn(New GcGridCell()) With {.ValueType = GetType(Decimal)}
            Dim fmt As String = If(Fields.IntegerPart.GroupSizes IsNot Nothing AndAlso Fields.IntegerPart.GroupSizes.Length > 0 AndAlso Fields.IntegerPart.GroupSizes(0) > 0, "#,##0", "0")
            If Fields.DecimalPart.MaxDigits > 0 Then fmt &= "." & New String("0"c, Fields.DecimalPart.MinDigits) & New String("#"c, Math.Max(0, Fields.DecimalPart.MaxDigits - Fields.DecimalPart.MinDigits))
            col.DefaultCellStyle.Format = fmt
            Return col
        End Function
    End Class

    Public Class GcTextBoxCell
        Inherits Cell
        Implements ISupportInitialize
        Public Property AutoComplete As New AutoCompleteSettings
        Public Property AutoConvert As Boolean
        Public Property DropDown As New DropDownSettings
        Public Property MaxLengthUnit As LengthUnit
        Public Property HighlightText As Boolean
        Public Property ShortcutKeys As New List(Of ShortcutDictionaryEntry)
        Public Property AcceptsCrLf As CrLfMode
        Public Property MaxLength As Integer
        Public Property ResizeMode As ResizeMode
        Public Property ExitOnArrowKey As Boolean
        Public Property AcceptsTabChar As TabCharMode
        Public Property WrapMode As WrapMode
        Public Property AllowSpace As AllowSpace
        Public Property Format As String
        Public Sub New()
        End Sub
        Public Sub New(useCompatible As Boolean)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend Overrides Function CreateColumn() As DataGridViewColumn
            Return New DataGridViewColumn(New GcGridCell())
        End Function
    End Class

    Public Class GcComboBoxCell
        Inherits Cell
        Implements ISupportInitialize
        Public Property Items As New List(Of ListItem)
        Public Property DropDown As New DropDownSettings
        Public Property HighlightText As Boolean
        Public Property ListHeaderPane As New PaneSettings
        Public Property SideButtons As New List(Of Object)
        Public Property UseCompatibleDrawing As Boolean
        Public Sub New()
        End Sub
        Public Sub New(useCompatible As Boolean)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend Overrides Function CreateColumn() As DataGridViewColumn
            Return New DataGridViewColumn(New GcGridCell())
        End Function
    End Class

    Public Class GcDateTimeCell
        Inherits Cell
        Public Property Fields As New List(Of DateField)
        Public Property DisplayFields As New List(Of DateDisplayField)
        Public Property Spin As New Spin
        Public Property DropDownPicker As New DropDownPicker
        Public Property ShortcutKeys As New List(Of ShortcutDictionaryEntry)
        Public Property AlternateText As New TextBoxAlternateText
        Public Property AcceptsCrLf As CrLfMode
        Public Property DropDown As New DropDownSettings
        Public Property MaxMinBehavior As MaxMinBehavior
        Public Property MinDate As Date
        Public Sub New()
        End Sub
        Public Sub New(useCompatible As Boolean)
        End Sub
        ''' <summary>Date column; shown as hh:mm when the fields are hour/minute only, else yyyy/MM/dd.</summary>
        Friend Overrides Function CreateColumn() As DataGridViewColumn
            Dim col As New DataGridViewColumn(New GcGridCell()) With {.ValueType = GetType(Date)}
            col.DefaultCellStyle.Format = If(Fields.Count > 0 AndAlso Fields.All(Function(f) TypeOf f Is DateHourField OrElse TypeOf f Is DateMinuteField OrElse TypeOf f Is DateLiteralField), "HH:mm", "yyyy/MM/dd")
            Return col
        End Function
    End Class

    Public Class GcNumberEditingControl
        Inherits GcNumber
        Implements IEditingControl
        Public ReadOnly Property GcMultiRow As GcMultiRow Implements IEditingControl.GcMultiRow
            Get
                Return TryCast(EditingControlDataGridView, GcMultiRow)
            End Get
        End Property
    End Class

    Public Class GcTextBoxEditingControl
        Inherits GcTextBox
        Implements IEditingControl
        Public ReadOnly Property GcMultiRow As GcMultiRow Implements IEditingControl.GcMultiRow
            Get
                Return TryCast(EditingControlDataGridView, GcMultiRow)
            End Get
        End Property
    End Class

    Public Class GcComboBoxEditingControl
        Inherits GcComboBox
        Implements IEditingControl
        Public Event DirtyStateChanged As EventHandler
        Public ReadOnly Property GcMultiRow As GcMultiRow Implements IEditingControl.GcMultiRow
            Get
                Return TryCast(EditingControlDataGridView, GcMultiRow)
            End Get
        End Property
        Private Sub Me_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Me.SelectedIndexChanged
            If EditingControlDataGridView IsNot Nothing Then
                EditingControlValueChanged = True
                EditingControlDataGridView.NotifyCurrentCellDirty(True)
            End If
            RaiseEvent DirtyStateChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Spin
        Public Property AllowSpin As Boolean
        Public Property SpinOnKeys As Boolean
        Public Property SpinOnWheel As Boolean
    End Class

    Public Class PopUpSettings
        Public Property AllowPopUp As Boolean
    End Class

    Public Class DropDownPicker
        Public Property Font As Font
    End Class

    Public Class DropDownButton
    End Class

    Public Class ShortcutDictionaryEntry
        Public ReadOnly Property Key As Keys
        Public ReadOnly Property Action As String
        Public Sub New(key As Keys, action As String)
            Me.Key = key : Me.Action = action
        End Sub
    End Class

    Public Class ListItem
        Public Property SubItems As New List(Of Object)
        Public ReadOnly Property Text As String
            Get
                Dim s As SubItem = TryCast(SubItems.FirstOrDefault(), SubItem)
                Return If(s Is Nothing, "", s.Value)
            End Get
        End Property
    End Class

    Public Class SubItem
        Public Property Value As String
        Public Property ContentAlignment As ContentAlignment?
    End Class

#Region "field objects (set by the Designer files only)"
    Public Class NumberDisplayField
    End Class
    Public Class NumberIntegerPartDisplayField
        Inherits NumberDisplayField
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
        Public Property TwoDigitYearMax As Integer
    End Class
    Public Class DateMonthField
        Inherits DateField
    End Class
    Public Class DateDayField
        Inherits DateField
    End Class
    Public Class DateHourField
        Inherits DateField
    End Class
    Public Class DateMinuteField
        Inherits DateField
    End Class
    Public Class DateLiteralField
        Inherits DateField
        Public Property Text As String
    End Class

    Public Class DateDisplayField
        Public Property ShowLeadingZero As Boolean
    End Class
    Public Class DateYearDisplayField
        Inherits DateDisplayField
    End Class
    Public Class DateMonthDisplayField
        Inherits DateDisplayField
    End Class
    Public Class DateDayDisplayField
        Inherits DateDisplayField
    End Class
    Public Class DateLiteralDisplayField
        Inherits DateDisplayField
        Public Property Text As String
    End Class
#End Region

End Namespace

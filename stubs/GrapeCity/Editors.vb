' Stand-in for GrapeCity's components (InputMan editors): a small working replacement written from this
' project's callers. Only the members the code uses; look-only settings are plain properties.
Imports System.ComponentModel
Imports System.Text

Namespace GrapeCity.Win.Editors

    ''' <summary>Common base of every editor (text box based); also serves as a grid cell's editing control.</summary>
    Public Class EditBase
        Inherits TextBox
        Implements ISupportInitialize, IDataGridViewEditingControl

        ''' <summary>
        ''' Both disabled colors are only stored; a disabled editor here shows the TextBox's own
        ''' disabled colors, unlike InputMan, which paints a disabled editor in these.
        ''' </summary>
        Public Property DisabledBackColor As Color = SystemColors.Control
        Public Property DisabledForeColor As Color = SystemColors.GrayText
        Public Property AcceptsCrLf As CrLfMode
        ''' <summary>
        ''' Turned into TextAlign only in EndInit, so a value set in code after initialization does
        ''' not move the text in this stub, while InputMan's editors realign at once.
        ''' </summary>
        Public Property ContentAlignment As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property SingleBorderColor As Color
        Public Property DropDown As New DropDownSettings
        Public Property AlternateText As New TextBoxAlternateText
        Public Property MaxMinBehavior As MaxMinBehavior
        Public Property ExitOnLeftRightKey As ExitOnLeftRightKey
        Public Property AutoConvert As Boolean
        Public Property ShowContextMenu As Boolean
        Public Property UseCompatibleDrawing As Boolean
        ''' <summary>Raised when focus leaves by a key (shortcut NextControl/PreviousControl).</summary>
        Public Event KeyExit As EventHandler(Of KeyExitEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyAlignment()
        End Sub

        Protected Sub ApplyAlignment()
            Select Case ContentAlignment
                Case ContentAlignment.MiddleRight, ContentAlignment.TopRight, ContentAlignment.BottomRight
                    TextAlign = HorizontalAlignment.Right
                Case ContentAlignment.MiddleCenter, ContentAlignment.TopCenter, ContentAlignment.BottomCenter
                    TextAlign = HorizontalAlignment.Center
                Case Else
                    TextAlign = HorizontalAlignment.Left
            End Select
        End Sub

        Friend Sub RaiseKeyExit(key As ExitKeys)
            RaiseEvent KeyExit(Me, New KeyExitEventArgs(key))
        End Sub

#Region "grid editing control"
        Private _grid As DataGridView
        Private _row As Integer
        Private _changed As Boolean
        Friend Event DirtyChanged As EventHandler

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
            Get
                Return _grid
            End Get
            Set(value As DataGridView)
                _grid = value
            End Set
        End Property
        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
            Get
                Return _row
            End Get
            Set(value As Integer)
                _row = value
            End Set
        End Property
        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
            Get
                Return _changed
            End Get
            Set(value As Boolean)
                _changed = value
            End Set
        End Property
        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.IBeam
            End Get
        End Property
        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property
        Public Sub ApplyCellStyleToEditingControl(style As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = style.Font
            BackColor = style.BackColor
            ForeColor = style.ForeColor
        End Sub
        Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.Delete, Keys.Back
                    Return True
            End Select
            Return Not dataGridViewWantsInputKey
        End Function
        Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return EditingControlFormattedValue
        End Function
        Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
            If selectAll Then Me.SelectAll() Else SelectionStart = TextLength
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _grid IsNot Nothing AndAlso Focused Then
                _changed = True
                _grid.NotifyCurrentCellDirty(True)
                RaiseEvent DirtyChanged(Me, EventArgs.Empty)
            End If
        End Sub
#End Region
    End Class

    ''' <summary>Text editor: byte-length limit (MaxLengthUnit Byte, Shift_JIS count) and input format filter.</summary>
    Public Class GcTextBox
        Inherits EditBase

        Public Property MaxLengthUnit As LengthUnit
        Public Property WrapMode As WrapMode
        Public Property HighlightText As Boolean
        Public Property AllowSpace As AllowSpace
        ''' <summary>Allowed characters: 9 digits, A upper letters, a lower letters, # digits and signs, H half-width (any).</summary>
        Public Property Format As String = ""

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Code page 932 can be missing (on .NET Core it needs a registered code-pages provider);
        ''' the UTF-8 fallback counts a full-width character as 3 bytes instead of the 2 that
        ''' InputMan's byte unit counts, so fewer characters fit under MaxLength.
        ''' </summary>
        Friend Shared ReadOnly Sjis As Encoding = GetSjis()
        Private Shared Function GetSjis() As Encoding
            Try
                Return Encoding.GetEncoding(932)
            Catch ex As Exception
                Return Encoding.UTF8
            End Try
        End Function

        Private Function Allowed(c As Char) As Boolean
            If Format = "" Then Return True
            If c = " "c Then Return AllowSpace <> AllowSpace.None OrElse Format.Contains(" ")
            ' Only the five letters below let a character through; any other Format letter
            ' (InputMan also has letters for full-width input) matches nothing here, so a
            ' character it would allow is refused.
            For Each f As Char In Format
                Select Case f
                    Case "9"c : If c >= "0"c AndAlso c <= "9"c Then Return True
                    Case "#"c : If Char.IsDigit(c) OrElse "+-., ".Contains(c) Then Return True
                    Case "A"c : If c >= "A"c AndAlso c <= "Z"c Then Return True
                    Case "a"c : If c >= "a"c AndAlso c <= "z"c Then Return True
                    Case "H"c : If AscW(c) < &H80 OrElse (AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F) Then Return True
                End Select
            Next
            Return False
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            If Not Allowed(e.KeyChar) Then e.Handled = True : Return
            If MaxLength > 0 AndAlso MaxLengthUnit <> LengthUnit.Char AndAlso MaxLengthUnit <> LengthUnit.Character Then
                Dim rest As String = Text.Remove(SelectionStart, SelectionLength)
                If Sjis.GetByteCount(rest & e.KeyChar) > MaxLength Then e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If MaxLength > 0 AndAlso MaxLengthUnit <> LengthUnit.Char AndAlso MaxLengthUnit <> LengthUnit.Character AndAlso Sjis.GetByteCount(Text) > MaxLength Then
                Dim s As String = Text
                Do While s.Length > 0 AndAlso Sjis.GetByteCount(s) > MaxLength
                    s = s.Substring(0, s.Length - 1)
                Loop
                Text = s
                Return
            End If
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    ''' <summary>Number editor: Value is Nothing when empty; typed digits within the digit counts and Min/MaxValue.</summary>
    Public Class GcNumber
        Inherits EditBase

        Private _value As Decimal?
        Private _setting As Boolean
        Public Property Fields As New NumberFields
        Public Property DisplayFields As New List(Of Global.GrapeCity.Win.Editors.Fields.NumberDisplayField)
        ''' <summary>
        ''' Spin settings are only stored; the arrow keys and the mouse wheel do not step the number
        ''' here, as InputMan's spin does when enabled.
        ''' </summary>
        Public Property Spin As New SpinSettings
        Public Property HighlightText As Boolean
        Public Property NegativeColor As Color
        Public Property ValueSign As ValueSignControl
        Public Property MaxValue As Decimal = 999999999999999D
        Public Property MinValue As Decimal = -999999999999999D
        Public Property AllowDeleteToNull As Boolean
        Public Event ValueChanged As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Value As Decimal?
            Get
                Return _value
            End Get
            Set(v As Decimal?)
                Dim changed As Boolean = Not Nullable.Equals(v, _value)
                _value = v
                _setting = True
                Text = Display()
                _setting = False
                If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Function Display() As String
            ' Null gives empty text here; AlternateText.DisplayNull is not read, whereas InputMan
            ' shows its Text for a null value while the editor is unfocused.
            If Not _value.HasValue Then Return ""
            If _value.Value = 0 AndAlso Not Focused AndAlso AlternateText.DisplayZero.Text IsNot Nothing Then Return AlternateText.DisplayZero.Text
            ' MinDigits pads the integer part with zeros (a 7-digit code 10002 reads 0010002).
            Dim fmt As String = If(Fields.IntegerPart.GroupSizes IsNot Nothing AndAlso Fields.IntegerPart.GroupSizes.Length > 0 AndAlso Fields.IntegerPart.GroupSizes(0) > 0, "#,##0", New String("0"c, Math.Max(1, Fields.IntegerPart.MinDigits)))
            If Fields.DecimalPart.MaxDigits > 0 Then fmt &= "." & New String("0"c, Fields.DecimalPart.MinDigits) & New String("#"c, Math.Max(0, Fields.DecimalPart.MaxDigits - Fields.DecimalPart.MinDigits))
            Return _value.Value.ToString(fmt).TrimEnd("."c)
        End Function

        ' Enter shows the typed number in its edit format, so KeyDown handlers read the padded text.
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso Fields.IntegerPart.MinDigits > 1 Then _setting = True : Text = Display() : _setting = False
            MyBase.OnKeyDown(e)
        End Sub

        Private Function Parse(s As String, ByRef d As Decimal?) As Boolean
            s = s.Replace(",", "").Trim()
            If s = "" OrElse s = "-" Then d = Nothing : Return True
            Dim v As Decimal
            If Not Decimal.TryParse(s, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, v) Then Return False
            d = v
            Return True
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            Dim c As Char = e.KeyChar
            If Not (Char.IsDigit(c) OrElse (c = "."c AndAlso Fields.DecimalPart.MaxDigits > 0) OrElse (c = "-"c AndAlso MinValue < 0)) Then e.Handled = True : Return
            Dim s As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, c).Replace(",", "")
            Dim d As Decimal?
            If Not Parse(s, d) Then e.Handled = True : Return
            Dim parts() As String = s.TrimStart("-"c).Split("."c)
            If Fields.IntegerPart.MaxDigits > 0 AndAlso parts(0).Length > Fields.IntegerPart.MaxDigits Then e.Handled = True : Return
            If parts.Length > 1 AndAlso parts(1).Length > Fields.DecimalPart.MaxDigits Then e.Handled = True : Return
            If d.HasValue AndAlso (d.Value > MaxValue OrElse (d.Value < MinValue AndAlso d.Value < 0)) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _setting Then
                Dim d As Decimal?
                If Parse(Text, d) AndAlso Not Nullable.Equals(d, _value) Then
                    _value = d
                    RaiseEvent ValueChanged(Me, EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            _setting = True : Text = Display() : _setting = False
            If HighlightText Then SelectAll()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _value.HasValue AndAlso _value.Value < MinValue Then _value = MinValue
            _setting = True : Text = Display() : _setting = False
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>Date editor: Value is Nothing when empty; text yyyy/MM/dd.</summary>
    Public Class GcDate
        Inherits EditBase

        Private _value As Date?
        Private _setting As Boolean
        Public Property Fields As New List(Of Global.GrapeCity.Win.Editors.Fields.DateField)
        Public Property Spin As New SpinSettings
        Public Property DropDownCalendar As New CalendarSettings
        Public Property HighlightText As HighlightText
        ''' <summary>
        ''' MinDate and MinValue are only stored: this stub accepts any date the ja-JP culture can
        ''' parse, while InputMan's GcDate keeps the value within its limits.
        ''' </summary>
        Public Property MinDate As Date
        Public Property MinValue As Date
        Public Property PromptChar As Char

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Value As Date?
            Get
                Return _value
            End Get
            Set(v As Date?)
                _value = v
                _setting = True
                ' The text is always yyyy/MM/dd here; Fields, which in InputMan define the layout
                ' of the edited date, are not read.
                Text = If(v.HasValue, v.Value.ToString("yyyy/MM/dd"), "")
                _setting = False
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _setting Then
                Dim d As Date
                If Text.Trim() = "" Then
                    _value = Nothing
                ElseIf Date.TryParse(Text, Globalization.CultureInfo.GetCultureInfo("ja-JP"), Globalization.DateTimeStyles.None, d) Then
                    _value = d
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            Value = _value
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>Combo box: items (added or from DataSource/DataMember), selection, drop-down list on F4/Alt+Down/click.</summary>
    Public Class GcComboBox
        Inherits EditBase

        Private _index As Integer = -1
        Private _style As ComboBoxStyle = ComboBoxStyle.DropDown
        Private _source As DataSet
        Private _member As String
        Public ReadOnly Property Items As New ListItemCollection
        Public Property ListColumns As New List(Of ListColumn)
        Public Property TextFormat As String
        Public Property AutoGenerateColumns As Boolean = True
        Public Property ListHeaderPane As New PaneSettings
        Public Property AutoComplete As New AutoCompleteSettings
        Public Property ListDisabledItemStyle As New AutoCompleteHighlightStyle
        Public Property ListGridLines As New GridLineSettings
        ''' <summary>
        ''' Side buttons are only stored and none is drawn, so the list opens only by F4, Alt+Down
        ''' or a click, not by a drop-down button as in InputMan.
        ''' </summary>
        Public Property SideButtons As New List(Of SideButtonBase)
        Public Property Spin As New SpinSettings
        Public Property ShowGrippers As Boolean
        Public Property DropDownMaxHeight As Integer
        Public Property MaxDropDownItems As Integer
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return _style
            End Get
            Set(value As ComboBoxStyle)
                _style = value
                [ReadOnly] = (value = ComboBoxStyle.DropDownList)
                If [ReadOnly] Then BackColor = SystemColors.Window
            End Set
        End Property

        ''' <summary>
        ''' Takes only a DataSet whose DataMember names one of its tables; InputMan's GcComboBox,
        ''' like the WinForms list controls, also takes other list sources such as a DataTable.
        ''' </summary>
        Public Property DataSource As DataSet
            Get
                Return _source
            End Get
            Set(value As DataSet)
                _source = value
                FillFromSource()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(value As String)
                _member = value
                FillFromSource()
            End Set
        End Property

        ''' <summary>Items from the bound table: the first list column (or the table's first column) gives the text.</summary>
        Private Sub FillFromSource()
            If _source Is Nothing OrElse String.IsNullOrEmpty(_member) OrElse Not _source.Tables.Contains(_member) Then Return
            Items.Clear()
            Dim t As DataTable = _source.Tables(_member)
            For Each r As DataRow In t.Rows
                Dim col As String = If(ListColumns.Count > 0 AndAlso ListColumns(0).DataPropertyName IsNot Nothing, ListColumns(0).DataPropertyName, t.Columns(0).ColumnName)
                Items.Add(New ListItem(r(col).ToString()))
            Next
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                If ListColumns.Count > 0 AndAlso Items.Count = 0 Then FillFromSource()
                If value < -1 OrElse value >= Items.Count Then value = -1
                Dim changed As Boolean = value <> _index
                _index = value
                Text = If(value < 0, "", Items(value).Text)
                If changed Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedItem As ListItem
            Get
                Return If(_index < 0, Nothing, Items(_index))
            End Get
            Set(value As ListItem)
                SelectedIndex = Items.IndexOf(value)
            End Set
        End Property

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowList() : e.Handled = True
            ElseIf e.KeyCode = Keys.Down AndAlso _index < Items.Count - 1 Then
                SelectedIndex = _index + 1 : e.Handled = True
            ElseIf e.KeyCode = Keys.Up AndAlso _index > 0 Then
                SelectedIndex = _index - 1 : e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            ShowList()
        End Sub

        ''' <summary>
        ''' A plain context menu lists each item's text only; further list columns, ListHeaderPane,
        ''' AutoComplete and MaxDropDownItems are neither shown nor applied, where InputMan's
        ''' drop-down is a multi-column list.
        ''' </summary>
        Private Sub ShowList()
            If Items.Count = 0 Then Return
            Dim menu As New ContextMenuStrip()
            For i As Integer = 0 To Items.Count - 1
                Dim n As Integer = i
                menu.Items.Add(Items(i).Text, Nothing, Sub() SelectedIndex = n)
            Next
            menu.Show(Me, New Point(0, Height))
        End Sub
    End Class

    Public Class ListItem
        Public Property Text As String
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class ListItemCollection
        Inherits ObjectModel.Collection(Of ListItem)
        Public Overloads Sub Add(text As String)
            Add(New ListItem(text))
        End Sub
    End Class

    Public Class ListColumn
        Public Property DataPropertyName As String
        Public Property AutoWidth As Boolean
        Public Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>GcListBox's columns: adding the first one shows its DataPropertyName (columns may come after DataSource).</summary>
    Public Class ListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of ListColumn)
        Private ReadOnly owner As ListBox
        Public Sub New(owner As ListBox)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ListColumn)
            MyBase.InsertItem(index, item)
            If Count = 1 AndAlso item.DataPropertyName IsNot Nothing Then owner.DisplayMember = item.DataPropertyName
        End Sub
    End Class

    ''' <summary>List box with header pane and list columns (the first column's values are the items).</summary>
    Public Class GcListBox
        Inherits ListBox
        Implements ISupportInitialize

        Public Property ListHeaderPane As New PaneSettings
        ''' <summary>
        ''' Only the first column's DataPropertyName is used, as DisplayMember, so each item shows
        ''' one value; the other columns, header pane and grid lines that InputMan's GcListBox shows
        ''' as a multi-column list are not drawn.
        ''' </summary>
        Public ReadOnly Property Columns As New ListColumnCollection(Me)
        Public Property GridLines As New GridLineSettings
        Public Property ScrollBars As ScrollBars
        Public Property SingleBorderColor As Color
        Public Property AutoGenerateColumns As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            If Columns.Count > 0 AndAlso Columns(0).DataPropertyName IsNot Nothing Then DisplayMember = Columns(0).DataPropertyName
            MyBase.OnDataSourceChanged(e)
        End Sub
    End Class

#Region "settings objects (look-only)"
    Public Class DropDownSettings
        Public Property AllowDrop As Boolean
        Public Property AllowResize As Boolean
        Public Property Width As Integer
        Public Property AutoWidth As Boolean
        Public Property Direction As DropDownDirection
    End Class

    Public Class SpinSettings
        Public Property AllowSpin As Boolean
        Public Property SpinOnKeys As Boolean
        Public Property SpinOnWheel As Boolean
        Public Property Wrap As Boolean
    End Class

    Public Class CalendarSettings
        Public Property MaxDate As Date
        Public Property MinDate As Date
    End Class

    Public Class PaneSettings
        Public Property Height As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class GridLineSettings
        Public Property HorizontalLines As Line
        Public Property VerticalLines As Line
    End Class

    Public Class AutoCompleteSettings
        Public Property CandidateListItemFont As Font
        Public Property HighlightStyle As New AutoCompleteHighlightStyle
    End Class

    Public Class AutoCompleteHighlightStyle
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
    End Class

    Public Class TextBoxAlternateText
        Public Property DisplayNull As New AlternateTextItem
        Public Property Null As New AlternateTextItem
        Public Property DisplayZero As New AlternateTextItem
        Public Property Zero As New AlternateTextItem
    End Class

    Public Class AlternateTextItem
        Public Property Text As String
        Public Property ForeColor As Color
    End Class

    Public Class NumberFields
        Public Property IntegerPart As New NumberPart With {.MaxDigits = 15}
        Public Property DecimalPart As New NumberPart
        Public Property SignPrefix As New NumberPart
    End Class

    Public Class NumberPart
        Public Property MaxDigits As Integer
        Public Property MinDigits As Integer
        Public Property GroupSizes As Integer()
        Public Property GroupSeparator As Char = ","c
        Public Property NegativePattern As String
    End Class

    Public Class Line
        Public Property Style As LineStyle
        Public Property Color As Color
        Public Sub New(style As LineStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
    End Class

    Public Class SideButtonBase
        Public Property Name As String
    End Class

    Public Class DropDownButton
        Inherits SideButtonBase
    End Class
#End Region

    Public Class KeyExitEventArgs
        Inherits EventArgs
        Public ReadOnly Property Key As ExitKeys
        Public Sub New(key As ExitKeys)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>Per-control shortcuts: keys, their targets and action names.</summary>
    Public Class ShortcutCollection
        Friend ReadOnly Keys As Keys(), Targets As Object(), Actions As String()
        Public Sub New(keys As Keys(), targets As Object(), actions As String())
            Me.Keys = keys : Me.Targets = targets : Me.Actions = actions
        End Sub
    End Class

    ''' <summary>
    ''' Shortcut component: form-level keys added to ShortcutKeys raise ShortcutKeyDown while a control of its
    ''' form has focus; per-control keys run their action
    ''' (NextControl, PreviousControl, SetZero, SwitchSign, ShortcutClear) unless a KeyDown handler handled the key.
    ''' </summary>
    Public Class GcShortcut
        Inherits Component
        Implements IMessageFilter

        Public ReadOnly Property ShortcutKeys As New List(Of Keys)
        Public Event ShortcutKeyDown As KeyEventHandler
        Private ReadOnly _controls As New Dictionary(Of Control, ShortcutCollection)

        Public Sub New()
            Application.AddMessageFilter(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            Application.RemoveMessageFilter(Me)
            MyBase.Dispose(disposing)
        End Sub

        Public Sub SetShortcuts(ctl As Control, shortcuts As ShortcutCollection)
            If Not _controls.ContainsKey(ctl) Then AddHandler ctl.KeyDown, AddressOf Control_KeyDown
            _controls(ctl) = shortcuts
        End Sub

        ''' <summary>The form whose handler listens (Handles on the form), else the form of the SetShortcuts controls.</summary>
        Private Function OwnerForm() As Form
            If ShortcutKeyDownEvent IsNot Nothing Then
                Dim f As Form = TryCast(ShortcutKeyDownEvent.GetInvocationList()(0).Target, Form)
                If f IsNot Nothing Then Return f
            End If
            For Each c As Control In _controls.Keys
                Dim f As Form = c.FindForm()
                If f IsNot Nothing Then Return f
            Next
            Return Nothing
        End Function

        ''' <summary>Raises ShortcutKeyDown for a registered key; True when the handler handled it.</summary>
        Public Function ProcessKey(target As Control, keyData As Keys) As Boolean
            If Not ShortcutKeys.Contains(keyData) Then Return False
            Dim owner As Form = OwnerForm()
            If owner IsNot Nothing AndAlso target IsNot Nothing AndAlso target.FindForm() IsNot owner Then Return False
            Dim e As New KeyEventArgs(keyData)
            RaiseEvent ShortcutKeyDown(Me, e)
            Return e.Handled
        End Function

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> &H100 AndAlso m.Msg <> &H104 Then Return False
            Dim keyData As Keys = CType(m.WParam.ToInt32() And &HFFFF, Keys) Or Control.ModifierKeys
            Return ProcessKey(Control.FromChildHandle(m.HWnd), keyData)
        End Function

        Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs)
            If e.Handled Then Return
            Dim ctl As Control = DirectCast(sender, Control)
            Dim sc As ShortcutCollection = _controls(ctl)
            For i As Integer = 0 To sc.Keys.Length - 1
                If sc.Keys(i) <> e.KeyData Then Continue For
                Dim num As GcNumber = TryCast(ctl, GcNumber)
                Select Case sc.Actions(i)
                    Case "NextControl", "PreviousControl"
                        Dim f As Form = ctl.FindForm()
                        If f IsNot Nothing Then f.SelectNextControl(ctl, sc.Actions(i) = "NextControl", True, True, True)
                        Dim eb As EditBase = TryCast(ctl, EditBase)
                        If eb IsNot Nothing Then eb.RaiseKeyExit(ExitKeyOf(e.KeyData))
                    Case "SetZero"
                        If num IsNot Nothing Then num.Value = 0
                    Case "SwitchSign"
                        If num IsNot Nothing AndAlso num.Value.HasValue AndAlso num.MinValue < 0 Then num.Value = -num.Value.Value
                    Case "ShortcutClear"
                        ctl.Text = ""
                    Case Else
                        Continue For
                End Select
                e.Handled = True
                e.SuppressKeyPress = True
                Exit For
            Next
        End Sub

        Private Shared Function ExitKeyOf(k As Keys) As ExitKeys
            If (k And Keys.Shift) = Keys.Shift Then Return ExitKeys.Shift
            Select Case k And Keys.KeyCode
                Case Keys.Down : Return ExitKeys.Down
                Case Keys.Up : Return ExitKeys.Up
                Case Keys.Next : Return ExitKeys.Next
            End Select
            Return ExitKeys.Enter
        End Function
    End Class

    ''' <summary>IME component: keeps the sentence mode set per control.</summary>
    Public Class GcIme
        Inherits Component
        Private ReadOnly _modes As New Dictionary(Of Control, ImeSentenceMode)
        ''' <summary>
        ''' Only records the mode; nothing here applies it to the control's IME, unlike InputMan's
        ''' GcIme, which sets the IME's conversion mode for the control.
        ''' </summary>
        Public Sub SetImeSentenceMode(ctl As Control, mode As ImeSentenceMode)
            _modes(ctl) = mode
        End Sub
    End Class

    ''' <summary>
    ''' An empty component here: it checks nothing, whereas InputMan's GcNumberValidator validates
    ''' number input.
    ''' </summary>
    Public Class GcNumberValidator
        Inherits Component
    End Class

#Region "enums"
    Public Enum AllowSpace
        None
        Disable
    End Enum
    Public Enum ControlThemeState
        DefaultEditable
    End Enum
    Public Enum CrLfMode
        NotSet
        Cut
        Disable
        Enabled
        Escaped
        Replace
        Ignore
        Trust
        Enable
        Conditional
        AcceptOnRichEdit
        Insert
        ControlEnter
        SpinValue
        Strip
        Allow
        Remove
        AllowInsert
        Filter
        Delete
        DefaultTrueForMultiLineEditBox
    End Enum
    Public Enum DropDownDirection
        Down
        BottomCenter
    End Enum
    Public Enum ExitKeys
        Enter
        Shift
        Down
        Up
        [Next]
    End Enum
    Public Enum ExitOnLeftRightKey
        None
        Left
    End Enum
    Public Enum HighlightText
        None
        All
        Word
    End Enum
    Public Enum ImeSentenceMode
        Normal
        Hiragana
        [On]
        [Single]
        Phrase
        Input
        SingleConversion
    End Enum
    Public Enum LengthUnit
        [Char]
        [Byte]
        Character
        Bytes
        Halfwidth
    End Enum
    Public Enum LineStyle
        None
    End Enum
    Public Enum MaxMinBehavior
        Keep
        All
        AllowNull
        CancelInput
        Character
        ClippingValue
        CurrentSection
        [Event]
        Mask
        Restore
        Saturation
        Switch
    End Enum
    Public Enum TabCharMode
        Filter
        Escaped
        Insert
    End Enum
    Public Enum ValueSignControl
        Positive
        AllowNegative
        DisplayOnly
        LeadingMinus
        Minus
        Off
        Plus
        PositiveOnly
        PositiveWhitespace
        [Shared]
        Unsigned
    End Enum
    Public Enum WrapMode
        NoWrap
        None
        CharWrap
        [Default]
        WordWrap
        WordWrapOnLeadingWord
        Auto
    End Enum

    ''' <summary>
    ''' Held in a module so that, where both Editors and MultiRow are imported, the unqualified name EditMode
    ''' means the grid's (GrapeCity.Win.MultiRow.EditMode); GrapeCity.Win.Editors.EditMode still names this one.
    ''' </summary>
    Public Module EditorEnums
        Public Enum EditMode
            Insert
            Overwrite
        End Enum
    End Module
#End Region

End Namespace

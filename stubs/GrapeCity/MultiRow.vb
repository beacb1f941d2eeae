' Stand-in for GrapeCity's components (MultiRow grid): a DataGridView whose columns are the Template's row
' cells (named as the cells, bound by their DataField), with the rows, named cells, actions and events the
' code uses. Look-only settings are plain properties.
Imports System.ComponentModel
Imports GrapeCity.Win.MultiRow.InputMan

Namespace GrapeCity.Win.MultiRow

#Region "template objects"
    Public Class Template
        Inherits Component
        Public Property Row As New Row
        Public Property ColumnHeaders As New ColumnHeaderSectionCollection
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property DefaultCellStyle As CellStyle
        Public Property RowsDefaultHeaderCellStyle As CellStyle
        Public Property ColumnHeadersDefaultHeaderCellStyle As CellStyle
        Public Property ColumnFootersDefaultHeaderCellStyle As CellStyle
        Public Property AlternatingRowsDefaultHeaderCellStyle As CellStyle
    End Class

    Public Class ColumnHeaderSectionCollection
        Inherits List(Of ColumnHeaderSection)
    End Class

    Public Class Section
        Inherits Component
        Private ReadOnly _cells As New CellCollection
        Public Property Name As String
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property DefaultCellStyle As CellStyle
        Public Property DefaultHeaderCellStyle As CellStyle
        Public Property [ReadOnly] As Boolean
        Public Property Selectable As Boolean = True
        Public Overridable Property BackColor As Color
        ''' <summary>
        ''' A section that is not a grid row always gives 0 here, whereas in MultiRow a section's
        ''' Index is its position in its collection.
        ''' </summary>
        Public Overridable ReadOnly Property Index As Integer
            Get
                Return 0
            End Get
        End Property
        Public Overridable ReadOnly Property Cells As CellCollection
            Get
                Return _cells
            End Get
        End Property
        Default Public ReadOnly Property Item(cellName As String) As Cell
            Get
                Return Cells(cellName)
            End Get
        End Property
    End Class

    Public Class ColumnHeaderSection
        Inherits Section
    End Class

    ''' <summary>A template row, or (when made by the grid) one grid row.</summary>
    Public Class Row
        Inherits Section
        Friend Grid As GcMultiRow
        Friend GridRow As DataGridViewRow

        Public Overrides ReadOnly Property Index As Integer
            Get
                Return If(GridRow Is Nothing, 0, GridRow.Index)
            End Get
        End Property
        Public Overrides ReadOnly Property Cells As CellCollection
            Get
                If GridRow Is Nothing Then Return MyBase.Cells
                Dim cc As New CellCollection
                For Each c As DataGridViewCell In GridRow.Cells
                    cc.Add(Grid.CellOf(c))
                Next
                Return cc
            End Get
        End Property
        Public ReadOnly Property DataBoundItem As Object
            Get
                Return If(GridRow Is Nothing, Nothing, GridRow.DataBoundItem)
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return GridRow Is Nothing OrElse GridRow.Visible
            End Get
            Set(value As Boolean)
                If GridRow IsNot Nothing Then GridRow.Visible = value
            End Set
        End Property
        Public Overrides Property BackColor As Color
            Get
                Return If(GridRow Is Nothing, MyBase.BackColor, GridRow.DefaultCellStyle.BackColor)
            End Get
            Set(value As Color)
                If GridRow Is Nothing Then MyBase.BackColor = value Else GridRow.DefaultCellStyle.BackColor = value
            End Set
        End Property
        Public ReadOnly Property Section As Row
            Get
                Return Me
            End Get
        End Property
        ''' <summary>For a grid row, a style whose colours go to that row.</summary>
        Public Shadows Property DefaultCellStyle As CellStyle
            Get
                If GridRow Is Nothing Then Return MyBase.DefaultCellStyle
                Return New CellStyle With {.Target = GridRow.DefaultCellStyle}
            End Get
            Set(value As CellStyle)
                MyBase.DefaultCellStyle = value
            End Set
        End Property
    End Class

    Public Class CellCollection
        Inherits ObjectModel.Collection(Of Cell)
        Default Public Overloads ReadOnly Property Item(name As String) As Cell
            Get
                For Each c As Cell In Me
                    If c.Name = name Then Return c
                Next
                Throw New ArgumentException("no cell " & name)
            End Get
        End Property
    End Class

    ''' <summary>A template cell, or (when made by the grid) one grid cell: values and state go to the DataGridView cell.</summary>
    Public Class Cell
        Inherits Component
        Friend Grid As GcMultiRow
        Friend GridCell As DataGridViewCell
        Friend Column As DataGridViewColumn
        ''' <summary>For an input cell in a column-header section: the editor the grid shows for it.</summary>
        Friend Editor As GcNumberEditingControl
        Private _value As Object
        Private _readOnly, _visible As Boolean
        Private _enabled As Boolean = True
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TabIndex As Integer
        Public Property TabStop As Boolean = True
        Public Property Selectable As Boolean = True
        Public Property Style As New CellStyle
        Public Property DataField As String

        Public Sub New()
            _visible = True
        End Sub

        Public Property Value As Object
            Get
                If GridCell IsNot Nothing Then Return GridCell.Value
                If Editor IsNot Nothing Then Return Editor.Value
                If Column IsNot Nothing AndAlso TypeOf Me Is HeaderCell Then Return Column.HeaderText
                Return _value
            End Get
            Set(v As Object)
                If GridCell IsNot Nothing Then
                    GridCell.Value = If(v Is Nothing, DBNull.Value, v)
                    ' The cell being edited shows the value set, and its edit ends with that value.
                    If GridCell.IsInEditMode AndAlso Grid.EditingControl IsNot Nothing Then Grid.RefreshEdit()
                ElseIf Editor IsNot Nothing Then
                    Editor.Value = If(v Is Nothing OrElse IsDBNull(v), CType(Nothing, Decimal?), CDec(v))
                ElseIf Column IsNot Nothing AndAlso TypeOf Me Is HeaderCell Then
                    Column.HeaderText = If(v Is Nothing, "", v.ToString())
                Else
                    _value = v
                End If
            End Set
        End Property

        Public ReadOnly Property EditedFormattedValue As Object
            Get
                Return If(GridCell Is Nothing, Value, GridCell.EditedFormattedValue)
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(v As Boolean)
                _readOnly = v
                If GridCell IsNot Nothing Then Grid.セルの状態(Me)
                If GridCell Is Nothing AndAlso Column IsNot Nothing AndAlso Not TypeOf Me Is HeaderCell Then Column.ReadOnly = 閉じている
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(v As Boolean)
                _enabled = v
                If GridCell IsNot Nothing Then Grid.セルの状態(Me)
                If GridCell Is Nothing AndAlso Column IsNot Nothing AndAlso Not TypeOf Me Is HeaderCell Then Column.ReadOnly = 閉じている
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v
                If GridCell IsNot Nothing Then Grid.セルの状態(Me)
                If GridCell Is Nothing AndAlso Column IsNot Nothing AndAlso Not TypeOf Me Is HeaderCell Then Column.Visible = v
            End Set
        End Property

        ''' <summary>Closed for input: read-only, disabled, hidden, or a label.</summary>
        Friend ReadOnly Property 閉じている As Boolean
            Get
                Return _readOnly OrElse Not _enabled OrElse Not _visible OrElse TypeOf Me Is LabelCell OrElse TypeOf Me Is HeaderCell
            End Get
        End Property

        Public ReadOnly Property RowIndex As Integer
            Get
                Return If(GridCell Is Nothing, -1, GridCell.RowIndex)
            End Get
        End Property
        Public ReadOnly Property CellIndex As Integer
            Get
                Return If(GridCell IsNot Nothing, GridCell.ColumnIndex, If(Column IsNot Nothing, Column.Index, -1))
            End Get
        End Property
        Public ReadOnly Property Left As Integer
            Get
                Return Location.X
            End Get
        End Property
        Public ReadOnly Property Width As Integer
            Get
                Return Size.Width
            End Get
        End Property
        Public ReadOnly Property Height As Integer
            Get
                Return Size.Height
            End Get
        End Property

        Public Function Clone() As Object
            Dim c As Cell = DirectCast(MemberwiseClone(), Cell)
            c.Style = If(Style Is Nothing, New CellStyle, Style.Clone())
            c.GridCell = Nothing : c.Column = Nothing : c.Grid = Nothing
            Return c
        End Function

        ''' <summary>The grid column that shows this template cell.</summary>
        Friend Overridable Function CreateColumn() As DataGridViewColumn
            Return New DataGridViewColumn(New GcGridCell()) With {.ReadOnly = True}
        End Function
    End Class

    Public Class HeaderCell
        Inherits Cell
        Public Property FlatStyle As FlatStyle
    End Class

    Public Class ColumnHeaderCell
        Inherits HeaderCell
        Public Property SelectionMode As MultiRowSelectionMode
        ''' <summary>
        ''' SortMode and SortGlyphDirection are only stored, and every column is made NotSortable,
        ''' so a header click never sorts, unlike MultiRow with an automatic sort mode.
        ''' </summary>
        Public Property SortMode As SortMode
        Public Property SortGlyphDirection As SortOrder
    End Class

    Public Class LabelCell
        Inherits Cell
        Friend Overrides Function CreateColumn() As DataGridViewColumn
            Dim col = MyBase.CreateColumn()
            col.DefaultCellStyle.NullValue = Value
            Return col
        End Function
    End Class

    Public Class CheckBoxCell
        Inherits Cell
        Public Property CheckAlign As ContentAlignment
        Public Property TrueValue As String
        Public Property FalseValue As String
        Public Property IndeterminateValue As String
        Friend Overrides Function CreateColumn() As DataGridViewColumn
            Return New DataGridViewCheckBoxColumn() With {.TrueValue = TrueValue, .FalseValue = FalseValue, .IndeterminateValue = IndeterminateValue}
        End Function
    End Class

    ''' <summary>Grid cell whose editing control is the editor of its column's template cell.</summary>
    Friend Class GcGridCell
        Inherits DataGridViewTextBoxCell
        Public Overrides ReadOnly Property EditType As Type
            Get
                Dim tmpl As Cell = If(OwningColumn Is Nothing, Nothing, TryCast(OwningColumn.Tag, Cell))
                If TypeOf tmpl Is GcNumberCell Then Return GetType(GcNumberEditingControl)
                If TypeOf tmpl Is GcTextBoxCell Then Return GetType(GcTextBoxEditingControl)
                If TypeOf tmpl Is GcComboBoxCell Then Return GetType(GcComboBoxEditingControl)
                Return MyBase.EditType
            End Get
        End Property
        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, style As DataGridViewCellStyle)
            ' The base sets up (and under Mono replaces) a plain text box; an editor of ours is set up here.
            If EditType Is MyBase.EditType Then MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, style) : Return
            Dim ctl As Control = DataGridView.EditingControl
            Dim tmpl As Cell = TryCast(OwningColumn.Tag, Cell)
            Dim num = TryCast(ctl, GcNumberEditingControl), numCell = TryCast(tmpl, GcNumberCell)
            If num IsNot Nothing AndAlso numCell IsNot Nothing Then
                num.Fields = numCell.Fields : num.MaxValue = numCell.MaxValue : num.MinValue = numCell.MinValue
            End If
            Dim txt = TryCast(ctl, GcTextBoxEditingControl), txtCell = TryCast(tmpl, GcTextBoxCell)
            If txt IsNot Nothing AndAlso txtCell IsNot Nothing Then
                txt.MaxLength = If(txtCell.MaxLength > 0, txtCell.MaxLength, 32767) : txt.MaxLengthUnit = txtCell.MaxLengthUnit : txt.Format = If(txtCell.Format, "")
            End If
            Dim cmb = TryCast(ctl, GcComboBoxEditingControl), cmbCell = TryCast(tmpl, GcComboBoxCell)
            If cmb IsNot Nothing AndAlso cmbCell IsNot Nothing Then
                cmb.Items.Clear()
                For Each li As InputMan.ListItem In cmbCell.Items
                    cmb.Items.Add(li.Text)
                Next
            End If
            ctl.Text = If(initialFormattedValue Is Nothing, "", initialFormattedValue.ToString())
        End Sub
        ''' <summary>The value of an edit whose CellValidating handler ended it leaves the handler's value in the cell.</summary>
        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            Dim g As GcMultiRow = TryCast(DataGridView, GcMultiRow)
            If g Is Nothing OrElse g._残すセル IsNot Me Then Return MyBase.SetValue(rowIndex, value)
            g._残すセル = Nothing
            Return True
        End Function
        ''' <summary>An edit ended or cancelled while its editing control has the focus leaves the focus on the grid (Mono
        ''' would pass it to the form's next control as the editing control goes).</summary>
        Public Overrides Sub DetachEditingControl()
            Dim ctl As Control = DataGridView.EditingControl
            If ctl IsNot Nothing AndAlso ctl.ContainsFocus Then DataGridView.Focus()
            MyBase.DetachEditingControl()
        End Sub
    End Class

    Public Class CellStyle
        Friend Target As DataGridViewCellStyle
        Private _back, _fore, _selBack, _selFore As Color
        Private _font As Font
        Private _tag As Object
        Private _format As String
        Private _padding As Padding
        ''' <summary>
        ''' Border, the gradient effects, patterns, text effects, margins, indent and the other look
        ''' settings are only stored. ApplyTo passes on only colours, font, format and alignment,
        ''' whereas MultiRow draws all of them.
        ''' </summary>
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property TextAlign As MultiRowContentAlignment
        Public Property ImeMode As ImeMode
        Public Property Multiline As MultiRowTriState
        Public Property Border As Border
        Public Property WordWrap As MultiRowTriState
        Public Property TextAngle As Single
        Public Property TextVertical As MultiRowTriState
        Public Property UseCompatibleTextRendering As MultiRowTriState
        Public Property ImageAlign As MultiRowContentAlignment
        Public Property EditingBackColor As Color
        Public Property EditingForeColor As Color
        Public Property ImeSentenceMode As ImeSentenceMode
        Public Property LineAdjustment As LineAdjustment
        Public Property MouseOverBackColor As Color
        Public Property MouseOverForeColor As Color
        Public Property TextAdjustment As TextAdjustment
        Public Property TextEffect As TextEffect
        Public Property TextImageRelation As MultiRowTextImageRelation
        Public Property TextIndent As Integer
        Public Property Margin As Padding
        Public Property PatternStyle As MultiRowHatchStyle
        Public Property PatternColor As Color
        Public Property BackgroundGradientEffect As GradientEffect
        Public Property DisabledGradientEffect As GradientEffect
        Public Property MouseOverGradientEffect As GradientEffect
        Public Property SelectionGradientEffect As GradientEffect
        Public Property GradientDirection As GradientDirection
        Public Property GradientStyle As GradientStyle

        Public Property BackColor As Color
            Get
                Return If(Target IsNot Nothing AndAlso Not Target.BackColor.IsEmpty, Target.BackColor, _back)
            End Get
            Set(v As Color)
                _back = v : If Target IsNot Nothing Then Target.BackColor = v
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return If(Target IsNot Nothing AndAlso Not Target.ForeColor.IsEmpty, Target.ForeColor, _fore)
            End Get
            Set(v As Color)
                _fore = v : If Target IsNot Nothing Then Target.ForeColor = v
            End Set
        End Property
        Public Property SelectionBackColor As Color
            Get
                Return _selBack
            End Get
            Set(v As Color)
                _selBack = v : If Target IsNot Nothing Then Target.SelectionBackColor = v
            End Set
        End Property
        Public Property SelectionForeColor As Color
            Get
                Return _selFore
            End Get
            Set(v As Color)
                _selFore = v : If Target IsNot Nothing Then Target.SelectionForeColor = v
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(v As Font)
                _font = v : If Target IsNot Nothing Then Target.Font = v
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return _tag
            End Get
            Set(v As Object)
                _tag = v
            End Set
        End Property
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(v As String)
                _format = v : If Target IsNot Nothing Then Target.Format = v
            End Set
        End Property
        Public Property Padding As Padding
            Get
                Return _padding
            End Get
            Set(v As Padding)
                _padding = v : If Target IsNot Nothing Then Target.Padding = v
            End Set
        End Property

        Public Function Clone() As CellStyle
            Dim s As CellStyle = DirectCast(MemberwiseClone(), CellStyle)
            s.Target = Nothing
            Return s
        End Function

        ''' <summary>Writes the set colours, font, alignment and format onto a grid style.</summary>
        Friend Sub ApplyTo(t As DataGridViewCellStyle)
            If Not _back.IsEmpty Then t.BackColor = _back
            If Not _fore.IsEmpty Then t.ForeColor = _fore
            If Not _selBack.IsEmpty Then t.SelectionBackColor = _selBack
            If Not _selFore.IsEmpty Then t.SelectionForeColor = _selFore
            If _font IsNot Nothing Then t.Font = _font
            If Not String.IsNullOrEmpty(_format) Then t.Format = _format
            t.Alignment = If(TextAlign = MultiRowContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight,
                          If(TextAlign = MultiRowContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft))
        End Sub
    End Class

    Public Class Border
        Public Property Outline As Line
        Public Property Top As Line
        Public Property Bottom As Line
        Public Property Left As Line
        Public Property Right As Line
    End Class

    Public Class Line
        Public Property Style As LineStyle
        Public Property Color As Color
        Public Sub New(style As LineStyle, color As Color)
            Me.Style = style : Me.Color = color
        End Sub
    End Class

    Public Class GradientEffect
        Public Property Colors As Color()
        Public Property Style As GradientStyle
        Public Property Direction As GradientDirection
        Public Sub New(colors As Color(), style As GradientStyle, direction As GradientDirection)
            Me.Colors = colors : Me.Style = style : Me.Direction = direction
        End Sub
    End Class
#End Region

#Region "positions, events"
    Public Class CellPosition
        Public ReadOnly Property Scope As CellScope = CellScope.Row
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellName As String
        Public ReadOnly Property CellIndex As Integer = -1
        Public Sub New(rowIndex As Integer, cellName As String)
            Me.RowIndex = rowIndex : Me.CellName = cellName
        End Sub
        Public Sub New(rowIndex As Integer, cellIndex As Integer)
            Me.RowIndex = rowIndex : Me.CellIndex = cellIndex
        End Sub
        Public Sub New(scope As CellScope, rowIndex As Integer, cellName As String)
            Me.New(rowIndex, cellName)
            Me.Scope = scope
        End Sub
        Friend Sub New(rowIndex As Integer, cellIndex As Integer, cellName As String)
            Me.RowIndex = rowIndex : Me.CellIndex = cellIndex : Me.CellName = cellName
        End Sub
    End Class

    ''' <summary>A CancelEventArgs, as the code casts the validating arguments to one to cancel.</summary>
    Public Class CellEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellIndex As Integer
        Public ReadOnly Property CellName As String
        Public ReadOnly Property Scope As CellScope
        Public Sub New(rowIndex As Integer, cellIndex As Integer, cellName As String, scope As CellScope)
            Me.RowIndex = rowIndex : Me.CellIndex = cellIndex : Me.CellName = cellName : Me.Scope = scope
        End Sub
        Friend Sub New(g As GcMultiRow, rowIndex As Integer, columnIndex As Integer)
            Me.New(rowIndex, columnIndex, If(columnIndex >= 0 AndAlso columnIndex < g.Columns.Count, If(rowIndex < 0, g.HeaderCellName(columnIndex), g.Columns(columnIndex).Name), Nothing), If(rowIndex < 0, CellScope.ColumnHeader, CellScope.Row))
        End Sub
    End Class

    Public Class CellValidatingEventArgs
        Inherits CellEventArgs
        Public ReadOnly Property FormattedValue As Object
        Friend Sub New(g As GcMultiRow, e As DataGridViewCellValidatingEventArgs)
            MyBase.New(g, e.RowIndex, e.ColumnIndex)
            FormattedValue = e.FormattedValue
        End Sub
        Friend Sub New(rowIndex As Integer, cellIndex As Integer, cellName As String, scope As CellScope, formattedValue As Object)
            MyBase.New(rowIndex, cellIndex, cellName, scope)
            Me.FormattedValue = formattedValue
        End Sub
    End Class

    Public Class CellBeginEditEventArgs
        Inherits CellEventArgs
        Public ReadOnly Property BeginEditReason As BeginEditReason
        Friend Sub New(g As GcMultiRow, e As DataGridViewCellCancelEventArgs, reason As BeginEditReason)
            MyBase.New(g, e.RowIndex, e.ColumnIndex)
            BeginEditReason = reason
        End Sub
    End Class

    Public Class CellEndEditEventArgs
        Inherits CellEventArgs
        Friend Sub New(g As GcMultiRow, e As DataGridViewCellEventArgs)
            MyBase.New(g, e.RowIndex, e.ColumnIndex)
        End Sub
    End Class

    Public Class CellEditedFormattedValueChangedEventArgs
        Inherits CellEventArgs
        Friend Sub New(g As GcMultiRow, rowIndex As Integer, columnIndex As Integer)
            MyBase.New(g, rowIndex, columnIndex)
        End Sub
    End Class

    Public Class CellPaintingEventArgs
        Inherits CellEventArgs
        Public ReadOnly Property CellStyle As DataGridViewCellStyle
        Friend Sub New(g As GcMultiRow, e As DataGridViewCellPaintingEventArgs)
            MyBase.New(g, e.RowIndex, e.ColumnIndex)
            CellStyle = e.CellStyle
        End Sub
    End Class

    Public Class EditingControlShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property Control As Control
        Public Property CellStyle As DataGridViewCellStyle
        Public Sub New(ctl As Control, style As DataGridViewCellStyle)
            Control = ctl : CellStyle = style
        End Sub
    End Class

    Public Class HitTestInfo
        Public ReadOnly Property Type As HitTestType
        Public ReadOnly Property SectionIndex As Integer
        Public ReadOnly Property CellIndex As Integer
        Friend Sub New(type As HitTestType, sectionIndex As Integer, cellIndex As Integer)
            Me.Type = type : Me.SectionIndex = sectionIndex : Me.CellIndex = cellIndex
        End Sub
    End Class

    Public Interface IEditingControl
        ReadOnly Property GcMultiRow As GcMultiRow
    End Interface
#End Region

#Region "actions and keys"
    ''' <summary>An action on the grid (run directly or bound to a key).</summary>
    Public Class MultiRowAction
        Private ReadOnly _run As Action(Of GcMultiRow)
        Friend ReadOnly CanRun As Func(Of GcMultiRow, Boolean)
        Friend Sub New(run As Action(Of GcMultiRow), Optional canRun As Func(Of GcMultiRow, Boolean) = Nothing)
            _run = run : Me.CanRun = If(canRun, Function(g) True)
        End Sub
        Public Sub Execute(grid As GcMultiRow)
            _run(grid)
        End Sub
    End Class

    Public NotInheritable Class SelectionActions
        Public Shared ReadOnly Property MoveToNextCell As New MultiRowAction(Sub(g) g.MoveCell(1, True))
        Public Shared ReadOnly Property MoveToPreviousCell As New MultiRowAction(Sub(g) g.MoveCell(-1, True))
        Public Shared ReadOnly Property MoveRight As New MultiRowAction(Sub(g) g.MoveCell(1, False))
        Public Shared ReadOnly Property MoveLeft As New MultiRowAction(Sub(g) g.MoveCell(-1, False))
        Public Shared ReadOnly Property MoveDown As New MultiRowAction(Sub(g) g.MoveRow(1))
        Public Shared ReadOnly Property MoveUp As New MultiRowAction(Sub(g) g.MoveRow(-1))
        Public Shared ReadOnly Property MoveToNextRow As New MultiRowAction(Sub(g) g.MoveRow(1))
    End Class

    Public NotInheritable Class EditingActions
        Public Shared ReadOnly Property BeginEdit As New MultiRowAction(Sub(g) g.BeginEdit(True), Function(g) Not g.IsCurrentCellInEditMode AndAlso g.現在セルを編集できる)
        Public Shared ReadOnly Property EndEdit As New MultiRowAction(Sub(g) g.EndEdit(), Function(g) g.IsCurrentCellInEditMode)
        Public Shared ReadOnly Property CancelCellEdit As New MultiRowAction(Sub(g) g.CancelEdit(), Function(g) g.IsCurrentCellInEditMode)
    End Class

    Public NotInheritable Class ComponentActions
        Public Shared ReadOnly Property SelectNextControl As New MultiRowAction(Sub(g) g.SelectNextOutside(True))
        Public Shared ReadOnly Property SelectPreviousControl As New MultiRowAction(Sub(g) g.SelectNextOutside(False))
    End Class

    ''' <summary>Key bindings: a key with actions runs the first action that applies; an unregistered key is left to the
    ''' screen (the grid does nothing with it).</summary>
    Public Class ShortcutKeyManager
        Friend ReadOnly Bindings As New Dictionary(Of Keys, List(Of MultiRowAction))
        Friend ReadOnly Removed As New HashSet(Of Keys)
        Public Sub Register(action As MultiRowAction, key As Keys)
            If Not Bindings.ContainsKey(key) Then Bindings(key) = New List(Of MultiRowAction)
            Bindings(key).Add(action)
        End Sub
        Public Sub Unregister(key As Keys)
            Bindings.Remove(key)
            Removed.Add(key)
        End Sub
    End Class
#End Region

    Public Class RowCollection
        Implements IEnumerable(Of Row)
        Private ReadOnly _g As GcMultiRow
        Friend Sub New(g As GcMultiRow)
            _g = g
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return _g.RowOf(_g.GridRows(index))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _g.GridRows.Count
            End Get
        End Property
        Public Function Add(ParamArray values As Object()) As Integer
            Return _g.GridRows.Add(values)
        End Function
        Public Sub Insert(index As Integer, Optional count As Integer = 1)
            _g.GridRows.Insert(index, count)
        End Sub
        Public Sub RemoveAt(index As Integer)
            _g.GridRows.RemoveAt(index)
        End Sub
        Public Sub Remove(row As Row)
            _g.GridRows.RemoveAt(row.Index)
        End Sub
        Public Sub Clear()
            _g.GridRows.Clear()
        End Sub
        ''' <summary>
        ''' The states argument is ignored here and in GetLastRow below, which always count
        ''' displayed rows, whereas MultiRow's GetFirstRow and GetLastRow filter rows by the states
        ''' passed in.
        ''' </summary>
        Public Function GetFirstRow(states As MultiRowElementStates) As Integer
            Return _g.GridRows.GetFirstRow(DataGridViewElementStates.Displayed)
        End Function
        Public Function GetLastRow(states As MultiRowElementStates) As Integer
            Return _g.GridRows.GetLastRow(DataGridViewElementStates.Displayed)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) Item(i)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The grid: columns from the Template's row cells, cells addressed by row index and cell name.</summary>
    Public Class GcMultiRow
        Inherits DataGridView

        Private _template As Template
        Private _editReason As BeginEditReason = BeginEditReason.Programmatic
        Public ReadOnly Property ShortcutKeyManager As New ShortcutKeyManager
        ''' <summary>
        ''' The border lines, ViewMode, SplitMode, MouseWheelCount, AllowUserToShiftSelect,
        ''' FreezeLeftCellName and the other settings down to here are only stored in this stub and
        ''' change nothing the grid shows or does, unlike MultiRow, where they set its look and
        ''' behaviour.
        ''' </summary>
        Public Property CurrentRowBorderLine As Line
        Public Property CurrentCellBorderLine As Line
        Public Property ViewMode As ViewMode
        Public Property SingleBorderColor As Color
        Public Property SplitMode As SplitMode
        Public Property UseCurrentCellBorderReverseColor As Boolean
        Public Property UseCurrentRowBorderReverseColor As Boolean
        Public Property RowsDefaultHeaderCellStyle As CellStyle
        Public Property MouseWheelCount As Integer
        Public Property AllowUserToShiftSelect As Boolean
        Public Property UseOptimizedSelectionForTouch As Boolean
        Public Property FreezeLeftCellName As String

        Public Shadows Event CellValidating As EventHandler(Of CellValidatingEventArgs)
        Public Shadows Event CellEndEdit As EventHandler(Of CellEndEditEventArgs)
        Public Shadows Event CellBeginEdit As EventHandler(Of CellBeginEditEventArgs)
        Public Shadows Event EditingControlShowing As EventHandler(Of EditingControlShowingEventArgs)
        Public Shadows Event CellEnter As EventHandler(Of CellEventArgs)
        Public Shadows Event CellLeave As EventHandler(Of CellEventArgs)
        Public Shadows Event CellClick As EventHandler(Of CellEventArgs)
        Public Shadows Event CellDoubleClick As EventHandler(Of CellEventArgs)
        Public Shadows Event RowEnter As EventHandler(Of CellEventArgs)
        Public Shadows Event RowLeave As EventHandler(Of CellEventArgs)
        Public Shadows Event CellPainting As EventHandler(Of CellPaintingEventArgs)
        Public Event CellEditedFormattedValueChanged As EventHandler(Of CellEditedFormattedValueChangedEventArgs)

        Public Sub New()
            AutoGenerateColumns = False
            RowHeadersVisible = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
        End Sub

        Friend ReadOnly Property GridRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property

        Public Shadows ReadOnly Property Rows As RowCollection
            Get
                Return New RowCollection(Me)
            End Get
        End Property

        Public Shadows ReadOnly Property SelectedRows As List(Of Row)
            Get
                Dim set1 As New SortedSet(Of Integer)
                For Each c As DataGridViewCell In SelectedCells
                    set1.Add(c.RowIndex)
                Next
                Return set1.Select(Function(i) Rows(i)).ToList()
            End Get
        End Property

        Public ReadOnly Property ColumnHeaders As ColumnHeaderSectionCollection
            Get
                Return If(_template Is Nothing, New ColumnHeaderSectionCollection, _template.ColumnHeaders)
            End Get
        End Property

        ''' <summary>Builds one column per template row cell (top-to-bottom, left-to-right), titled by the header cell above it.</summary>
        Public Property Template As Template
            Get
                Return _template
            End Get
            Set(value As Template)
                _template = value
                For Each h As Cell In _見出し入力
                    h.Editor.Dispose() : h.Editor = Nothing
                Next
                _見出し入力.Clear() : _見出し上段.Clear() : _見出し跨ぎ.Clear() : _セル毎.Clear()
                ' Mono removes the columns before the rows, whose current cell then leaves without its column (a check
                ' box cell's leave throws, and the grid draws no more): it leaves while its column is there.
                MyBase.CurrentCell = Nothing
                Columns.Clear()
                If value Is Nothing Then Return
                Dim headers As New List(Of Cell)
                For Each sec As ColumnHeaderSection In value.ColumnHeaders
                    headers.AddRange(sec.Cells)
                Next
                ' A template assigned again: its header cells are matched afresh, keeping their text.
                For Each h As Cell In headers.Where(Function(x) x.Column IsNot Nothing)
                    Dim text As Object = h.Value
                    h.Column = Nothing
                    h.Value = text
                Next
                ColumnHeadersVisible = headers.Count > 0
                If value.ColumnHeaders.Count > 0 AndAlso value.ColumnHeaders(0).Height > 4 Then
                    ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                    ColumnHeadersHeight = value.ColumnHeaders(0).Height
                End If
                ' Mono draws no cell text in a row lower than its font's line and 4 px: rows get the height their cells' fonts need.
                Dim fit As Integer = value.Row.Cells.Select(Function(x) TextRenderer.MeasureText("0", If(x.Style?.Font, Font)).Height + 4).DefaultIfEmpty(0).Max()
                If value.Row.Height > 0 Then RowTemplate.Height = Math.Max(value.Row.Height, fit)
                ' Columns in the template's cell order (a cell index is its place in Row.Cells), shown by location.
                For Each c As Cell In value.Row.Cells
                    Dim col As DataGridViewColumn = c.CreateColumn()
                    col.Name = c.Name
                    col.Tag = c
                    col.DataPropertyName = c.DataField
                    col.ReadOnly = c.閉じている
                    col.Visible = c.Visible
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                    If c.Style IsNot Nothing Then c.Style.ApplyTo(col.DefaultCellStyle)
                    ' The header at the cell's left edge (else one over it) is the column's; a hidden cell takes none.
                    Dim h As Cell = If(Not c.Visible, Nothing, If(headers.FirstOrDefault(Function(x) x.Column Is Nothing AndAlso x.Location.X = c.Location.X),
                        headers.FirstOrDefault(Function(x) x.Column Is Nothing AndAlso TypeOf x Is HeaderCell AndAlso x.Location.X <= c.Location.X AndAlso c.Location.X < x.Location.X + x.Size.Width)))
                    If h IsNot Nothing Then
                        Dim text As Object = h.Value
                        h.Column = col
                        h.Value = text
                    End If
                    ' A cell without a size is as wide as its header cell.
                    col.Width = Math.Max(If(c.Size.Width = 0 AndAlso h IsNot Nothing, h.Size.Width, c.Size.Width), 5)
                    c.Column = col
                    Columns.Add(col)
                Next
                For Each c As Cell In value.Row.Cells.OrderBy(Function(x) x.Location.Y).ThenBy(Function(x) x.Location.X)
                    c.Column.DisplayIndex = Columns.Count - 1
                Next
                ' A header cell over more cells than its own column's is drawn across them all.
                For Each c As Cell In value.Row.Cells.Where(Function(x) Not headers.Any(Function(h) h.Column Is x.Column))
                    Dim h As Cell = headers.FirstOrDefault(Function(x) TypeOf x Is HeaderCell AndAlso x.Location.X <= c.Location.X AndAlso c.Location.X < x.Location.X + x.Size.Width)
                    If h Is Nothing Then Continue For
                    _見出し跨ぎ(c.Column) = h
                    If h.Column IsNot Nothing Then _見出し跨ぎ(h.Column) = h
                Next
                For Each h As GcNumberCell In headers.OfType(Of GcNumberCell)()
                    見出し入力を作る(h)
                Next
                見出し入力配置()
            End Set
        End Property

#Region "input cells in the column header"
        ' An input cell of a column-header section is an editor over its place in the header; it is the current
        ' cell (CellScope.ColumnHeader) while it has the focus, and raises the grid's events for it.
        Private ReadOnly _見出し入力 As New List(Of Cell)
        Private ReadOnly _見出し上段 As New Dictionary(Of DataGridViewColumn, Integer)
        ''' <summary>Columns under a header cell that spans more than one column: the header drawn over each.</summary>
        Private ReadOnly _見出し跨ぎ As New Dictionary(Of DataGridViewColumn, Cell)

        Private Sub 見出し入力を作る(h As GcNumberCell)
            Dim ed As New GcNumberEditingControl With {.Fields = h.Fields, .MaxValue = h.MaxValue, .MinValue = h.MinValue, .HighlightText = h.HighlightText,
                .Value = CType(h.Value, Decimal?), .ReadOnly = h.ReadOnly, .TabStop = False, .Tag = h,
                .TextAlign = If(h.Style.TextAlign = MultiRowContentAlignment.MiddleRight, HorizontalAlignment.Right, HorizontalAlignment.Left)}
            h.Editor = ed
            _見出し入力.Add(h)
            ' The header text of the column it sits in is drawn in the part above it.
            Dim c As Cell = 見出しの下の列(h)
            If c IsNot Nothing Then _見出し上段(c.Column) = h.Location.Y
            Controls.Add(ed)
            AddHandler ed.Enter, Sub()
                                     _headerPosition = New CellPosition(CellScope.ColumnHeader, 0, h.Name) : _headerBase = MyBase.CurrentCell
                                     RaiseEvent EditingControlShowing(Me, New EditingControlShowingEventArgs(ed, ColumnHeadersDefaultCellStyle))
                                 End Sub
            AddHandler ed.Validating, Sub(s, e)
                                          Dim pos = _headerPosition, base = _headerBase
                                          _headerPosition = New CellPosition(CellScope.ColumnHeader, 0, h.Name) : _headerBase = MyBase.CurrentCell
                                          Dim a As New CellValidatingEventArgs(0, h.CellIndex, h.Name, CellScope.ColumnHeader, ed.Text)
                                          RaiseEvent CellValidating(Me, a)
                                          e.Cancel = a.Cancel
                                          If pos Is Nothing OrElse pos.CellName <> h.Name Then _headerPosition = pos : _headerBase = base
                                      End Sub
        End Sub

        ''' <summary>Places each header editor over its cell's place in the header (below the column of the same left edge).</summary>
        Private Sub 見出し入力配置()
            If _見出し入力 Is Nothing Then Return
            For Each h As Cell In _見出し入力
                Dim c As Cell = 見出しの下の列(h)
                If c Is Nothing Then Continue For
                Dim r As Rectangle = GetColumnDisplayRectangle(c.Column.Index, False)
                h.Editor.Visible = r.Width > 0
                h.Editor.SetBounds(r.X + h.Location.X - c.Location.X, r.Y + h.Location.Y, h.Size.Width, h.Size.Height)
            Next
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            見出し入力配置()
        End Sub
        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            MyBase.OnScroll(e)
            見出し入力配置()
        End Sub

        Private Function 見出しの下の列(h As Cell) As Cell
            Return _template.Row.Cells.FirstOrDefault(Function(x) x.Location.X <= h.Location.X AndAlso h.Location.X < x.Location.X + x.Size.Width)
        End Function

        ''' <summary>The header input cell that has the focus, if any.</summary>
        Private Function 見出しの入力中() As Cell
            Return _見出し入力.FirstOrDefault(Function(h) h.Editor.Focused)
        End Function
#End Region

        Friend Function RowOf(r As DataGridViewRow) As Row
            Return New Row With {.Grid = Me, .GridRow = r}
        End Function

        ''' <summary>The cell object of one grid cell: a copy of its template cell, kept with the grid cell.</summary>
        ''' <summary>The template's column-header cell over a column (the lowest one that spans the column's cell), else the column name.</summary>
        Friend Function HeaderCellName(columnIndex As Integer) As String
            Dim c As Cell = TryCast(Columns(columnIndex).Tag, Cell)
            Dim best As Cell = Nothing
            If c IsNot Nothing AndAlso _template IsNot Nothing Then
                For Each sec As ColumnHeaderSection In _template.ColumnHeaders
                    For Each h As Cell In sec.Cells
                        If h.Location.X <= c.Location.X AndAlso c.Location.X < h.Location.X + h.Size.Width AndAlso (best Is Nothing OrElse h.Location.Y > best.Location.Y) Then best = h
                    Next
                Next
            End If
            Return If(best Is Nothing, Columns(columnIndex).Name, best.Name)
        End Function

        ''' <summary>The cell object that rules a grid cell: its own once one was made, else its column's template cell.</summary>
        Private Function 効く(c As DataGridViewCell) As Cell
            Return If(TryCast(c.Tag, Cell), TryCast(c.OwningColumn.Tag, Cell))
        End Function

        ' Columns opened for one row's cell: their other cells are closed one by one, also those of rows added later.
        Private ReadOnly _セル毎 As New HashSet(Of DataGridViewColumn)

        ''' <summary>One row's cell hidden (shown empty) or opened or closed for input on its own: its column is shown or
        ''' opened for it when needed, the column's other cells keeping their own or their template's state.</summary>
        Friend Sub セルの状態(c As Cell)
            If c.Visible Then c.Column.Visible = True
            If Not c.閉じている AndAlso c.Column.ReadOnly Then
                c.Column.ReadOnly = False
                _セル毎.Add(c.Column)
                For Each r As DataGridViewRow In GridRows
                    r.Cells(c.Column.Index).ReadOnly = 効く(r.Cells(c.Column.Index)).閉じている
                Next
            End If
            c.GridCell.ReadOnly = c.閉じている
            InvalidateCell(c.GridCell)
        End Sub
        Protected Overrides Sub OnRowsAdded(e As DataGridViewRowsAddedEventArgs)
            For Each col As DataGridViewColumn In _セル毎
                For r As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                    GridRows(r).Cells(col.Index).ReadOnly = DirectCast(col.Tag, Cell).閉じている
                Next
            Next
            MyBase.OnRowsAdded(e)
        End Sub

        ' The bound list: Mono adds the grid row of an item inserted into it at the end, and moves the current cell with
        ' the list's position. In MultiRow each row's cell states stay with its row, and the current cell that only
        ' follows its row raises no events.
        Private _一覧 As CurrencyManager
        Private Sub 一覧を見る()
            If _一覧 IsNot Nothing Then RemoveHandler _一覧.ListChanged, AddressOf 一覧の変更
            _一覧 = If(DataSource Is Nothing OrElse BindingContext Is Nothing, Nothing, TryCast(BindingContext(DataSource, DataMember), CurrencyManager))
            If _一覧 IsNot Nothing Then AddHandler _一覧.ListChanged, AddressOf 一覧の変更
        End Sub
        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            一覧を見る()
        End Sub
        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            一覧を見る()
        End Sub

        ''' <summary>The bound item (a DataRowView's row) shown at a grid row index, or Nothing.</summary>
        Private Function 項目(rowIndex As Integer) As Object
            If _一覧 Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= _一覧.Count Then Return Nothing
            Dim v As Object = _一覧.List(rowIndex)
            Return If(TypeOf v Is DataRowView, DirectCast(v, DataRowView).Row, v)
        End Function

        ''' <summary>An item inserted above the last row: the rows' states from there move down one row with their items,
        ''' and the inserted row takes its template's.</summary>
        Private Sub 一覧の変更(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType <> ListChangedType.ItemAdded OrElse GridRows.Count <> _一覧.Count OrElse e.NewIndex >= GridRows.Count - 1 Then Return
            For r As Integer = GridRows.Count - 1 To e.NewIndex Step -1
                Dim d As DataGridViewRow = GridRows(r), s As DataGridViewRow = If(r = e.NewIndex, Nothing, GridRows(r - 1))
                For i As Integer = 0 To Columns.Count - 1
                    Dim c As Cell = If(s Is Nothing, Nothing, TryCast(s.Cells(i).Tag, Cell))
                    d.Cells(i).Tag = c
                    d.Cells(i).Style = If(s Is Nothing, New DataGridViewCellStyle, s.Cells(i).Style)
                    If c IsNot Nothing Then c.GridCell = d.Cells(i)
                    d.Cells(i).ReadOnly = 効く(d.Cells(i)).閉じている
                Next
                d.DefaultCellStyle = If(s Is Nothing, New DataGridViewCellStyle, s.DefaultCellStyle)
            Next
        End Sub

        Friend Function CellOf(c As DataGridViewCell) As Cell
            If c Is Nothing Then Return Nothing
            Dim cell As Cell = TryCast(c.Tag, Cell)
            If cell IsNot Nothing Then Return cell
            Dim tmpl As Cell = TryCast(c.OwningColumn.Tag, Cell)
            cell = If(tmpl Is Nothing, New Cell With {.Name = c.OwningColumn.Name}, DirectCast(tmpl.Clone(), Cell))
            cell.Grid = Me : cell.GridCell = c : cell.Column = c.OwningColumn
            cell.Style.Target = c.Style
            c.Tag = cell
            Return cell
        End Function

        Default Public Shadows ReadOnly Property Item(rowIndex As Integer, cellName As String) As Cell
            Get
                Return CellOf(GridRows(rowIndex).Cells(cellName))
            End Get
        End Property
        Default Public Shadows ReadOnly Property Item(rowIndex As Integer, cellIndex As Integer) As Cell
            Get
                Return CellOf(GridRows(rowIndex).Cells(cellIndex))
            End Get
        End Property

        Public Sub SetValue(rowIndex As Integer, cellName As String, value As Object)
            Item(rowIndex, cellName).Value = value
        End Sub
        Public Sub SetValue(rowIndex As Integer, cellIndex As Integer, value As Object)
            Item(rowIndex, cellIndex).Value = value
        End Sub
        Public Function GetValue(rowIndex As Integer, cellName As String) As Object
            Return Item(rowIndex, cellName).Value
        End Function
        Public Function GetValue(rowIndex As Integer, cellIndex As Integer) As Object
            Return Item(rowIndex, cellIndex).Value
        End Function

        Public Shadows Property CurrentCell As Cell
            Get
                Return CellOf(MyBase.CurrentCell)
            End Get
            Set(value As Cell)
                _headerPosition = Nothing
                MyBase.CurrentCell = If(value Is Nothing, Nothing, value.GridCell)
                If 見出しの入力中() IsNot Nothing Then Focus()
            End Set
        End Property

        Public Shadows ReadOnly Property CurrentRow As Row
            Get
                Return If(MyBase.CurrentRow Is Nothing, Nothing, RowOf(MyBase.CurrentRow))
            End Get
        End Property

        ' A column-header cell made current (CellScope.ColumnHeader): kept until the grid's own current cell changes.
        Private _headerPosition As CellPosition, _headerBase As DataGridViewCell
        Public Property CurrentCellPosition As CellPosition
            Get
                Dim c As DataGridViewCell = MyBase.CurrentCell
                If _headerPosition IsNot Nothing AndAlso c Is _headerBase Then Return _headerPosition
                If c Is Nothing Then Return New CellPosition(-1, -1, Nothing)
                Return New CellPosition(c.RowIndex, c.ColumnIndex, c.OwningColumn.Name)
            End Get
            Set(value As CellPosition)
                _headerPosition = If(value IsNot Nothing AndAlso value.Scope = CellScope.ColumnHeader, value, Nothing)
                _headerBase = MyBase.CurrentCell
                Dim h As Cell = If(_headerPosition Is Nothing, Nothing, _見出し入力.FirstOrDefault(Function(x) x.Name = value.CellName))
                If h IsNot Nothing Then h.Editor.Focus()
                If value Is Nothing OrElse value.Scope <> CellScope.Row OrElse value.RowIndex < 0 OrElse value.RowIndex >= GridRows.Count Then Return
                MyBase.CurrentCell = If(value.CellName Is Nothing, GridRows(value.RowIndex).Cells(value.CellIndex), GridRows(value.RowIndex).Cells(value.CellName))
            End Set
        End Property

        Public Property FirstDisplayedCellPosition As CellPosition
            Get
                Dim r As Integer = Math.Max(FirstDisplayedScrollingRowIndex, 0)
                Dim c As Integer = Math.Max(FirstDisplayedScrollingColumnIndex, 0)
                Return New CellPosition(r, c, If(c < Columns.Count, Columns(c).Name, Nothing))
            End Get
            Set(value As CellPosition)
                If value.RowIndex >= 0 AndAlso value.RowIndex < GridRows.Count Then FirstDisplayedScrollingRowIndex = value.RowIndex
            End Set
        End Property

        Public Property FreezeLeftCellIndex As Integer
            Get
                Return Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Frozen)
            End Get
            Set(value As Integer)
                For Each c As DataGridViewColumn In Columns
                    c.Frozen = c.Index < value
                Next
            End Set
        End Property

        ''' <summary>
        ''' EditMode is only stored. Editing begins by DataGridView's own rules and by the actions
        ''' bound in ShortcutKeyManager, not by this value as in MultiRow.
        ''' </summary>
        Public Shadows Property EditMode As EditMode
        ''' <summary>Commits the edited value without validating the cell (the screens call it from CellValidating), and ends
        ''' the current row's edit so that its data source holds the value.</summary>
        Public Overloads Function CommitEdit() As Boolean
            _committing = True
            Try
                If Not MyBase.CommitEdit(DataGridViewDataErrorContexts.Commit) Then Return False
                Dim item As IEditableObject = If(MyBase.CurrentRow Is Nothing, Nothing, TryCast(MyBase.CurrentRow.DataBoundItem, IEditableObject))
                If item IsNot Nothing Then item.EndEdit()
                Return True
            Finally
                _committing = False
            End Try
        End Function
        Private _committing As Boolean

        Public Shadows Function HitTest(x As Integer, y As Integer) As Global.GrapeCity.Win.MultiRow.HitTestInfo
            Dim h = MyBase.HitTest(x, y)
            Dim t As HitTestType = If(h.Type = DataGridViewHitTestType.Cell, HitTestType.Row, If(h.Type = DataGridViewHitTestType.ColumnHeader, HitTestType.ColumnHeader, HitTestType.None))
            Return New Global.GrapeCity.Win.MultiRow.HitTestInfo(t, h.RowIndex, h.ColumnIndex)
        End Function

#Region "moves"
        ''' <summary>Whether a move stops at a grid cell: by the cell's own state in its row, else its template's.</summary>
        Private Function CanStop(gc As DataGridViewCell) As Boolean
            Dim c As Cell = 効く(gc)
            Return gc.OwningColumn.Visible AndAlso (c Is Nothing OrElse (c.Visible AndAlso c.Selectable AndAlso c.TabStop AndAlso c.Enabled))
        End Function

        ''' <summary>Next/previous stopping cell; with wrap, continues on the next/previous row.</summary>
        Friend Sub MoveCell(dir As Integer, wrap As Boolean)
            Dim h As Cell = 見出しの入力中()
            If h IsNot Nothing Then
                ' In the header, the next/previous input cell by tab order.
                Dim hs = _見出し入力.Where(Function(x) Not x.Editor.ReadOnly).OrderBy(Function(x) x.TabIndex).ToList()
                Dim n As Integer = hs.IndexOf(h) + dir
                If n >= 0 AndAlso n < hs.Count Then hs(n).Editor.Focus()
                Return
            End If
            Dim c As DataGridViewCell = MyBase.CurrentCell
            If c Is Nothing OrElse Not EndEdit() Then Return
            ' The row's cells in tab order (cells of equal TabIndex in the template's order).
            Dim order As List(Of Integer) = Columns.Cast(Of DataGridViewColumn).OrderBy(Function(x) DirectCast(x.Tag, Cell).TabIndex).Select(Function(x) x.Index).ToList()
            Dim r As Integer = c.RowIndex, i As Integer = order.IndexOf(c.ColumnIndex)
            Do
                i += dir
                If i < 0 OrElse i >= order.Count Then
                    If Not wrap Then Return
                    r += dir
                    If r < 0 OrElse r >= GridRows.Count Then Return
                    i = If(dir > 0, 0, order.Count - 1)
                End If
                If CanStop(GridRows(r).Cells(order(i))) Then
                    MyBase.CurrentCell = GridRows(r).Cells(order(i))
                    Return
                End If
            Loop
        End Sub

        Friend Sub MoveRow(dir As Integer)
            Dim c As DataGridViewCell = MyBase.CurrentCell
            If c Is Nothing OrElse 見出しの入力中() IsNot Nothing OrElse Not EndEdit() Then Return
            Dim r As Integer = c.RowIndex + dir
            If r >= 0 AndAlso r < GridRows.Count Then MyBase.CurrentCell = GridRows(r).Cells(c.ColumnIndex)
        End Sub

        Friend Sub SelectNextOutside(forward As Boolean)
            EndEdit()
            Dim f As Form = FindForm()
            If f IsNot Nothing Then f.SelectNextControl(Me, forward, True, True, True)
        End Sub

        ''' <summary>Runs the key's bound actions (the first that applies); True when the key was taken. An unregistered key
        ''' goes on to the form's ProcessCmdKey and the KeyDown handlers (ProcessDataGridViewKey leaves it alone).</summary>
        Private Function RunKey(keyData As Keys) As Boolean
            Dim acts As List(Of MultiRowAction) = Nothing
            If ShortcutKeyManager.Bindings.TryGetValue(keyData, acts) Then
                Dim a As MultiRowAction = acts.FirstOrDefault(Function(x) x.CanRun(Me))
                If a IsNot Nothing Then
                    _editReason = BeginEditReason.KeyDown
                    a.Execute(Me)
                    _editReason = BeginEditReason.Programmatic
                    Return True
                End If
            End If
            ' A key none of whose actions applies goes on to the KeyDown handlers (the editing control's while editing).
            Return False
        End Function
        Friend ReadOnly Property 現在セルを編集できる As Boolean
            Get
                Return MyBase.CurrentCell IsNot Nothing AndAlso Not MyBase.CurrentCell.ReadOnly
            End Get
        End Property

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            ' In a header input cell only Tab keys act on the grid; other keys go to the editor (its KeyDown).
            If (見出しの入力中() Is Nothing OrElse (keyData And Keys.KeyCode) = Keys.Tab) AndAlso RunKey(keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
        ''' <summary>In an edited cell Enter goes to the editing control's KeyDown first (編集中のキー passes it on when not taken).</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If 見出しの入力中() IsNot Nothing OrElse (IsCurrentCellInEditMode AndAlso (keyData = Keys.Enter OrElse ShortcutKeyManager.Bindings.ContainsKey(keyData))) Then Return False
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            _editReason = BeginEditReason.SingleChar
            MyBase.OnKeyPress(e)
            _editReason = BeginEditReason.Programmatic
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If ShortcutKeyManager.Removed.Contains(e.KeyData) Then Return False
            If e.KeyCode = Keys.F2 Then _editReason = BeginEditReason.KeyDown
            Try
                Return MyBase.ProcessDataGridViewKey(e)
            Finally
                _editReason = BeginEditReason.Programmatic
            End Try
        End Function
#End Region

#Region "events"
        Protected Overrides Sub OnCellValidating(e As DataGridViewCellValidatingEventArgs)
            If 編集の行が消えた() OrElse _committing OrElse _検証中 Then Return
            MyBase.OnCellValidating(e)
            Dim a As New CellValidatingEventArgs(Me, e)
            _検証中 = True : _検証中に終えた = False
            Try
                RaiseEvent CellValidating(Me, a)
            Finally
                _検証中 = False
            End Try
            e.Cancel = e.Cancel OrElse a.Cancel
            _残すセル = If(_検証中に終えた AndAlso Not e.Cancel, MyBase.CurrentCell, Nothing)
        End Sub
        ' While the cell is validated: an EndEdit from a CellValidating handler (the screens end the edit there to show a
        ' search list, and begin it again) ends the edit without validating the cell again, as in MultiRow; the value
        ' the validated edit held (Mono commits it after the handler) then leaves what the handler put in the cell.
        Private _検証中, _検証中に終えた As Boolean
        Friend _残すセル As DataGridViewCell
        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            Dim a As New CellBeginEditEventArgs(Me, e, _editReason)
            RaiseEvent CellBeginEdit(Me, a)
            e.Cancel = e.Cancel OrElse a.Cancel
            _編集の項目 = 項目(e.RowIndex)
        End Sub
        ' The bound item of the edited cell's row: when the bound rows are reset or removed under it, the edit is cancelled.
        Private _編集の項目 As Object
        Private Function 編集の行が消えた() As Boolean
            If Not IsCurrentCellInEditMode OrElse 項目(MyBase.CurrentCell.RowIndex) Is _編集の項目 Then Return False
            CancelEdit()
            Return True
        End Function
        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            _検証中に終えた = _検証中に終えた OrElse _検証中
            MyBase.OnCellEndEdit(e)
            RaiseEvent CellEndEdit(Me, New CellEndEditEventArgs(Me, e))
        End Sub
        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            RemoveHandler e.Control.TextChanged, AddressOf EditingControl_TextChanged
            AddHandler e.Control.TextChanged, AddressOf EditingControl_TextChanged
            RaiseEvent EditingControlShowing(Me, New EditingControlShowingEventArgs(e.Control, e.CellStyle))
            ' After the screen's handlers, so that it runs last.
            RemoveHandler e.Control.KeyDown, AddressOf 編集中のキー
            AddHandler e.Control.KeyDown, AddressOf 編集中のキー
            RemoveHandler e.Control.Leave, AddressOf 編集を離れる
            AddHandler e.Control.Leave, AddressOf 編集を離れる
            RemoveHandler e.Control.MouseDown, AddressOf 編集中の押下
            AddHandler e.Control.MouseDown, AddressOf 編集中の押下
        End Sub
        ''' <summary>A double-click in the editing control, or one whose first click began the edit (a click on the current
        ''' cell does, so the second lands in the editing control), is the cell's double-click, as in MultiRow.</summary>
        Private Sub 編集中の押下(sender As Object, e As MouseEventArgs)
            Dim c As DataGridViewCell = MyBase.CurrentCell
            If e.Button = MouseButtons.Left AndAlso c IsNot Nothing AndAlso (e.Clicks > 1 OrElse (Date.Now - _押した時).TotalMilliseconds <= SystemInformation.DoubleClickTime) Then
                _押した時 = Date.MinValue
                BeginInvoke(New MethodInvoker(Sub() OnCellDoubleClick(New DataGridViewCellEventArgs(c.ColumnIndex, c.RowIndex))))
            End If
        End Sub
        Private _押した時 As Date
        ''' <summary>Enter that no KeyDown handler of the focused editing control took goes on to the grid's own handling.</summary>
        Private Sub 編集中のキー(sender As Object, e As KeyEventArgs)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso DirectCast(sender, Control).Focused Then e.Handled = ProcessDataGridViewKey(e)
        End Sub

        ''' <summary>The editing control takes the focus, as in MultiRow: it is the form's ActiveControl and keys reach its
        ''' KeyDown first. Its text stays as the edit began (selected, not dirty).</summary>
        Public Overrides Function BeginEdit(selectAll As Boolean) As Boolean
            If Not MyBase.BeginEdit(selectAll) Then Return False
            Dim ctl = TryCast(EditingControl, IDataGridViewEditingControl)
            If ctl IsNot Nothing AndAlso ContainsFocus AndAlso Not EditingControl.Focused Then
                _内側 = True : EditingControl.Focus() : _内側 = False
                ctl.EditingControlValueChanged = False
                NotifyCurrentCellDirty(False)
                ctl.PrepareEditingControlForEdit(selectAll)
            End If
            Return True
        End Function
        ' Mono raises the grid's Enter again when the focus moves between the grid and its editing control; MultiRow does not.
        Private _内側 As Boolean
        Private Sub 編集を離れる(sender As Object, e As EventArgs)
            _内側 = True
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            If _内側 Then _内側 = False : Return
            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            _内側 = False
            MyBase.OnLeave(e)
        End Sub
        Private Sub EditingControl_TextChanged(sender As Object, e As EventArgs)
            Dim c As DataGridViewCell = MyBase.CurrentCell
            If c IsNot Nothing AndAlso IsCurrentCellInEditMode Then RaiseEvent CellEditedFormattedValueChanged(Me, New CellEditedFormattedValueChangedEventArgs(Me, c.RowIndex, c.ColumnIndex))
        End Sub
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            Dim c As DataGridViewCell = MyBase.CurrentCell
            If c IsNot Nothing AndAlso TypeOf c Is DataGridViewCheckBoxCell Then RaiseEvent CellEditedFormattedValueChanged(Me, New CellEditedFormattedValueChangedEventArgs(Me, c.RowIndex, c.ColumnIndex))
        End Sub
        ''' <summary>Mono toggles a check box on a click without a dirty-state change: report the toggle here then.</summary>
        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            Dim c As DataGridViewCell = MyBase.CurrentCell
            If c IsNot Nothing AndAlso TypeOf c Is DataGridViewCheckBoxCell AndAlso Not IsCurrentCellDirty Then RaiseEvent CellEditedFormattedValueChanged(Me, New CellEditedFormattedValueChangedEventArgs(Me, c.RowIndex, c.ColumnIndex))
            ' MultiRow raises CellClick on a check box cell after its toggle, with the new value; Mono raises it on mouse
            ' down, before the toggle here: for those cells CellClick is raised here, the toggle ended into the value.
            If 行のチェック(e) Then EndEdit() : RaiseEvent CellClick(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub
        Private Function 行のチェック(e As DataGridViewCellEventArgs) As Boolean
            Return e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf GridRows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell
        End Function
        ''' <summary>A click focuses the grid: Mono leaves the focus elsewhere when the grid is already its form's active control.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _押した時 = Date.Now
            If Not Focused AndAlso Not IsCurrentCellInEditMode Then Focus()
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnCellEnter(e As DataGridViewCellEventArgs)
            MyBase.OnCellEnter(e)
            If Not _付いて行く Then RaiseEvent CellEnter(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
            _付いて行く = False
            _入った項目 = 項目(e.RowIndex)
        End Sub
        ' The item of the row last entered; a move of the current cell to where the list's position took that item follows it.
        Private _入った項目 As Object, _付いて行く As Boolean
        Protected Overrides Sub OnCellLeave(e As DataGridViewCellEventArgs)
            MyBase.OnCellLeave(e)
            _付いて行く = _一覧 IsNot Nothing AndAlso _一覧.Position <> e.RowIndex AndAlso _入った項目 IsNot Nothing AndAlso 項目(_一覧.Position) Is _入った項目
            If Not _付いて行く Then RaiseEvent CellLeave(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub
        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex >= 0 AndAlso Not 行のチェック(e) Then RaiseEvent CellClick(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub
        ''' <summary>A click on a column header reaches CellClick (header scope) from here, once, on Mono too.</summary>
        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            RaiseEvent CellClick(Me, New CellEventArgs(Me, -1, e.ColumnIndex))
        End Sub
        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            RaiseEvent CellDoubleClick(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub
        Protected Overrides Sub OnRowEnter(e As DataGridViewCellEventArgs)
            MyBase.OnRowEnter(e)
            If Not _付いて行く Then RaiseEvent RowEnter(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub
        Protected Overrides Sub OnRowLeave(e As DataGridViewCellEventArgs)
            MyBase.OnRowLeave(e)
            If Not _付いて行く Then RaiseEvent RowLeave(Me, New CellEventArgs(Me, e.RowIndex, e.ColumnIndex))
        End Sub
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent CellPainting(Me, New CellPaintingEventArgs(Me, e))
            Dim h As Integer, hs As Cell = Nothing
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso Not 効く(GridRows(e.RowIndex).Cells(e.ColumnIndex)).Visible Then
                ' A cell hidden in its row shows as empty.
                e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.Border)
                e.Handled = True
            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex >= 0 AndAlso _見出し上段.TryGetValue(Columns(e.ColumnIndex), h) Then
                e.PaintBackground(e.ClipBounds, False)
                TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, New Rectangle(e.CellBounds.X, e.CellBounds.Y, e.CellBounds.Width, h), e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                e.Handled = True
            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex >= 0 AndAlso _見出し跨ぎ.TryGetValue(Columns(e.ColumnIndex), hs) Then
                ' The spanning header's text, placed over its whole width, shows through this column's part of it.
                e.PaintBackground(e.ClipBounds, False)
                Dim x As Integer = e.CellBounds.X - DirectCast(Columns(e.ColumnIndex).Tag, Cell).Location.X + hs.Location.X
                Dim clip As Region = e.Graphics.Clip
                e.Graphics.SetClip(e.CellBounds, Drawing2D.CombineMode.Intersect)
                TextRenderer.DrawText(e.Graphics, CStr(hs.Value), e.CellStyle.Font, New Rectangle(x, e.CellBounds.Y, hs.Size.Width, e.CellBounds.Height), e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
                e.Graphics.Clip = clip
                e.Handled = True
            End If
            MyBase.OnCellPainting(e)
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            ' A value the cell cannot take is refused and the edit stays open, as the editors refuse it.
            e.ThrowException = False
            e.Cancel = True
        End Sub
#End Region
    End Class

#Region "enums"
    Public Enum BeginEditReason
        Programmatic
        KeyDown
        SingleChar
        MouseClick
    End Enum
    Public Enum CellScope
        Row
        ColumnHeader
        Cell
    End Enum
    Public Enum EditMode
        EditOnKeystrokeOrShortcutKey
        EditOnKeystrokeOrF2
        EditOnEnter
        EditProgrammatically
    End Enum
    Public Enum GradientDirection
        [Default]
        BackwardDiagonal
        Center
        Eastward
        Forward
        Horizontal
        LeftRight
        LeftToRight
        Opposite
        ReverseDiagonalRight
        RightToLeft
        SlashLeft
        TopLeftToBottomRight
    End Enum
    Public Enum GradientStyle
        None
        Bevel
        FromCenter
        Gradient
        Horizontal
        Parallel
        Solid
        Vertical
    End Enum
    Public Enum HitTestType
        None
        Row
        ColumnHeader
    End Enum
    Public Enum LineAdjustment
        None
        All
        Auto
        AutoFit
        Bottom
        Detail
        Disabled
        [Double]
        Enable
        EnsureAscent
        Fill
        Normal
        [True]
        Word
    End Enum
    Public Enum LineStyle
        None
        DashDotDot
        DashedThinLineNarrowGap
        Dashes
        Dot
        DotLarge
        Dotted
        [Double]
        Inset
        Medium
        MediumDashDot
        RoundedEdge
        [Single]
        Solid
        Thick
        Thin
        ThinLarge3
        ThinLine
    End Enum
    Public Enum MultiRowContentAlignment
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum
    Public Enum MultiRowElementStates
        Displayed
    End Enum
    Public Enum MultiRowHatchStyle
        None
        [Default]
        NotSet
        Solid
    End Enum
    Public Enum MultiRowSelectionMode
        None
        CellSelect
        EntireCell
        Row
    End Enum
    Public Enum MultiRowTextImageRelation
        Overlay
        Automatic
        ImageBeforeText
    End Enum
    Public Enum MultiRowTriState
        NotSet
        [False]
        [True]
    End Enum
    Public Enum ResizeMode
        None
        Auto
        GrowAndShrink
        Horizontal
    End Enum
    Public Enum SortMode
        None
        Automatic
        Bidirectional
        NotSortable
        Programmatic
    End Enum
    Public Enum SplitMode
        None
        Column
    End Enum
    Public Enum TextAdjustment
        None
        AdjustCharacterDistance
        Auto
        AutoFit
        AutoPostCollapse
        AutoSize
        Character
        CharacterBaseline
        CharacterBreak
        [Default]
        Fill
        GlyphFitText
        GrowAndShrink
        GrowLeft
        MiddleCenter
        Near
    End Enum
    Public Enum TextEffect
        None
        Auto
        AutoOffset
        Embedded
        EngravedEmboss
        Flat
        Moderate
        NoControl
        Normal
        OutLine
        Overlay
        Shadow
    End Enum
    Public Enum ViewMode
        [Default]
        BirdsEye
        CellColumnView
        Column
        ListBox
        Page
        Row
        RowByRow
    End Enum

    ''' <summary>
    ''' Held in a module so that, where both Editors and MultiRow are imported, the unqualified name
    ''' ImeSentenceMode means the editors' (GcIme.SetImeSentenceMode); GrapeCity.Win.MultiRow.ImeSentenceMode
    ''' still names this one.
    ''' </summary>
    Public Module MultiRowEnums
        Public Enum ImeSentenceMode
            NoControl
            Automatic
            Disable
            [False]
            Halfwidth
            NoConversion
            None
            Normal
            [Object]
            [On]
        End Enum
    End Module
#End Region

End Namespace

' Stand-in for ComponentOne FlexGrid's C1FlexGrid control, which can't be had here: a DataGridView
' with the members that the programs call. Row 0 is the fixed header row, so grid(0, c) is the
' caption of column c and data rows start at 1; bound to a DataView, data column i is grid column i.
Public Enum AllowSortingEnum
    Generic
End Enum

Public Enum AllowDraggingEnum
    None
End Enum

Public Enum AutoSearchEnum
    FromTop
End Enum

Public Enum FocusRectEnum
    None
End Enum

Public Enum SelectionModeEnum
    ListBox
End Enum

Public Class C1FlexGrid
    Inherits DataGridView

    Private ReadOnly rowList As RowCollection
    Private ReadOnly colList As ColumnCollection
    Private sorting As AllowSortingEnum = AllowSortingEnum.Generic
    Private view As DataView

    Public Property AllowDragging As AllowDraggingEnum
    Public Property AutoSearch As AutoSearchEnum
    Public Property FocusRect As FocusRectEnum
    Public Property StyleInfo As String

    Public Sub New()
        rowList = New RowCollection(Me)
        colList = New ColumnCollection(Me)
        AllowUserToAddRows = False
        AllowUserToDeleteRows = False
        AllowUserToResizeRows = False
        RowHeadersVisible = False
        SelectionMode = SelectionModeEnum.ListBox
    End Sub

    Public Shadows ReadOnly Property Rows As RowCollection
        Get
            Return rowList
        End Get
    End Property

    Public ReadOnly Property Cols As ColumnCollection
        Get
            Return colList
        End Get
    End Property

    ''' <summary>The first field of the designer's layout text is the column count.</summary>
    Public Property ColumnInfo As String
        Get
            Return ColumnCount & ",1,0,0,0,85,Columns:"
        End Get
        Set(value As String)
            ColumnCount = CInt(value.Split(","c)(0))
            For Each column As DataGridViewColumn In Columns
                column.SortMode = SortModeFor(sorting)
            Next
        End Set
    End Property

    ''' <summary>Generic lets a header click sort the data rows.</summary>
    Public Property AllowSorting As AllowSortingEnum
        Get
            Return sorting
        End Get
        Set(value As AllowSortingEnum)
            sorting = value
            For Each column As DataGridViewColumn In Columns
                column.SortMode = SortModeFor(value)
            Next
        End Set
    End Property

    Private Shared Function SortModeFor(value As AllowSortingEnum) As DataGridViewColumnSortMode
        Return If(value = AllowSortingEnum.Generic, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
    End Function

    ''' <summary>False makes every cell read-only to the user.</summary>
    Public Property AllowEditing As Boolean
        Get
            Return Not [ReadOnly]
        End Get
        Set(value As Boolean)
            [ReadOnly] = Not value
        End Set
    End Property

    ''' <summary>ListBox: a click selects a row, and Ctrl+click adds or removes one.</summary>
    Public Shadows Property SelectionMode As SelectionModeEnum
        Get
            Return SelectionModeEnum.ListBox
        End Get
        Set(value As SelectionModeEnum)
            MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = True
        End Set
    End Property

    ''' <summary>The grid row of the current cell, or -1; setting -1 clears the selection.</summary>
    Public Property RowSel As Integer
        Get
            Return If(CurrentCell Is Nothing, -1, CurrentCell.RowIndex + 1)
        End Get
        Set(value As Integer)
            If value < 1 Then
                CurrentCell = Nothing
                ClearSelection()
            Else
                MyBase.Rows(value - 1).Selected = True
            End If
        End Set
    End Property

    ''' <summary>A DataView: its rows show under the header row, and cells write through to it.</summary>
    Public Shadows Property DataSource As Object
        Get
            Return view
        End Get
        Set(value As Object)
            view = CType(value, DataView)
            Columns.Clear()
            MyBase.DataSource = view
            AllowSorting = sorting
            RowSel = -1
        End Set
    End Property

    ''' <summary>
    ''' A DataGridView selects its first row when its window is made or its data is bound; this
    ''' grid, like FlexGrid in ListBox mode, keeps the selection it had.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        Dim selected As Boolean = SelectedRows.Count > 0
        MyBase.OnHandleCreated(e)
        If Not selected Then RowSel = -1
    End Sub

    Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
        MyBase.OnDataBindingComplete(e)
        RowSel = -1
    End Sub

    ''' <summary>
    ''' Under Mono, a click on a bound grid first moves the data's position, and that move clears
    ''' the selection. The position is moved here first, with the selection kept, so that the click
    ''' then selects as in an unbound grid: a click selects one row, Ctrl+click adds or removes one.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        Dim row As Integer = HitTest(e.X, e.Y).RowIndex
        If view IsNot Nothing AndAlso row >= 0 Then
            Dim kept As List(Of DataGridViewRow) = SelectedRows.Cast(Of DataGridViewRow)().ToList()
            BindingContext(view).Position = row
            ClearSelection()
            kept.ForEach(Sub(r) r.Selected = True)
        End If
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>Empties every cell, captions included, and keeps the rows.</summary>
    Public Sub Clear()
        For Each column As DataGridViewColumn In Columns
            column.HeaderText = ""
        Next
        For r As Integer = 1 To Rows.Count - 1
            For c As Integer = 0 To ColumnCount - 1
                Me(r, c) = Nothing
            Next
        Next
    End Sub

    Default Public Shadows Property Item(row As Integer, col As Integer) As Object
        Get
            If row = 0 Then Return Columns(col).HeaderText
            If view IsNot Nothing Then Return view(row - 1)(col)
            Return MyBase.Rows(row - 1).Cells(col).Value
        End Get
        Set(value As Object)
            If row = 0 Then
                Columns(col).HeaderText = CStr(value)
            ElseIf view IsNot Nothing Then
                view(row - 1)(col) = If(value, DBNull.Value)
            Else
                MyBase.Rows(row - 1).Cells(col).Value = value
            End If
        End Set
    End Property

    Friend ReadOnly Property DataRows As DataGridViewRowCollection
        Get
            Return MyBase.Rows
        End Get
    End Property
End Class

''' <summary>The grid's rows, the header row 0 included.</summary>
Public Class RowCollection
    Implements IEnumerable(Of Row)
    Private ReadOnly grid As C1FlexGrid

    Friend Sub New(grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Public Property Count As Integer
        Get
            If grid.DataSource IsNot Nothing Then Return CType(grid.DataSource, DataView).Count + 1
            Return grid.DataRows.Count + 1
        End Get
        Set(value As Integer)
            Do While grid.DataRows.Count > Math.Max(value - 1, 0)
                grid.DataRows.RemoveAt(grid.DataRows.Count - 1)
            Loop
            If value - 1 > grid.DataRows.Count Then Add(value - 1 - grid.DataRows.Count)
        End Set
    End Property

    ''' <summary>Kept only: Mono's DataGridView draws no text in rows as low as the designer's 17.</summary>
    Public Property DefaultSize As Integer

    ''' <summary>Adds count empty rows at the end.</summary>
    Public Sub Add(count As Integer)
        If count > 0 Then grid.DataRows.Add(count)
    End Sub

    Default Public ReadOnly Property Item(index As Integer) As Row
        Get
            Return New Row(grid, index)
        End Get
    End Property

    ''' <summary>The selected data rows, in grid order.</summary>
    Public ReadOnly Property Selected As List(Of Row)
        Get
            Return grid.DataRows.Cast(Of DataGridViewRow)().Where(Function(r) r.Selected).
                Select(Function(r) New Row(grid, r.Index + 1)).OrderBy(Function(r) r.Index).ToList()
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
        Return Enumerable.Range(0, Count).Select(Function(i) New Row(grid, i)).GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

''' <summary>One grid row; the header row 0 is never selected.</summary>
Public Class Row
    Private ReadOnly grid As C1FlexGrid
    Public ReadOnly Property Index As Integer

    Friend Sub New(grid As C1FlexGrid, index As Integer)
        Me.grid = grid
        Me.Index = index
    End Sub

    Default Public Property Item(col As Integer) As Object
        Get
            Return grid(Index, col)
        End Get
        Set(value As Object)
            grid(Index, col) = value
        End Set
    End Property

    Public Property Selected As Boolean
        Get
            Return Index > 0 AndAlso grid.DataRows(Index - 1).Selected
        End Get
        Set(value As Boolean)
            If Index > 0 Then grid.DataRows(Index - 1).Selected = value
        End Set
    End Property
End Class

Public Class ColumnCollection
    Private ReadOnly grid As C1FlexGrid

    Friend Sub New(grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Default Public ReadOnly Property Item(index As Integer) As DataGridViewColumn
        Get
            Return grid.Columns(index)
        End Get
    End Property
End Class

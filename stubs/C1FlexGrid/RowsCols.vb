' Stand-in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid), which no registry serves: rows,
' columns, their collections, the outline tree and cell ranges, with the members this program
' calls, written from its callers.
Namespace C1.Win.C1FlexGrid

    Public MustInherit Class RowCol
        Friend Grid As C1FlexGrid
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                Grid?.OnLayoutChanged()
            End Set
        End Property
        Public MustOverride ReadOnly Property Index As Integer
    End Class

    Public Class Column
        Inherits RowCol
        Private _caption As String
        Private _width As Integer = -1
        Public Property Name As String = ""
        Public Property Sort As SortFlags
        Public Property TextAlign As TextAlignEnum
        Public Property ImageAlign As ImageAlignEnum
        Public Property DataType As Type = GetType(Object)
        ''' <summary>True while the column shows a field of the bound data source.</summary>
        Friend Bound As Boolean

        Public Property Caption As String
            Get
                Return If(_caption, Name)
            End Get
            Set(value As String)
                _caption = value
                Grid?.Invalidate()
            End Set
        End Property

        ''' <summary>A negative width stands for the collection's DefaultSize.</summary>
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Grid?.OnLayoutChanged()
            End Set
        End Property

        Public ReadOnly Property WidthDisplay As Integer
            Get
                If Not Visible Then Return 0
                If _width >= 0 OrElse Grid Is Nothing Then Return Math.Max(_width, 0)
                Return Grid.Cols.DefaultSize
            End Get
        End Property

        Public Overrides ReadOnly Property Index As Integer
            Get
                Return If(Grid Is Nothing, -1, Grid.Cols.IndexOf(Me))
            End Get
        End Property

        Public Sub Move(index As Integer)
            Grid.Cols.Move(Me.Index, index)
        End Sub
    End Class

    Public Class Row
        Inherits RowCol
        ''' <summary>The data row this row shows, when the grid is bound.</summary>
        Friend DataRow As DataRow
        Friend ReadOnly Values As New Dictionary(Of Column, Object)
        Friend OwnNode As Node

        Default Public Property Item(col As Integer) As Object
            Get
                Return Grid(Index, col)
            End Get
            Set(value As Object)
                Grid(Index, col) = value
            End Set
        End Property

        Default Public Property Item(colName As String) As Object
            Get
                Return Grid(Index, colName)
            End Get
            Set(value As Object)
                Grid(Index, colName) = value
            End Set
        End Property

        Public ReadOnly Property IsNode As Boolean
            Get
                Return OwnNode IsNot Nothing
            End Get
        End Property

        ''' <summary>The row's own node, or for a data row the node of the group that holds it.</summary>
        Public ReadOnly Property Node As Node
            Get
                If OwnNode IsNot Nothing OrElse Grid Is Nothing Then Return OwnNode
                For i As Integer = Index - 1 To Grid.Rows.Fixed Step -1
                    If Grid.Rows(i).IsNode Then Return Grid.Rows(i).OwnNode
                Next
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property HeightDisplay As Integer
            Get
                ' Every row reports the collection's DefaultSize here, whatever the row or its
                ' visibility. C1FlexGrid rows have their own Height, and HeightDisplay reports
                ' that height.
                Return If(Grid Is Nothing, 0, Grid.Rows.DefaultSize)
            End Get
        End Property

        Public Overrides ReadOnly Property Index As Integer
            Get
                Return If(Grid Is Nothing, -1, Grid.Rows.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class Node
        Private ReadOnly _row As Row
        Private _expanded As Boolean = True
        Public ReadOnly Property Level As Integer
        Friend Sub New(row As Row, level As Integer)
            _row = row
            Me.Level = level
        End Sub
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                _row.Grid?.OnLayoutChanged()
            End Set
        End Property
    End Class

    ''' <summary>The list behind Rows and Cols: the first Fixed items are the headers.</summary>
    Public MustInherit Class RowColCollection(Of T As RowCol)
        Protected ReadOnly Items As New List(Of T)
        Protected Grid As C1FlexGrid
        Private _fixed As Integer

        Protected MustOverride Function NewItem() As T

        Friend Sub Attach(grid As C1FlexGrid)
            Me.Grid = grid
            For Each it As T In Items
                it.Grid = grid
            Next
        End Sub

        Friend Function IndexOf(item As T) As Integer
            Return Items.IndexOf(item)
        End Function

        Friend Sub Insert(index As Integer, item As T)
            item.Grid = Grid
            Items.Insert(index, item)
        End Sub

        Public Sub Remove(index As Integer)
            RemoveItem(index)
            Grid?.OnLayoutChanged()
        End Sub

        Friend Sub RemoveItem(index As Integer)
            Items(index).Grid = Nothing
            Items.RemoveAt(index)
            If index < _fixed Then _fixed -= 1
        End Sub

        Public Sub Move(oldIndex As Integer, newIndex As Integer)
            If oldIndex = newIndex Then Return
            Dim it As T = Items(oldIndex)
            Items.RemoveAt(oldIndex)
            Items.Insert(newIndex, it)
            Grid?.OnLayoutChanged()
        End Sub

        Public Property Count As Integer
            Get
                Return Items.Count
            End Get
            Set(value As Integer)
                Do While Items.Count > value
                    RemoveItem(Items.Count - 1)
                Loop
                Do While Items.Count < value
                    Insert(Items.Count, NewItem())
                Loop
                If _fixed > value Then _fixed = value
                Grid?.OnLayoutChanged()
            End Set
        End Property

        ''' <summary>Header rows or columns at the start; a negative value counts as none.</summary>
        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                If Items.Count < value Then Count = value
                _fixed = value
                Grid?.OnLayoutChanged()
            End Set
        End Property

        Public Property DefaultSize As Integer

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return Items(index)
            End Get
        End Property
    End Class

    Public Class RowCollection
        Inherits RowColCollection(Of Row)
        Friend Sub New(count As Integer, fixedCount As Integer)
            DefaultSize = 20
            Me.Count = count
            Fixed = fixedCount
        End Sub
        Protected Overrides Function NewItem() As Row
            Return New Row()
        End Function
    End Class

    Public Class ColumnCollection
        Inherits RowColCollection(Of Column)
        Friend Sub New(count As Integer, fixedCount As Integer)
            DefaultSize = 80
            Me.Count = count
            Fixed = fixedCount
        End Sub
        Protected Overrides Function NewItem() As Column
            Return New Column()
        End Function

        ''' <summary>The column of that name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As Column
            Get
                Return Items.Find(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function Contains(name As String) As Boolean
            Return Item(name) IsNot Nothing
        End Function
    End Class

    ''' <summary>The outline made by Subtotal: which column shows it and how deep it is opened.</summary>
    Public Class GridTree
        Private ReadOnly _grid As C1FlexGrid
        Private _column As Integer = -1
        Friend Sub New(grid As C1FlexGrid)
            _grid = grid
        End Sub
        Public Property Style As TreeStyleFlags = TreeStyleFlags.Symbols
        Public Property Indent As Integer = 16
        Public Property Column As Integer
            Get
                Return _column
            End Get
            Set(value As Integer)
                _column = value
                _grid.Invalidate()
            End Set
        End Property

        ''' <summary>Opens the nodes above the level and closes those at it and below.</summary>
        Public Sub Show(level As Integer)
            For i As Integer = 0 To _grid.Rows.Count - 1
                Dim r As Row = _grid.Rows(i)
                If r.IsNode Then r.OwnNode.Expanded = r.OwnNode.Level < level
            Next
        End Sub

        ''' <summary>Removes the outline: its node rows go.</summary>
        Public Sub Clear()
            _grid.Subtotal(AggregateEnum.Clear)
        End Sub
    End Class

    Public Structure CellRange
        Private ReadOnly _grid As C1FlexGrid
        Friend ReadOnly r1, c1, r2, c2 As Integer
        Friend Sub New(grid As C1FlexGrid, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            _grid = grid
            r1 = Math.Min(row1, row2) : r2 = Math.Max(row1, row2)
            c1 = Math.Min(col1, col2) : c2 = Math.Max(col1, col2)
        End Sub

        Friend ReadOnly Property IsSingleCell As Boolean
            Get
                Return r1 = r2 AndAlso c1 = c2
            End Get
        End Property

        ''' <summary>The shown text of the range: cells split by tabs, rows by line breaks.</summary>
        Public ReadOnly Property Clip As String
            Get
                ' Clip is read-only in this stub, whereas C1FlexGrid's CellRange.Clip can also be
                ' set, which pastes tab- and line-separated text into the range.
                Dim sb As New System.Text.StringBuilder()
                For r As Integer = Math.Max(r1, 0) To r2
                    If r > Math.Max(r1, 0) Then sb.Append(vbCr)
                    For c As Integer = Math.Max(c1, 0) To c2
                        If c > Math.Max(c1, 0) Then sb.Append(vbTab)
                        sb.Append(_grid.GetDataDisplay(r, c))
                    Next
                Next
                Return sb.ToString()
            End Get
        End Property
    End Structure
End Namespace

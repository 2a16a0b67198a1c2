' Stand-in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid), which no registry serves: the enums,
' event arguments and delegates that this program names, written from its callers.
Imports System.ComponentModel

Namespace C1.Win.C1FlexGrid.Util.BaseControls
    Public Enum BorderStyleEnum
        None
        FixedSingle
        Fixed3D
    End Enum
End Namespace

Namespace C1.Win.C1FlexGrid
    Public Enum AllowDraggingEnum
        None
        Columns
    End Enum
    ''' <summary>
    ''' C1FlexGrid's AllowFreezingEnum also has Columns, Rows and Both, but only None exists in this
    ''' stub.
    ''' </summary>
    Public Enum AllowFreezingEnum
        None
    End Enum
    Public Enum AllowMergingEnum
        None
        Free
        Nodes
    End Enum
    Public Enum AllowResizingEnum
        None
        Columns
    End Enum
    Public Enum AllowSortingEnum
        None
        SingleColumn
        MultiColumn
    End Enum
    Public Enum AutoSearchEnum
        None
    End Enum
    Public Enum ClipboardCopyModeEnum
        None
    End Enum
    Public Enum DragModeEnum
        Manual
    End Enum
    Public Enum DropModeEnum
        None
    End Enum
    <Flags> Public Enum EditFlags
        None = 0
    End Enum
    Public Enum HighLightEnum
        Always
    End Enum
    Public Enum AggregateEnum
        None
        Clear
        Count
    End Enum
    Public Enum BorderDirEnum
        Both
    End Enum
    Public Enum CellStyleEnum
        Normal
        Alternate
        Fixed
        Highlight
        Focus
        EmptyArea
        GrandTotal
        Subtotal0
        Subtotal1
        Subtotal2
        Subtotal3
        Subtotal4
        Subtotal5
    End Enum
    <Flags> Public Enum DrawCellFlags
        Background = 1
        Border = 2
        Content = 4
        All = 7
    End Enum
    Public Enum DrawModeEnum
        Normal
        OwnerDraw
    End Enum
    <Flags> Public Enum FileFlags
        None = 0
        IncludeFixedCells = 1
        AsDisplayed = 2
        OpenXml = 4
    End Enum
    Public Enum FileFormatEnum
        TextComma
        TextTab
    End Enum
    Public Enum FocusRectEnum
        Light
        None
    End Enum
    Public Enum GridChangedTypeEnum
        LayoutChanged
    End Enum
    Public Enum HitTestTypeEnum
        None
        Cell
        ColumnHeader
        RowHeader
    End Enum
    Public Enum ImageAlignEnum
        LeftCenter
        RightCenter
    End Enum
    Public Enum SelectionModeEnum
        [Default]
        Row
    End Enum
    Public Enum ShowSortPositionEnum
        None
        Separated
    End Enum
    Public Enum TextAlignEnum
        GeneralCenter
        LeftCenter
        CenterCenter
        RightCenter
    End Enum
    <Flags> Public Enum TreeStyleFlags
        None = 0
        Lines = 1
        Symbols = 2
    End Enum
    Public Enum VisualStyle
        Custom
        Office2010Blue
    End Enum

    Public Delegate Sub OwnerDrawCellEventHandler(sender As Object, e As OwnerDrawCellEventArgs)
    Public Delegate Sub GridChangedEventHandler(sender As Object, e As GridChangedEventArgs)
    Public Delegate Sub BeforeMouseDownEventHandler(sender As Object, e As BeforeMouseDownEventArgs)
    Public Delegate Sub RowColEventHandler(sender As Object, e As RowColEventArgs)
    Public Delegate Sub DragRowColEventHandler(sender As Object, e As DragRowColEventArgs)
    Public Delegate Sub SortColEventHandler(sender As Object, e As SortColEventArgs)

    Public Class GridChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property GridChangedType As GridChangedTypeEnum
        Public Sub New(type As GridChangedTypeEnum)
            GridChangedType = type
        End Sub
    End Class

    Public Class BeforeMouseDownEventArgs
        Inherits MouseEventArgs
        Public Property Cancel As Boolean
        Public Sub New(e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
        End Sub
    End Class

    Public Class RowColEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Sub New(row As Integer, col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub
    End Class

    Public Class DragRowColEventArgs
        Inherits RowColEventArgs
        Public Property Cancel As Boolean
        Public ReadOnly Property Position As Integer
        Public Sub New(row As Integer, col As Integer, position As Integer)
            MyBase.New(row, col)
            Me.Position = position
        End Sub
    End Class

    Public Class SortColEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
        Public ReadOnly Property Col As Integer
        Public ReadOnly Property Order As SortFlags
        Public Sub New(col As Integer, order As SortFlags)
            Me.Col = col
            Me.Order = order
        End Sub
    End Class

    ''' <summary>What lies under a point of the grid.</summary>
    Public Class HitTestInfo
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Type As HitTestTypeEnum
        Public Sub New(row As Integer, col As Integer, type As HitTestTypeEnum)
            Me.Row = row
            Me.Column = col
            Me.Type = type
        End Sub
    End Class

    ''' <summary>Hands one cell to the owner to draw; DrawCell draws the parts it asks for with the grid's own painter.</summary>
    Public Class OwnerDrawCellEventArgs
        Inherits EventArgs
        Private ReadOnly _grid As C1FlexGrid
        Friend Handled As Boolean
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public ReadOnly Property Bounds As Rectangle
        Public Property Style As CellStyle
        Public Property Image As Image
        Public Property Text As String
        Friend Sub New(grid As C1FlexGrid, g As Graphics, row As Integer, col As Integer, bounds As Rectangle, style As CellStyle, text As String)
            _grid = grid
            Graphics = g
            Me.Row = row
            Me.Col = col
            Me.Bounds = bounds
            Me.Style = style
            Me.Text = text
        End Sub
        Public Sub DrawCell()
            DrawCell(DrawCellFlags.All)
        End Sub
        Public Sub DrawCell(flags As DrawCellFlags)
            _grid.PaintCell(Me, flags)
            Handled = True
        End Sub
    End Class

    ''' <summary>Stands only as a type name for the wrapper of 003; the grid has no in-cell editor.</summary>
    Public Class ComboBoxEditor
    End Class
End Namespace

' Stand-in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid), which no registry serves: a small
' working grid control with only the members this program calls, written from its callers. It
' binds to a DataTable/DataView, draws its cells with GDI+, scrolls, selects with the mouse and the
' keyboard, sorts, merges node rows, builds subtotal rows with an outline tree, and raises the
' events the forms handle.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace C1.Win.C1FlexGrid

    Partial Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private _rows As RowCollection
        Private _cols As ColumnCollection
        Private _styles As CellStyleCollection
        Private ReadOnly _tree As GridTree
        Private _row As Integer = -1, _col As Integer = -1, _rowSel As Integer = -1, _colSel As Integer = -1
        Private _sx As Integer, _sy As Integer
        Private ReadOnly _hs As New HScrollBar()
        Private ReadOnly _vs As New VScrollBar()
        Private _redraw As Boolean = True
        Private _initializing As Boolean
        Private _dataSource As Object
        Private _view As DataView
        Private _sortCol As Integer = -1
        Private _sortOrder As SortFlags
        Private _resizeCol As Integer = -1
        Private _selecting As Boolean
        ' The value each filtered column keeps (AllowFiltering): only rows that show it stay in view.
        Private ReadOnly _filters As New Dictionary(Of Column, String)
        ' Layout worked out by CalcLayout: left/top of each column/row before scrolling, and size.
        Private _colX() As Integer = {0}, _rowY() As Integer = {0}, _rowH() As Integer = {}
        Private _fixedW As Integer, _fixedH As Integer, _viewW As Integer, _viewH As Integer

        Public Event OwnerDrawCell As OwnerDrawCellEventHandler
        Public Event GridChanged As GridChangedEventHandler
        Public Event SelChange As EventHandler
        Public Event BeforeMouseDown As BeforeMouseDownEventHandler
        Public Event AfterResizeColumn As RowColEventHandler
        Public Event AfterDataRefresh As ListChangedEventHandler
        Public Event BeforeDragColumn As DragRowColEventHandler
        Public Event AfterDragColumn As DragRowColEventHandler
        Public Event BeforeSort As SortColEventHandler
        Public Event AfterSort As SortColEventHandler
        Public Event BeforeFilter As CancelEventHandler
        Public Event AfterFilter As EventHandler
        Public Event DataSourceChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _tree = New GridTree(Me)
            Rows = New RowCollection(1, 1)
            Cols = New ColumnCollection(10, 1)
            Styles = New CellStyleCollection()
            BackColor = SystemColors.Window
            ForeColor = SystemColors.WindowText
            _hs.Visible = False
            _vs.Visible = False
            AddHandler _hs.ValueChanged, Sub() ScrollPosition = New Point(-_hs.Value, ScrollPosition.Y)
            AddHandler _vs.ValueChanged, Sub() ScrollPosition = New Point(ScrollPosition.X, -_vs.Value)
            Controls.Add(_hs)
            Controls.Add(_vs)
        End Sub

#Region "Settings the callers set and read"
        Public Property AllowEditing As Boolean = True
        Public Property AllowAddNew As Boolean
        Public Property AllowDelete As Boolean
        Public Property AllowDragging As AllowDraggingEnum = AllowDraggingEnum.Columns
        Public Property AllowFiltering As Boolean
        Public Property AllowFreezing As AllowFreezingEnum
        Public Property AllowMerging As AllowMergingEnum
        Public Property AllowMergingFixed As AllowMergingEnum
        Public Property AllowResizing As AllowResizingEnum = AllowResizingEnum.Columns
        Public Property AllowSorting As AllowSortingEnum = AllowSortingEnum.SingleColumn
        Public Property AutoClipboard As Boolean
        Public Property AutoGenerateColumns As Boolean = True
        Public Property AutoResize As Boolean
        Public Property AutoSearch As AutoSearchEnum
        Public Property AutoSearchDelay As Double
        Public Property BorderStyle As Util.BaseControls.BorderStyleEnum = Util.BaseControls.BorderStyleEnum.FixedSingle
        Public Property CellButtonImage As Image
        Public Property ClipboardCopyMode As ClipboardCopyModeEnum
        Public Property ClipSeparators As String = vbTab & vbCr
        Public Property ComboList As String
        Public ReadOnly Property ComboBoxEditor As ComboBoxEditor
        Public Property CustomComparer As IComparer
        Public Property DataMember As String = ""
        Public Property DragMode As DragModeEnum
        Public Property DrawMode As DrawModeEnum
        Public Property DropMode As DropModeEnum
        Public Property EditMask As String
        Public Property EditOptions As EditFlags
        Public Property Editor As Control
        Public Property ExtendLastCol As Boolean
        Public Property FilterDefinition As String
        Public Property FocusRect As FocusRectEnum
        Public Property HighLight As HighLightEnum
        Public Property SelectionMode As SelectionModeEnum
        Public Property ShowCursor As Boolean
        Public Property ShowSort As Boolean = True
        Public Property ShowSortPosition As ShowSortPositionEnum
        Public Property UseCompatibleTextRendering As Boolean
        Public Property VisualStyle As VisualStyle

        Public ReadOnly Property Tree As GridTree
            Get
                Return _tree
            End Get
        End Property

        Public Property Rows As RowCollection
            Get
                Return _rows
            End Get
            Set(value As RowCollection)
                _rows = value
                value.Attach(Me)
                OnLayoutChanged()
            End Set
        End Property

        Public Property Cols As ColumnCollection
            Get
                Return _cols
            End Get
            Set(value As ColumnCollection)
                _cols = value
                _filters.Clear()
                value.Attach(Me)
                OnLayoutChanged()
            End Set
        End Property

        Public Property Styles As CellStyleCollection
            Get
                Return _styles
            End Get
            Set(value As CellStyleCollection)
                _styles = value
                value.Grid = Me
                Invalidate()
            End Set
        End Property

        ''' <summary>Style definitions as the designer writes them: "Name{Key:Value;}" separated by tabs.</summary>
        Public Property StyleInfo As String
            Get
                ' This getter always gives "", whereas C1FlexGrid gives back the definitions of
                ' the styles it holds. Here only setting the property has an effect.
                Return ""
            End Get
            Set(value As String)
                _styles.Parse(value)
            End Set
        End Property

        ''' <summary>Column layout as the designer writes it: "count,fixed,...,Columns:index{Width:20;Name:"x";Caption:"y";Visible:False;}".</summary>
        Public Property ColumnInfo As String
            Get
                ' Always "" here, unlike C1FlexGrid, which gives back the current column layout in
                ' this format.
                Return ""
            End Get
            Set(value As String)
                Dim head As String() = value.Split(":"c)(0).Split(","c)
                Cols.Count = CInt(head(0))
                Cols.Fixed = CInt(head(1))
                For Each m As Match In Regex.Matches(value, "(\d+)\{([^}]*)\}")
                    Dim col As Column = Cols(CInt(m.Groups(1).Value))
                    ' Only the keys Width, Name, Caption and Visible are applied. Other keys the
                    ' C1FlexGrid designer writes, such as DataType or TextAlign, are skipped here,
                    ' where C1FlexGrid applies them.
                    For Each p As Match In Regex.Matches(m.Groups(2).Value, "(\w+):""?([^;""]*)""?;")
                        Select Case p.Groups(1).Value
                            Case "Width" : col.Width = CInt(p.Groups(2).Value)
                            Case "Name" : col.Name = p.Groups(2).Value
                            Case "Caption" : col.Caption = p.Groups(2).Value
                            Case "Visible" : col.Visible = CBool(p.Groups(2).Value)
                        End Select
                    Next
                Next
            End Set
        End Property

        ''' <summary>While False the grid does not paint; setting True again repaints.</summary>
        Public Property Redraw As Boolean
            Get
                Return _redraw
            End Get
            Set(value As Boolean)
                _redraw = value
                If value Then Invalidate()
            End Set
        End Property

        ''' <summary>Scroll offset as C1 gives it: zero or negative.</summary>
        Public Property ScrollPosition As Point
            Get
                Return New Point(-_sx, -_sy)
            End Get
            Set(value As Point)
                CalcLayout()
                Dim sx As Integer = Math.Max(0, Math.Min(-value.X, _colX(_cols.Count) - _viewW))
                Dim sy As Integer = Math.Max(0, Math.Min(-value.Y, _rowY(_rows.Count) - _viewH))
                If sx = _sx AndAlso sy = _sy Then Return
                _sx = sx : _sy = sy
                CalcLayout()
                Invalidate()
            End Set
        End Property
#End Region

#Region "Selection"
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(value As Integer)
                [Select](value, _col)
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return _col
            End Get
            Set(value As Integer)
                [Select](_row, value)
            End Set
        End Property

        Public Property RowSel As Integer
            Get
                Return _rowSel
            End Get
            Set(value As Integer)
                _rowSel = value
                Invalidate()
            End Set
        End Property

        Public Property ColSel As Integer
            Get
                Return _colSel
            End Get
            Set(value As Integer)
                _colSel = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Selection As CellRange
            Get
                If SelectionMode = SelectionModeEnum.Row Then Return New CellRange(Me, _row, _cols.Fixed, _rowSel, _cols.Count - 1)
                Return New CellRange(Me, _row, _col, _rowSel, _colSel)
            End Get
        End Property

        Public ReadOnly Property CursorCell As CellRange
            Get
                Return New CellRange(Me, _row, _col, _row, _col)
            End Get
        End Property

        ''' <summary>The last row that is at least partly in view.</summary>
        Public ReadOnly Property BottomRow As Integer
            Get
                CalcLayout()
                Dim last As Integer = -1
                For r As Integer = _rows.Fixed To _rows.Count - 1
                    If _rowH(r) > 0 AndAlso RowTop(r) < _viewH Then last = r
                Next
                Return last
            End Get
        End Property

        ''' <summary>Moves the cursor to a cell, makes the selection that one cell and raises SelChange.</summary>
        Public Overloads Sub [Select](row As Integer, col As Integer)
            _row = row : _rowSel = row
            _col = col : _colSel = col
            ShowCell(row, col)
            Invalidate()
            RaiseEvent SelChange(Me, EventArgs.Empty)
        End Sub

        Private Function IsSelected(r As Integer, c As Integer) As Boolean
            If _row < _rows.Fixed OrElse r < Math.Min(_row, _rowSel) OrElse r > Math.Max(_row, _rowSel) Then Return False
            Return SelectionMode = SelectionModeEnum.Row OrElse (c >= Math.Min(_col, _colSel) AndAlso c <= Math.Max(_col, _colSel))
        End Function

        ''' <summary>Scrolls so that the cell is in view.</summary>
        Private Sub ShowCell(row As Integer, col As Integer)
            CalcLayout()
            Dim sx As Integer = _sx, sy As Integer = _sy
            If row >= _rows.Fixed AndAlso row < _rows.Count Then
                If _rowY(row) - sy < _fixedH Then sy = _rowY(row) - _fixedH
                If _rowY(row) + _rowH(row) - sy > _viewH Then sy = _rowY(row) + _rowH(row) - _viewH
            End If
            If col >= _cols.Fixed AndAlso col < _cols.Count Then
                If _colX(col) - sx < _fixedW Then sx = _colX(col) - _fixedW
                If _colX(col + 1) - sx > _viewW Then sx = _colX(col + 1) - _viewW
            End If
            ScrollPosition = New Point(-sx, -sy)
        End Sub
#End Region

#Region "Data"
        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Return GetData(row, col)
            End Get
            Set(value As Object)
                SetData(row, col, value)
            End Set
        End Property

        Default Public Property Item(row As Integer, colName As String) As Object
            Get
                Return GetData(row, ColIndex(colName))
            End Get
            Set(value As Object)
                SetData(row, ColIndex(colName), value)
            End Set
        End Property

        Private Function ColIndex(colName As String) As Integer
            Dim c As Column = _cols(colName)
            If c Is Nothing Then Throw New ArgumentException("Column not found: " & colName)
            Return c.Index
        End Function

        Public Overridable Function GetData(row As Integer, col As Integer) As Object
            Return ValueOf(_rows(row), _cols(col))
        End Function

        ''' <summary>The cell's value as text, as the grid shows it.</summary>
        Public Function GetDataDisplay(row As Integer, col As Integer) As String
            Return DisplayOf(_rows(row), _cols(col))
        End Function

        Private Function DisplayOf(rw As Row, cl As Column) As String
            Dim v As Object = ValueOf(rw, cl)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date AndAlso CDate(v).TimeOfDay = TimeSpan.Zero Then Return CDate(v).ToShortDateString()
            Return Convert.ToString(v)
        End Function

        Friend Function ValueOf(rw As Row, cl As Column) As Object
            If rw.DataRow IsNot Nothing AndAlso cl.Bound Then
                If rw.DataRow.RowState = DataRowState.Deleted OrElse rw.DataRow.RowState = DataRowState.Detached Then Return Nothing
                Return rw.DataRow(cl.Name)
            End If
            Dim v As Object = Nothing
            If rw.Values.TryGetValue(cl, v) Then Return v
            ' The first header row shows the captions.
            If rw.Index = 0 AndAlso _rows.Fixed > 0 AndAlso cl.Caption <> "" Then Return cl.Caption
            Return Nothing
        End Function

        Public Sub SetData(row As Integer, col As Integer, value As Object)
            Dim rw As Row = _rows(row), cl As Column = _cols(col)
            If rw.DataRow IsNot Nothing AndAlso cl.Bound Then
                rw.DataRow(cl.Name) = If(value, DBNull.Value)
            ElseIf row = 0 AndAlso _rows.Fixed > 0 Then
                cl.Caption = Convert.ToString(value)
            ElseIf value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                rw.Values.Remove(cl)
            Else
                rw.Values(cl) = value
            End If
            Invalidate()
        End Sub

        ''' <summary>A DataTable, a DataView, or a DataSet with DataMember naming the table.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _view IsNot Nothing Then RemoveHandler _view.ListChanged, AddressOf View_ListChanged
                _dataSource = value
                ' Only a DataView, DataTable or DataSet yields rows. Any other object leaves _view
                ' Nothing and the grid with only its fixed rows, whereas C1FlexGrid also binds
                ' other IList sources.
                _view = TryCast(value, DataView)
                If TypeOf value Is DataTable Then _view = DirectCast(value, DataTable).DefaultView
                If TypeOf value Is DataSet Then
                    Dim ds As DataSet = DirectCast(value, DataSet)
                    _view = If(DataMember <> "", ds.Tables(DataMember), ds.Tables(0)).DefaultView
                End If
                If _view IsNot Nothing Then AddHandler _view.ListChanged, AddressOf View_ListChanged
                LoadRows(AutoGenerateColumns)
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
                RaiseEvent AfterDataRefresh(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
            End Set
        End Property

        ''' <summary>Makes one row for each row of the view (and one column for each field when asked).</summary>
        Private Sub LoadRows(makeColumns As Boolean)
            _rows.Count = _rows.Fixed
            If _view IsNot Nothing Then
                If makeColumns Then
                    _filters.Clear()
                    For i As Integer = _cols.Count - 1 To _cols.Fixed Step -1
                        _cols.RemoveItem(i)
                    Next
                    For Each dc As DataColumn In _view.Table.Columns
                        _cols.Insert(_cols.Count, New Column With {.Name = dc.ColumnName, .Caption = dc.Caption, .DataType = dc.DataType, .Bound = True})
                    Next
                End If
                For Each drv As DataRowView In _view
                    _rows.Insert(_rows.Count, New Row With {.DataRow = drv.Row})
                Next
            End If
            _sortCol = -1
            _sx = 0 : _sy = 0
            _row = If(_rows.Count > _rows.Fixed, _rows.Fixed, -1) : _rowSel = _row
            _col = Math.Min(_cols.Fixed, _cols.Count - 1) : _colSel = _col
            OnLayoutChanged()
            RaiseEvent SelChange(Me, EventArgs.Empty)
        End Sub

        Private Sub View_ListChanged(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    Invalidate()
                Case Else
                    LoadRows(e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted)
                    RaiseEvent AfterDataRefresh(Me, e)
            End Select
        End Sub
#End Region

#Region "Sort, merge, subtotals"
        Public Sub Sort(order As SortFlags, col As Integer)
            Sort(order, col, col)
        End Sub

        ''' <summary>Sorts the data rows by the columns col1 to col2, each by order or, with UseColSort, by its own Sort.</summary>
        Public Sub Sort(order As SortFlags, col1 As Integer, col2 As Integer)
            If col1 < 0 OrElse col2 < col1 OrElse col2 >= _cols.Count Then Return
            Dim useCol As Boolean = (order And SortFlags.UseColSort) <> 0
            If Not useCol Then
                For c As Integer = col1 To col2
                    _cols(c).Sort = order
                Next
            End If
            Dim items As New List(Of Row)
            For r As Integer = _rows.Fixed To _rows.Count - 1
                items.Add(_rows(r))
            Next
            Dim pos As New Dictionary(Of Row, Integer)
            For i As Integer = 0 To items.Count - 1
                pos(items(i)) = i
            Next
            items.Sort(Function(a, b)
                           For c As Integer = col1 To col2
                               Dim cl As Column = _cols(c)
                               Dim res As Integer = CompareValues(ValueOf(a, cl), ValueOf(b, cl))
                               If (cl.Sort And SortFlags.Descending) <> 0 Then res = -res
                               If res <> 0 Then Return res
                           Next
                           Return pos(a).CompareTo(pos(b))
                       End Function)
            For i As Integer = items.Count - 1 To 0 Step -1
                _rows.RemoveItem(_rows.Fixed + i)
            Next
            For Each it As Row In items
                _rows.Insert(_rows.Count, it)
            Next
            _sortCol = col1
            _sortOrder = _cols(col1).Sort
            OnLayoutChanged()
        End Sub

        Private Function CompareValues(a As Object, b As Object) As Integer
            If CustomComparer IsNot Nothing Then Return CustomComparer.Compare(a, b)
            Dim na As Boolean = a Is Nothing OrElse IsDBNull(a), nb As Boolean = b Is Nothing OrElse IsDBNull(b)
            If na OrElse nb Then Return If(na, 0, 1) - If(nb, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a).CompareTo(CDbl(b))
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        ''' <summary>Shows the sort mark on a column without sorting.</summary>
        Public Sub ShowSortAt(order As SortFlags, col As Integer)
            _sortCol = col
            _sortOrder = order
            Invalidate()
        End Sub

        ''' <summary>
        ''' The cells drawn as one with this cell. With AllowMerging Nodes, the text of a node row spills
        ''' over the empty cells to its right; with any other merging, equal values in a column join.
        ''' </summary>
        Public Overridable Function GetMergedRange(row As Integer, col As Integer, clip As Boolean) As CellRange
            Dim r1 As Integer = row, r2 As Integer = row, c1 As Integer = col, c2 As Integer = col
            If row >= _rows.Fixed AndAlso col >= _cols.Fixed AndAlso row < _rows.Count AndAlso col < _cols.Count Then
                If AllowMerging = AllowMergingEnum.Nodes Then
                    If _rows(row).IsNode Then
                        Do While IsEmpty(row, c1) AndAlso PrevCol(c1) >= 0
                            c1 = PrevCol(c1)
                        Loop
                        Do While NextCol(c2) >= 0 AndAlso IsEmpty(row, NextCol(c2))
                            c2 = NextCol(c2)
                        Loop
                    End If
                ElseIf AllowMerging <> AllowMergingEnum.None AndAlso Not IsEmpty(row, col) Then
                    Dim v As Object = GetData(row, col)
                    Do While r1 - 1 >= _rows.Fixed AndAlso Equals(GetData(r1 - 1, col), v)
                        r1 -= 1
                    Loop
                    Do While r2 + 1 < _rows.Count AndAlso Equals(GetData(r2 + 1, col), v)
                        r2 += 1
                    Loop
                End If
            End If
            Return New CellRange(Me, r1, c1, r2, c2)
        End Function

        Private Function IsEmpty(row As Integer, col As Integer) As Boolean
            Dim v As Object = ValueOf(_rows(row), _cols(col))
            Return v Is Nothing OrElse IsDBNull(v) OrElse v.ToString() = ""
        End Function

        Private Function PrevCol(c As Integer) As Integer
            For i As Integer = c - 1 To _cols.Fixed Step -1
                If _cols(i).Visible Then Return i
            Next
            Return -1
        End Function

        Private Function NextCol(c As Integer) As Integer
            For i As Integer = c + 1 To _cols.Count - 1
                If _cols(i).Visible Then Return i
            Next
            Return -1
        End Function

        ''' <summary>AggregateEnum.Clear removes every subtotal (node) row.</summary>
        Public Sub Subtotal(aggType As AggregateEnum)
            If aggType <> AggregateEnum.Clear Then Return
            For i As Integer = _rows.Count - 1 To _rows.Fixed Step -1
                If _rows(i).IsNode Then _rows.RemoveItem(i)
            Next
            If _row >= _rows.Count Then _row = _rows.Count - 1 : _rowSel = _row
            OnLayoutChanged()
        End Sub

        ''' <summary>
        ''' Puts a node row of the level above each run of data rows whose values in the columns up to
        ''' groupOn are equal (groupOn -1: all rows), holding the caption ({0} = the group's value) in
        ''' the tree column and the aggregate of the run in column totalOn. Call the levels in rising order.
        ''' </summary>
        Public Sub Subtotal(aggType As AggregateEnum, level As Integer, groupOn As Integer, totalOn As Integer, caption As String)
            If aggType = AggregateEnum.Clear Then
                Subtotal(aggType)
                Return
            End If
            Dim captionCol As Integer = If(_tree.Column >= 0, _tree.Column, Math.Max(groupOn, _cols.Fixed))
            Dim r As Integer = _rows.Fixed
            Do While r < _rows.Count
                If _rows(r).IsNode Then
                    r += 1
                    Continue Do
                End If
                Dim k As Integer = r
                Do While k < _rows.Count AndAlso Not _rows(k).IsNode AndAlso SameGroup(_rows(r), _rows(k), groupOn)
                    k += 1
                Loop
                Dim node As New Row()
                node.OwnNode = New Node(node, level)
                Dim groupText As String = If(groupOn >= 0, GetDataDisplay(r, groupOn), "")
                _rows.Insert(r, node)
                node.Values(_cols(captionCol)) = String.Format(caption, groupText)
                ' Only AggregateEnum.Count fills the total cell, with the number of data rows in
                ' the run (k - r). For Sum, Average, Max, Min and the other aggregates, the node
                ' row gets only its caption, whereas C1FlexGrid computes them over column totalOn.
                If totalOn >= 0 AndAlso totalOn <> captionCol AndAlso aggType = AggregateEnum.Count Then node.Values(_cols(totalOn)) = k - r
                r = k + 1
            Loop
            OnLayoutChanged()
        End Sub

        Private Function SameGroup(a As Row, b As Row, groupOn As Integer) As Boolean
            For c As Integer = _cols.Fixed To groupOn
                If Not Equals(ValueOf(a, _cols(c)), ValueOf(b, _cols(c))) Then Return False
            Next
            Return True
        End Function

        ''' <summary>Widens each shown column to its longest text.</summary>
        Public Sub AutoSizeCols()
            Using g As Graphics = CreateGraphics()
                For c As Integer = 0 To _cols.Count - 1
                    If Not _cols(c).Visible Then Continue For
                    Dim w As Integer = 0
                    For r As Integer = 0 To _rows.Count - 1
                        Dim extra As Integer = If(c = _tree.Column AndAlso r >= _rows.Fixed, TreeIndent(r), 0)
                        w = Math.Max(w, TextRenderer.MeasureText(g, GetDataDisplay(r, c), StyleOf(r, c).Font).Width + extra)
                    Next
                    _cols(c).Width = w + 8
                Next
            End Using
        End Sub
#End Region

#Region "Layout and painting"
        ''' <summary>Raised when rows or columns change in number, size, order or visibility.</summary>
        Friend Sub OnLayoutChanged()
            If _rows Is Nothing OrElse _cols Is Nothing Then Return
            Invalidate()
            RaiseEvent GridChanged(Me, New GridChangedEventArgs(GridChangedTypeEnum.LayoutChanged))
        End Sub

        Private Sub CalcLayout()
            Dim nc As Integer = _cols.Count, nr As Integer = _rows.Count
            ReDim _colX(nc)
            ReDim _rowY(nr)
            ReDim _rowH(Math.Max(nr - 1, 0))
            _fixedW = 0 : _fixedH = 0
            For c As Integer = 0 To nc - 1
                _colX(c + 1) = _colX(c) + _cols(c).WidthDisplay
                If c < _cols.Fixed Then _fixedW = _colX(c + 1)
            Next
            ' Rows under a collapsed node are hidden until a node of its level or above.
            Dim hiding As Boolean = False, hideLevel As Integer = 0
            For r As Integer = 0 To nr - 1
                Dim rw As Row = _rows(r)
                Dim shown As Boolean = rw.Visible AndAlso (r < _rows.Fixed OrElse PassesFilter(rw))
                If r >= _rows.Fixed Then
                    If rw.IsNode AndAlso Not (hiding AndAlso rw.OwnNode.Level > hideLevel) Then
                        hiding = Not rw.OwnNode.Expanded
                        hideLevel = rw.OwnNode.Level
                    ElseIf hiding Then
                        shown = False
                    End If
                End If
                ' Every shown row is Rows.DefaultSize high. C1FlexGrid lets a single row have its
                ' own Height, which this layout does not consult.
                _rowH(r) = If(shown, _rows.DefaultSize, 0)
                _rowY(r + 1) = _rowY(r) + _rowH(r)
                If r < _rows.Fixed Then _fixedH = _rowY(r + 1)
            Next
            ' Scroll bars appear when the cells do not fit.
            Dim w As Integer = ClientSize.Width, h As Integer = ClientSize.Height
            Dim needV As Boolean = _rowY(nr) > h
            Dim needH As Boolean = _colX(nc) > w - If(needV, _vs.Width, 0)
            needV = _rowY(nr) > h - If(needH, _hs.Height, 0)
            _viewW = w - If(needV, _vs.Width, 0)
            _viewH = h - If(needH, _hs.Height, 0)
            _sx = Math.Max(0, Math.Min(_sx, _colX(nc) - _viewW))
            _sy = Math.Max(0, Math.Min(_sy, _rowY(nr) - _viewH))
            SetBar(_hs, needH, New Rectangle(0, _viewH, _viewW, _hs.Height), _colX(nc) - _viewW, _viewW - _fixedW, _sx)
            SetBar(_vs, needV, New Rectangle(_viewW, 0, _vs.Width, _viewH), _rowY(nr) - _viewH, _viewH - _fixedH, _sy)
        End Sub

        Private Function PassesFilter(rw As Row) As Boolean
            If rw.IsNode Then Return True
            For Each f As KeyValuePair(Of Column, String) In _filters
                If f.Key.Grid Is Me AndAlso DisplayOf(rw, f.Key) <> f.Value Then Return False
            Next
            Return True
        End Function

        ''' <summary>Offers the column's values; the one chosen becomes its filter, "(すべて)" clears it.</summary>
        Private Sub ShowFilterMenu(col As Integer)
            Dim ce As New CancelEventArgs()
            RaiseEvent BeforeFilter(Me, ce)
            If ce.Cancel Then Return
            Dim cl As Column = _cols(col)
            Dim menu As New ContextMenuStrip()
            menu.Items.Add("(すべて)", Nothing, Sub() SetFilter(cl, Nothing))
            ' A filter here is one display text per column, matched exactly. C1FlexGrid's column
            ' filter lets the user tick several values or set conditions.
            Dim values As New SortedSet(Of String)
            For r As Integer = _rows.Fixed To _rows.Count - 1
                If Not _rows(r).IsNode Then values.Add(DisplayOf(_rows(r), cl))
            Next
            For Each v As String In values
                Dim item As ToolStripItem = menu.Items.Add(If(v = "", "(空白)", v), Nothing, Sub() SetFilter(cl, v))
                DirectCast(item, ToolStripMenuItem).Checked = _filters.ContainsKey(cl) AndAlso _filters(cl) = v
            Next
            menu.Show(Me, ColLeft(col) + cl.WidthDisplay - 16, _fixedH)
        End Sub

        Private Sub SetFilter(cl As Column, value As String)
            If value Is Nothing Then _filters.Remove(cl) Else _filters(cl) = value
            OnLayoutChanged()
            RaiseEvent AfterFilter(Me, EventArgs.Empty)
        End Sub

        Private Sub SetBar(bar As ScrollBar, show As Boolean, bounds As Rectangle, range As Integer, page As Integer, value As Integer)
            If bar.Visible <> show Then bar.Visible = show
            If Not show Then Return
            If bar.Bounds <> bounds Then bar.Bounds = bounds
            page = Math.Max(1, page)
            bar.SmallChange = _rows.DefaultSize
            bar.LargeChange = page
            bar.Maximum = Math.Max(0, range) + page - 1
            If bar.Value <> value Then bar.Value = value
        End Sub

        Private Function ColLeft(c As Integer) As Integer
            Return If(c < _cols.Fixed, _colX(c), _colX(c) - _sx)
        End Function

        Private Function RowTop(r As Integer) As Integer
            Return If(r < _rows.Fixed, _rowY(r), _rowY(r) - _sy)
        End Function

        ''' <summary>The cell's rectangle in the grid's client area.</summary>
        Public Function GetCellRect(row As Integer, col As Integer, show As Boolean) As Rectangle
            If show Then ShowCell(row, col)
            CalcLayout()
            row = Math.Max(0, Math.Min(row, _rows.Count - 1))
            col = Math.Max(0, Math.Min(col, _cols.Count - 1))
            Return New Rectangle(ColLeft(col), RowTop(row), _cols(col).WidthDisplay, If(_rowH.Length > row, _rowH(row), 0))
        End Function

        Private Function RangeRect(cr As CellRange) As Rectangle
            Dim x As Integer = ColLeft(cr.c1), y As Integer = RowTop(cr.r1)
            Return New Rectangle(x, y, ColLeft(cr.c2) + _cols(cr.c2).WidthDisplay - x, RowTop(cr.r2) + _rowH(cr.r2) - y)
        End Function

        Public Function HitTest(x As Integer, y As Integer) As HitTestInfo
            CalcLayout()
            Dim row As Integer = -1, col As Integer = -1
            If y < _viewH Then
                For r As Integer = 0 To _rows.Count - 1
                    If _rowH(r) > 0 AndAlso y >= RowTop(r) AndAlso y < RowTop(r) + _rowH(r) AndAlso (r < _rows.Fixed OrElse y >= _fixedH) Then row = r
                Next
            End If
            If x < _viewW Then
                For c As Integer = 0 To _cols.Count - 1
                    If _cols(c).WidthDisplay > 0 AndAlso x >= ColLeft(c) AndAlso x < ColLeft(c) + _cols(c).WidthDisplay AndAlso (c < _cols.Fixed OrElse x >= _fixedW) Then col = c
                Next
            End If
            ' Only None, ColumnHeader, RowHeader and Cell are reported, whereas C1FlexGrid also
            ' tells apart places such as a column's resize edge (ColumnResize), which here counts
            ' as ColumnHeader.
            Dim type As HitTestTypeEnum = HitTestTypeEnum.None
            If row >= 0 AndAlso col >= 0 Then
                If row < _rows.Fixed Then
                    type = If(col >= _cols.Fixed, HitTestTypeEnum.ColumnHeader, HitTestTypeEnum.None)
                Else
                    type = If(col >= _cols.Fixed, HitTestTypeEnum.Cell, HitTestTypeEnum.RowHeader)
                End If
            End If
            Return New HitTestInfo(row, col, type)
        End Function

        Private Function StyleOf(r As Integer, c As Integer) As CellStyle
            If r < _rows.Fixed Then Return _styles.Fixed
            If IsSelected(r, c) AndAlso c >= _cols.Fixed Then Return _styles.Highlight
            Dim nd As Node = _rows(r).OwnNode
            If nd IsNot Nothing Then Return If(nd.Level < 0, _styles(CellStyleEnum.GrandTotal), _styles("Subtotal" & Math.Min(nd.Level, 5)))
            If c < _cols.Fixed Then Return _styles.Fixed
            Return If((r - _rows.Fixed) Mod 2 = 1, _styles.Alternate, _styles.Normal)
        End Function

        ''' <summary>How far the tree column's text of a row is pushed right by the outline.</summary>
        Private Function TreeIndent(r As Integer) As Integer
            Dim nd As Node = _rows(r).Node
            If nd Is Nothing Then Return 0
            Return (Math.Max(nd.Level, 0) + 1) * _tree.Indent
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not _redraw OrElse _initializing Then Return
            CalcLayout()
            Dim g As Graphics = e.Graphics
            Using b As New SolidBrush(_styles.EmptyArea.BackColor)
                g.FillRectangle(b, ClientRectangle)
            End Using
            Dim drawn As New HashSet(Of Long)
            ' Four passes: scrolling cells, column headers, row headers, the corner.
            For pass As Integer = 0 To 3
                Dim fixedRows As Boolean = (pass = 1 OrElse pass = 3), fixedCols As Boolean = (pass >= 2)
                Dim clip As Rectangle = Rectangle.FromLTRB(If(fixedCols, 0, _fixedW), If(fixedRows, 0, _fixedH), If(fixedCols, _fixedW, _viewW), If(fixedRows, _fixedH, _viewH))
                If clip.Width <= 0 OrElse clip.Height <= 0 Then Continue For
                g.SetClip(clip)
                For r As Integer = If(fixedRows, 0, _rows.Fixed) To If(fixedRows, _rows.Fixed, _rows.Count) - 1
                    If _rowH(r) = 0 OrElse RowTop(r) >= clip.Bottom OrElse RowTop(r) + _rowH(r) <= clip.Top Then Continue For
                    For c As Integer = If(fixedCols, 0, _cols.Fixed) To If(fixedCols, _cols.Fixed, _cols.Count) - 1
                        Dim w As Integer = _cols(c).WidthDisplay
                        If w = 0 OrElse ColLeft(c) >= clip.Right OrElse ColLeft(c) + w <= clip.Left Then Continue For
                        Dim mr As CellRange = GetMergedRange(r, c, True)
                        If Not drawn.Add(CLng(mr.r1) * 1000000L + mr.c1) Then Continue For
                        DrawOneCell(g, mr.r1, mr.c1, RangeRect(mr))
                    Next
                Next
            Next
            g.ResetClip()
            If BorderStyle <> Util.BaseControls.BorderStyleEnum.None Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Private Sub DrawOneCell(g As Graphics, r As Integer, c As Integer, rc As Rectangle)
            Dim e As New OwnerDrawCellEventArgs(Me, g, r, c, rc, StyleOf(r, c), GetDataDisplay(r, c))
            If DrawMode = DrawModeEnum.OwnerDraw Then RaiseEvent OwnerDrawCell(Me, e)
            If Not e.Handled Then PaintCell(e, DrawCellFlags.All)
        End Sub

        ''' <summary>Draws the parts of one cell: background, grid lines, outline symbol, image and text.</summary>
        Friend Sub PaintCell(e As OwnerDrawCellEventArgs, flags As DrawCellFlags)
            Dim g As Graphics = e.Graphics, rc As Rectangle = e.Bounds
            Dim st As CellStyle = If(e.Style, _styles.Normal)
            If (flags And DrawCellFlags.Background) <> 0 Then
                Using b As New SolidBrush(st.BackColor)
                    g.FillRectangle(b, rc)
                End Using
            End If
            If (flags And DrawCellFlags.Border) <> 0 Then
                Using p As New Pen(st.Border.Color)
                    g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                    g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                End Using
            End If
            If (flags And DrawCellFlags.Content) = 0 Then Return
            Dim tx As Rectangle = rc
            If e.Col = _tree.Column AndAlso e.Row >= _rows.Fixed Then
                Dim ind As Integer = TreeIndent(e.Row)
                If _rows(e.Row).IsNode AndAlso (_tree.Style And TreeStyleFlags.Symbols) <> 0 AndAlso ind > 0 Then
                    Dim box As New Rectangle(rc.X + ind - _tree.Indent + (_tree.Indent - 9) \ 2, rc.Y + (rc.Height - 9) \ 2, 8, 8)
                    g.FillRectangle(Brushes.White, box)
                    g.DrawRectangle(Pens.Gray, box)
                    g.DrawLine(Pens.Black, box.X + 2, box.Y + 4, box.X + 6, box.Y + 4)
                    If Not _rows(e.Row).OwnNode.Expanded Then g.DrawLine(Pens.Black, box.X + 4, box.Y + 2, box.X + 4, box.Y + 6)
                End If
                tx.X += ind : tx.Width -= ind
            End If
            If e.Image IsNot Nothing Then
                Dim im As Image = e.Image
                Dim right As Boolean = e.Col < _cols.Count AndAlso _cols(e.Col).ImageAlign = ImageAlignEnum.RightCenter
                g.DrawImage(im, If(right, tx.Right - im.Width - 1, tx.X + 1), tx.Y + (tx.Height - im.Height) \ 2, im.Width, im.Height)
                If Not right Then tx.X += im.Width + 2 : tx.Width -= im.Width + 2
            End If
            Dim v As Object = If(e.Row < _rows.Count AndAlso e.Col < _cols.Count, ValueOf(_rows(e.Row), _cols(e.Col)), Nothing)
            If TypeOf v Is Boolean AndAlso e.Row >= _rows.Fixed Then
                ControlPaint.DrawCheckBox(g, tx.X + (tx.Width - 13) \ 2, tx.Y + (tx.Height - 13) \ 2, 13, 13, If(CBool(v), ButtonState.Checked Or ButtonState.Flat, ButtonState.Flat))
            ElseIf e.Text <> "" Then
                Dim tf As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
                Dim align As TextAlignEnum = If(e.Col < _cols.Count, _cols(e.Col).TextAlign, TextAlignEnum.GeneralCenter)
                If align = TextAlignEnum.RightCenter OrElse (align = TextAlignEnum.GeneralCenter AndAlso e.Row >= _rows.Fixed AndAlso IsNumber(v)) Then tf = tf Or TextFormatFlags.Right
                If align = TextAlignEnum.CenterCenter OrElse (e.Row < _rows.Fixed AndAlso align = TextAlignEnum.GeneralCenter) Then tf = tf Or TextFormatFlags.HorizontalCenter
                tx.Inflate(-2, 0)
                TextRenderer.DrawText(g, e.Text, st.Font, tx, st.ForeColor, tf)
            End If
            ' The filter button and the sort mark at the right of the header.
            Dim filterable As Boolean = AllowFiltering AndAlso e.Row = 0 AndAlso e.Col >= _cols.Fixed
            If filterable Then
                Dim fx As Integer = rc.Right - 15, fy As Integer = rc.Y + rc.Height \ 2 - 2
                g.FillPolygon(If(_filters.ContainsKey(_cols(e.Col)), Brushes.Blue, Brushes.DarkGray), {New Point(fx, fy), New Point(fx + 9, fy), New Point(fx + 4, fy + 5)})
            End If
            If e.Row = 0 AndAlso ShowSort AndAlso e.Col = _sortCol AndAlso (_sortOrder And (SortFlags.Ascending Or SortFlags.Descending)) <> 0 Then
                Dim x As Integer = rc.Right - If(filterable, 26, 12), y As Integer = rc.Y + rc.Height \ 2
                Dim up As Boolean = (_sortOrder And SortFlags.Ascending) <> 0
                g.FillPolygon(Brushes.Gray, If(up, {New Point(x, y + 3), New Point(x + 8, y + 3), New Point(x + 4, y - 3)}, {New Point(x, y - 3), New Point(x + 8, y - 3), New Point(x + 4, y + 3)}))
            End If
        End Sub

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Byte
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _rows IsNot Nothing Then CalcLayout()
            Invalidate()
        End Sub
#End Region

#Region "Mouse and keyboard"
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim be As New BeforeMouseDownEventArgs(e)
            RaiseEvent BeforeMouseDown(Me, be)
            If Not be.Cancel AndAlso e.Button = MouseButtons.Left Then
                Focus()
                Dim ht As HitTestInfo = HitTest(e.X, e.Y)
                If ht.Row >= 0 AndAlso ht.Row < _rows.Fixed AndAlso ht.Column >= 0 Then
                    If AllowResizing <> AllowResizingEnum.None AndAlso e.X >= ColLeft(ht.Column) + _cols(ht.Column).WidthDisplay - 4 Then
                        _resizeCol = ht.Column
                    ElseIf AllowFiltering AndAlso ht.Type = HitTestTypeEnum.ColumnHeader AndAlso ht.Row = 0 AndAlso e.X >= ColLeft(ht.Column) + _cols(ht.Column).WidthDisplay - 16 Then
                        ShowFilterMenu(ht.Column)
                    ElseIf ht.Type = HitTestTypeEnum.ColumnHeader AndAlso AllowSorting <> AllowSortingEnum.None Then
                        Dim order As SortFlags = If((_cols(ht.Column).Sort And SortFlags.Ascending) <> 0, SortFlags.Descending, SortFlags.Ascending)
                        Dim se As New SortColEventArgs(ht.Column, order)
                        RaiseEvent BeforeSort(Me, se)
                        If Not se.Cancel Then
                            Sort(order, ht.Column)
                            RaiseEvent AfterSort(Me, se)
                        End If
                    End If
                ElseIf ht.Row >= _rows.Fixed Then
                    Dim rw As Row = _rows(ht.Row)
                    If rw.IsNode AndAlso ht.Column = _tree.Column AndAlso e.X < ColLeft(ht.Column) + TreeIndent(ht.Row) Then
                        rw.OwnNode.Expanded = Not rw.OwnNode.Expanded
                    ElseIf (ModifierKeys And Keys.Shift) <> 0 AndAlso _row >= _rows.Fixed Then
                        _rowSel = ht.Row : _colSel = Math.Max(ht.Column, _cols.Fixed)
                        Invalidate()
                        RaiseEvent SelChange(Me, EventArgs.Empty)
                    Else
                        [Select](ht.Row, Math.Max(ht.Column, _cols.Fixed))
                        _selecting = True
                    End If
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If _resizeCol >= 0 Then
                _cols(_resizeCol).Width = Math.Max(1, e.X - ColLeft(_resizeCol))
            ElseIf _selecting AndAlso e.Button = MouseButtons.Left Then
                Dim ht As HitTestInfo = HitTest(e.X, e.Y)
                If ht.Row >= _rows.Fixed AndAlso (ht.Row <> _rowSel OrElse ht.Column <> _colSel) Then
                    _rowSel = ht.Row : _colSel = Math.Max(ht.Column, _cols.Fixed)
                    Invalidate()
                    RaiseEvent SelChange(Me, EventArgs.Empty)
                End If
            ElseIf e.Button = MouseButtons.None Then
                Dim ht As HitTestInfo = HitTest(e.X, e.Y)
                Dim onEdge As Boolean = AllowResizing <> AllowResizingEnum.None AndAlso ht.Row >= 0 AndAlso ht.Row < _rows.Fixed AndAlso ht.Column >= 0 AndAlso e.X >= ColLeft(ht.Column) + _cols(ht.Column).WidthDisplay - 4
                Cursor = If(onEdge, Cursors.VSplit, Cursors.Default)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If _resizeCol >= 0 Then
                Dim c As Integer = _resizeCol
                _resizeCol = -1
                RaiseEvent AfterResizeColumn(Me, New RowColEventArgs(-1, c))
            End If
            _selecting = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            ScrollPosition = New Point(ScrollPosition.X, ScrollPosition.Y + Math.Sign(e.Delta) * 3 * _rows.DefaultSize)
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            CalcLayout()
            Dim page As Integer = Math.Max(1, (_viewH - _fixedH) \ Math.Max(1, _rows.DefaultSize))
            Dim r As Integer = _row, c As Integer = _col
            Select Case e.KeyCode
                Case Keys.Up : r = StepRow(_row, -1, 1)
                Case Keys.Down : r = StepRow(_row, 1, 1)
                Case Keys.PageUp : r = StepRow(_row, -1, page)
                Case Keys.PageDown : r = StepRow(_row, 1, page)
                Case Keys.Home : r = StepRow(_rows.Fixed - 1, 1, 1)
                Case Keys.End : r = StepRow(_rows.Count, -1, 1)
                Case Keys.Left : c = If(PrevCol(_col) >= 0, PrevCol(_col), _col)
                Case Keys.Right : c = If(NextCol(_col) >= 0, NextCol(_col), _col)
                Case Else
                    MyBase.OnKeyDown(e)
                    Return
            End Select
            If r <> _row OrElse c <> _col Then [Select](r, c)
            e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>The row n shown rows away in the direction, or the last shown one on the way.</summary>
        Private Function StepRow(from As Integer, dir As Integer, n As Integer) As Integer
            Dim found As Integer = If(from >= _rows.Fixed AndAlso from < _rows.Count, from, -1)
            Dim r As Integer = from + dir
            Do While r >= _rows.Fixed AndAlso r < _rows.Count AndAlso n > 0
                If _rowH(r) > 0 Then found = r : n -= 1
                r += dir
            Loop
            Return found
        End Function
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Invalidate()
        End Sub
    End Class
End Namespace

' Hosts a C1FlexGrid docked at the bottom of a PictureBox and paints a strip above it. Column
' headers the user drops into that strip become group buttons. A press on a header or a group
' button hands the column to the nested FieldDragger label. The label follows the mouse, asks
' UpdateInsertLocation for the drop marker, and on release calls FinishDragging to sort, group,
' ungroup or move the column. Group state lives in the ordered _groups list: UpdateGroups turns it
' into hidden leading columns, a sort, the tree column and count subtotals, and UpdateLayout sizes
' the strip from the group rectangles. A context menu and the Export overloads copy the grid into
' a hidden grid through XML and save it as Excel or CSV.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid

Imports AldaDex.Win.Controls.Forms

<System.ComponentModel.LicenseProvider(GetType(LicenseProvider))> _
Partial Public Class FlexGroupGrid
    Inherits PictureBox
    Implements ISupportInitialize

    ''' <summary>
    ''' Default text of GroupMessage and its designer default; it is painted centred in the strip
    ''' while no column is grouped.
    ''' </summary>
    Private Const GROUP_MSG As String = "グループ化するには、ここに列ヘッダをドラッグしてください。"

    'グリッド (データの表示は、このコントロールに対して行う)
    Private WithEvents _flex As C1FlexGrid

    'グループレベルのコレクション
    Private _groups As ArrayList
    '列のドラッグコントロール
    Private _dragger As FieldDragger
    'スタイルオブジェクト
    Private _styleGroup As CellStyle
    ''' <summary>
    ''' Style of the group strip, derived from the grid's EmptyArea style; OnPaint and UpdateObjects
    ''' read its colours and font.
    ''' </summary>
    Private _styleEmpty As CellStyle
    ''' <summary>
    ''' When False, UpdateLayout gives the grid the full client height, so the strip disappears.
    ''' </summary>
    Private _showGroups As Boolean
    ''' <summary>
    ''' True when the drop position last computed by UpdateInsertLocation is in the group strip,
    ''' False when it is in the grid header row; FinishDragging branches on it.
    ''' </summary>
    Private _insGroup As Boolean
    ''' <summary>
    ''' Set by FinishDragging so that the next UpdateGroups runs even when UpdateGroupNeeded finds
    ''' nothing changed.
    ''' </summary>
    Private _dirty As Boolean
    ''' <summary>
    ''' Target slot of the pending drop: an index into _groups when _insGroup is True, otherwise a
    ''' grid column index, and -1 when no target has been computed.
    ''' </summary>
    Private _insIndex As Integer
    ''' <summary>
    ''' Insertion marker area in owner client coordinates, painted with _bmpInsert while the dragger
    ''' is visible.
    ''' </summary>
    Private _insRect As Rectangle
    ''' <summary>
    ''' Marker position that was last invalidated, so UpdateInsertLocation repaints only when the
    ''' marker actually moves.
    ''' </summary>
    Private _insRectLast As Rectangle
    ''' <summary>
    ''' The brushes from here down are cached by UpdateObjects and rebuilt only when the matching
    ''' style colour changes.
    ''' </summary>
    Private _brBack As SolidBrush
    Private _brFore As SolidBrush
    Private _brGrp As SolidBrush
    Private _brBdr As SolidBrush
    ''' <summary>
    ''' Shared by all instances; while it is Nothing, the shared bitmaps have not been loaded yet.
    ''' </summary>
    Private Shared _sf As StringFormat
    Private _groupMessage As String
    ''' <summary>
    ''' Cancel result of the last BeforeDragColumn handler; FinishDragging abandons a drag when it
    ''' is True.
    ''' </summary>
    Private _dragCanceled As Boolean
    'イメージ
    Private Shared _bmpInsert As Bitmap
    Private Shared _bmpSortUp As Bitmap
    Private Shared _bmpSortDn As Bitmap
    'グループカラムの幅、各グループオブジェクト間の幅
    Private Const _MARGIN As Integer = 8
    '自動スクロール
    Private Const SCROLLSTEP As Integer = 15
    ''' <summary>
    ''' Pixels the mouse must move on either axis from the press point before a press on a header or
    ''' group button counts as a drag rather than a sort click.
    ''' </summary>
    Private Const DRAGTHRESHOLD As Integer = 8

    ''' <summary>
    ''' Builds the grid and the dragger, creates the named styles and the context menu, and wires
    ''' the grid events; only the first instance creates the shared bitmaps and string format.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '静的変数のイニシャライズ
        If _sf Is Nothing Then
            _sf = New StringFormat(StringFormat.GenericDefault)
            _sf.Alignment = StringAlignment.Center
            _sf.LineAlignment = StringAlignment.Center

            ' The insert marker uses white as its transparent colour, and the sort arrows use red.
            Dim insert As Bitmap = My.Resources.FlexGroupControlResource.InsertPoint
            insert.MakeTransparent(Color.White)
            _bmpInsert = insert

            Dim sortup As Bitmap = My.Resources.FlexGroupControlResource.SortUp
            sortup.MakeTransparent(Color.Red)
            _bmpSortUp = sortup

            Dim sortdn As Bitmap = My.Resources.FlexGroupControlResource.SortDn
            sortdn.MakeTransparent(Color.Red)
            _bmpSortDn = sortdn
        End If

        ' グリッドの初期化
        _flex = New C1FlexGrid()
        _flex.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        _flex.Size = New Size(10, 10)
        ' Docking at the bottom means UpdateLayout only has to set the height; the rest of the
        ' client area is the strip, and _flex.Top marks its lower edge.
        _flex.Dock = DockStyle.Bottom
        _flex.AllowEditing = False
        _flex.AllowFiltering = True
        _flex.AllowSorting = AllowSortingEnum.MultiColumn
        _flex.AllowMerging = AllowMergingEnum.Nodes
        ' Makes the fixed column as wide as a row is high.
        _flex.Cols(0).Width = _flex.Rows.DefaultSize
        _flex.ShowCursor = True
        _flex.ShowSortPosition = ShowSortPositionEnum.Separated
        _flex.Tree.Style = TreeStyleFlags.Symbols
        ' Owner drawing is what lets _flex_OwnerDrawCell paint the group borders and the indent
        ' fills.
        _flex.DrawMode = DrawModeEnum.OwnerDraw
        _flex.VisualStyle = VisualStyle.Office2010Blue
        _flex.Styles.Normal.Border.Direction = BorderDirEnum.Both

        ' グループスタイルオブジェクト
        _styleGroup = _flex.Styles.Add("Group", _flex.Styles.Fixed)
        ' 空の領域のスタイル オブジェクト
        _styleEmpty = _flex.Styles.Add("Empty", _flex.Styles.EmptyArea)
        ' The strip's colours come from this style, so colours set through StyleGroupArea recolour
        ' the strip on the next paint.
        _styleEmpty.BackColor = SystemColors.ControlDarkDark
        _styleEmpty.ForeColor = SystemColors.ControlLightLight
        ' グループ表示テキスト
        _groupMessage = GROUP_MSG

        ' グループを初期化。
        _groups = New ArrayList()
        _showGroups = True
        ' -1 means there is no drop target until UpdateInsertLocation runs.
        _insIndex = -1
        ' フィールドドラッガーの作成。
        _dragger = New FieldDragger(Me)
        ' The dragger's Click is raised again to users of this control as FieldDraggerClick.
        AddHandler _dragger.Click, New EventHandler(AddressOf FieldDragger_Click)
        ' Control 全体のレイアウト
        SuspendLayout()
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BackColor = SystemColors.ControlDark
        Me.ForeColor = SystemColors.ControlLightLight
        ' The dragger is added first, so it sits above the grid in z-order and stays visible while
        ' it moves over the header row.
        Me.Controls.AddRange(New Control() {_dragger, _flex})
        ResumeLayout(False)


        ' Field initializers run before the rest of this constructor, so _UseDefaultContextMenu is
        ' still True here and the menu is always built; the UseDefaultContextMenu setter later
        ' only attaches or detaches it.
        If _UseDefaultContextMenu = True Then

            Me._ctx = New System.Windows.Forms.ContextMenuStrip()
            Me._ctx.SuspendLayout()
            Me._ctsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
            Me._ctsmiExportToXLS = New System.Windows.Forms.ToolStripMenuItem()
            Me._ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
            Me._ctsmiExpandGroup = New System.Windows.Forms.ToolStripMenuItem()
            Me._ctsmiCollapsGroup = New System.Windows.Forms.ToolStripMenuItem()
            Me._ctsmiResetGroup = New System.Windows.Forms.ToolStripMenuItem()
            Me._ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
            Me._ctsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
            '
            '_ctx
            '
            Me._ctx.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._ctsmiCopy, Me._ctsmiExportToXLS, Me._ToolStripSeparator2, Me._ctsmiExpandGroup, Me._ctsmiCollapsGroup, Me._ctsmiResetGroup, Me._ToolStripSeparator3, Me._ctsmiRefresh})
            '
            '_ctsmiCopy
            '
            Me._ctsmiCopy.Name = "_ctsmiCopy"
            Me._ctsmiCopy.Size = New System.Drawing.Size(196, 22)
            Me._ctsmiCopy.Text = "コピー(&C)"
            Me._ctsmiCopy.Image = My.Resources.FlexGroupControlResource.Copy
            Me._ctsmiCopy.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C
            Me._ctsmiCopy.ShowShortcutKeys = True
            AddHandler _ctsmiCopy.Click, AddressOf _ctsmiCopy_Click
            '
            '_ctsmiExportToXLS
            '
            Me._ctsmiExportToXLS.Name = "_ctsmiExportToXLS"
            Me._ctsmiExportToXLS.Size = New System.Drawing.Size(196, 22)
            Me._ctsmiExportToXLS.Text = "エクスポート..."
            Me._ctsmiExportToXLS.Image = My.Resources.FlexGroupControlResource.ExportData
            Me._ctsmiExportToXLS.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S
            Me._ctsmiExportToXLS.ShowShortcutKeys = True
            AddHandler _ctsmiExportToXLS.Click, AddressOf _ctsmiExportToXLS_Click
            '
            '_ToolStripSeparator2
            '
            Me._ToolStripSeparator2.Name = "_ToolStripSeparator2"
            Me._ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
            '
            '_ctsmiExpandGroup
            '
            Me._ctsmiExpandGroup.Name = "_ctsmiExpandGroup"
            Me._ctsmiExpandGroup.Size = New System.Drawing.Size(196, 22)
            Me._ctsmiExpandGroup.Text = "全てのグループを展開"
            Me._ctsmiExpandGroup.Image = My.Resources.FlexGroupControlResource.Expand
            AddHandler Me._ctsmiExpandGroup.Click, AddressOf _ctsmiExpandGroup_Click
            '
            '_ctsmiCollapsGroup
            '
            Me._ctsmiCollapsGroup.Name = "_ctsmiCollapsGroup"
            Me._ctsmiCollapsGroup.Size = New System.Drawing.Size(196, 22)
            Me._ctsmiCollapsGroup.Text = "全てのグループを折りたたむ"
            Me._ctsmiCollapsGroup.Image = My.Resources.FlexGroupControlResource.Collaps
            AddHandler Me._ctsmiCollapsGroup.Click, AddressOf _ctsmiCollapsGroup_Click
            '
            '_ctsmiResetGroup
            '
            Me._ctsmiResetGroup.Name = "_ctsmiResetGroup"
            Me._ctsmiResetGroup.Size = New System.Drawing.Size(196, 22)
            Me._ctsmiResetGroup.Text = "グループ化を解除"
            Me._ctsmiResetGroup.Image = My.Resources.FlexGroupControlResource.StopGrouping
            AddHandler _ctsmiResetGroup.Click, AddressOf _ctsmiResetGroup_Click
            '
            '_ToolStripSeparator3
            '
            Me._ToolStripSeparator3.Name = "_ToolStripSeparator3"
            Me._ToolStripSeparator3.Size = New System.Drawing.Size(193, 6)
            '
            '_ctsmiRefresh
            '
            Me._ctsmiRefresh.Name = "_ctsmiRefresh"
            Me._ctsmiRefresh.Size = New System.Drawing.Size(196, 22)
            Me._ctsmiRefresh.Text = "再表示(&R)"
            Me._ctsmiRefresh.Image = My.Resources.FlexGroupControlResource.GenerateTable_317
            Me._ctsmiRefresh.ShowShortcutKeys = True
            Me._ctsmiRefresh.ShortcutKeys = Keys.F5
            AddHandler Me._ctsmiRefresh.Click, AddressOf _ctsmiRefresh_Click

            Me._ctx.ResumeLayout(False)

            ' The menu is attached to the inner grid, which is also where the overridden
            ' ContextMenuStrip property stores it.
            _flex.ContextMenuStrip = Me._ctx

        End If
        ' These grid events are wired by hand and raised again as this control's own events; the
        ' other grid events use Handles clauses.
        AddHandler _flex.DataSourceChanged, AddressOf _flex_DataSourceChanged
        AddHandler _flex.AfterDragColumn, AddressOf _flex_AfterDragColumn
        AddHandler _flex.AfterSort, AddressOf _flex_AfterSort
        AddHandler _flex.AfterFilter, AddressOf _flex_AfterFilter
        AddHandler _flex.BeforeDragColumn, AddressOf _flex_BeforeDragColumn
        AddHandler _flex.BeforeSort, AddressOf _flex_BeforeSort
        AddHandler _flex.BeforeFilter, AddressOf _flex_BeforeFilter

    End Sub

    Private Sub _ctsmiAggregateType_Sum_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Percent_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Count_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_CountDistinct_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Average_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Max_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Min_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Std_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_Var_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_StdPop_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub _ctsmiAggregateType_VarPop_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds one count subtotal per group level, so that each group value gets a tree node row;
    ''' does nothing when there are no groups.
    ''' </summary>
    Private Sub UpdateSubtotal()

        If _groups.Count = 0 Then
            Return
        End If

        ' remove all existing subtotals
        _flex.Subtotal(AggregateEnum.Clear)
        Dim cols As ColumnCollection = _flex.Cols
        For level As Integer = 0 To _groups.Count - 1
            ' UpdateGroups has already moved the groups to the leading non-fixed columns in
            ' _groups order, so level N groups on column Fixed + N. With one fixed column and the
            ' groups Region and City, level 0 uses column 1 and level 1 uses column 2.
            Dim col As Integer = level + cols.Fixed
            ' Node caption such as "Region: {0}", where the grid fills {0} with the group value.
            Dim cpt As String = cols(col).Caption & ": {0}"
            _flex.Subtotal(AggregateEnum.Count, level, col, 0, cpt)
        Next

    End Sub

    ''' <summary>
    ''' Resets the cancel flag, lets subscribers veto the drag, then keeps their answer for
    ''' FinishDragging. FieldDragger calls this on every drag move, in addition to the grid raising
    ''' it.
    ''' </summary>
    Private Sub _flex_BeforeDragColumn(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs)

        _dragCanceled = False
        RaiseEvent BeforeDragColumn(sender, e)
        _dragCanceled = e.Cancel

    End Sub

    Private Sub _flex_AfterDragColumn(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs)

        RaiseEvent AfterDragColumn(sender, e)

    End Sub

    ''' <summary>
    ''' Forwarded unchanged; FieldDragger also calls this before a click sort, so listeners see the
    ''' sort start.
    ''' </summary>
    Private Sub _flex_BeforeSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs)

        RaiseEvent BeforeSort(sender, e)

    End Sub

    Private Sub _flex_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs)

        RaiseEvent AfterSort(sender, e)

    End Sub

    Private Sub _flex_BeforeFilter(sender As Object, e As System.ComponentModel.CancelEventArgs)

        RaiseEvent BeforeFilter(sender, e)

    End Sub

    Private Sub _flex_AfterFilter(sender As Object, e As EventArgs)

        RaiseEvent AfterFilter(sender, e)

    End Sub

    ''' <summary>
    ''' The grid's events are raised again under these names, and FieldDragger and FinishDragging
    ''' also raise them for drags and sorts done through the dragger.
    ''' </summary>
    Public Event BeforeDragColumn(ByVal sender As Object, ByVal e As DragRowColEventArgs)
    Public Event AfterDragColumn(ByVal sender As Object, ByVal e As DragRowColEventArgs)

    Public Event BeforeSort(ByVal sender As Object, ByVal e As SortColEventArgs)
    Public Event AfterSort(ByVal sender As Object, ByVal e As SortColEventArgs)

    Public Event BeforeFilter(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event AfterFilter(ByVal sender As Object, ByVal e As EventArgs)


    ''' <summary>
    ''' True only while UpdateGroups runs its sort, so that events raised by that sort cannot enter
    ''' UpdateGroups again.
    ''' </summary>
    Private _sorting As Boolean = False

    ' define 'GroupsUpdated' event
    Public Event GroupsUpdated As SortColEventHandler

    ' ISupportInitialize implementation
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit

        _flex.BeginInit()

    End Sub
    ''' <summary>
    ''' After the grid finishes initializing, the named styles are looked up again, so the style
    ''' fields refer to the styles the grid now holds.
    ''' </summary>
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit

        _flex.EndInit()
        _styleGroup = _flex.Styles("Group")
        _styleEmpty = _flex.Styles("Empty")
        _flex.Visible = True

    End Sub

    Private _UseDefaultContextMenu As Boolean = True

    Public Property UseDefaultContextMenu As Boolean
        Get
            Return _UseDefaultContextMenu
        End Get
        Set(value As Boolean)
            ' True reattaches the menu built in the constructor; False leaves the grid with no
            ' context menu.
            _UseDefaultContextMenu = value
            If value Then
                ContextMenuStrip = _ctx
                Return
            End If
            ContextMenuStrip = Nothing
        End Set
    End Property

    Public ReadOnly Property GroupsCount As Integer
        Get
            ' Returns zero when the group list is Nothing.
            If IsNothing(_groups) Then
                Return 0
            Else
                Return _groups.Count
            End If
        End Get
    End Property

    ''' <summary>
    ''' Stored on the inner grid, so a right click over the grid opens the menu; the strip itself
    ''' gets no menu from this property.
    ''' </summary>
    Public Overrides Property ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
        Get
            Return _flex.ContextMenuStrip
        End Get
        Set(value As System.Windows.Forms.ContextMenuStrip)
            _flex.ContextMenuStrip = value
        End Set
    End Property

    Private WithEvents _ctx As System.Windows.Forms.ContextMenuStrip
    Private WithEvents _ctsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _ctsmiExportToXLS As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents _ctsmiExpandGroup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _ctsmiCollapsGroup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _ctsmiResetGroup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents _ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents _ctsmiRefresh As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Clears the grouping, then rebinds the same data source by setting it to Nothing and back,
    ''' which makes the grid reload its rows and columns; _flex_DataSourceChanged runs on the
    ''' rebind.
    ''' </summary>
    Public Overrides Sub Refresh()

        Call ResetGroup()

        Cursor.Current = Cursors.WaitCursor

        Dim ds As Object = _flex.DataSource
        _flex.DataSource = Nothing

        _flex.DataSource = ds

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Setting Groups to an empty string shows the grouped columns again and empties _groups; the
    ''' tree and the subtotal rows are then removed as well.
    ''' </summary>
    Public Sub ResetGroup()

        Cursor.Current = Cursors.WaitCursor

        Me.Groups = ""
        _flex.Tree.Clear()
        _flex.Subtotal(AggregateEnum.Clear)

        Cursor.Current = Cursors.Default

    End Sub

    ' get the underlying flex
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Grid() As C1FlexGrid
        Get
            Return _flex
        End Get
    End Property
    ' show/hide group area
    Public Property ShowGroups() As Boolean
        Get
            Return _showGroups
        End Get
        Set(value As Boolean)
            ' Resizes the grid at once, so the strip appears or disappears immediately.
            _showGroups = value
            UpdateLayout()
        End Set
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property StyleGroupRows() As CellStyle
        Get
            Return _styleGroup
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property StyleGroupArea() As CellStyle
        Get
            Return _styleEmpty
        End Get
    End Property

    <Description("Gets or sets the message shown in the empty group area."), DefaultValue(GROUP_MSG)> _
    Public Property GroupMessage() As String
        Get
            Return _groupMessage
        End Get
        Set(value As String)
            _groupMessage = value
            ' Repaints the strip so the new message shows immediately.
            Me.Invalidate()
        End Set
    End Property

    ' property with list of groups (names separated by commas)
    <Description("Gets or sets a comma-delimited list of the groups (by column name)."), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property Groups() As String
        Get
            ' Builds the comma list from column names in group order, for example "Region, City";
            ' the result is empty when nothing is grouped.
            Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()
            For Each col As Column In _groups
                If (sb.Length > 0) Then
                    sb.Append(", ")
                End If
                sb.Append(col.Name)
            Next
            Return sb.ToString()
        End Get
        Set(value As String)
            ' Redraw stays off while the groups are replaced, so the intermediate states are not
            ' painted.
            _flex.Redraw = False

            Dim col As Column
            For Each col In _groups
                ' Grouped columns are hidden, so they are shown again before the list is replaced.
                col.Visible = True
            Next
            _groups.Clear()
            If value.Length > 0 Then
                ' Each name is trimmed, so "Region, City" and "Region,City" give the same groups;
                ' names the grid cannot resolve are skipped.
                Dim parts As String() = value.Split({","c})
                For Each cname As String In parts
                    col = _flex.Cols(cname.Trim())
                    If Not IsNothing(col) Then
                        _groups.Add(col)
                    End If
                Next
            End If
            ' UpdateGroups applies the new list, and UpdateLayout sizes the strip for it.
            UpdateGroups()
            UpdateLayout()
            _flex.Redraw = True
        End Set

    End Property

    ''' <summary>
    ''' Hidden from the designer and from IntelliSense, because the control paints its own content.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Overloads Property Image() As Image
        Get
            Return MyBase.Image
        End Get
        Set(value As Image)
            MyBase.Image = value
        End Set
    End Property

    Protected Overrides Sub OnResize(e As System.EventArgs)
        UpdateLayout()
        MyBase.OnResize(e)
    End Sub
    ''' <summary>
    ''' A left press on a group button starts dragging that group, using the button rectangle as the
    ''' dragger's start area; presses anywhere else go to the base class.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(e As System.Windows.Forms.MouseEventArgs)
        If (e.Button And MouseButtons.Left) <> 0 Then
            Dim i As Integer = 0
            Do While (i < _groups.Count)
                Dim rc As Rectangle = GetGroupRectangle(i)
                If rc.Contains(e.X, e.Y) Then
                    _dragger.StartDragging(CType(_groups(i), Column), rc)
                    Return
                End If
                i += 1
            Loop
        End If
        MyBase.OnMouseDown(e)
    End Sub
    ''' <summary>
    ''' Paints the region above the grid: the prompt when no group exists, otherwise one button per
    ''' group laid out by GetGroupRectangle, plus the insertion marker during a drag.
    ''' </summary>
    Protected Overrides Sub OnPaint(pe As System.Windows.Forms.PaintEventArgs)

        ' Brushes are refreshed first, so style changes made since the last paint show up.
        UpdateObjects()
        Dim g As Graphics = pe.Graphics
        Dim rc As Rectangle = Me.ClientRectangle
        ' The grid is docked at the bottom, so its Top equals the strip's height.
        rc.Height = _flex.Top

        g.FillRectangle(_brBack, rc)
        If _groups.Count = 0 Then
            g.DrawString(_groupMessage, _styleEmpty.Font, _brFore, ToRCF(rc), _sf)

        Else
            Dim i As Integer = 0
            Do While (i < _groups.Count)
                rc = GetGroupRectangle(i)
                PaintGroup(g, rc, CType(_groups(i), Column))
                i += 1
            Loop
        End If

        ' The dragger is visible only during a press or a drag, so the marker appears only then.
        If _dragger.Visible Then
            DrawImageCentered(g, _bmpInsert, _insRect)
        End If

    End Sub


    ''' <summary>
    ''' Keeps each brush until its style colour changes; both OnPaint and _flex_OwnerDrawCell call
    ''' this before drawing.
    ''' </summary>
    Public Sub UpdateObjects()

        Dim cr As Color

        cr = _styleEmpty.BackColor
        If (_brBack Is Nothing) OrElse (Not _brBack.Color.Equals(cr)) Then
            _brBack = New SolidBrush(cr)
        End If

        cr = _styleEmpty.ForeColor
        If (_brFore Is Nothing) OrElse (Not _brFore.Color.Equals(cr)) Then
            _brFore = New SolidBrush(cr)

        End If
        cr = _styleGroup.BackColor
        If (_brGrp Is Nothing) OrElse (Not _brGrp.Color.Equals(cr)) Then
            _brGrp = New SolidBrush(cr)

        End If
        cr = _styleGroup.Border.Color
        If (_brBdr Is Nothing) OrElse (Not _brBdr.Color.Equals(cr)) Then
            _brBdr = New SolidBrush(cr)

        End If

    End Sub

    ''' <summary>
    ''' Any key press hides the dragger and repaints to remove the marker; FinishDragging is not
    ''' called, so the grouping does not change.
    ''' </summary>
    Private Sub _flex_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _flex.KeyPress
        If _dragger.Visible Then
            _dragger.Visible = False
            Me.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Takes over left presses on header cells of non-fixed columns: the grid's own handling is
    ''' cancelled and the column goes to the dragger, which turns the press into either a sort click
    ''' or a drag.
    ''' </summary>
    Private Sub _flex_BeforeMouseDown(sender As Object, e As BeforeMouseDownEventArgs) Handles _flex.BeforeMouseDown
        If (e.Button And MouseButtons.Left) <> 0 Then
            Dim hti As HitTestInfo = _flex.HitTest(e.X, e.Y)
            If hti.Type = HitTestTypeEnum.ColumnHeader Then
                Dim cols As ColumnCollection = _flex.Cols
                If hti.Column >= cols.Fixed AndAlso hti.Row <= 0 Then
                    e.Cancel = True
                    ' Dragging starts only while more than one ungrouped data column would remain.
                    ' With one fixed column and five data columns, headers respond while fewer
                    ' than four columns are grouped; at four groups, header presses are cancelled
                    ' and do nothing.
                    If _groups.Count < ((cols.Count - cols.Fixed) - 1) Then
                        _dragger.StartDragging(cols(hti.Column))
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Group button widths follow column widths, so a column resize lays out the strip again.
    ''' </summary>
    Private Sub _flex_AfterResizeColumn(sender As Object, e As RowColEventArgs) Handles _flex.AfterResizeColumn
        UpdateLayout()
    End Sub

    ''' <summary>
    ''' Draws the tree column only when groups exist. Node rows get the group style and border
    ''' lines; data rows get a group-coloured band across their indent and one vertical line per
    ''' level, so the rows appear boxed by group.
    ''' </summary>
    Private Sub _flex_OwnerDrawCell(sender As Object, e As OwnerDrawCellEventArgs) Handles _flex.OwnerDrawCell
        If Not IsNothing(_flex) AndAlso _
           Not IsNothing(_groups) AndAlso _
           Not IsNothing(_styleGroup) AndAlso _
           (_groups.Count <> 0) AndAlso _
           e.Col = Me._flex.Tree.Column AndAlso _
           (e.Row >= _flex.Rows.Fixed) Then

            Me.UpdateObjects()

            Dim row As Row = _flex.Rows(e.Row)
            If Not IsNothing(row.Node) Then

                Dim indent As Integer = _flex.Tree.Indent
                ' Adding the horizontal scroll position keeps the lines aligned with the indent
                ' while the grid scrolls.
                Dim offset As Integer = _flex.ScrollPosition.X
                Dim level As Integer = row.Node.Level

                If row.IsNode Then

                    '
                    ' データ行のスタイルを読み込みます。
                    '
                    e.Style = _styleGroup
                    e.DrawCell(DrawCellFlags.Background Or DrawCellFlags.Content)
                    '
                    ' 行の上端に、必要に応じて枠線をつけます。
                    ' (行に展開記号がついていない場合、もしくは
                    ' 前の行に展開記号がついている場合)。
                    '
                    If level = 0 OrElse Not _flex.Rows(e.Row - 1).IsNode Then
                        Dim rc As Rectangle = e.Bounds
                        ' Starts the line at the node's own indent, so with an indent of 16 a
                        ' level-1 line begins 16 pixels in and runs to the cell's right edge.
                        OffsetLeft(rc, level * indent + offset)
                        rc.Height = 1
                        ' The size and Graphics checks skip any line that the offset has pushed to
                        ' zero or negative width.
                        If rc.Width > 0 AndAlso rc.Height > 0 AndAlso Not IsNothing(e.Graphics) Then

                            e.Graphics.FillRectangle(_brBdr, rc)
                        End If
                    End If
                    '
                    ' 行の下端に、必要に応じて枠線をつける
                    ' (展開されている場合)
                    ' 
                    If row.Node.Expanded Then
                        Dim rc As Rectangle = e.Bounds
                        ' The bottom line starts one indent further in than the top line, under
                        ' the node's children: 32 pixels in for level 1 with an indent of 16.
                        OffsetLeft(rc, (level + 1) * indent + offset)
                        rc.Y = rc.Bottom - 1
                        rc.Height = 1
                        If rc.Width > 0 AndAlso rc.Height > 0 AndAlso Not IsNothing(e.Graphics) Then
                            e.Graphics.FillRectangle(_brBdr, rc)
                        End If
                    End If
                    '
                    ' 各レベルの垂直枠線を引きます。
                    ' 
                    Dim rcn As Rectangle
                    rcn = e.Bounds
                    ' 
                    ' 行の左側にある垂直枠線からはじめます。
                    ' 
                    rcn.X += offset
                    rcn.Width = 1
                    ' Draws level + 1 one-pixel vertical lines, one indent apart, starting at the
                    ' cell's scrolled left edge.
                    For lev As Integer = 0 To level
                        If rcn.Width > 0 AndAlso rcn.Height > 0 AndAlso Not IsNothing(e.Graphics) Then
                            e.Graphics.FillRectangle(_brBdr, rcn)
                        End If
                        rcn.Offset(indent, 0)
                    Next

                Else
                    ' Data rows keep their normal look; only the indent band and the lines are
                    ' drawn on top.
                    e.DrawCell()

                    Dim rc As Rectangle = e.Bounds
                    ' The band covers every level up to the row's node plus one, for example 48
                    ' pixels for level 2 with an indent of 16.
                    rc.Width = (level + 1) * indent
                    If rc.Width > 0 AndAlso rc.Height > 0 AndAlso Not IsNothing(e.Graphics) Then
                        e.Graphics.FillRectangle(_brGrp, rc)
                    End If

                    rc = e.Bounds
                    rc.Width = 1
                    ' Data rows get level + 2 lines, one more than their node row, so the last
                    ' line closes the band on its right edge.
                    For lev As Integer = 0 To level + 1
                        If rc.Width > 0 AndAlso rc.Height > 0 AndAlso Not IsNothing(e.Graphics) Then
                            e.Graphics.FillRectangle(_brBdr, rc)
                        End If
                        rc.Offset(indent, 0)
                    Next

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the left edge right by x while keeping the right edge; X 0 with width 100 and x = 32
    ''' gives X 32 with width 68.
    ''' </summary>
    Public Sub OffsetLeft(ByRef rc As Rectangle, x As Integer)
        rc.X += x
        rc.Width -= x
    End Sub

    ''' <summary>
    ''' A reset of the bound list, such as a rebind, applies the groups again to the new rows.
    ''' </summary>
    Private Sub _flex_DataChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles _flex.AfterDataRefresh
        If e.ListChangedType = ListChangedType.Reset Then
            UpdateGroups()
        End If
    End Sub
    ''' <summary>
    ''' Layout changes such as resized or moved columns can change the group buttons, so the strip
    ''' is repainted.
    ''' </summary>
    Private Sub _flex_GridChanged(sender As Object, e As C1.Win.C1FlexGrid.GridChangedEventArgs) Handles _flex.GridChanged
        If e.GridChangedType = GridChangedTypeEnum.LayoutChanged Then
            Me.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' レイアウト作成
    ''' </summary>
    Public Sub UpdateLayout()

        ' The strip height is the bottom of the last group button plus a margin, or two row
        ' heights for the prompt when there are no groups, or zero when the strip is hidden. With
        ' a row height of 20 and two groups, the last button ends at 38, giving 46.
        Dim h As Integer = 0
        If _showGroups Then
            If _groups.Count > 0 Then
                h = GetGroupRectangle(_groups.Count - 1).Bottom + _MARGIN
            Else
                h = 2 * _flex.Rows.DefaultSize
            End If
        End If

        _flex.Height = Me.ClientRectangle.Height - h

        Me.Invalidate()

        ' UpdateGroups returns early unless _dirty is set or UpdateGroupNeeded reports a change.
        UpdateGroups()

    End Sub

    ''' <summary>
    ''' Reports whether the grid no longer matches _groups. It also repairs group entries whose
    ''' column objects have been replaced, as after a rebind, by looking them up again by name.
    ''' </summary>
    Public Function UpdateGroupNeeded() As Boolean

        Dim ret As Boolean

        Dim i As Integer
        For i = 0 To _groups.Count - 1
            Dim col As Column = _groups(i)
            ' A negative Index marks a column object that is no longer in the grid. If no column
            ' of that name exists, all grouping is dropped and an update is requested.
            If (col.Index < 0) Then
                If (_flex.Cols.Contains(col.Name)) Then
                    _groups(i) = _flex.Cols(col.Name)
                Else
                    _groups.Clear()
                    ret = True
                    Return ret
                End If
            End If
        Next

        Dim cols As ColumnCollection = _flex.Cols
        Dim ifix As Integer = cols.Fixed

        For i = 0 To _groups.Count - 1
            ' Group N must be the hidden column at Fixed + N; a visible column there, or a
            ' different column, means the groups have to be applied again.
            Dim col As Column = cols(i + ifix)
            If ((col.Visible) OrElse Not _groups(i).Equals(col)) Then
                ret = True
                Return ret
            End If
        Next

        Dim j As Integer = cols.Fixed + _groups.Count
        For i = j To cols.Count - 1
            If Not cols(i).Visible Then
                ret = True
                Exit For
            End If
            ret = False
            Exit For
        Next
        Return ret

    End Function
    ' update the groups (i.e. apply sort and subtotals as required)
    Public Sub UpdateGroups()

        ' prevent re-entrancy on sort/delete
        If _sorting Then
            Return
        End If

        ' skip if parameters haven't changed
        If (_dirty = False AndAlso UpdateGroupNeeded() = False) Then
            ' _dirty forces the update after a drag even when the column layout already looks
            ' grouped.
            Return
        End If

        ' speed up scrolling
        _flex.Redraw = False
        ' Old subtotal rows are removed before the columns are moved and sorted.
        _flex.Subtotal(AggregateEnum.Clear)

        ' move groups to top of grid so normal view is readable as groups change
        ' start with last group so they appear in the same order
        Dim cols As ColumnCollection = _flex.Cols
        Dim ifix As Integer = cols.Fixed

        For Each col As Column In _groups
            ' Each group column is hidden and moved to the next leading slot in list order, so the
            ' first group ends at Fixed, the second at Fixed + 1, and so on.
            col.Visible = False
            cols.Move(col.Index, ifix)
            ifix += 1
            ' A column with neither sort bit set gets Ascending, because the sort below uses each
            ' column's own direction.
            If ((CInt(col.Sort) And 3) = 0) Then
                col.Sort = SortFlags.Ascending
            End If
        Next

        ' Every column after the group columns is shown again, which restores a column that was
        ' just removed from the groups.
        For i As Integer = ifix To cols.Count - 1
            cols(i).Visible = True
        Next

        ' sort by group columns (this will update the Tree property)
        _sorting = True
        ' Sorts by each column's own flags over the columns from Fixed to _groups.Count; with one
        ' fixed column and two groups that range is columns 1 to 2, the group columns.
        _flex.Sort(SortFlags.UseColSort, cols.Fixed, _groups.Count)
        _sorting = False

        ' set tree column (immediately to the right of the last group column)
        _flex.Tree.Column = cols.Fixed + _groups.Count
        ' The tree column is the first visible data column, aligned left so node captions and
        ' indentation read from the left.
        _flex.Cols(_flex.Tree.Column).TextAlign = TextAlignEnum.LeftCenter

        ' update subtotals on the groups
        UpdateSubtotal()

        ' done updating
        _dirty = False
        _flex.Redraw = True

        ' notify owner (used to write changes to data table)
        RaiseEvent GroupsUpdated(Me, New SortColEventArgs(_groups.Count, SortFlags.None))

    End Sub

    ''' <summary>
    ''' Works out where a drop at the current mouse position would land and sets _insGroup,
    ''' _insIndex and _insRect; FieldDragger calls this on every move.
    ''' </summary>
    Public Sub UpdateInsertLocation()


        Dim pt As Point = PointToClient(MousePosition)
        _insRect = Rectangle.Empty
        _insIndex = -1
        ' A mouse above the grid's top is in the strip. The target is the first group whose
        ' horizontal midpoint lies right of the mouse, or the end of the list if there is none.
        If pt.Y < _flex.Top Then

            Dim _insCol As Integer = _groups.Count
            For i As Integer = 0 To _groups.Count - 1

                Dim rc As Rectangle = GetGroupRectangle(i)
                ' Example: buttons at X 8 with width 100 (midpoint 58) and at X 116 with width 80
                ' (midpoint 156); a mouse at X 120 picks slot 1.
                If (rc.X + (rc.Width / 2)) > pt.X Then
                    _insCol = i
                    Exit For
                End If

            Next
            _insGroup = True
            _insIndex = _insCol
            If (_insCol < _groups.Count) Then
                _insRect = GetGroupRectangle(_insCol)
                ' The marker sits in the margin just left of the target button.
                _insRect.X -= _MARGIN

            Else
                ' At the end of the list the marker goes after the last button. With no groups,
                ' GetGroupRectangle(-1) returns a zero-width rectangle at the margin, so the
                ' marker lands at X 8.
                _insRect = GetGroupRectangle((_groups.Count - 1))
                _insRect.X = _insRect.Right

            End If
            ' Between two buttons the marker is stretched upward by half a row, so it spans the
            ' step between the staggered buttons.
            If _insCol > 0 AndAlso _insCol < _groups.Count Then
                _insRect.Y = CInt(_insRect.Y - _insRect.Height / 2)
                _insRect.Height = CInt(_insRect.Height + _insRect.Height / 2)
            End If
            _insRect.Width = _MARGIN
        Else
            ' Over the grid, the target is the first non-fixed header whose midpoint lies right of
            ' the mouse, or Cols.Count to append after the last column.
            Dim j As Integer = _flex.Cols.Count
            Dim i As Integer = _flex.Cols.Fixed
            Do While (i <= (_flex.Cols.Count - 1))
                Dim rc As Rectangle = _flex.GetCellRect(0, i, False)
                If (rc.X + (rc.Width / 2)) > pt.X Then
                    j = i
                    Exit Do
                End If
                i += 1
            Loop
            _insGroup = (False)
            _insIndex = (j)
            If (j < _flex.Cols.Count) Then
                _insRect = _flex.GetCellRect(0, j, False)
                _insRect.Width = 0
            Else
                _insRect = _flex.GetCellRect(0, j - 1, False)
                _insRect.X = _insRect.Right
                _insRect.Width = 0
            End If
            ' The zero-width line becomes an 8-pixel-wide marker that overlaps the header by 5
            ' pixels above and below; it is then shifted down by the grid's top into owner
            ' coordinates.
            _insRect.Inflate(4, 5)
            _insRect.Offset(0, _flex.Top)
        End If
        If (Not _insRect.Equals(_insRectLast)) Then
            ' Repaints only when the marker has moved, so a mouse move that keeps the same target
            ' causes no repaint.
            Me.Invalidate()
            _insRectLast = _insRect
        End If
    End Sub
    ' finish grouping/ungrouping/sorting
    Public Sub FinishDragging(ByVal col As Column, ByVal dragged As Boolean)

        ' A release without a drag is a header click: the column's sort direction flips, and a
        ' column with no direction becomes Ascending.
        If (dragged = False) Then
            ' Bit value 1 is the direction that PaintGroup shows with the up arrow.
            If (CInt(col.Sort) And 1) <> 0 Then
                col.Sort = SortFlags.Descending
            Else
                col.Sort = SortFlags.Ascending
            End If

            ' An ungrouped column is sorted directly when there are no groups or no data source,
            ' and the method returns. Otherwise the new direction is applied by grouping again
            ' below.
            If Not _groups.Contains(col) Then

                If _groups.Count = 0 OrElse (_flex.DataSource Is Nothing) Then
                    _flex.Sort(col.Sort, col.Index)
                    RaiseEvent AfterSort(_flex, New SortColEventArgs(col.Index, col.Sort))
                    Return
                End If

            End If

        Else

            ' A BeforeDragColumn handler cancelled the drag, so only the marker is cleared.
            If _dragCanceled Then
                Me.Invalidate()
                Return
            End If

            If _insGroup Then

                ' Neither grouping nor column moves happen when the grid disallows dragging.
                If Grid.AllowDragging = AllowDraggingEnum.None Then
                    Return
                End If

                ' The column is inserted at the target slot first; if it was already grouped, its
                ' older entry is then removed, which moves a group within the strip.
                _groups.Insert(_insIndex, col)

                For i As Integer = 0 To _groups.Count - 1
                    If (i <> _insIndex) AndAlso _groups.Item(i).Equals(col) Then
                        _groups.RemoveAt(i)
                        With _flex.Cols(_flex.Tree.Column)
                            .Width += _flex.Rows.DefaultSize
                        End With
                        Exit For
                    Else
                        col.Visible = False
                    End If

                Next


            Else

                If Grid.AllowDragging = AllowDraggingEnum.None Then
                    Return
                End If
                ' The column was dropped on the header row: it moves to the target and leaves the
                ' groups if it was one.
                Dim i1 As Integer = col.Index
                Dim i2 As Integer = _insIndex

                ' Removing the column first shifts later columns left by one, so a column at 3
                ' dropped before column 6 ends at 5.
                If i2 > i1 Then
                    i2 -= 1
                End If
                _flex.Cols.Move(i1, i2)
                col.Visible = True
                If _groups.Contains(col) Then
                    _groups.Remove(col)
                End If
            End If
        End If

        ' Makes UpdateGroups, reached through UpdateLayout, apply the layout again.
        _dirty = True
        UpdateLayout()

        ' Listeners hear a drag as AfterDragColumn with the drop target, and a click as AfterSort.
        If dragged Then
            RaiseEvent AfterDragColumn(_flex, New DragRowColEventArgs(0, col.Index, _insIndex))
        Else
            RaiseEvent AfterSort(_flex, New SortColEventArgs(col.Index, col.Sort))
        End If

    End Sub
    ''' <summary>
    ''' Lays group buttons out left to right as a descending staircase: each starts after the
    ''' previous width plus the margin and half a row lower. With a row height of 20 and widths 100
    ''' and 80, group 0 is (8, 8, 100, 20) and group 1 is (116, 18, 80, 20). An index outside the
    ''' list gives zero width.
    ''' </summary>
    Public Function GetGroupRectangle(index As Integer) As Rectangle
        Dim rc As Rectangle = New Rectangle(_MARGIN, _MARGIN, 0, _flex.Rows.DefaultSize)
        Dim width As Integer
        If (index > -1) AndAlso (index < _groups.Count) Then
            width = CInt(_groups(index).Width)
            ' A negative column width means the grid default applies, so the default column size
            ' is used instead.
            If (width < 0) Then
                width = Me.Grid.Cols.DefaultSize
            End If
            rc.Width = width
        End If
        Dim i As Integer = 0
        Do While (i < index)
            width = CInt(_groups(i).Width)
            If (width < 0) Then
                width = Me.Grid.Cols.DefaultSize
            End If
            rc.X = (rc.X + width + _MARGIN)
            rc.Y += rc.Height / 2

            i += 1
        Loop
        Return rc
    End Function

    ''' <summary>
    ''' Centres the image without scaling; a 16x16 image in a 20x20 rectangle is drawn 2 pixels in
    ''' from the left and from the top.
    ''' </summary>
    Public Sub DrawImageCentered(g As Graphics, img As Image, rc As Rectangle)
        Dim sz As Size = img.Size
        rc.Offset(CType(((rc.Width - sz.Width) / 2), Integer), CType(((rc.Height - sz.Height) / 2), Integer))
        rc.Size = sz
        g.DrawImageUnscaled(img, rc)
    End Sub

    Public Function LoadBitmap(ByVal name As String, ByVal transparent As Color) As Bitmap

        Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim s As String = String.Format("{0}.{1}.bmp", assembly.GetName().Name, name)
        assembly.GetManifestResourceNames()
        Dim bmp As Bitmap = New Bitmap(assembly.GetManifestResourceStream(s))
        bmp.MakeTransparent(transparent)

        Return bmp
    End Function

    ''' <summary>
    ''' Draws a group button like a raised header, then adds the sort arrow when the grid shows sort
    ''' marks.
    ''' </summary>
    Public Sub PaintGroup(g As Graphics, rc As Rectangle, col As Column)

        _dragger.PaintControl(g, rc, col.Caption, False)

        Dim img As Image = Nothing
        If _flex.ShowSort Then
            If ((CInt(col.Sort) And 1) <> 0) Then
                img = _bmpSortUp
            ElseIf ((CInt(col.Sort) And 2) <> 0) Then
                img = _bmpSortDn
            End If
            If Not IsNothing(img) Then

                ' The arrow sits in a square at the right end of the button, as wide as the button
                ' is high.
                rc.X = rc.Right - rc.Height
                rc.Width = rc.Height
                DrawImageCentered(g, img, rc)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts to RectangleF for the DrawString overload.
    ''' </summary>
    Public Function ToRCF(rc As Rectangle) As RectangleF
        Return New RectangleF(rc.X, rc.Y, rc.Width, rc.Height)
    End Function

    ''' <summary>
    ''' A label shown over the control while a header or group button is pressed. It captures the
    ''' mouse, follows it within the strip and the header row, scrolls the grid automatically, and
    ''' reports the result to FlexGroupGrid on release.
    ''' </summary>
    Private Class FieldDragger
        Inherits Label

        Private _owner As FlexGroupGrid
        Private _column As Column
        ''' <summary>
        ''' Mouse position inside the label at the moment of the press, so the label keeps the same
        ''' grab point while it moves.
        ''' </summary>
        Private _offset As Point
        ''' <summary>
        ''' Screen position of the press, compared with later positions against DRAGTHRESHOLD.
        ''' </summary>
        Private _ptDown As Point
        Private _dragging As Boolean
        ''' <summary>
        ''' Area the label may move in: the owner's width, from the top down to the bottom of the
        ''' grid's first row.
        ''' </summary>
        Private _rcClip As Rectangle
        Private _brBack As SolidBrush
        Private _brFore As SolidBrush
        Private _brDrag As SolidBrush
        Private Shared _sf As StringFormat
        Private Shared _pDark As Pen
        Private Shared _pLite As Pen
        Public Sub New(ByVal owner As FlexGroupGrid)
            ' Only the first dragger creates the shared pens and format.
            If _sf Is Nothing Then
                _pDark = SystemPens.ControlDark
                _pLite = SystemPens.ControlLightLight
                _sf = New StringFormat(StringFormat.GenericDefault)
                _sf.Alignment = StringAlignment.Near
                _sf.LineAlignment = StringAlignment.Center
                _sf.FormatFlags = _sf.FormatFlags Or StringFormatFlags.NoWrap
            End If
            _owner = owner

            ' Stays hidden until StartDragging.
            Me.Visible = False
            Me.BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            Dim rc As Rectangle = Me.ClientRectangle
            ' While it is visible, the label always draws its translucent dragging look.
            PaintControl(e.Graphics, rc, _column.Caption, True)
        End Sub
        Protected Overrides Sub OnMouseMove(e As System.Windows.Forms.MouseEventArgs)

            If ((e.Button And MouseButtons.Left) <> 0) Then

                ' Until the mouse has moved 8 pixels on either axis, the press can still be a
                ' click and the label does not move.
                If Not _dragging Then
                    Dim pt = MousePosition
                    If ((Math.Abs(pt.X - _ptDown.X) < DRAGTHRESHOLD) AndAlso (Math.Abs(pt.Y - _ptDown.Y) < DRAGTHRESHOLD)) Then
                        Return
                    End If

                    _dragging = True
                End If
                If _dragging Then
                    ' When the grid disallows dragging the label stays put; the release still
                    ' reaches FinishDragging, which then returns without changing anything.
                    If _owner.Grid.AllowDragging = AllowDraggingEnum.None Then
                        Return
                    End If
                    ' Every move asks the BeforeDragColumn listeners again, so _dragCanceled holds
                    ' their latest answer at release.
                    _owner._flex_BeforeDragColumn(_owner, New DragRowColEventArgs(_owner.Grid.RowSel, _owner.Grid.ColSel, -1))
                Else
                    _owner._flex_BeforeSort(_owner, New SortColEventArgs(_owner.Grid.ColSel, SortFlags.None))
                End If

                Dim mousePoint As Point = _owner.PointToClient(MousePosition) ' マウスの座標をクライアント座標で取得

                Dim point As Point = mousePoint ' ヘッダをドラッグしようとした点を基準に止める
                ' Keeps the grab point under the cursor.
                point.Offset(-_offset.X, -_offset.Y)

                Dim r As Rectangle = _rcClip

                Dim flex As C1FlexGrid = _owner.Grid
                Dim sp As Point = flex.ScrollPosition

                'イメージの左端が クリッピング領域の右端を超えないことを確認する
                If point.X + Me.Width > r.Right Then  '今のコントロール(イメージ)が描画する領域の右端がグリッドの描画領域を超えた
                    point.X = r.Right - Me.Width      'コントロールの幅が 描画領域を超えないようにする
                    ' When the label is pinned at the right edge, the scroll target moves 15
                    ' pixels toward later columns, and at the left edge 15 toward earlier ones;
                    ' the target is applied only below.
                    sp.X -= SCROLLSTEP                'マウスの座標はグリッドの領域内
                End If

                'イメージの左端が クリッピング領域の左端を超えないことを確認する
                If point.X < 0 Then
                    point.X = 0
                    sp.X += SCROLLSTEP

                End If

                '   イメージの下端が クリッピング領域の下端を超えないことを確認する
                If point.Y + Me.Height > r.Bottom Then
                    ' Vertically the label is only kept within the strip and the header row; there
                    ' is no vertical scrolling.
                    point.Y = r.Bottom - Me.Height

                End If
                'イメージの上端が クリッピング領域の上端を超えないことを確認する
                If point.Y < 0 Then
                    point.Y = 0

                End If

                If Not Me.Location.Equals(point) Then

                    Me.Location = point


                End If
                '  オートスクロール
                Dim doUpdate As Boolean = False

                '  マウスの座標がグリッドの領域（フィールドを選択したものを除く）にある
                If mousePoint.Y >= _owner.Grid.Top Then

                    ' 自動的にスクロールさせる
                    If Not flex.ScrollPosition.Equals(sp) Then

                        ' doUpdate is True only if the grid actually scrolled, which stops at
                        ' either end of the scroll range.
                        Dim spSav As Point = flex.ScrollPosition
                        flex.ScrollPosition = sp
                        doUpdate = Not flex.ScrollPosition.Equals(spSav)
                    End If
                End If

                '挿入ポインタの位置を更新する
                _owner.UpdateInsertLocation()

                ' 必要なら再描画する
                If doUpdate Then

                    ' After repainting, the move is handled again with the same arguments, so one
                    ' mouse move keeps scrolling in 15-pixel steps until the scroll position stops
                    ' changing or the label is no longer pinned.
                    _owner.Update()
                    Me.OnMouseMove(e)

                End If
            End If

        End Sub

        Protected Overrides Sub OnMouseUp(e As System.Windows.Forms.MouseEventArgs)
            ' Acts only once the left button is up and a press is active; hiding the label first
            ' makes the following repaint drop the marker.
            If (MouseButtons And MouseButtons.Left) = 0 AndAlso Me.Visible Then
                Me.Visible = False
                If Not _dragging Then
                    ' A click reports BeforeSort for the column before FinishDragging flips its
                    ' direction.
                    _owner._flex_BeforeSort(_owner, New SortColEventArgs(_column.Index, SortFlags.None))
                End If
                _owner.FinishDragging(_column, _dragging)
            End If
        End Sub
        ''' <summary>
        ''' Losing focus hides the label without finishing, so no change is applied.
        ''' </summary>
        Protected Overrides Sub OnLeave(a As System.EventArgs)
            Me.Visible = False
        End Sub
        ''' <summary>
        ''' Takes colours and font from the grid's "Group" style. The drag brush is the back colour
        ''' at alpha 100 of 255, and both brushes are rebuilt only when that colour changes.
        ''' </summary>
        Public Sub UpdateObjects()
            Dim grid As C1FlexGrid = _owner.Grid
            Dim style As CellStyle = grid.Styles.Item("Group")
            Dim cr As Color

            cr = style.BackColor
            If (_brBack Is Nothing) OrElse (Not _brBack.Color.Equals(cr)) Then
                _brBack = New SolidBrush(cr)
                _brDrag = New SolidBrush(Color.FromArgb(100, cr))
            End If

            cr = style.ForeColor
            If (_brFore Is Nothing) OrElse (Not _brFore.Color.Equals(cr)) Then
                _brFore = New SolidBrush(cr)

            End If

            Me.Font = style.Font

        End Sub
        ''' <summary>
        ''' Starts from a header cell: its rectangle, at displayed width, is converted from grid
        ''' coordinates through screen coordinates to owner client coordinates.
        ''' </summary>
        Public Sub StartDragging(ByVal col As Column)
            Dim grid As C1FlexGrid = _owner.Grid
            Dim rc As Rectangle = grid.GetCellRect(0, col.Index, False)
            rc.Width = col.WidthDisplay

            rc = grid.RectangleToScreen(rc)
            rc = _owner.RectangleToClient(rc)
            Call StartDragging(col, rc)
        End Sub

        ''' <summary>
        ''' Shows the label over rc and captures the mouse, so later moves and the release arrive
        ''' here even outside the label.
        ''' </summary>
        Public Sub StartDragging(ByVal col As Column, ByVal rc As Rectangle)

            Dim ge As C1FlexGrid = _owner.Grid
            _column = col
            Me.Size = New Size(rc.Width, rc.Height)
            Me.Location = New Point(rc.X, rc.Y)
            Me.Visible = True

            _rcClip = _owner.ClientRectangle
            ' The clip height reaches the bottom of the grid's first row, so the label can move
            ' over the strip and the header row but not over the data rows.
            _rcClip.Height = (ge.Top + ge.Rows(0).HeightDisplay)

            _ptDown = MousePosition
            ' PointToClient runs after the label has been moved, so the offset is relative to its
            ' new position.
            _offset = Me.PointToClient(_ptDown)
            _dragging = False
            Me.Capture = True

        End Sub


        ''' <summary>
        ''' Used both by the label and by FlexGroupGrid.PaintGroup, so group buttons and the dragged
        ''' label look alike; dragging selects the translucent fill.
        ''' </summary>
        Public Sub PaintControl(ByVal g As Graphics, ByVal rc As Rectangle, ByVal text As String, ByVal dragging As Boolean)

            UpdateObjects()
            If dragging Then

                g.FillRectangle(_brDrag, rc)
            Else
                g.FillRectangle(_brBack, rc)
            End If
            g.DrawString(text, Me.Font, _brFore, ToRCF(rc), _sf)

            ' Shrinks the rectangle by one so the right and bottom edges fall inside rc; dark
            ' lines on the bottom and right with light lines on the top and left give a raised
            ' look.
            rc.Width -= 1
            rc.Height -= 1

            g.DrawLine(_pDark, rc.Left + 1, rc.Bottom, rc.Right, rc.Bottom)
            g.DrawLine(_pDark, rc.Right, rc.Bottom, rc.Right, rc.Top + 1)
            g.DrawLine(_pLite, rc.Left, rc.Bottom - 1, rc.Left, rc.Top)
            g.DrawLine(_pLite, rc.Left, rc.Top, rc.Right - 1, rc.Top)

        End Sub

        Public Function ToRCF(rc As Rectangle) As RectangleF
            Return New RectangleF(rc.X, rc.Y, rc.Width, rc.Height)
        End Function

    End Class

    ''' <summary>
    ''' Raised again from the dragger's Click for users of this control.
    ''' </summary>
    Public Event FieldDraggerClick As EventHandler
    Private Sub FieldDragger_Click(sender As Object, e As EventArgs)
        RaiseEvent FieldDraggerClick(sender, e)
    End Sub

    Private _CurrentDataSource As Object

    ''' <summary>
    ''' Remembers the new source and blanks column 0 in every row below the first.
    ''' </summary>
    Private Sub _flex_DataSourceChanged(sender As Object, e As EventArgs)

        _CurrentDataSource = _flex.DataSource

        For i As Integer = 1 To _flex.Rows.Count - 1
            _flex.Rows(i)(0) = String.Empty
        Next

    End Sub

    ''' <summary>
    ''' Before the menu opens on a right click, the group commands and their separator are shown
    ''' only when something is grouped.
    ''' </summary>
    Private Sub _flex_MouseDown(sender As Object, e As MouseEventArgs) Handles _flex.MouseDown

        If (e.Button And MouseButtons.Right) = MouseButtons.Right Then

            _ToolStripSeparator2.Visible = _groups.Count > 0
            _ctsmiExpandGroup.Visible = _groups.Count > 0
            _ctsmiCollapsGroup.Visible = _groups.Count > 0
            _ctsmiResetGroup.Visible = _groups.Count > 0

        End If

    End Sub

    Protected Sub _ctsmiExpandGroup_Click(sender As Object, e As EventArgs)
        ExpandGroup()
    End Sub

    Protected Sub _ctsmiCollapsGroup_Click(sender As Object, e As EventArgs)
        CollapseGroup()

    End Sub

    ''' <summary>
    ''' Each Tree.Show call sets the outline to its level, so the last call, at Tree.Column - 1,
    ''' decides the result; Tree.Column is Fixed plus the group count.
    ''' </summary>
    Private Sub ExpandGroup()

        Dim level As Integer
        For level = 0 To _flex.Tree.Column - 1
            _flex.Tree.Show(level)
        Next

    End Sub

    ''' <summary>
    ''' Runs through the levels downward, so the last call, Show(0), decides the result and leaves
    ''' the outermost groups showing.
    ''' </summary>
    Private Sub CollapseGroup()

        Dim level As Integer
        For level = _flex.Tree.Column To 0 Step -1
            _flex.Tree.Show(level)
        Next

    End Sub

    Protected Sub _ctsmiRefresh_Click(sender As Object, e As EventArgs)

        ' Calls the overridden Refresh, which also clears the grouping.
        Me.Refresh()

    End Sub

    Protected Sub _ctsmiResetGroup_Click(sender As Object, e As EventArgs)

        ResetGroup()

    End Sub

    Protected Sub _ctsmiCopy_Click(sender As Object, e As EventArgs)

        ' Selection.Clip is the selected cells as text; True keeps the data on the clipboard after
        ' the application exits.
        Clipboard.SetDataObject(Me.Grid.Selection.Clip, True)

    End Sub

    Protected Sub _ctsmiExportToXLS_Click(sender As Object, e As EventArgs)

        ' An empty file name makes Export ask for one through the save dialog.
        Me.Export("", C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)

    End Sub

    ''' <summary>
    ''' The overloads fill in defaults step by step: an empty sheet name, IncludeFixedCells with
    ''' AsDisplayed, no printer settings, and interactive mode.
    ''' </summary>
    Public Sub Export(ByVal fileName As String)

        Call Export(fileName, "")

    End Sub

    Public Sub Export(ByVal fileName As String, ByVal flags As C1.Win.C1FlexGrid.FileFlags)

        Call Export(fileName, "", flags)

    End Sub

    Public Sub Export(ByVal fileName As String, ByVal sheetName As String)

        Call Export(fileName, sheetName, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Or C1.Win.C1FlexGrid.FileFlags.AsDisplayed)

    End Sub
    Public Sub Export(ByVal fileName As String, ByVal sheetName As String, ByVal flags As C1.Win.C1FlexGrid.FileFlags)

        Call Export(fileName, sheetName, flags, Nothing)

    End Sub

    ''' <summary>
    ''' Selects interactive mode, with prompts, a progress dialog and a completion message.
    ''' </summary>
    Public Async Sub Export(ByVal fileName As String, ByVal sheetName As String, ByVal flags As C1.Win.C1FlexGrid.FileFlags, ByVal ps As PrinterSettings)

        Export(fileName, sheetName, flags, ps, True)

    End Sub

    ''' <summary>
    ''' Asks for a file name when none is given, copies the grid into a hidden grid, and writes the
    ''' copy according to the extension: .xls and .xlsx through SaveExcel, .csv as comma-separated
    ''' UTF-8 text.
    ''' </summary>
    Public Async Sub Export(ByVal fileName As String, ByVal sheetName As String, ByVal flags As C1.Win.C1FlexGrid.FileFlags, ByVal ps As PrinterSettings, ByVal asWindowsFormsApplication As Boolean)

        If CheckSaveFileName(fileName) Then

            Cursor.Current = Cursors.AppStarting

            Dim ext As String = System.IO.Path.GetExtension(fileName)
            Dim pd As AldaDex.Win.Controls.Forms.ProgressDialog
            Dim flex As C1.Win.C1FlexGrid.C1FlexGrid

            If asWindowsFormsApplication Then
                If ext.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) OrElse ext.Equals(".xlsx", StringComparison.CurrentCultureIgnoreCase) Then
                    ' The sheet name is asked for only when the Excel file already exists. The
                    ' suggested name is the given sheet name or the form's title, followed by the
                    ' date as yyyyMMdd in parentheses.
                    If System.IO.File.Exists(fileName) AndAlso MessageBox.Show("シート名をここで指定しますか？", "Excel ファイルへのエクスポート", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Dim defaultName As String = sheetName
                        If String.IsNullOrEmpty(defaultName) Then
                            defaultName = _flex.FindForm().Text
                        End If
                        sheetName = InputBox("Excel ファイルに出力する際のシート名を入力してください。", "", String.Format("{0} ({1:yyyyMMdd})", defaultName, DateTime.Now))
                    End If
                End If
            End If

            Cursor.Current = Cursors.WaitCursor

            pd = Nothing
            flex = Nothing
            Try
                If asWindowsFormsApplication Then
                    pd = New AldaDex.Win.Controls.Forms.ProgressDialog("処理中...")
                    pd.MarqueeAnimationSpeed = 10
                    pd.MarqueeAnimationStep = 10
                    pd.TopMost = False
                    pd.Show()
                    pd.Message = "グリッドを準備しています..."
                End If

                ' The copy is saved instead of the live grid; GenerateDummyGrid builds it.
                flex = GenerateDummyGrid(flags, pd)

                If asWindowsFormsApplication AndAlso Not IsNothing(pd) Then
                    pd.Message = "グリッドをエクスポートしています..."
                End If

                Select Case ext.ToLowerInvariant()
                    Case ".xls"
                        If IsNothing(ps) Then
                            ' A flags value of -1 is replaced by IncludeFixedCells alone.
                            If CInt(flags) = -1 Then
                                If String.IsNullOrEmpty(sheetName) Then
                                    flex.SaveExcel(fileName, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
                                Else
                                    flex.SaveExcel(fileName, sheetName, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
                                End If
                            Else
                                If String.IsNullOrEmpty(sheetName) Then
                                    flex.SaveExcel(fileName, flags)
                                Else
                                    flex.SaveExcel(fileName, sheetName, flags)
                                End If
                            End If
                        Else
                            flex.SaveExcel(fileName, sheetName, flags, ps)
                        End If

                    ' The .xlsx branch matches the .xls branch but adds OpenXml to the flags.
                    Case ".xlsx"
                        If IsNothing(ps) Then
                            If CInt(flags) = -1 Then
                                If String.IsNullOrEmpty(sheetName) Then
                                    flex.SaveExcel(fileName, C1.Win.C1FlexGrid.FileFlags.OpenXml Or C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
                                Else
                                    flex.SaveExcel(fileName, sheetName, C1.Win.C1FlexGrid.FileFlags.OpenXml Or C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
                                End If
                            Else
                                If String.IsNullOrEmpty(sheetName) Then
                                    flex.SaveExcel(fileName, C1.Win.C1FlexGrid.FileFlags.OpenXml Or flags)
                                Else
                                    flex.SaveExcel(fileName, sheetName, C1.Win.C1FlexGrid.FileFlags.OpenXml Or flags)
                                End If
                            End If
                        Else
                            flex.SaveExcel(fileName, sheetName, C1.Win.C1FlexGrid.FileFlags.OpenXml Or flags, ps)
                        End If

                    Case ".csv"
                        ' CSV output ignores the sheet name, the flags and the printer settings,
                        ' and always includes fixed cells.
                        flex.SaveGrid(fileName, FileFormatEnum.TextComma, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells, System.Text.Encoding.UTF8)

                    ' Unsupported extensions show a message and return; the Finally block still
                    ' closes the copy's form and the progress dialog.
                    Case Else
                        Cursor.Current = Cursors.Default
                        MessageBox.Show("指定されたフォーマットにはエクスポートできません。", "データのエクスポート", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return

                End Select

            Catch ex As Exception
                ' Any failure is shown to the user and not thrown again.
                Cursor.Current = Cursors.Default
                MessageBox.Show(ex.Message, "データのエクスポート", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            Finally
                ' Closes the form that hosts the copy; frm_FormClosed disposes it once FormClosed
                ' fires.
                If Not IsNothing(flex) AndAlso Not IsNothing(flex.FindForm()) Then
                    flex.FindForm().Close()
                End If

                If Not IsNothing(pd) Then
                    pd.Close()
                End If
            End Try

            Cursor.Current = Cursors.Default

            ' In interactive mode, OK passes the saved path to Common.ShowExplorer.
            If asWindowsFormsApplication AndAlso MessageBox.Show("エクスポートしました。" & vbCrLf & vbCrLf & "OK ボタンをクリックするとエクスプローラーでファイルを表示します。", "情報", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then
                Common.ShowExplorer(fileName)
            End If

        End If

    End Sub

    Private Function ShowProgress() As Boolean

        Dim pd As AldaDex.Win.Controls.Forms.ProgressDialog
        pd = New AldaDex.Win.Controls.Forms.ProgressDialog("処理中...")
        pd.MarqueeAnimationSpeed = 10
        pd.MarqueeAnimationStep = 10

        pd.TopMost = False
        pd.Show()
        pd.Message = "グリッドを準備しています..."
        Return True
    End Function

    ''' <summary>
    ''' Builds a copy of the grid on a new, hidden form by writing the grid to a temporary XML file
    ''' and reading it back. The fixed columns are then removed from the copy when none of their
    ''' cells holds a value.
    ''' </summary>
    Private Function GenerateDummyGrid(ByVal flags As C1.Win.C1FlexGrid.FileFlags, f As AldaDex.Win.Controls.Forms.ProgressDialog) As C1.Win.C1FlexGrid.C1FlexGrid

        Dim ForDebug As Boolean = False

        Dim ff As New System.Windows.Forms.Form()
        Dim flex As C1.Win.C1FlexGrid.C1FlexGrid

        flex = New C1.Win.C1FlexGrid.C1FlexGrid
        AddHandler ff.FormClosed, AddressOf frm_FormClosed
        ff.Controls.Add(flex)

        If ForDebug Then

            flex.Dock = DockStyle.Fill
            ff.Show()

            ff.TopMost = True
            ff.Location = New Point(1280, 0)
            ff.Size = New Size(800, 600)
            ff.Refresh()
        End If

        Dim f1 As Boolean = False

        ' The fixed columns are scanned only when IncludeFixedCells is set, and f1 becomes True at
        ' the first non-Nothing cell. Without that flag f1 stays False, so the fixed columns are
        ' always removed.
        If (flags And C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells) = C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Then

            For r As Integer = 0 To _flex.Rows.Count - 1
                For c As Integer = 0 To _flex.Cols.Fixed - 1

                    If Not IsNothing(_flex.Item(r, c)) Then
                        If Not IsNothing(f) Then
                            f.Message = String.Format("行見出しをチェックしています... ({0}, {1})", r, c)
                        End If
                        f1 = True
                        Exit For
                    End If
                Next
            Next
        End If

        Dim str As String = System.IO.Path.GetTempFileName()
        ' WriteXml and ReadXml carry the grid's contents and layout into the copy.
        _flex.WriteXml(str)
        flex.ReadXml(str)

        If ForDebug Then
            flex.Update()
            ff.Refresh()

        End If

        ' Deletes the temporary file once the copy has loaded it.
        System.IO.File.Delete(str)

        If Not f1 Then

            ' Column 0 is removed once per fixed column, because each removal shifts the remaining
            ' columns left; Fixed is then set to 0 so the export starts with data.
            For c As Integer = 0 To _flex.Cols.Fixed - 1
                flex.Cols.Remove(0)

                If ForDebug Then

                    flex.Update()
                    ff.Refresh()
                End If
            Next
            flex.Cols.Fixed = 0

            If ForDebug Then

                flex.Update()
                ff.Refresh()
            End If
        End If

        Return flex

    End Function

    ''' <summary>
    ''' Disposes the hidden export form when it closes.
    ''' </summary>
    Private Sub frm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
        Dim ff As Form = DirectCast(sender, Form)
        ff.Dispose()
    End Sub

    Private Function DataView_Clone() As DataView

        Dim dt As New DataTable

        For Each c As DataColumn In CType(_flex.DataSource, DataView).Table.Columns

            dt.Columns.Add(c.ColumnName)

        Next

        Dim drHead As DataRow = dt.NewRow()

        For Each _c As DataColumn In CType(_flex.DataSource, DataView).Table.Columns

            drHead(_c.ColumnName) = _c.ColumnName

        Next
        dt.Rows.Add(drHead)

        For Each r As DataRow In CType(_flex.DataSource, DataView).Table.Rows

            Dim _dr As DataRow = dt.NewRow()

            For Each c As DataColumn In CType(_flex.DataSource, DataView).Table.Columns

                _dr(c.ColumnName) = r(c.ColumnName)

            Next

            dt.Rows.Add(_dr)


        Next

        Dim dv As DataView = dt.DefaultView
        dv.RowFilter = CType(_flex.DataSource, DataView).RowFilter
        dv.Sort = CType(_flex.DataSource, DataView).Sort
        Return dv

    End Function

    ''' <summary>
    ''' Fills an empty file name from the save dialog through ByRef, and returns False when the user
    ''' cancels.
    ''' </summary>
    Private Function CheckSaveFileName(ByRef value As String) As Boolean

        If String.IsNullOrEmpty(value) Then
            value = Me.SelectSaveFileName

            If String.IsNullOrEmpty(value) Then
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Offers .xlsx, .xls and .csv, starting in the user's documents folder, and returns an empty
    ''' string on cancel; Using disposes the dialog either way.
    ''' </summary>
    Private Function SelectSaveFileName() As String

        Using sfd = New SaveFileDialog

            sfd.Filter = "Microsoft Excel 2007 形式|*.xlsx|Microsoft Excel 形式|*.xls|CSV フォーマット|*.csv"
            sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            If sfd.ShowDialog() = DialogResult.OK Then
                Return sfd.FileName
            Else
                Return ""
            End If

        End Using

    End Function

End Class

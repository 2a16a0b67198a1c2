' Wraps one inner grid, FlexGridBase1, in a user control and republishes a chosen set of its
' settings as the wrapper's own properties, so a form can set them on the wrapper. Nearly every
' getter reads the grid and every setter writes the grid, so the wrapper keeps no copy of these
' values. The exceptions are Font, which stays on the wrapper's base, and BindingContext, which is
' read from the wrapper and written to both. Six grid settings that are enums are narrowed to
' Boolean, mapping False to enum value 0 and True to value 1. BaseControl hands out the grid
' itself for anything not republished.
Imports System.ComponentModel

''' <summary>
''' The toolbox icon is taken from the grid type's own bitmap resource, and ToolboxItem(False) keeps
''' this wrapper off the designer toolbox list.
''' </summary>
<ToolboxBitmap(GetType(C1.Win.C1FlexGrid.C1FlexGrid)), ToolboxItem(False)>
Public Class DummyFlexGrid

	''' <summary>
	''' InitializeComponent must run before any property below is touched, since nearly all of them
	''' dereference FlexGridBase1.
	''' </summary>
	Public Sub New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub


	''' <summary>
	''' Returns the inner grid object itself, so settings, events and methods not republished here
	''' can be reached through it; changes made there show up in this wrapper's getters because
	''' those read the same grid.
	''' </summary>
	Public ReadOnly Property BaseControl() As FlexGrid
		Get
			Return Me.FlexGridBase1
		End Get
	End Property

	Public Property AllowAddNew() As Boolean
		Get
			Return Me.FlexGridBase1.AllowAddNew
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowAddNew = value
		End Set
	End Property

	Public Property AllowDelete() As Boolean
		Get
			Return Me.FlexGridBase1.AllowDelete
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowDelete = value
		End Set
	End Property

	''' <summary>
	''' Boolean narrowing: the getter's CBool turns any nonzero enum value into True, and the
	''' setter's Convert.ToInt32 turns True into 1 and False into 0 (unlike VB's CInt, which gives
	''' -1 for True). So if the grid was set elsewhere to enum value 2, this reads True, and writing
	''' True back stores 1 instead.
	''' </summary>
	Public Property AllowDragging() As Boolean
		Get
			Return CBool(Me.FlexGridBase1.AllowDragging)
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowDragging = CType(Convert.ToInt32(value), C1.Win.C1FlexGrid.AllowDraggingEnum)
		End Set
	End Property

	Public Property AllowEditing() As Boolean
		Get
			Return Me.FlexGridBase1.AllowEditing
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowEditing = value
		End Set
	End Property

	Public Property AllowFiltering() As Boolean
		Get
			Return Me.FlexGridBase1.AllowFiltering
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowFiltering = value
		End Set
	End Property

	''' <summary>
	''' Same narrowing as AllowDragging: True is stored as enum value 1, and any nonzero value reads
	''' back as True.
	''' </summary>
	Public Property AllowFreezing() As Boolean
		Get
			Return CBool(Me.FlexGridBase1.AllowFreezing)
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowFreezing = CType(Convert.ToInt32(value), C1.Win.C1FlexGrid.AllowFreezingEnum)
		End Set
	End Property

	Public Property AllowMerging() As Boolean
		Get
			Return CBool(Me.FlexGridBase1.AllowMerging)
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowMerging = CType(Convert.ToInt32(value), C1.Win.C1FlexGrid.AllowMergingEnum)
		End Set
	End Property


	''' <summary>
	''' Uses the same AllowMergingEnum as AllowMerging but sets the grid's separate fixed-cell
	''' merging; True stores value 1 there as well.
	''' </summary>
	Public Property AllowMergingFixed() As Boolean
		Get
			Return CBool(Me.FlexGridBase1.AllowMergingFixed)
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowMergingFixed = CType(Convert.ToInt32(value), C1.Win.C1FlexGrid.AllowMergingEnum)
		End Set
	End Property


	''' <summary>
	''' Same 0/1 narrowing as AllowDragging.
	''' </summary>
	Public Property AllowResizing() As Boolean
		Get
			Return CBool(Me.FlexGridBase1.AllowResizing)
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowResizing = CType(Convert.ToInt32(value), C1.Win.C1FlexGrid.AllowResizingEnum)
		End Set
	End Property


	''' <summary>
	''' Same 0/1 narrowing as AllowDragging; any nonzero sort mode reads as True.
	''' </summary>
	Public Property AllowSorting() As Boolean
		Get
			Return CBool(Me.FlexGridBase1.AllowSorting)
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AllowSorting = CType(Convert.ToInt32(value), C1.Win.C1FlexGrid.AllowSortingEnum)
		End Set
	End Property

	Public Property AutoClipboard() As Boolean
		Get
			Return Me.FlexGridBase1.AutoClipboard
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AutoClipboard = value
		End Set
	End Property


	Public Property AutoGenerateColumns() As Boolean
		Get
			Return Me.FlexGridBase1.AutoGenerateColumns
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AutoGenerateColumns = value
		End Set
	End Property

	Public Property AutoResize() As Boolean
		Get
			Return Me.FlexGridBase1.AutoResize
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.AutoResize = value
		End Set
	End Property

	Public Property AutoScrollOffset() As System.Drawing.Point
		Get
			Return Me.FlexGridBase1.AutoScrollOffset
		End Get
		Set(value As System.Drawing.Point)
			Me.FlexGridBase1.AutoScrollOffset = value
		End Set
	End Property

	Public Property AutoSearch() As C1.Win.C1FlexGrid.AutoSearchEnum
		Get
			Return Me.FlexGridBase1.AutoSearch
		End Get
		Set(value As C1.Win.C1FlexGrid.AutoSearchEnum)
			Me.FlexGridBase1.AutoSearch = value
		End Set
	End Property


	Public Property AutoSearchDelay() As Double
		Get
			Return Me.FlexGridBase1.AutoSearchDelay
		End Get
		Set(value As Double)
			Me.FlexGridBase1.AutoSearchDelay = value
		End Set
	End Property


	''' <summary>
	''' Only the grid's color is read and set; the wrapper's own base BackColor is never changed
	''' through this property, and the same holds for the two background-image properties below.
	''' </summary>
	Public Overrides Property BackColor() As Color
		Get
			Return Me.FlexGridBase1.BackColor
		End Get
		Set(value As Color)
			Me.FlexGridBase1.BackColor = value
		End Set
	End Property


	Public Overrides Property BackgroundImage() As System.Drawing.Image
		Get
			Return Me.FlexGridBase1.BackgroundImage
		End Get
		Set(value As System.Drawing.Image)
			Me.FlexGridBase1.BackgroundImage = value
		End Set
	End Property

	Public Overrides Property BackgroundImageLayout() As System.Windows.Forms.ImageLayout
		Get
			Return Me.FlexGridBase1.BackgroundImageLayout
		End Get
		Set(value As System.Windows.Forms.ImageLayout)
			Me.FlexGridBase1.BackgroundImageLayout = value
		End Set
	End Property


	''' <summary>
	''' Unlike the other properties, the getter returns the wrapper's own context; the setter writes
	''' both, so the grid binds its DataSource and DataMember within the same BindingContext as the
	''' wrapper.
	''' </summary>
	Public Overrides Property BindingContext() As System.Windows.Forms.BindingContext
		Get
			Return MyBase.BindingContext
		End Get
		Set(value As System.Windows.Forms.BindingContext)
			MyBase.BindingContext = value
			Me.FlexGridBase1.BindingContext = value
		End Set
	End Property

	Public Property BorderStyle() As C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum
		Get
			Return Me.FlexGridBase1.BorderStyle
		End Get
		Set(value As C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
			Me.FlexGridBase1.BorderStyle = value
		End Set
	End Property


	Public ReadOnly Property BottomRow() As Integer
		Get
			Return Me.FlexGridBase1.BottomRow
		End Get
	End Property


	''' <summary>
	''' Mouse capture is read and set on the grid, not on the wrapper, so setting True makes the
	''' grid receive the mouse input.
	''' </summary>
	Public Property Capture() As Boolean
		Get
			Return Me.FlexGridBase1.Capture
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.Capture = value
		End Set
	End Property

	Public Property CausesValidation() As Boolean
		Get
			Return Me.FlexGridBase1.CausesValidation
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.CausesValidation = value
		End Set
	End Property


	Public Property CellButtonImage() As System.Drawing.Image
		Get
			Return Me.FlexGridBase1.CellButtonImage
		End Get
		Set(value As System.Drawing.Image)
			Me.FlexGridBase1.CellButtonImage = value
		End Set
	End Property


	Public Property ClipboardCopyMode() As C1.Win.C1FlexGrid.ClipboardCopyModeEnum
		Get
			Return Me.FlexGridBase1.ClipboardCopyMode
		End Get
		Set(value As C1.Win.C1FlexGrid.ClipboardCopyModeEnum)
			Me.FlexGridBase1.ClipboardCopyMode = value
		End Set
	End Property


	Public Property ClipSeparators() As String
		Get
			Return Me.FlexGridBase1.ClipSeparators
		End Get
		Set(value As String)
			Me.FlexGridBase1.ClipSeparators = value
		End Set
	End Property

	Public Property Col() As Integer
		Get
			Return Me.FlexGridBase1.Col
		End Get
		Set(value As Integer)
			Me.FlexGridBase1.Col = value
		End Set
	End Property


	''' <summary>
	''' The setter replaces the grid's whole column collection with the given object instead of
	''' editing the current one.
	''' </summary>
	Public Property Cols() As C1.Win.C1FlexGrid.ColumnCollection
		Get
			Return Me.FlexGridBase1.Cols
		End Get
		Set(value As C1.Win.C1FlexGrid.ColumnCollection)
			Me.FlexGridBase1.Cols = value
		End Set
	End Property

	Public Property ColSel() As Integer
		Get
			Return Me.FlexGridBase1.ColSel
		End Get
		Set(value As Integer)
			Me.FlexGridBase1.ColSel = value
		End Set
	End Property

	Public ReadOnly Property ComboBoxEditor() As C1.Win.C1FlexGrid.ComboBoxEditor
		Get
			Return Me.FlexGridBase1.ComboBoxEditor
		End Get
	End Property


	Public Property ComboList() As String
		Get
			Return Me.FlexGridBase1.ComboList
		End Get
		Set(value As String)
			Me.FlexGridBase1.ComboList = value
		End Set
	End Property


	''' <summary>
	''' Declared without Overrides, so it hides Control.CompanyName only for callers typed as this
	''' class and reports the grid's value; a caller holding a plain Control reference gets the base
	''' value.
	''' </summary>
	Public ReadOnly Property CompanyName() As String
		Get
			Return Me.FlexGridBase1.CompanyName
		End Get
	End Property


	Public ReadOnly Property CursorCell() As C1.Win.C1FlexGrid.CellRange
		Get
			Return Me.FlexGridBase1.CursorCell
		End Get
	End Property


	Public Property CustomComparer() As System.Collections.IComparer
		Get
			Return Me.FlexGridBase1.CustomComparer
		End Get
		Set(value As System.Collections.IComparer)
			Me.FlexGridBase1.CustomComparer = value
		End Set
	End Property


	Public Property DataMember() As String
		Get
			Return Me.FlexGridBase1.DataMember
		End Get
		Set(value As String)
			Me.FlexGridBase1.DataMember = value
		End Set
	End Property


	''' <summary>
	''' DataSource and DataMember live only on the grid, so the wrapper itself never binds to the
	''' data.
	''' </summary>
	Public Property DataSource() As Object
		Get
			Return Me.FlexGridBase1.DataSource
		End Get
		Set(value As Object)
			Me.FlexGridBase1.DataSource = value
		End Set
	End Property


	Public Property DragMode() As C1.Win.C1FlexGrid.DragModeEnum
		Get
			Return Me.FlexGridBase1.DragMode
		End Get
		Set(value As C1.Win.C1FlexGrid.DragModeEnum)
			Me.FlexGridBase1.DragMode = value
		End Set
	End Property


	Public Property DrawMode() As C1.Win.C1FlexGrid.DrawModeEnum
		Get
			Return Me.FlexGridBase1.DrawMode
		End Get
		Set(value As C1.Win.C1FlexGrid.DrawModeEnum)
			Me.FlexGridBase1.DrawMode = value
		End Set
	End Property

	Public Property DropMode() As C1.Win.C1FlexGrid.DropModeEnum
		Get
			Return Me.FlexGridBase1.DropMode
		End Get
		Set(value As C1.Win.C1FlexGrid.DropModeEnum)
			Me.FlexGridBase1.DropMode = value
		End Set
	End Property

	Public Property EditMask() As String
		Get
			Return Me.FlexGridBase1.EditMask
		End Get
		Set(value As String)
			Me.FlexGridBase1.EditMask = value
		End Set
	End Property

	Public Property EditOptions() As C1.Win.C1FlexGrid.EditFlags
		Get
			Return Me.FlexGridBase1.EditOptions
		End Get
		Set(value As C1.Win.C1FlexGrid.EditFlags)
			Me.FlexGridBase1.EditOptions = value
		End Set
	End Property


	Public Property Editor() As Control
		Get
			Return Me.FlexGridBase1.Editor
		End Get
		Set(value As Control)
			Me.FlexGridBase1.Editor = value
		End Set
	End Property

	Public Property ExtendLastCol() As Boolean
		Get
			Return Me.FlexGridBase1.ExtendLastCol
		End Get
		Set(value As Boolean)
			Me.FlexGridBase1.ExtendLastCol = value
		End Set
	End Property

	Public Property FilterDefinition() As String
		Get
			Return Me.FlexGridBase1.FilterDefinition
		End Get
		Set(value As String)
			Me.FlexGridBase1.FilterDefinition = value
		End Set
	End Property


	''' <summary>
	''' The grid has no font of its own and inherits the wrapper's, so this returns and sets the
	''' font the grid shows; asking the grid would ask this property again without end.
	''' </summary>
	Public Overrides Property Font() As Font
		Get
			Return MyBase.Font
		End Get
		Set(value As Font)
			MyBase.Font = value
		End Set
	End Property

	''' <summary>
	''' Unlike Font, ForeColor is held by the grid, so the wrapper's own base ForeColor is not
	''' changed here.
	''' </summary>
	Public Overrides Property ForeColor() As Color
		Get
			Return Me.FlexGridBase1.ForeColor
		End Get
		Set(value As Color)
			Me.FlexGridBase1.ForeColor = value
		End Set
	End Property


	Public Property HighLight() As C1.Win.C1FlexGrid.HighLightEnum
		Get
			Return Me.FlexGridBase1.HighLight
		End Get
		Set(value As C1.Win.C1FlexGrid.HighLightEnum)
			Me.FlexGridBase1.HighLight = value
		End Set
	End Property

End Class

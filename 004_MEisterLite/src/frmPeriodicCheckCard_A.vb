' Declares the menu items, image lists and context menus for a Windows Forms class, together with
' private fields for card state and list sorting. Each control field is Friend WithEvents, so
' methods in the class can attach handlers with Handles clauses, and assigning a new object to a
' field moves those handlers to it. The private fields keep their language defaults until code
' assigns them.
Imports MEister
Imports AldaDex.Common.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPeriodicCheckCard_A
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These five view items are separate objects from the tsmi view items further down, so a
    ''' handler bound to one set does not fire for the other.
    ''' </summary>
    Friend WithEvents tsmiView_LargeIcon_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_SmallIcon_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_List_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_Tiling_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_Detail_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents imgParts48 As System.Windows.Forms.ImageList
    Friend WithEvents cmnuListView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiATFAdd As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators are declared as fields too, so code can reference them like any other menu item.
    ''' </summary>
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiATFOpenByApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiATFOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiATFDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuListView_Parts As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiLIco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiSIco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiTiling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiDelItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiDelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 表示VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLargeIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSmallIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTile As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Nothing until assigned, so any code that reads it must handle that case.
    ''' </summary>
    Private lastListViewItem As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' Nothing by default, and both Boolean fields below start as False.
    ''' </summary>
    Private _CardSourceValue As PeriodicHistory
    Private _IsAddNewValue As Boolean
    ''' <summary>
    ''' This starts at 0, which is also a valid ListView index, so 0 alone does not mean nothing is
    ''' selected.
    ''' </summary>
    Private lvSelectIndex_PartsMaster As Integer
    Private _IsExist_ListItem As Boolean

    ''' <summary>
    ''' Three comparer fields of the same type, all Nothing until assigned, so separate instances
    ''' can be kept instead of one shared comparer.
    ''' </summary>
    Private _listViewItemSorter_Used As ListViewItemComparer
    Private _listViewItemSorter_Master As ListViewItemComparer
    Private _listViewItemSorter As ListViewItemComparer

End Class

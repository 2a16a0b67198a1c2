' Declares one part of a Windows Forms window class: menu items and separators exposed with
' events, a context menu with close-tab commands, and private state holding a counter plus the
' flex grid, grouped grid and tab page that are current.
Imports GlobalDefinitions.Definitions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEquipList_Categorized_GridViewXX
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handler methods can bind to these menu items with Handles clauses,
    ''' and Friend keeps them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents tsmiChangeStatus_Mainte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiChangeStatus_Abandon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRentReturn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMove2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDetail_Show As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuTab As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiCloseTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiCloseAllTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' As an Integer field it starts at 0 until code assigns it.
    ''' </summary>
    Private _NewTabCount As Integer

    ''' <summary>
    ''' These three references start as Nothing until assigned, so any use must allow for no current
    ''' grid, group or tab page.
    ''' </summary>
    Private _CurrentFlexGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Private _CurrentFlexGroup As AldaDex.Win.Controls.FlexGroupGrid
    Private _CurrentTabPage As TabPage

End Class

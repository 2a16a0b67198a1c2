' Declares the controls and the per-instance state for a Windows Forms form. The controls include
' buttons and menu items named for list view display modes, plus numeric up-down pairs for the
' start and end hour and minute. The state fields hold a MaintenanceCard, an add-new flag, a dirty
' flag and three ListViewItemComparer instances. Every control is declared WithEvents, so event
' handlers elsewhere in the class can bind to it through Handles clauses. The DesignerGenerated
' attribute marks the class as one the Windows Forms designer maintains.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRepairCard
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a different control to any WithEvents field detaches Handles-bound handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents cmdLVParts_LICO As System.Windows.Forms.Button
    Friend WithEvents cmdLVParts_SICO As System.Windows.Forms.Button
    Friend WithEvents cmdLVParts_Detail As System.Windows.Forms.Button
    Friend WithEvents cmdShowMParts As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lblPartsCostZ As System.Windows.Forms.Label
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents imgParts48 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiTiling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiLIco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiSIco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiDelItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiDelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuListView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiATFAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiATFOpenByApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiATFOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 表示VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLargeIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSmallIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiATFDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The hour and minute values are split across two NumericUpDown controls, so any start time is
    ''' read from both nudStartHour and nudStartMinute.
    ''' </summary>
    Friend WithEvents nudStartHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents nudStartMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSetStartTime As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents nudEndHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents nudEndMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSetEndTime As System.Windows.Forms.Button
    Friend WithEvents cmdGetNow_CheckStart As System.Windows.Forms.Button
    Friend WithEvents cmdGetNow_CheckEnd As System.Windows.Forms.Button

    ''' <summary>
    ''' Starts as Nothing until a ListViewItem is assigned.
    ''' </summary>
    Private lastListViewItem As ListViewItem
    ''' <summary>
    ''' Starts as Nothing, so code that reads it before assignment must allow for no card.
    ''' </summary>
    Private _CardSourceValue As MaintenanceCard
    Private _IsAddNewValue As Boolean
    ''' <summary>
    ''' Defaults to 0, which is also a valid list index, so the default cannot be told apart from a
    ''' selection of the first item.
    ''' </summary>
    Private lvSelectIndex_PartsMaster As Integer

#Region "ReturnResult"
#End Region

#Region "Properties"

    ''' <summary>
    ''' The three comparers are separate fields and each starts as Nothing.
    ''' </summary>
    Private _listViewItemSorter_Used As ListViewItemComparer
    Private _listViewItemSorter_Master As ListViewItemComparer
    Private _listViewItemSorter As ListViewItemComparer
    ''' <summary>
    ''' Defaults to False when the form is created.
    ''' </summary>
    Private _dirty As Boolean
#End Region

End Class

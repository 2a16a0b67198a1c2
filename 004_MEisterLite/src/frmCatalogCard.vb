' Declares part of a partial form class: the form's controls and the private state fields it
' keeps, with no methods in this part. The controls are combo boxes, text boxes, labels, a
' tooltip, two timers and a context menu with two items and a separator.
Imports System.Data.SqlClient
Imports MEisterLite.CommonModule
Imports MEisterLite.GlobalModule
Imports MEisterLite.LoginInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCatalogCard
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handlers elsewhere in the partial class can attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents cboCategorySub1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCategorySub2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEquipName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtApprovalNo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cboMaker As System.Windows.Forms.ComboBox
    Friend WithEvents cboSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboModelNo As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents cmnuComboBox As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiAddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiComboSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiSearch As System.Windows.Forms.ToolStripMenuItem

    Private BlinkControls As Control()
    Private BlinkControlsIndex As Integer


    Private _CardSourceValue As MECatalog
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can read or replace it
    ''' directly.
    ''' </summary>
    Public EdittedCardSource As MECatalog

    ''' <summary>
    ''' Boolean fields start as False until code sets them.
    ''' </summary>
    Private _IsComboBoxes_Loaded As Boolean


    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until an array is assigned.
    ''' </summary>
    Private _AttachedFileID() As Long

    Private _IsExist_ListItem As Boolean

    Private _IntervalIndex As Integer

End Class

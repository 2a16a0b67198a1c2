' Declares part of a designer-generated form: its context-menu items and separators, plus private
' state made up of load flags, a tab counter, a FlexGroupGrid reference and a set of startup
' values.
Imports System.ComponentModel
Imports C1.Win.C1FlexGrid
Imports GlobalDefinitions
Imports AldaDex.Win.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEquipList_Categorized_GridView
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class bind to these items with Handles
    ''' clauses, and Friend exposes them across the assembly.
    ''' </summary>
    Friend WithEvents cmiMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiHistory As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The short type names resolve only through a project-level System.Windows.Forms import, since
    ''' this file does not import it.
    ''' </summary>
    Friend WithEvents cmiHistory_Status As ToolStripMenuItem
    Friend WithEvents cmiHistory_Standby As ToolStripMenuItem
    Friend WithEvents cmiHistory_Periodic As ToolStripMenuItem
    Friend WithEvents cmiHistory_Mainte As ToolStripMenuItem
    Friend WithEvents cmiHistory_RentReturn As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents cmiCopy_EquipNo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents cmiMakeCatalog As ToolStripMenuItem
    Friend WithEvents cmiEquipDuplicate As ToolStripMenuItem
    Friend WithEvents cmiProperty As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As ToolStripSeparator

#Region " Member variables "

    ''' <summary>
    ''' These flags start as False and the counter as 0 until code assigns them.
    ''' </summary>
    Private _IsFormLoaded As Boolean
    Private _NewTabCount As Integer
    Private _IsComboboxesLoaded As Boolean

    ''' <summary>
    ''' Holds Nothing until assigned, so any use before then throws.
    ''' </summary>
    Private _fg As FlexGroupGrid

    ''' <summary>
    ''' Until set, the enum fields hold their zero value, the integers hold 0 and the string holds
    ''' Nothing.
    ''' </summary>
    Private _StartUpEquipRange As enm範囲
    Private _StartUpPostCode As Integer
    Private _StartUpCategoryCode As String '大分類名
    Private _StartUpStatusCode As Definitions.enmステータス
    Private _StartUpAssetCode As Integer '資産区分コード

#End Region

End Class

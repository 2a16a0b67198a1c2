' Declares controls and private state fields for a designer-generated partial form class; no
' methods are defined here.
Imports MEisterLite.SharedModule
Imports AldaDex.Win
Imports AldaDex.Win.Controls

''' <summary>
''' 機器台帳情報を操作するためのフォーム
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEquipCard
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can bind to these controls' events; each
    ''' reference is Nothing until a control is assigned.
    ''' </summary>
    Friend WithEvents lblNextCheckAlertB As System.Windows.Forms.Label
    Friend WithEvents btnReborn As System.Windows.Forms.Button
    Friend WithEvents btnAbandonLabel As System.Windows.Forms.Button

#Region "Declarations"
    ''' <summary>
    ''' Like every Boolean field here, these flags start as False when the form is constructed.
    ''' </summary>
    Private _IsCheckAlert_Soon As Boolean
    Private _IsCheckAlert_Past As Boolean

    ''' <summary>
    ''' カタログから情報を追加して更新した場合、真となります
    ''' </summary>
    ''' <remarks></remarks>
    Private _AddNewFromCatalog As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' 機器台帳情報を保持しているオブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    Private _EquipSource As MEMachine

#End Region

#Region "Form_Methods"


#End Region

#Region "Dialogs"


#End Region

#Region "Forms"


#End Region

#Region "Reports"


#End Region

#Region "Components"

#End Region
    Private _IsLoaded As Boolean

    Private _IsComboBoxes_Loaded As Boolean

#Region "Modules"

#End Region

    Private _IsCheckedChanging As Boolean

    Private _IsExist_ListItem As Boolean

    ''' <summary>
    ''' Declared with no bounds, so the array is Nothing, not empty, until it is assigned; code
    ''' reading it must allow for that.
    ''' </summary>
    Private _AttachedFileID() As Long
    Private _IsExist_ListItem2 As Boolean

    Private _IsSaved As Boolean

    Private _listViewItemSorter As ListViewItemComparer

    ''' <summary>
    ''' Starts at 0 until it is assigned.
    ''' </summary>
    Private _IntervalIndex As Integer

    Private _IsAlertMessage_Shown As Boolean

End Class

' Holds the designer-declared menu controls and the state fields of the periodic check card form,
' as part of a partial class. The menu items cover list-view display modes, removing one item or
' all items, and the cmiATF actions. The private fields track load, save and add-new status, a
' selected index, the last dialog result and list sort comparers.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPeriodicCheckCard_B
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these items WithEvents lets methods handle their Click events through Handles
    ''' clauses, with no AddHandler calls.
    ''' </summary>
    Friend WithEvents cmiTiling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiDelItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiDelAll As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' cmnuListView and the item fields above it are separate declarations, so which items this
    ''' strip shows is set wherever the strip is built.
    ''' </summary>
    Friend WithEvents cmnuListView As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The cmiATF items are split by ToolStripSeparator8 and ToolStripSeparator9 into separate
    ''' groups.
    ''' </summary>
    Friend WithEvents cmiATFAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiATFOpenByApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiATFOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiATFDelete As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The _Collabo view items give this second list its own set of display-mode choices, apart
    ''' from the tsmi items below.
    ''' </summary>
    Friend WithEvents cmnuCollaboList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiView_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_LargeIcon_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_SmallIcon_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_List_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_Tiling_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView_Detail_Collabo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' 表示VToolStripMenuItem keeps its designer name; renaming it means updating every Handles
    ''' clause that refers to it.
    ''' </summary>
    Friend WithEvents 表示VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLargeIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSmallIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTile As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' At class level Dim means Private, so only this class can see this field.
    ''' </summary>
    Dim lastListViewItem As ListViewItem

#Region "定時保全点検作業者・点検実施日履歴フォーム│プロパティ定義"
    ''' <summary>
    ''' パラメータ・設備機器マスタに対する定時点検スケジュールの初期設定をカードへ反映、登録するためのクラス
    ''' </summary>
    ''' <remarks></remarks>
    Dim _CardSourceValue As PeriodicHistory

    ''' <summary>
    '''   点検履歴新規追加モードを示すフラグ
    ''' </summary>
    ''' <remarks>点検履歴新規追加モードの場合にTrue</remarks>
    Dim _IsAddNewValue As Boolean

#End Region

    ''' <summary>使用部品(部品マスタ）の選択インデックス</summary>
    Dim lvSelectIndex_PartsMaster As Integer

    ''' <summary>
    ''' 初期処理完了フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Dim _IsLoaded As Boolean

    ''' <summary>
    ''' 点検履歴追加（ユーザーリスト）ダイアログの結果値保持用オブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    Dim _dlgRet As DialogResult

    ''' <summary>
    ''' 引数で渡されたIDのListViewItem(ユーザーリスト）が存在するかどうかを表すフラグ
    ''' </summary>
    Dim _IsExist_ListItem As Boolean

    ''' <summary>
    ''' フォームデータ保存済フラグ
    ''' </summary>
    Dim _IsSaved As Boolean

    ''' <summary>
    ''' Keeping three separate comparer fields lets each list hold its own sort state.
    ''' </summary>
    Private _listViewItemSorter_Used As ListViewItemComparer
    Private _listViewItemSorter_Master As ListViewItemComparer
    Private _listViewItemSorter As ListViewItemComparer

End Class

' Partial form code that prepares and loads the repair card window and cleans up when it closes.
' The constructor sets up the list sorters, combo boxes and view-mode menu tags. Assigning
' CardSource fills the user combo for that card. Load then positions focus and attaches numeric
' leave handlers. On close, file records are removed for a new card that was never saved, and the
' stored dialog result is returned.
Imports System.IO.Path
Imports C1.Win.C1FlexGrid
Imports MEisterLite.ADO
Imports MEisterLite.Classes
Imports GlobalDefinitions
Imports MEisterLite.Classes.Utilities

Partial Public Class frmRepairCard
    Inherits System.Windows.Forms.Form

    Private _IsLoaded As Boolean = False

    ''' <summary>
    ''' Defaults to Cancel and is copied to DialogResult in FormClosed, so closing reports Cancel
    ''' unless other code changes this field first.
    ''' </summary>
    Private _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel
    Private _IsExist_ListItem As Boolean = False
    ''' <summary>
    ''' While False, FormClosed may delete file records that were added for a new card.
    ''' </summary>
    Private _IsDataSaved As Boolean = False 'データを保存したか否か

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        MEisterLite.Classes.UiUtil.InitializeForm(Me)

        Me.txtStartDate.MaxLength = 10
        Me.txtEndDate.MaxLength = 10
        ' The fourth column is compared as Double, so 9 sorts before 10; as strings, "10" would
        ' sort before "9".
        _listViewItemSorter_Used = New ListViewItemComparer
        _listViewItemSorter_Used.ColumnModes = New ListViewItemComparer.ComparerMode() _
            {ListViewItemComparer.ComparerMode.String,
             ListViewItemComparer.ComparerMode.String,
             ListViewItemComparer.ComparerMode.String,
             ListViewItemComparer.ComparerMode.Double}
        _listViewItemSorter_Master = New ListViewItemComparer
        _listViewItemSorter_Master.ColumnModes = New ListViewItemComparer.ComparerMode() _
            {ListViewItemComparer.ComparerMode.String,
             ListViewItemComparer.ComparerMode.String,
             ListViewItemComparer.ComparerMode.String,
             ListViewItemComparer.ComparerMode.Double}
        ComboBoxes_Load()

        lblPartsCount.Text = "0"

        ' Each menu item stores its View value in Tag, so the chosen view can be read back from
        ' the clicked item.
        tsmiDetails.Tag = View.Details
        tsmiLargeIcon.Tag = View.LargeIcon
        tsmiList.Tag = View.List
        tsmiSmallIcon.Tag = View.SmallIcon
        tsmiTile.Tag = View.Tile

        tsbLabel.Visible = False    '常に、非表示とする。(必要なら(例えば開発時)[:=更新]を表示してほしい...)
    End Sub

    Public Property CardSource() As MaintenanceCard
        Get
            Return _CardSourceValue
        End Get
        Set(ByVal value As MaintenanceCard)
            _CardSourceValue = value
            ' A Nothing card is stored but leaves the user combo unloaded.
            If IsNothing(value) Then Exit Property
            Dim ListCount As Integer
            Dim toolTip1 As New ToolTip()
            ' The card's AddNew flag is passed as the last argument, so the combo contents can
            ' differ for new and existing cards.
            ListCount = ADO.GetMaster2Combo(cboUser, Definitions.マスタテーブル.担当者T, False, True, False, -1, False, False, False, False, _CardSourceValue.AddNew)
            ' The tooltip count is one less than the number GetMaster2Combo returns.
            toolTip1.SetToolTip(cboUser, Common.GetRowItemCountMessage(ListCount - 1, "ユーザ")) 'マスタに指定されたテキスト(ここではユーザ)を使用して表示したいっ!
        End Set
    End Property

    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNewValue
        End Get
        Set(ByVal value As Boolean)
            _IsAddNewValue = value
        End Set
    End Property


    ''' <summary>
    ''' 当ウインドウが閉じられたさすを検出する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmRepairCard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim ret As Integer
        If Not _IsDataSaved Then
            ' Only a new card with listed documents has its file records deleted by repair ID, so
            ' records tied to an abandoned card do not remain.
            If _CardSourceValue.AddNew And Me.lvDocuments.Items.Count > 0 Then
                ret = ADO.Delete_FileCard_ByRepairID(_CardSourceValue.保守履歴ID)
            End If
        End If
        '内部で保持しているダイアログリターンの値を返却する
        Me.DialogResult = _dlgRet
    End Sub
    Private Sub frmRepairCard_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CardSource_Load()

            If CardSource.AddNew Then
                ' For a new card, the source combo gets focus only when IsAddNew is False.
                If Not IsAddNew Then
                    cboSource.Focus()
                    cboSource.Select()
                End If
            Else
                txtEndDate.Select()     '永遠に“_”文字が表示される不具合があるのでSelect()を追加
                txtEndDate.Focus()
            End If

            ' The three cost boxes share the numeric Leave handler, and the hours box uses the
            ' _Point2 variant.
            AddHandler Me.txtNeededCost.Leave, AddressOf TextBoxes.TextBoxNumeric_Leave
            AddHandler Me.txtMakerEstimated.Leave, AddressOf TextBoxes.TextBoxNumeric_Leave
            AddHandler Me.txtMakerNeededCost.Leave, AddressOf TextBoxes.TextBoxNumeric_Leave
            AddHandler Me.txtMainteHours.Leave, AddressOf TextBoxes.TextBoxNumeric_Leave_Point2

        Catch ex As Exception
            ' The error is logged first, then Stop breaks into the debugger when one is attached.
            MEisterLite.Error.AppendLogFile(System.Reflection.MethodInfo.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            '不具合の発生
            If System.Diagnostics.Debugger.IsAttached Then Stop
        Finally
        End Try
    End Sub

End Class

Option Explicit On

Imports GlobalDefinitions.Definitions

''' <summary>
''' 部品マスタからの部品の選択（各 Item の Tag に RequiredParts を保持）
''' </summary>
Public Class frmSelParts
    Dim _dlgRet As DialogResult = Windows.Forms.DialogResult.Cancel
    ''' <summary>
    ''' The default of -100 is not positive, so the list starts without a maker filter.
    ''' </summary>
    Dim _MakerCode As Long = -100

    ''' <summary>
    ''' 部品を絞り込むメーカコード（0 以下は全メーカ）
    ''' </summary>
    Public Property MakerCode() As Long
        Get
            Return _MakerCode
        End Get
        Set(ByVal value As Long)
            _MakerCode = value
        End Set
    End Property

    ''' <summary>
    ''' 選択された部品
    ''' </summary>
    Public ReadOnly Property SelectedItems() As ListView.SelectedListViewItemCollection
        Get
            Return lvParts.SelectedItems
        End Get
    End Property

    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.Text = "部品の選択 - MEister LE"
    End Sub

    Private Sub frmSelParts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Parts_Load()
    End Sub

    Private Sub Parts_Load()
        ' -100 is passed when nothing is filtered, that is when the maker code is 0 or less or
        ' when all makers is checked.
        Dim maker As Integer = -100
        If _MakerCode > 0 AndAlso Not chkAllMakers.Checked Then maker = CInt(_MakerCode)
        ADO.GetMaster2ListView(lvParts, マスタテーブル.PartsList, maker)
        lvParts.LabelEdit = False
        ' Multiple selection lets the caller take several parts at once through SelectedItems.
        lvParts.MultiSelect = True
        ' Columns are resized after each load so they fit the content just fetched.
        For Each ch As ColumnHeader In lvParts.Columns
            ch.AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
        Next
    End Sub

    Private Sub chkAllMakers_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAllMakers.CheckedChanged
        ' Toggling the box reloads the list, so any current selection is lost.
        Parts_Load()
    End Sub

    Private Sub frmSelParts_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' DialogResult is set from _dlgRet when the form closes, so closing by the title bar still
        ' reports Cancel.
        Me.DialogResult = _dlgRet
    End Sub

    ''' <summary>
    ''' Double-clicking a part acts as OK, with the same check for an empty selection.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, lvParts.DoubleClick
        If lvParts.SelectedItems.Count = 0 Then
            MessageBox.Show("部品を選択してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        _dlgRet = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        _dlgRet = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

''' <summary>
''' 日常点検履歴の一覧。SchParams の条件で SP_SchStandbyHistory を表示し、選んだ行を開く・削除する。
''' 定期点検履歴・修理履歴・警告のある機器の一覧は、この画面の読み込み・開く・削除を置き換えて使う。
''' </summary>
Public Class frmDailyCheckHistory

    ''' <summary>
    ''' List_Fill passes these search conditions to the stored procedure.
    ''' </summary>
    Public Property SchParams As SchParams_StandbyHistory

    Public Sub New()
        InitializeComponent()
        MEisterLite.Classes.UiUtil.InitializeForm(Me)
    End Sub

    Private Sub frmDailyCheckHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fgList_Load()
    End Sub

    Public Sub fgList_Load()
        Dim ds As New DataSet
        ' n is the row count, or -1 on failure. The grid is rebound only when the dataset actually
        ' received a table, but the status text is always updated from n.
        Dim n As Integer = List_Fill(ds)
        If ds.Tables.Count > 0 Then fgList.DataSource = ds.Tables(0).DefaultView
        tsslblInfo.Text = Common.GetObjectCountMessage(n)
    End Sub

    ''' <summary>
    ''' 一覧の行を読み込み、その件数を返す（失敗は -1）。
    ''' </summary>
    Protected Overridable Function List_Fill(ByRef ds As DataSet) As Integer
        Return ADO.GetDatasetFromSPWithParams(ds, GlobalDefinitions.Definitions.enmStoredProcWithParams.enmStandbyHistory, SchParams)
    End Function

    ''' <summary>
    ''' Open_Click reloads the list only when this returns OK. A derived list returns its own card's
    ''' result.
    ''' </summary>
    Protected Overridable Function Record_Open(Key As Object) As DialogResult
        Return History.StandbyCard_ShowDialog(CLng(Key))
    End Function

    ''' <summary>
    ''' 削除できたときは 0。
    ''' </summary>
    Protected Overridable Function Record_Delete(Key As Object) As Integer
        Return History.DailyCheckHistory_Delete(CLng(Key))
    End Function

    ''' <summary>
    ''' 選択行のキー（1列目）。行が選ばれていなければ Nothing。
    ''' </summary>
    Private Function SelectedKey() As Object
        ' A selected row index inside the fixed header rows means no data row is selected.
        If fgList.RowSel < fgList.Rows.Fixed Then Return Nothing
        ' The record key is read from column 1 of the selected row, so every list that reuses this
        ' screen must put its key there.
        Return fgList(fgList.RowSel, 1)
    End Function

    Private Sub Open_Click(sender As Object, e As EventArgs) Handles tsbOpen.Click, fgList.DoubleClick
        If IsNothing(SelectedKey()) Then Exit Sub
        ' The list is refreshed only when the opened card reports OK, that is, when something was
        ' saved.
        If Record_Open(SelectedKey()) = DialogResult.OK Then fgList_Load()
    End Sub

    Private Sub tsbDelete_Click(sender As Object, e As EventArgs) Handles tsbDelete.Click
        If IsNothing(SelectedKey()) Then Exit Sub
        ' A return of 0 means the delete succeeded. Any other value leaves the list as it was.
        If Record_Delete(SelectedKey()) = 0 Then fgList_Load()
    End Sub

    Private Sub tsbRefresh_Click(sender As Object, e As EventArgs) Handles tsbRefresh.Click
        fgList_Load()
    End Sub

    Private Sub tsbClose_Click(sender As Object, e As EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' 修理履歴の一覧（SP_SchMaintenanceHistory）。開く・削除は修理の履歴に対して行う。
''' </summary>
Public Class frmRepairHistory
    Inherits frmDailyCheckHistory

    ''' <summary>
    ''' Handed unchanged to the maintenance-history procedure each time the list is filled, so it
    ''' must be set before the list loads.
    ''' </summary>
    Public Property SchParams_Mainte As SchMainteHistoryParams

    Public Sub New()
        Me.Text = "修理履歴 - MEister LE"
    End Sub

    Protected Overrides Function List_Fill(ByRef ds As DataSet) As Integer
        Return ADO.GetDatasetFromSPWithParams(ds, GlobalDefinitions.Definitions.enmStoredProcWithParams.enmMaintenanceHistory, SchParams_Mainte)
    End Function

    Protected Overrides Function Record_Open(Key As Object) As DialogResult
        ' The key is converted to a Long history ID; opening and deleting both go through History.
        Return History.MainteHistory_ShowDetail(CLng(Key))
    End Function

    Protected Overrides Function Record_Delete(Key As Object) As Integer
        Return History.RepairHistory_Delete(CLng(Key))
    End Function

End Class

''' <summary>
''' 定期点検履歴の一覧（SP_SchPeriodicCheckHistory）。開く・削除は定期点検の履歴に対して行う。
''' </summary>
Public Class frmPeriodicCheckHistory
    Inherits frmDailyCheckHistory

    ''' <summary>
    ''' Shadows hides the base property only through this type. List_Fill reads this one, so set it
    ''' via a frmPeriodicCheckHistory reference.
    ''' </summary>
    Public Shadows Property SchParams As SchParams_PeriodicHistory

    Public Sub New()
        Me.Text = "定期点検履歴 - MEister LE"
    End Sub

    Protected Overrides Function List_Fill(ByRef ds As DataSet) As Integer
        Return ADO.GetDatasetFromSPWithParams(ds, GlobalDefinitions.Definitions.enmStoredProcWithParams.enmPeriodicCheckHistory, SchParams)
    End Function

    ''' <summary>
    ''' The key goes through CLng, so it must be numeric. Open and delete both act on the periodic
    ''' history ID.
    ''' </summary>
    Protected Overrides Function Record_Open(Key As Object) As DialogResult
        Return History.PeriodicHistory_ShowDetail(CLng(Key))
    End Function

    Protected Overrides Function Record_Delete(Key As Object) As Integer
        Return History.PeriodicHistory_Delete(CLng(Key))
    End Function

End Class

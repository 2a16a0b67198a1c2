''' <summary>
''' 警告のある機器の一覧：定期点検日を超過した機器、または耐用年数を超過した機器。開くと機器カードを表示する。
''' </summary>
Public Class frmEquipList_HasAlert
    Inherits frmDailyCheckHistory

    Public Enum AlertMode
        定期点検超過
        耐用年数超過
    End Enum

    ''' <summary>
    ''' Fixed at construction and read by List_Fill on every refill to choose which stored procedure
    ''' runs.
    ''' </summary>
    Private ReadOnly _Mode As AlertMode

    Public Sub New(Mode As AlertMode)
        _Mode = Mode
        ' The delete button inherited from the history list is hidden, so this list offers no
        ' delete.
        tsbDelete.Visible = False
        If Mode = AlertMode.定期点検超過 Then
            Me.Text = "定期点検日を超過している機器 - MEister LE"
        Else
            Me.Text = "耐用年数を超過している機器 - MEister LE"
        End If
    End Sub

    ''' <summary>
    ''' 定期点検超過 runs sp_PeriodicOverEquips and every other mode falls through to sp_OverLife; each
    ''' parameter set gets only Init, and the result of GetDatasetFromSPWithParams is returned
    ''' unchanged.
    ''' </summary>
    Protected Overrides Function List_Fill(ByRef ds As DataSet) As Integer
        If _Mode = AlertMode.定期点検超過 Then
            Dim P0 As New SchParams_PeriodicOverEquips
            P0.Init()
            Return ADO.GetDatasetFromSPWithParams(ds, GlobalDefinitions.Definitions.enmStoredProcWithParams.sp_PeriodicOverEquips, P0)
        End If
        Dim P1 As New SchParams_OverLife
        P1.Init()
        Return ADO.GetDatasetFromSPWithParams(ds, GlobalDefinitions.Definitions.enmStoredProcWithParams.sp_OverLife, P1)
    End Function

    ''' <summary>
    ''' キーは管理No（管理コード）。
    ''' </summary>
    Protected Overrides Function Record_Open(Key As Object) As DialogResult
        Return ShowInfo.EquipInfo_ByCode(CStr(Key))
    End Function

End Class

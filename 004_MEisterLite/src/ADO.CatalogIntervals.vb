Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' <summary>機器カタログの定期点検間隔 (M_PeriodicCheckInterval の CatalogCode の行)。エラーなら空の表。</summary>
    Public Function GetPeriodicCheckIntervals_ByCatalogCode(ByVal CatalogCode As Integer) As DataTable
        Dim dt As New DataTable
        Try
            ' GdbCONN is shared and opened only when needed; nothing here closes it.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            ' Only rows whose EquipNo is NULL or empty are read, so interval rows tied to a
            ' specific device are left out even if they carry this CatalogCode.
            Using da As New SqlDataAdapter("SELECT * FROM M_PeriodicCheckInterval WHERE CatalogCode = @CatalogCode AND coalesce(EquipNo, '') = '' ORDER BY MemoID", GdbCONN)
                da.SelectCommand.Parameters.AddWithValue("@CatalogCode", CatalogCode)
                da.Fill(dt)
            End Using
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
        End Try
        ' Any failure is logged and swallowed, so the caller cannot tell an error from a catalog
        ' with no intervals.
        Return dt
    End Function

End Module

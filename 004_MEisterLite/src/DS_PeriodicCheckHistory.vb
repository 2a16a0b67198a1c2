Partial Public Class DS_PeriodicCheckHistory
    Partial Public Class DS_PeriodicCheckHistoryDataTable

    End Class

End Class

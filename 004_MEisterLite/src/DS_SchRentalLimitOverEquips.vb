Partial Class DS_SchRentalLimitOverEquips
    Partial Public Class DS_SchRentalLimitOverEquipsDataTable
    End Class

End Class

Partial Public Class DS_RentHistory

End Class

Partial Public Class DS_SchDailyReport
End Class

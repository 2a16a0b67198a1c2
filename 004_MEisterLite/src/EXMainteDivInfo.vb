''' <summary>
''' One row of the special maintenance division master (M_EXMaintenanceDivision).
''' </summary>
Public Class EXMainteDivInfo
    Public 特定保守管理区分コード As Integer
    Public 特定保守管理区分名 As String
    Public 備考 As String

    Public Sub Init()
        特定保守管理区分コード = -1
        特定保守管理区分名 = ""
        備考 = ""
    End Sub
End Class

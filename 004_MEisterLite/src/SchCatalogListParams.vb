''' <summary>
''' Search filter by maker and category; Init sets -1 and an empty string.
''' </summary>
Public Class SchCatalogListParams

    Public Property MakerCode As Long

    Public Property CategoryCode As String

    Public Sub Init()
        MakerCode = -1
        CategoryCode = ""
    End Sub

End Class

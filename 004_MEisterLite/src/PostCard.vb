''' <summary>
''' Holds one post record with code, name, phone, memo, sort order and facility; Init resets it by
''' writing the auto-property backing fields directly.
''' </summary>
Public Class PostCard
    Public IsAddNew As Boolean
    Public Property PostCode As Integer

    Public Property PostName As String

    Public Property PhoneNo As String

    Public Property Memo As String

    Public Property SortOrder As Integer

    Public Property FacilityCode As Integer

    Public Sub Init()
        IsAddNew = False
        _PostCode = -1
        _PostName = ""
        _PhoneNo = ""
        _Memo = ""
        _SortOrder = 0
        _FacilityCode = 0
    End Sub
End Class

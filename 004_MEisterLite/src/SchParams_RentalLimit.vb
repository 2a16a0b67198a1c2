''' <summary>
''' Same shape as SchParams_LifeLimit: a target year and a subcategory code. Init sets the year from
''' today's local date via Year(Today) and sets the code to the text "-100".
''' </summary>
Public Class SchParams_RentalLimit
    Private _TargetYear As Integer
    Private _SubCategoryCode As String

    Public Property TargetYear() As Integer
        Get
            Return _TargetYear
        End Get
        Set(ByVal Value As Integer)
            _TargetYear = Value
        End Set
    End Property
    Public Property SubCategoryCode() As String
        Get
            Return _SubCategoryCode
        End Get
        Set(ByVal Value As String)
            _SubCategoryCode = Value
        End Set
    End Property

    Public Sub Init()
        _TargetYear = Year(Today)
        _SubCategoryCode = (-100).ToString
    End Sub
End Class

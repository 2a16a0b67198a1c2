''' <summary>
''' Holds a target year, a subcategory code and a memo ID behind plain properties. Init takes the
''' year from Today on the local clock, sets the memo ID to -100 and sets the code to the text
''' "-100".
''' </summary>
Public Class SchParams_MaintenanceSchedule_Yearly
    Private _TargetYear As Integer
    Private _SubCategoryCode As String
    Private _MemoID As Integer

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
    Public Property MemoID() As Integer
        Get
            Return _MemoID
        End Get
        Set(ByVal Value As Integer)
            _MemoID = Value
        End Set
    End Property

    Public Sub Init()
        _TargetYear = Today.Year
        _SubCategoryCode = (-100).ToString
        _MemoID = -100
    End Sub
End Class

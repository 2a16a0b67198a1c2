''' <summary>
''' Holds a pair of DateTime search values, SDay and EDay, behind plain properties. Init sets both
''' to DateTime.MinValue, which is also their default, so Init changes nothing on a fresh instance.
''' </summary>
Public Class SchParams_DailyReport
    Private _SDay As DateTime
    Private _EDay As DateTime

    Public Sub New()
        MyBase.new()
    End Sub
    Public Property SDay() As DateTime
        Get
            Return _SDay
        End Get
        Set(ByVal Value As DateTime)
            _SDay = Value
        End Set
    End Property
    Public Property EDay() As DateTime
        Get
            Return _EDay
        End Get
        Set(ByVal Value As DateTime)
            _EDay = Value
        End Set
    End Property

    Public Sub Init()
        _SDay = DateTime.MinValue
        _EDay = DateTime.MinValue
    End Sub
End Class

''' <summary>
''' Holds a Long limit time, two category codes and a post code as plain search values. The class
''' has no constructor of its own, and nothing calls Init when an instance is created.
''' </summary>
Public Class SchParams_NotUsedEquips
    Private _LimitTime As Long  ' 経過時間長
    Private _CategoryCode As String
    Private _CategoryCodeSub As String  ' 装置サブカテゴリ
    Private _PostCode As Integer         ' 管理部署コード

    Public Property LimitTime() As Long
        Get
            Return _LimitTime
        End Get
        Set(ByVal Value As Long)
            _LimitTime = Value
        End Set
    End Property
    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal Value As String)
            _CategoryCode = Value
        End Set
    End Property
    Public Property CategoryCodeSub() As String
        Get
            Return _CategoryCodeSub
        End Get
        Set(ByVal Value As String)
            _CategoryCodeSub = Value
        End Set
    End Property
    Public Property PostCode() As Integer
        Get
            Return _PostCode
        End Get
        Set(ByVal Value As Integer)
            _PostCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike most of the sibling classes, the category codes start empty rather than "-100", and
    ''' LimitTime starts at 0, its default. Only PostCode changes from its default value, to -100.
    ''' </summary>
    Public Sub Init()
        _LimitTime = 0
        _CategoryCode = ""
        _CategoryCodeSub = ""
        _PostCode = -100
    End Sub

End Class

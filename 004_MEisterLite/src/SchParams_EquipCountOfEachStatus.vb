''' <summary>
''' Holds a subcategory code, a target year and month, and a DataSet that Init replaces each time it
''' runs. Init takes the year and month from the local clock at call time. It disposes the previous
''' DataSet before creating a new empty one, so a DataSet read from the property before Init has
''' been disposed once Init returns.
''' </summary>
Public Class SchParams_EquipCountOfEachStatus
    Private _SubCategoryCode As String

    Private _TargetYear As Integer
    Private _TargetMonth As Integer

    Private _DataSet As DataSet

    Public Property SubCategoryCode() As String
        Get
            Return _SubCategoryCode
        End Get
        Set(ByVal Value As String)
            _SubCategoryCode = Value
        End Set
    End Property

    Public Property TargetYear() As Integer
        Get
            Return _TargetYear
        End Get
        Set(ByVal Value As Integer)
            _TargetYear = Value
        End Set
    End Property

    Public Property TargetMonth() As Integer
        Get
            Return _TargetMonth
        End Get
        Set(ByVal Value As Integer)
            _TargetMonth = Value
        End Set
    End Property

    Public Property DataSet() As DataSet
        Get
            Return _DataSet
        End Get
        Set(ByVal Value As DataSet)
            _DataSet = Value
        End Set
    End Property

    Public Sub Init()
        ' The subcategory code starts as "-99", unlike the "-100" in most of the other search
        ' parameter classes.
        _SubCategoryCode = (-99).ToString
        _TargetYear = Now.Year
        _TargetMonth = Now.Month
        ' The setter stores any DataSet without disposing the one it replaces; only Init disposes.
        ' On a fresh instance the check skips Dispose because the field is still Nothing.
        If Not IsNothing(_DataSet) Then _DataSet.Dispose()
        _DataSet = New DataSet
    End Sub

End Class

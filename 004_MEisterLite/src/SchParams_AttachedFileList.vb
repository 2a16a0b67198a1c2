' Carries the search values for an attached-file list: eight private fields exposed through plain
' properties, plus the Friend field RelatedData. The parameterless constructor only calls the base
' constructor, so the fields hold language defaults until Init sets the starting values. Init can
' be called again to reset all of them.
Imports GlobalDefinitions.Definitions

Public Class SchParams_AttachedFileList

    Private _FileNo As Long
    Private _SubCategoryCode1 As String
    Private _SubCategoryCode2 As String
    Private _FileExtension As String
    Private _PeriodicCheckID As Long
    Private _EquipNo As String
    Private _HistoryID As Long
    ''' <summary>
    ''' This is a Friend field, not a property, and Init stores the plain number -1 in it.
    ''' </summary>
    Friend RelatedData As RelationalMode
    Private _CatalogCode As Integer

    Public Sub New()
        MyBase.New()
    End Sub
    Public Property FileNo() As Long
        Get
            Return _FileNo
        End Get
        Set(ByVal Value As Long)
            _FileNo = Value
        End Set
    End Property
    Public Property SubCategoryCode1() As String
        Get
            Return _SubCategoryCode1
        End Get
        Set(ByVal Value As String)
            _SubCategoryCode1 = Value
        End Set
    End Property
    Public Property SubCategoryCode2() As String
        Get
            Return _SubCategoryCode2
        End Get
        Set(ByVal Value As String)
            _SubCategoryCode2 = Value
        End Set
    End Property
    Public Property FileExtension() As String
        Get
            Return _FileExtension
        End Get
        Set(ByVal Value As String)
            _FileExtension = Value
        End Set
    End Property
    Public Property PeriodicCheckID() As Long
        Get
            Return _PeriodicCheckID
        End Get
        Set(ByVal Value As Long)
            _PeriodicCheckID = Value
        End Set
    End Property
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal Value As String)
            _EquipNo = Value
        End Set
    End Property
    Public Property HistoryID() As Long
        Get
            Return _HistoryID
        End Get
        Set(ByVal Value As Long)
            _HistoryID = Value
        End Set
    End Property
    Public Property CatalogCode() As Integer
        Get
            Return _CatalogCode
        End Get
        Set(ByVal Value As Integer)
            _CatalogCode = Value
        End Set
    End Property

    ''' <summary>
    ''' FileNo starts at -100, while PeriodicCheckID, HistoryID, CatalogCode and RelatedData start
    ''' at -1, so the two groups must be compared against different starting values. Both
    ''' subcategory codes start as the text "-100".
    ''' </summary>
    Public Sub Init()
        _FileNo = -100
        _SubCategoryCode1 = (-100).ToString
        _SubCategoryCode2 = (-100).ToString
        ' The extension is the only string here that starts as "*" instead of empty or "-100".
        _FileExtension = "*"
        _PeriodicCheckID = -1
        _EquipNo = ""
        _HistoryID = -1
        RelatedData = -1
        _CatalogCode = -1
    End Sub
End Class

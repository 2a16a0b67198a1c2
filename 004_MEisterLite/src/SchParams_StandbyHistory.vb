' Holds the search values for a standby history list, each behind a property that reads and writes
' one private field: an ID, equipment fields, codes, an evaluation and a pair of check dates. The
' constructor only calls the base constructor, so a new instance keeps language defaults (0,
' Nothing, Date.MinValue) until Init sets the starting values. Init sets every field and can be
' called again to reset the object. Evaluation is the only Friend property.
Imports GlobalDefinitions.Definitions

Public Class SchParams_StandbyHistory
    Private _HistoryID As Long
    Private _EquipNo As String
    Private _EquipName As String
    Private _CategoryCode As String
    Private _CategoryCodeSub As String
    ''' <summary>
    ''' MakerCode is a Long while the other numeric codes are Integer, so a caller passing it on
    ''' needs a target that accepts a Long.
    ''' </summary>
    Private _MakerCode As Long
    Private _LotNo As String
    Private _DispPostCode As Integer
    Private _UserCode As Integer
    Private _StandbyDivCode As Integer
    ''' <summary>
    ''' This field is typed with the shared enmEvaluation, as in SchParams_PeriodicHistory, and is
    ''' exposed only through a Friend property.
    ''' </summary>
    Private _Evaluation As enmEvaluation
    Private _DateOfCheckedS As Date
    Private _DateOfCheckedE As Date
    Private _ClassDivCode As Integer
    Private _EXMainteDivCode As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property HistoryID() As Long
        Get
            Return _HistoryID
        End Get
        Set(ByVal Value As Long)
            _HistoryID = Value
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
    Public Property EquipName() As String
        Get
            Return _EquipName
        End Get
        Set(ByVal Value As String)
            _EquipName = Value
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
    Public Property MakerCode() As Long
        Get
            Return _MakerCode
        End Get
        Set(ByVal Value As Long)
            _MakerCode = Value
        End Set
    End Property
    Public Property LotNo() As String
        Get
            Return _LotNo
        End Get
        Set(ByVal Value As String)
            _LotNo = Value
        End Set
    End Property
    Public Property DispPostCode() As Integer
        Get
            Return _DispPostCode
        End Get
        Set(ByVal Value As Integer)
            _DispPostCode = Value
        End Set
    End Property
    Public Property UserCode() As Integer
        Get
            Return _UserCode
        End Get
        Set(ByVal Value As Integer)
            _UserCode = Value
        End Set
    End Property
    Public Property StandbyDivCode() As Integer
        Get
            Return _StandbyDivCode
        End Get
        Set(ByVal Value As Integer)
            _StandbyDivCode = Value
        End Set
    End Property
    Friend Property Evaluation() As enmEvaluation
        Get
            Return _Evaluation
        End Get
        Set(ByVal Value As enmEvaluation)
            _Evaluation = Value
        End Set
    End Property
    Public Property DateOfCheckedS() As Date
        Get
            Return _DateOfCheckedS
        End Get
        Set(ByVal Value As Date)
            _DateOfCheckedS = Value
        End Set
    End Property
    Public Property DateOfCheckedE() As Date
        Get
            Return _DateOfCheckedE
        End Get
        Set(ByVal Value As Date)
            _DateOfCheckedE = Value
        End Set
    End Property
    Public Property ClassDivCode() As Integer
        Get
            Return _ClassDivCode
        End Get
        Set(ByVal Value As Integer)
            _ClassDivCode = Value
        End Set
    End Property
    Public Property EXMainteDivCode() As Integer
        Get
            Return _EXMainteDivCode
        End Get
        Set(ByVal Value As Integer)
            _EXMainteDivCode = Value
        End Set
    End Property

    ''' <summary>
    ''' The history ID, the maker code and every numeric code start at -100, and both category codes
    ''' start at the text "-100". Unlike SchParams_PeriodicHistory, where the ID starts at -1, the
    ''' history ID here starts at -100.
    ''' </summary>
    Public Sub Init()
        _HistoryID = -100
        _EquipNo = ""
        _EquipName = ""
        _CategoryCode = (-100).ToString
        _CategoryCodeSub = (-100).ToString
        _MakerCode = -100
        _LotNo = ""
        _DispPostCode = -100
        _UserCode = -100
        _StandbyDivCode = -100
        ' Stores the raw number -100 in the enum field, the same starting evaluation that
        ' SchParams_PeriodicHistory uses, so both searches begin from one value.
        _Evaluation = -100
        ' Both check dates get DateTime.MinValue, which is their default value, so these two lines
        ' only change an instance that has been used before.
        _DateOfCheckedS = DateTime.MinValue
        _DateOfCheckedE = DateTime.MinValue
        _ClassDivCode = -100
        _EXMainteDivCode = -100
    End Sub
End Class

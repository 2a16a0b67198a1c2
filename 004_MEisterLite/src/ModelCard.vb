''' <summary>
''' Holds one model record: maker code and model code together with their pre-change copies, the
''' model name, a check flag, a counter, a memo and two template strings. The _Before fields let a
''' caller keep the key values a record had before editing next to the edited ones. Nothing in this
''' class copies one into the other, so the caller must set both. Init returns every field to a
''' blank state with IsAddNew False.
''' </summary>
Public Class ModelCard
#Region "フィールドデータ"
    ''' <summary>
    ''' Read and written only through IsAddNew; this class itself never sets it to True.
    ''' </summary>
    Private _IsAddNew As Boolean
    Private _MakerCode As Long
    Private _MakerCode_Before As Long '変更前キー項目値(MakerCode)
    Private _ModelCode As String
    Private _ModelCode_Before As String '変更前キー項目値(ModelCode)
    Private _ModelName As String
    Private _CheckAfterReturn As Boolean
    Private _CurrentNo As Long
    Private _Memo As String
    Private _Template_PeriodicCheck As String
    Private _Template_DailyCheck As String
#End Region

#Region "プロパティ"
    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNew
        End Get
        Set(ByVal Value As Boolean)
            _IsAddNew = Value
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
    ''' <summary>
    ''' Plain storage: changing MakerCode does not update this value.
    ''' </summary>
    Public Property MakerCode_Before() As Long
        Get
            Return _MakerCode_Before
        End Get
        Set(ByVal Value As Long)
            _MakerCode_Before = Value
        End Set
    End Property
    Public Property ModelCode() As String
        Get
            Return _ModelCode
        End Get
        Set(ByVal Value As String)
            _ModelCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Like MakerCode_Before, this stays independent of ModelCode until a caller assigns it.
    ''' </summary>
    Public Property ModelCode_Before() As String
        Get
            Return _ModelCode_Before
        End Get
        Set(ByVal Value As String)
            _ModelCode_Before = Value
        End Set
    End Property
    Public Property ModelName() As String
        Get
            Return _ModelName
        End Get
        Set(ByVal Value As String)
            _ModelName = Value
        End Set
    End Property
    Public Property CheckAfterReturn() As Boolean
        Get
            Return _CheckAfterReturn
        End Get
        Set(ByVal Value As Boolean)
            _CheckAfterReturn = Value
        End Set
    End Property
    Public Property CurrentNo() As Long
        Get
            Return _CurrentNo
        End Get
        Set(ByVal Value As Long)
            _CurrentNo = Value
        End Set
    End Property
    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal Value As String)
            _Memo = Value
        End Set
    End Property
    Public Property Template_PeriodicCheck() As String
        Get
            Return _Template_PeriodicCheck
        End Get
        Set(ByVal Value As String)
            _Template_PeriodicCheck = Value
        End Set
    End Property
    Public Property Template_DailyCheck() As String
        Get
            Return _Template_DailyCheck
        End Get
        Set(ByVal Value As String)
            _Template_DailyCheck = Value
        End Set
    End Property
#End Region

    Public Sub Init()

        _IsAddNew = False

        ' Maker codes reset to -99 rather than -1, so code that tests for an unset maker must
        ' compare with -99.
        _MakerCode = -99
        _MakerCode_Before = -99
        _ModelCode = ""
        _ModelCode_Before = ""
        _ModelName = ""
        _CheckAfterReturn = False
        ' CurrentNo starts at 0, not at a negative sentinel.
        _CurrentNo = 0
        _Memo = ""

        _Template_PeriodicCheck = ""
        _Template_DailyCheck = ""

    End Sub

End Class

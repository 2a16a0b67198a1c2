''' <summary>
''' Holds one waiting entry for a card screen: start date, history ID, equipment number, user code
''' and memo, with the equipment details looked up from the number. Assigning a non-empty EquipNo
''' loads a new MEMachine through ADO.GetData2Class. Init resets every field directly and takes the
''' user code from the current login.
''' </summary>
Public Class WaitingCard

    Private _IsAddNew As Boolean
    Private _DateOfStart As DateTime
    Private _HistoryID As Long
    Private _EquipNo As String
    Private _EquipInfo As MEMachine
    Private _UserCode As Integer
    Private _Memo As String

    Public Property IsAddNew As Boolean
        Get
            Return _IsAddNew
        End Get
        Set(value As Boolean)
            _IsAddNew = value
        End Set
    End Property

    Public Property DateOfStart As Date
        Get
            Return _DateOfStart
        End Get
        Set(value As Date)
            _DateOfStart = value
        End Set
    End Property

    Public Property HistoryID As Long
        Get
            Return _HistoryID
        End Get
        Set(value As Long)
            _HistoryID = value
        End Set
    End Property

    Public Property EquipNo As String
        Get
            Return _EquipNo
        End Get
        Set(value As String)
            _EquipNo = value
            ' Unlike UsingCard, an empty number leaves EquipInfo untouched. The previous machine
            ' stays attached until Init runs or another non-empty number replaces it.
            If _EquipNo.Length > 0 Then
                _EquipInfo = New MEMachine
                ADO.GetData2Class(_EquipNo, _EquipInfo, クラス名.MEMachine)
            End If
        End Set
    End Property

    Public ReadOnly Property EquipInfo As MEMachine
        Get
            Return _EquipInfo
        End Get
    End Property

    Public Property UserCode As Integer
        Get
            Return _UserCode
        End Get
        Set(value As Integer)
            _UserCode = value
        End Set
    End Property

    Public Property Memo As String
        Get
            Return _Memo
        End Get
        Set(value As String)
            _Memo = value
        End Set
    End Property

    ''' <summary>
    ''' カード画面の初期化
    ''' </summary>
    Public Sub Init()
        ' Fields are set directly, so no lookup runs. DateOfStart gets the default DateTime value
        ' and HistoryID gets -1.
        _IsAddNew = False
        _DateOfStart = Nothing
        _HistoryID = -1
        _EquipNo = ""
        _EquipInfo = Nothing
        _UserCode = GlobalDefinitions.Definitions.LOGINInfo.UserCode
        _Memo = ""
    End Sub

End Class

''' <summary>
''' Holds one usage-history entry for a card screen: equipment number, start date, department code
''' for use, user code and memo, plus the equipment details loaded from that number. Assigning
''' EquipNo loads a new MEMachine through ADO.GetData2Class, so EquipInfo tracks the last number
''' set. Init clears the entry and stamps it with the logged-in user's code.
''' </summary>
Public Class UsingCard

    Private _IsAddNew As Boolean
    Private _HistoryID As Long
    Private _EquipNo As String
    Private _EquipInfo As MEMachine
    Private _DateOfStart As DateTime
    Private _DepartmentCodeForUse As Integer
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
            ' A non-empty number gets a new MEMachine object, so no values from a previously
            ' loaded machine carry over. An empty string sets EquipInfo to Nothing, so callers
            ' must check it before use.
            If _EquipNo.Length > 0 Then
                _EquipInfo = New MEMachine
                ADO.GetData2Class(_EquipNo, _EquipInfo, クラス名.MEMachine)
            Else
                _EquipInfo = Nothing
            End If
        End Set
    End Property

    Public ReadOnly Property EquipInfo As MEMachine
        Get
            Return _EquipInfo
        End Get
    End Property

    Public Property DateOfStart As Date
        Get
            Return _DateOfStart
        End Get
        Set(value As Date)
            _DateOfStart = value
        End Set
    End Property

    Public Property DepartmentCodeForUse As Integer
        Get
            Return _DepartmentCodeForUse
        End Get
        Set(value As Integer)
            _DepartmentCodeForUse = value
        End Set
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
        ' Fields are written directly, so no equipment lookup runs. HistoryID and
        ' DepartmentCodeForUse take -1, and DateOfStart takes the default DateTime value.
        _IsAddNew = False
        _HistoryID = -1
        _EquipNo = ""
        _EquipInfo = Nothing
        _DateOfStart = Nothing
        _DepartmentCodeForUse = -1
        ' A fresh entry defaults to the user recorded in the current login info.
        _UserCode = GlobalDefinitions.Definitions.LOGINInfo.UserCode
        _Memo = ""
    End Sub


End Class

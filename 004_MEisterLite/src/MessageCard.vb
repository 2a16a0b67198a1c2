' Holds one message record with its sender, post, equipment number and send and read dates as
' plain fields behind properties. Init puts every field to a sentinel or empty value. The
' DateOfRead setter keeps AlreadyRead in step with the read date, so the read flag changes only
' through that setter or Init.
Imports GlobalDefinitions

Public Class MessageCard
#Region "フィールドデータ"
    Private _MessageID As Long
    Private _Message As String
    Private _EquipNo As String
    Private _DateOfSend As Date
    Private _DateOfRead As Date
    ''' <summary>
    ''' Derived flag, written only by the DateOfRead setter and by Init; callers cannot set it
    ''' directly.
    ''' </summary>
    Private _AlreadyRead As Boolean
    Private _PostCode As Integer
    Private _PostName As String
    Private _UserCode As Integer
    Private _UserName As String
    Private _MessageType As Definitions.enmMessageType
#End Region

#Region "プロパティ"
    Public Property MessageID() As Long
        Get
            Return _MessageID
        End Get
        Set(ByVal Value As Long)
            _MessageID = Value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return _Message
        End Get
        Set(ByVal Value As String)
            _Message = Value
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

    Public Property DateOfSend() As Date
        Get
            Return _DateOfSend
        End Get
        Set(ByVal Value As Date)
            _DateOfSend = Value
        End Set
    End Property
    Public Property DateOfRead() As Date
        Get
            Return _DateOfRead
        End Get
        Set(ByVal Value As Date)
            _DateOfRead = Value
            ' Comparing a Date with Nothing tests against the default Date value, so assigning
            ' Nothing marks the message unread and any other date marks it read.
            If Value = Nothing Then
                _AlreadyRead = False
            Else
                _AlreadyRead = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Read-only because its value always follows DateOfRead; set DateOfRead to change it.
    ''' </summary>
    Public ReadOnly Property AlreadyRead() As Boolean
        Get
            Return _AlreadyRead
        End Get
    End Property

    Public Property PostCode() As Integer
        Get
            Return _PostCode
        End Get
        Set(ByVal Value As Integer)
            _PostCode = Value
        End Set
    End Property

    Public Property PostName() As String
        Get
            Return _PostName
        End Get
        Set(ByVal Value As String)
            _PostName = Value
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

    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal Value As String)
            _UserName = Value
        End Set
    End Property

    ''' <summary>
    ''' Friend, so only code in the same assembly can read or change the message type.
    ''' </summary>
    Friend Property MessageType() As Definitions.enmMessageType
        Get
            Return _MessageType
        End Get
        Set(ByVal Value As Definitions.enmMessageType)
            _MessageType = Value
        End Set
    End Property
#End Region

#Region "メソッド"
    ''' <summary>
    ''' Resets the card for reuse: -1 for the ID and both codes, empty strings for all text, Nothing
    ''' for both dates, and RepairRequest as the default type.
    ''' </summary>
    Public Sub Init()
        _MessageID = -1
        _Message = ""
        _EquipNo = ""
        _DateOfSend = Nothing
        _DateOfRead = Nothing
        ' Set directly rather than through DateOfRead, and it matches the Nothing read date
        ' assigned just above.
        _AlreadyRead = False
        _PostCode = -1
        _PostName = ""
        _UserCode = -1
        _UserName = ""
        _MessageType = Definitions.enmMessageType.RepairRequest

    End Sub
#End Region

End Class

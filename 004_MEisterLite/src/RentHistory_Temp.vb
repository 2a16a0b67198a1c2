' Carries one equipment rental record as plain properties, with no database access. Each property
' has Category and Description attributes from System.ComponentModel. Property-browsing components
' read these attributes to group the entries under 貸出情報 or 機器情報 and to show a short description.
' Init resets the record to sentinel values before reuse.
Imports System.ComponentModel
Public Class RentHistory_Temp
    ''' <summary>
    ''' A public field rather than a property, so it has no attributes and is set directly; Init
    ''' sets it to False.
    ''' </summary>
    Public IsAddNew As Boolean
    <Category("貸出情報")> _
    <Description("貸出情報を一意に識別するための貸出ID")> _
    Public Property 貸出ID As Long
        Get
            Return _RentID_Temp
        End Get
        Set(value As Long)
            _RentID_Temp = value
        End Set
    End Property
    <Category("機器情報")> _
    <Description("このシステムで機器を一意に識別するための管理No")> _
    Public Property 管理No As String
        Get
            Return _EquipCode
        End Get
        Set(value As String)
            _EquipCode = value
        End Set
    End Property
    <Category("機器情報")> _
    <Description("管理部署コード")> _
    Public Property 管理部署コード As Integer
        Get
            Return _MangPostCode
        End Get
        Set(value As Integer)
            _MangPostCode = value
        End Set
    End Property
    <Category("機器情報")> _
    <Description("配備部署コード")> _
    Public Property 配備部署コード As Integer
        Get
            Return _DispPostCode
        End Get
        Set(value As Integer)
            _DispPostCode = value
        End Set
    End Property
    <Category("貸出情報")> _
    <Description("貸出年月日")> _
    Public Property 貸出日 As Date
        Get
            Return _DateOfRent
        End Get
        Set(value As Date)
            _DateOfRent = value
        End Set
    End Property
    <Category("貸出情報")> _
    <Description("返却予定年月日")> _
    Public Property 返却予定日 As Date
        Get
            Return _DateOfReturnExp
        End Get
        Set(value As Date)
            _DateOfReturnExp = value
        End Set
    End Property
    <Category("貸出情報")> _
    <Description("返却年月日")> _
    Public Property 返却日 As Date
        Get
            Return _DateOfReturn
        End Get
        Set(value As Date)
            _DateOfReturn = value
        End Set
    End Property
    <Category("貸出情報")> _
    <Description("登録者ユーザコード")> _
    Public Property ユーザコード As Integer
        Get
            Return _UserCode
        End Get
        Set(value As Integer)
            _UserCode = value
        End Set
    End Property
    <Category("貸出情報")> _
    <Description("備考")> _
    Public Property 備考 As String
        Get
            Return _Memo
        End Get
        Set(value As String)
            _Memo = value
        End Set
    End Property

    ''' <summary>
    ''' Resets to sentinels: -1 for the rental ID, -99 for the post and user codes, empty strings
    ''' for text, and Nothing for the three dates. For a Date, Nothing gives the default value,
    ''' equal to Date.MinValue.
    ''' </summary>
    Public Sub Init()
        IsAddNew = False
        _RentID_Temp = -1
        _EquipCode = ""
        _MangPostCode = -99
        _DispPostCode = -99
        _DateOfRent = Nothing
        _DateOfReturnExp = Nothing
        _DateOfReturn = Nothing
        _UserCode = -99
        _Memo = ""
    End Sub

#Region "Privateメンバー"
    Private _RentID_Temp As Long
    Private _EquipCode As String
    Private _MangPostCode As Integer
    Private _DispPostCode As Integer
    Private _DateOfRent As Date
    Private _DateOfReturnExp As Date
    Private _DateOfReturn As Date
    Private _UserCode As Integer
    Private _Memo As String
#End Region

End Class

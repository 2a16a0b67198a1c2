' Holds one user record for an edit card, where setting a code or a password also fills dependent
' fields. A password given in either form is converted to the other through LegacyDecrypter. A
' post code is turned into a post name, and an authority code is looked up into its name and its
' read, write and administrator flags. Init resets the backing fields directly, so no lookup runs
' and the derived values stay blank until a setter is used.
Imports AldaDex.Common.Base

Public Class UserCard

    Public IsAddNew As Boolean

    Private _UserCode As Integer
    Private _UserName As String
    Private _LoginID As String
    Private _EncodedPassword As String
    Private _DecodedPassword As String
    Private _PostCode As Integer
    Private _PostName As String
    Private _AuthorityCode As Integer
    Private _AuthorityName As String
    Private _CanRead As Boolean
    Private _CanWrite As Boolean
    Private _IsAdministrator As Boolean
    Private _Memo As String
    Private _Disabled As Boolean


    Public Property UserCode As Integer
        Set(value As Integer)
            _UserCode = value
        End Set
        Get
            Return _UserCode
        End Get
    End Property

    Public Property UserName As String
        Set(value As String)
            _UserName = value
        End Set
        Get
            Return _UserName
        End Get
    End Property

    Public Property LoginID As String
        Set(value As String)
            _LoginID = value
        End Set
        Get
            Return _LoginID
        End Get
    End Property

    ''' <summary>
    ''' Setting the encoded form also stores its decrypted text, so DecodedPassword reflects it at
    ''' once; the two password setters mirror each other, and whichever was assigned last decides
    ''' both values.
    ''' </summary>
    Public Property EncodedPassword As String
        Set(value As String)
            _EncodedPassword = value
            _DecodedPassword = LegacyDecrypter.Decrypt(_EncodedPassword)
        End Set
        Get
            Return _EncodedPassword
        End Get
    End Property

    Public Property DecodedPassword As String
        Set(value As String)
            _DecodedPassword = value
            _EncodedPassword = LegacyDecrypter.Encrypt(_DecodedPassword)
        End Set
        Get
            Return _DecodedPassword
        End Get
    End Property

    ''' <summary>
    ''' For -1 the post name is blanked with no lookup; any other code is passed to ADO.GetNameByKey
    ''' with enmマスタ.役職, and the returned text becomes PostName.
    ''' </summary>
    Public Property PostCode As Integer
        Set(value As Integer)
            _PostCode = value
            If _PostCode = -1 Then
                _PostName = ""
            Else
                _PostName = ADO.GetNameByKey(_PostCode, GlobalDefinitions.Definitions.enmマスタ.役職)
            End If
        End Set
        Get
            Return _PostCode
        End Get
    End Property

    ''' <summary>
    ''' Read-only because only the PostCode setter fills it.
    ''' </summary>
    Public ReadOnly Property PostName As String
        Get
            Return _PostName
        End Get
    End Property

    ''' <summary>
    ''' For -1 the name is emptied and all three permission flags are set to False; otherwise an
    ''' AuthorityInfo is filled by ADO.GetData2Class and its Authority, CanRead, CanWrite and
    ''' IsAdministrator are copied. The permission flags have no setters of their own, so they
    ''' change only here or in Init.
    ''' </summary>
    Public Property AuthorityCode As Integer
        Set(value As Integer)
            _AuthorityCode = value
            If _AuthorityCode = -1 Then
                _AuthorityName = ""
                _CanRead = False
                _CanWrite = False
                _IsAdministrator = False
            Else
                Dim ai As New AuthorityInfo
                ADO.GetData2Class(_AuthorityCode, ai, GlobalDefinitions.Definitions.クラス名.AuthorityInfo, Nothing)
                _AuthorityName = ai.Authority
                _CanRead = ai.CanRead
                _CanWrite = ai.CanWrite
                _IsAdministrator = ai.IsAdministrator
            End If
        End Set
        Get
            Return _AuthorityCode
        End Get
    End Property

    Public ReadOnly Property AuthorityName As String
        Get
            Return _AuthorityName
        End Get
    End Property

    Public ReadOnly Property CanRead As Boolean
        Get
            Return _CanRead
        End Get
    End Property

    Public ReadOnly Property CanWrite As Boolean
        Get
            Return _CanWrite
        End Get
    End Property

    Public ReadOnly Property IsAdministrator As Boolean
        Get
            Return _IsAdministrator
        End Get
    End Property

    Public Property Memo As String
        Set(value As String)
            _Memo = value
        End Set
        Get
            Return _Memo
        End Get
    End Property

    Public Property Disabled As Boolean
        Set(value As Boolean)
            _Disabled = value
        End Set
        Get
            Return _Disabled
        End Get
    End Property

    ''' <summary>
    ''' Writes the backing fields rather than the properties, so neither the decrypter nor any
    ''' lookup runs. PostCode and AuthorityCode start at -99, not the -1 that their setters treat as
    ''' empty.
    ''' </summary>
    Public Sub Init()
        IsAddNew = False
        _UserCode = -1
        _UserName = ""
        _LoginID = ""
        _EncodedPassword = ""
        _DecodedPassword = ""
        _PostCode = -99
        _PostName = ""
        _AuthorityCode = -99
        _AuthorityName = ""
        _CanRead = False
        _CanWrite = False
        _IsAdministrator = False
        _Memo = ""
        _Disabled = False
    End Sub

End Class

''' <summary>
''' Holds the settings of one C1FlexGrid column: position, width, field name, caption, visibility,
''' data type and text alignment. These are plain get/set properties with no validation. The
''' constructor calls InitializeProperties, which gives index -1, width 0, empty name and caption,
''' visible, String type and left-center alignment.
''' </summary>
Friend Class FlexGridFieldInfo

#Region "プロパティ"

    Public Property Index As Integer
        Get
            Return _Index
        End Get
        Set(ByVal value As Integer)
            _Index = value
        End Set
    End Property
    Private _Index As Integer

    Public Property Width As Integer
        Get
            Return _Width
        End Get
        Set(ByVal value As Integer)
            _Width = value
        End Set
    End Property
    Private _Width As Integer

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Private _Name As String


    Public Property Caption As String
        Get
            Return _Caption
        End Get
        Set(ByVal value As String)
            _Caption = value
        End Set
    End Property
    Private _Caption As String

    Public Property Visible As Boolean
        Get
            Return _Visible
        End Get
        Set(ByVal value As Boolean)
            _Visible = value
        End Set
    End Property
    Private _Visible As Boolean

    Public Property DataType As System.Type
        Get
            Return _DataType
        End Get
        Set(ByVal value As System.Type)
            _DataType = value
        End Set
    End Property
    Private _DataType As System.Type

    Public Property TextAlign As C1.Win.C1FlexGrid.TextAlignEnum
        Get
            Return _TextAlign
        End Get
        Set(ByVal value As C1.Win.C1FlexGrid.TextAlignEnum)
            _TextAlign = value
        End Set
    End Property
    Private _TextAlign As C1.Win.C1FlexGrid.TextAlignEnum

#End Region

#Region "メソッド"

    ''' <summary>
    ''' Can also be called on an existing instance to return every field to the same defaults the
    ''' constructor applies, bypassing the property setters.
    ''' </summary>
    Public Sub InitializeProperties()
        _Index = -1
        _Width = 0
        _Name = ""
        _Caption = ""
        _Visible = True
        _DataType = GetType(String)
        _TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
    End Sub

    Public Sub New()
        InitializeProperties()
    End Sub

#End Region

End Class

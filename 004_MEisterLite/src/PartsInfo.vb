''' <summary>
''' Holds one parts-master entry: a new-registration flag, part code, supplier and maker codes, part
''' name, specification, unit price and remarks. The properties have Japanese names over
''' English-named backing fields. Init resets the three codes to -1, the text members to empty, the
''' price to 0 and the flag to False. A fresh instance has Nothing in its strings until Init runs.
''' </summary>
Public Class PartsInfo

    Public Property 新規登録() As Boolean
        Get
            Return _AddNewValue
        End Get
        Set(ByVal value As Boolean)
            _AddNewValue = value
        End Set
    End Property
    Private _AddNewValue As Boolean


    Public Property 部品コード() As Long
        Get
            Return _PartsCodeValue
        End Get
        Set(ByVal value As Long)
            _PartsCodeValue = value
        End Set
    End Property
    Private _PartsCodeValue As Long


    Public Property 仕入先コード() As Integer
        Get
            Return _SupplierCodeValue
        End Get
        Set(ByVal value As Integer)
            _SupplierCodeValue = value
        End Set
    End Property
    Private _SupplierCodeValue As Integer

    Public Property メーカコード() As Integer
        Get
            Return _MakerCodeValue
        End Get
        Set(ByVal value As Integer)
            _MakerCodeValue = value
        End Set
    End Property
    Private _MakerCodeValue As Integer

    Public Property 部品名() As String
        Get
            Return _PartsNameValue
        End Get
        Set(ByVal value As String)
            _PartsNameValue = value
        End Set
    End Property
    Private _PartsNameValue As String

    Public Property 規格() As String
        Get
            Return _SpecValue
        End Get
        Set(ByVal value As String)
            _SpecValue = value
        End Set
    End Property
    Private _SpecValue As String

    Public Property 単価() As Double
        Get
            Return _PriceValue
        End Get
        Set(ByVal value As Double)
            _PriceValue = value
        End Set
    End Property
    Private _PriceValue As Double


    Public Property 備考() As String
        Get
            Return _MemoValue
        End Get
        Set(ByVal value As String)
            _MemoValue = value
        End Set
    End Property
    Private _MemoValue As String

    ''' <summary>
    ''' Init writes through the properties. The part code is a Long while the supplier and maker
    ''' codes are Integers, yet all three take -1. 単価 is a Double, so the 0 stored here is 0.0 and
    ''' cannot be told apart from a real price of zero.
    ''' </summary>
    Public Sub Init()
        新規登録 = False

        部品コード = -1
        仕入先コード = -1
        メーカコード = -1
        部品名 = ""
        規格 = ""
        単価 = 0
        備考 = ""

    End Sub
End Class

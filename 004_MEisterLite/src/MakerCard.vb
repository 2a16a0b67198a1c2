''' <summary>
''' Carries one maker's master data as properties over private fields, plus a public IsAddNew flag
''' for the caller. The parameterless constructor leaves strings as Nothing and numbers at zero.
''' Init moves the card to a blank state in which the code is -1 and every string is empty. No
''' property checks or converts its input, so values come back exactly as they were assigned.
''' </summary>
Public Class MakerCard
  ''' <summary>
  ''' Not set by the constructor, so it starts False; Init also resets it to False.
  ''' </summary>
  Public IsAddNew As Boolean
#Region "プロパティ"
  ''' <summary>
  ''' Init sets this to -1, which differs from the 0 a freshly constructed card holds, so the two
  ''' states can be told apart.
  ''' </summary>
  Private [_MakerCode] As Long  'メーカーコード
  ''' <summary>
  ''' メーカーコード
  ''' </summary>
  Public Property MakerCode() As Long
    Get
      Return Me.[_MakerCode]
    End Get
    Set(ByVal value As Long)
      Me.[_MakerCode] = value
    End Set
  End Property
  Private [_MakerName] As String      'メーカー名
  ''' <summary>
  ''' メーカー名
  ''' </summary>
  Public Property MakerName() As String
    Get
      Return Me.[_MakerName]
    End Get
    Set(ByVal value As String)
      Me.[_MakerName] = value
    End Set
  End Property
  Private [_MakerKana] As String      'カナメーカー名
  ''' <summary>
  ''' カナメーカー名
  ''' </summary>
  Public Property MakerKana() As String
    Get
      Return Me.[_MakerKana]
    End Get
    Set(ByVal value As String)
      Me.[_MakerKana] = value
    End Set
  End Property

  ''' <summary>
  ''' The postal code and address are plain strings with no format or length check.
  ''' </summary>
  Private [_ZIPCode] As String 'メーカーの郵便番号
  ''' <summary>
  '''  メーカーの郵便番号
  ''' </summary>
  Public Property ZIPCode() As String
    Get
      Return Me.[_ZIPCode]
    End Get
    Set(ByVal value As String)
      Me.[_ZIPCode] = value
    End Set
  End Property

  Private [_Address] As String 'メーカーの住所
  ''' <summary>
  ''' メーカーの住所
  ''' </summary>
  Public Property Address() As String
    Get
      Return Me.[_Address]
    End Get
    Set(ByVal value As String)
      Me.[_Address] = value
    End Set
  End Property

  Private [_PhoneNo] As String        '電話番号
''' <summary>
''' 電話番号
''' </summary>
  Public Property PhoneNo() As String
    Get
      Return Me.[_PhoneNo]
    End Get
    Set(ByVal value As String)
      Me.[_PhoneNo] = value
    End Set
  End Property
  ''' <summary>
  ''' The FAX number, contact person, memo, mail and URL are free text with no format check, so any
  ''' string, including an empty one, is accepted.
  ''' </summary>
  Private [_FAXNo] As String
  ''' <summary>
  ''' FAX番号
  ''' </summary>
  Public Property FAXNo() As String
    Get
      Return Me.[_FAXNo]
    End Get
    Set(ByVal value As String)
      Me.[_FAXNo] = value
    End Set
  End Property
  Private [_PersonInCharge] As String
  ''' <summary>
  ''' 担当者
  ''' </summary>
  Public Property PersonInCharge() As String
    Get
      Return Me.[_PersonInCharge]
    End Get
    Set(ByVal value As String)
      Me.[_PersonInCharge] = value
    End Set
  End Property
  Private [_Memo] As String
  ''' <summary>
  ''' 備考
  ''' </summary>
  Public Property Memo() As String
    Get
      Return Me.[_Memo]
    End Get
    Set(ByVal value As String)
      Me.[_Memo] = value
    End Set
  End Property
  Private [_Mail] As String
  ''' <summary>
  ''' メールアドレス
  ''' </summary>
  Public Property Mail() As String
    Get
      Return Me.[_Mail]
    End Get
    Set(ByVal value As String)
      Me.[_Mail] = value
    End Set
  End Property
  Private [_URL] As String
  ''' <summary>
  ''' 会社URL
  ''' </summary>
  Public Property URL() As String
    Get
      Return Me.[_URL]
    End Get
    Set(ByVal value As String)
      Me.[_URL] = value
    End Set
  End Property
  ''' <summary>
  ''' Display order; Init sets it to 0, the same value a constructed card already has.
  ''' </summary>
  Private [_SortOrder] As Long
  ''' <summary>
  ''' 表示順
  ''' </summary>
  Public Property SortOrder() As Long
    Get
      Return Me.[_SortOrder]
    End Get
    Set(ByVal value As Long)
      Me.[_SortOrder] = value
    End Set
  End Property
#End Region

#Region "クラス作成"
  ''' <summary>
  ''' Empty constructor: fields keep the language defaults until Init or the setters run.
  ''' </summary>
  Public Sub New()
  End Sub
  ''' <summary>
  ''' Resets every field, including IsAddNew, so the same instance can be reused for a fresh entry.
  ''' Strings become empty rather than Nothing, so callers can bind or concatenate them without a
  ''' null check.
  ''' </summary>
  Public Sub Init()
    Me.IsAddNew = False
    Me.[_MakerCode] = -1           'メーカーコード
    Me.[_MakerName] = ""           'メーカー名
    Me.[_MakerKana] = ""           'カナメーカー名
    Me.[_ZIPCode] = ""             '郵便番号
    Me.[_Address] = ""             '住所
    Me.[_PhoneNo] = ""             '電話番号
    Me.[_FAXNo] = ""               'FAX番号
    Me.[_PersonInCharge] = ""      '担当者
    Me.[_Memo] = ""                '備考
    Me.[_Mail] = ""                'メールアドレス
    Me.[_URL] = ""                 '会社URL
    Me.[_SortOrder] = 0            '表示順
  End Sub
#End Region

End Class

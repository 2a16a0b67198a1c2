''' <summary>
''' This is a field-only counterpart of MakerCard, with two phone numbers and no sort order. Until
''' Init runs, Code is 0 and the strings are Nothing.
''' </summary>
Public Class MakerInfo
  Public IsAddNew As Boolean
  Public Code As Long  'メーカーコード
  Public Kana As String      'カナメーカー名
  Public Name As String      'メーカー名
  Public ZipCode As String 'メーカーの郵便番号
  Public Address As String 'メーカーの住所
  Public Clerk As String        '担当者
  Public Phone1 As String        '電話番号
  Public Phone2 As String        '電話番号
  Public FAX As String        'FAX番号
  Public URL As String        '会社URL
  Public EMail As String        'メールアドレス

  Public Memo As String        '備考

#Region "クラス作成"
  Public Sub New()
  End Sub
  ''' <summary>
  ''' Resets Code to -1, all strings to empty, and IsAddNew to False.
  ''' </summary>
  Public Sub Init()
    Me.IsAddNew = False
    Me.Code = -1           'メーカーコード
    Me.Kana = ""           'カナメーカー名
    Me.Name = ""           'メーカー名
    Me.ZipCode = ""             '郵便番号
    Me.Address = ""             '住所
    Me.Phone1 = ""             '電話番号
    Me.Phone2 = ""             '電話番号 2
    Me.FAX = ""               'FAX番号
    Me.Clerk = ""      '担当者
    Me.Memo = ""                '備考
    Me.URL = ""                 '会社URL
    Me.EMail = ""                 'メールアドレス
  End Sub
#End Region

End Class

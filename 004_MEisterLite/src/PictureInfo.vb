''' <summary>
''' Describes one image file: setting FileFullName derives the bare file name and a format label
''' from its extension, while width and height are stored as given. FileName and ImageFormat change
''' only through that setter. For example, photos\Pump.JPG gives FileName Pump.JPG, whose extension
''' .JPG becomes .jpg and maps to JPEG 画像; an unlisted extension yields Unknown Format.
''' </summary>
Public Class PictureInfo

    Public Property FileFullName As String
        Set(value As String)
            _FileFullName = value
            ' Must run before the next line, which reads the extension through FileName.
            _FileName = IO.Path.GetFileName(_FileFullName)
            _ImageFormat = GetImageFormat(IO.Path.GetExtension(FileName))
        End Set
        Get
            Return _FileFullName
        End Get
    End Property

    Private Function GetImageFormat(ByVal extention As String) As String
        Select Case LCase(extention)
            Case ".jpg", ".jpeg", ".jpe"
                Return "JPEG 画像"
            Case ".gif"
                Return "GIF 画像"
            Case ".bmp"
                Return "Bitmap 画像"
            Case ".png"
                Return "Ping 画像"
            Case Else
                Return "Unknown Format"
        End Select
    End Function

    Public ReadOnly Property FileName As String
        Get
            Return _FileName
        End Get
    End Property

    Public Property ImageWidth As Long
        Get
            Return _ImageWidth
        End Get
        Set(value As Long)
            _ImageWidth = value
        End Set
    End Property
    Public Property ImageHeight As Long
        Get
            Return _ImageHeight
        End Get
        Set(value As Long)
            _ImageHeight = value
        End Set
    End Property
    Public ReadOnly Property ImageFormat As String
        Get
            Return _ImageFormat
        End Get
    End Property


    '以下、Privateメンバー
    Private _FileFullName As String
    Private _FileName As String
    Private _ImageWidth As Long
    Private _ImageHeight As Long
    Private _ImageFormat As String

End Class

' Holds shared string constants: the command-line switch tokens, and the folder names that group
' label files by kind, plus a folder for label definitions.
Namespace LabelManager
Public Class Constants
    Public Const SW_HELP As String = "/?"
    Public Const SW_PREVIEW As String = "/p"
    Public Const SW_LIST As String = "/l"
    Public Const SW_USERLABEL As String = "/ul"
    Public Const SW_DAILYCHECKLABEL As String = "/dl"
    Public Const SW_PERIODICCHECKLABEL As String = "/pl"
    Public Const SW_ABANDONMENTLABEL As String = "/al"
    ''' <summary>
    ''' Unlike the other switches, /COPY and /REMAIN are written in upper case.
    ''' </summary>
    Public Const SW_COPY As String = "/COPY"
    Public Const SW_REMAIN As String = "/REMAIN"
    Public Const SW_PRINTER As String = "/prt"
    ''' <summary>
    ''' Each label kind has its own folder name.
    ''' </summary>
    Public Const FOLDERNAME_EQUIPS As String = "機器ラベル"
    Public Const FOLDERNAME_DAILYCHECK As String = "日常点検ラベル"
    Public Const FOLDERNAME_PERIODICCHECK As String = "定期点検ラベル"
    Public Const FOLDERNAME_ABANDON As String = "廃棄ラベル"
    Public Const FOLDERNAME_USERS As String = "ユーザーラベル"
    Public Const FOLDERNAME_LABELDEFS As String = "LabelDefs"
End Class
End Namespace

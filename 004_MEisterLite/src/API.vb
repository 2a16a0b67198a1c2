' Wraps Windows shell, user32, advapi32 and spooler functions the application needs. These cover
' file icons and type names, the printer driver directory, the elevation type of the current
' user's token, and locating and raising an already-running copy of the program. Managed wrappers
' call the native declarations and turn the results into Drawing.Icon objects, strings or enum
' values. ExtractAssociatedIcon and GetTypeName catch DllNotFoundException and fall back to
' managed lookups when shell32 is absent. GetPreviousProcess finds another process running the
' same executable, and WakeupWindow restores and activates a window given its handle.
Option Explicit On
Option Strict On

Imports System.Runtime.InteropServices
Imports System.Text

Public Module API
    ''' <summary>
    ''' The same value serves as the icon flag for SHGetFileInfo and as the buffer capacity in
    ''' GetPrinterDriverDirectory.
    ''' </summary>
    Public Const SHGFI_ICON = 256

    '※大きいアイコン(32×32)を取得する場合
    Public Const SHGFI_LARGEICON = 0
    '※小さいアイコン(16×16)を取得する場合
    Public Const SHGFI_SMALLICON = 1

    Public Const SW_RESTORE As Integer = 9

    <DllImport("shell32.dll")>
    Public Function ExtractAssociatedIcon(
        ByVal hInst As IntPtr,
        <MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpIconPath As String,
        ByRef lpiIcon As Integer) As IntPtr
    End Function

    <DllImport("user32.dll")>
    Public Function DestroyIcon(ByVal handle As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")>
    Public Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

    Public Declare Function GetTokenInformation Lib "advapi32.dll" (
    ByVal TokenHandle As IntPtr,
    ByVal TokenInformationClass As TOKEN_INFORMATION_CLASS,
    ByVal TokenInformation As IntPtr,
    ByVal TokenInformationLength As UInteger,
    ByRef ReturnLength As UInteger) As Boolean

    ''' <summary>
    ''' Values start at 1 and continue implicitly, so Full is 2 and Limited is 3.
    ''' GetTokenElevationType casts the raw Int32 read from the token straight to this enum.
    ''' </summary>
    Public Enum TOKEN_ELEVATION_TYPE
        TokenElevationTypeDefault = 1
        TokenElevationTypeFull
        TokenElevationTypeLimited
    End Enum

    ''' <summary>
    ''' Implicit numbering from TokenUser = 1 makes TokenElevationType 18. The value is passed to
    ''' GetTokenInformation as a number, so reordering or inserting members changes which
    ''' information class is requested.
    ''' </summary>
    Public Enum TOKEN_INFORMATION_CLASS
        TokenUser = 1
        TokenGroups
        TokenPrivileges
        TokenOwner
        TokenPrimaryGroup
        TokenDefaultDacl
        TokenSource
        TokenType
        TokenImpersonationLevel
        TokenStatistics
        TokenRestrictedSids
        TokenSessionId
        TokenGroupsAndPrivileges
        TokenSessionReference
        TokenSandBoxInert
        TokenAuditPolicy
        TokenOrigin
        TokenElevationType
        TokenLinkedToken
        TokenElevation
        TokenHasRestrictions
        TokenAccessInformation
        TokenVirtualizationAllowed
        TokenVirtualizationEnabled
        TokenIntegrityLevel
        TokenUIAccess
        TokenMandatoryPolicy
        TokenLogonSid
        MaxTokenInfoClass
    End Enum

    ''' <summary>
    ''' SHGetFileInfo fills this structure in place, so its field order and fixed string lengths
    ''' (260 and 80 characters) define the layout the native call writes into.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Public Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As Integer
        Public dwAttributes As Integer
        <MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure
    ''' <summary>
    ''' Managed overload taking only a path. The native call receives the instance handle of the
    ''' executing assembly's first module, together with the icon index.
    ''' </summary>
    Public Function ExtractAssociatedIcon(iconPath As String, Optional iconIndex As Integer = 0) As Drawing.Icon

        Try
            Return Drawing.Icon.FromHandle(ExtractAssociatedIcon(Marshal.GetHINSTANCE(System.Reflection.Assembly.GetExecutingAssembly.GetModules()(0)), iconPath, iconIndex))
        Catch ex As DllNotFoundException
            ' No shell32 (Mono on Linux): the framework's own lookup of the file's icon.
            Return If(IO.File.Exists(iconPath), Drawing.Icon.ExtractAssociatedIcon(iconPath), SystemIcons.Application)
        End Try
    End Function

    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" Alias "SHGetFileInfo" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
    Public Function GetTypeName(ByVal name As String) As String
        Dim ftype As New SHFILEINFO
        ftype.szDisplayName = New String(ControlChars.NullChar, 260)
        ftype.szTypeName = New String(ControlChars.NullChar, 80)

        Try
            ' The type name comes back in szTypeName. The returned IntPtr is not checked.
            SHGetFileInfo(name, 0, ftype, Marshal.SizeOf(ftype), 1024)
        Catch ex As DllNotFoundException
            ' No shell32 (Mono on Linux): the type is named after the extension.
            Return IO.Path.GetExtension(name).TrimStart("."c).ToUpper() & " ファイル"
        End Try
        Return ftype.szTypeName
    End Function
    Public Function GetPrinterDriverDirectory() As String
        ' The buffer capacity is SHGFI_ICON, i.e. 256 characters, and capacity + 1 = 257 is passed
        ' as cbBuf.
        Dim stringBuilder As New StringBuilder(SHGFI_ICON)
        Dim num As Integer = 0
        ' * returnedLength
        If GetPrinterDriverDirectory(Nothing, Nothing, 1, stringBuilder, _
         stringBuilder.Capacity + 1, num) Then
            Return stringBuilder.ToString()
        Else
            ' A False result from the native call is raised to the caller as a Win32Exception.
            Throw New System.ComponentModel.Win32Exception()
        End If
    End Function
    ' * Returns the printer driver directory
    Private Declare Auto Function GetPrinterDriverDirectory Lib "winspool.drv" ( _
     ByVal pName As String, _
     ByVal pEnvironment As String, _
     ByVal Level As Integer, _
     ByVal pDriverDirectory As System.Text.StringBuilder, _
     ByVal cbBuf As Integer, _
     ByRef pcbNeeded As Integer) As Boolean

    ''' <summary>
    ''' Requests SHGFI_ICON Or SHGFI_SMALLICON, i.e. 256 Or 1 = 257, for a 16×16 icon. Returns
    ''' Nothing when no icon handle comes back.
    ''' </summary>
    Public Function GetSmallIcon(ByVal fileName As String) As System.Drawing.Icon
        Dim _SHFILEINFO As New SHFILEINFO()
        Dim ret As IntPtr = SHGetFileInfo(fileName, 0, _SHFILEINFO, _
                                          Marshal.SizeOf(_SHFILEINFO), _
                                          SHGFI_ICON Or SHGFI_SMALLICON)
        If _SHFILEINFO.hIcon = IntPtr.Zero Then Return Nothing
        Return Drawing.Icon.FromHandle(_SHFILEINFO.hIcon)
    End Function

    ''' <summary>
    ''' Uses SHGFI_ICON alone because the large-icon flag is 0, so 256 Or 0 = 256 yields the 32×32
    ''' icon.
    ''' </summary>
    Public Function GetLargeIcon(ByVal fileName As String) As System.Drawing.Icon
        Dim _SHFILEINFO As New SHFILEINFO()

        Dim ret As IntPtr = SHGetFileInfo(fileName, 0, _SHFILEINFO, _
                                          Marshal.SizeOf(_SHFILEINFO), _
                                          SHGFI_ICON)

        If _SHFILEINFO.hIcon = IntPtr.Zero Then Return Nothing
        ' Icon.FromHandle does not take ownership of the native handle; DestroyIcon is declared
        ' above for releasing such handles.
        Return Drawing.Icon.FromHandle(_SHFILEINFO.hIcon)
    End Function

    ''' <summary>
    ''' Returns TokenElevationTypeDefault on anything other than Windows NT version 6 or later, and
    ''' also when GetTokenInformation fails. Otherwise it returns the value read from the current
    ''' identity's token.
    ''' </summary>
    Public Function GetTokenElevationType() As TOKEN_ELEVATION_TYPE
        Dim ret As TOKEN_ELEVATION_TYPE = TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault

        If Not (Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso
        Environment.OSVersion.Version.Major >= 6) Then
            Return ret
        End If

        Dim elevType__1 As TOKEN_ELEVATION_TYPE = TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault
        Dim returnedSize As UInteger = 0
        ' The buffer is the size of an Integer, 4 bytes, because the elevation type comes back as
        ' a single 32-bit value.
        Dim cbTokenElevationType As UInteger = CType(Marshal.SizeOf(CType(elevType__1, Integer)), UInteger)
        Dim pElevType As IntPtr = Marshal.AllocHGlobal(CType(cbTokenElevationType, Integer))

        Try
            Using identity As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent()
                If GetTokenInformation(identity.Token, TOKEN_INFORMATION_CLASS.TokenElevationType,
                pElevType, cbTokenElevationType, returnedSize) Then
                    ret = CType(Marshal.ReadInt32(pElevType), TOKEN_ELEVATION_TYPE)
                End If
            End Using
        Finally
            ' Freeing in Finally releases the unmanaged buffer even when the identity lookup or
            ' the token call throws.
            Marshal.FreeHGlobal(pElevType)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns the first process, other than this one, that has the same process name and the same
    ''' executable path (compared case-insensitively). Returns Nothing if there is none.
    ''' </summary>
    Public Function GetPreviousProcess() As Process
        Dim curProcess As Process = Process.GetCurrentProcess()
        Dim allProcesses As Process() = Process.GetProcessesByName(curProcess.ProcessName)

        For Each p As Process In allProcesses
            '同じプロセスIDのものは飛ばす
            If p.Id <> curProcess.Id Then
                'プロセスのフルパスを比較（文字列の大文字と小文字は無視）
                If String.Compare(
                p.MainModule.FileName, curProcess.MainModule.FileName, True) = 0 Then
                    '一致するプロセスが見つかった
                    '(CloseMainWindowやKillメソッドは呼び出さないこと)
                    Return p
                End If
            End If
        Next
        'みつからなかった時はnullを返す
        Return Nothing
    End Function
    ''' <summary>
    ''' Restores the window only if it is minimized, then asks for it to come to the foreground.
    ''' ShowWindowAsync does not wait for the target window to process the request.
    ''' </summary>
    Public Sub WakeupWindow(hWnd As IntPtr)
        If IsIconic(hWnd) Then
            ShowWindowAsync(hWnd, SW_RESTORE)
        End If
        SetForegroundWindow(hWnd)
    End Sub
    <DllImport("user32.dll")>
    Public Function ShowWindowAsync(ByVal hWnd As System.IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function
    <DllImport("user32.dll")>
    Public Function IsIconic(ByVal hWnd As System.IntPtr) As Boolean
    End Function
End Module

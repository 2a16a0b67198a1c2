Namespace Classes

    ''' <summary>
    ''' The shell look-ups VersionDialog makes for a file, in managed code: its associated icon and a
    ''' plain name of its type.
    ''' </summary>
    Public NotInheritable Class WindowsApi

        Public Shared Function GetLargeIcon(ByVal fileName As String) As Icon
            Return Icon.ExtractAssociatedIcon(fileName)
        End Function

        ''' <summary>"アプリケーション" for a program, else the extension followed by "ファイル" (e.g. "DLL ファイル").</summary>
        Public Shared Function GetTypeName(ByVal fileName As String) As String
            Dim ext As String = System.IO.Path.GetExtension(fileName).TrimStart("."c).ToUpperInvariant()
            If ext = "EXE" Then Return "アプリケーション"
            Return (ext & " ファイル").Trim()
        End Function

    End Class

End Namespace

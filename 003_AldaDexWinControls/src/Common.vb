''' <summary>
''' Shell helpers of the controls.
''' </summary>
Public NotInheritable Class Common

    ''' <summary>
    ''' Shows the file in the file manager: Explorer with the file selected on Windows, the folder
    ''' that holds it elsewhere.
    ''' </summary>
    Public Shared Sub ShowExplorer(ByVal fileName As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Process.Start("explorer.exe", "/select,""" & fileName & """")
        Else
            Process.Start(New ProcessStartInfo(System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(fileName))) With {.UseShellExecute = True})
        End If
    End Sub

End Class

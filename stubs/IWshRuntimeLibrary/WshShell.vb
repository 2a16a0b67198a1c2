' Stand-in for the COM interop of the Windows Script Host Object Model (IWshRuntimeLibrary),
' which is not to be had off Windows: only the shortcut members that 004 and 006 call.
' Save writes the shortcut as a small text file (target, description, working folder) at the
' path given; it is no Windows .lnk file.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Interface WshShortcut
        Property TargetPath As String
        Property Description As String
        Property WorkingDirectory As String
        Sub Save()
    End Interface

    Public Class WshShellClass
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New Shortcut(PathLink)
        End Function
    End Class

    Friend Class Shortcut
        Implements WshShortcut
        Private ReadOnly _path As String

        Public Sub New(ByVal PathLink As String)
            _path = PathLink
        End Sub

        Public Property TargetPath As String Implements WshShortcut.TargetPath
        Public Property Description As String Implements WshShortcut.Description
        Public Property WorkingDirectory As String Implements WshShortcut.WorkingDirectory

        Public Sub Save() Implements WshShortcut.Save
            File.WriteAllLines(_path, {"TargetPath=" & TargetPath, "Description=" & Description, "WorkingDirectory=" & WorkingDirectory})
        End Sub
    End Class

End Namespace

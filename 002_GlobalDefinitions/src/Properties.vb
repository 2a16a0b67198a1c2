''' <summary>
''' Computes directory paths on each read: the system drive root, a shared files folder under that
''' root, and a temporary folder under the user's roaming application data folder.
''' </summary>
Public Class Properties
    Public Shared ReadOnly Property SYSTEMDRIVE As String
        Get
            Dim windowsDir = Environment.GetFolderPath(Environment.SpecialFolder.System)
            ' If the system folder is C:\Windows\System32, this returns C:\.
            Return System.IO.Path.GetPathRoot(windowsDir & IO.Path.DirectorySeparatorChar)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultSharedDir As String
        Get
            Return IO.Path.Combine(SYSTEMDRIVE, "MEister", "MEisterLE", "Files")
        End Get
    End Property

    Public Shared ReadOnly Property TemporaryDirectory() As String
        Get
            Dim appDataDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            Return IO.Path.Combine(appDataDir, "AldaDex", "MEister", "LE", "TEMP")
        End Get
    End Property
End Class

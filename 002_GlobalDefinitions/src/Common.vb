Imports System.IO
''' <summary>
''' Where the installer's files lie: the folder InstallResourcesDirectory names, or the Install
''' folder beside the program when it is empty.
''' </summary>
Public Module Common
    Public Function GetFilePath(ByVal kind As InstallFileKindEnum) As String
        Dim dir As String = InstallResourcesDirectory
        If String.IsNullOrEmpty(dir) Then dir = Path.Combine(Application.StartupPath, "Install")
        Dim name As String
        Select Case kind
            Case InstallFileKindEnum.db_medb : name = DBFILE_medb
            Case InstallFileKindEnum.MSSQL_MSSQL : name = INSTALLER_MSSQL
            Case InstallFileKindEnum.MSSQL_SSMS_x86 : name = INSTALLER_MSSSMS_12
            Case InstallFileKindEnum.MSSQL_SSMS_x64 : name = INSTALLER_MSSSMS_14
            Case InstallFileKindEnum.CRRuntime_x86 : name = INSTALLER_CRRuntime_x86
            Case InstallFileKindEnum.BPAC : name = INSTALLER_BPAC
            Case Else : name = "Default.png"
        End Select
        Return Path.Combine(dir, name)
    End Function
End Module

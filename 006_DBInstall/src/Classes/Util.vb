Namespace Classes

    ''' <summary>
    ''' Helpers of the installer.
    ''' </summary>
    Public NotInheritable Class Util

        ''' <summary>SQL Server Management Studio のエディション</summary>
        Public Enum SSMSType
            None
            Use2014
            Use2017
        End Enum

        ''' <summary>
        ''' Management Studio 2017 runs on a 64-bit OS only; a 32-bit OS takes the 2014 (x86) edition.
        ''' </summary>
        Public Shared Function GetSsmsType() As SSMSType
            If Environment.Is64BitOperatingSystem Then Return SSMSType.Use2017
            Return SSMSType.Use2014
        End Function

    End Class

End Namespace

' Stand-in for the maker's licence component (Authorizer / Authorization, not in the repository).
' It is no licence check: it ALWAYS refuses. No key, switch, setting or date passes it, so the
' program's start ends at its own licence check, as on an unlicensed machine.
Namespace Authorizer
    Public Module Main
        Public Function DateCheck_OnBoot() As Boolean
            Return False
        End Function

        Public Function DateCheck_LastBoot() As Boolean
            Return False
        End Function

        Public ReadOnly Property IsAuthorized As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property AuthorizeForm_ShowDialog As System.Windows.Forms.DialogResult
            Get
                Return System.Windows.Forms.DialogResult.Cancel
            End Get
        End Property
    End Module
End Namespace

Namespace Authorization
    ''' <summary>The role of a login (M_User.AuthorityCode), with the codes of 002's Definitions.権限.</summary>
    Public Enum 権限
        Administrator = 0
        PowerUser = 1
        User = 2
        Guest = 3
        SystemAdmin = 99
        None = 999
    End Enum

    Public Class Authorize
        Public Function GetAuthorizeKey() As String
            Return String.Empty
        End Function

        Public Function IsValidCode(ByVal code As String) As Boolean
            Return False
        End Function
    End Class

    Public NotInheritable Class Values
        Public Shared IsDemoRun As Boolean = False
        Public Shared ReadOnly RemainDays As Integer = 0
    End Class
End Namespace

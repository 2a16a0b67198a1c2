' Stand-in for the maker's general library AldaDex.Common.Base (not in the repository):
' LegacyDecrypter keeps the credentials this program writes to the registry and the settings
' file unreadable at a glance. It is no decoder of any original encoding: Decrypt only undoes
' what Encrypt here wrote.
Imports System.Text

Namespace AldaDex.Common.Base
    Public NotInheritable Class LegacyDecrypter
        Private Const KEY As Byte = &H5A

        Public Shared Function Encrypt(ByVal value As String) As String
            If String.IsNullOrEmpty(value) Then Return String.Empty
            Dim b = Encoding.UTF8.GetBytes(value)
            For i = 0 To b.Length - 1
                b(i) = b(i) Xor KEY
            Next
            Return Convert.ToBase64String(b)
        End Function

        Public Shared Function Decrypt(ByVal value As String) As String
            If String.IsNullOrEmpty(value) Then Return String.Empty
            Dim b = Convert.FromBase64String(value)
            For i = 0 To b.Length - 1
                b(i) = b(i) Xor KEY
            Next
            Return Encoding.UTF8.GetString(b)
        End Function
    End Class
End Namespace

' Stand-in for the maker's library MEister.Functions (not in the repository): the members
' this program calls, written from their callers.
Namespace MEister
    Public NotInheritable Class Functions
        ''' <summary>DBNull or Nothing becomes "", anything else its text.</summary>
        Public Shared Function DbNull2ZeroString(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
            Return value.ToString()
        End Function
    End Class
End Namespace

' Creates SQL Server connections from SQL-authentication credentials and performs the one table
' update this tool needs. Update_MAttachedFileList first probes the caller's connection, then
' rewrites file names in rows whose FileFullName starts with CheckLists. It opens and closes the
' connection itself for each step.
Imports System.Data.SqlClient

Namespace Utilities
Friend Class DbUtil

    Public Sub New()

    End Sub

    Friend Shared Function GenerateConnection(server As String, userId As String,
                                              password As String, database As String) As SqlConnection

        Dim builder As New SqlConnectionStringBuilder()
        ' Nothing arguments are stored as empty strings.
        builder.DataSource = If(server, String.Empty)
        builder.InitialCatalog = If(database, String.Empty)
        builder.UserID = If(userId, String.Empty)
        builder.Password = If(password, String.Empty)
        Dim connectionString As String = builder.ConnectionString
        Return New SqlConnection(connectionString)

    End Function

    ''' <summary>
    ''' errorMessage is written only on failure; on success it keeps whatever value the caller
    ''' passed in.
    ''' </summary>
    Friend Shared Function TestConnection(server As String, userId As String,
                                          password As String, database As String,
                                          ByRef errorMessage As String) As Boolean

        Try
            Using conn = GenerateConnection(server, userId, password, database)
                conn.Open()
                conn.Close()
                Return True
            End Using
        Catch ex As Exception
            errorMessage = ex.Message
            Return False
        End Try

    End Function

    Friend Shared Function Update_MAttachedFileList(cn As SqlConnection) As Boolean

        ' This open-close probe separates connection failures, which get a message box, from query
        ' failures, which return False silently.
        Try
            cn.Open()
            cn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "接続エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Dim q As New System.Text.StringBuilder
        q.Length = 0

        q.AppendLine("UPDATE")
        q.AppendLine("    M_AttachedFileList")
        q.AppendLine("SET")
        q.AppendLine("    " & Common.GenerateReplaceText("FileName"))
        q.AppendLine("  , " & Common.GenerateReplaceText("FileFullName"))
        q.AppendLine("WHERE")
        q.AppendLine("    FileFullName LIKE 'CheckLists%'")

        Try
            Dim cmd As New SqlCommand(q.ToString, cn)
            cn.Open()
            Dim result As Integer = cmd.ExecuteNonQuery()
            cn.Close()
            ' ExecuteNonQuery returns the number of rows updated, so an UPDATE that matches no
            ' rows still counts as success.
            Return result >= 0
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
End Namespace

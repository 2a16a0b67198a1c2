' Stand-in for the maker's general library AldaDex.Common.Error (not in the repository): the member
' this program calls, written from its callers. AppendLogFile appends one entry to the error log
' in the Logs folder beside the program and, when asked, tells the user that it did.
Imports System.IO
Imports System.Windows.Forms

Namespace AldaDex.Common
    Public Module [Error]
        Public Sub AppendLogFile(ByVal method As String, ByVal errNo As Integer, ByVal description As String,
                                 ByVal stackTrace As String, Optional ByVal showMessageBox As Boolean = True)
            Dim dir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs")
            Directory.CreateDirectory(dir)
            File.AppendAllText(Path.Combine(dir, "_ErrorLog.log"),
                               String.Format("{0:yyyy/MM/dd HH:mm:ss}" & vbTab & "{1}" & vbTab & "{2}" & vbTab & "{3}" & vbCrLf & "{4}" & vbCrLf,
                                             Now, method, errNo, description, stackTrace))
            If showMessageBox Then
                MessageBox.Show("エラーログを生成しました。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Sub
    End Module
End Namespace

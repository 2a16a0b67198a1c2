Imports System.Data.SqlClient
Imports AldaDex.Common.Base

''' <summary>
''' 全体設定 (MM_GlobalSettings: FieldName / FieldValue) と GLOBALSETTINGSInfo の読み書き。
''' 削除パスワードは暗号化して保存されます (004 ADO.IsMatch_EnteredPassword が復号して照合します)。
''' </summary>
Public Module ADO

    ''' <summary>MM_GlobalSettings を GLOBALSETTINGSInfo に読み込みます。正常なら 0、エラーなら -1。</summary>
    Public Function GetGlobalSettings_Get() As Integer
        Try
            ' Uses the shared GdbCONN, opening it only when it is not open, and leaves it open for
            ' later calls.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            Dim dt As New DataTable
            Using da As New SqlDataAdapter("SELECT FieldName, FieldValue FROM MM_GlobalSettings", GdbCONN)
                da.Fill(dt)
            End Using
            For Each r As DataRow In dt.Rows
                ' A NULL FieldValue is read as "", so DBNull never reaches Decrypt or the
                ' comparisons below.
                Dim v As String = If(IsDBNull(r("FieldValue")), "", CStr(r("FieldValue")))
                ' Rows with other names are ignored. A name absent from the table leaves its
                ' GLOBALSETTINGSInfo member at its earlier value.
                Select Case CStr(r("FieldName"))
                    Case "DeletePassword" : GLOBALSETTINGSInfo.DeletePassword = LegacyDecrypter.Decrypt(v)
                    ' "1" or "true" in any letter case means True. Anything else, "" included,
                    ' means False.
                    Case "EquipNo_Auto" : GLOBALSETTINGSInfo.EquipNo_Auto = (v = "1" OrElse v.ToLower = "true")
                    Case "EquipNo_Last" : GLOBALSETTINGSInfo.EquipNo_Last = v
                End Select
            Next
            Return 0
        Catch ex As Exception
            ' Any failure (opening, filling or decrypting) is logged without a message box and
            ' gives -1. Members assigned before the failure keep their new values.
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, False)
            Return -1
        End Try
    End Function

    ''' <summary>GLOBALSETTINGSInfo を MM_GlobalSettings に書き込みます。正常なら 0、エラーなら -1。</summary>
    Public Function GetGlobalSettings_Set() As Integer
        Try
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()
            With GLOBALSETTINGSInfo
                ' Nothing becomes "" before encrypting. The three writes run as separate
                ' statements with no transaction, so a failure midway leaves the earlier fields
                ' already saved.
                SetValue("DeletePassword", LegacyDecrypter.Encrypt(If(.DeletePassword, "")))
                ' Stored as "1"/"0", which GetGlobalSettings_Get maps back to True/False.
                SetValue("EquipNo_Auto", If(.EquipNo_Auto, "1", "0"))
                SetValue("EquipNo_Last", .EquipNo_Last)
            End With
            Return 0
        Catch ex As Exception
            [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, False)
            Return -1
        End Try
    End Function

    Private Sub SetValue(FieldName As String, FieldValue As String)
        Using cmd As New SqlCommand("UPDATE MM_GlobalSettings SET FieldValue = @FieldValue WHERE FieldName = @FieldName", GdbCONN)
            cmd.Parameters.AddWithValue("@FieldName", FieldName)
            ' Nothing is stored as NULL, which the reader turns back into "".
            cmd.Parameters.AddWithValue("@FieldValue", If(FieldValue, CObj(DBNull.Value)))
            ' If no row has this FieldName, the same command and parameters insert one. For
            ' example, on an empty table the first save updates 0 rows and then inserts.
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "INSERT INTO MM_GlobalSettings (FieldName, FieldValue) VALUES (@FieldName, @FieldValue)"
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub

End Module

' Finds the next code to assign in a master table. A Select Case picks the code column for the
' table kind, and a data adapter loads that column in ascending order over the shared connection
' GdbCONN. A single pass over the rows then stops at the first gap. Any exception is written to
' the log through [Error].AppendLogFile and gives -1 instead of a code.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Reflection
Imports GlobalDefinitions.Definitions

Partial Friend Module ADO

    ''' <summary>
    ''' Returns the lowest positive code missing from the table's code column, or one past the
    ''' highest when the codes run 1 to n with no gap. The Long result comes back boxed as Object.
    ''' After a logged error it is -1, as GetNewKey gives.
    ''' </summary>
    Public Function GetKeyCode(ByVal enmTable As マスタテーブル, ByVal TableName As String) As Object
        Dim sSQL As String
        Dim daList As SqlDataAdapter
        Dim intCode As Long
        Dim lngKeyCode As Long
        Dim i As Integer
        Dim dsList As New DataSet
        Try
            ' Each table kind reads only its own code column, sorted ascending, and the gap scan
            ' below depends on that order.
            Select Case enmTable
            Case マスタテーブル.設備マスタ
                sSQL = "SELECT EquipNo FROM " & TableName & " ORDER BY EquipNo"
            Case マスタテーブル.状態マスタ
                sSQL = "SELECT StatusCode FROM " & TableName & " ORDER BY StatusCode"
            Case マスタテーブル.カテゴリマスタ
                sSQL = "SELECT CategoryCode FROM " & TableName & " ORDER BY CategoryCode"
            Case マスタテーブル.モデルマスタ
                sSQL = "SELECT ModelCode FROM " & TableName & " ORDER BY ModelCode"
            Case マスタテーブル.物品マスタ
                sSQL = "SELECT ArticleCode FROM " & TableName & " ORDER BY ArticleCode"
            Case マスタテーブル.クラス分類マスタ
                sSQL = "SELECT ClassDivCode FROM " & TableName & " ORDER BY ClassDivCode"
            Case マスタテーブル.カタログマスタ
                sSQL = "SELECT CatalogCode FROM " & TableName & " ORDER BY CatalogCode"
            Case マスタテーブル.外注先マスタ
                sSQL = "SELECT ExMainteDivCode FROM " & TableName & " ORDER BY ExMainteDivCode"
            Case マスタテーブル.設備台帳マスタ
                sSQL = "SELECT AssetCode FROM " & TableName & " ORDER BY AssetCode"
            Case マスタテーブル.故障原因マスタ
                sSQL = "SELECT CauseCode FROM " & TableName & " ORDER BY CauseCode"
            Case マスタテーブル.くせマスタ
                sSQL = "SELECT CheckCode FROM " & TableName & " ORDER BY CheckCode"
            Case マスタテーブル.保全交換部品マスタ
                sSQL = "SELECT MaintenanceCode FROM " & TableName & " ORDER BY MaintenanceCode"
            Case マスタテーブル.保全区分マスタ
                sSQL = "SELECT MainteDivCode FROM " & TableName & " ORDER BY MainteDivCode"
            Case マスタテーブル.待機理由マスタ
                sSQL = "SELECT StandbyCode FROM " & TableName & " ORDER BY StandbyCode"
            Case マスタテーブル.廃却理由マスタ
                sSQL = "SELECT AbondonmentCode FROM " & TableName & " ORDER BY AbondonmentCode"
            Case マスタテーブル.適用部品マスタ
                sSQL = "SELECT PartsCode FROM " & TableName & " ORDER BY PartsCode"
            Case マスタテーブル.ユーザーマスタ
                sSQL = "SELECT UserCode FROM " & TableName & " ORDER BY UserCode"
            Case マスタテーブル.権限マスタ
                sSQL = "SELECT AuthorityCode FROM " & TableName & " ORDER BY AuthorityCode"
            Case マスタテーブル.類設備マスタ
            Case マスタテーブル.メーカーマスタ
                ' These columns have Japanese names, so they are bracketed in the SQL text.
                sSQL = "SELECT [メーカコード] FROM " & TableName & " ORDER BY [メーカコード]"
            Case マスタテーブル.仕入先マスタ
                sSQL = "SELECT [仕入先コード] FROM " & TableName & " ORDER BY [仕入先コード]"
            Case マスタテーブル.作業所マスタ
                sSQL = "SELECT TableID FROM " & TableName & " ORDER BY TableID"
            Case マスタテーブル.バックアップデバイス
            Case マスタテーブル.部署マスタ
                sSQL = "SELECT [部署コード] FROM " & TableName & " ORDER BY [部署コード]"
            End Select
            ' Fill puts the single result set into dsList.Tables(0), which the scan reads.
            daList = New SqlDataAdapter(sSQL, GdbCONN)
            With daList
                .Fill(dsList)
            End With

            ' lngKeyCode holds the highest code matched so far in the unbroken run that starts at
            ' 1.
            lngKeyCode = 0
            Dim dtMaster As DataTable = dsList.Tables(0)
            If dtMaster.Rows.Count > 0 Then
                Dim intRowCount As Integer = dtMaster.Rows.Count - 1
                i = 0
                With dtMaster
                    While i <= intRowCount
                        intCode = .Rows(i).Item(0)
                        ' A code one above the last match extends the run, and any other value
                        ' means the next number is free. For example, with codes 1, 2, 4 the scan
                        ' matches 1 and 2, then finds 4 where 3 was expected, so the result is 3.
                        If intCode = (lngKeyCode + 1) Then
                            lngKeyCode = intCode
                        Else
                            lngKeyCode = lngKeyCode + 1
                            ' Leaving early keeps i below the row count, so the check after the
                            ' loop does not overwrite the gap value.
                            Exit While
                        End If
                        i = i + 1
                    End While
                End With
            Else
                ' With no rows, i stays 0 and equals the count of 0, so the result becomes 0 + 1 =
                ' 1.
                intCode = 0
            End If
            ' i reaches the row count only when every row matched, and then the last code plus one
            ' is used. For example, codes 1, 2, 3 leave i = 3 and give 4.
            If i = dtMaster.Rows.Count Then
                lngKeyCode = intCode + 1
            End If

        Catch ex As SqlException
            ' Database errors are logged under the method name with a (SQLError) suffix, while
            ' other errors use the bare name.
            Call [Error].AppendLogFile(MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Catch ex As Exception
            Call [Error].AppendLogFile(MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            ' Finally runs after both the normal path and the error returns, so the adapter is
            ' released on each call.
            daList.Dispose()
        End Try
        ' A logged error returns -1, so this is reached only after a completed scan.
        Return lngKeyCode
    End Function

End Module

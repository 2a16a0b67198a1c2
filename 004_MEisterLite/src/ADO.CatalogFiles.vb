' Two lookups run against the shared connection gdbCONN, opening it first if it is not already
' open. The first builds an array of attached-file records for a catalog code from
' QM_AttachedFileList. The second reads a model's periodic-check and daily-check template values
' from M_Model. Both fill a DataTable through a SqlDataAdapter, log any exception with
' AppendLogFile and dispose the table and adapter in Finally. On error the first returns Nothing,
' while the second returns a typTemplateInfo whose two fields are empty strings.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions

Partial Module ADO

#Region "添付ファイルデータセット取得関数（カタログコード指定）"
    ''' <summary>
    ''' Returns Nothing both when no rows match and on any error, so callers must test for Nothing
    ''' rather than expect an empty array.
    ''' </summary>
    Public Function GetAttachedFile_Catalog(ByVal CatalogCode As Integer) As AttachedFile()
        Dim strSQL As String
        Dim dtResult As New DataTable
        Dim dadResult As SqlDataAdapter

        Try

            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            ' Grouping by カタログコード and FileID collapses rows that share a FileID into one, taking
            ' MAX of each other column; for example, two rows with FileID 5 yield a single entry.
            strSQL = "SELECT FileID, MAX([FileName]) AS [FileName], "
            strSQL += "MAX(FileFullName) AS FileFullName, "
            strSQL += "MAX(Comment) AS Comment, "
            strSQL += "MAX(CustomIcon) AS CustomIcon, "
            strSQL += "MAX(PeriodicCheckID) AS PeriodicCheckID, "
            strSQL += "MAX(EquipCode) AS EquipCode, "
            strSQL += "MAX(CategoryCode) AS CategoryCode, "
            strSQL += "MAX(日常点検履歴ID) AS 日常点検履歴ID, "
            strSQL += "MAX(修理履歴ID) AS 修理履歴ID, "
            strSQL += "MAX(管理No) AS 管理No, "
            strSQL += "カタログコード "
            strSQL += "FROM QM_AttachedFileList "
            strSQL += "WHERE カタログコード = " & CatalogCode.ToString
            strSQL += " GROUP BY カタログコード, FileID"

            dadResult = New SqlDataAdapter(strSQL, gdbCONN)
            dadResult.Fill(dtResult)

            If dtResult.Rows.Count = 0 Then
                Return Nothing
            Else

                ' The array starts with one slot, and ReDim Preserve resizes it on each pass so
                ' its length ends equal to the row count; for example, 3 rows give indices 0 to 2.
                Dim AttFiles(0) As AttachedFile

                For intri As Integer = 0 To dtResult.Rows.Count - 1
                    ReDim Preserve AttFiles(intri)
                    AttFiles(intri) = New AttachedFile

                    AttFiles(intri).IsAddNew = False

                    ' FileID, FileFullName, FileName and カタログコード are assigned as read, whereas
                    ' Comment, CustomIcon and 管理No pass through DBNull2ZeroStr first.
                    AttFiles(intri).FileID = dtResult.Rows(intri).Item("FileID")
                    AttFiles(intri).FileFullName = dtResult.Rows(intri).Item("FileFullName")
                    AttFiles(intri).FileName = dtResult.Rows(intri).Item("FileName")
                    AttFiles(intri).Comment = DBNull2ZeroStr(dtResult.Rows(intri).Item("Comment"))
                    AttFiles(intri).CatalogCode = dtResult.Rows(intri).Item("カタログコード")
                    AttFiles(intri).CustomIcon = DBNull2ZeroStr(dtResult.Rows(intri).Item("CustomIcon"))
                    AttFiles(intri).EquipNo = DBNull2ZeroStr(dtResult.Rows(intri).Item("管理No"))
                    ' PeriodicCheckID uses DBNull2Selectval_None instead of DBNull2ZeroStr.
                    AttFiles(intri).PeriodicCheckID = DBNull2Selectval_None(dtResult.Rows(intri).Item("PeriodicCheckID"))

                    ' Every record is tagged as 機種データ, even though the query also selects the
                    ' other relation ID columns.
                    AttFiles(intri).RelatedData = RelationalMode.機種データ

                Next

                Return AttFiles

            End If

        Catch exSql As SqlException
            ' Inside a Catch block, Err carries the number and description of the caught
            ' exception.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, exSql.StackTrace, True)
            Return Nothing
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return Nothing
        Finally
            ' Runs on every path, including the early Returns; dadResult can still be Nothing if
            ' the failure happened before the adapter was created, hence the check.
            If Not IsNothing(dtResult) Then
                dtResult.Dispose()
                dtResult = Nothing
            End If

            If Not IsNothing(dadResult) Then
                dadResult.Dispose()
                dadResult = Nothing
            End If

        End Try

    End Function
#End Region

#Region "Get template file of Daily Check and Periodic Check"
    ''' <summary>
    ''' Get template file of Daily Check and Periodic Check by ModelCode
    ''' </summary>
    Public Function GetTemplateFileByModelCode(ByVal ModelCode As Integer) As typTemplateInfo
        Dim strSQL As String
        Dim dtResult As New DataTable
        Dim dadResult As SqlDataAdapter
        Dim cmdObject As SqlCommand
        ' This single instance is returned on every path, so an unknown ModelCode and a failed
        ' query both give empty strings and look the same to the caller.
        Dim typTemplateInfo As New typTemplateInfo
        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()
            strSQL = "SELECT Template_PeriodicCheck, Template_DailyCheck FROM M_Model " &
                "WHERE ModelCode = " & ModelCode.ToString
            cmdObject = New SqlCommand
            cmdObject.Connection = gdbCONN
            cmdObject.CommandType = CommandType.Text
            cmdObject.CommandText = strSQL
            cmdObject.ExecuteNonQuery()
            dadResult = New SqlDataAdapter(cmdObject)
            dadResult.Fill(dtResult)
            If dtResult.Rows.Count = 0 Then
                With typTemplateInfo
                    .PeriodicCheck = ""
                    .DailyCheck = ""
                End With
                Return typTemplateInfo
            Else
                With typTemplateInfo
                    ' Columns are read by position: 0 is Template_PeriodicCheck and 1 is
                    ' Template_DailyCheck, matching the SELECT order. Only the first row is used.
                    .PeriodicCheck = DBNull2ZeroStr(dtResult.Rows(0).Item(0))
                    .DailyCheck = DBNull2ZeroStr(dtResult.Rows(0).Item(1))
                End With
                Return typTemplateInfo
            End If
        Catch exSql As SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name & " (SQLError)", Err.Number, Err.Description, exSql.StackTrace, True)
            With typTemplateInfo
                .PeriodicCheck = ""
                .DailyCheck = ""
            End With
            Return typTemplateInfo
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace, True)
            With typTemplateInfo
                .PeriodicCheck = ""
                .DailyCheck = ""
            End With
            Return typTemplateInfo
        Finally
            If Not IsNothing(dtResult) Then
                dtResult.Dispose()
                dtResult = Nothing
            End If
            If Not IsNothing(dadResult) Then
                dadResult.Dispose()
                dadResult = Nothing
            End If
            ' The command is disposed after the adapter that was built on it.
            If Not IsNothing(cmdObject) Then
                cmdObject.Dispose()
                cmdObject = Nothing
            End If
        End Try
    End Function
#End Region

End Module

' Writes attached-file records and the rows that link a file to categories, daily checks, repair
' histories, equipment and catalogs, and checks whether a key already exists in a master table.
' Every method uses the shared connection gdbCONN, opening it first if it is not open, and never
' closes it. Each write builds a SqlCommand, runs it and disposes it in Finally. The write methods
' return 0 on success and -1 after logging the error through AppendLogFile, while ChkDoesExists
' returns True both for a duplicate and for a failed check. UpdateRelationalCategory depends on
' RelationalCategory_Delete removing a file's old category rows before it inserts the new ones.
Option Strict Off
Option Explicit On

Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

Partial Module ADO

    ''' <summary>
    ''' Sends every field of pAttachedFile to the stored procedure SP_Update_AttachedFileList. The
    ''' result depends only on the affected-row count from ExecuteNonQuery: 0 if at least one row
    ''' changed, -1 if none changed or an exception was caught.
    ''' </summary>
    Public Function UpdateAttachedFileList(ByVal pAttachedFile As AttachedFile) As Integer

        Dim SQL As String

        Dim cmdCommand As SqlClient.SqlCommand = Nothing
        Dim Changed As Integer
        Dim RetVal As Integer

        'プロシージャの戻り値を受け取るパラメータを用意
        Dim prmRetVal As New SqlClient.SqlParameter("@RetVal", SqlDbType.SmallInt)
        prmRetVal.Direction = ParameterDirection.ReturnValue

        SQL = "SP_Update_AttachedFileList"

        Dim prmDbFileID As New SqlClient.SqlParameter("@FileID", SqlDbType.Int, 8, 1)
        ' For NVarChar input parameters, the Size of 256 caps how many characters are sent, so
        ' longer names, paths, comments and icon values reach the procedure cut to 256.
        Dim prmDbFileName As New SqlClient.SqlParameter("@FileName", SqlDbType.NVarChar, 256, 1)
        Dim prmDbFileFullName As New SqlClient.SqlParameter("@FileFullName", SqlDbType.NVarChar, 256, 1)
        Dim prmDbComment As New SqlClient.SqlParameter("@Comment", SqlDbType.NVarChar, 256, 1)
        Dim prmDbCustomIcon As New SqlClient.SqlParameter("@CustomIcon", SqlDbType.NVarChar, 256, 1)
        Dim prmDbPeriodicCheckID As New SqlClient.SqlParameter("@PeriodicCheckID", SqlDbType.Int, 8, 1)
        Dim prmDbRegisteredDate As New SqlClient.SqlParameter("@RegisteredDate", SqlDbType.DateTime, 4, 1)
        Dim prmDbIsAddNew As New SqlClient.SqlParameter("@IsAddNew", SqlDbType.Bit, 2, 1)

        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            'コマンドオブジェクトの作成 
            cmdCommand = New SqlClient.SqlCommand

            'コマンドオブジェクトの初期化(命令を保持するテーブル名、接続先情報の設定) -----
            cmdCommand.CommandType = CommandType.StoredProcedure 'コマンドタイプ名：SP
            cmdCommand.Connection = gdbCONN                                          '指定接続情報

            'パラメータの値を設定
            prmDbFileID.Value = pAttachedFile.FileID
            prmDbFileName.Value = pAttachedFile.FileName
            prmDbFileFullName.Value = pAttachedFile.FileFullName
            ' A blank Comment, a Nothing Comment and the literal text "<NULL>" are all stored as
            ' database NULL. In VB a Nothing string compares equal to "", so Nothing is already
            ' caught by the first test. Because Or is used, all three tests are evaluated.
            If pAttachedFile.Comment = "" Or IsNothing(pAttachedFile.Comment) Or pAttachedFile.Comment = "<NULL>" Then
                prmDbComment.Value = DBNull.Value
            Else
                prmDbComment.Value = pAttachedFile.Comment
            End If
            ' CustomIcon follows the same rule as Comment: "", Nothing or "<NULL>" become DBNull.
            If pAttachedFile.CustomIcon = "" Or IsNothing(pAttachedFile.CustomIcon) Or pAttachedFile.CustomIcon = "<NULL>" Then
                prmDbCustomIcon.Value = DBNull.Value
            Else
                prmDbCustomIcon.Value = pAttachedFile.CustomIcon
            End If
            ' The periodic-check ID is sent only when the file is related to a periodic check. For
            ' any other RelatedData it is sent as NULL, even if PeriodicCheckID holds a value.
            If pAttachedFile.RelatedData = RelationalMode.Periodic_Check Then
                prmDbPeriodicCheckID.Value = pAttachedFile.PeriodicCheckID
            Else
                prmDbPeriodicCheckID.Value = DBNull.Value
            End If
            ' The registration time is taken from the client clock at the moment of the call, not
            ' from the AttachedFile object.
            prmDbRegisteredDate.Value = Now()
            ' IsAddNew is passed through unchanged, and any insert-versus-update choice is made
            ' inside the stored procedure.
            prmDbIsAddNew.Value = pAttachedFile.IsAddNew

            'パラメータの設定
            cmdCommand.Parameters.Add(prmDbFileID)
            cmdCommand.Parameters.Add(prmDbFileName)
            cmdCommand.Parameters.Add(prmDbFileFullName)
            cmdCommand.Parameters.Add(prmDbComment)
            cmdCommand.Parameters.Add(prmDbCustomIcon)
            cmdCommand.Parameters.Add(prmDbPeriodicCheckID)
            cmdCommand.Parameters.Add(prmDbRegisteredDate)
            cmdCommand.Parameters.Add(prmDbIsAddNew)

            cmdCommand.CommandText = SQL                                        'コマンド名：SQL文タイプの指定

            ' ExecuteNonQuery returns the number of affected rows, or -1 when none are counted.
            ' For example, 1 becomes a result of 0 below, while 0 or -1 becomes a result of -1.
            Changed = cmdCommand.ExecuteNonQuery()
            RetVal = cmdCommand.Parameters(0).Value

            If Changed > 0 Then
                Changed = 0
            Else
                Changed = -1
            End If

        Catch ex As SqlClient.SqlException
            ' Inside a Catch block VB also fills the Err object, so Err.Number and Err.Description
            ' describe the same exception that is being logged.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Changed = -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Changed = -1
        Finally
            ' Only the command is disposed here. gdbCONN stays open for the other methods that
            ' share it.
            If Not IsNothing(cmdCommand) Then
                cmdCommand.Dispose()
            End If
        End Try

        Return Changed

    End Function

    ''' <summary>
    ''' Replaces a file's category links. It first deletes all existing M_RelationalCategory rows
    ''' for pFileID, then inserts one row per code. No return type is declared, so under Option
    ''' Strict Off it returns Object, holding 0 on success or -1 on failure. The delete and the
    ''' inserts run as separate commands, so rows removed before a failed insert stay removed.
    ''' </summary>
    Public Function UpdateRelationalCategory(ByVal pFileID As Long, ByVal pCategoryCode() As String)

        Dim SQL As String

        Dim cmdCommand As SqlClient.SqlCommand = Nothing
        Dim Changed As Integer
        Dim i As Integer

        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            ' RelationalCategory_Delete signals failure with -1. Returning at once means no
            ' inserts are attempted on a file whose old links may still be present.
            Changed = RelationalCategory_Delete(pFileID)

            If Changed = -1 Then
                Return Changed
            End If

            ' Only the first element is checked. A Nothing array, or a first code that is Nothing
            ' or "", skips all inserts, so passing an empty list just clears the file's
            ' categories.
            If Not IsNothing(pCategoryCode) AndAlso (Not IsNothing(pCategoryCode(0)) And pCategoryCode(0) <> "") Then

                For i = 0 To pCategoryCode.Length - 1

                    ' pFileID is a Long, so its text is numeric. The category code goes through
                    ' the @CategoryCode parameter.
                    SQL = "INSERT INTO M_RelationalCategory (FileID, CategoryCode)" _
                        & " VALUES (" & pFileID.ToString & ", @CategoryCode)"

                    'コマンドオブジェクトの作成 
                    cmdCommand = New SqlClient.SqlCommand

                    cmdCommand.CommandType = CommandType.Text 'コマンドタイプ名：SQL文
                    cmdCommand.Connection = gdbCONN     '指定接続情報
                    cmdCommand.CommandText = SQL              'コマンド名：SQL文タイプの指定
                    ' Elements after the first that are Nothing are inserted as empty strings.
                    cmdCommand.Parameters.AddWithValue("@CategoryCode", If(pCategoryCode(i), String.Empty))

                    ' Changed keeps only the row count of the last insert. For example, three
                    ' codes each inserting one row leave Changed = 1, which becomes 0.
                    Changed = cmdCommand.ExecuteNonQuery()

                    cmdCommand.Dispose()

                Next
            Else

                ' Setting 1 here makes the "nothing to insert" case count as success once the
                ' value is normalized below.
                Changed = 1

            End If

            ' The normalization maps any positive count to 0 and everything else to -1, the same
            ' convention UpdateAttachedFileList uses.
            If Changed > 0 Then
                Changed = 0
            Else
                Changed = -1
            End If

        Catch ex As SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            ' Returning inside Catch still runs Finally, which disposes the last command created
            ' in the loop.
            Return -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally
            If Not IsNothing(cmdCommand) Then
                cmdCommand.Dispose()
            End If
        End Try

        Return Changed

    End Function

    ''' <summary>
    ''' Inserts one link between a file and a daily-check history row. The result is 0 whenever
    ''' ExecuteNonQuery completes, whatever its row count, and -1 after a logged exception. No
    ''' return type is declared, so the value comes back as Object.
    ''' </summary>
    Public Function UpdateRelationalFile_DailyCheck(pFileID As Long, pHistoryID As Long)

        Dim cmdCommand As SqlClient.SqlCommand = Nothing
        Dim SQL As String
        Dim intChanged As Integer

        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            ' Both IDs are Long, so concatenating their ToString output puts only numeric text
            ' into the statement.
            SQL = "INSERT INTO M_RelationalFile_DailyCheck (FileID, HistoryID) VALUES (" _
                & pFileID.ToString & ", " _
                & pHistoryID.ToString & ")"

            cmdCommand = New SqlClient.SqlCommand
            cmdCommand.Connection = gdbCONN
            cmdCommand.CommandType = CommandType.Text
            cmdCommand.CommandText = SQL

            ' The row count is stored but does not affect the result.
            intChanged = cmdCommand.ExecuteNonQuery()

            Return 0

        Catch ex As SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally

            If Not IsNothing(cmdCommand) Then
                cmdCommand.Dispose()
                cmdCommand = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' Same pattern as UpdateRelationalFile_DailyCheck, writing to the repair-history link table
    ''' instead: 0 on completion, -1 after a logged exception.
    ''' </summary>
    Public Function UpdateRelationalFile_RepairHistory(pFileID As Long, pHistoryID As Long)

        Dim cmdCommand As SqlClient.SqlCommand = Nothing
        Dim SQL As String
        Dim intChanged As Integer

        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            SQL = "INSERT INTO M_RelationalFile_RepairHistory (FileID, HistoryID) "
            SQL = SQL & "VALUES (" _
                & pFileID.ToString & ", " _
                & pHistoryID.ToString & ")"

            cmdCommand = New SqlClient.SqlCommand
            cmdCommand.Connection = gdbCONN
            cmdCommand.CommandType = CommandType.Text
            cmdCommand.CommandText = SQL

            intChanged = cmdCommand.ExecuteNonQuery()

            Return 0

        Catch ex As SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally

            If Not IsNothing(cmdCommand) Then
                cmdCommand.Dispose()
                cmdCommand = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' Links a file to an equipment code. The code is passed as a parameter, and a Nothing code is
    ''' inserted as an empty string. Returns 0 on completion or -1 after a logged exception.
    ''' </summary>
    Public Function UpdateRelationalFile_Equipment(pFileID As Long, pEquipCode As String)

        Dim cmdCommand As SqlClient.SqlCommand = Nothing
        Dim SQL As String
        Dim intChanged As Integer

        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            SQL = "INSERT INTO M_RelationalFile_Equipment (FileID, EquipCode) "
            SQL = SQL & "VALUES (" _
                & pFileID.ToString & ", " _
                & "@EquipCode)"

            cmdCommand = New SqlClient.SqlCommand
            cmdCommand.Connection = gdbCONN
            cmdCommand.CommandType = CommandType.Text
            cmdCommand.CommandText = SQL
            cmdCommand.Parameters.AddWithValue("@EquipCode", If(pEquipCode, String.Empty))

            intChanged = cmdCommand.ExecuteNonQuery()

            Return 0

        Catch ex As SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally

            If Not IsNothing(cmdCommand) Then
                cmdCommand.Dispose()
                cmdCommand = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' Links a file to a catalog. The integer code is concatenated inside quotes, so 12 becomes
    ''' '12', and SQL Server converts that literal to the CatalogCode column type.
    ''' </summary>
    Public Function UpdateRelationalFile_Catalog(ByVal pFileID As Long, ByVal pCatalogCode As Integer)

        Dim cmdCommand As SqlClient.SqlCommand = Nothing
        Dim SQL As String
        Dim intChanged As Integer

        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            SQL = "INSERT INTO M_RelationalFile_Catalog (FileID, CatalogCode) "
            SQL = SQL & "VALUES (" _
                & pFileID.ToString & ", " _
                & "'" & pCatalogCode & "')"

            cmdCommand = New SqlClient.SqlCommand
            cmdCommand.Connection = gdbCONN
            cmdCommand.CommandType = CommandType.Text
            cmdCommand.CommandText = SQL

            intChanged = cmdCommand.ExecuteNonQuery()

            Return 0

        Catch ex As SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally

            If Not IsNothing(cmdCommand) Then
                cmdCommand.Dispose()
                cmdCommand = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' Reports whether key k is already present in the master table chosen by table. It returns
    ''' False only when the count is zero. A duplicate and a failed check both return True after
    ''' showing a message box, so callers can treat True as "do not save".
    ''' </summary>
    Public Function ChkDoesExists(ByVal k As Object, ByVal table As Definitions.マスタテーブル) As Boolean

        Dim strSQL As String = ""
        Dim dtsTemp As New DataSet
        ' By default the key is bound to @Key exactly as passed. Some cases below replace it with
        ' a string form.
        Dim objKey As Object = k


        Try
            If gdbCONN.State <> ConnectionState.Open Then gdbCONN.Open()

            Select Case table
                Case Definitions.マスタテーブル.M_テーブルリスト
                    strSQL = "SELECT COUNT(TableID) FROM MM_TableList WHERE TableID = @Key"

                Case Definitions.マスタテーブル.M_設備
                    strSQL = "SELECT COUNT(EquipCode) FROM M_Equipment WHERE EquipCode = @Key"
                    ' k & "" turns Nothing into "" and any other value into its text, so the
                    ' parameter is always a string for these code columns.
                    objKey = CStr(k & "")

                Case Definitions.マスタテーブル.M_状態
                    strSQL = "SELECT COUNT(StatusCode) FROM M_Status WHERE StatusCode = @Key"

                Case Definitions.マスタテーブル.M_部位
                    strSQL = "SELECT COUNT(CategoryCode) FROM M_Category WHERE CategoryCode = @Key"
                    objKey = CStr(k & "")

                Case Definitions.マスタテーブル.M_型式
                    strSQL = "SELECT COUNT(ModelCode) FROM M_Model WHERE ModelCode = @Key"
                    objKey = CStr(k & "")

                Case Definitions.マスタテーブル.M_物品分類
                    strSQL = "SELECT COUNT(ArticleCode) FROM M_ArticleClass WHERE ArticleCode = @Key"

                Case Definitions.マスタテーブル.M_区分
                    strSQL = "SELECT COUNT(ClassDivCode) FROM M_ClassDiv WHERE ClassDivCode = @Key"

                Case Definitions.マスタテーブル.M_カタログ
                    strSQL = "SELECT COUNT(CatalogCode) FROM M_Catalog WHERE CatalogCode = @Key"

                Case Definitions.マスタテーブル.M_外注区分
                    strSQL = "SELECT COUNT(ExMainteDivCode) FROM M_ExMaintenanceDivision WHERE ExMainteDivCode = @Key"

                Case Definitions.マスタテーブル.M_資産計上区分
                    strSQL = "SELECT COUNT(AssetCode) FROM M_Asset WHERE AssetCode = @Key"

                Case Definitions.マスタテーブル.M_発生原因
                    strSQL = "SELECT COUNT(CauseCode) FROM M_CauseOfGeneration WHERE CauseCode = @Key"

                Case Definitions.マスタテーブル.M_点検判定
                    strSQL = "SELECT COUNT(CheckCode) FROM M_CheckResult WHERE CheckCode = @Key"

                Case Definitions.マスタテーブル.M_整備区分
                    strSQL = "SELECT COUNT(MainteDivCode) FROM M_Maintenance WHERE MainteDivCode = @Key"

                Case Definitions.マスタテーブル.M_整備分類
                    strSQL = "SELECT COUNT(MainteDivCode) FROM M_MaintenanceDivision WHERE MainteDivCode = @Key"

                Case Definitions.マスタテーブル.M_スタンバイ理由
                    strSQL = "SELECT COUNT(StandbyCode) FROM M_StandbyDivision WHERE StandbyCode = @Key"

                Case Definitions.マスタテーブル.M_撤去理由
                    strSQL = "SELECT COUNT(AbondonmentCode) FROM M_AbondonmentReason WHERE AbondonmentCode = @Key"

                Case Definitions.マスタテーブル.M_使用部品
                    strSQL = "SELECT COUNT(PartsCode) FROM M_Parts WHERE PartsCode = @Key"

                Case Definitions.マスタテーブル.M_ユーザ
                    strSQL = "SELECT COUNT(UserCode) FROM M_User WHERE UserCode = @Key"

                Case Definitions.マスタテーブル.M_権限
                    strSQL = "SELECT COUNT(AuthorityCode) FROM M_Authority WHERE AuthorityCode = @Key"

                Case Definitions.マスタテーブル.M_添付ファイル
                    strSQL = "SELECT COUNT(FileID) FROM M_AttachedFileList WHERE FileID = @Key"

                Case Definitions.マスタテーブル.M_添付ファイル_設備
                    ' For this case k must be a Definitions.RetVal, where RetCode is the FileID
                    ' and RetText is the equipment code. If k is another type, the cast throws and
                    ' the method returns True through the Catch path.
                    strSQL = "SELECT COUNT(FileID) FROM M_RelationalFile_Equipment WHERE FileID = " & CLng(CType(k, Definitions.RetVal).RetCode).ToString _
                        & " AND EquipCode = @Key"
                    objKey = CType(k, Definitions.RetVal).RetText & ""

                Case Definitions.マスタテーブル.M_添付ファイル_カタログ
                    ' No @Key is used here. Both parts go through CLng before being concatenated,
                    ' so RetCode 5 and RetText "12" give "FileID = 5 AND CatalogCode = 12", and
                    ' non-numeric text throws.
                    strSQL = "SELECT COUNT(FileID) FROM M_RelationalFile_Catalog WHERE FileID = " & CLng(CType(k, Definitions.RetVal).RetCode).ToString _
                        & " AND CatalogCode = " & CLng(CType(k, Definitions.RetVal).RetText).ToString

                Case Definitions.マスタテーブル.M_登録部局
                    ' The Japanese column names are bracketed so they can be used as identifiers
                    ' in the query.
                    strSQL = "SELECT COUNT([メーカコード]) FROM QM_Maker WHERE [メーカコード] = @Key"

                Case Definitions.マスタテーブル.M_仕入先
                    strSQL = "SELECT COUNT([仕入先コード]) FROM QM_Supplier WHERE [仕入先コード] = @Key"

                Case Definitions.マスタテーブル.M_担当者
                    strSQL = "SELECT COUNT([部署コード]) FROM QM_Post WHERE [部署コード] = @Key"

            End Select

            ' If table matches no case, strSQL stays "" and Fill throws, so an unhandled table
            ' value ends in the error message and a result of True.
            Dim cmdData As New SqlClient.SqlDataAdapter(strSQL, gdbCONN)
            With cmdData
                ' The parameter is added only when the query refers to it, which excludes the
                ' catalog-link case.
                If strSQL.Contains("@Key") Then
                    .SelectCommand.Parameters.AddWithValue("@Key", objKey)
                End If
                .Fill(dtsTemp)
                .Dispose()
            End With

            ' The single COUNT cell is compared late-bound under Option Strict Off, so any count
            ' of 1 or more counts as a duplicate.
            If dtsTemp.Tables(0).Rows(0).Item(0) > 0 Then
                MessageBox.Show("既にそのキーコードは存在します！", "データの重複", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            Else
                Return False
            End If


        Catch ex As SqlClient.SqlException
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name & " (SQLError)", Err.Number, Err.Description, ex.StackTrace, True)
            MessageBox.Show("キーコードの確認に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failed lookup is reported the same way as an existing key, which keeps a record
            ' from being saved when its uniqueness could not be confirmed.
            Return True

        Catch ex As Exception
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            MessageBox.Show("キーコードの確認に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True

        Finally

        End Try

    End Function

End Module

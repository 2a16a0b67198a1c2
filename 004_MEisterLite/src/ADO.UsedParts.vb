' Replaces the part codes stored for a maintenance record or a periodic-check history record, each
' in one SQL transaction on the shared GdbCONN connection. Both functions follow the same order:
' open the connection if needed, begin a transaction, run SP_Clear_Maintenance_Parts, delete the
' saved rows, parse the comma-separated codes, stage them sorted in W_Maintenance_Parts, then run
' a stored procedure and commit. Any exception is logged through AppError.AppendLogFile and gives
' -1, and the Finally block rolls back whatever was not committed.
Imports GlobalDefinitions
Imports System.Data.SqlClient
Imports Util = AldaDex.Win.Controls.GridUserInterface
Imports AppError = AldaDex.Common.Error
Imports System.Reflection.MethodBase
Imports cDB = MEister.DBManagement

Partial Module ADO

    ' ----------------------------------------------------------------------------------
	' 메서드 	: AddMaintenanceParts
	'	
	' 기능 		: 추가 부품교체 정보
	' 인수
    '    pMaintenanceID		: 정비ID
    '    pParts             : 부품목록
	'
	' 반환		: 성공(양수), 실패(음수), 자료없음(0)
    ' ----------------------------------------------------------------------------------
    Public Function AddMaintenanceParts(ByVal pMaintenanceID As Long, _
                                        ByVal pParts As String) As Integer

        Dim mSql As String
        ' Starts as Nothing so the Finally block can tell whether BeginTransaction was reached.
        Dim mTrans As SqlTransaction = Nothing
        Dim mComm As New SqlCommand
        Dim rtn As Integer

        Try
            ' The connection is opened only when needed and is not closed here, so it stays open
            ' after the call returns.
            If Not GdbCONN.State = ConnectionState.Open Then GdbCONN.Open()
            mTrans = GdbCONN.BeginTransaction()

            With mComm
                ' The earlier list is removed before any part code is parsed; a later failure
                ' rolls the removal back.
                .CommandText = "EXEC SP_Clear_Maintenance_Parts " & _
                               pMaintenanceID.ToString
                .Transaction = mTrans
                .CommandType = CommandType.Text
                .Connection = GdbCONN
                rtn = .ExecuteNonQuery
                .Dispose()
            End With
            ' A clear that reports zero rows becomes 1, so an empty part list still returns a
            ' positive value; with a list, rtn is later replaced by the stored procedure's count.
            If rtn = 0 Then
                rtn = 1
            End If
            ' The parts saved before for this ID go in the same transaction, so a failed add
            ' keeps them.
            mComm = New SqlCommand
            With mComm
                .CommandText = "DELETE FROM T_Maintenance_Parts WHERE MaintenanceID = @MaintenanceID"
                .Parameters.AddWithValue("@MaintenanceID", pMaintenanceID)
                .Transaction = mTrans
                .CommandType = CommandType.Text
                .Connection = GdbCONN
                .ExecuteNonQuery()
                .Dispose()
            End With

            ' VB string comparison treats Nothing as "", so both Nothing and "" skip straight to
            ' Commit; And evaluates both sides, but neither side throws.
            If Not IsNothing(pParts) And pParts <> "" Then
                ' Every element must pass CLng. An input such as "5,,9", or any non-number,
                ' throws, is logged and returns -1, and the clear is rolled back.
                Dim mParts() As String = Split(pParts, ",")
                Dim i, lb, ub As Integer
                lb = LBound(mParts)
                ub = UBound(mParts)

                ' Split returns a zero-based array, so mPart(ub) gives ub+1 slots that match
                ' mParts one to one.
                Dim mPart(ub) As Long
                For i = lb To ub
                    mPart(i) = CLng(mParts(i))
                Next
                ' Sorting is numeric, not textual: "12,3,7" is staged as 3, 7, 12, where a text
                ' sort would give 12, 3, 7.
                Array.Sort(mPart)

                For i = lb To ub
                    mComm = New SqlCommand
                    ' Each code is written as a quoted literal; a Long prints only digits and an
                    ' optional minus sign, so the literal never contains a quote.
                    mSql = "INSERT W_Maintenance_Parts (MaintenanceID, PartsCode) VALUES (" & _
                           pMaintenanceID & ", '" & mPart(i) & "')"
                    With mComm
                        .CommandText = mSql
                        .Transaction = mTrans
                        .CommandType = CommandType.Text
                        .Connection = GdbCONN
                        .ExecuteNonQuery()
                        .Dispose()
                    End With
                Next

                mSql = "SP_Add_Maintenance_Parts_From_Work"

                mComm = New SqlCommand
                With mComm
                    .CommandText = mSql
                    .Transaction = mTrans
                    .CommandType = CommandType.StoredProcedure
                    .Connection = GdbCONN
                    ' This command is not disposed inside the block; the Finally's mComm.Dispose
                    ' releases it.
                    rtn = .ExecuteNonQuery()
                End With

            Else

            End If
            ' After Commit the transaction's Connection property is Nothing, so the rollback in
            ' Finally runs only when an exception came before this line.
            mTrans.Commit()

        Catch eSQL As SqlException
            ' In a Catch block, Err holds the number and message of the caught exception, so the
            ' log gets them along with the stack trace.
            AppError.AppendLogFile(GetCurrentMethod.Name & " (SQLError)", _
                                  Err.Number, _
                                  Err.Description, _
                                  eSQL.StackTrace, True)
            rtn = -1
        Catch ex As Exception
            AppError.AppendLogFile(GetCurrentMethod.Name, _
                              Err.Number, _
                              Err.Description, _
                              ex.StackTrace, True)
            rtn = -1
            ' Execution breaks here only when a debugger is attached; otherwise the function goes
            ' on to return -1.
            If System.Diagnostics.Debugger.IsAttached Then Stop
        Finally
            ' The Connection check stops Rollback from running on a transaction that is already
            ' committed.
            If mTrans IsNot Nothing AndAlso mTrans.Connection IsNot Nothing Then mTrans.Rollback()
            If mTrans IsNot Nothing Then mTrans.Dispose()
            mComm.Dispose()
        End Try

        ' The result is -1 after any failure, otherwise the clear's adjusted count or the stored
        ' procedure's count.
        Return rtn

    End Function

    ' ----------------------------------------------------------------------------------
    ' 메서드    : AddPeriodicCheckParts
    '	
    ' 기능      : 추가 부품교체 정보
    ' 인수
    '    pHistoryID		    : 이력ID
    '    pParts             : 부품목록
    '
    ' 반환		: 성공(양수), 실패(음수), 자료없음(0)
    ' ----------------------------------------------------------------------------------
    Public Function AddPeriodicCheckParts(ByVal pHistoryID As Long, _
                                          ByVal pParts As String) As Integer

        ' Follows AddMaintenanceParts step by step, but is keyed by pHistoryID and deletes from
        ' T_PeriodicCheck_Parts.
        Dim mSql As String
        Dim mTrans As SqlTransaction = Nothing
        Dim mComm As New SqlCommand
        Dim rtn As Integer

        Try
            If Not GdbCONN.State = ConnectionState.Open Then GdbCONN.Open()
            mTrans = GdbCONN.BeginTransaction()

            With mComm
                ' The history ID goes to the same clear procedure that AddMaintenanceParts calls
                ' with a maintenance ID.
                .CommandText = "EXEC SP_Clear_Maintenance_Parts " & _
                               pHistoryID.ToString
                .Transaction = mTrans
                .CommandType = CommandType.Text
                .Connection = GdbCONN
                rtn = .ExecuteNonQuery
                .Dispose()
            End With
            If rtn = 0 Then
                rtn = 1
            End If
            ' As in AddMaintenanceParts, the parts saved before go in the same transaction.
            mComm = New SqlCommand
            With mComm
                .CommandText = "DELETE FROM T_PeriodicCheck_Parts WHERE PeriodicCheckID = @PeriodicCheckID"
                .Parameters.AddWithValue("@PeriodicCheckID", pHistoryID)
                .Transaction = mTrans
                .CommandType = CommandType.Text
                .Connection = GdbCONN
                .ExecuteNonQuery()
                .Dispose()
            End With

            ' As in AddMaintenanceParts, a Nothing or empty list commits right after the two
            ' clearing steps.
            If Not IsNothing(pParts) And pParts <> "" Then
                Dim mParts() As String = Split(pParts, ",")
                Dim i, lb, ub As Integer
                lb = LBound(mParts)
                ub = UBound(mParts)

                Dim mPart(ub) As Long
                For i = lb To ub
                    ' A blank or non-numeric element makes CLng throw; the exception is logged,
                    ' the function returns -1, and both clearing steps are rolled back.
                    mPart(i) = CLng(mParts(i))
                Next
                Array.Sort(mPart)

                For i = lb To ub
                    mComm = New SqlCommand
                    ' Unlike AddMaintenanceParts, the code is written unquoted, and the history ID
                    ' is stored in the MaintenanceID column of the same staging table.
                    mSql = "INSERT W_Maintenance_Parts (MaintenanceID, PartsCode) VALUES (" & _
                           pHistoryID.ToString & ", " & mPart(i).ToString & ")"
                    With mComm
                        .CommandText = mSql
                        .Transaction = mTrans
                        .CommandType = CommandType.Text
                        .Connection = GdbCONN
                        .ExecuteNonQuery()
                        .Dispose()
                    End With
                Next

                mSql = "SP_Add_PeriodicCheck_Parts_From_Work"

                mComm = New SqlCommand
                With mComm
                    .CommandText = mSql
                    .Transaction = mTrans
                    .CommandType = CommandType.StoredProcedure
                    .Connection = GdbCONN
                    ' The row count from this procedure becomes the function's result, replacing
                    ' the clear's count.
                    rtn = .ExecuteNonQuery()
                End With

            Else

            End If
            ' Commit comes only after the staged rows and the procedure have succeeded, so a
            ' partial list is never saved.
            mTrans.Commit()

        Catch eSQL As SqlException
            AppError.AppendLogFile(GetCurrentMethod.Name & " (SQLError)", _
                                  Err.Number, _
                                  Err.Description, _
                                  eSQL.StackTrace, True)
            rtn = -1
        Catch ex As Exception
            AppError.AppendLogFile(GetCurrentMethod.Name, _
                              Err.Number, _
                              Err.Description, _
                              ex.StackTrace, True)
            rtn = -1
            If System.Diagnostics.Debugger.IsAttached Then Stop
        Finally
            ' The rollback happens only when Commit was not reached.
            If mTrans IsNot Nothing AndAlso mTrans.Connection IsNot Nothing Then mTrans.Rollback()
            If mTrans IsNot Nothing Then mTrans.Dispose()
            mComm.Dispose()
        End Try

        Return rtn

    End Function

End Module

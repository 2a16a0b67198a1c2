' Loads, displays and reopens a single T_StatusHistory row, joined to M_Status for its status
' name, and finds the history rows just before and just after a given one for the same equipment.
' Every database call runs on a caller-supplied SqlTransaction through the ADO helper. The shared
' lookups first find a HistoryID with one query, then pass it to the loading constructor on the
' same transaction, which makes a second round trip. The parameterless constructor and
' InitializeProperties set sentinel values that stay in place when no row is found. Neighbour
' lookups order one equipment's history by a composite text key built from start time, end time
' and zero-padded HistoryID.
Imports System.Data.SqlClient
Imports System.Text

Namespace Classes

''' <summary>
''' Holds one status history record as settable properties. Within this class, the transaction
''' constructor is the only code that loads a record and SetUnfinishedStatus is the only code that
''' writes one back.
''' </summary>
Public Class StatusHistory
    '' プロパティI/F
    Public Property HistoryID As Long
    Public Property DateOfStart As Date
    Public Property DateOfEndE As Date
    ''' <summary>
    ''' When this is Date.MinValue, ToString shows the record as unfinished. SetUnfinishedStatus
    ''' clears the database column but leaves this property unchanged.
    ''' </summary>
    Public Property DateOfEnd As Date
    ''' <summary>
    ''' The neighbour lookups read this column to limit their ordering to rows of the same
    ''' equipment.
    ''' </summary>
    Public Property EquipCode As String
    Public Property StatusCode As Integer
    Public Property StatusName As String
    Public Property StandbyCode As Integer
    ''' <summary>定期点検メンテID</summary>
    Public Property PeriodicCheckID As Long
    ''' <summary>メンテナンスID</summary>
    Public Property MaintenanceID As Long
    Public Property MaintenanceDivisionCode As Integer
    Public Property AbandonmentReasonCode As Integer
    ''' <summary>
    ''' Loaded from an integer column, so any nonzero value becomes True.
    ''' </summary>
    Public Property StatusEnd As Boolean
    Public Property ManagementPostCode As Integer
    Public Property ManagementPostName As String
    Public Property DispositionPostCode As Integer
    Public Property DispositionPostName As String
    Public Property DepartmentCode As Integer
    Public Property DepartmentName As String
    Public Property DateOfRegistration As Date
    Public Property DateOfModify As Date
    Public Property UserCode As Integer
    Public Property Memo As String
    Public Property RentID As Long
    Public Property DailyCheckID As Long

    ''' <summary>
    ''' Resets every field to its sentinel. IDs and codes become -1, except StatusCode, which
    ''' becomes 0. Strings become empty and dates become Date.MinValue. It is public, so an existing
    ''' instance can be cleared the same way a new one is.
    ''' </summary>
    Public Sub InitializeProperties()
        _HistoryID = - 1
        ' Assigning Nothing to a Date in Visual Basic gives Date.MinValue, which is the value
        ' ToString checks for.
        _DateOfStart = Nothing
        _DateOfEndE = Nothing
        _DateOfEnd = Nothing
        _EquipCode = String.Empty
        _StatusCode = 0
        _StatusName = String.Empty
        _StandbyCode = - 1
        _PeriodicCheckID = - 1
        _MaintenanceID = - 1
        _MaintenanceDivisionCode = - 1
        _AbandonmentReasonCode = - 1
        ' StatusEnd starts True. A loaded row overwrites it from the database.
        _StatusEnd = True
        _ManagementPostCode = -1
        _ManagementPostName = String.Empty
        _DispositionPostCode = -1
        _DispositionPostName = String.Empty
        _DepartmentCode = - 1
        _DepartmentName = String.Empty
        _DateOfRegistration = Nothing
        _DateOfModify = Nothing
        _UserCode = - 1
        _Memo = String.Empty
        _RentID = - 1
        _DailyCheckID = -1
    End Sub

    ''' <summary>
    ''' Every instance starts from the sentinel values, including those built by the loading
    ''' constructor.
    ''' </summary>
    Public Sub New()
        InitializeProperties()
    End Sub

    ''' <summary>
    ''' Loads the row whose HistoryID matches statusHistoryId, using the given transaction. When
    ''' nothing matches, the object keeps the sentinel values set by Me.New.
    ''' </summary>
    Public Sub New(ByVal statusHistoryId As Long, ByVal tx As SqlTransaction)
        ' Must come first, because the early Return below leaves any unassigned field exactly as
        ' this call set it.
        Me.New()
        Dim sql As String = GetSQLString()
        Using cmd As New SqlCommand(sql)
            cmd.Parameters.AddWithValue("@HistoryID", statusHistoryId)
            ' The query uses an INNER JOIN to M_Status. A history row whose StatusCode has no
            ' master entry therefore comes back empty and is treated the same as a missing row.
            Dim dt As DataTable = ADO.GetDataTable(cmd, tx)
            ' Covers both a missing table and zero rows. HistoryID then stays -1.
            If IsNothing(dt) OrElse dt.Rows.Count = 0 Then
                Return
            End If
            ' Only the first row is read. Because HistoryID is matched by equality, at most one
            ' row is expected.
            With dt.Rows(0)
                ' Unlike the other columns, HistoryID is converted directly without a DBNull
                ' helper, because it is the key the query matched on.
                _HistoryID = CType(.Item("HistoryID"), Long)
                _DateOfStart = DBNull2ZeroDt(.Item("DateOfStart"))
                _DateOfEndE = DBNull2ZeroDt(.Item("DateOfEndE"))
                _DateOfEnd = DBNull2ZeroDt(.Item("DateOfEnd"))
                _EquipCode = DBNull2ZeroStr(.Item("EquipCode"))
                _StatusCode = DBNull2ZeroInt(.Item("StatusCode"))
                _StatusName = DBNull2ZeroStr(.Item("StatusName"))
                _StandbyCode = DBNull2ZeroInt(.Item("StandbyCode"))
                _PeriodicCheckID = DBNull2ZeroInt(.Item("PeriodicCheckID"))
                _MaintenanceID = DBNull2ZeroInt(.Item("MaintenanceID"))
                _MaintenanceDivisionCode = DBNull2ZeroInt(.Item("MaintenanceDivisionCode"))
                _AbandonmentReasonCode = DBNull2ZeroInt(.Item("AbandonmentReasonCode"))
                ' The integer column is converted to Boolean, so 0 becomes False and any other
                ' value becomes True.
                _StatusEnd = CBool(DBNull2ZeroInt(.Item("StatusEnd")))
                _ManagementPostCode = DBNull2ZeroInt(.Item("ManagementPostCode"))
                _ManagementPostName = DBNull2ZeroStr(.Item("ManagementPostName"))
                _DispositionPostCode = DBNull2ZeroInt(.Item("DispositionPostCode"))
                _DispositionPostName = DBNull2ZeroStr(.Item("DispositionPostName"))
                _DepartmentCode = DBNull2ZeroInt(.Item("DepartmentCode"))
                _DepartmentName = DBNull2ZeroStr(.Item("DepartmentName"))
                _DateOfRegistration = DBNull2ZeroDt(.Item("DateOfRegistration"))
                _DateOfModify = DBNull2ZeroDt(.Item("DateOfModify"))
                _UserCode = DBNull2ZeroInt(.Item("UserCode"))
                _Memo = DBNull2ZeroStr(.Item("Memo"))
                _RentID = DBNull2ZeroInt(.Item("RentID"))
                _DailyCheckID = DBNull2ZeroInt(.Item("DailyCheckID"))
            End With
        End Using
    End Sub

    Private Function GetSQLString() As String
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendLine("SELECT")
        sb.AppendLine("    sh.HistoryID")
        sb.AppendLine("  , sh.DateOfStart")
        sb.AppendLine("  , sh.DateOfEndE")
        sb.AppendLine("  , sh.DateOfEnd")
        sb.AppendLine("  , sh.EquipCode")
        sb.AppendLine("  , sh.StatusCode")
        sb.AppendLine("  , st.Status AS StatusName")
        sb.AppendLine("  , sh.StandbyCode")
        sb.AppendLine("  , sh.PeriodicCheckID")
        sb.AppendLine("  , sh.MaintenanceID")
        sb.AppendLine("  , sh.MaintenanceDivisionCode")
        sb.AppendLine("  , sh.AbandonmentReasonCode")
        sb.AppendLine("  , sh.StatusEnd")
        sb.AppendLine("  , sh.ManagementPostCode")
        sb.AppendLine("  , sh.ManagementPostName")
        sb.AppendLine("  , sh.DispositionPostCode")
        sb.AppendLine("  , sh.DispositionPostName")
        sb.AppendLine("  , sh.DepartmentCode")
        sb.AppendLine("  , sh.DepartmentName")
        sb.AppendLine("  , sh.DateOfRegistration")
        sb.AppendLine("  , sh.DateOfModify")
        sb.AppendLine("  , sh.UserCode")
        sb.AppendLine("  , sh.Memo")
        sb.AppendLine("  , sh.RentID")
        sb.AppendLine("  , sh.DailyCheckID")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        ' Because this is an inner join, the row is returned only when its StatusCode exists in
        ' M_Status.
        sb.AppendLine("  INNER JOIN M_Status st WITH (NOLOCK) ON st.StatusCode = sh.StatusCode")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.HistoryID = @HistoryID")
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Formats the record as "(id) name start～end". When DateOfEnd is Date.MinValue, the end part
    ''' is replaced with 未完了. An object that never loaded has HistoryID -1 and a MinValue start, so
    ''' it prints in the unfinished form.
    ''' </summary>
    Public Overrides Function ToString() As String
        If DateOfEnd = Date.MinValue Then
            Return String.Format("({0}) {1} {2}～未完了", HistoryID, StatusName, DateOfStart)
        Else
            Return String.Format("({0}) {1} {2}～{3}", HistoryID, StatusName, DateOfStart, DateOfEnd)
        End If
    End Function

    ''' <summary>
    ''' Reopens this record in the database: it clears DateOfEnd, sets StatusEnd to 0 and stamps
    ''' DateOfModify. When StatusCode is 2, it also clears DateOfCheckEnd on the T_PeriodicCheck row
    ''' for PeriodicCheckID. Both updates run on tx, so the caller decides whether to commit or roll
    ''' back when False is returned. In-memory properties are not updated, so reload the record to
    ''' see the new values.
    ''' </summary>
    Public Function SetUnfinishedStatus(ByVal tx As SqlTransaction) As Boolean
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendLine("UPDATE")
        sb.AppendLine("    T_StatusHistory")
        sb.AppendLine("SET")
        sb.AppendLine("    DateOfEnd = NULL")
        sb.AppendLine("  , StatusEnd = 0")
        sb.AppendLine("  , DateOfModify = GETDATE()")
        sb.AppendLine("WHERE")
        ' The WHERE clause uses the HistoryID held in memory. An object that never loaded has
        ' HistoryID -1 and therefore updates no row.
        sb.AppendFormat("    HistoryID = {0}", HistoryID)
        Dim count As Integer = ADO.ExecuteNonQuery(sb.ToString(), tx)
        ' Exactly one changed row counts as success. Zero rows makes the method return False, and
        ' in that case the second update never runs.
        If Not (count = 1) Then
            Return False
        Else
            ' The second update runs only for StatusCode 2. For any other code, the method's
            ' result depends on the first update alone.
            If StatusCode = 2 Then
                sb = New StringBuilder()
                sb.Length = 0
                sb.AppendLine("UPDATE")
                sb.AppendLine("    T_PeriodicCheck")
                sb.AppendLine("SET")
                sb.AppendLine("    DateOfCheckEnd = NULL")
                sb.AppendLine("  , DateOfUpdate = GETDATE()")
                sb.AppendLine("WHERE")
                ' Targets the PeriodicCheckID loaded into this object. With the -1 sentinel, no
                ' row matches and the method returns False.
                sb.AppendFormat("    PeriodicCheckID = {0}", PeriodicCheckID)
                count = ADO.ExecuteNonQuery(sb.ToString(), tx)
                ' Succeeds only when exactly one T_PeriodicCheck row changed. The history update
                ' above has already been applied on the transaction either way.
                Return count = 1
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>Transaction外の場合のコンストラクタは使用できない</summary>
    Public Shared Function GetCurrentStatusHistoryIdByMaintenanceId(ByVal maintenanceId As Long, ByVal tx As SqlTransaction) As StatusHistory
        ' Finds the history row tied to a maintenance ID, then loads it through the transaction
        ' constructor. The maintenance ID is written into a DECLARE statement rather than passed
        ' as a command parameter.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendFormat("DECLARE @MaintenanceID int = {0}", maintenanceId)
        sb.AppendLine("SELECT")
        sb.AppendLine("    sh.HistoryID")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.MaintenanceID = @MaintenanceID")

        ' ExecuteScalar reads the first column of the first result row, which here is a HistoryID.
        Dim obj = ADO.ExecuteScalar(sb.ToString, tx)
        ' Both a null reference and DBNull are treated as "no matching row", and Nothing is
        ' returned instead of an empty object.
        If IsNothing(obj) OrElse IsDBNull(obj) Then
            Return Nothing
        Else
            ' The scalar is parsed as text into an Integer, then widened to Long for the
            ' constructor.
            Dim statusHistoryId As Integer = Integer.Parse(obj.ToString())
            ' Makes a second query on the same transaction to fill every field of the found row.
            Dim history As New StatusHistory(statusHistoryId, tx)
            Return history
        End If
    End Function

    ''' <summary>Transaction外の場合のコンストラクタは使用できない</summary>
    Public Shared Function GetNextStatusHistoryIdByMaintenanceId(ByVal maintenanceId As Long, ByVal tx As SqlTransaction) As StatusHistory
        ' Returns the history row that directly follows the maintenance ID's row in the same
        ' equipment's timeline, or Nothing when there is none. The whole search runs as one T-SQL
        ' batch, which ends by selecting @nextHistoryId as its single scalar.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendFormat("DECLARE @MaintenanceID int = {0}", maintenanceId).AppendLine()
        sb.AppendLine("DECLARE @EquipCode varchar(17)")
        sb.AppendLine("DECLARE @currentHistoryId int")
        sb.AppendLine("DECLARE @nextHistoryId int")
        sb.AppendLine("DECLARE @prevHistoryId int")
        sb.AppendLine("DECLARE @currentEndDate datetime")
        sb.AppendLine("DECLARE @nextEndDate datetime")
        sb.AppendLine("DECLARE @prevEndDate datetime")
        sb.AppendLine("DECLARE @currentStartDate datetime")
        sb.AppendLine("DECLARE @nextStartDate datetime")
        sb.AppendLine("DECLARE @prevStartDate datetime")
        sb.AppendLine("DECLARE @currentKey varchar(100)")
        sb.AppendLine("DECLARE @nextKey varchar(100)")
        sb.AppendLine("DECLARE @prevKey varchar(100)")
        ' Loads the start, end, HistoryID and EquipCode of the maintenance ID's row into
        ' variables. If no row matches, all of them stay NULL. If several rows match, the
        ' variables keep the values of whichever row SQL Server assigns last.
        sb.AppendLine("SELECT")
        sb.AppendLine("    @currentHistoryId = sh.HistoryID")
        sb.AppendLine("  , @currentStartDate = sh.DateOfStart")
        sb.AppendLine("  , @currentEndDate = sh.DateOfEnd")
        sb.AppendLine("  , @EquipCode = sh.EquipCode")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.MaintenanceID = @MaintenanceID")
        ' Builds the current row's ordering key as "start|end|id". Style 111 gives yyyy/mm/dd and
        ' style 114 gives hh:mi:ss:mmm, so each date part has a fixed width. An open end date is
        ' replaced by a fixed far-future value so that it sorts after any real end. Every row in
        ' the queries below uses the same key layout, which keeps the comparisons consistent.
        sb.AppendLine("SELECT @currentKey =")
        sb.AppendLine("  CONVERT(varchar, @currentStartDate, 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, @currentStartDate, 114) + '|'")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 114) + '|'")
        ' Left-pads the ID to ten digits so that text comparison matches numeric order. For
        ' example, 99 becomes '0000000099' and 100 becomes '0000000100', so 99 sorts first.
        ' Without the padding, '99' would sort after '100'.
        sb.AppendLine("+ RIGHT('0000000000' + CAST(@currentHistoryId AS varchar), 10)")
        ' TOP 1 combined with ascending key order assigns the variables from the smallest key that
        ' is still larger than the current key. That row is the immediate successor. If no row
        ' qualifies, the variables keep their NULL values.
        sb.AppendLine("SELECT top 1")
        sb.AppendLine("    @nextHistoryId = sh.HistoryID")
        sb.AppendLine("	, @nextStartDate = sh.DateOfStart")
        sb.AppendLine("	, @nextEndDate = sh.DateOfEnd")
        sb.AppendLine("    , @nextKey =")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        ' Limits the candidate rows to the same equipment as the current row.
        sb.AppendLine("    (sh.EquipCode = @EquipCode)")
        sb.AppendLine("  AND (")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        ' The key ends with the HistoryID, so two rows with equal start and end times still
        ' differ, and the current row never matches itself. If @currentKey is NULL because no row
        ' was found, this comparison is never true and no row is selected.
        sb.AppendLine("    > @currentKey")
        sb.AppendLine("    )")
        sb.AppendLine("ORDER BY")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("	ASC")
        ' This final SELECT is what ExecuteScalar reads. It is NULL when either lookup found
        ' nothing.
        sb.AppendLine("SELECT")
        sb.AppendLine("  @nextHistoryId AS nextHistoryId")


        Dim obj = ADO.ExecuteScalar(sb.ToString, tx)
        ' A NULL result from the batch arrives as DBNull and is mapped to Nothing.
        If IsDBNull(obj) Then
            Return Nothing
        Else
            Dim statusHistoryId As Integer = Integer.Parse(obj.ToString())
            Dim history As New StatusHistory(statusHistoryId, tx)
            Return history
        End If
    End Function

    ''' <summary>Transaction外の場合のコンストラクタは使用できない</summary>
    Public Shared Function GetPrevStatusHistoryIdByMaintenanceID(ByVal maintenanceId As Long, ByVal tx As SqlTransaction) As StatusHistory
        ' Mirrors the next-row lookup, but returns the row directly before the maintenance ID's
        ' row in the same equipment's timeline, or Nothing.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendFormat("DECLARE @MaintenanceID int = {0}", maintenanceId).AppendLine()
        sb.AppendLine("DECLARE @EquipCode varchar(17)")
        sb.AppendLine("DECLARE @currentHistoryId int")
        sb.AppendLine("DECLARE @nextHistoryId int")
        sb.AppendLine("DECLARE @prevHistoryId int")
        sb.AppendLine("DECLARE @currentEndDate datetime")
        sb.AppendLine("DECLARE @nextEndDate datetime")
        sb.AppendLine("DECLARE @prevEndDate datetime")
        sb.AppendLine("DECLARE @currentStartDate datetime")
        sb.AppendLine("DECLARE @nextStartDate datetime")
        sb.AppendLine("DECLARE @prevStartDate datetime")
        sb.AppendLine("DECLARE @currentKey varchar(100)")
        sb.AppendLine("DECLARE @nextKey varchar(100)")
        sb.AppendLine("DECLARE @prevKey varchar(100)")
        sb.AppendLine("SELECT")
        sb.AppendLine("    @currentHistoryId = sh.HistoryID")
        sb.AppendLine("  , @currentStartDate = sh.DateOfStart")
        sb.AppendLine("  , @currentEndDate = sh.DateOfEnd")
        sb.AppendLine("  , @EquipCode = sh.EquipCode")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.MaintenanceID = @MaintenanceID")
        sb.AppendLine("SELECT @currentKey =")
        sb.AppendLine("  CONVERT(varchar, @currentStartDate, 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, @currentStartDate, 114) + '|'")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 114) + '|'")
        sb.AppendLine("+ RIGHT('0000000000' + CAST(@currentHistoryId AS varchar), 10)")
        ' Here TOP 1 assigns from the largest key below the current key, which is the immediate
        ' predecessor.
        sb.AppendLine("SELECT top 1")
        sb.AppendLine("    @prevHistoryId = sh.HistoryID")
        sb.AppendLine("	, @prevStartDate = sh.DateOfStart")
        sb.AppendLine("	, @prevEndDate = sh.DateOfEnd")
        sb.AppendLine("    , @prevKey =")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    (sh.EquipCode = @EquipCode)")
        sb.AppendLine("  AND (")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        ' Keeps only rows whose key is strictly smaller than the current key. For example, with
        ' equal start and end times, HistoryID 0000000041 qualifies when the current ID is
        ' 0000000042.
        sb.AppendLine("    < @currentKey")
        sb.AppendLine("    )")
        sb.AppendLine("ORDER BY")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        ' Descending order puts the closest earlier row first, so TOP 1 selects it.
        sb.AppendLine("DESC")
        sb.AppendLine("SELECT")
        sb.AppendLine("  @prevHistoryId AS prevHistoryId")


        ' A NULL @prevHistoryId, which comes back as DBNull, becomes Nothing.
        Dim obj = ADO.ExecuteScalar(sb.ToString, tx)
        If IsDBNull(obj) Then
            Return Nothing
        Else
            Dim statusHistoryId As Integer = Integer.Parse(obj.ToString())
            Dim history As New StatusHistory(statusHistoryId, tx)
            Return history
        End If
    End Function

    ''' <summary>Transaction外の場合のコンストラクタは使用できない</summary>
    Public Shared Function GetCurrentStatusHistoryIdByPeriodicCheckId(ByVal periodicCheckId As Long, ByVal tx As SqlTransaction) As StatusHistory
        ' Same as the maintenance lookup, but finds the history row by PeriodicCheckID, then loads
        ' it through the transaction constructor.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendFormat("DECLARE @PeriodicCheckID int = {0}", periodicCheckId)
        sb.AppendLine("SELECT")
        sb.AppendLine("    sh.HistoryID")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.PeriodicCheckID = @PeriodicCheckID")

        Dim obj = ADO.ExecuteScalar(sb.ToString, tx)
        ' No match, whether it arrives as a null reference or as DBNull, returns Nothing.
        If IsNothing(obj) OrElse IsDBNull(obj) Then
            Return Nothing
        Else
            Dim statusHistoryId As Integer = Integer.Parse(obj.ToString())
            Dim history As New StatusHistory(statusHistoryId, tx)
            Return history
        End If
    End Function

    ''' <summary>Transaction外の場合のコンストラクタは使用できない</summary>
    Public Shared Function GetNextStatusHistoryIdByPeriodicCheckId(ByVal periodicCheckId As Long, ByVal tx As SqlTransaction) As StatusHistory
        ' Successor lookup whose current row is chosen by PeriodicCheckID. From that point on it
        ' uses the same ordering key and TOP 1 ascending search as the maintenance version.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendFormat("DECLARE @PeriodicCheckID int = {0}", periodicCheckId).AppendLine()
        sb.AppendLine("DECLARE @EquipCode varchar(17)")
        sb.AppendLine("DECLARE @currentHistoryId int")
        sb.AppendLine("DECLARE @nextHistoryId int")
        sb.AppendLine("DECLARE @prevHistoryId int")
        sb.AppendLine("DECLARE @currentEndDate datetime")
        sb.AppendLine("DECLARE @nextEndDate datetime")
        sb.AppendLine("DECLARE @prevEndDate datetime")
        sb.AppendLine("DECLARE @currentStartDate datetime")
        sb.AppendLine("DECLARE @nextStartDate datetime")
        sb.AppendLine("DECLARE @prevStartDate datetime")
        sb.AppendLine("DECLARE @currentKey varchar(100)")
        sb.AppendLine("DECLARE @nextKey varchar(100)")
        sb.AppendLine("DECLARE @prevKey varchar(100)")
        sb.AppendLine("SELECT")
        sb.AppendLine("    @currentHistoryId = sh.HistoryID")
        sb.AppendLine("  , @currentStartDate = sh.DateOfStart")
        sb.AppendLine("  , @currentEndDate = sh.DateOfEnd")
        sb.AppendLine("  , @EquipCode = sh.EquipCode")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        ' This WHERE clause is the only part that differs from the maintenance version. The
        ' matched row supplies the equipment code and the current key.
        sb.AppendLine("    sh.PeriodicCheckID = @PeriodicCheckID")
        sb.AppendLine("SELECT @currentKey =")
        sb.AppendLine("  CONVERT(varchar, @currentStartDate, 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, @currentStartDate, 114) + '|'")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 114) + '|'")
        sb.AppendLine("+ RIGHT('0000000000' + CAST(@currentHistoryId AS varchar), 10)")
        sb.AppendLine("SELECT top 1")
        sb.AppendLine("    @nextHistoryId = sh.HistoryID")
        sb.AppendLine("	, @nextStartDate = sh.DateOfStart")
        sb.AppendLine("	, @nextEndDate = sh.DateOfEnd")
        sb.AppendLine("    , @nextKey =")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    (sh.EquipCode = @EquipCode)")
        sb.AppendLine("  AND (")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("    > @currentKey")
        sb.AppendLine("    )")
        sb.AppendLine("ORDER BY")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("	ASC")
        sb.AppendLine("SELECT")
        sb.AppendLine("  @nextHistoryId AS nextHistoryId")


        ' The scalar is @nextHistoryId. DBNull means either no row for this PeriodicCheckID or no
        ' later row for the equipment.
        Dim obj = ADO.ExecuteScalar(sb.ToString, tx)
        If IsDBNull(obj) Then
            Return Nothing
        Else
            Dim statusHistoryId As Integer = Integer.Parse(obj.ToString())
            Dim history As New StatusHistory(statusHistoryId, tx)
            Return history
        End If
    End Function

    ''' <summary>Transaction外の場合のコンストラクタは使用できない</summary>
    Public Shared Function GetPrevStatusHistoryIdByPeriodicCheckId(ByVal periodicCheckId As Long, ByVal tx As SqlTransaction) As StatusHistory
        ' Predecessor lookup whose current row is chosen by PeriodicCheckID. It uses the same key
        ' as the other lookups, with a less-than filter and descending order.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendFormat("DECLARE @PeriodicCheckID int = {0}", periodicCheckId).AppendLine()
        sb.AppendLine("DECLARE @EquipCode varchar(17)")
        sb.AppendLine("DECLARE @currentHistoryId int")
        sb.AppendLine("DECLARE @nextHistoryId int")
        sb.AppendLine("DECLARE @prevHistoryId int")
        sb.AppendLine("DECLARE @currentEndDate datetime")
        sb.AppendLine("DECLARE @nextEndDate datetime")
        sb.AppendLine("DECLARE @prevEndDate datetime")
        sb.AppendLine("DECLARE @currentStartDate datetime")
        sb.AppendLine("DECLARE @nextStartDate datetime")
        sb.AppendLine("DECLARE @prevStartDate datetime")
        sb.AppendLine("DECLARE @currentKey varchar(100)")
        sb.AppendLine("DECLARE @nextKey varchar(100)")
        sb.AppendLine("DECLARE @prevKey varchar(100)")
        sb.AppendLine("SELECT")
        sb.AppendLine("    @currentHistoryId = sh.HistoryID")
        sb.AppendLine("  , @currentStartDate = sh.DateOfStart")
        sb.AppendLine("  , @currentEndDate = sh.DateOfEnd")
        sb.AppendLine("  , @EquipCode = sh.EquipCode")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.PeriodicCheckID = @PeriodicCheckID")
        sb.AppendLine("SELECT @currentKey =")
        sb.AppendLine("  CONVERT(varchar, @currentStartDate, 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, @currentStartDate, 114) + '|'")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 111) + ' '")
        sb.AppendLine("+ CONVERT(varchar, ISNULL(@currentEndDate, '9999/12/31'), 114) + '|'")
        sb.AppendLine("+ RIGHT('0000000000' + CAST(@currentHistoryId AS varchar), 10)")
        sb.AppendLine("SELECT top 1")
        sb.AppendLine("    @prevHistoryId = sh.HistoryID")
        sb.AppendLine("	, @prevStartDate = sh.DateOfStart")
        sb.AppendLine("	, @prevEndDate = sh.DateOfEnd")
        sb.AppendLine("    , @prevKey =")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    (sh.EquipCode = @EquipCode)")
        sb.AppendLine("  AND (")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        ' Only rows that sort strictly before the current row qualify, so the row itself is
        ' excluded.
        sb.AppendLine("    < @currentKey")
        sb.AppendLine("    )")
        sb.AppendLine("ORDER BY")
        sb.AppendLine("      CONVERT(varchar, sh.DateOfStart, 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, sh.DateOfStart, 114) + '|'")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 111) + ' '")
        sb.AppendLine("    + CONVERT(varchar, ISNULL(sh.DateOfEnd, '9999/12/31'), 114) + '|'")
        sb.AppendLine("    + RIGHT('0000000000' + CAST(sh.HistoryID AS varchar), 10)")
        sb.AppendLine("DESC")
        sb.AppendLine("SELECT")
        sb.AppendLine("  @prevHistoryId AS prevHistoryId")


        ' The scalar is @prevHistoryId. It is DBNull when the row is the earliest one for its
        ' equipment, or when no row has this PeriodicCheckID.
        Dim obj = ADO.ExecuteScalar(sb.ToString, tx)
        If IsDBNull(obj) Then
            Return Nothing
        Else
            Dim statusHistoryId As Integer = Integer.Parse(obj.ToString())
            Dim history As New StatusHistory(statusHistoryId, tx)
            Return history
        End If
    End Function

    ''' <summary>
    ''' 設備の現在の状態を返す
    ''' </summary>
    ''' <param name="equipNo">機番</param>
    ''' <param name="tx">トランザクション</param>
    ''' <returns>状態</returns>
    Public Shared Function GetCurrentStatusHistory(ByVal equipNo As String, ByVal tx As SqlTransaction) As StatusHistory

        ' Picks the latest history row for the equipment and loads it. This query sorts on the
        ' stored values directly rather than on the text key used by the neighbour lookups.
        Dim sb As New StringBuilder()
        sb.Length = 0
        sb.AppendLine("SELECT top 1")
        sb.AppendLine("    sh.HistoryID")
        sb.AppendLine("FROM")
        sb.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        sb.AppendLine("WHERE")
        sb.AppendLine("    sh.EquipCode = @EquipCode")
        sb.AppendLine("ORDER BY")
        ' The latest start time comes first.
        sb.AppendLine("    sh.DateOfStart DESC")
        ' When start times tie, a row with no end date ranks as the latest, because it is treated
        ' as ending at the far-future value.
        sb.AppendLine("  , ISNULL(sh.DateOfEnd, '9999/12/31') DESC")
        sb.AppendLine("  , sh.HistoryID DESC")

        Using cmd As New SqlCommand(sb.ToString())
            ' The equipment number is passed as a real command parameter, not written into the SQL
            ' text.
            cmd.Parameters.AddWithValue("@EquipCode", equipNo)
            ' The scalar HistoryID is converted to Long and handed to the loading constructor on
            ' the same transaction.
            Dim statusHistoryId As Long = CType(ADO.ExecuteScalar(cmd, tx), Long)
            Return New StatusHistory(statusHistoryId, tx)
        End Using

    End Function

End Class

End Namespace

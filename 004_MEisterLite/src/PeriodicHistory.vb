' Holds one periodic-inspection history record for a piece of equipment and loads it from the
' database by its ID. The loading constructor calls Init to set sentinel values and runs a
' single-row SELECT that joins T_PeriodicCheck with the inspection master and the user master. It
' copies the first row into the private fields, fills the equipment object through
' ADO.GetData2Class, and then looks up the linked T_StatusHistory ID. When no row comes back, the
' instance keeps the Init values, with ID -1. The properties are plain wrappers over the private
' fields, except 管理No, whose setter also reloads the equipment object.
Option Explicit On

Imports System.Text
Imports System.Data.SqlClient
Imports GlobalDefinitions.Definitions

Public Class PeriodicHistory
    ''' <summary>
    ''' Holds the return code of the latest ADO.GetData2Class call made by the 管理No setter or the
    ''' loading constructor.
    ''' </summary>
    Private intRet As Integer

#Region "プロパティ"
    Public Property AddNew As Boolean
        Get
            Return _AddNew
        End Get
        Set(value As Boolean)
            _AddNew = value
        End Set
    End Property
    Public Property 定期点検履歴ID As Long
        Get
            Return _PeriodicHistoryID
        End Get
        Set(value As Long)
            _PeriodicHistoryID = value
        End Set
    End Property
    ''' <summary>
    ''' Setting a non-empty number stores it and at once builds a new MEMachine filled by
    ''' ADO.GetData2Class, so 機器情報 follows the last number set this way. An empty string clears 機器情報
    ''' to Nothing. This lookup passes no transaction.
    ''' </summary>
    Public Property 管理No As String
        Set(value As String)
            _EquipNo = value
            If value.Length > 0 Then
                _cMEM = New MEMachine
                ' The getter returns _EquipNo, which was assigned just above, so this passes the
                ' new number.
                intRet = ADO.GetData2Class(管理No, _cMEM, クラス名.MEMachine)
            Else
                _cMEM = Nothing
            End If
        End Set
        Get
            Return _EquipNo
        End Get
    End Property
    ''' <summary>
    ''' Filled either by the 管理No setter or by the loading constructor; it is Nothing after Init or
    ''' after an empty 管理No.
    ''' </summary>
    Public ReadOnly Property 機器情報 As MEMachine
        Get
            Return _cMEM
        End Get
    End Property

    Public Property 点検開始日 As Date
        Get
            Return _DateOfCheckStart
        End Get
        Set(value As Date)
            _DateOfCheckStart = value
        End Set
    End Property
    Public Property 点検終了日 As Date
        Get
            Return _DateOfCheckEnd
        End Get
        Set(value As Date)
            _DateOfCheckEnd = value
        End Set
    End Property
    Public Property 点検完了フラグ As Boolean
        Get
            Return _Finished
        End Get
        Set(value As Boolean)
            _Finished = value
        End Set
    End Property

    Public Property 定期点検コード As Integer
        Get
            Return _PeriodicCheckCode
        End Get
        Set(value As Integer)
            _PeriodicCheckCode = value
        End Set
    End Property
    Public Property 定期点検名 As String
        Get
            Return _PeriodicCheckName
        End Get
        Set(value As String)
            _PeriodicCheckName = value
        End Set
    End Property
    Public Property 予定されていた点検年月日 As Date
        Get
            Return _DateOfScheduled
        End Get
        Set(value As Date)
            _DateOfScheduled = value
        End Set
    End Property
    Public Property 次回点検年月日 As Date
        Get
            Return _DateOfNextCheck
        End Get
        Set(value As Date)
            _DateOfNextCheck = value
        End Set
    End Property
    Public Property 点検時運転時間 As Long
        Get
            Return _OperationTime
        End Get
        Set(value As Long)
            _OperationTime = value
        End Set
    End Property
    Public Property 購入後点検未実施フラグ As Boolean
        Get
            Return _NotCheckedF
        End Get
        Set(value As Boolean)
            _NotCheckedF = value
        End Set
    End Property
    Public Property 登録者ユーザコード As Integer
        Get
            Return _UserCode
        End Get
        Set(value As Integer)
            _UserCode = value
        End Set
    End Property
    Public Property 登録者ユーザ名 As String
        Get
            Return _UserName
        End Get
        Set(value As String)
            _UserName = value
        End Set
    End Property
    Public Property 登録者ログイン名 As String
        Get
            Return _LoginName
        End Get
        Set(value As String)
            _LoginName = value
        End Set
    End Property
    Public Property 定期点検履歴備考 As String
        Get
            Return _Memo
        End Get
        Set(value As String)
            _Memo = value
        End Set
    End Property
    Public Property 定期点検区分ID As Integer
        Get
            Return _MemoID
        End Get
        Set(value As Integer)
            _MemoID = value
        End Set
    End Property
    Public Property 保守費用 As Double
        Get
            Return _Cost
        End Get
        Set(value As Double)
            _Cost = value
        End Set
    End Property
    ''' <summary>
    ''' Declared Friend, so only code in the same assembly can read or set the evaluation.
    ''' </summary>
    Friend Property 評価 As enmEvaluation
        Get
            Return _Evaluation
        End Get
        Set(value As enmEvaluation)
            _Evaluation = value
        End Set
    End Property
    Public Property データ登録日 As Date
        Get
            Return _DateOfRegister
        End Get
        Set(value As Date)
            _DateOfRegister = value
        End Set
    End Property
    Public Property データ更新日 As Date
        Get
            Return _DateOfUpdate
        End Get
        Set(value As Date)
            _DateOfUpdate = value
        End Set
    End Property
    Public Property 使用部品 As String
        Get
            Return _Parts
        End Get
        Set(value As String)
            _Parts = value
        End Set
    End Property
#End Region

#Region "Privateメンバー"
    Private _AddNew As Boolean
    Private _PeriodicHistoryID As Long
    Private _EquipNo As String
    Private _cMEM As MEMachine
    Private _DateOfCheckStart As Date
    Private _DateOfCheckEnd As Date
    Private _Finished As Boolean
    Private _PeriodicCheckCode As Integer
    Private _PeriodicCheckName As String
    Private _DateOfScheduled As Date
    Private _DateOfNextCheck As Date
    Private _OperationTime As Long
    Private _NotCheckedF As Boolean
    Private _UserCode As Integer
    Private _UserName As String
    Private _LoginName As String
    Private _Memo As String
    Private _MemoID As Integer
    Private _Cost As Double
    Private _Evaluation As enmEvaluation
    Private _DateOfRegister As Date
    Private _DateOfUpdate As Date
    Private _Parts As String
    ''' <summary>
    ''' Has no property; it is set only by Init and by the loading constructor through
    ''' GetStatusHistoryId.
    ''' </summary>
    Private _StatusHistoryId As Long
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Resets the fields to sentinels: -1 for IDs and codes, -99 for _MemoID, empty strings for
    ''' text, and Nothing for dates, which gives the default Date value, equal to Date.MinValue.
    ''' _Finished is not touched here. The loading constructor runs this first, so a missing row
    ''' leaves these values in place.
    ''' </summary>
    Public Sub Init()
        _AddNew = False
        _PeriodicHistoryID = -1
        _EquipNo = ""
        _cMEM = Nothing
        _DateOfCheckStart = Nothing
        _DateOfCheckEnd = Nothing
        _PeriodicCheckCode = -1
        _PeriodicCheckName = ""
        _DateOfScheduled = Nothing
        _DateOfNextCheck = Nothing
        _OperationTime = 0
        _NotCheckedF = False
        _UserCode = -1
        _UserName = ""
        _LoginName = ""
        _Memo = ""
        _MemoID = -99
        _Cost = 0
        _Evaluation = enmEvaluation.None
        _DateOfRegister = Nothing
        _DateOfUpdate = Nothing
        _Parts = ""
        _StatusHistoryId = -1
    End Sub

    ''' <summary>
    ''' Does not call Init, so the fields stay at their type defaults; for example, the ID starts at
    ''' 0 rather than -1.
    ''' </summary>
    Public Sub New()

    End Sub

    '=========================================================
    ' 定期点検IDより定期点検履歴情報を取得します。
    '=========================================================
    Public Sub New(ByVal periodicCheckId As Long)
        ' Passes a Nothing transaction, so the record and equipment reads in the two-argument
        ' constructor run outside any caller transaction.
        Me.New(periodicCheckId, Nothing)
    End Sub

    '=========================================================
    ' 定期点検IDより定期点検履歴情報を取得します。
    '=========================================================
    ''' <summary>定期点検履歴情報を取得します。
    ''' </summary>
    ''' <param name="periodicCheckId">定期点検ID</param>
    ''' <param name="tx">トランザクション</param>
    Public Sub New(ByVal periodicCheckId As Long, tx As SqlTransaction)
        Init()

        Dim dt As DataTable = GetData(periodicCheckId, tx)
        ' An unknown ID ends construction here. So does a row whose inspection code or user code
        ' has no master row, because both joins are INNER. The object keeps its Init values.
        If IsNothing(dt) OrElse dt.Rows.Count = 0 Then
            Return
        End If

        ' The WHERE clause filters on the ID, and only the first row is read.
        Dim dr As DataRow = dt.Rows(0)

        AddNew = False
        _PeriodicHistoryID = periodicCheckId
        ' EquipCode, DateOfCheckStart, PeriodicCheckCode, PeriodicCheckName, OperationTime,
        ' UserCode, UserName and LoginName are converted directly, so a DBNull in any of them
        ' raises InvalidCastException. The remaining columns go through the DBNull2Zero helpers.
        _EquipNo = CStr(dr("EquipCode"))
        ' Loads the equipment record for the code just read into _cMEM, using the same transaction
        ' as the main read.
        intRet = ADO.GetData2Class(_EquipNo, _cMEM, クラス名.MEMachine, tx)
        _DateOfCheckStart = CDate(dr("DateOfCheckStart"))
        _DateOfCheckEnd = DBNull2ZeroDt(dr("DateOfCheckEnd"))
        _PeriodicCheckCode = CInt(dr("PeriodicCheckCode"))
        _PeriodicCheckName = CStr(dr("PeriodicCheckName"))
        _DateOfNextCheck = DBNull2ZeroDt(dr("DateOfNextCheck"))
        _OperationTime = CLng(dr("OperationTime"))
        _UserCode = CInt(dr("UserCode"))
        _UserName = CStr(dr("UserName"))
        _LoginName = CStr(dr("LoginName"))
        _Memo = DBNull2ZeroStr(dr("Memo"))
        _MemoID = DBNull2ZeroInt(dr("MemoID"))
        _Cost = DBNull2ZeroInt(dr("Cost"))
        ' The integer from the Evaluation column is assigned straight to the enmEvaluation field.
        _Evaluation = DBNull2ZeroInt(dr("Evaluation"))
        _DateOfRegister = DBNull2ZeroDt(dr("DateOfRegister"))
        _DateOfUpdate = DBNull2ZeroDt(dr("DateOfUpdate"))
        ' Must come after _PeriodicHistoryID is assigned, because GetStatusHistoryId uses that
        ' field as its query parameter.
        _StatusHistoryId = GetStatusHistoryId()
    End Sub

    ''' <summary>
    ''' Returns the HistoryID of the T_StatusHistory row linked to this inspection. It takes the
    ''' scalar result from ADO.ExecuteScalar, converts it with CLng, and runs under the GdbTX
    ''' transaction.
    ''' </summary>
    Private Function GetStatusHistoryId() As Long
        Dim selectCommandText As New StringBuilder()
        selectCommandText.AppendLine("SELECT")
        selectCommandText.AppendLine("    sh.HistoryID")
        selectCommandText.AppendLine("FROM")
        selectCommandText.AppendLine("    T_StatusHistory sh WITH (NOLOCK)")
        selectCommandText.AppendLine("WHERE")
        selectCommandText.AppendLine("    sh.PeriodicCheckID = @PeriodicCheckID")

        ' Using disposes the command after the scalar has been read and converted; a Return inside
        ' Using still disposes it.
        Using command As New SqlCommand(selectCommandText.ToString())
            command.Parameters.AddWithValue("@PeriodicCheckID", _PeriodicHistoryID)

            Return CLng(ADO.ExecuteScalar(command, GdbTX))
        End Using
    End Function

    Private Function GetData(ByVal periodicCheckId As Long, tx As SqlTransaction) As DataTable
        Using cmd As New SqlCommand(GetSelectCommandText())
            cmd.Parameters.AddWithValue("@PeriodicCheckID", periodicCheckId)
            Return ADO.GetDataTable(cmd, tx)
        End Using
    End Function

    ''' <summary>定期点検履歴一覧を取得するためのSELECT文を返します。
    ''' </summary>
    Private Function GetSelectCommandText() As String
        ' Besides the T_PeriodicCheck columns, the query returns the inspection name and the
        ' registrant's user name and login name from the master tables. WITH (NOLOCK) reads
        ' without shared locks, so uncommitted rows from other transactions can appear.
        Dim selectCommandText As New StringBuilder()
        selectCommandText.AppendLine("SELECT")
        selectCommandText.AppendLine("  pc.PeriodicCheckID")
        selectCommandText.AppendLine(", pc.EquipCode")
        selectCommandText.AppendLine(", pc.PeriodicCheckCode")
        selectCommandText.AppendLine(", mp.PeriodicCheckName")
        selectCommandText.AppendLine(", pc.DateOfCheckStart")
        selectCommandText.AppendLine(", pc.DateOfCheckEnd")
        selectCommandText.AppendLine(", pc.DateOfNextCheck")
        selectCommandText.AppendLine(", pc.UserCode")
        selectCommandText.AppendLine(", mu.UserName")
        selectCommandText.AppendLine(", mu.LoginName")
        selectCommandText.AppendLine(", pc.OperationTime")
        selectCommandText.AppendLine(", pc.Memo")
        selectCommandText.AppendLine(", pc.MemoID")
        selectCommandText.AppendLine(", pc.Cost")
        selectCommandText.AppendLine(", pc.Evaluation")
        selectCommandText.AppendLine(", pc.DateOfRegister")
        selectCommandText.AppendLine(", pc.DateOfUpdate")
        selectCommandText.AppendLine("FROM")
        selectCommandText.AppendLine("  T_PeriodicCheck pc WITH (NOLOCK)")
        selectCommandText.AppendLine("  INNER JOIN M_PeriodicCheck mp WITH (NOLOCK) ON mp.PeriodicCheckCode = pc.PeriodicCheckCode")
        selectCommandText.AppendLine("  INNER JOIN M_User mu WITH (NOLOCK) ON mu.UserCode = pc.UserCode")
        selectCommandText.AppendLine("WHERE")
        selectCommandText.AppendLine("  pc.PeriodicCheckID = @PeriodicCheckID")

        Return selectCommandText.ToString()
    End Function
#End Region
End Class

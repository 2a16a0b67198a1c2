' Gathers the inspection state of one device. It holds the purchase date, a not-yet-checked flag
' and two interval values, A and B, each with a flag choosing whether it applies. It also holds
' the current operating time, the operating time at the last check, the last and next check dates,
' and an alert level. PeriodicCheckBIntervals_Get builds four parallel arrays: division ID,
' division name, last date and next date. Slot 0 is filled from DateOfLastCheck and
' DateOfNextCheck, and each interval row stored for the device adds one slot. EquipNo and both
' dates must be set before that call. Init leaves the arrays Nothing until it runs.
Imports GlobalDefinitions.Definitions

Public Class PeriodicCheckInfo

    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property
    Private _EquipNo As String

    Public Property DateOfPurchase() As Date
        Get
            Return _DateOfPurchase
        End Get
        Set(ByVal value As Date)
            _DateOfPurchase = value
        End Set
    End Property
    Private _DateOfPurchase As Date


    ''' <summary>
    ''' 点検未実施フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property StillNotChecked() As Boolean
        Get
            Return _StillNotChecked
        End Get
        Set(ByVal value As Boolean)
            _StillNotChecked = value
        End Set
    End Property
    Private _StillNotChecked As Boolean


    ''' <summary>
    ''' 定期点検間隔A
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Interval_PeriodicCheckA() As Long
        Get
            Return _Interval_PeriodicCheckA
        End Get
        Set(ByVal value As Long)
            _Interval_PeriodicCheckA = value
        End Set
    End Property
    Private _Interval_PeriodicCheckA As Long


    ''' <summary>
    ''' 定期点検間隔B
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Interval_PeriodicCheckB() As Long
        Get
            ' Interval B is exposed as Long but stored as Integer. The getter widens without loss.
            Return CLng(_Interval_PeriodicCheckB)
        End Get
        Set(ByVal value As Long)
            ' CInt throws OverflowException for values outside Int32 range. For example, assigning
            ' 3,000,000,000 fails here instead of being stored.
            _Interval_PeriodicCheckB = CInt(value)
        End Set
    End Property
    Private _Interval_PeriodicCheckB As Integer

    Public Property IsCheckA As Boolean

    Public Property IsCheckB As Boolean

    Public Property CurrentOperatingTime() As Long
        Get
            Return _CurrentOperatingTime
        End Get
        Set(ByVal value As Long)
            _CurrentOperatingTime = value
        End Set
    End Property
    Private _CurrentOperatingTime As Long


    ''' <summary>
    ''' 前回点検実施時の稼動時間
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LastCheckedOperatingTime() As Long
        Get
            Return _LastCheckedOperatingTime
        End Get
        Set(ByVal value As Long)
            _LastCheckedOperatingTime = value
        End Set
    End Property
    Private _LastCheckedOperatingTime As Long

    ''' <summary>
    ''' 前回点検実施日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DateOfLastCheck() As Date
        Get
            Return _DateOfLastCheck
        End Get
        Set(ByVal value As Date)
            _DateOfLastCheck = value
        End Set
    End Property
    Private _DateOfLastCheck As Date

    ''' <summary>
    ''' 次回点検予定日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DateOfNextCheck() As Date
        Get
            Return _DateOfNextCheck
        End Get
        Set(ByVal value As Date)
            _DateOfNextCheck = value
        End Set
    End Property
    Private _DateOfNextCheck As Date


    ''' <summary>
    ''' アラート表示情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property Alert() As enm点検アラート
        Get
            Return _Alert
        End Get
        Set(ByVal value As enm点検アラート)
            _Alert = value
        End Set
    End Property
    Private _Alert As enm点検アラート

    ''' <summary>
    ''' MemoID, MemoDivision, DateOfLastCheckB and DateOfNextCheckB are auto-properties.
    ''' PeriodicCheckBIntervals_Get fills their implicit backing fields (_MemoID and so on)
    ''' directly. The same index in all four arrays describes the same division.
    ''' </summary>
    Public Property MemoID() As Integer()

    Public Property MemoDivision() As String()
    Public Property DateOfLastCheckB() As Date()
    Public Property DateOfNextCheckB() As Date()


    Public Sub Init()
        EquipNo = ""
        DateOfPurchase = Date.MinValue
        StillNotChecked = False
        Interval_PeriodicCheckA = 0
        Interval_PeriodicCheckB = 0
        IsCheckA = False
        IsCheckB = False
        CurrentOperatingTime = 0
        LastCheckedOperatingTime = 0
        DateOfLastCheck = Date.MinValue
        DateOfNextCheck = Date.MinValue
        Alert = enm点検アラート.INI
        ' Setting the arrays to Nothing means any index into them fails until
        ' PeriodicCheckBIntervals_Get has run.
        MemoID = Nothing
        MemoDivision = Nothing
        DateOfLastCheckB = Nothing
        DateOfNextCheckB = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the four arrays from scratch on each call, discarding earlier contents.
    ''' </summary>
    Public Sub PeriodicCheckBIntervals_Get()
        ReDim _MemoID(0)
        ReDim _MemoDivision(0)
        ReDim _DateOfLastCheckB(0)
        ReDim _DateOfNextCheckB(0)

        ' Slot 0 is always the in-house routine check with ID 0, using the device's own last and
        ' next dates. It exists even when the query returns no rows, leaving arrays of length 1.
        _MemoID(0) = 0
        _MemoDivision(0) = "院内での定期点検"

        _DateOfLastCheckB(0) = _DateOfLastCheck
        _DateOfNextCheckB(0) = _DateOfNextCheck

        Dim dsMaint As New DataSet
        Dim Res As Integer
        Dim p As PeriodicCheckIntervalMasterInfo
        p.Mode = GlobalDefinitions.Definitions.enmPeriodicCheckIntervalMaster.管理Noにより選択
        p.Code = _EquipNo

        ' Loads the interval rows for this device into dsMaint, selected by its equipment number.
        Res = ADO.GetDatasetFromSPWithParams(dsMaint, enmStoredProcWithParams.定期点検間隔_SelectByCode, p)
        If dsMaint.Tables(0).Rows.Count > 0 Then
            For i = 0 To dsMaint.Tables(0).Rows.Count - 1
                ' Each row grows every array by one with ReDim Preserve, so row i lands in slot i
                ' + 1. With three rows, each array ends with four elements: slot 0 for the
                ' in-house check and slots 1–3 for the rows in result order.
                ReDim Preserve _MemoID(i + 1)
                ReDim Preserve _MemoDivision(i + 1)
                ReDim Preserve _DateOfLastCheckB(i + 1)
                ReDim Preserve _DateOfNextCheckB(i + 1)
                _MemoID(i + 1) = dsMaint.Tables(0).Rows(i)("MemoID")
                ' The division name comes from a separate master lookup for each row, keyed by
                ' that row's MemoID.
                _MemoDivision(i + 1) = ADO.GetNameByKey(dsMaint.Tables(0).Rows(i)("MemoID"), enmマスタ.点検区分マスタ)
                ' A DBNull date becomes Date.MinValue, so callers find a division never checked,
                ' or with no next check scheduled, by testing for MinValue.
                If Not IsDBNull(dsMaint.Tables(0).Rows(i)("DateOfLastChecked")) Then
                    _DateOfLastCheckB(i + 1) = dsMaint.Tables(0).Rows(i)("DateOfLastChecked")
                Else
                    _DateOfLastCheckB(i + 1) = Date.MinValue
                End If

                If Not IsDBNull(dsMaint.Tables(0).Rows(i)("DateOfNextCheck")) Then
                    _DateOfNextCheckB(i + 1) = dsMaint.Tables(0).Rows(i)("DateOfNextCheck")
                Else
                    _DateOfNextCheckB(i + 1) = Date.MinValue
                End If

            Next
        End If
        ' The dataset is disposed only after every row's values have been copied into the arrays.
        If Not IsNothing(dsMaint) Then
            dsMaint.Dispose()
            dsMaint = Nothing
        End If

    End Sub


End Class

''' <summary>
''' Holds one inspection-interval entry for a device. It carries the equipment number, purchase
''' date, division ID and name, interval length, last check date, scheduled date, next check date,
''' and the start and end dates of the check. Init is the only logic and writes the backing fields
''' directly. Every date goes to Date.MinValue, the texts to empty and the interval to 0.
''' </summary>
Public Class PeriodicCheckInterval

    Public Property 管理No() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property
    Private _EquipNo As String


    Public Property 購入年月日() As Date
        Get
            Return _DateOfBought
        End Get
        Set(ByVal value As Date)
            _DateOfBought = value
        End Set
    End Property
    Private _DateOfBought As Date


    ''' <summary>
    ''' Division ID is the one member Init does not set to an empty, zero or negative value. A reset
    ''' instance already refers to division 1, so a test for "no division chosen" cannot rely on
    ''' this field.
    ''' </summary>
    Public Property 定期点検区分ID() As Integer
        Get
            Return _MemoID
        End Get
        Set(ByVal value As Integer)
            _MemoID = value
        End Set
    End Property
    Private _MemoID As Integer


    Public Property 定期点検区分名() As String
        Get
            Return _PeriodicCheckIntervalMemo
        End Get
        Set(ByVal value As String)
            _PeriodicCheckIntervalMemo = value
        End Set
    End Property
    Private _PeriodicCheckIntervalMemo As String


    ''' <summary>
    ''' 定期点検間隔
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 定期点検間隔() As Integer
        Get
            Return _Interval
        End Get
        Set(ByVal value As Integer)
            _Interval = value
        End Set
    End Property
    ''' <summary>
    ''' The interval is a plain Integer, and nothing in this class uses it to compute 次回点検予定日. The
    ''' next date is set independently, so a caller changing one must recompute the other itself.
    ''' </summary>
    Private _Interval As Integer

    ''' <summary>
    ''' 前回点検実施日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 前回点検実施日() As Date
        Get
            Return _DateOfLastChecked
        End Get
        Set(ByVal value As Date)
            _DateOfLastChecked = value
        End Set
    End Property
    Private _DateOfLastChecked As Date

    Public Property 予定された点検日() As Date
        Get
            Return _DateOfScheduled
        End Get
        Set(ByVal value As Date)
            _DateOfScheduled = value
        End Set
    End Property
    Private _DateOfScheduled As Date


    ''' <summary>
    ''' 次回点検予定日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 次回点検予定日() As Date
        Get
            Return _DateOfNextCheck
        End Get
        Set(ByVal value As Date)
            _DateOfNextCheck = value
        End Set
    End Property
    Private _DateOfNextCheck As Date

    Public Property 点検開始年月日() As Date
        Get
            Return _DateOfCheckStart
        End Get
        Set(ByVal value As Date)
            _DateOfCheckStart = value
        End Set
    End Property
    Private _DateOfCheckStart As Date

    Public Property 点検終了年月日() As Date
        Get
            Return _DateOfCheckEnd
        End Get
        Set(ByVal value As Date)
            _DateOfCheckEnd = value
        End Set
    End Property
    Private _DateOfCheckEnd As Date


    Public Sub Init()
        _EquipNo = ""
        _DateOfBought = Date.MinValue
        ' Sets division 1 as the reset value, not -1.
        _MemoID = 1
        _PeriodicCheckIntervalMemo = ""
        _Interval = 0
        _DateOfLastChecked = Date.MinValue
        _DateOfScheduled = Date.MinValue
        _DateOfNextCheck = Date.MinValue
        _DateOfCheckStart = Date.MinValue
        _DateOfCheckEnd = Date.MinValue
    End Sub
End Class

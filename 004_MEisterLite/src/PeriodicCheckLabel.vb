' Carries the data printed on one inspection label. That is the history ID, category, equipment
' number, checked and next dates, two hour values, the division, the operator name, the label
' width and whether hours are shown. Setting either date also splits it into read-only year, month
' and day values, so the label can print the parts separately. Init resets everything by writing
' the fields directly and selects the _24mm label width.
Imports GlobalDefinitions.Definitions

Public Class PeriodicCheckLabel

    Public Property HistoryId() As Long
        Get
            Return _HistoryId
        End Get
        Set(ByVal value As Long)
            _HistoryId = value
        End Set
    End Property
    Private _HistoryId As Long

    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal value As String)
            _CategoryCode = value
        End Set
    End Property
    Private _CategoryCode As String


    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property
    Private _EquipNo As String

    ''' <summary>
    ''' This setter is the only place the checked-date parts are refreshed. Writing _DateOfChecked
    ''' directly leaves CheckedYYYY, CheckedMM and CheckedDD unchanged.
    ''' </summary>
    Public Property DateOfChecked() As Date
        Get
            Return _DateOfChecked
        End Get
        Set(ByVal value As Date)
            ' The parts follow the date. Assigning Date.MinValue through the property gives 1, 1,
            ' 1, while Init leaves 0, 0, 0, so a reset label can be told apart from one set to
            ' MinValue.
            _DateOfChecked = value
            _CheckedYYYY = _DateOfChecked.Year
            _CheckedMM = _DateOfChecked.Month
            _CheckedDD = _DateOfChecked.Day
        End Set
    End Property
    Private _DateOfChecked As Date

    Public ReadOnly Property CheckedYYYY() As Integer
        Get
            Return _CheckedYYYY
        End Get
    End Property
    Private _CheckedYYYY As Integer

    Public ReadOnly Property CheckedMM() As Integer
        Get
            Return _CheckedMM
        End Get
    End Property
    Private _CheckedMM As Integer

    Public ReadOnly Property CheckedDD() As Integer
        Get
            Return _CheckedDD
        End Get
    End Property
    Private _CheckedDD As Integer

    ''' <summary>
    ''' CheckedHH, and NextHH below, are not derived from any date. They are set on their own, and
    ''' Init zeroes them.
    ''' </summary>
    Public Property CheckedHH() As Long
        Get
            Return _CheckedHH
        End Get
        Set(ByVal value As Long)
            _CheckedHH = value
        End Set
    End Property
    Private _CheckedHH As Long

    ''' <summary>
    ''' Splits the next-check date into year, month and day exactly as DateOfChecked does.
    ''' </summary>
    Public Property DateOfNextCheck() As Date
        Get
            Return _DateOfNextCheck
        End Get
        Set(ByVal value As Date)
            _DateOfNextCheck = value
            _NextYYYY = _DateOfNextCheck.Year
            _NextMM = _DateOfNextCheck.Month
            _NextDD = _DateOfNextCheck.Day
        End Set
    End Property
    Private _DateOfNextCheck As Date

    Public ReadOnly Property NextYYYY() As Integer
        Get
            Return _NextYYYY
        End Get
    End Property
    Private _NextYYYY As Integer

    Public ReadOnly Property NextMM() As Integer
        Get
            Return _NextMM
        End Get
    End Property
    Private _NextMM As Integer

    Public ReadOnly Property NextDD() As Integer
        Get
            Return _NextDD
        End Get
    End Property
    Private _NextDD As Integer

    Public Property NextHH() As Long
        Get
            Return _NextHH
        End Get
        Set(ByVal value As Long)
            _NextHH = value
        End Set
    End Property
    Private _NextHH As Long

    Public Property CheckDivision() As String
        Get
            Return _CheckDivision
        End Get
        Set(ByVal value As String)
            _CheckDivision = value
        End Set
    End Property
    Private _CheckDivision As String

    Public Property OperatorName() As String
        Get
            Return _OperatorName
        End Get
        Set(ByVal value As String)
            _OperatorName = value
        End Set
    End Property
    Private _OperatorName As String

    ''' <summary>
    ''' The label width is a Friend property of type PTouchLabel, reachable only inside this
    ''' assembly.
    ''' </summary>
    Friend Property LabelWidth() As PTouchLabel
        Get
            Return _LabelWidth
        End Get
        Set(ByVal value As PTouchLabel)
            _LabelWidth = value
        End Set
    End Property
    Private _LabelWidth As PTouchLabel

    Public ShowOperationHours As Boolean


    ''' <summary>
    ''' Init assigns fields so the date setters never run. That is why the parts are 0 instead of
    ''' following Date.MinValue.
    ''' </summary>
    Public Sub Init()
        _HistoryId = -1
        _CategoryCode = ""
        _DateOfChecked = Date.MinValue
        _CheckedYYYY = 0
        _CheckedMM = 0
        _CheckedDD = 0
        _CheckedHH = 0
        _DateOfNextCheck = Date.MinValue
        _NextYYYY = 0
        _NextMM = 0
        _NextDD = 0
        _NextHH = 0
        _CheckDivision = ""
        _OperatorName = ""
        ' Every reset label uses the _24mm width and hides operating hours until the caller
        ' changes them.
        _LabelWidth = PTouchLabel._24mm
        ShowOperationHours = False
    End Sub


End Class

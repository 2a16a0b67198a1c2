' Plain data holders plus one grid subclass. Most classes pair private fields with pass-through
' properties and offer an Init method that resets every field to a sentinel: -1 for numeric codes
' and ids, empty strings for text, and Date.MinValue with zeroed year, month and day parts for
' dates. The two label classes split a date into read-only year, month and day parts whenever the
' date property is set. AttachedFile looks up category names through ADO.GetNameByKey at the
' moment its code array is assigned. CustomMergeflex changes the values the grid's merge logic
' compares, so cells merge only within one 管理No value.
Imports GlobalDefinitions.Definitions

Public Class CategoryCard
    Private _CategoryCode As String
    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal value As String)
            _CategoryCode = value
        End Set
    End Property

    Private _CategoryName As String
    Public Property CategoryName() As String
        Get
            Return _CategoryName
        End Get
        Set(ByVal value As String)
            _CategoryName = value
        End Set
    End Property

    Private _Memo As String
    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal value As String)
            _Memo = value
        End Set
    End Property

    Private _SortOrder As Integer
    Public Property SortOrder() As Integer
        Get
            Return _SortOrder
        End Get
        Set(ByVal value As Integer)
            _SortOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Public field rather than a property; Init clears it to False, and nothing in this class sets
    ''' it to True.
    ''' </summary>
    Public IsAddNew As Boolean = False

    ''' <summary>
    ''' CategoryCode is a String, so the reset sentinel is the text "-1" rather than a number, and
    ''' any test for an unset code has to compare strings.
    ''' </summary>
    Public Sub Init()
        IsAddNew = False
        _CategoryCode = "-1"
        _CategoryName = ""
        _Memo = ""
        _SortOrder = 0
    End Sub
End Class

Public Class AuthorityInfo
    Private _AuthorityCode As Integer
    Public Property AuthorityCode() As Integer
        Get
            Return _AuthorityCode
        End Get
        Set(ByVal value As Integer)
            _AuthorityCode = value
        End Set
    End Property

    Private _Authority As String
    Public Property Authority() As String
        Get
            Return _Authority
        End Get
        Set(ByVal value As String)
            _Authority = value
        End Set
    End Property

    Private _CanRead As Boolean
    Public Property CanRead() As Boolean
        Get
            Return _CanRead
        End Get
        Set(ByVal value As Boolean)
            _CanRead = value
        End Set
    End Property

    Private _CanWrite As Boolean
    Public Property CanWrite() As Boolean
        Get
            Return _CanWrite
        End Get
        Set(ByVal value As Boolean)
            _CanWrite = value
        End Set
    End Property

    Private _IsAdministrator As Boolean
    Public Property IsAdministrator() As Boolean
        Get
            Return _IsAdministrator
        End Get
        Set(ByVal value As Boolean)
            _IsAdministrator = value
        End Set
    End Property


    ''' <summary>
    ''' After Init the object grants no read, write or administrator rights, and its code of -1
    ''' marks it as not yet loaded.
    ''' </summary>
    Public Sub Init()
        _AuthorityCode = -1
        _Authority = ""
        _CanRead = False
        _CanWrite = False
        _IsAdministrator = False
    End Sub
End Class

Public Class CodeNameMemo
    Private _IsAddNew As Boolean
    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNew
        End Get
        Set(ByVal value As Boolean)
            _IsAddNew = value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object, so it accepts any key type; Init sets it to Nothing instead of a sentinel like
    ''' -1, so readers must allow for a missing value.
    ''' </summary>
    Private _Code As Object
    Public Property Code() As Object
        Get
            Return _Code
        End Get
        Set(ByVal value As Object)
            _Code = value
        End Set
    End Property

    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _Memo As String
    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal value As String)
            _Memo = value
        End Set
    End Property

    ''' <summary>
    ''' IsAddNew is reset along with the data here, unlike ClassDivInfo, which has no such flag.
    ''' </summary>
    Public Sub Init()
        _IsAddNew = False
        _Code = Nothing
        _Name = ""
        _Memo = ""
    End Sub

End Class
''' <summary>
''' Exposes public fields with no properties, so nothing runs when they are assigned.
''' </summary>
Public Class ClassDivInfo
    Public クラス分類コード As Integer
    Public クラス分類名 As String
    Public 備考 As String

    Public Sub Init()
        クラス分類コード = -1
        クラス分類名 = ""
        備考 = ""
    End Sub
End Class

Public Class DailyCheckLabel
    Private _HistoryId As Long
    Public Property HistoryId() As Long
        Get
            Return _HistoryId
        End Get
        Set(ByVal value As Long)
            _HistoryId = value
        End Set
    End Property

    Private _CategoryCode As String
    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal value As String)
            _CategoryCode = value
        End Set
    End Property

    Private _EquipNo As String
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property

    Private _DateOfChecked As DateTime
    Public Property DateOfChecked() As DateTime
        Get
            Return _DateOfChecked
        End Get
        Set(ByVal value As DateTime)
            ' Setting the date also copies its Year, Month and Day into the read-only parts as
            ' plain Integers, so a March date gives CheckedMM = 3, not "03".
            _DateOfChecked = value
            _CheckedYYYY = value.Year
            _CheckedMM = value.Month
            _CheckedDD = value.Day
        End Set
    End Property

    ''' <summary>
    ''' Only the DateOfChecked setter and Init write this. Right after Init it holds 0 while
    ''' Date.MinValue has year 1, so the parts and the date disagree until a date is assigned.
    ''' </summary>
    Private _CheckedYYYY As Integer
    Public ReadOnly Property CheckedYYYY() As Integer
        Get
            Return _CheckedYYYY
        End Get
    End Property

    Private _CheckedMM As Integer
    Public ReadOnly Property CheckedMM() As Integer
        Get
            Return _CheckedMM
        End Get
    End Property

    Private _CheckedDD As Integer
    Public ReadOnly Property CheckedDD() As Integer
        Get
            Return _CheckedDD
        End Get
    End Property

    Private _DailyCheckDivision As String
    Public Property DailyCheckDivision() As String
        Get
            Return _DailyCheckDivision
        End Get
        Set(ByVal value As String)
            _DailyCheckDivision = value
        End Set
    End Property

    Private _OperatorName As String
    Public Property OperatorName() As String
        Get
            Return _OperatorName
        End Get
        Set(ByVal value As String)
            _OperatorName = value
        End Set
    End Property

    ''' <summary>
    ''' Friend, so only code in this assembly can change the width; Init defaults it to
    ''' PTouchLabel.W24.
    ''' </summary>
    Private _LabelWidth As PTouchLabel
    Friend Property LabelWidth() As PTouchLabel
        Get
            Return _LabelWidth
        End Get
        Set(ByVal value As PTouchLabel)
            _LabelWidth = value
        End Set
    End Property

    Public Sub Init()
        ' -1 marks a label not yet tied to a history record.
        _HistoryId = -1
        _CategoryCode = ""
        _EquipNo = ""
        _DateOfChecked = Date.MinValue
        _CheckedYYYY = 0
        _CheckedMM = 0
        _CheckedDD = 0
        _DailyCheckDivision = ""
        _OperatorName = ""
        _LabelWidth = PTouchLabel.W24
    End Sub
End Class

Public Class AbandonmentLabel
    Private _CategoryCode As String
    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal value As String)
            _CategoryCode = value
        End Set
    End Property

    Private _EquipNo As String
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property

    Private _DateOfAbandoned As DateTime
    Public Property DateOfAbandoned() As DateTime
        Get
            Return _DateOfAbandoned
        End Get
        Set(ByVal value As DateTime)
            ' Same split as DailyCheckLabel: the parts follow the date only when it is set through
            ' this property.
            _DateOfAbandoned = value
            _AbandonedYYYY = value.Year
            _AbandonedMM = value.Month
            _AbandonedDD = value.Day
        End Set
    End Property

    Private _AbandonedYYYY As Integer
    Public ReadOnly Property AbandonedYYYY() As Integer
        Get
            Return _AbandonedYYYY
        End Get
    End Property

    Private _AbandonedMM As Integer
    Public ReadOnly Property AbandonedMM() As Integer
        Get
            Return _AbandonedMM
        End Get
    End Property

    Private _AbandonedDD As Integer
    Public ReadOnly Property AbandonedDD() As Integer
        Get
            Return _AbandonedDD
        End Get
    End Property

    Private _AbandonmentReason As String
    Public Property AbandonmentReason() As String
        Get
            Return _AbandonmentReason
        End Get
        Set(ByVal value As String)
            _AbandonmentReason = value
        End Set
    End Property

    Private _OperatorName As String
    Public Property OperatorName() As String
        Get
            Return _OperatorName
        End Get
        Set(ByVal value As String)
            _OperatorName = value
        End Set
    End Property

    Private _LabelWidth As PTouchLabel
    Friend Property LabelWidth() As PTouchLabel
        Get
            Return _LabelWidth
        End Get
        Set(ByVal value As PTouchLabel)
            _LabelWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Friend here, while DailyCheckLabel exposes its HistoryId as Public.
    ''' </summary>
    Private _HistoryId As Long
    Friend Property HistoryId() As Long
        Get
            Return _HistoryId
        End Get
        Set(ByVal value As Long)
            _HistoryId = value
        End Set
    End Property

    Public Sub Init()
        _CategoryCode = ""
        _EquipNo = ""
        _DateOfAbandoned = Date.MinValue
        _AbandonedYYYY = 0
        _AbandonedMM = 0
        _AbandonedDD = 0
        _AbandonmentReason = ""
        _OperatorName = ""
        _LabelWidth = PTouchLabel.W24
        ' HistoryId resets to -1, as in DailyCheckLabel.
        _HistoryId = -1
    End Sub
End Class

Public Class clsMemoNote

	Private _Name As String
	Public Property Name() As String
		Get
			Return _Name
		End Get
		Set
			_Name = Value
		End Set
	End Property

	Private _PositionX As Single
	Public Property PositionX() As Single
		Get
			Return _PositionX
		End Get
		Set
			_PositionX = Value
		End Set
	End Property

	Private _PositionY As Single
	Public Property PositionY() As Single
		Get
			Return _PositionY
		End Get
		Set
			_PositionY = Value
		End Set
	End Property

	Private _Message As String
	Public Property Message() As String
		Get
			Return _Message
		End Get
		Set
			_Message = Value
		End Set
	End Property

	Private _SystemMemo As Boolean
	Public Property SystemMemo() As Boolean
		Get
			Return _SystemMemo
		End Get
		Set
			_SystemMemo = Value
		End Set
	End Property

	Private _CenterScreen As Boolean
	Public Property CenterScreen() As Boolean
		Get
			Return _CenterScreen
		End Get
		Set
			_CenterScreen = Value
		End Set
	End Property

	''' <summary>
	''' Positions go back to 0,0 and both flags to False; none of these fields has any other
	''' default.
	''' </summary>
	Public Sub Init()
		_Name = ""
		_PositionX = 0
		_PositionY = 0
		_Message = ""
		_SystemMemo = False
		_CenterScreen = False
	End Sub

End Class

Public Class CustomMergeflex

    Inherits C1.Win.C1FlexGrid.C1FlexGrid

    ''' <summary>
    ''' True only while the base GetMergedRange is running, so GetData can tell a merge comparison
    ''' apart from an ordinary read.
    ''' </summary>
    Private _doingMerge As Boolean = False
    ''' <summary>
    ''' Column index of 管理No, which GetData appends to other cells' text during a merge.
    ''' </summary>
    Private _colIndex As Integer
    Public Overrides Function GetMergedRange(ByVal row As Integer, ByVal col As Integer,
                                             ByVal clip As Boolean) As C1.Win.C1FlexGrid.CellRange
        ' Looked up again on every call rather than cached, so it follows the column wherever it
        ' currently sits.
        _colIndex = Cols("管理No").Index
        ' The flag brackets the base call. GetData calls made while the base computes the range
        ' see it set, and it is cleared before returning, so later reads get plain data.
        Me._doingMerge = True
        Dim cr As C1.Win.C1FlexGrid.CellRange = MyBase.GetMergedRange(row, col, clip)
        Me._doingMerge = False
        Return cr
    End Function

    Public Overrides Function GetData(ByVal row As Integer, ByVal col As Integer) As Object

        ' Example: two neighbouring rows both showing "A" in a column, with 管理No values 1 and 2,
        ' compare as "A1" and "A2" and do not merge. With the same 管理No they compare equal and can
        ' merge. The 管理No column itself is compared on its own value.
        If Me._doingMerge AndAlso _colIndex > -1 AndAlso col <> _colIndex Then

            Return GetDataDisplay(row, col) & GetDataDisplay(row, _colIndex)
        Else
            ' Outside a merge, negative row or column indexes return DBNull.Value instead of being
            ' passed to the base grid.
            If row >= 0 And col >= 0 Then

                Return MyBase.GetData(row, col)
            Else
                Return DBNull.Value
            End If
        End If
    End Function
End Class

Public Class AttachedFile
    Private _FileID As Long
    Public Property FileID() As Long
        Get
            Return _FileID
        End Get
        Set(ByVal value As Long)
            _FileID = value
        End Set
    End Property

    Private _FileName As String
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Private _FileFullName As String
    Public Property FileFullName() As String
        Get
            Return _FileFullName
        End Get
        Set(ByVal value As String)
            _FileFullName = value
        End Set
    End Property

    Private _Comment As String
    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    Private _CustomIcon As String
    Public Property CustomIcon() As String
        Get
            Return _CustomIcon
        End Get
        Set(ByVal value As String)
            _CustomIcon = value
        End Set
    End Property

    Private _RelationalCategoryCode As String()
    Public Property RelationalCategoryCode() As String()
        Get
            Return _RelationalCategoryCode
        End Get
        Set(ByVal value As String())
            ' Assigning the array rebuilds RelationalCategoryName at the same length, with one
            ' name per code. Example: {"A", ""} yields a lookup for "A" and "" for the second
            ' slot. An empty array gives an empty name array and no lookups.
            _RelationalCategoryCode = value

            '表示系プロパティを設定
            ReDim _RelationalCategoryName(_RelationalCategoryCode.Length - 1)
            For intLoopCounter As Integer = 0 To _RelationalCategoryCode.Length - 1

                If _RelationalCategoryCode(intLoopCounter).Length > 0 Then
                    Dim CategoryName As String
                    ' Each non-empty code costs one ADO.GetNameByKey call against enmマスタ.分類マスタ, so
                    ' a longer array means that many lookups on every assignment.
                    CategoryName = ADO.GetNameByKey(_RelationalCategoryCode(intLoopCounter), enmマスタ.分類マスタ)
                    _RelationalCategoryName(intLoopCounter) = CategoryName
                Else
                    _RelationalCategoryName(intLoopCounter) = ""
                End If
            Next intLoopCounter
        End Set
    End Property

    Private _RelationalCategoryName As String()
    ''' <summary>
    ''' Has no setter; it changes only when RelationalCategoryCode is assigned or Init runs.
    ''' </summary>
    Public ReadOnly Property RelationalCategoryName() As String()
        Get
            Return _RelationalCategoryName
        End Get
    End Property

    Private _PeriodicCheckID As Long
    Public Property PeriodicCheckID() As Long
        Get
            Return _PeriodicCheckID
        End Get
        Set(ByVal value As Long)
            _PeriodicCheckID = value
        End Set
    End Property

    Private _HistoryID As Long
    Public Property HistoryID() As Long
        Get
            Return _HistoryID
        End Get
        Set(ByVal value As Long)
            _HistoryID = value
        End Set
    End Property

    Private _EquipNo As String
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property

    Private _CatalogCode As Integer
    Public Property CatalogCode() As Integer
        Get
            Return _CatalogCode
        End Get
        Set(ByVal value As Integer)
            _CatalogCode = value
        End Set
    End Property

    ''' <summary>
    ''' Public field rather than a property; Init resets it to False.
    ''' </summary>
    Public IsAddNew As Boolean
    ''' <summary>
    ''' Friend field; Init resets it to RelationalMode.None.
    ''' </summary>
    Friend RelatedData As RelationalMode
    Public Sub Init()
        IsAddNew = False
        RelatedData = RelationalMode.None
        _FileID = -1
        _FileName = ""
        _FileFullName = ""
        _Comment = ""
        _CustomIcon = ""
        ' Resets to -99, not the -1 used by the other ids in this class, so a test for an unset
        ' periodic check has to use -99.
        _PeriodicCheckID = -99
        ' This sets the fields directly without going through the property, so no name lookup
        ' runs here. The code array and the RelationalCategoryName array each get one element
        ' whose value is Nothing.
        ReDim _RelationalCategoryCode(0)
        ReDim _RelationalCategoryName(0)
        _HistoryID = -1
        _EquipNo = ""
        ' CatalogCode uses the -1 sentinel like FileID and HistoryID.
        _CatalogCode = -1
    End Sub
End Class

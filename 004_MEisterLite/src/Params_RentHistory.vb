' Holds one equipment rental-history record as plain properties. Most codes are paired with a
' display name: category at three levels, supplier, maker, management and disposition posts,
' department, status, the user, a second return-side user, and disease. The record also carries
' rental, expected-return, return, register and update dates. Nothing here reads or writes
' storage: callers fill the object and use IsAddNew and HistoryOnlyUpdate to decide how it is
' saved. Init is the only logic. It puts every member back to a sentinel so that a reused instance
' carries nothing over from the previous record.
Imports GlobalDefinitions.Definitions

Public Class Params_RentHistory

    ''' <summary>
    ''' 新規追加か否か
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IsAddNew As Boolean

    ''' <summary>
    ''' 履歴テーブルのみを更新するか否か
    ''' </summary>
    ''' <remarks></remarks>
    Public Property HistoryOnlyUpdate As Boolean

    ''' <summary>
    ''' Key of the rental record. Init sets it to -1, so -1 marks an instance that has not been
    ''' given a record yet.
    ''' </summary>
    Public Property RentID() As Long
        Get
            Return _RentIDValue
        End Get
        Set(ByVal value As Long)
            _RentIDValue = value
        End Set
    End Property
    Private _RentIDValue As Long

    ''' <summary>
    ''' EquipCode and ParentCode are free text with no link enforced between them. A fresh instance
    ''' holds Nothing in both until Init turns them into empty strings.
    ''' </summary>
    Public Property EquipCode() As String
        Get
            Return _EquipCodeValue
        End Get
        Set(ByVal value As String)
            _EquipCodeValue = value
        End Set
    End Property
    Private _EquipCodeValue As String

    Public Property ParentCode() As String
        Get
            Return _ParentCodeValue
        End Get
        Set(ByVal value As String)
            _ParentCodeValue = value
        End Set
    End Property
    Private _ParentCodeValue As String
    
    ''' <summary>
    ''' SPD_CommodityCode
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SPD_CommodityCode() As String
        Get
            Return _SPD_CommodityCodeValue
        End Get
        Set(ByVal value As String)
            _SPD_CommodityCodeValue = value
        End Set
    End Property
    Private _SPD_CommodityCodeValue As String

    ''' <summary>
    ''' 品番
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BihinNo() As String
        Get
            Return _BihinNoValue
        End Get
        Set(ByVal value As String)
            _BihinNoValue = value
        End Set
    End Property
    Private _BihinNoValue As String

    Public Property EquipName() As String
        Get
            Return _EquipNameValue
        End Get
        Set(ByVal value As String)
            _EquipNameValue = value
        End Set
    End Property
    Private _EquipNameValue As String

    Public Property EquipPict() As String
        Get
            Return _EquipPictValue
        End Get
        Set(ByVal value As String)
            _EquipPictValue = value
        End Set
    End Property
    Private _EquipPictValue As String


    ''' <summary>
    ''' The category is stored at three levels, each a code plus a name: this level, then Sub1 and
    ''' Sub2. The class never checks that a name belongs to its code, so callers must set each pair
    ''' together.
    ''' </summary>
    Public Property CategoryCode() As String
        Get
            Return _CategoryCodeValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeValue = value
        End Set
    End Property
    Private _CategoryCodeValue As String

    Public Property CategoryName() As String
        Get
            Return _CategoryNameValue
        End Get
        Set(ByVal value As String)
            _CategoryNameValue = value
        End Set
    End Property
    Private _CategoryNameValue As String

    ''' <summary>
    ''' CategoryCodeSub1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CategoryCodeSub1() As String
        Get
            Return _CategoryCodeSub1Value
        End Get
        Set(ByVal value As String)
            _CategoryCodeSub1Value = value
        End Set
    End Property
    Private _CategoryCodeSub1Value As String

    ''' <summary>
    ''' 大・中分類名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CategoryNameSub1() As String
        Get
            Return _CategoryNameSub1Value
        End Get
        Set(ByVal value As String)
            _CategoryNameSub1Value = value
        End Set
    End Property
    Private _CategoryNameSub1Value As String

    ''' <summary>
    ''' CategoryCodeSub2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CategoryCodeSub2() As String
        Get
            Return _CategoryCodeSub2Value
        End Get
        Set(ByVal value As String)
            _CategoryCodeSub2Value = value
        End Set
    End Property
    Private _CategoryCodeSub2Value As String

    ''' <summary>
    ''' 大・中分類名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CategoryNameSub2() As String
        Get
            Return _CategoryNameSub2Value
        End Get
        Set(ByVal value As String)
            _CategoryNameSub2Value = value
        End Set
    End Property
    Private _CategoryNameSub2Value As String

    Public Property ModelCode() As String
        Get
            Return _ModelCodeValue
        End Get
        Set(ByVal value As String)
            _ModelCodeValue = value
        End Set
    End Property
    Private _ModelCodeValue As String

    ''' <summary>
    ''' 型式
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Model() As String
        Get
            Return _ModelValue
        End Get
        Set(ByVal value As String)
            _ModelValue = value
        End Set
    End Property
    Private _ModelValue As String

    ''' <summary>
    ''' SeqNo is the only Integer member that Init sets to 0 instead of -1, so for this field 0, not
    ''' -1, is the reset value.
    ''' </summary>
    Public Property SeqNo() As Integer
        Get
            Return _SeqNoValue
        End Get
        Set(ByVal value As Integer)
            _SeqNoValue = value
        End Set
    End Property
    Private _SeqNoValue As Integer


    Public Property LotNo() As String
        Get
            Return _LotNoValue
        End Get
        Set(ByVal value As String)
            _LotNoValue = value
        End Set
    End Property
    Private _LotNoValue As String


    ''' <summary>
    ''' 仕入先コード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SupplierCode() As Integer
        Get
            Return _SupplierCodeValue
        End Get
        Set(ByVal value As Integer)
            _SupplierCodeValue = value
        End Set
    End Property
    ''' <summary>
    ''' The supplier code is an Integer while the maker code below is a Long. Moving a value from
    ''' MakerCode into SupplierCode needs an explicit narrowing, which overflows above Int32 range.
    ''' </summary>
    Private _SupplierCodeValue As Integer

    Public Property SupplierName() As String
        Get
            Return _SupplierNameValue
        End Get
        Set(ByVal value As String)
            _SupplierNameValue = value
        End Set
    End Property
    Private _SupplierNameValue As String
    
    Public Property SupplierKana() As String
        Get
            Return _SupplierKanaValue
        End Get
        Set(ByVal value As String)
            _SupplierKanaValue = value
        End Set
    End Property
    Private _SupplierKanaValue As String

    Public Property MakerCode() As Long
        Get
            Return _MakerCodeValue
        End Get
        Set(ByVal value As Long)
            _MakerCodeValue = value
        End Set
    End Property
    Private _MakerCodeValue As Long

    Public Property MakerName() As String
        Get
            Return _MakerNameValue
        End Get
        Set(ByVal value As String)
            _MakerNameValue = value
        End Set
    End Property
    Private _MakerNameValue As String

    Public Property MakerKana() As String
        Get
            Return _MakerKanaValue
        End Get
        Set(ByVal value As String)
            _MakerKanaValue = value
        End Set
    End Property
    Private _MakerKanaValue As String


    ''' <summary>
    ''' ManagementPostCode is an Integer. The disposition post and department codes that follow are
    ''' Strings, so the same -1 sentinel from Init reaches those two as text.
    ''' </summary>
    Public Property ManagementPostCode() As Integer
        Get
            Return _ManagementPostCodeValue
        End Get
        Set(ByVal value As Integer)
            _ManagementPostCodeValue = value
        End Set
    End Property
    Private _ManagementPostCodeValue As Integer

    Public Property ManagementPostName() As String
        Get
            Return _ManagementPostNameValue
        End Get
        Set(ByVal value As String)
            _ManagementPostNameValue = value
        End Set
    End Property
    Private _ManagementPostNameValue As String

    ''' <summary>
    ''' Init assigns the number -1 to this String property through implicit conversion, leaving the
    ''' text "-1". A test for the reset state on this property must compare against "-1".
    ''' </summary>
    Public Property DispositionPostCode() As String
        Get
            Return _DispositionPostCodeValue
        End Get
        Set(ByVal value As String)
            _DispositionPostCodeValue = value
        End Set
    End Property
    Private _DispositionPostCodeValue As String


    Public Property DispositionPostName() As String
        Get
            Return _DispositionPostNameValue
        End Get
        Set(ByVal value As String)
            _DispositionPostNameValue = value
        End Set
    End Property
    Private _DispositionPostNameValue As String

    ''' <summary>
    ''' Like DispositionPostCode, this is a String and holds "-1" after Init.
    ''' </summary>
    Public Property DepartmentCode() As String
        Get
            Return _DepartmentCodeValue
        End Get
        Set(ByVal value As String)
            _DepartmentCodeValue = value
        End Set
    End Property
    Private _DepartmentCodeValue As String


    Public Property DepartmentName() As String
        Get
            Return _DepartmentNameValue
        End Get
        Set(ByVal value As String)
            _DepartmentNameValue = value
        End Set
    End Property
    Private _DepartmentNameValue As String

    ''' <summary>
    ''' StatusCode and StatusName form a code/name pair that Init resets to -1 and empty. The class
    ''' keeps no rule tying the name to the code.
    ''' </summary>
    Public Property StatusCode() As Integer
        Get
            Return _StatusCodeValue
        End Get
        Set(ByVal value As Integer)
            _StatusCodeValue = value
        End Set
    End Property
    Private _StatusCodeValue As Integer


    Public Property StatusName() As String
        Get
            Return _StatusNameValue
        End Get
        Set(ByVal value As String)
            _StatusNameValue = value
        End Set
    End Property
    Private _StatusNameValue As String

    ''' <summary>
    ''' Rental dates are non-nullable Date values, so the absence of a date is represented by
    ''' Date.MinValue after Init, never by Nothing.
    ''' </summary>
    Public Property DateOfRent() As Date
        Get
            Return _DateOfRentValue
        End Get
        Set(ByVal value As Date)
            _DateOfRentValue = value
        End Set
    End Property
    Private _DateOfRentValue As Date

    ''' <summary>
    ''' 返却予定日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DateOfReturnExp() As Date
        Get
            Return _DateOfReturnExpValue
        End Get
        Set(ByVal value As Date)
            _DateOfReturnExpValue = value
        End Set
    End Property
    Private _DateOfReturnExpValue As Date

    ''' <summary>
    ''' DateOfReturn and ReturnedFlag are independent. Setting one does not change the other, so a
    ''' caller recording a return must update both.
    ''' </summary>
    Public Property DateOfReturn() As Date
        Get
            Return _DateOfReturnValue
        End Get
        Set(ByVal value As Date)
            _DateOfReturnValue = value
        End Set
    End Property
    Private _DateOfReturnValue As Date

    Public Property ReturnedFlag() As Boolean
        Get
            Return _ReturnedFlagValue
        End Get
        Set(ByVal value As Boolean)
            _ReturnedFlagValue = value
        End Set
    End Property
    Private _ReturnedFlagValue As Boolean


    ''' <summary>
    ''' 使用者コード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserCode() As Integer
        Get
            Return _UserCodeValue
        End Get
        Set(ByVal value As Integer)
            _UserCodeValue = value
        End Set
    End Property
    Private _UserCodeValue As Integer

    Public Property UserName() As String
        Get
            Return _UserNameValue
        End Get
        Set(ByVal value As String)
            _UserNameValue = value
        End Set
    End Property
    Private _UserNameValue As String

    Public Property Memo As String

    ''' <summary>
    ''' UserCode_Return and UserName_Return are a second user pair kept apart from UserCode and
    ''' UserName. Init resets both pairs to -1 and an empty name.
    ''' </summary>
    Public Property UserCode_Return As Integer
        Get
            Return _UserCodeValue_Return
        End Get
        Set(ByVal value As Integer)
            _UserCodeValue_Return = value
        End Set
    End Property
    Private _UserCodeValue_Return As Integer

    Public Property UserName_Return As String
        Get
            Return _UserNameValue_Return
        End Get
        Set(ByVal value As String)
            _UserNameValue_Return = value
        End Set
    End Property
    Private _UserNameValue_Return As String

    ''' <summary>
    ''' DiseaseCode, DiseaseName, Memo, DateOfRegister, DateOfUpdate and SkipDailyCheck are
    ''' auto-implemented. Init resets them through the properties like the hand-written ones.
    ''' </summary>
    Public Property DiseaseCode As Integer

    Public Property DiseaseName As String

    ''' <summary>
    ''' Register and update timestamps are Date.MinValue after Init until the caller fills them.
    ''' </summary>
    Public Property DateOfRegister As Date

    Public Property DateOfUpdate As Date

    ''' <summary>
    ''' 当日点検対象外フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SkipDailyCheck As Boolean

    ''' <summary>
    ''' Must run before the object is used. A fresh instance has Nothing in every String and 0 in
    ''' every code, so the -1 and empty-string reset values hold only after this call. No member
    ''' depends on another, so the order of the assignments does not matter.
    ''' </summary>
    Public Sub Init()
        Me.IsAddNew = False
        Me.HistoryOnlyUpdate = False

        Me.RentID = -1
        Me.EquipCode = ""
        Me.ParentCode = ""
        Me.SPD_CommodityCode = ""
        Me.BihinNo = ""
        Me.EquipName = ""
        Me.EquipPict = ""
        Me.CategoryCode = ""
        Me.CategoryName = ""
        Me.CategoryCodeSub1 = ""
        Me.CategoryNameSub1 = ""
        Me.CategoryCodeSub2 = ""
        Me.CategoryNameSub2 = ""
        Me.ModelCode = ""
        Me.Model = ""
        Me.SeqNo = 0
        Me.LotNo = ""

        Me.SupplierCode = -1
        Me.SupplierName = ""
        Me.SupplierKana = ""
        Me.MakerCode = -1
        Me.MakerName = ""
        Me.MakerKana = ""

        Me.ManagementPostCode = -1
        Me.ManagementPostName = ""
        ' These two assignments rely on implicit Integer-to-String conversion. DispositionPostCode
        ' and DepartmentCode end up holding "-1".
        Me.DispositionPostCode = -1
        Me.DispositionPostName = ""
        Me.DepartmentCode = -1
        Me.DepartmentName = ""
        Me.StatusCode = -1
        Me.StatusName = ""

        ' All three rental dates reset to Date.MinValue, which is year 1, month 1, day 1.
        Me.DateOfRent = Date.MinValue
        Me.DateOfReturnExp = Date.MinValue
        Me.DateOfReturn = Date.MinValue


        Me.ReturnedFlag = False
        Me.UserCode = -1
        Me.UserName = ""
        Me.Memo = ""

        Me.UserCode_Return = -1
        Me.UserName_Return = ""

        Me.DiseaseCode = -1
        Me.DiseaseName = ""

        Me.DateOfRegister = Date.MinValue
        Me.DateOfUpdate = Date.MinValue

        ' SkipDailyCheck resets to False, so a reset record is not marked as excluded from the
        ' same-day check.
        Me.SkipDailyCheck = False

    End Sub

End Class

' Holds search conditions for schedule, history, cost, parts and return-alert searches, plus edit
' data for status and supplier cards. Most classes pair private fields with properties that only
' store and return values. Each of those classes has an Init method that writes fixed starting
' values: empty text, Date.MinValue for dates, and negative marks such as -1, -99 or -100 for
' codes. StatusCard is the exception: its code setters look up display names through
' ADO.GetNameByKey or Common.GetStatusName, and assigning EquipCode loads a MEMachine record.
' Because that load reads IsAddNew, a card must have IsAddNew set before EquipCode is assigned.
Imports GlobalDefinitions

''' <summary>
''' Holds equipment number and name, category and sub-category, maker, model, lot and a day range,
''' with no checks on any value. SDay is never compared with EDay, so a reversed range is kept
''' exactly as given.
''' </summary>
Public Class SchParams_TotalMaintenanceCost

#Region "Declarations"
    Private _EquipNo As String
    Private _EquipName As String
    Private _CategoryCode As String
    Private _CategoryCodeSub As String
    ''' <summary>
    ''' MakerCode is numeric here while the other identity codes in this class are text. Init marks
    ''' it unset with -1, not an empty string.
    ''' </summary>
    Private _MakerCode As Long
    Private _ModelCode As String
    Private _LotNo As String
    ''' <summary>
    ''' The fields are DateTime while the SDay and EDay properties use Date. In VB these are the
    ''' same type, so no conversion takes place.
    ''' </summary>
    Private _SDay As DateTime
    Private _EDay As DateTime
#End Region

#Region "Property"
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return _EquipName
        End Get
        Set(ByVal value As String)
            _EquipName = value
        End Set
    End Property
    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(ByVal value As String)
            _CategoryCode = value
        End Set
    End Property
    ''' <summary>
    ''' This property has no access modifier. Properties in a VB class default to Public, so it is
    ''' reachable just like its neighbours.
    ''' </summary>
    Property CategoryCodeSub() As String
        Get
            Return _CategoryCodeSub
        End Get
        Set(ByVal value As String)
            _CategoryCodeSub = value
        End Set
    End Property
    Public Property MakerCode() As Long
        Get
            Return _MakerCode
        End Get
        Set(ByVal value As Long)
            _MakerCode = value
        End Set
    End Property
    Public Property ModelCode() As String
        Get
            Return _ModelCode
        End Get
        Set(ByVal value As String)
            _ModelCode = value
        End Set
    End Property
    Public Property LotNo() As String
        Get
            Return _LotNo
        End Get
        Set(ByVal value As String)
            _LotNo = value
        End Set
    End Property

    Public Property SDay() As Date
        Get
            Return _SDay
        End Get
        Set(ByVal value As Date)
            _SDay = value
        End Set
    End Property

    Public Property EDay() As Date
        Get
            Return _EDay
        End Get
        Set(ByVal value As Date)
            _EDay = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Resets every field to its unset value. A new instance starts with Nothing in its strings and
    ''' 0 in MakerCode, so only after Init do the fields hold the empty text, -1 and Date.MinValue
    ''' marks. Any code that tests a field for being unset has to use these same values.
    ''' </summary>
    Sub Init()
        Me._EquipNo = ""
        Me._EquipName = ""
        Me._CategoryCode = ""
        Me._CategoryCodeSub = ""
        ' This class marks an unset maker with -1, while SchParams_UseHistoryByDepartment and the
        ' cost class use -100 for their codes. The value to test for depends on the class.
        Me._MakerCode = -1
        Me._ModelCode = ""
        Me._LotNo = ""
        ' Both ends of the range start at Date.MinValue, the smallest DateTime, and not at the
        ' current day.
        Me._SDay = Date.MinValue
        Me._EDay = Date.MinValue
    End Sub
#End Region
End Class

''' <summary>
''' Holds an equipment number with department and post codes as integers. It has no region blocks,
''' and its Init uses -100 rather than -1 as the unset mark.
''' </summary>
Public Class SchParams_UseHistoryByDepartment
    Private _EquipNo As String
    Private _DepartmentCode As Integer
    Private _PostCode As Integer
    Public Property EquipNo() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property

    Public Property DepartmentCode() As Integer
        Get
            Return _DepartmentCode
        End Get
        Set(ByVal value As Integer)
            _DepartmentCode = value
        End Set
    End Property

    Public Property PostCode() As Integer
        Get
            Return _PostCode
        End Get
        Set(ByVal value As Integer)
            _PostCode = value
        End Set
    End Property
    ''' <summary>
    ''' Without this call a new instance holds 0 in both codes and Nothing in EquipNo. After it,
    ''' both codes read -100 and EquipNo is empty text.
    ''' </summary>
    Sub Init()
        Me._EquipNo = ""
        Me._DepartmentCode = -100
        Me._PostCode = -100
    End Sub

End Class

''' <summary>
''' Wraps a single date and has no Init. A new instance holds the default DateTime, which equals
''' Date.MinValue, until CurrentDate is assigned.
''' </summary>
Public Class SchParams_WeeklySchedule_PeriodicCheck
    Private _CurrentDateValue As Date


    Public Property CurrentDate() As Date
        Get
            Return _CurrentDateValue
        End Get
        Set(ByVal value As Date)
            _CurrentDateValue = value
        End Set
    End Property

End Class

''' <summary>
''' Has the same shape as SchParams_WeeklySchedule_PeriodicCheck: one date and no Init. The two
''' classes share no base type, so a value of one cannot be passed where the other is expected.
''' </summary>
Public Class SchParams_WeeklySchedule_Rent
    Private _CurrentDateValue As Date


    Public Property CurrentDate() As Date
        Get
            Return _CurrentDateValue
        End Get
        Set(ByVal value As Date)
            _CurrentDateValue = value
        End Set
    End Property

End Class
''' <summary>
''' Holds rent history search values: equipment identity, category pair and model, and dates in
''' pairs with E-suffixed partners. It also holds management and disposition post codes, an
''' end-of-rent selector from Definitions and a disease code.
''' </summary>
Public Class SchRentHistoryParams
    Private _EquipCodeValue As String
    Private _EquipNameValue As String
    Private _CategoryCodeValue As String
    Private _CategoryCodeSubValue As String
    Private _ModelValue As String
    ''' <summary>
    ''' DateOfRent pairs with DateOfRentE, and DateOfReturn pairs with DateOfReturnE. All four start
    ''' at Date.MinValue after Init.
    ''' </summary>
    Private _DateOfRentValue As DateTime
    Private _DateOfRentEValue As DateTime
    Private _DateOfReturnEValue As DateTime
    Private _DateOfReturnValue As DateTime
    Private _ManagementPostCodeValue As Integer
    Private _DispositionPostCodeValue As Integer
    ''' <summary>
    ''' The end-of-rent selector is a Definitions enum. Its property is Friend, so only code in the
    ''' same assembly can read or set it, unlike the Public members around it.
    ''' </summary>
    Private _EndOfRentValue As Definitions.enm完了区分
    ''' <summary>
    ''' DiseaseCode is the only integer here whose Init value is -1. The two post codes use -100.
    ''' </summary>
    Private _DiseaseCode As Integer

    Public Property EquipCode() As String
        Get
            Return _EquipCodeValue
        End Get
        Set(ByVal value As String)
            _EquipCodeValue = value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return _EquipNameValue
        End Get
        Set(ByVal value As String)
            _EquipNameValue = value
        End Set
    End Property

    Public Property CategoryCode() As String
        Get
            Return _CategoryCodeValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeValue = value
        End Set
    End Property
    Public Property CategoryCodeSub() As String
        Get
            Return _CategoryCodeSubValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeSubValue = value
        End Set
    End Property

    Public Property Model() As String
        Get
            Return _ModelValue
        End Get
        Set(ByVal value As String)
            _ModelValue = value
        End Set
    End Property

    Public Property DateOfRent() As DateTime
        Get
            Return _DateOfRentValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfRentValue = value
        End Set
    End Property

    Public Property DateOfRentE() As DateTime
        Get
            Return _DateOfRentEValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfRentEValue = value
        End Set
    End Property

    Public Property DateOfReturnE() As DateTime
        Get
            Return _DateOfReturnEValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfReturnEValue = value
        End Set
    End Property

    Public Property DateOfReturn() As DateTime
        Get
            Return _DateOfReturnValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfReturnValue = value
        End Set
    End Property
    Public Property ManagementPostCode() As Integer
        Get
            Return _ManagementPostCodeValue
        End Get
        Set(ByVal value As Integer)
            _ManagementPostCodeValue = value
        End Set
    End Property
    Public Property DispositionPostCode() As Integer
        Get
            Return _DispositionPostCodeValue
        End Get
        Set(ByVal value As Integer)
            _DispositionPostCodeValue = value
        End Set
    End Property
    ''' <summary>
    ''' Friend access confines this selector to the assembly. Code outside it cannot change which
    ''' end-of-rent state is chosen.
    ''' </summary>
    Friend Property EndOfRent() As Definitions.enm完了区分
        Get
            Return _EndOfRentValue
        End Get
        Set(ByVal value As Definitions.enm完了区分)
            _EndOfRentValue = value
        End Set
    End Property
    Public Property DiseaseCode() As Integer
        Get
            Return _DiseaseCode
        End Get
        Set(ByVal value As Integer)
            _DiseaseCode = value
        End Set
    End Property
    ''' <summary>
    ''' Name, code and model text become empty, but the two category codes become the text form of
    ''' -100. A check for an unset category must therefore compare with that text, not with empty
    ''' text. Dates go to Date.MinValue, post codes to -100, DiseaseCode to -1, and the selector to
    ''' its 全件 member.
    ''' </summary>
    Public Sub Init()
        Me._EquipCodeValue = ""
        Me._EquipNameValue = ""
        ' The sub-category gets the same text form of -100 as the main category, so both are
        ' tested for unset the same way.
        Me._CategoryCodeValue = -100.ToString
        Me._CategoryCodeSubValue = -100.ToString
        Me._ModelValue = ""
        Me._DateOfRentValue = Date.MinValue
        Me._DateOfRentEValue = Date.MinValue
        Me._DateOfReturnEValue = Date.MinValue
        Me._DateOfReturnValue = Date.MinValue
        Me._ManagementPostCodeValue = -100
        Me._DispositionPostCodeValue = -100
        ' 全件 is the member Init chooses for the end-of-rent selector. Which rows it admits is
        ' decided by whatever code reads this object.
        Me._EndOfRentValue = Definitions.enm完了区分.全件
        Me._DiseaseCode = -1
    End Sub
End Class


''' <summary>
''' Holds per-equipment cost search values: identity fields, maker and model codes, lot, two day
''' pairs (SDay/EDay and SDayE/EDayE), and management and disposition post codes.
''' </summary>
Public Class SchRequiredCostByEquipParams
    Private _EquipCodeValue As String
    Private _EquipNameValue As String
    Private _CategoryCodeValue As String
    Private _CategoryCodeSubValue As String
    Private _MakerCodeValue As String
    ''' <summary>
    ''' ModelCode is numeric in this class, while SchParams_TotalMaintenanceCost and
    ''' SchReturnAlert_Params keep ModelCode as text. Copying a model code between them needs a
    ''' conversion.
    ''' </summary>
    Private _ModelCodeValue As Long
    Private _LotNoValue As String
    Private _SDayValue As DateTime
    Private _EDayValue As DateTime
    ''' <summary>
    ''' SDayE and EDayE form a second day range beside SDay and EDay. Init sets all four to
    ''' Date.MinValue, so each pair starts out equal.
    ''' </summary>
    Private _SDayEValue As DateTime
    Private _EDayEValue As DateTime
    Private _MangPostCode As Integer
    Private _DispPostCode As Integer
    Public Property EquipCode() As String
        Get
            Return _EquipCodeValue
        End Get
        Set(ByVal value As String)
            _EquipCodeValue = value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return _EquipNameValue
        End Get
        Set(ByVal value As String)
            _EquipNameValue = value
        End Set
    End Property
    Public Property CategoryCode() As String
        Get
            Return _CategoryCodeValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeValue = value
        End Set
    End Property
    Public Property CategoryCodeSub() As String
        Get
            Return _CategoryCodeSubValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeSubValue = value
        End Set
    End Property

    Public Property MakerCode() As Integer
        Get
            Return _MakerCodeValue
        End Get
        Set(ByVal value As Integer)
            _MakerCodeValue = value
        End Set
    End Property

    Public Property ModelCode() As Long
        Get
            Return _ModelCodeValue
        End Get
        Set(ByVal value As Long)
            _ModelCodeValue = value
        End Set
    End Property

    Public Property LotNo() As String
        Get
            Return _LotNoValue
        End Get
        Set(ByVal value As String)
            _LotNoValue = value
        End Set
    End Property
    Public Property SDay() As DateTime
        Get
            Return _SDayValue
        End Get
        Set(ByVal value As DateTime)
            _SDayValue = value
        End Set
    End Property
    Public Property EDay() As DateTime
        Get
            Return _EDayValue
        End Get
        Set(ByVal value As DateTime)
            _EDayValue = value
        End Set
    End Property

    Public Property SDayE() As DateTime
        Get
            Return _SDayEValue
        End Get
        Set(ByVal value As DateTime)
            _SDayEValue = value
        End Set
    End Property
    Public Property EDayE() As DateTime
        Get
            Return _EDayEValue
        End Get
        Set(ByVal value As DateTime)
            _EDayEValue = value
        End Set
    End Property
    Public Property MangPostCode() As Integer
        Get
            Return _MangPostCode
        End Get
        Set(ByVal value As Integer)
            _MangPostCode = value
        End Set
    End Property
    Public Property DispPostCode() As Integer
        Get
            Return _DispPostCode
        End Get
        Set(ByVal value As Integer)
            _DispPostCode = value
        End Set
    End Property

    ''' <summary>
    ''' Every numeric code becomes -100, including the model code and both post codes, and the two
    ''' category codes take the same value as text. This differs from
    ''' SchParams_TotalMaintenanceCost, whose Init resets its maker code to -1.
    ''' </summary>
    Public Sub Init()
        Me._EquipCodeValue = ""
        Me._EquipNameValue = ""
        Me._CategoryCodeValue = -100.ToString
        Me._CategoryCodeSubValue = -100.ToString
        Me._MakerCodeValue = -100
        Me._ModelCodeValue = -100
        Me._LotNoValue = ""
        Me._SDayValue = Date.MinValue
        Me._EDayValue = Date.MinValue
        Me._SDayEValue = Date.MinValue
        Me._EDayEValue = Date.MinValue
        ' Both post codes use -100 as the unset mark. StatusCard instead treats only -1 as empty
        ' for its disposition post, so these marks cannot be passed across unchanged.
        Me._MangPostCode = -100
        Me._DispPostCode = -100
    End Sub
End Class
''' <summary>
''' Holds one parts-usage entry or filter: maintenance id and period, equipment, part code and
''' names, spec, quantity, unit price and amount. AmountPrice is stored as given, and nothing here
''' multiplies Quantity by Price. For 3 parts at 1200, a caller must set 3600 itself.
''' </summary>
Public Class SchRequiredPartsHistoryParams
    Private _MaintenanceIDValue As Long
    Private _DateOfMaintenanceStartValue As DateTime
    Private _DateOfMaintenanceEndValue As DateTime
    Private _EquipCodeValue As String
    Private _EquipNameValue As String
    Private _PartsCodeValue As Long
    Private _MakerNameValue As String
    Private _SupplierNameValue As String
    Private _PartsNameValue As String
    Private _SpecValue As String
    Private _QuantityValue As Integer
    ''' <summary>
    ''' Price and AmountPrice are Double, so fractional prices are kept; Quantity is an Integer.
    ''' </summary>
    Private _PriceValue As Double
    Private _AmountPriceValue As Double

    Public Property MaintenanceID() As Long
        Get
            Return _MaintenanceIDValue
        End Get
        Set(ByVal value As Long)
            _MaintenanceIDValue = value
        End Set
    End Property

    Public Property DateOfMaintenanceStart() As DateTime
        Get
            Return _DateOfMaintenanceStartValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfMaintenanceStartValue = value
        End Set
    End Property
    Public Property DateOfMaintenanceEnd() As DateTime
        Get
            Return _DateOfMaintenanceEndValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfMaintenanceEndValue = value
        End Set
    End Property
    Public Property EquipCode() As String
        Get
            Return _EquipCodeValue
        End Get
        Set(ByVal value As String)
            _EquipCodeValue = value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return _EquipNameValue
        End Get
        Set(ByVal value As String)
            _EquipNameValue = value
        End Set
    End Property
    Public Property PartsCode() As Long
        Get
            Return _PartsCodeValue
        End Get
        Set(ByVal value As Long)
            _PartsCodeValue = value
        End Set
    End Property
    Public Property MakerName() As String
        Get
            Return _MakerNameValue
        End Get
        Set(ByVal value As String)
            _MakerNameValue = value
        End Set
    End Property
    Public Property SupplierName() As String
        Get
            Return _SupplierNameValue
        End Get
        Set(ByVal value As String)
            _SupplierNameValue = value
        End Set
    End Property
    Public Property PartsName() As String
        Get
            Return _PartsNameValue
        End Get
        Set(ByVal value As String)
            _PartsNameValue = value
        End Set
    End Property

    Public Property Spec() As String
        Get
            Return _SpecValue
        End Get
        Set(ByVal value As String)
            _SpecValue = value
        End Set
    End Property

    Public Property Quantity() As Integer
        Get
            Return _QuantityValue
        End Get
        Set(ByVal value As Integer)
            _QuantityValue = value
        End Set
    End Property

    Public Property Price() As Double
        Get
            Return _PriceValue
        End Get
        Set(ByVal value As Double)
            _PriceValue = value
        End Set
    End Property
    Public Property AmountPrice() As Double
        Get
            Return _AmountPriceValue
        End Get
        Set(ByVal value As Double)
            _AmountPriceValue = value
        End Set
    End Property

    ''' <summary>
    ''' Assigns through the properties rather than the fields. Each setter only stores the value, so
    ''' the effect is the same as writing the fields directly. The two ids take -99, while quantity,
    ''' price and amount take -1, so a real zero stays distinct from the unset mark.
    ''' </summary>
    Public Sub Init()
        MaintenanceID = -99
        DateOfMaintenanceStart = Date.MinValue
        DateOfMaintenanceEnd = Date.MinValue
        EquipCode = ""
        EquipName = ""
        PartsCode = -99
        MakerName = ""
        SupplierName = ""
        PartsName = ""
        Spec = ""
        Quantity = -1
        ' The integer -1 widens to the Double -1.0 when stored in Price, and the same happens for
        ' AmountPrice.
        Price = -1
        AmountPrice = -1
    End Sub
End Class

''' <summary>
''' Holds return-alert search values: an alert mode from the nested SelMode enum, a limit date,
''' category and model codes as text, and management and disposition post codes.
''' </summary>
Public Class SchReturnAlert_Params

#Region "定数の定義"
    ''' <summary>
    ''' The three members are numbered 0, 1 and 2 explicitly. Stored or compared integer values
    ''' therefore keep their meaning even if the members are reordered.
    ''' </summary>
    Public Enum SelMode
        当日 = 0
        接近 = 1
        超過 = 2
    End Enum


#End Region

#Region "変数の宣言"
    ''' <summary>
    ''' The type is written as SchReturnAlert_Params.SelMode. Inside the class this is the same type
    ''' as a bare SelMode.
    ''' </summary>
    Private _SelModeValue As SchReturnAlert_Params.SelMode
    Private _DateOfLimitValue As DateTime
    Private _CategoryCodeValue As String
    Private _ModelCodeValue As String
    Private _ManagementPostCodeValue As Integer
    Private _DispositionPostCodeValue As Integer

#End Region

#Region "プロパティの定義"
    ''' <summary>
    ''' AlertMode is the only public name for _SelModeValue; the property name differs from the
    ''' field and enum names, but the value passes through unchanged.
    ''' </summary>
    Public Property AlertMode() As SchReturnAlert_Params.SelMode
        Get
            Return _SelModeValue
        End Get
        Set(ByVal value As SchReturnAlert_Params.SelMode)
            _SelModeValue = value
        End Set
    End Property

    Public Property DateOfLimit() As DateTime
        Get
            Return _DateOfLimitValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfLimitValue = value
        End Set
    End Property

    Public Property CategoryCode() As String
        Get
            Return _CategoryCodeValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeValue = value
        End Set
    End Property
    Public Property ModelCode() As String
        Get
            Return _ModelCodeValue
        End Get
        Set(ByVal value As String)
            _ModelCodeValue = value
        End Set
    End Property

    Public Property ManagementPostCode() As Integer
        Get
            Return _ManagementPostCodeValue
        End Get
        Set(ByVal value As Integer)
            _ManagementPostCodeValue = value
        End Set
    End Property
    Public Property DispositionPostCode() As Integer
        Get
            Return _DispositionPostCodeValue
        End Get
        Set(ByVal value As Integer)
            _DispositionPostCodeValue = value
        End Set
    End Property


#End Region

#Region "publicメソッド"
    ''' <summary>
    ''' Init leaves the alert mode alone. A new object keeps 0, the 当日 member, and a reused object
    ''' keeps whatever mode it last had. Post codes reset to 0 here, not -100 as in the rent history
    ''' and cost classes, so a check for unset posts in this class must use 0.
    ''' </summary>
    Public Sub Init()
        Me._DateOfLimitValue = Date.MinValue
        Me._CategoryCodeValue = ""
        Me._ModelCodeValue = ""
        Me._ManagementPostCodeValue = 0
        Me._DispositionPostCodeValue = 0
    End Sub
#End Region
End Class
''' <summary>
''' Holds a status history record or filter with many descriptive fields plus related rent and daily
''' check ids. Only StatusCode and StatusEnd use Definitions enums, and both are Friend.
''' </summary>
Public Class SchStatusHistoryParams
    ''' <summary>
    ''' HistoryID is an Integer here but a Long in StatusCard. A StatusCard id above 2,147,483,647
    ''' cannot be assigned here without an overflow error.
    ''' </summary>
    Private _HistoryIDValue As Integer
    Private _DateOfStartValue As DateTime
    Private _DateOfStartEValue As DateTime
    Private _DateOfEndValue As DateTime
    Private _DateOfEndEValue As DateTime
    Private _EquipCodeValue As String
    Private _EquipNameValue As String
    Private _CategoryCodeValue As String
    Private _CategoryNameValue As String
    Private _CategoryCodeSubValue As String
    Private _CategoryNameSubValue As String
    Private _ModelValue As String
    Private _LotNoValue As String
    Private _StandbyCodeValue As Integer
    Private _SupplierNameValue As String
    Private _MakerNameValue As String
    Private _StatusCodeValue As Definitions.enmステータス
    Private _StatusEndValue As Definitions.enm完了区分
    Private _PostNameValue As String
    Private _DateOfRegistrationValue As DateTime
    Private _DateOfModifyValue As DateTime
    Private _UserCodeValue As Integer
    Private _UserNameValue As String
    Private _LoginNameValue As String
    Private _MemoValue As String

    ''' <summary>
    ''' RentID and DailyCheckID are Long and reset to -1, while HistoryID resets to -99.
    ''' </summary>
    Private _RentID As Long
    Private _DailyCheckID As Long

    Public Property HistoryID() As Integer
        Get
            Return _HistoryIDValue
        End Get
        Set(ByVal value As Integer)
            _HistoryIDValue = value
        End Set
    End Property
    Public Property DateOfStart() As DateTime
        Get
            Return _DateOfStartValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfStartValue = value
        End Set
    End Property

    Public Property DateOfStartE() As DateTime
        Get
            Return _DateOfStartEValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfStartEValue = value
        End Set
    End Property

    Public Property DateOfEnd() As DateTime
        Get
            Return _DateOfEndValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfEndValue = value
        End Set
    End Property

    Public Property DateOfEndE() As DateTime
        Get
            Return _DateOfEndEValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfEndEValue = value
        End Set
    End Property
    Public Property EquipCode() As String
        Get
            Return _EquipCodeValue
        End Get
        Set(ByVal value As String)
            _EquipCodeValue = value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return _EquipNameValue
        End Get
        Set(ByVal value As String)
            _EquipNameValue = value
        End Set
    End Property

    Public Property CategoryCode() As String
        Get
            Return _CategoryCodeValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeValue = value
        End Set
    End Property

    Public Property CategoryName() As String
        Get
            Return _CategoryNameValue
        End Get
        Set(ByVal value As String)
            _CategoryNameValue = value
        End Set
    End Property
    Public Property CategoryCodeSub() As String
        Get
            Return _CategoryCodeSubValue
        End Get
        Set(ByVal value As String)
            _CategoryCodeSubValue = value
        End Set
    End Property

    Public Property CategoryNameSub() As String
        Get
            Return _CategoryNameSubValue
        End Get
        Set(ByVal value As String)
            _CategoryNameSubValue = value
        End Set
    End Property
    Public Property Model() As String
        Get
            Return _ModelValue
        End Get
        Set(ByVal value As String)
            _ModelValue = value
        End Set
    End Property
    Public Property LotNo() As String
        Get
            Return _LotNoValue
        End Get
        Set(ByVal value As String)
            _LotNoValue = value
        End Set
    End Property
    Public Property StandbyCode() As Integer
        Get
            Return _StandbyCodeValue
        End Get
        Set(ByVal value As Integer)
            _StandbyCodeValue = value
        End Set
    End Property

    Public Property SupplierName() As String
        Get
            Return _SupplierNameValue
        End Get
        Set(ByVal value As String)
            _SupplierNameValue = value
        End Set
    End Property

    Public Property MakerName() As String
        Get
            Return _MakerNameValue
        End Get
        Set(ByVal value As String)
            _MakerNameValue = value
        End Set
    End Property

    ''' <summary>
    ''' Friend access keeps the status selector inside the assembly, as with StatusEnd below.
    ''' </summary>
    Friend Property StatusCode() As Definitions.enmステータス
        Get
            Return _StatusCodeValue
        End Get
        Set(ByVal value As Definitions.enmステータス)
            _StatusCodeValue = value
        End Set
    End Property

    Friend Property StatusEnd() As Definitions.enm完了区分
        Get
            Return _StatusEndValue
        End Get
        Set(ByVal value As Definitions.enm完了区分)
            _StatusEndValue = value
        End Set
    End Property


    Public Property PostName() As String
        Get
            Return _PostNameValue
        End Get
        Set(ByVal value As String)
            _PostNameValue = value
        End Set
    End Property

    Public Property DateOfRegistration() As DateTime
        Get
            Return _DateOfRegistrationValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfRegistrationValue = value
        End Set
    End Property

    Public Property DateOfModify() As DateTime
        Get
            Return _DateOfModifyValue
        End Get
        Set(ByVal value As DateTime)
            _DateOfModifyValue = value
        End Set
    End Property

    Public Property UserCode() As Integer
        Get
            Return _UserCodeValue
        End Get
        Set(ByVal value As Integer)
            _UserCodeValue = value
        End Set
    End Property

    Public Property UserName() As String
        Get
            Return _UserNameValue
        End Get
        Set(ByVal value As String)
            _UserNameValue = value
        End Set
    End Property

    Public Property LoginName() As String
        Get
            Return _LoginNameValue
        End Get
        Set(ByVal value As String)
            _LoginNameValue = value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return _MemoValue
        End Get
        Set(ByVal value As String)
            _MemoValue = value
        End Set
    End Property

    Public Property RentID() As Long
        Get
            Return _RentID
        End Get
        Set(ByVal value As Long)
            _RentID = value
        End Set
    End Property
    Public Property DailyCheckID() As Long
        Get
            Return _DailyCheckID
        End Get
        Set(ByVal value As Long)
            _DailyCheckID = value
        End Set
    End Property
    ''' <summary>
    ''' Assigns through the properties, whose setters only store values. HistoryID takes -99, the
    ''' rent and daily check ids take -1, and numeric codes take -100. The category codes take the
    ''' text form of -100, and the two selectors take their 全て and 全件 members.
    ''' </summary>
    Public Sub Init()
        HistoryID = -99
        DateOfStart = Date.MinValue
        DateOfStartE = Date.MinValue
        DateOfEnd = Date.MinValue
        DateOfEndE = Date.MinValue
        EquipCode = ""
        EquipName = ""
        CategoryCode = -100.ToString
        CategoryName = ""
        CategoryCodeSub = -100.ToString
        CategoryNameSub = ""
        Model = ""
        LotNo = ""
        StandbyCode = -100
        SupplierName = ""
        MakerName = ""
        StatusCode = Definitions.enmステータス.全て
        StatusEnd = Definitions.enm完了区分.全件
        PostName = ""
        DateOfRegistration = Date.MinValue
        DateOfModify = Date.MinValue
        UserCode = -100
        UserName = ""
        LoginName = ""
        Memo = ""
        RentID = -1
        DailyCheckID = -1
    End Sub

End Class

''' <summary>
''' Holds one status change of a piece of equipment, with the status before and after and their
''' display names. Unlike the parameter classes, several setters do work: each code setter fills its
''' matching name by lookup, and EquipCode loads the machine record.
''' </summary>
Public Class StatusCard

#Region "変数の宣言・定義"
    ''' <summary>
    ''' The EquipCode setter reads this flag to decide where the before status comes from. It must
    ''' be assigned before EquipCode.
    ''' </summary>
    Private _IsAddNew As Boolean

    Private _HistoryID As Long

    Private _DateOfStart As DateTime
    Private _DateOfEndE As DateTime
    Private _DateOfEnd As DateTime
    Private _EquipCode As String
    ''' <summary>
    ''' The card owns this object. Each non-empty EquipCode assignment replaces it with a new
    ''' MEMachine, and empty text clears it to Nothing.
    ''' </summary>
    Private _EquipInfo As MEMachine

    ''' <summary>
    ''' Each code field has a name field beside it. The names are written only by the code setters,
    ''' so a code written straight to its field would leave the old name in place.
    ''' </summary>
    Private _StatusCode_Before As Definitions.enmステータス
    Private _StatusName_Before As String

    Private _StatusCode_After As Definitions.enmステータス
    Private _StatusName_After As String
    ''' <summary>
    ''' Standby, maintenance, abandonment, disposition and user each keep a code and a looked-up
    ''' name. The name has no setter of its own.
    ''' </summary>
    Private _StandbyDivisionCode As Integer
    Private _StandbyDivisionName As String
    Private _MaintenanceDivisionCode As Integer
    Private _MaintenanceDivisionName As String

    'Abandon
    Private _AbandonmentReasonCode As Integer
    Private _AbandonmentReasonName As String


    ''' <summary>
    ''' Completion is a plain Boolean here, while SchStatusHistoryParams filters it with the
    ''' Definitions enum.
    ''' </summary>
    Private _StatusEnd As Boolean

    Private _DispositionPostCode As Integer
    Private _DispositionPostName As String

    Private _DateOfRegistration As DateTime
    Private _DateOfModify As DateTime
    Private _UserCode As Integer
    Private _UserName As String
    Private _Memo As String
    Private _Evaluation As Definitions.enmEvaluation
#End Region


#Region "Propertyの定義"
    Public Property IsAddNew() As Boolean
        Get
            Return _IsAddNew
        End Get
        Set(ByVal value As Boolean)
            _IsAddNew = value
        End Set
    End Property

    Public Property HistoryID() As Long
        Get
            Return _HistoryID
        End Get
        Set(ByVal value As Long)
            _HistoryID = value
        End Set
    End Property
    Public Property DateOfStart() As DateTime
        Get
            Return _DateOfStart
        End Get
        Set(ByVal value As DateTime)
            _DateOfStart = value
        End Set
    End Property

    Public Property DateOfEndE() As DateTime
        Get
            Return _DateOfEndE
        End Get
        Set(ByVal value As DateTime)
            _DateOfEndE = value
        End Set
    End Property

    Public Property DateOfEnd() As DateTime
        Get
            Return _DateOfEnd
        End Get
        Set(ByVal value As DateTime)
            _DateOfEnd = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the code first, then either drops the machine data for empty text or loads a fresh
    ''' MEMachine for the code. Every non-empty assignment performs a new load, even when the same
    ''' code is set again.
    ''' </summary>
    Public Property EquipCode() As String
        Get
            Return _EquipCode
        End Get
        Set(ByVal value As String)
            _EquipCode = value

            ' Empty text means no equipment. The machine record is dropped and the before status
            ' becomes -1, which also refreshes its name through the StatusCode_Before setter.
            If value = "" Then
                Me._EquipInfo = Nothing
                Me.StatusCode_Before = -1
            Else
                ' The new MEMachine is initialised before the load, so it starts from known values
                ' before GetData2Class writes into it.
                Me._EquipInfo = New MEMachine()
                Me._EquipInfo.Init()
                ' A return of -1 from GetData2Class is the only result treated as failure here. On
                ' failure the setter shows a message box and carries on, so the card still holds
                ' the new MEMachine and the status step below still runs.
                If ADO.GetData2Class(value, Me._EquipInfo, クラス名.MEMachine) = -1 Then
                    MessageBox.Show("機器情報を取得できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                ' A new card copies the before status from the loaded machine's ステータス. An existing
                ' card gets -99 instead, so its earlier status is not taken from the machine.
                ' Setting IsAddNew after EquipCode does not redo this choice.
                If Me.IsAddNew Then
                    Me.StatusCode_Before = Me._EquipInfo.ステータス
                Else
                    Me.StatusCode_Before = -99
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Has no setter. It is Nothing after Init or an empty EquipCode; otherwise it is the MEMachine
    ''' from the last non-empty assignment, even if that load failed.
    ''' </summary>
    Public ReadOnly Property EquipInfo() As MEMachine
        Get
            Return _EquipInfo
        End Get
    End Property

    Friend Property StatusCode_Before() As Definitions.enmステータス
        Get
            Return _StatusCode_Before
        End Get
        Set(ByVal value As Definitions.enmステータス)
            ' The name is recomputed on every set, including the -1 and -99 marks.
            ' StatusName_Before therefore always matches the code last written through this
            ' property.
            _StatusCode_Before = value
            _StatusName_Before = Common.GetStatusName(value)
        End Set
    End Property

    Public ReadOnly Property StatusName_Before() As String
        Get
            Return _StatusName_Before
        End Get
    End Property

    Friend Property StatusCode_After() As Definitions.enmステータス
        Get
            Return _StatusCode_After
        End Get
        Set(ByVal value As Definitions.enmステータス)
            ' The after status follows the same rule: each set also refreshes StatusName_After
            ' through Common.GetStatusName.
            _StatusCode_After = value
            _StatusName_After = Common.GetStatusName(value)
        End Set
    End Property

    Public ReadOnly Property StatusName_After() As String
        Get
            Return _StatusName_After
        End Get
    End Property

    Public Property StandbyDivisionCode() As Integer
        Get
            Return _StandbyDivisionCode
        End Get
        Set(ByVal value As Integer)
            ' -1 clears the name without a lookup. Any other value, including 0, is looked up in
            ' the 使用 master through ADO.GetNameByKey on every assignment.
            _StandbyDivisionCode = value
            If value = -1 Then
                _StandbyDivisionName = ""
            Else
                Me._StandbyDivisionName = ADO.GetNameByKey(value, Definitions.enmマスタ.使用)
            End If
        End Set
    End Property

    Public ReadOnly Property StandbyDivisionName() As String
        Get
            Return _StandbyDivisionName
        End Get
    End Property

    Public Property MaintenanceDivisionCode() As Integer
        Get
            Return _MaintenanceDivisionCode
        End Get
        Set(ByVal value As Integer)
            ' Same pattern as the standby code: -1 gives empty text, and anything else is looked
            ' up in the 保守区分 master.
            _MaintenanceDivisionCode = value
            If value = -1 Then
                _MaintenanceDivisionName = ""
            Else
                Me._MaintenanceDivisionName = ADO.GetNameByKey(value, Definitions.enmマスタ.保守区分)
            End If
        End Set
    End Property

    Public ReadOnly Property MaintenanceDivisionName() As String
        Get
            Return _MaintenanceDivisionName
        End Get
    End Property

    Public Property AbandonmentReasonCode() As Integer
        Get
            Return _AbandonmentReasonCode
        End Get
        Set(ByVal value As Integer)
            _AbandonmentReasonCode = value
            ' Both -1 and -99 count as no reason and skip the lookup. Other codes fetch their name
            ' from the 廃棄理由 master.
            If value = -1 Or value = -99 Then
                _AbandonmentReasonName = ""
            Else
                Me._AbandonmentReasonName = ADO.GetNameByKey(value, Definitions.enmマスタ.廃棄理由)
            End If
        End Set
    End Property

    Public ReadOnly Property AbandonmentReasonName() As String
        Get
            Return _AbandonmentReasonName
        End Get
    End Property


    Public Property StatusEnd() As Boolean
        Get
            Return _StatusEnd
        End Get
        Set(ByVal value As Boolean)
            _StatusEnd = value
        End Set
    End Property

    Public Property DispositionPostCode() As Integer
        Get
            Return _DispositionPostCode
        End Get
        Set(ByVal value As Integer)
            ' Only -1 is treated as empty; any other value is looked up in the 部署 master. The -100
            ' mark used by the parameter classes would therefore trigger a lookup here.
            _DispositionPostCode = value

            If value = -1 Then
                _DispositionPostName = ""
            Else
                Me._DispositionPostName = ADO.GetNameByKey(value, Definitions.enmマスタ.部署)
            End If
        End Set
    End Property

    Public ReadOnly Property DispositionPostName() As String
        Get
            Return _DispositionPostName
        End Get
    End Property

    Public Property DateOfRegistration() As DateTime
        Get
            Return _DateOfRegistration
        End Get
        Set(ByVal value As DateTime)
            _DateOfRegistration = value
        End Set
    End Property

    Public Property DateOfModify() As DateTime
        Get
            Return _DateOfModify
        End Get
        Set(ByVal value As DateTime)
            _DateOfModify = value
        End Set
    End Property

    Public Property UserCode() As Integer
        Get
            Return _UserCode
        End Get
        Set(ByVal value As Integer)
            ' -1 clears the user name. Other codes are looked up in the 技師 master each time the
            ' property is set.
            _UserCode = value
            If value = -1 Then
                _UserName = ""
            Else
                Me._UserName = ADO.GetNameByKey(value, Definitions.enmマスタ.技師)
            End If
        End Set
    End Property

    Public ReadOnly Property UserName() As String
        Get
            Return _UserName
        End Get
    End Property

    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal value As String)
            _Memo = value
        End Set
    End Property

    Friend Property Evaluation() As Definitions.enmEvaluation
        Get
            Return _Evaluation
        End Get
        Set(ByVal value As Definitions.enmEvaluation)
            _Evaluation = value
        End Set
    End Property

#End Region

#Region "メソッド"
    ''' <summary>
    ''' Order matters here. IsAddNew is set to True first, and each code is assigned through its
    ''' setter so the matching name is reset as well. StandbyDivisionCode is never assigned, so its
    ''' code and name carry over unchanged: 0 and Nothing on a fresh card.
    ''' </summary>
    Public Sub Init()
        Me.IsAddNew = True

        HistoryID = -1

        DateOfStart = Date.MinValue
        DateOfEndE = Date.MinValue
        DateOfEnd = Date.MinValue

        ' Empty text takes the no-equipment branch, so Init loads nothing. It also sets
        ' StatusCode_Before to -1, which the next line sets again.
        EquipCode = ""

        StatusCode_Before = -1
        StatusCode_After = -1

        MaintenanceDivisionCode = -1

        ' -1 gives an empty abandonment reason name without any lookup.
        AbandonmentReasonCode = -1

        StatusEnd = False

        ' -1 is the one disposition value that skips the 部署 lookup, so Init leaves the post name
        ' empty.
        DispositionPostCode = -1

        DateOfRegistration = Date.MinValue
        DateOfModify = Date.MinValue
        ' -1 leaves the user name empty without a 技師 lookup.
        UserCode = -1
        Memo = ""
        Evaluation = Definitions.enmEvaluation.None
    End Sub
#End Region

End Class

''' <summary>
''' Holds one supplier: code, names, address and contact fields, memo, mail and URL. The IsAddNew
''' flag is a public field rather than a property.
''' </summary>
Public Class SupplierCard
    Public IsAddNew As Boolean

#Region "変数の宣言"
    Private _SupplierCode As Integer
    Private _SupplierName As String
    Private _SupplierKana As String
    Private _ZIPCode As String
    Private _Address As String
    Private _PhoneNo As String
    Private _FAXNo As String
    Private _Clerk As String
    Private _Memo As String
    Private _Mail As String
    Private _URL As String
#End Region

#Region "プロパティ"

    Public Property SupplierCode() As Integer
        Get
            Return _SupplierCode
        End Get
        Set(ByVal value As Integer)
            _SupplierCode = value
        End Set
    End Property

    Public Property SupplierName() As String
        Get
            Return _SupplierName
        End Get
        Set(ByVal value As String)
            _SupplierName = value
        End Set
    End Property

    Public Property SupplierKana() As String
        Get
            Return _SupplierKana
        End Get
        Set(ByVal value As String)
            _SupplierKana = value
        End Set
    End Property

    Public Property ZIPCode() As String
        Get
            Return _ZIPCode
        End Get
        Set(ByVal value As String)
            _ZIPCode = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property

    Public Property PhoneNo() As String
        Get
            Return _PhoneNo
        End Get
        Set(ByVal value As String)
            _PhoneNo = value
        End Set
    End Property

    Public Property FAXNo() As String
        Get
            Return _FAXNo
        End Get
        Set(ByVal value As String)
            _FAXNo = value
        End Set
    End Property

    Public Property Clerk() As String
        Get
            Return _Clerk
        End Get
        Set(ByVal value As String)
            _Clerk = value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal value As String)
            _Memo = value
        End Set
    End Property

    Public Property Mail() As String
        Get
            Return _Mail
        End Get
        Set(ByVal value As String)
            _Mail = value
        End Set
    End Property

    Public Property URL() As String
        Get
            Return _URL
        End Get
        Set(ByVal value As String)
            _URL = value
        End Set
    End Property

#End Region

#Region "プロシージャ"
    ''' <summary>
    ''' IsAddNew becomes False, the opposite of StatusCard.Init, so after Init it reads False until
    ''' set again. Fields are written directly rather than through the properties, which only store
    ''' values anyway. The code starts at -1 and every text field at empty text.
    ''' </summary>
    Public Sub Init()
        IsAddNew = False
        Me._SupplierCode = -1
        Me._SupplierName = ""
        Me._SupplierKana = ""
        Me._ZIPCode = ""
        Me._Address = ""
        Me._PhoneNo = ""
        Me._FAXNo = ""
        Me._Clerk = ""
        Me._Memo = ""
        Me._Mail = ""
        Me._URL = ""
    End Sub
#End Region
End Class


''' <summary>
''' Holds supplier data as plain public fields with no properties. It has two phone numbers, FAX,
''' EMail and a Long code, where SupplierCard has one PhoneNo, FAXNo, Mail and an Integer code.
''' Copying between the two means mapping fields by hand, and a code above the Integer range cannot
''' move into SupplierCard.
''' </summary>
Public Class SupplierInfo
    Public IsAddNew As Boolean

    Public Code As Long
    Public Kana As String
    Public Name As String
    Public ZipCode As String
    Public Address As String
    Public Clerk As String
    Public Phone1 As String
    Public Phone2 As String
    Public FAX As String
    Public URL As String
    Public EMail As String
    Public Memo As String

    ''' <summary>
    ''' Resets every field: IsAddNew to False, Code to -1 and each text field to empty text, so no
    ''' field stays Nothing.
    ''' </summary>
    Public Sub Init()
        IsAddNew = False
        Code = -1
        Kana = ""
        Name = ""
        ZipCode = ""
        Address = ""
        Clerk = ""
        Phone1 = ""
        Phone2 = ""
        FAX = ""
        URL = ""
        EMail = ""
        Memo = ""
    End Sub
End Class

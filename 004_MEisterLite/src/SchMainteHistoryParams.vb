Imports GlobalDefinitions.Definitions

''' <summary>
''' Maintenance-history filter. Names such as SupplierName and CategoryName sit beside their codes,
''' and Init clears both, so a reset holder carries neither a code nor its display text.
''' </summary>
Public Class SchMainteHistoryParams
    Private _MaintenanceIDValue As Integer
    ''' <summary>
    ''' The four DateTime fields form two pairs of bounds: Start with StartE, and End with EndE.
    ''' Nothing in this class checks the order within a pair. A caller can set a later value into
    ''' either member, and it is kept as given.
    ''' </summary>
    Private _DateOfMaintenanceStartValue As DateTime
    Private _DateOfMaintenanceStartEValue As DateTime
    Private _DateOfMaintenanceEndValue As DateTime
    Private _DateOfMaintenanceEndEValue As DateTime
    ''' <summary>
    ''' SupplierCode and MaintenanceID are the only Integer fields that Init sets to -99. Every
    ''' other Integer code field is reset to -100.
    ''' </summary>
    Private _SupplierCodeValue As Integer
    Private _SupplierNameValue As String
    ''' <summary>
    ''' MakerCode is the only Long field. Callers can assign an Integer to it directly, because the
    ''' value widens. Reading it into an Integer variable needs a narrowing conversion.
    ''' </summary>
    Private _MakerCodeValue As Long
    Private _MakerNameValue As String
    ''' <summary>
    ''' EquipCode is held as text, like the category codes. Init resets it to an empty string,
    ''' though, not to "-100". A reset equipment filter is therefore recognised by being empty, and
    ''' a reset category filter by holding "-100".
    ''' </summary>
    Private _EquipCodeValue As String
    Private _EquipNameValue As String
    Private _CategoryCodeValue As String
    Private _CategoryCodeSubValue As String
    Private _CategoryNameValue As String
    Private _CategoryNameSubValue As String
    Private _ModelValue As String
    Private _LotNoValue As String
    Private _YearyMainteContractValue As Integer
    ''' <summary>
    ''' The post code fields are Strings, but their properties are typed Integer. The values pass
    ''' through VB's implicit String and Integer conversions, which are allowed only while Option
    ''' Strict is Off.
    ''' </summary>
    Private _ManagementPostCodeValue As String
    Private _ManagementPostNameValue As String
    Private _DispositionPostCodeValue As String
    Private _DispositionPostNameValue As String
    Private _MaintenanceCodeValue As Integer
    Private _MakerRepairValue As Integer
    Private _CauseCodeValue As Integer
    Private _CheckCodeValue As Integer
    Private _AbondonmentCodeValue As Integer
    Private _UserNameValue As String
    ''' <summary>
    ''' Before Init runs, this enum field holds the default value 0 of its underlying type. Init
    ''' replaces it with 全件.
    ''' </summary>
    Private _MainteEndValue As enm完了区分
    Private _PartsName As String    ' 部品名称
    Private _ClassDivCode As Integer    ' クラス分類コード
    Private _EXMainteDivCode As Integer ' 特定保守管理コード
    ''' <summary>
    ''' The constructor only calls the base constructor. It does not call Init, so a new object
    ''' holds 0 in its numeric codes and Nothing in its strings, not -99, -100 or "". A caller that
    ''' wants the reset values must call Init after New.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Each property is a plain get and set with no validation. Negative codes, Nothing strings and
    ''' out-of-range dates are all stored exactly as assigned.
    ''' </summary>
    Public Property MaintenanceID() As Integer
        Get
            Return Me._MaintenanceIDValue
        End Get
        Set(ByVal Value As Integer)
            Me._MaintenanceIDValue = Value
        End Set
    End Property
    ''' <summary>
    ''' After Init, each of the four date properties returns Date.MinValue until a caller assigns
    ''' another date.
    ''' </summary>
    Public Property DateOfMaintenanceStart() As DateTime
        Get
            Return Me._DateOfMaintenanceStartValue
        End Get
        Set(ByVal Value As DateTime)
            Me._DateOfMaintenanceStartValue = Value
        End Set
    End Property
    Public Property DateOfMaintenanceStartE() As DateTime
        Get
            Return Me._DateOfMaintenanceStartEValue
        End Get
        Set(ByVal Value As DateTime)
            Me._DateOfMaintenanceStartEValue = Value
        End Set
    End Property
    Public Property DateOfMaintenanceEnd() As DateTime
        Get
            Return Me._DateOfMaintenanceEndValue
        End Get
        Set(ByVal Value As DateTime)
            Me._DateOfMaintenanceEndValue = Value
        End Set
    End Property
    Public Property DateOfMaintenanceEndE() As DateTime
        Get
            Return Me._DateOfMaintenanceEndEValue
        End Get
        Set(ByVal Value As DateTime)
            Me._DateOfMaintenanceEndEValue = Value
        End Set
    End Property
    Public Property SupplierCode() As Integer
        Get
            Return Me._SupplierCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._SupplierCodeValue = Value
        End Set
    End Property
    Public Property SupplierName() As String
        Get
            Return Me._SupplierNameValue
        End Get
        Set(ByVal Value As String)
            Me._SupplierNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The Long type lets MakerCode hold values beyond the Integer range that the other numeric
    ''' codes are limited to.
    ''' </summary>
    Public Property MakerCode() As Long
        Get
            Return Me._MakerCodeValue
        End Get
        Set(ByVal Value As Long)
            Me._MakerCodeValue = Value
        End Set
    End Property
    Public Property MakerName() As String
        Get
            Return Me._MakerNameValue
        End Get
        Set(ByVal Value As String)
            Me._MakerNameValue = Value
        End Set
    End Property
    Public Property EquipCode() As String
        Get
            Return Me._EquipCodeValue
        End Get
        Set(ByVal Value As String)
            Me._EquipCodeValue = Value
        End Set
    End Property
    Public Property EquipName() As String
        Get
            Return Me._EquipNameValue
        End Get
        Set(ByVal Value As String)
            Me._EquipNameValue = Value
        End Set
    End Property
    Public Property CategoryCode() As String
        Get
            Return Me._CategoryCodeValue
        End Get
        Set(ByVal Value As String)
            Me._CategoryCodeValue = Value
        End Set
    End Property
    Public Property CategoryName() As String
        Get
            Return Me._CategoryNameValue
        End Get
        Set(ByVal Value As String)
            Me._CategoryNameValue = Value
        End Set
    End Property
    Public Property CategoryCodeSub() As String
        Get
            Return Me._CategoryCodeSubValue
        End Get
        Set(ByVal Value As String)
            Me._CategoryCodeSubValue = Value
        End Set
    End Property
    Public Property CategoryNameSub() As String
        Get
            Return Me._CategoryNameSubValue
        End Get
        Set(ByVal Value As String)
            Me._CategoryNameSubValue = Value
        End Set
    End Property
    Public Property Model() As String
        Get
            Return Me._ModelValue
        End Get
        Set(ByVal Value As String)
            Me._ModelValue = Value
        End Set
    End Property
    Public Property LotNo() As String
        Get
            Return Me._LotNoValue
        End Get
        Set(ByVal Value As String)
            Me._LotNoValue = Value
        End Set
    End Property
    Public Property YearyMainteContract() As Integer
        Get
            Return Me._YearyMainteContractValue
        End Get
        Set(ByVal Value As Integer)
            Me._YearyMainteContractValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter turns the stored text back into an Integer, and the setter stores the Integer as
    ''' text. For example, setting 5 stores "5" and reading gives 5 again. Because only this setter
    ''' writes the field, the text is numeric once a value has been set.
    ''' </summary>
    Public Property ManagementPostCode() As Integer
        Get
            Return Me._ManagementPostCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._ManagementPostCodeValue = Value
        End Set
    End Property
    Public Property ManagementPostName() As String
        Get
            Return Me._ManagementPostNameValue
        End Get
        Set(ByVal Value As String)
            Me._ManagementPostNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' DispositionPostCode converts between Integer and text in the same way as ManagementPostCode.
    ''' Setting -100 stores "-100", and reading it back returns -100.
    ''' </summary>
    Public Property DispositionPostCode() As Integer
        Get
            Return Me._DispositionPostCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._DispositionPostCodeValue = Value
        End Set
    End Property
    Public Property DispositionPostName() As String
        Get
            Return Me._DispositionPostNameValue
        End Get
        Set(ByVal Value As String)
            Me._DispositionPostNameValue = Value
        End Set
    End Property
    Public Property MaintenanceCode() As Integer
        Get
            Return Me._MaintenanceCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._MaintenanceCodeValue = Value
        End Set
    End Property
    Public Property MakerRepair() As Integer
        Get
            Return Me._MakerRepairValue
        End Get
        Set(ByVal Value As Integer)
            Me._MakerRepairValue = Value
        End Set
    End Property
    Public Property CauseCode() As Integer
        Get
            Return Me._CauseCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._CauseCodeValue = Value
        End Set
    End Property
    Public Property CheckCode() As Integer
        Get
            Return Me._CheckCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._CheckCodeValue = Value
        End Set
    End Property
    Public Property AbondonmentCode() As Integer
        Get
            Return Me._AbondonmentCodeValue
        End Get
        Set(ByVal Value As Integer)
            Me._AbondonmentCodeValue = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return Me._UserNameValue
        End Get
        Set(ByVal Value As String)
            Me._UserNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' MainteEnd is Friend while the rest of the properties are Public.
    ''' </summary>
    Friend Property MainteEnd() As enm完了区分
        Get
            Return _MainteEndValue
        End Get
        Set(ByVal Value As enm完了区分)
            _MainteEndValue = Value
        End Set
    End Property
    ''' <summary>
    ''' PartsName, ClassDivCode and EXMainteDivCode use backing fields without the Value suffix.
    ''' Their getters and setters still follow the same plain pattern as the other properties.
    ''' </summary>
    Public Property PartsName() As String
        Get
            Return _PartsName
        End Get
        Set(ByVal Value As String)
            _PartsName = Value
        End Set
    End Property
    Public Property ClassDivCode() As Integer
        Get
            Return _ClassDivCode
        End Get
        Set(ByVal Value As Integer)
            _ClassDivCode = Value
        End Set
    End Property
    Public Property EXMainteDivCode() As Integer
        Get
            Return _EXMainteDivCode
        End Get
        Set(ByVal Value As Integer)
            _EXMainteDivCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Init assigns through the properties rather than the fields, so any logic later added to a
    ''' setter also runs on reset.
    ''' </summary>
    Public Sub Init()
        ' MaintenanceID and SupplierCode reset to -99, not the -100 of the other codes, so a test
        ' for the reset value must match the field.
        Me.MaintenanceID = -99
        ' All four date bounds reset to Date.MinValue. In VB, Date is DateTime, so this equals
        ' DateTime.MinValue and the value the fields hold before Init.
        Me.DateOfMaintenanceStart = Date.MinValue
        Me.DateOfMaintenanceStartE = Date.MinValue
        Me.DateOfMaintenanceEnd = Date.MinValue
        Me.DateOfMaintenanceEndE = Date.MinValue
        Me.SupplierCode = -99
        Me.SupplierName = ""
        ' MakerCode is a Long, and the Integer -100 widens to it.
        Me.MakerCode = -100
        Me.MakerName = ""
        ' EquipName is cleared together with EquipCode. After Init, both parts of the equipment
        ' filter are empty strings.
        Me.EquipCode = ""
        Me.EquipName = ""
        ' The category codes are text and are stored as "-100". Their names reset to empty
        ' strings.
        Me.CategoryCode = (-100).ToString
        Me.CategoryName = ""
        Me.CategoryCodeSub = (-100).ToString
        Me.CategoryNameSub = ""
        ' Model and LotNo are free-text filters. Init clears them to empty strings, not to a
        ' numeric marker.
        Me.Model = ""
        Me.LotNo = ""
        Me.YearyMainteContract = -100
        ' The Integer -100 goes through the property's setter, so the String field ends up holding
        ' the text "-100".
        Me.ManagementPostCode = -100
        Me.ManagementPostName = ""
        ' DispositionPostCode is reset the same way, so its field also holds "-100", and
        ' DispositionPostName is cleared beside it.
        Me.DispositionPostCode = -100
        Me.DispositionPostName = ""
        ' MaintenanceCode, CauseCode, CheckCode and AbondonmentCode all reset to -100, the same
        ' marker used by the other Integer codes.
        Me.MaintenanceCode = -100
        Me.CauseCode = -100
        Me.CheckCode = -100
        Me.AbondonmentCode = -100
        Me.UserName = ""
        ' Init can assign MainteEnd even though the property is Friend, because Init belongs to
        ' the same class. Outside this assembly, code cannot set or read that property.
        Me.MainteEnd = enm完了区分.全件
        ' MakerRepair is reset after MainteEnd, out of field order. The order has no effect,
        ' because every setter writes only its own field.
        Me.MakerRepair = -100
        Me.PartsName = ""
        Me.ClassDivCode = -100
        ' Once this last assignment runs, every property holds its reset value. Calling Init again
        ' leads to the same state, whatever values were set before.
        Me.EXMainteDivCode = -100
    End Sub
End Class

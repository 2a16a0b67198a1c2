' Holds the data of one catalog entry as properties over private fields, for a caller to fill from
' a form or a record. Init puts the object into a new-entry state by setting AddNew to True and
' resetting most fields to sentinel or empty values. Nearly every property is a plain get/set
' pair. The exception is the CatalogNo setter: it reads AddNew to derive the read-only Purchased
' and EquipsCount values, so AddNew must hold its final value before CatalogNo is assigned.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports GlobalDefinitions

''' <summary>
''' Most members pass values through unchanged. Only the CatalogNo setter has side effects.
''' </summary>
Public Class MECatalog
    ''' <summary>
    ''' Public field with no property wrapper. Init sets it to True. For an existing entry the
    ''' caller must set it to False before assigning CatalogNo; otherwise Purchased stays False and
    ''' EquipsCount stays 0 without any lookup.
    ''' </summary>
    Public AddNew As Boolean
    ''' <summary>
    ''' Written only by the CatalogNo setter and exposed read-only through Purchased. Init does not
    ''' reset it, so it keeps its previous value until CatalogNo is set again.
    ''' </summary>
    Private _PurchasedValue As Boolean
    Private _MainteContractValue As Boolean
    Private _ContractIntervalValue As Long
    Private _ContractUnitCodeValue As Integer
    Private _ContractCostValue As Double
    Private _CatalogNoValue As Integer
    Private _CatalogNameValue As String
    Private _MakerCodeValue As Integer
    Private _MakerNameValue As String
    Private _PurchaceCodeValue As Integer
    Private _PurchaceNameValue As String
    Private _CategoryCodeValue As String
    Private _CategoryNameValue As String
    Private _CategoryCodeSub1Value As String
    Private _CategoryNameSub1Value As String
    Private _CategoryCodeSub2Value As String
    Private _CategoryNameSub2Value As String
    Private _PictPathValue As String
    Private _ModelCodeValue As String
    Private _ModelNameValue As String
    Private _ApprovalNoValue As String
    Private _FixedPriceValue As Double
    Private _LifeValue As Long
    Private _DateOfSalesBeginningValue As Date
    Private _EndOfSalesValue As Boolean
    Private _EndOfSupportValue As Boolean
    Private _DateOfSalesEndValue As Date
    Private _DateOfSupportEndValue As Date
    Private _PeriodicCheckAValue As Long
    Private _PeriodicCheckBValue As Long
    Private _PeriodicCheckUnitCodeValue As Integer
    Private _MemoValue As String
    Private _DateOfRegistrationValue As Date
    Private _DateOfUpdateValue As Date
    Private _ClassDivCodeValue As Integer
    Private _ClassDivNameValue As String
    Private _ExMaintenanceDivCodeValue As Integer
    Private _ExMaintenanceDivNameValue As String
    Private _CapacitanceValue As String
    ''' <summary>
    ''' Written only by the CatalogNo setter, like _PurchasedValue. Init also leaves this untouched.
    ''' </summary>
    Private _EquipsCount As Long

    ''' <summary>
    ''' Init clears its ten AdditionalInfoValue slots to empty text. Otherwise it is stored and
    ''' returned only through the Friend AdditionalInfo property.
    ''' </summary>
    Private _AdditionalInfo As Definitions.typAddtionalInfo

    ''' <summary>
    ''' Resets the object for entering a new catalog entry. Numeric codes become -1, the category
    ''' codes become the text "-99", and the model code becomes the text "-1". The sales and support
    ''' dates become today, and the registration and update dates become the Date default.
    ''' </summary>
    Public Sub Init()
        AddNew = True

        _MainteContractValue = False
        _ContractIntervalValue = 0
        ' The unit code uses -1 as its "not chosen" value, while the interval and cost start at 0.
        _ContractUnitCodeValue = -1
        _ContractCostValue = 0

        _CatalogNoValue = -1
        _CatalogNameValue = ""
        _MakerCodeValue = -1
        _MakerNameValue = ""
        _PurchaceCodeValue = -1
        _PurchaceNameValue = ""
        ' The category codes are strings, so the -99 sentinel is stored as text. Code testing for
        ' "no category" must compare strings, not numbers.
        _CategoryCodeValue = (-99).ToString
        _CategoryNameValue = ""
        _CategoryCodeSub1Value = (-99).ToString
        _CategoryNameSub1Value = ""
        _CategoryCodeSub2Value = (-99).ToString
        _CategoryNameSub2Value = ""
        _PictPathValue = ""
        ' The model code uses a different sentinel from the category codes: "-1" rather than
        ' "-99".
        _ModelCodeValue = (-1).ToString
        _ModelNameValue = ""
        _ApprovalNoValue = ""
        _FixedPriceValue = 0
        _LifeValue = 0
        ' Today gives the current local date at midnight. It is used here and for both end dates,
        ' so a fresh entry shows the same start and end dates.
        _DateOfSalesBeginningValue = Today
        _EndOfSalesValue = False
        _EndOfSupportValue = False
        _DateOfSalesEndValue = Today
        _DateOfSupportEndValue = Today
        _PeriodicCheckAValue = 0
        _PeriodicCheckBValue = 0
        ' Unlike the other unit and division codes, this one starts at 0, not -1.
        _PeriodicCheckUnitCodeValue = 0
        _MemoValue = ""
        ' Assigning Nothing to a Date stores its default value, the minimum date, not a null.
        ' "Never registered" can only be detected by comparing against that value.
        _DateOfRegistrationValue = Nothing
        _DateOfUpdateValue = Nothing

        _ClassDivCodeValue = -1
        _ClassDivNameValue = ""
        _ExMaintenanceDivCodeValue = -1
        _ExMaintenanceDivNameValue = ""

        _CapacitanceValue = ""

        ' Clears all ten additional-info slots. Any slot left out here would keep its text from an
        ' earlier entry.
        _AdditionalInfo.AdditionalInfoValue1 = ""
        _AdditionalInfo.AdditionalInfoValue2 = ""
        _AdditionalInfo.AdditionalInfoValue3 = ""
        _AdditionalInfo.AdditionalInfoValue4 = ""
        _AdditionalInfo.AdditionalInfoValue5 = ""
        _AdditionalInfo.AdditionalInfoValue6 = ""
        _AdditionalInfo.AdditionalInfoValue7 = ""
        _AdditionalInfo.AdditionalInfoValue8 = ""
        _AdditionalInfo.AdditionalInfoValue9 = ""
        _AdditionalInfo.AdditionalInfoValue10 = ""
    End Sub

    ''' <summary>
    ''' Has no setter. Its value comes only from the CatalogNo setter, which makes it True when at
    ''' least one equipment record counts against the catalog number.
    ''' </summary>
    Public ReadOnly Property Purchased As Boolean
        Get
            Purchased = _PurchasedValue
        End Get
    End Property
    Public Property MainteContract() As Boolean
        Get
            MainteContract = _MainteContractValue
        End Get
        Set(Value As Boolean)
            _MainteContractValue = Value
        End Set
    End Property
    Public Property ContractInterval() As Long
        Get
            ContractInterval = _ContractIntervalValue
        End Get
        Set(Value As Long)
            _ContractIntervalValue = Value
        End Set
    End Property
    Public Property ContractUnitCode() As Integer
        Get
            ContractUnitCode = _ContractUnitCodeValue
        End Get
        Set(Value As Integer)
            _ContractUnitCodeValue = Value
        End Set
    End Property
    Public Property ContractCost() As Double
        Get
            ContractCost = _ContractCostValue
        End Get
        Set(Value As Double)
            _ContractCostValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this triggers the purchase check, so assignment order matters: set AddNew first,
    ''' then CatalogNo.
    ''' </summary>
    Public Property CatalogNo() As Integer
        Get
            CatalogNo = _CatalogNoValue
        End Get
        Set(Value As Integer)
            ' The number is stored before the branch, so the lookup below uses the new value.
            _CatalogNoValue = Value
            ' A new entry cannot have equipment yet, so the count is forced to 0 and Purchased to
            ' False without any lookup.
            If AddNew = True Then
                _EquipsCount = 0
                _PurchasedValue = False
            Else
                ' For an existing entry the count comes from ADO.GetEquipsCountFromCatalogNo, and
                ' this runs again on every assignment. A result of 3 gives Purchased True. A
                ' result of 0 or below gives False.
                _EquipsCount = ADO.GetEquipsCountFromCatalogNo(_CatalogNoValue)
                If _EquipsCount > 0 Then
                    _PurchasedValue = True
                Else
                    _PurchasedValue = False
                End If

            End If

        End Set
    End Property
    Public Property CatalogName() As String
        Get
            CatalogName = _CatalogNameValue
        End Get
        Set(Value As String)
            _CatalogNameValue = Value
        End Set
    End Property
    Public Property MakerCode() As Integer
        Get
            MakerCode = _MakerCodeValue
        End Get
        Set(Value As Integer)
            _MakerCodeValue = Value
        End Set
    End Property
    Public Property MakerName() As String
        Get
            MakerName = _MakerNameValue
        End Get
        Set(Value As String)
            _MakerNameValue = Value
        End Set
    End Property
    Public Property PurchaceCode() As Integer
        Get
            PurchaceCode = _PurchaceCodeValue
        End Get
        Set(Value As Integer)
            _PurchaceCodeValue = Value
        End Set
    End Property
    Public Property PurchaceName() As String
        Get
            PurchaceName = _PurchaceNameValue
        End Get
        Set(Value As String)
            _PurchaceNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The category codes are held as strings throughout, unlike the maker and purchase codes,
    ''' which are Integer.
    ''' </summary>
    Public Property CategoryCode() As String
        Get
            CategoryCode = _CategoryCodeValue
        End Get
        Set(Value As String)
            _CategoryCodeValue = Value
        End Set
    End Property
    Public Property CategoryName() As String
        Get
            CategoryName = _CategoryNameValue
        End Get
        Set(Value As String)
            _CategoryNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Sub-level category codes follow the same string form and the "-99" sentinel set in Init.
    ''' </summary>
    Public Property CategoryCodeSub1() As String
        Get
            CategoryCodeSub1 = _CategoryCodeSub1Value
        End Get
        Set(Value As String)
            _CategoryCodeSub1Value = Value
        End Set
    End Property
    Public Property CategoryNameSub1() As String
        Get
            CategoryNameSub1 = _CategoryNameSub1Value
        End Get
        Set(Value As String)
            _CategoryNameSub1Value = Value
        End Set
    End Property
    Public Property CategoryCodeSub2() As String
        Get
            CategoryCodeSub2 = _CategoryCodeSub2Value
        End Get
        Set(Value As String)
            _CategoryCodeSub2Value = Value
        End Set
    End Property
    Public Property CategoryNameSub2() As String
        Get
            CategoryNameSub2 = _CategoryNameSub2Value
        End Get
        Set(Value As String)
            _CategoryNameSub2Value = Value
        End Set
    End Property
    Public Property PictPath() As String
        Get
            PictPath = _PictPathValue
        End Get
        Set(Value As String)
            _PictPathValue = Value
        End Set
    End Property
    Public Property ModelCode() As String
        Get
            ModelCode = _ModelCodeValue
        End Get
        Set(Value As String)
            _ModelCodeValue = Value
        End Set
    End Property
    Public Property ModelName() As String
        Get
            ModelName = _ModelNameValue
        End Get
        Set(Value As String)
            _ModelNameValue = Value
        End Set
    End Property
    Public Property ApprovalNo() As String
        Get
            ApprovalNo = _ApprovalNoValue
        End Get
        Set(Value As String)
            _ApprovalNoValue = Value
        End Set
    End Property
    Public Property FixedPrice() As Double
        Get
            FixedPrice = _FixedPriceValue
        End Get
        Set(Value As Double)
            _FixedPriceValue = Value
        End Set
    End Property
    Public Property Life() As Long
        Get
            Life = _LifeValue
        End Get
        Set(Value As Long)
            _LifeValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given. Nothing here checks that the start date comes before DateOfSalesEnd or
    ''' DateOfSupportEnd.
    ''' </summary>
    Public Property DateOfSalesBeginning() As Date
        Get
            DateOfSalesBeginning = _DateOfSalesBeginningValue
        End Get
        Set(Value As Date)
            _DateOfSalesBeginningValue = Value
        End Set
    End Property
    ''' <summary>
    ''' These flags are independent of DateOfSalesEnd and DateOfSupportEnd. Setting one does not
    ''' change the other.
    ''' </summary>
    Public Property EndOfSales() As Boolean
        Get
            EndOfSales = _EndOfSalesValue
        End Get
        Set(Value As Boolean)
            _EndOfSalesValue = Value
        End Set
    End Property
    Public Property EndOfSupport() As Boolean
        Get
            EndOfSupport = _EndOfSupportValue
        End Get
        Set(Value As Boolean)
            _EndOfSupportValue = Value
        End Set
    End Property
    Public Property DateOfSalesEnd() As Date
        Get
            DateOfSalesEnd = _DateOfSalesEndValue
        End Get
        Set(Value As Date)
            _DateOfSalesEndValue = Value
        End Set
    End Property
    Public Property DateOfSupportEnd() As Date
        Get
            DateOfSupportEnd = _DateOfSupportEndValue
        End Get
        Set(Value As Date)
            _DateOfSupportEndValue = Value
        End Set
    End Property
    ''' <summary>
    ''' PeriodicCheckA and PeriodicCheckB are stored as separate numbers that share the single
    ''' PeriodicCheckUnitCode. Neither is checked against the other.
    ''' </summary>
    Public Property PeriodicCheckA() As Long
        Get
            PeriodicCheckA = _PeriodicCheckAValue
        End Get
        Set(Value As Long)
            _PeriodicCheckAValue = Value
        End Set
    End Property
    Public Property PeriodicCheckB() As Long
        Get
            PeriodicCheckB = _PeriodicCheckBValue
        End Get
        Set(Value As Long)
            _PeriodicCheckBValue = Value
        End Set
    End Property
    Public Property PeriodicCheckUnitCode() As Integer
        Get
            PeriodicCheckUnitCode = _PeriodicCheckUnitCodeValue
        End Get
        Set(Value As Integer)
            _PeriodicCheckUnitCodeValue = Value
        End Set
    End Property
    Public Property Memo() As String
        Get
            Memo = _MemoValue
        End Get
        Set(Value As String)
            _MemoValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Init sets this and DateOfUpdate to the Date default. Callers set real values when loading or
    ''' saving.
    ''' </summary>
    Public Property DateOfRegistration() As Date
        Get
            DateOfRegistration = _DateOfRegistrationValue
        End Get
        Set(Value As Date)
            _DateOfRegistrationValue = Value
        End Set
    End Property
    Public Property DateOfUpdate() As Date
        Get
            DateOfUpdate = _DateOfUpdateValue
        End Get
        Set(Value As Date)
            _DateOfUpdateValue = Value
        End Set
    End Property
    ''' <summary>
    ''' ClassDivCode and ExMainteDivCode both start at -1 in Init, each paired with a name that
    ''' starts empty.
    ''' </summary>
    Public Property ClassDivCode() As Integer
        Get
            ClassDivCode = _ClassDivCodeValue
        End Get
        Set(Value As Integer)
            _ClassDivCodeValue = Value
        End Set
    End Property
    Public Property ClassDivName() As String
        Get
            ClassDivName = _ClassDivNameValue
        End Get
        Set(Value As String)
            _ClassDivNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The property name is shorter than its backing field, _ExMaintenanceDivCodeValue. Search for
    ''' both names when changing it.
    ''' </summary>
    Public Property ExMainteDivCode() As Integer
        Get
            ExMainteDivCode = _ExMaintenanceDivCodeValue
        End Get
        Set(Value As Integer)
            _ExMaintenanceDivCodeValue = Value
        End Set
    End Property
    Public Property ExMainteDivName() As String
        Get
            ExMainteDivName = _ExMaintenanceDivNameValue
        End Get
        Set(Value As String)
            _ExMaintenanceDivNameValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as free text, not a number, and reset to empty by Init.
    ''' </summary>
    Public Property Capacitance() As String
        Get
            Capacitance = _CapacitanceValue
        End Get
        Set(Value As String)
            _CapacitanceValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Read-only, with its value set only by the CatalogNo setter. It is 0 for a new entry and the
    ''' looked-up count for an existing one.
    ''' </summary>
    Public ReadOnly Property EquipsCount() As Long
        Get
            EquipsCount = _EquipsCount
        End Get
    End Property
    ''' <summary>
    ''' Friend makes this visible only inside the same assembly. The getter returns the stored value
    ''' and the setter replaces it as a whole.
    ''' </summary>
    Friend Property AdditionalInfo() As Definitions.typAddtionalInfo
        Get
            AdditionalInfo = _AdditionalInfo
        End Get
        Set(Value As Definitions.typAddtionalInfo)
            _AdditionalInfo = Value
        End Set
    End Property
End Class

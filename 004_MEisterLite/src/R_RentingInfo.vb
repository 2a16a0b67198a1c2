' Wraps a Crystal Reports layout embedded in the assembly as a typed report class. The base
' ReportClass loads the .rpt through the name properties below. Seven section accessors then
' return the loaded definition's sections by zero-based position. Unlike in the other reports, the
' numbers in the accessor names do not follow the index order, so a caller has to go by the index
' each one returns. The setters keep no value, which leaves the getter literals fixed.
Option Strict Off
Option Explicit On


Public Class R_RentingInfo
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' This is the bare file name of the layout. The setter ignores whatever is assigned.
            Return "R_RentingInfo.rpt"
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' This is fixed at true, and assignments have no effect on it.
            Return true
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' This has to equal the manifest resource name of the embedded R_RentingInfo.rpt. A
            ' mismatch makes loading fail.
            Return "MEisterLite.R_RentingInfo.rpt"
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    ''' <summary>
    ''' These attributes hide every section accessor in this class from the property grid and from
    ''' designer serialization.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    ''' <summary>
    ''' The name does not give the position. Section6 reads index 2, the third section, because the
    ''' names follow the layout's own section names, not their order.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section3 sits at index 3, after Section6, so the names are out of order here. For
            ' example, Section4 below reads index 5, not 3.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section7 reads index 4, between Section3 and Section4.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section5 is the last accessor and reads index 6, so the layout has to define at
            ' least seven sections for every accessor to work.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
End Class

' Wraps a Crystal Reports layout embedded in the assembly as a typed report class. The base
' ReportClass finds the .rpt through the name properties below. The five section accessors then
' return the loaded definition's sections by zero-based position. Setters keep nothing, so the
' getters' literals are the only values the base class reads.
Option Strict Off
Option Explicit On


Public Class R_RentSumGraph
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' This is the short resource name. Values assigned through the setter are thrown away.
            Return "R_RentSumGraph.rpt"
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' This is constantly true, and assignments have no effect on it.
            Return true
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' This has to equal the manifest name of the embedded R_RentSumGraph.rpt. If the
            ' layout file is renamed or moved to another namespace, loading fails.
            Return "MEisterLite.R_RentSumGraph.rpt"
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    ''' <summary>
    ''' These attributes hide the accessor from the property grid and from designer serialization.
    ''' Callers reach it only in code.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The accessors map by position: Section1 is index 0 and Section5 is index 4. Asking
            ' for a section beyond what the layout defines fails at run time.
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
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

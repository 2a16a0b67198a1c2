' Wraps a Crystal Reports layout embedded in the assembly as a typed report class. The base
' ReportClass locates the .rpt through the name properties below. After loading, the section
' accessors return its sections by position. Each setter discards its value, so the returned
' literals stay fixed and cannot be redirected to another layout at run time.
Option Strict Off
Option Explicit On


Public Class R_RentSumGraph2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' This is the unqualified file name of the layout. Assignments are ignored.
            Return "R_RentSumGraph2.rpt"
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' This is fixed at true, and the setter does not change it.
            Return true
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' This must match the manifest resource name of the embedded R_RentSumGraph2.rpt
            ' exactly. Any difference stops the report from loading.
            Return "MEisterLite.R_RentSumGraph2.rpt"
        End Get
        Set
            '아무것도 하지 않습니다.
            'not implemented
        End Set
    End Property
    
    ''' <summary>
    ''' These attributes hide the accessor from the designer and leave it out of serialized designer
    ''' code.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The index is zero-based, so Section1 reads index 0 and Section5 reads index 4. If
            ' the layout has fewer than five sections, the upper accessors fail when read.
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

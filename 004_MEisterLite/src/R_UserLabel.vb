''' <summary>
''' Presents the embedded R_UserLabel.rpt layout as a strongly typed ReportClass that code can
''' construct and pass around directly. Both resource name getters return constants and ignore
''' assignments, fixing which layout the engine loads. Section1 through Section5 index the loaded
''' definition's sections in sequence, so callers can reach a section without knowing its internal
''' name. CachedR_UserLabel.CreateReport returns a new instance of this class.
''' </summary>
Public Class R_UserLabel
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' File name of the embedded layout. The setter keeps nothing, so this name cannot be
            ' swapped at run time.
            Return "R_UserLabel.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Fixed at True; writes are ignored.
            Return true
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' The MEisterLite prefix must match the root namespace used when the .rpt was
            ' embedded. Otherwise this name no longer identifies the manifest resource, so a
            ' rename of either part needs this string changed as well.
            Return "MEisterLite.R_UserLabel.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' SectionN reads Sections(N - 1), so index 0 is Section1. Browsable(False) and Hidden
            ' serialization keep these out of the property grid and generated designer code.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 1 of the definition's sections.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 2 of the definition's sections.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3 of the definition's sections.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 requires a layout with at least five sections. With fewer, this getter
            ' raises an index error.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

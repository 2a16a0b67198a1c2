''' <summary>
''' Acts as the ICachedReport source that lets Crystal Reports cache the R_WeeklyPlan_PeriodicCheck
''' report, in the form of a designer-capable component. Cache settings come from getters with
''' constant results, and their setters throw nothing away loudly but keep nothing. Overriding the
''' Overridable members in a subclass is the only way to alter them. CreateReport returns a fresh
''' report on every call, carrying this component's site.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedR_WeeklyPlan_PeriodicCheck
    Inherits Global.System.ComponentModel.Component
    
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Constant True; assigning a value does not change it.
            Return true
        End Get
        Set
            'Do nothing Set
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Constant False; assignments are discarded. XmlIgnore omits the setting when the
            ' component is serialized to XML.
            Return false
        End Get
        Set
            'Do nothing Set
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Returns the library's stock timeout constant instead of a span specific to this
            ' report.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing Set
        End Set
    End Property
    
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As R_WeeklyPlan_PeriodicCheck = New R_WeeklyPlan_PeriodicCheck()
        ' Giving the report this component's Site lets it reach the same container services. It is
        ' Nothing when the component is unsited.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request parameter goes unused, so all requests are handled identically.
        Dim key As String = Nothing
        'Returning null means that the key will 
        'be automatically created. 
        'Add customized cache key for the given report here if you don't 
        'want to use the auto created cache key.
        Return key
    End Function
End Class

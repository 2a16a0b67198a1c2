''' <summary>
''' Builds and describes cached R_PeriodicCheckHistory report instances for the Crystal Reports
''' caching framework through the ICachedReport contract. CreateReport makes a new report on each
''' call and gives it this component's Site. The three properties always report fixed values, and
''' their setters discard whatever is assigned. GetCustomizedCacheKey always returns Nothing, so no
''' request-specific key is supplied.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedR_PeriodicCheckHistory
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Always True. The empty setter means that assigning False has no effect, so this component
    ''' never opts out of caching.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, and the setter ignores its value, so database logon information is never
    ''' marked as shared across cached instances.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Passes through the library's DEFAULT_TIMEOUT constant. Writes are dropped, so a caller
    ''' cannot lengthen or shorten the timeout through this property.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As Global.System.TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As R_PeriodicCheckHistory = New R_PeriodicCheckHistory()
        ' Copying the Site places the new report in the same component container as this factory,
        ' which lets it reach the same designer or host services.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is never assigned, so the function always returns Nothing whatever
        ' RequestContext is passed in.
        Dim key As String = Nothing
        Return key
    End Function
End Class

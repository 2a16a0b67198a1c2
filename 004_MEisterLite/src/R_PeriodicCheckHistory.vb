''' <summary>
''' Report class for the R_PeriodicCheckHistory layout (定期点検カード): the rows of
''' SP_SchPeriodicCheckHistory that ReportPrint.Report_Print gives it. CachedR_PeriodicCheckHistory
''' builds a new instance of it on each CreateReport call.
''' </summary>
Public Class R_PeriodicCheckHistory
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "R_PeriodicCheckHistory.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "MEisterLite.R_PeriodicCheckHistory.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
End Class

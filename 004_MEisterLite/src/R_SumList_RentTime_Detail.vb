''' <summary>
''' Report class for the R_SumList_RentTime_Detail layout (機器別貸出期間リスト_明細): the rows of the
''' rent time per machine in detail (DS_SumList_RentTime). CachedR_SumList_RentTime_Detail builds a
''' new instance of it on each CreateReport call.
''' </summary>
Public Class R_SumList_RentTime_Detail
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "R_SumList_RentTime_Detail.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "MEisterLite.R_SumList_RentTime_Detail.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property
End Class

' Stand-in for CrystalDecisions.ReportSource (Crystal Reports): the interface that the Cached*
' report classes implement, so that a viewer can make their report.

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)
    End Class

End Namespace

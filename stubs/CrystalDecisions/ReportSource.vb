' Plain stand-in for the Crystal Reports engine's report cache types (a report renderer that
' can't be had here), as far as the typed reports' Cached classes use them.
Namespace ReportSource

    Public Interface ICachedReport
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function GetCustomizedCacheKey(ByVal request As RequestContext) As String
    End Interface

    Public Class RequestContext
    End Class

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

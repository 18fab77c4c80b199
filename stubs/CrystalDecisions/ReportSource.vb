' Stand-in for the Crystal Reports runtime (CrystalDecisions.ReportSource and CrystalDecisions.Shared):
' only the types that the program names.
Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(20)
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

End Namespace

' Stand-in for Crystal Reports (CrystalDecisions.ReportSource), a report renderer which no registry
' serves. It holds only what the program's Cached* report wrappers implement and read.
Namespace CrystalDecisions.ReportSource

    ''' <summary>A component that creates reports for a report cache.</summary>
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    ''' <summary>Defaults of the report cache.</summary>
    Public NotInheritable Class CachedReportConstants
        Private Sub New()
        End Sub

        ''' <summary>How long a cached report is kept (the stand-in's own choice).</summary>
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(30)
    End Class

End Namespace

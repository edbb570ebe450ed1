' Stand-in for Crystal Reports (CrystalDecisions.Shared), a report renderer which no registry
' serves. It holds only the two types the program names.
Namespace CrystalDecisions.Shared

    ''' <summary>Export settings of a report; the program names only the type.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>The request a cached report is made for.</summary>
    Public Class RequestContext
    End Class

End Namespace

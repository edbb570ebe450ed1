' Provides a cache-aware component that creates the attendance report on request for Crystal's
' ICachedReport machinery. Its cache settings are fixed: caching is on, database logon info is not
' shared, and the timeout is the library's default. Each call to CreateReport builds a new
' CRTAttendance that shares this component's Site.
Option Strict On
Option Explicit On

Imports System.Drawing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System
Imports System.ComponentModel


<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedCRTAttendance
    Inherits Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always returns true, so the report may be cached, and anything assigned here is ignored.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Always returns false, so logon info is never shared between cached copies.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Passing on Site lets the new report share the component's designer or container context.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As CRTAttendance = New CRTAttendance
        report.Site = Me.Site
        Return report
    End Function
    
    ''' <summary>
    ''' Returns Nothing for every request, so the cache key does not depend on the request context.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

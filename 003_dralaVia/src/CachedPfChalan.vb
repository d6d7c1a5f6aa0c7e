Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPfChalan
    Inherits Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New
    End Sub
    ''' <summary>
    ''' The setter discards any value, so caching always stays on.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
    End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
    End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
    End Set
    End Property
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As PfChalan = New PfChalan
        ' Ties the new report to the same container as this component; when this component is
        ' unsited, Site is Nothing and the report is left unsited too.
        rpt.Site = Me.Site
        Return rpt
    End Function
    ''' <summary>
    ''' The request is never read, so every request for this report gets the same key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        '   Optional, by default the ReportName is used as the key while
        '   caching report documents. This behavior can be overridden by 
        '   supplying a custom string value for the cache key.
        Return key
    End Function
End Class

''' <summary>
''' Wraps the ESIChalan report as a component that a Crystal Reports report source can cache. Each
''' call to CreateReport builds a new ESIChalan document that shares this component's site. The
''' cache settings are fixed values, and because every setter is empty, any value assigned to them
''' is silently discarded.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedESIChalan
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument
        report = New ESIChalan
        ' Passing on Site gives the new report the same container as this component; when the
        ' component is unsited, the report's Site is Nothing too.
        report.Site = Me.Site
        CreateReport = report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The request argument is never read, so every request gets the same key behaviour.
        key = Nothing ' The default key is used
        GetCustomizedCacheKey = key
    End Function

    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' The default return value is True.
            IsCacheable = True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' The default return value is False.
            ShareDBLogonInfo = False
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' The setter below is empty, so this always reports the library's default timeout, even after
    ''' a caller assigns a different value.
    ''' </summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The default return value is DefaultCacheTimeOut.
            CacheTimeOut = CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

' Is the cache-side factory for CrystalReportSalaryRegisterAccess documents, and it pairs them
' with unchanging caching settings. CreateReport yields each document, while the key and the three
' properties answer identically for every request and ignore any assigned value.
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
  Public Class CachedCrystalReportSalaryRegisterAccess
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Each call allocates a new document and gives it this component's Site, which places the
    ''' report in the same container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
      Dim report As New CrystalReportSalaryRegisterAccess()
      report.Site = Site
      Return report
    End Function

    ''' <summary>
    ''' The RequestContext is never used. The method returns Nothing, so every request gets the same
    ''' key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey( _
        ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
      Dim key As String = Nothing
      Return key
    End Function

    ''' <summary>
    ''' Hard-wired to True. The empty setter discards assignments, and the two properties below do
    ''' the same.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
      Get
        Return True
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
      Get
          Return False
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property

    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
      Get
          Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal Value As TimeSpan)
      End Set
    End Property
  End Class

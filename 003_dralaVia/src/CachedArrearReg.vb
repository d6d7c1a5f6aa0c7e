' Supplies the ArrearReg report through the cached-report interface, so a report viewer can get it
' from the library's cache. Each call to CreateReport builds a new ArrearReg tied to this
' component's Site. The fixed property values mark the report as cacheable, say that database
' logon data is not shared, and expire cached copies after the library's default timeout.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedArrearReg
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' The setter discards its value, so this returns True whatever is assigned. ShareDBLogonInfo
    ''' and CacheTimeOut below also ignore assignment and keep their fixed getter results.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report is built on every call; copying Site places it in the same container as
        ' this component.
        Dim rpt As New ArrearReg()
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' No key is derived from the request: the result is Nothing for every request, since key is
    ''' never assigned.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
End Class

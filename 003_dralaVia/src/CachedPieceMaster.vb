' Wraps a new PieceMaster report as an ICachedReport component, so a Crystal Reports viewer or
' cache can create the report on demand and read fixed caching settings from it. Every property
' returns a constant and its setter discards the value, so changing behavior means overriding the
' Overridable members.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPieceMaster
	Inherits System.ComponentModel.Component
	'
	Implements CrystalDecisions.ReportSource.ICachedReport
	'
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		' default to always recreating the report
		Dim report As New PieceMaster
		' Handing over this component's Site places the new report in the same designer container;
		' outside a container Site is Nothing.
		report.Site = Me.Site
		Return report
	End Function
	'
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' default to use the built-in cache key generation.
		Dim key As String = Nothing
		' The request argument is never read.
		Return key
	End Function
	'
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property
	'
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property
	'
	Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal value As TimeSpan)
		End Set
	End Property
	'
End Class

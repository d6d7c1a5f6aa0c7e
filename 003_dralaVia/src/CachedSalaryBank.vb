' Serves SalaryBank reports to the Crystal Reports caching layer through ICachedReport.
' CreateReport constructs a fresh SalaryBank each call, and the cache settings come from constant
' getters whose setters store nothing, so overriding is the only way to change them.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedSalaryBank
	Inherits System.ComponentModel.Component
	'
	Implements CrystalDecisions.ReportSource.ICachedReport
	'
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		' default to always recreating the report
		Dim report As New SalaryBank
		' Passing on Site lets the new report share this component's container; when unsited, Site
		' is Nothing and so is the report's.
		report.Site = Me.Site
		Return report
	End Function
	'
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' default to use the built-in cache key generation.
		Dim key As String = Nothing
		Return key
	End Function
	'
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			' Caching stays enabled whatever value is assigned.
			Return True
		End Get
		Set(ByVal value As Boolean)
		End Set
	End Property
	'
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			' False always, as the setter discards any assigned value.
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

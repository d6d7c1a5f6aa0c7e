' Creates ReimbursmentStat reports for the Crystal Reports cache via ICachedReport and reports
' fixed caching settings. A new report is built on each CreateReport call; the properties ignore
' writes, so only overriding changes them.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedReimbursmentStat
	Inherits System.ComponentModel.Component
	'
	Implements CrystalDecisions.ReportSource.ICachedReport
	'
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		' default to always recreating the report
		Dim report As New ReimbursmentStat
		' Sharing Site keeps the report in this component's container, if any, so it is sited the
		' same way at design time.
		report.Site = Me.Site
		Return report
	End Function
	'
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' default to use the built-in cache key generation.
		Dim key As String = Nothing
		' Nothing is returned for every request, since request is never read.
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
			' Writes to CacheTimeOut are dropped, so this library default timeout always applies.
			Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal value As TimeSpan)
		End Set
	End Property
	'
End Class

' Exposes a ReimbursmentPayReg report through ICachedReport so the Crystal Reports caching layer
' can build it per request and query its cache settings. All getters return fixed values and all
' setters drop their input; a subclass overrides the Overridable members to change caching.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedReimbursmentPayReg
	Inherits System.ComponentModel.Component
	'
	Implements CrystalDecisions.ReportSource.ICachedReport
	'
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		' default to always recreating the report
		Dim report As New ReimbursmentPayReg
		' Copying Site gives the fresh report the same designer container as this component; Site
		' is Nothing when the component is not sited.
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
			' Always True regardless of any assignment, since Set keeps nothing.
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

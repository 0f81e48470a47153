' Supplies a report to the Crystal Reports caching layer. CreateReport builds a new report on each
' call and gives it this component's Site, while the properties fix the caching policy: cacheable,
' no shared database logon, the default timeout and no customized cache key.
Imports System.Runtime.Serialization
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCOMPONODISTWITHOUTDIS
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
	
	Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim report As COMPONODISTWITHOUTDIS = New COMPONODISTWITHOUTDIS()
		' The new report takes this component's Site so it sits in the same container; when this
		' component is unsited, Nothing is passed on.
		report.Site = Me.Site
		Return report
	End Function
	
	Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' Returns Nothing for every request, so this class adds no request-specific part to the
		' cache key.
		Dim key As String = Nothing
		Return key
	End Function
	
	Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return true
		End Get
		Set
		End Set
	End Property
	
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return false
		End Get
		Set
		End Set
	End Property
	
	Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			' The empty setter below discards assignments, so the timeout always stays at this
			' shared constant.
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
		End Set
	End Property
End Class

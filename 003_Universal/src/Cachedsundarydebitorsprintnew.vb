' Lets Crystal Reports' report caching build sundarydebitorsprintnew reports through the
' ICachedReport interface. Each setter ignores assignments, so IsCacheable is fixed at True,
' ShareDBLogonInfo at False and CacheTimeOut at the library's DEFAULT_TIMEOUT. The cache calls
' CreateReport for each new report document. GetCustomizedCacheKey returns Nothing, so it supplies
' no key of its own for a request.
Option Strict Off
Option Explicit On


Imports CrystalDecisions.CrystalReports.Engine

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class Cachedsundarydebitorsprintnew
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim reportDoc As sundarydebitorsprintnew = new sundarydebitorsprintnew
        ' Copies this component's Site onto the new report, so the report sits in the same
        ' container and can reach the services offered through it.
        reportDoc.Site = Me.Site
        Return reportDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

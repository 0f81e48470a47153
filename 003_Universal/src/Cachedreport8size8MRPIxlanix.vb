''' <summary>
''' Cacheable source for report8size8MRPIxlanix. Each cache miss builds a new report through
''' CreateReport.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedreport8size8MRPIxlanix
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

#Region " ICachedReport Implementation "

    ''' <summary>
    ''' Returns True whatever is assigned; the setter body is empty.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Always False; like the other policy properties, its setter keeps nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Reads the library default each time, so the timeout cannot be tuned per report
            ' through this property.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)

        End Set
    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report8size8MRPIxlanix is built on every call; the caller receives its own
        ' document rather than a shared one.
        Dim rptDoc As New report8size8MRPIxlanix
        ' Copies the component's site so the report lives in the same container; an unsited
        ' component passes on Nothing.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function

#End Region


    ''' <summary>
    ''' Returns Nothing for all requests without looking at the request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function


End Class

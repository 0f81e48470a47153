Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' Lets the Crystal cache manager keep and reuse PurchaseBillNormal instances.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPurchaseBillNormal
    Inherits Component
    Implements ICachedReport
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Always cacheable; assignments are ignored.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always the library's default timeout; assignments are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' do nothing
        End Set
    End Property


    ''' <summary>
    ''' Builds a fresh report on every call. Copying Site puts it in the same container as this
    ''' component.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim report As ReportDocument
        report = New PurchaseBillNormal
        report.Site = Site
        CreateReport = report

    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As [String] Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key created by the Cache Manager should be sufficient
        ' Otherwise you can either modify the cache key here by returning a String
        ' object that represents the required custom key.
        Dim key As [String] = Nothing
        Return key
    End Function

End Class

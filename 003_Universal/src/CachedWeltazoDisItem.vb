Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' The toolbox icon comes from the report.bmp resource in the assembly that defines ExportOptions,
''' not from this one.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedWeltazoDisItem
    Inherits Component
    'This class wraps the report object in a cached report object.
    'This allows you to put PageViews and bind to them
    'w/o having to instantiate the report object until you need it.
    ' Implement ICachedReport so the pageview code can know you are a cachedreport (dont open the report)
    Implements ICachedReport


    'Note that constructing a ReportDocument is expensive both in startup time and in memory consumption
    'so you want to delay constructing a ReportDocument to as late as possible - ie only if a matching
    'cached copy of the ReportDocument is not found and you are forced to create a new one
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Builds a new report on each call; nothing here keeps or reuses it.
        Dim rpt As New WeltazoDisItem
        ' Hands on this component's Site so the report shares the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ' You must specify if your report is cacheable
    ' Sometimes a report is not good to cache, for example
    ' if it has user specific data.  The default is true.
    Private m_IsCacheable As Boolean = True

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return m_IsCacheable
        End Get
        Set(ByVal Value As Boolean)
            m_IsCacheable = Value
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Always Nothing, so the key never depends on the request.
        Dim key As String = Nothing
        Return key
    End Function


    'Implement a default property 
    Private m_ShareDBLogonInfo As Boolean = False

    ''' <summary>
    ''' Keep this equal to the field's initial value; the designer does not serialize a value that
    ''' matches this default.
    ''' </summary>
    <DefaultValue(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return m_ShareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            m_ShareDBLogonInfo = Value
        End Set
    End Property

    Private m_CacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return m_CacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            m_CacheTimeOut = Value
        End Set
    End Property

End Class

' Exposes a report component through the ICachedReport contract, building a new
' FIXEDHALF_WITHOUT_MRP report document on each CreateReport call and handing back fixed caching
' settings.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedFIXEDHALF_WITHOUT_MRP
    Inherits Component
    Implements ICachedReport
#Region " Constructors "

    Public Sub New()
    End Sub

#End Region

#Region " ICachedReport "

    ''' <summary>
    ''' The setter is empty, so assigning a value has no effect and the property always returns
    ''' True.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False; assignments are ignored by the empty setter.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always the shared DEFAULT_TIMEOUT constant, whatever value is assigned.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As FIXEDHALF_WITHOUT_MRP = New FIXEDHALF_WITHOUT_MRP
        ' The new report takes this component's Site.
        report.Site = Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' No customized key is ever built; the result is always Nothing.
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class

''' <summary>
''' Exposes SalesSearchMasterPart to the Crystal Reports caching layer through ICachedReport. The
''' three properties give fixed answers: the report is cacheable, database logon is not shared, and
''' the timeout is the library's default. Their setters discard whatever is assigned, so outside
''' configuration has no effect. CreateReport builds a fresh report on each call and passes this
''' component's Site to it, and GetCustomizedCacheKey supplies no key of its own.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedSalesSearchMasterPart
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

#Region "Constructor"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "ICachedReport Methods"

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each call returns a new report object, and passing Site on keeps it in the same container as
    ''' this component.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As SalesSearchMasterPart = New SalesSearchMasterPart
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request is never read and the result is always Nothing.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class

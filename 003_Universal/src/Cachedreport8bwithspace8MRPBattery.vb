' Exposes the report8bwithspace8MRPBattery report to the Crystal Reports engine as a cacheable
' report source component. CreateReport is the only member that produces anything, a new report
' document on each call. The properties return constants that the caching layer reads. The class
' holds no fields, so separate callers cannot disturb each other through it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedreport8bwithspace8MRPBattery
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' A new report object is made on every call rather than reused. Copying Site places it in the
    ''' same container as this component.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As report8bwithspace8MRPBattery = New report8bwithspace8MRPBattery
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Fixed at True. The empty setter means configuration code cannot switch caching off through
    ''' this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Always returns the engine's default timeout constant, whatever was assigned before.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)

        End Set
    End Property

    ''' <summary>
    ''' Nothing comes back regardless of the request, so no custom cache key is built here.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function


End Class

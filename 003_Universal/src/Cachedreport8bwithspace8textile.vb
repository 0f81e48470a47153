' Supplies the report8bwithspace8textile report to the Crystal Reports caching framework through
' the ICachedReport interface. The framework obtains report documents from CreateReport and reads
' the properties to decide how to cache them. Every property returns a hard-coded value, and every
' setter is empty. No fields exist, so results never depend on earlier calls.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedreport8bwithspace8textile
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' Creates a separate report per call and gives it this component's Site, so design-time
    ''' container services reach the report.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As report8bwithspace8textile = New report8bwithspace8textile
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Always False, and writes are ignored, so reading back a value set earlier still gives False.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Returns the library's default timeout constant. Assignments have no effect.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)

        End Set
    End Property

    ''' <summary>
    ''' The request is not inspected. The key is always Nothing.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function


End Class

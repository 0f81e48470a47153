' Presents the report8bwithspaceTextile report to the Crystal Reports engine as a report source
' that can be cached. CreateReport produces a new report document on demand, and the remaining
' members answer caching questions with fixed values. Because the setters do nothing, changing a
' property at run time or in a designer leaves its getter's answer unchanged.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedreport8bwithspaceTextile
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' The result is a new instance each time, given this component's Site so both share one
    ''' container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As report8bwithspaceTextile = New report8bwithspaceTextile
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Reading gives True even after assigning False, since the setter body is empty.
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
    ''' Every read yields the default timeout constant from the report source library.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)

        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing for every request, so nothing from the request goes into a key here.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function


End Class

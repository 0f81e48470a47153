' Supplies fresh TaxReportSalesItem documents through the ICachedReport interface, paired with
' fixed caching settings that callers cannot change.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System

<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedTaxReportSalesItem
    Inherits Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The setter is empty, so any assigned value is dropped and the getter always returns true;
    ''' ShareDBLogonInfo and CacheTimeOut below behave the same way.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout always comes from the shared CachedReportConstants value, never from a
            ' value stored on this instance.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As TaxReportSalesItem = New TaxReportSalesItem
        ' Each call builds a new report and gives it this component's Site.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request is ignored and the result is always Nothing.
        Dim key As String = Nothing
        Return key
    End Function
    
End Class

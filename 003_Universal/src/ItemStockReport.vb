' Binds a Crystal Reports report class to the embedded ItemStockReport.rpt layout and wraps it in
' a cacheable component for report viewers. ItemStockReport supplies the resource names the engine
' uses to find the layout and exposes its first five sections by position. CachedItemStockReport
' answers the ICachedReport contract, builds a fresh ItemStockReport on each CreateReport call and
' leaves cache keys to ReportDocument.
Option Explicit On
Option Strict On

Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class ItemStockReport
Inherits ReportClass

Public Sub New()
End Sub

''' <summary>
''' Setters in this class discard whatever is assigned, so the getters alone fix the resource names
''' and the NewGenerator flag, whatever a caller or designer writes.
''' </summary>
Public Overrides Property ResourceName() As String
    Get
        Return "ItemStockReport.rpt"
    End Get
    Set
        ' Do nothing
    End Set
End Property

Public Overrides Property NewGenerator() As Boolean
    Get
        Return True
    End Get
    Set
        ' Do nothing
    End Set
End Property

Public Overrides Property FullResourceName() As String
    Get
        ' The full name is the short resource name with the Universal prefix, and both name the
        ' same embedded .rpt file.
        Return "Universal.ItemStockReport.rpt"
    End Get
    Set
        ' Do nothing
    End Set
End Property

''' <summary>
''' Section1 through Section5 map by position to Sections(0) through Sections(4), so they follow the
''' layout's section order. A layout with fewer than five sections makes the higher ones throw on
''' access. All five are hidden from the property grid and from designer serialization.
''' </summary>
<Browsable(False), _
 DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(0)
    End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(1)
    End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(2)
    End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(3)
    End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(4)
    End Get
End Property
End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedItemStockReport
    Inherits Component
    Implements ICachedReport
    Public Sub New()
    End Sub


    ''' <summary>
    ''' This always reports the report as cacheable, and writes are ignored, so a viewer may keep
    ''' and reuse built instances for the CacheTimeOut period.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returning False keeps database logon details from being shared between cached instances.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property


    ''' <summary>
    ''' Each call builds a new ItemStockReport and hands it this component's Site, so the report
    ''' lives in the same container as its cached wrapper.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As ItemStockReport = New ItemStockReport
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing
        'return nothing to let ReportDocument handle cache keys internally.
        Return key
    End Function

End Class

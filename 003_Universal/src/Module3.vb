' Provides a typed wrapper for the embedded dealer balance bill report, along with a component
' that gives a report cache fresh instances of it. dealerBalanceBill fixes its resource names and
' exposes its first five sections by position. CacheddealerBalanceBill answers the cache's
' questions with constants and creates a new dealerBalanceBill for each CreateReport call. Setters
' throughout ignore their input, so none of these values change at run time.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
''' <summary>
''' The engine reads the layout from the embedded resource named by FullResourceName, so renaming
''' the .rpt file or the root namespace means updating both strings below.
''' </summary>
Public Class dealerBalanceBill
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "dealerBalanceBill.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The full name carries the Universal prefix because embedded resources are looked up
            ' by namespace-qualified name.
            Return "Universal.dealerBalanceBill.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Sections are returned by zero-based index, so Section1 is index 0 and Section5 is index 4. A
    ''' layout with fewer than five sections makes the higher properties throw. The attributes hide
    ''' them from the property grid and from designer serialization.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
''' <summary>
''' Component that a report cache or viewer can hold in place of a report instance, creating reports
''' on demand.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CacheddealerBalanceBill
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Marks every report from this component as cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each created report keeps its own database logon information rather than sharing it.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Uses the library's default cache timeout; assignments are ignored.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Builds a fresh report on each call and hands it this component's Site, so it sees the same
    ''' container services.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As dealerBalanceBill = New dealerBalanceBill()
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, so no custom cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

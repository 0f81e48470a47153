' Defines a Crystal Reports document class that is bound to the embedded crpt2.rpt resource and
' exposes its first five sections by position. It also defines a cache component that creates new
' crpt2 instances through ICachedReport. Both classes have fixed property values, because every
' setter ignores what it is given.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class crpt2
    Inherits ReportClass

    ''' <summary>
    ''' Crystal uses this name to locate the report layout, and the setter discards any assigned
    ''' value.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "crpt2.rpt"
        End Get
        Set
            '''''Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            '''''Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' This must match the embedded resource path, root namespace included, or the report
            ' layout cannot be loaded.
            Return "Universal.crpt2.rpt"
        End Get
        Set
            '''''Do nothing
        End Set
    End Property

    ''' <summary>
    ''' These attributes hide the section from the designer's property grid and keep it out of
    ''' generated designer code.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section1 to Section5 map to indexes 0 to 4, so the layout needs at least five
            ' sections before these are read.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class Cachedcrpt2
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' The getter always returns True, and the empty setter ignores any change.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Database logon information is not shared between cached instances.
            Return false
        End Get
        Set
        End Set
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new crpt2 and hands it this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim tempReport As crpt2
        tempReport = New crpt2()
        tempReport.Site = Site
        Return tempReport
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' Returns Nothing, so no customized cache key is supplied for any request.
        key = Nothing
        Return key
    End Function
End Class

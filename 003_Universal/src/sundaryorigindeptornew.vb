' Typed Crystal Reports document bound to the embedded report resource
' Universal.sundaryorigindeptornew.rpt, and Cachedsundaryorigindeptornew.CreateReport creates it
' for the cache. ResourceName, NewGenerator and FullResourceName have fixed getters, and their
' setters throw assignments away, so an instance always loads this one resource. Section1 to
' Section5 expose the definition's sections by index and depend on the section order kept in the
' .rpt.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class sundaryorigindeptornew
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Unqualified resource name. FullResourceName adds the Universal prefix, so both must be
    ''' edited together if the .rpt moves or is renamed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "sundaryorigindeptornew.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.sundaryorigindeptornew.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization. Each getter reads
    ''' ReportDefinition.Sections when called: Section1 maps to index 0 through Section5 at index 4,
    ''' so the report must hold at least five sections.
    ''' </summary>
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
          Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
          Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
          Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
          Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
          Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

'''<summary>
'''Summary description for DailyExpenceReport1.
'''</summary>
Public Class DailyExpenceReport1
    Inherits ReportClass

    ''' <summary>
    ''' The three resource-name properties return fixed strings and ignore assignments, so a changed
    ''' value can't redirect which .rpt resource the report uses.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DailyExpenceReport1.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; assignments are dropped.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' The string is namespace-qualified and fixed. If the report file or its namespace is renamed,
    ''' this literal must be edited to match, because nothing updates it.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.DailyExpenceReport1.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Section1 through Section5 map by position: SectionN returns Sections(N-1). They are hidden
    ''' from the property browser and from designer serialization, so they exist only for code
    ''' access.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 is the first section of the loaded definition. A definition with fewer
            ' sections makes the indexer throw.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Second section, by position.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Third section, by position.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Fourth section, by position.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Fifth section. It is the last one exposed here, so any further sections are
            ' reachable only through ReportDefinition.Sections.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

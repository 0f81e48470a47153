''' <summary>
''' Binds to the embedded layout report8Textile.rpt and exposes its first five sections by position
''' for code that adjusts them. The resource-name properties tell the ReportClass base which
''' embedded resource holds the layout, and every overridden property has a fixed getter and a
''' setter that ignores its value. Cachedreport8Textile.CreateReport constructs instances of this
''' class for the report cache, so that method and this one must name the same report.
''' </summary>
Public Class report8Textile
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Short file name of the layout; writing to it has no effect, so the report cannot be
    ''' retargeted at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "report8Textile.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Hard-coded True, with the setter discarding any value.
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Resource name qualified with the Universal prefix; renaming or moving the .rpt without
    ''' updating this string would leave the base class pointing at a resource that does not exist.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8Textile.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization, since the section is read
    ''' from the loaded definition rather than stored.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are zero-based, so Section1 maps to index 0 and Section5 to index 4; the
            ' properties follow the section order in the .rpt, and reordering sections there
            ' changes what each property returns.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Highest index used here; the layout needs at least five sections for this getter to
            ' have one to return.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

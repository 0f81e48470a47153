''' <summary>
''' Strongly typed wrapper around the SalesSearchMasterPart.rpt layout embedded in the Universal
''' assembly. The resource-name properties tell the ReportClass base which embedded layout to load,
''' and their setters ignore assigned values so the report cannot be pointed elsewhere. Section1
''' through Section5 are read-only shortcuts into the loaded definition's section list by position.
''' They are hidden from the property grid and from designer serialization.
''' </summary>
Public Class SalesSearchMasterPart
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

#Region "Constructor"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Short file name of the layout; FullResourceName below adds the namespace prefix used for the
    ''' embedded resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "SalesSearchMasterPart.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; assignments are ignored like those of the other overrides.
    ''' </summary>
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
            Return "Universal.SalesSearchMasterPart.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#End Region

#Region "Report Sections"

    ''' <summary>
    ''' Gets the Section1 report section.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Positions are zero-based, so Section1 is index 0 and Section5 is index 4. The
            ' mapping depends on the section order in the .rpt, and a layout with fewer than five
            ' sections makes the higher accessors fail on the index.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section2 report section.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section3 report section.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section4 report section.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section5 report section.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 is the fifth and highest position these accessors reach.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region
End Class

''' <summary>
''' Ties a Crystal Reports report class to one layout file so that callers can create it and drive
''' it through the inherited engine members. The three overridden properties return fixed values and
''' discard any assignment, so the layout cannot be swapped at run time. The five section properties
''' reach the layout's sections only by their position in it.
''' </summary>
Public Class reportsalesinterwithdis_MRP
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            ' This must match the real .rpt file name and the qualified name in FullResourceName,
            ' so renaming the file means changing both strings together.
            Return "reportsalesinterwithdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' The getter always returns True, and the empty setter ignores any assignment, so
            ' callers cannot turn it off.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' This is the plain file name with a "Universal." prefix, which is the form an
            ' embedded resource name takes when a root namespace qualifies it.
            Return "Universal.reportsalesinterwithdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region " Report Sections "

    ''' <summary>
    ''' Gets the Section1 section.
    ''' </summary>
    ''' <value>The Section1 section.</value>
    <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The index is fixed at 0, so adding or reordering sections in the layout changes
            ' which section each of these properties returns without any change here.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section2 section.
    ''' </summary>
    ''' <value>The Section2 section.</value>
    <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The attributes on each section property hide it from the property grid and stop the
            ' designer from writing its value into code.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section3 section.
    ''' </summary>
    ''' <value>The Section3 section.</value>
    <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section4 section.
    ''' </summary>
    ''' <value>The Section4 section.</value>
    <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Gets the Section5 section.
    ''' </summary>
    ''' <value>The Section5 section.</value>
    <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The highest index used is 4, so the layout must keep at least five sections or
            ' reading this property fails with an index error.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

End Class

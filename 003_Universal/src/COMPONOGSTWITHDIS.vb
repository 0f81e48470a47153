' Binds the embedded COMPONOGSTWITHDIS.rpt layout to a typed report class. The ReportClass base
' finds the layout through FullResourceName, and Section1 to Section5 give typed access to the
' first five sections of the loaded definition. The overriding setters ignore assignments, so the
' names and generator flag cannot be changed.
Option Strict On
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class COMPONOGSTWITHDIS
    Inherits ReportClass
	
	Public Overrides Property ResourceName() As String
		Get
			Return "COMPONOGSTWITHDIS.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	Public Overrides Property NewGenerator() As Boolean
		Get
			Return true
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	Public Overrides Property FullResourceName() As String
		Get
			' Root namespace plus file name; this must equal the manifest name of the embedded
			' resource.
			Return "Universal.COMPONOGSTWITHDIS.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	''' <summary>
	''' Hidden from the property grid and left out of designer-generated code.
	''' </summary>
	<Browsable(false),  _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section1() As Section
		Get
			' Sections is zero-based, so Section1 reads index 0 and Section5 reads index 4; each
			' accessor relies on the layout having at least that many sections.
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section2() As Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section3() As Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section4() As Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section5() As Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
End Class

' Partial form holding helper object instances and two running totals; the constructor builds the
' designer controls and Dispose releases them.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports CrystalDecisions.ReportSource
Imports Excel = Microsoft.Office.Interop.Excel



Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

	Dim t As New taxsearchclass
	Dim op As New operations
	Dim con As New connection
	Dim com As New companyregisteration
    Dim fc As New Finantialclass
	''' <summary>
	''' These are instance fields, so both totals restart at zero for every new form.
	''' </summary>
	Dim totinv As Integer = 0
    Dim granttot1 As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees base disposal runs even if component disposal throws.
        Try
            ' Skipped during finalization or when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class

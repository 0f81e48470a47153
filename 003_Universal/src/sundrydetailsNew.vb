' Declares the designer half of a Windows Forms window. It holds two DataGridViews named for
' debtors and creditors, text boxes for name, balance, credit limit, location, search, financial
' year and totals, and buttons to enter, modify, clear and print. The constructor builds every
' control through InitializeComponent before any other code can use them. Dispose releases the
' component container and then hands off to the base form. The fields at the end hold state shared
' with the rest of the class: DataTables that live as long as the form, a PrintDocument, a report
' path and helper objects created once per form instance.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports SolneRel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sundrydetailsNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so the check stops Dispose from failing on a
        ' form that has none. When disposing is False the call comes from the finalizer, and
        ' managed objects must not be touched there.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in both cases, so the base Form always releases its window handle and its own
        ' resources, even when there was nothing to dispose here.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls' events.
    ''' Friend lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LBLBALMANGO As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboCD As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents bnEnter As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvdebitor As System.Windows.Forms.DataGridView
    Friend WithEvents dgvcreditor As System.Windows.Forms.DataGridView
    Friend WithEvents txttotaldebtors As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttotalcreditors As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents lblno As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents btnprintdebitors As System.Windows.Forms.Button
    Friend WithEvents btnprintcreditors As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblLimit As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button columns raise CellContentClick on their grid rather than a Click event of their own.
    ''' Handlers for them must therefore check which column the clicked cell belongs to.
    ''' </summary>
    Friend WithEvents colselect1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditLimit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcbal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbillamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBtnEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colbtnDirection As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btncustomodi As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents colselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditLimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEntryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents GRPPAYMODE As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' The table is public and created inline, so it exists as soon as the form object does. Other
    ''' code can read or fill it without first checking for Nothing.
    ''' </summary>
    Public dtDebtor As New System.Data.DataTable
    ''' <summary>
    ''' The document is created with the form and is private, so each form instance prints through
    ''' its own PrintDocument.
    ''' </summary>
    Private printDocument1 As New PrintDocument

    ''' <summary>
    ''' Dim at class level declares a Private field, so these values are visible only inside this
    ''' class.
    ''' </summary>
    Dim stringToPrint As String
    Dim cntng As Integer
    ''' <summary>
    ''' Field initializers run before the body of New. These helper instances therefore already
    ''' exist when InitializeComponent is called.
    ''' </summary>
    Dim sun As New sundryclass
    Dim fc As New Finantialclass
    Dim printtype As String
    Dim con As New connection
    Dim com As New companyregisteration
    Dim op As New operations
    ''' <summary>
    ''' This stays Nothing until some code assigns it.
    ''' </summary>
    Public rptpath As String
    ''' <summary>
    ''' Four more public tables are each created empty, with no columns or rows, so callers and the
    ''' rest of the class can share them.
    ''' </summary>
    Public dt As New System.Data.DataTable
    Public dt1 As New System.Data.DataTable
    Public dt2 As New System.Data.DataTable
    Public dt3 As New System.Data.DataTable
    Dim Usr As New clsUserRights
    Dim username As String
    Dim act As New activityclass

    ''' <summary>
    ''' InitializeComponent must come first, because every control field above is Nothing until it
    ''' runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

' Holds the state and control fields of a Windows Forms payment screen and manages its lifetime.
' Each instance gets its own helper objects, four empty DataTables, an unopened SQL connection, a
' transaction slot and a print document when it is created. The constructor runs
' InitializeComponent, which creates the controls, so no control field may be touched before it.
' Dispose frees the designer's component container and then hands off to the base form.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Imports System.Drawing.Printing

Imports System.Drawing.Imaging
Imports OnBarcode.Barcode
Imports OnBarcode.Barcode.BarcodeScanner
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These helper instances are created per form, so two open copies of the form never share one.
    ''' </summary>
    Dim com As New companyregisteration
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim act As New activityclass
    Dim pe As New purchaseentryclass
    Dim sp As New salespricelistclass
    ''' <summary>
    ''' Has no initializer, so it starts at 0 until code assigns it.
    ''' </summary>
    Dim balance As Double

    Dim op As New operations
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Stays Nothing until a caller sets it, so code that reads it must handle Nothing.
    ''' </summary>
    Public rptpath As String
    ''' <summary>
    ''' The four tables are public and start empty with no columns, so callers can fill or read them
    ''' directly. Each form instance has its own set.
    ''' </summary>
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    ''' <summary>
    ''' Both integers start at 0, which code reading them cannot tell apart from a real value of
    ''' zero.
    ''' </summary>
    Public itId As Integer
    Public current_billno As Integer
    ''' <summary>
    ''' Created without a connection string, so Open throws until ConnectionString is assigned.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection
    ''' <summary>
    ''' Stays Nothing until a transaction is begun on con1. While one is active, SqlClient rejects
    ''' commands on that connection that lack this transaction.
    ''' </summary>
    Dim trans As SqlTransaction


    'this is for print
    Dim printDocument1 As New System.Drawing.Printing.PrintDocument()
    ''' <summary>
    ''' Starts as Nothing, and cntng starts at 0.
    ''' </summary>
    Dim stringToPrint As String
    Dim cntng As Integer
    ''' <summary>
    ''' One rights object is created for each form instance.
    ''' </summary>
    Dim Usr As New clsUserRights()

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, and then managed objects must
        ' not be touched. The Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. A handler follows a control only
    ''' when the field is reassigned, not when the control is changed in place.
    ''' </summary>
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These fields are plain TextBoxes despite some names, so any amount read from them is free
    ''' text and must be parsed.
    ''' </summary>
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents cbodistributer As System.Windows.Forms.TextBox
    Friend WithEvents btnPay As System.Windows.Forms.Button
    ''' <summary>
    ''' dtpPaydate holds a date and time, so code that compares or stores it must decide whether the
    ''' time part matters.
    ''' </summary>
    Friend WithEvents dtpPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A lone checkbox. Unlike the radio buttons, it does not clear any other control when checked.
    ''' </summary>
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txttotalamount As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttotalpaid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttotalbal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons act as one group only within the same container. These three and rb4 to rb6
    ''' are exclusive only if each set sits in its own container.
    ''' </summary>
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents txtactual As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are ComboBoxes even though their names start with txt, so their Text can differ from
    ''' the selected item.
    ''' </summary>
    Friend WithEvents txtaccno As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtbranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtbank As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A button column in the grid. Clicking it raises CellContentClick or CellClick, not a
    ''' Button.Click event.
    ''' </summary>
    Friend WithEvents btnselect As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Each column's data position is set in InitializeComponent, so code that reads cells by index
    ''' depends on that order.
    ''' </summary>
    Friend WithEvents colPaydate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbillno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbillamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPayment1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsstate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A TextBox, so its value is whatever text is in the box and is not checked against a list.
    ''' </summary>
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox

End Class

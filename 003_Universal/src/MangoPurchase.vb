' Declares the construction, disposal and field layout of a Windows form whose controls hold item
' lines and their totals. Item description, grade, quantity and rate boxes sit beside a grid with
' serial, description, grade, quantity, rate, total and remove columns, and a block of text boxes
' holds cash paid, discount, expense, total, balance and net amount. Field initializers run before
' the constructor body, so the helper objects and the second connection exist before
' InitializeComponent builds the controls. Dispose releases the designer's component container and
' then always hands off to the base form.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.io

Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports OnBarcode.Barcode.WinForms
Imports SolneRel.PurchaseClass
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MangoPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers have already run when this body starts, so the helper objects exist while
    ''' the controls are still Nothing until InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, not from a finalizer, and only
            ' if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any Handles clause on these controls is wired up when
    ''' InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents ItemRate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Quantity As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Item_Grade As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Item_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblPurchase As System.Windows.Forms.Label
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents txtmt1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTotalBal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCashpaid As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTotal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtExpense As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDis As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNetamt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX14 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX12 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblLease As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' These columns define the grid's layout, with one cell per item line and a computed total
    ''' beside quantity and rate.
    ''' </summary>
    Friend WithEvents Slno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks on this button column reach code through the grid's cell click events, not through a
    ''' Button Click event.
    ''' </summary>
    Friend WithEvents colbtnRemove As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' A second set of text columns declared alongside the named ones, each needing its own
    ''' handling where the grid is filled.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkExpChecker As System.Windows.Forms.CheckBox
    Friend WithEvents btnGrid As System.Windows.Forms.Button
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents pANEL2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPartyAdvance As System.Windows.Forms.RadioButton
    Friend WithEvents chkLease As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts at zero, so totals read from it before any payment is set add nothing.
    ''' </summary>
    Dim cashpaid As Double = 0
    Dim tmr As String
    Dim upchange As String = ""
    ''' <summary>
    ''' Each helper below is built once per form instance, before the constructor body runs, so a
    ''' constructor that throws here stops the form from being created.
    ''' </summary>
    Dim pr As New SolneRel.PurchaseClass
    Dim decNo As Integer
    Dim st As New stockclass
    Dim op1 As New openingstockclass
    Dim op As New operations
    Dim con As New connection
    Dim pur As New purchaseentryclass
    Dim purent As New PurchaseEntry
    Dim item As New itemmasterclass
    Dim oe As New otherexpensesclass
    Dim bank As New bankdetailsclass
    Dim act As New activityclass
    Dim sun As New sundryclass
    Dim pur1 As New purchasemodificationclass
    Dim ops As New openingstockINv
    Dim opsc As New openingstockclass
    Dim com As New companyregisteration
    Dim flag As Integer = 0
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Holds no transaction until one is assigned, so any commit or rollback must come after that
    ''' assignment.
    ''' </summary>
    Dim trans As SqlClient.SqlTransaction
    ''' <summary>
    ''' Built from con, which must stay declared above this line, because initializers run in
    ''' declaration order and con would otherwise still be Nothing here.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    Dim NetVal As Double
    Dim FormatStr As String
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' Starts as an empty table with no columns, so code reading it must fill it first.
    ''' </summary>
    Dim dtDec As New DataTable
    Dim AfterTax As Boolean
    ''' <summary>
    ''' Unlike gross through username, this field and action and LEASESTATUS start as a string
    ''' rather than Nothing, so instance calls on them cannot throw before their first assignment.
    ''' </summary>
    Dim state1 As String = ""
    Dim gross As String
    Dim tax_sta As String
    Dim sp_mode As String
    Dim already As String
    Dim state As String
    Dim stcode As String
    Dim username As String
    ''' <summary>
    ''' The only public field, so code holding the form can read or set it directly.
    ''' </summary>
    Public pno As String
    Dim action As String = ""
    Dim LEASESTATUS As String = ""
    Dim FINA As String
    ''' <summary>
    ''' Created with the form, so it is ready before any of the form's event handlers can run.
    ''' </summary>
    Dim pap As New PartyAdvancePaymentModule.PartyProductSupplyValue

End Class

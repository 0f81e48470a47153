' Designer-generated half of a Windows Forms form for entering a service bill. It declares the
' controls for customer details, a line-item grid and totals, the tax text boxes, and buttons for
' saving, modifying, printing and reprinting. The fields at the end hold form-wide state: helper
' objects, a SQL connection and transaction slot, previous payment values and customer discount
' settings. The constructor builds the controls first, so the form's other code can rely on them
' existing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Service_direct
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws,
        ' so the form's own resources are still released.
        Try
            ' A false disposing means the call came from finalization, where other managed objects
            ' must not be touched, so the container is disposed only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Line-item grid; its columns are the col-prefixed fields declared below, covering charge,
    ''' quantity, amount, taxable value, CGST and SGST rates and amounts, tax percent and amount,
    ''' discount, total and cess.
    ''' </summary>
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtgst As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtservice As System.Windows.Forms.TextBox
    Friend WithEvents txtcharge As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtserid As System.Windows.Forms.TextBox
    Friend WithEvents btnreprint As System.Windows.Forms.Button
    Friend WithEvents btnmodi As System.Windows.Forms.Button
    Friend WithEvents txtrema As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents btnservice As System.Windows.Forms.Button
    Friend WithEvents txtTotalTax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNetAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmbstate As System.Windows.Forms.ComboBox
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents labelqty As System.Windows.Forms.Label
    Friend WithEvents txttds As System.Windows.Forms.TextBox
    Friend WithEvents lblDisc As System.Windows.Forms.Label
    Friend WithEvents lblFooterDisc As System.Windows.Forms.Label
    Friend WithEvents txtFooterDiscount As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnestimate As System.Windows.Forms.Button
    Friend WithEvents btnCust As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkDis As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCardNo As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btntermalprint As System.Windows.Forms.Button
    Friend WithEvents chktype As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' A button column, so a click on its cell raises CellContentClick instead of starting an edit.
    ''' </summary>
    Friend WithEvents colselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtSetServiceno As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnMaster As System.Windows.Forms.Button
    Friend WithEvents btnlprint As System.Windows.Forms.Button

    ''' <summary>
    ''' SoftType starts as Nothing while printsize starts as "". VB's = operator treats Nothing and
    ''' "" as equal, so a check like SoftType = "" is True for both.
    ''' </summary>
    Dim SoftType As String
    Dim printsize As String = ""

#Region "Variables"
    Dim op As New operations
    Dim con As New connection
    Dim co As New companyregisterationclass
    ''' <summary>
    ''' Field initializers run in declaration order, so con (declared above) already exists when its
    ''' dupconstr is read here. The SqlConnection is created but not opened, and it lives as long as
    ''' the form instance.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    ''' <summary>
    ''' Stays Nothing until a transaction is assigned, so code that commits or rolls back must check
    ''' that one was started.
    ''' </summary>
    Dim trans As SqlTransaction
    Dim com As New companyregisteration
    Dim usr As New clsUserRights
    Dim fc As New Finantialclass
    Dim PayMode As String
    ''' <summary>
    ''' OldBankName, OldBranch, OldAcc and OldCheque start as Nothing, not "", until they are
    ''' assigned.
    ''' </summary>
    Dim OldBankName As String
    Dim OldBranch As String
    Dim OldAcc As String
    Dim OldCheque As String
    Dim state As String
    Dim stcode As String
    ''' <summary>
    ''' oldCash and OldBank default to 0, so reading them before any assignment gives zero amounts
    ''' rather than an error.
    ''' </summary>
    Dim oldCash As Double
    Dim OldBank As Double
    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Dim SpareExist As Boolean
    ''' <summary>
    ''' Public fields a caller can set after New and before showing the form. cust_id, Type and
    ''' fyear start as Nothing, while CustomerId starts as "". Both read as empty under VB's =
    ''' comparison but differ under IsNothing.
    ''' </summary>
    Public cust_id As String
    Public Type As String
    Public fyear As String
    Public CustomerId As String = ""
    ''' <summary>
    ''' Zero by default, so an untouched discount rate leaves any amount it multiplies at zero and
    ''' any amount it is subtracted from unchanged.
    ''' </summary>
    Dim CustDiscount As Double = 0
    ''' <summary>
    ''' Defaults to False until it is explicitly set.
    ''' </summary>
    Dim TaxAfterDiscount As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any code touches the Friend WithEvents controls. Until
    ''' then they are Nothing and their event handlers are not wired up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

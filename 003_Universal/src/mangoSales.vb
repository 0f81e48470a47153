' Declares the controls and per-form state of a designer-maintained Windows Forms entry form, as
' the DesignerGenerated attribute marks. Construction follows a fixed order: field initializers
' run first, creating each helper object and a SqlConnection, and only then does the constructor
' call InitializeComponent. The WithEvents control fields stay Nothing until assigned, so nothing
' may touch them before that call. Dispose releases the component container before handing off to
' the base form. The Public fields let a caller preset values after construction.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MangoSales
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if disposing the component container
        ' throws, so the form's window handle is still released.
        Try
            ' disposing is False when called from the finalizer, where other managed objects must
            ' not be touched; components may also be Nothing, since nothing in this declaration
            ' assigns it.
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
    ''' Assigning a control to a WithEvents field automatically attaches any method whose Handles
    ''' clause names that field; until then the field is Nothing.
    ''' </summary>
    Friend WithEvents txtmt2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents btnGrid As System.Windows.Forms.Button
    Friend WithEvents txtTotalBal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNetamt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCashpaid As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkExpChecker As System.Windows.Forms.CheckBox
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseno As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtmt3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents lblPurchase As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMTV7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMTV1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtmt4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX14 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTotal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX12 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtExpense As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDis As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Quantity As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents ItemRate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Item_Grade As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Item_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkContainer As System.Windows.Forms.CheckBox
    Friend WithEvents Unit As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents VehicleNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Pkgs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblLoadedDate As System.Windows.Forms.Label
    Friend WithEvents TXTPCS As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Columns of dgv; colbtnRemove is a button column, so presses on it arrive through the grid's
    ''' cell-click events rather than through a Click event of its own.
    ''' </summary>
    Friend WithEvents Slno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContainer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbtnRemove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' String fields without an initializer start as Nothing, not an empty string; VB's = treats
    ''' Nothing and "" as equal, but calling a member such as Length on Nothing throws.
    ''' </summary>
    Dim tmr As String
    ''' <summary>
    ''' Numeric fields start at zero whether or not they are initialized explicitly, and they keep
    ''' their values across calls for the life of the form.
    ''' </summary>
    Dim cashpaid As Double = 0
    Dim upchange As String = ""
    ''' <summary>
    ''' Each New field creates its own helper instance per form during field initialization, before
    ''' the constructor body, so these constructors all run before InitializeComponent.
    ''' </summary>
    Dim pr As New SolneRel.PurchaseClass
    Dim username As String = ""
    Dim action As String = ""
    Dim decNo As Integer
    Dim st As New stockclass
    ''' <summary>
    ''' op1 and opsc are two separate openingstockclass instances, so state set through one is not
    ''' seen through the other.
    ''' </summary>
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
    ''' trans holds Nothing until a transaction is begun and assigned, so code that commits or rolls
    ''' back must check for Nothing first.
    ''' </summary>
    Dim trans As System.Data.SqlClient.SqlTransaction
    ''' <summary>
    ''' Initializers run in declaration order, so con must stay declared above this line; if it were
    ''' moved below, con would still be Nothing here and reading dupconstr would throw. Constructing
    ''' a SqlConnection does not open it.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim NetVal As Double
    Dim FormatStr As String
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' dtDec starts as an empty DataTable with no columns or rows.
    ''' </summary>
    Dim dtDec As New DataTable
    ''' <summary>
    ''' AfterTax defaults to False until some method sets it.
    ''' </summary>
    Dim AfterTax As Boolean
    Dim state1 As String = ""
    Dim gross As String
    Dim tax_sta As String
    Dim sp_mode As String
    Dim already As String
    Dim state As String
    Dim stcode As String
    ''' <summary>
    ''' i is a form-level field rather than a local, so a value left in it by one method is what the
    ''' next method sees unless that method resets it.
    ''' </summary>
    Dim i As Integer = 0
    Dim FINA As String
    Public invno As String
    ''' <summary>
    ''' loadfrom defaults to "Me"; like invno and LOADEDDATE it is Public, so a caller can set it
    ''' after the form is constructed.
    ''' </summary>
    Public loadfrom As String = "Me"
    Dim sval As String = ""
    Public LOADEDDATE As String

    ''' <summary>
    ''' All field initializers have already run by this point, so the helpers and con1 exist before
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

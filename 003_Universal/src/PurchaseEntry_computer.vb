' Declares the controls and the form-level state of a Windows Forms window that combines text
' boxes, combo boxes, date pickers, check boxes, radio buttons and a data grid with SQL Server
' data access. The imports bring SqlClient, the Crystal Reports engine and DevComponents DotNetBar
' types into scope for every Partial declaration of this class. Each control field is Friend and
' WithEvents, so handlers can bind to it with Handles clauses. The plain fields at the end hold
' values, including one SqlTransaction reference, that stay alive for as long as the form instance
' does. All of them can be read or written by any method of the class.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Security.Permissions
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents binds handlers to whatever object the field currently holds, so assigning a new
    ''' control to any of these fields moves its Handles subscriptions from the old object to the
    ''' new one. Friend access lets any code in the same assembly read or replace these controls.
    ''' </summary>
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtsearchpno As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbldis As System.Windows.Forms.Label
    Friend WithEvents lblEquation As System.Windows.Forms.Label
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 and its SelectedItem is Nothing while nothing is selected,
    ''' so code that reads a selection should check for that case first.
    ''' </summary>
    Friend WithEvents cmbDecimals As System.Windows.Forms.ComboBox
    Friend WithEvents lblDecimal As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtdutytax As System.Windows.Forms.TextBox
    Friend WithEvents txtNetDutyTax As System.Windows.Forms.TextBox
    Friend WithEvents txtroundoff As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btn8ePrint As System.Windows.Forms.Button
    Friend WithEvents txtcust As System.Windows.Forms.TextBox
    Friend WithEvents lblorderfor As System.Windows.Forms.Label
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents txttin As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents txtbarcode As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtfright As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboaccno As System.Windows.Forms.ComboBox
    Friend WithEvents cbobank As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtbankcash As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TextBox always returns its contents as a String, which may be empty, so text boxes that
    ''' hold amounts, rates or quantities must be parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents txtbillamt As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtdis As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a DateTime, not a nullable type, so it always holds a date and
    ''' can never be read back as blank.
    ''' </summary>
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents txtoldbalance As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtPAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtBAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field and the ButtonX and TextBoxX fields use types from the DevComponents DotNetBar
    ''' assembly, not System.Windows.Forms, so the project needs a reference to that library both to
    ''' build and to open the designer.
    ''' </summary>
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents txtDutyTaxPer As System.Windows.Forms.TextBox
    Friend WithEvents lbldutytax As System.Windows.Forms.Label
    Friend WithEvents dtexpiry As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblexp As System.Windows.Forms.Label
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblQty1 As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Subcategory As System.Windows.Forms.Label
    Friend WithEvents lblsqty As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblwcomm As System.Windows.Forms.Label
    Friend WithEvents lblcomm As System.Windows.Forms.Label
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtdisper As System.Windows.Forms.TextBox
    Friend WithEvents txtwsp As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtsp As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtbcode As System.Windows.Forms.TextBox
    Friend WithEvents lblbcode As System.Windows.Forms.Label
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents txtfree As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents txttaxvalue As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtppDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents txtTAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ExpandablePanel is also a DotNetBar type, so any controls placed inside it depend on the
    ''' same library reference as the other DotNetBar fields.
    ''' </summary>
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtcess As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DataGridView stores each cell's value as Object. Values read from its cells therefore have
    ''' to be converted before they are used as numbers or dates, and empty cells can hold Nothing
    ''' or DBNull.
    ''' </summary>
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtDistributer As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' This column field and the one named DataGridViewTextBoxColumn36 sit outside the block of
    ''' col-prefixed columns, so a search for that prefix will not find them.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkslno As System.Windows.Forms.CheckBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents chkdis As System.Windows.Forms.CheckBox
    Friend WithEvents chkgross As System.Windows.Forms.CheckBox
    Friend WithEvents txtgross As System.Windows.Forms.TextBox
    Friend WithEvents lbldiscount As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents chkautosell As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents chkneedbatch As System.Windows.Forms.CheckBox
    Friend WithEvents txtlanding As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lbldissta As System.Windows.Forms.Label
    ''' <summary>
    ''' A DataGridViewButtonColumn draws a button in every row, but a click on it raises the grid's
    ''' CellContentClick and CellClick events rather than an event on the column. Handlers must
    ''' therefore test the column index to tell a button click from a click on any other cell.
    ''' </summary>
    Friend WithEvents colbtnRemove As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Each column field lets code reach a cell either through the column's Name or through its
    ''' Index. Renaming a column or changing its order affects whichever of those two forms the code
    ''' relies on.
    ''' </summary>
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfree As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colventor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwsp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldisper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldisamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwcomm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colexpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldutyper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnetdutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This field and SGSTamt lack the col prefix that the neighbouring column fields use. Code
    ''' that builds column names from that prefix will not match these two columns.
    ''' </summary>
    Friend WithEvents CGSTamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SGSTamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomputer_slno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents collanding As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewTextBoxColumn accepts free text in edit mode. Typed entries in the numeric
    ''' columns arrive as strings until code converts them.
    ''' </summary>
    Friend WithEvents coltotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' In Visual Basic, a class-level field declared with Dim is Private, so these values are
    ''' visible only inside PurchaseEntry_computer and keep their contents between event handlers.
    ''' </summary>
    Dim SoftType As String
    ''' <summary>
    ''' An Integer field starts at 0, so it reads as 0 until something assigns it.
    ''' </summary>
    Dim decNo As Integer
    ''' <summary>
    ''' A SqlTransaction belongs to the single open SqlConnection that created it, and each command
    ''' that should take part must have its Transaction property set to this object. The field is
    ''' Nothing until a transaction is begun and assigned. Because there is only one field, the form
    ''' can refer to at most one transaction at a time.
    ''' </summary>
    Private trans As System.Data.SqlClient.SqlTransaction
    ''' <summary>
    ''' A Double field starts at 0.0, so it reads as zero until a value is stored.
    ''' </summary>
    Private NetVal As Double
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. The Visual Basic = operator treats
    ''' the two as equal, while String methods called on Nothing throw NullReferenceException.
    ''' </summary>
    Private FormatStr As String
    ''' <summary>
    ''' A Boolean field starts as False until it is set.
    ''' </summary>
    Private AfterTax As Boolean
    Dim tax_sta As String

#Region " Declarations "

    ''' <summary>
    ''' The Region directive only groups these declarations in the editor and has no effect at run
    ''' time. Like the fields above, these Dim fields are Private and start as Nothing.
    ''' </summary>
    Dim sp_mode As String
    Dim already As String
    Dim state As String
    Dim stcode As String
    Dim username As String

#End Region
End Class

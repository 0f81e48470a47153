Imports SolneRel
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field is visible across the assembly. Any handler declared with a
    ''' Handles clause follows the field: assigning another control moves those handlers to the new
    ''' instance, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents txtDistributer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime in Value, so it cannot report an empty date.
    ''' Setting Value outside MinDate to MaxDate throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtppDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextBox.Text returns a String and gives "" rather than Nothing for an empty box. On "", Val
    ''' returns 0 while CDbl or Double.Parse throws, so the conversion used decides what blank input
    ''' does.
    ''' </summary>
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Button raises Click once for each press. A handler bound through this field runs again on
    ''' every click unless it disables the button or checks some state first.
    ''' </summary>
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' Cell-level events for the item rows are raised by this grid, not by its columns. This
    ''' includes clicks in the remove-button column.
    ''' </summary>
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A user can type any characters into a TextBox unless a handler filters them, including
    ''' letters, signs or several decimal points. Any numeric read of this box must cope with text
    ''' that does not parse.
    ''' </summary>
    Friend WithEvents txtTAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    ''' <summary>
    ''' Each cell of a DataGridViewTextBoxColumn stores an Object. A cell that was never set returns
    ''' Nothing from Value; CDbl(Nothing) gives 0, while calling ToString on it throws
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons with AutoCheck on clear each other only when they share a parent container. If
    ''' rb1, rb2 and rb3 share one, at most one is Checked, but all three can still be unchecked at
    ''' once.
    ''' </summary>
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtcess As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning Text from code raises TextChanged just as typing does. A handler on one total box
    ''' that writes another box can therefore set off a chain of further handlers.
    ''' </summary>
    Friend WithEvents txtnetvalue As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' A column field does not put a column in the grid. It takes part in dgv only after it is
    ''' added to dgv.Columns, and only then do its cells exist for each row.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txttaxvalue As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' When nothing is chosen, a ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing.
    ''' Code reading the choice must test for that before using it.
    ''' </summary>
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' If DropDownStyle allows typing, Text can hold a value that matches no item. Text and
    ''' SelectedItem can then disagree, and SelectedIndex stays -1.
    ''' </summary>
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbldis As System.Windows.Forms.Label
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblwcomm As System.Windows.Forms.Label
    Friend WithEvents lblcomm As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtbarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblsqty As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Subcategory As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtcust As System.Windows.Forms.TextBox
    Friend WithEvents lblorderfor As System.Windows.Forms.Label
    Friend WithEvents lblQty1 As System.Windows.Forms.Label
    Friend WithEvents lblEquation As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents btn8ePrint As System.Windows.Forms.Button
    ''' <summary>
    ''' Value carries a time of day as well as a date. Comparing two pickers' Value directly also
    ''' compares the time, while comparing Value.Date compares whole days only.
    ''' </summary>
    Friend WithEvents dtexpiry As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblexp As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbldutytax As System.Windows.Forms.Label
    Friend WithEvents txtdutytax As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtroundoff As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtNetDutyTax As System.Windows.Forms.TextBox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDutyTaxPer As System.Windows.Forms.TextBox
    Friend WithEvents lblDecimal As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox items are Objects, so SelectedItem must be converted before it is used as a number.
    ''' With no selection it is Nothing, and CInt(Nothing) yields 0.
    ''' </summary>
    Friend WithEvents cmbDecimals As System.Windows.Forms.ComboBox
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtHcessPer As System.Windows.Forms.TextBox
    Friend WithEvents lblHcess As System.Windows.Forms.Label
    Friend WithEvents txtECessPer As System.Windows.Forms.TextBox
    Friend WithEvents lblEcess As System.Windows.Forms.Label
    Friend WithEvents txtHcess As System.Windows.Forms.TextBox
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
    ''' <summary>
    ''' A text box column shows a DateTime through its DefaultCellStyle.Format. If a String is
    ''' stored in the cell instead, comparing or sorting that cell compares text, not dates.
    ''' </summary>
    Friend WithEvents colexpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldutyper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnetdutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column's Index is its position in dgv.Columns and shifts if a column is inserted before
    ''' it. Its Name stays fixed, so reading cells by Name still works after columns are reordered.
    ''' </summary>
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CGSTamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SGSTamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents collanding As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBcess As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The type is unqualified, unlike the fields above, which name System.Windows.Forms in full.
    ''' It resolves to whichever Button type an import in scope supplies.
    ''' </summary>
    Friend WithEvents btnLease As Button
    Friend WithEvents DataGridViewTextBoxColumn39 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes these fields Private. None of the object fields below is created
    ''' here, so each stays Nothing until assigned, and calling a member on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim tmr As String
    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it.
    ''' </summary>
    Dim decNo As Integer
    ''' <summary>
    ''' A SqlTransaction belongs to the connection that began it. Every command run under it must
    ''' use that same connection and carry this transaction, or SqlClient throws. After Commit or
    ''' Rollback the object cannot be reused, so each save needs a fresh BeginTransaction.
    ''' </summary>
    Dim trans As SqlTransaction
    'Form Level Varibales
    Dim NetVal As Double
    ''' <summary>
    ''' FormatStr starts as Nothing. The &amp; operator treats Nothing as "", and
    ''' Double.ToString(Nothing) formats as if "G" were given. Members such as Length throw until
    ''' the field is assigned.
    ''' </summary>
    Dim FormatStr As String
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Private AfterTax As Boolean

    ''' <summary>
    ''' gross is a String, so any arithmetic on it needs conversion first. With Option Strict Off,
    ''' the + operator on two Strings concatenates them: "10" + "5" gives "105", not 15.
    ''' </summary>
    Dim gross As String
    Dim tax_sta As String
    ''' <summary>
    ''' VB's = operator treats Nothing and "" as equal, so sp_mode = "" is True before any
    ''' assignment. sp_mode.Equals("") or sp_mode.Length throws while the field is still Nothing.
    ''' </summary>
    Dim sp_mode As String
    ''' <summary>
    ''' The same Nothing-versus-"" rule applies here. A check written as already = "" cannot tell an
    ''' unset field from one explicitly cleared.
    ''' </summary>
    Dim already As String
    Dim state As String
    Dim stcode As String
    ''' <summary>
    ''' Like the other String fields, username starts as Nothing. If it is concatenated with &amp;,
    ''' an unset value adds nothing to the result and raises no error.
    ''' </summary>
    Dim username As String

End Class

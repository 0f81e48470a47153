' Declares the controls and form-level state of a Windows Forms billing window: labels, text boxes
' and check boxes for item, quantity, tax, cess, discount and totals, a grid of line-item columns,
' print dialogs, two typed components from the Universal namespace, and private fields for SQL
' access, running amounts and the selected row. System.Math is imported so its functions can be
' called without qualification. None of the fields has an initializer, so numbers start at zero
' and strings and references at Nothing until some member assigns them.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any class in the same assembly reach each control directly and lets
    ''' methods attach to its events through Handles clauses; assigning a new instance to the field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCST As System.Windows.Forms.TextBox
    Friend WithEvents txtTin As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtUP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents labelqty As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' These numbered columns are objects separate from the col-prefixed columns below; declaring a
    ''' column here does not put it in any grid.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTotaltax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCess As System.Windows.Forms.TextBox
    Friend WithEvents txtSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bntmodify As System.Windows.Forms.Button
    Friend WithEvents btnReprint As System.Windows.Forms.Button
    Friend WithEvents txtdis As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtBAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkb_dis As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSTPRQty As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBoxX comes from the DotNetBar library, so this field and txtroute have a different
    ''' declared type from the other text boxes even though their names follow the same pattern.
    ''' </summary>
    Friend WithEvents txtincentive As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkinc As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkprice As System.Windows.Forms.CheckBox
    Friend WithEvents chkkfc As System.Windows.Forms.CheckBox
    Friend WithEvents chkfast As System.Windows.Forms.CheckBox
    Friend WithEvents Chksup As System.Windows.Forms.CheckBox
    Friend WithEvents cbexchange As System.Windows.Forms.CheckBox
    Friend WithEvents chkslno As System.Windows.Forms.CheckBox
    Friend WithEvents chkshowbarcode As System.Windows.Forms.CheckBox
    Friend WithEvents txtroute As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkbonus As System.Windows.Forms.CheckBox
    Friend WithEvents btnpaybonus As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblbonus As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A PrintDocument renders pages only through its PrintPage event, and PrintDialog and
    ''' PrintPreviewDialog act on whatever PrintDocument is assigned to their Document property.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewButtonColumn raises no click event of its own; a press on one of its cells
    ''' reaches code through the grid's CellContentClick or CellClick event, which carries the row
    ''' and column index.
    ''' </summary>
    Friend WithEvents bntremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents coolslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNetVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colventor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfreeqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBatterySlNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbox As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coluom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbonus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHKUPI As System.Windows.Forms.CheckBox
    Friend WithEvents CachedTaxReportServiceBill1 As Universal.CachedTaxReportServiceBill
    Friend WithEvents QuatDataSet1 As Universal.QuatDataSet

    ''' <summary>
    ''' Dim at class level makes a field Private, so longpaper and the other Dim fields are
    ''' reachable only from inside this form.
    ''' </summary>
    Dim longpaper As Integer
    ''' <summary>
    ''' Public fields such as tmr, neg and the print flags can be set by the code that creates the
    ''' form before it is shown, and are held as strings, so any comparison with them is a text
    ''' comparison.
    ''' </summary>
    Public tmr As String
    Public box_dstatus As String
    Public neg As String
    Public group_by_print As String
    Public box_in_print As String
    Dim SoftType As String

    Dim formname As String
    Dim qry As String
    Dim dqry As String
    ''' <summary>
    ''' These amounts are Double, so sums of decimal prices can carry small binary rounding error
    ''' that only shows up if the values are rounded or compared for exact equality.
    ''' </summary>
    Dim remamt As Double
    Dim tot As Double
    Dim mrp As Double
    Dim nv As Double
    Dim taxablevalue As Double
    ''' <summary>
    ''' One reader kept at form level; while it is open, its connection cannot run another command
    ''' unless multiple active result sets are enabled, so it has to be closed before the next query
    ''' on that connection.
    ''' </summary>
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Tax percentages are held as text, so they must be converted to a number before any
    ''' arithmetic; an empty string fails a Double conversion.
    ''' </summary>
    Public cgstPer As String
    Public SgstPer As String
    ''' <summary>
    ''' A single class-level loop index; a loop that calls another method which also loops on i
    ''' would see its counter changed underneath it.
    ''' </summary>
    Dim i As Integer
    Dim oldtaxamt As Double
    Dim oldsubtotal As Double
    ''' <summary>
    ''' qty is Double but selectqty is Integer, so a fractional quantity copied into selectqty is
    ''' rounded by VB's conversion to the nearest whole number, with halves going to the even one
    ''' (2.5 becomes 2, 3.5 becomes 4).
    ''' </summary>
    Dim qty As Double
    Dim selectitem As String
    Dim selectqty As Integer
    Dim selectslno As Integer
    Dim grandtotal As Double
    Public rptpath As String
    ''' <summary>
    ''' Once a transaction is begun on a connection, every SqlCommand run on that connection must
    ''' have its Transaction property set to it or the command throws, and the transaction stays
    ''' open until Commit or Rollback.
    ''' </summary>
    Dim trans As SqlTransaction
    ''' <summary>
    ''' DecNo and cur_state are Integer and read as 0 until something assigns them.
    ''' </summary>
    Dim DecNo As Integer
    Dim cur_state As Integer
    Public TrnType As String
    Dim GenerateBankID As String
    Dim com33 As String
    Dim itm33 As String
    Dim subcat33 As String
    Dim state As String
    Dim stcode As String

    Dim username As String
    ''' <summary>
    ''' Declaring two names with one As clause gives both the same type, so t_price and t_qty are
    ''' both Long; assigning a fractional value to either rounds it to a whole number.
    ''' </summary>
    Dim t_price, t_qty As Long
    ''' <summary>
    ''' bcess is Public and typed Double, unlike the string-typed public fields above, so another
    ''' class can set it to a number directly.
    ''' </summary>
    Public bcess As Double

End Class

Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents is what lets handlers on this form use Handles with these controls, so renaming a
    ''' field breaks every Handles clause that names it. The Windows Forms designer rewrites these
    ''' declarations when the form is edited in the designer.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Value of a DateTimePicker is a full DateTime that can carry the time of day even when
    ''' only the date is shown. Comparisons against stored dates should use Value.Date: a Value of 5
    ''' March at 14:30 gives 5 March at midnight.
    ''' </summary>
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of a TextBox is an empty string rather than Nothing when the box is cleared, so
    ''' string methods on it do not throw NullReferenceException. CDbl on that empty text still
    ''' throws InvalidCastException, while Val returns 0.
    ''' </summary>
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCST As System.Windows.Forms.TextBox
    Friend WithEvents txtTin As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Panel owns the controls placed in it. Setting its Enabled or Visible to False applies to
    ''' every child, and disposing the panel disposes its children with it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Val reads from the start of the text and stops at the first character it cannot use, so
    ''' Val("12.5x") gives 12.5 and Val("abc") gives 0. CDbl throws on both, so the converter chosen
    ''' decides what bad input does.
    ''' </summary>
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtUP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents labelqty As System.Windows.Forms.Label
    ''' <summary>
    ''' PerformClick raises Click from code only when the button can be selected, so calling it on a
    ''' disabled or hidden button runs no handler.
    ''' </summary>
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridView column can belong to only one grid at a time. Adding the same column object
    ''' to a second grid's Columns throws InvalidOperationException, so each grid needs its own
    ''' column instances.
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
    ''' <summary>
    ''' CheckedChanged is raised when Checked changes from code as well as from a click, so
    ''' assigning Checked during setup runs any attached handler. Assigning the value it already has
    ''' raises nothing.
    ''' </summary>
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' When ShowCheckBox is on and the box is cleared, Value still returns a date. Checked has to
    ''' be read to know whether a date was actually chosen.
    ''' </summary>
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox disables every control inside it. Each child's own
    ''' Enabled then reads False even though it was never set on that child.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons that share one parent container uncheck each other automatically. The grouping
    ''' comes from the parent control, not from the names or their numbering.
    ''' </summary>
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtoldbalance As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents txtcode As System.Windows.Forms.TextBox
    Friend WithEvents lblcode As System.Windows.Forms.Label
    Friend WithEvents txtaddress As System.Windows.Forms.TextBox
    ''' <summary>
    ''' When the ComboBox lets the user type, Text can hold a value that is not in Items.
    ''' SelectedIndex is then -1 and SelectedItem is Nothing, so code reading SelectedItem needs
    ''' that check first.
    ''' </summary>
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' While AllowUserToAddRows is True, the grid keeps a blank new row at the end whose cells hold
    ''' Nothing. With three entered rows, Rows.Count is 4, so loops test IsNewRow or stop at Count -
    ''' 2.
    ''' </summary>
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Switching between two radio buttons raises CheckedChanged twice: once on the button being
    ''' cleared and once on the one being set. A handler shared by both should act only when Checked
    ''' is True, or its work runs twice.
    ''' </summary>
    Friend WithEvents rbopt3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbopt1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbopt2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblno As System.Windows.Forms.Label
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This panel and the ButtonX, ButtonItem and TextBoxX fields come from the DevComponents
    ''' DotNetBar library. The project needs that assembly referenced to build and to open the form
    ''' in the designer.
    ''' </summary>
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndexChanged is raised when code clears Items or assigns SelectedIndex, not only
    ''' when the user picks an entry. A handler on it also runs while the list is being refilled.
    ''' </summary>
    Friend WithEvents cboaccno As System.Windows.Forms.ComboBox
    Friend WithEvents cbobank As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents cbobcode As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtfright As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtventor As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents cboinex As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btndprint1 As System.Windows.Forms.Button
    Friend WithEvents txtcomm As System.Windows.Forms.TextBox
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents lblDisc As System.Windows.Forms.Label
    Friend WithEvents txtItemdis As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbopt4 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblStock As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblpcs As System.Windows.Forms.Label
    Friend WithEvents txtPcs As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCashreceived As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtChange As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox keeps and returns its Text whether or not it is Visible, so a hidden box still
    ''' carries the value last written to it.
    ''' </summary>
    Friend WithEvents txtDbname As System.Windows.Forms.TextBox
    Friend WithEvents txtUid As System.Windows.Forms.TextBox
    Friend WithEvents txtMacid As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents btn8ePrint As System.Windows.Forms.Button
    Friend WithEvents lblFreeQty As System.Windows.Forms.Label
    Friend WithEvents cboFreeQty As System.Windows.Forms.ComboBox
    Friend WithEvents txtDisPer As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblestinno As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtroundoff As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnPrintNew As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Each ButtonItem is a separate component with its own events, so a Handles clause must name
    ''' the item field itself.
    ''' </summary>
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnPrint1 As System.Windows.Forms.Button
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblCustID As System.Windows.Forms.Label
    Friend WithEvents txtTotExDuty As System.Windows.Forms.TextBox
    Friend WithEvents lblExduty As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblItemExDuty As System.Windows.Forms.Label
    Friend WithEvents txtItemDutyTax As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblest As System.Windows.Forms.Label
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnPrice As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbEngg As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtBatterySlNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    Friend WithEvents btndPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnThEstPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboBoxEx1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtManOrdNo As System.Windows.Forms.TextBox
    Friend WithEvents lblManOrdNo As System.Windows.Forms.Label
    Friend WithEvents cmbordno As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtrf As System.Windows.Forms.TextBox
    Friend WithEvents txtqty1 As System.Windows.Forms.TextBox
    Friend WithEvents btneprint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnEstdupPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtcgstt As System.Windows.Forms.TextBox
    Friend WithEvents txtsgstt As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtgst As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtst_code As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting DataSource on a ComboBox selects the first item and raises SelectedIndexChanged. If
    ''' DisplayMember and ValueMember are assigned after DataSource, a handler running at that
    ''' moment can read a DataRowView from SelectedValue instead of the column value.
    ''' </summary>
    Friend WithEvents cmbstate As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents BtnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnwholepri As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btesttotal As System.Windows.Forms.Button
    Friend WithEvents txttds As System.Windows.Forms.TextBox
    Friend WithEvents cmbadv As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtgtotw As System.Windows.Forms.TextBox
    Friend WithEvents btnservice As System.Windows.Forms.Button
    Friend WithEvents cbxestmate As System.Windows.Forms.CheckBox
    Friend WithEvents btnFBill As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkdis As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtprint_round As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtmodify As System.Windows.Forms.TextBox
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTPrintSuper As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' With ThreeState on, Checked reads True for both the Checked and Indeterminate states, so
    ''' only CheckState tells them apart.
    ''' </summary>
    Friend WithEvents chkuom As System.Windows.Forms.CheckBox
    Friend WithEvents txtbox As System.Windows.Forms.TextBox
    Friend WithEvents Chkb_dis As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSTPRQty As System.Windows.Forms.Label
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
    ''' <summary>
    ''' Clicks on a DataGridViewButtonColumn reach code through the grid's CellContentClick or
    ''' CellClick events, not through an event on the column itself.
    ''' </summary>
    Friend WithEvents bntremove As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Cells looked up by string use the column's Name property, not this field name or the
    ''' HeaderText. Renaming the field in code leaves Cells("...") lookups working only while Name
    ''' stays the same.
    ''' </summary>
    Friend WithEvents coolslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A cell's Value is an Object and is Nothing for an empty cell. CDbl on it returns 0, while
    ''' Value.ToString() throws NullReferenceException.
    ''' </summary>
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
    ''' <summary>
    ''' A column keeps its Index when the user drags it to a new place; only DisplayIndex changes.
    ''' Code reading Cells(n) by number therefore still reaches the same column.
    ''' </summary>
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
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblbonus As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' PageSetupDialog, PrintDialog and PrintPreviewDialog each act on whatever PrintDocument is
    ''' assigned to their Document property. Settings chosen in one reach the printout only through
    ''' that shared document.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintPage is raised once per page, and printing stops when the handler leaves e.HasMorePages
    ''' False. Positions on e.Graphics are in hundredths of an inch by default, so moving down 100
    ''' units moves one inch.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The preview runs the same PrintPage handler that real printing runs, so any row or page
    ''' counter kept in fields has to be reset in BeginPrint. Otherwise printing after a preview
    ''' starts from where the preview stopped.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents CHKBCESS As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level declares a Private field, visible only inside this class. It starts at 0
    ''' for each new form instance.
    ''' </summary>
    Dim longpaper As Integer
    ''' <summary>
    ''' Both names are String and hold Nothing until assigned, so a method call such as .Trim on
    ''' either before that throws NullReferenceException.
    ''' </summary>
    Public tmr, box_dstatus As String
    ''' <summary>
    ''' Public String fields such as this one can be set by other code before the form is shown.
    ''' Each form instance keeps its own value, and a new instance starts at Nothing again.
    ''' </summary>
    Public neg As String

    Public group_by_print As String
    Public box_in_print As String
    Dim SoftType As String

#Region "Variable Declaration"
    Dim formname As String
    ''' <summary>
    ''' Both are String, which cannot change once created. A SqlCommand given one of them as
    ''' CommandText is not affected when the field is later assigned new text.
    ''' </summary>
    Dim qry, dqry As String
    ''' <summary>
    ''' One As clause types every name in the list, so all five are Double and start at 0 until
    ''' assigned.
    ''' </summary>
    Dim remamt, tot, mrp, nv, taxablevalue As Double
    ''' <summary>
    ''' While this reader is open, its connection cannot run another command unless the connection
    ''' string enables multiple active result sets. Close it before the next query on the same
    ''' connection.
    ''' </summary>
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Both values are kept as text, so arithmetic with them converts the string first. CDbl throws
    ''' InvalidCastException on text that is not a number.
    ''' </summary>
    Public cgstPer As String
    Public SgstPer As String
    ''' <summary>
    ''' This counter is a field rather than a local, so its value stays between calls and is shared
    ''' by every method that uses it. A local loop variable would start fresh in each method.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' As fields, this pair keeps its values between events: whatever one handler stores stays
    ''' until another assigns it.
    ''' </summary>
    Dim oldtaxamt As Double
    Dim oldsubtotal As Double
    ''' <summary>
    ''' Double holds fractions in binary, so adding 0.1 ten times gives 0.9999999999999999, not 1.
    ''' Equality tests on it need rounding first.
    ''' </summary>
    Dim qty As Double
    Dim selectitem As String
    ''' <summary>
    ''' Integer, unlike qty, so a Double stored here is rounded to a whole number with halves going
    ''' to the even neighbour: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim selectqty As Integer
    ''' <summary>
    ''' Integer holds about minus to plus 2.1 billion. Assigning a larger Double here throws
    ''' OverflowException rather than wrapping.
    ''' </summary>
    Dim selectslno As Integer
    ''' <summary>
    ''' Adding 0.1 and 0.2 as Doubles gives 0.30000000000000004. A plain ToString on a computed
    ''' total can show such digits, while formatting with "0.00" shows 0.30.
    ''' </summary>
    Dim grandtotal As Double
    Public rptpath As String
    ''' <summary>
    ''' A SqlTransaction is bound to the connection that began it, so every command run under trans
    ''' must use con1. Closing con1 while the transaction is still open rolls it back.
    ''' </summary>
    Dim trans As SqlTransaction
    ''' <summary>
    ''' Starts at 0 like every Integer field here, until assigned.
    ''' </summary>
    Dim DecNo As Integer
    Dim cur_state As Integer
    Public TrnType As String
    Dim GenerateBankID As String
    ''' <summary>
    ''' One As clause types all three names as String, each starting at Nothing.
    ''' </summary>
    Dim com33, itm33, subcat33 As String
    ''' <summary>
    ''' Private and Dim mean the same at class level, so these fields and the Dim fields around them
    ''' share one visibility.
    ''' </summary>
    Private state As String
    Private stcode As String
    Dim username As String
    ''' <summary>
    ''' Int64 holds whole numbers only. A Double assigned here rounds halves to even, so 12.5
    ''' becomes 12 and 13.5 becomes 14. A value beyond the Int64 range throws OverflowException.
    ''' </summary>
    Dim t_price As Int64
    ''' <summary>
    ''' Declared on its own line, it is Int64 like t_price. Integer division with \ truncates toward
    ''' zero, so 7 \ 2 gives 3, while 7 / 2 returns the Double 3.5.
    ''' </summary>
    Dim t_qty As Int64
#End Region

End Class

Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared Friend WithEvents so Handles clauses can bind to them. Assigning a new
    ''' instance to one of these fields moves its handlers from the old control to the new one.
    ''' Setting the field to Nothing leaves the control with no handlers.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' DateTimePicker.Value carries a time of day as well as the date, so compare or store
    ''' Value.Date when only the day matters. Setting Value outside the MinDate to MaxDate range
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text on a TextBox is always a String, so a number typed here has to be parsed before any
    ''' arithmetic.
    ''' </summary>
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCST As System.Windows.Forms.TextBox
    Friend WithEvents txtTin As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' CDbl throws InvalidCastException on text that is not numeric, while Double.TryParse returns
    ''' False and leaves its result at 0. For example, an entry of "12.5%" fails both ways, and
    ''' "12.5" parses to 12.5.
    ''' </summary>
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A value put back into this box with ToString shows every binary digit a Double holds, so
    ''' format it, for example with ToString("0.00"), when it holds money.
    ''' </summary>
    Friend WithEvents txtUP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Parsing this text into an Integer field rounds to even, as the qty field notes. Parsing into
    ''' a Double keeps a fraction such as 1.5.
    ''' </summary>
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents labelqty As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridViewTextBoxColumn takes part in a grid only after it is added to that grid's
    ''' Columns collection. Once added, its Index is its position there, which can differ from
    ''' DisplayIndex when users reorder columns. Looking cells up by the column's Name keeps working
    ''' after a reorder, where a fixed number does not.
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
    ''' <summary>
    ''' Totals shown here are Double sums of per-row amounts, so round each amount before adding it.
    ''' Otherwise the displayed total can differ by a unit in the last place from the sum of the
    ''' shown row values.
    ''' </summary>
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
    ''' <summary>
    ''' Text left blank or holding a non-numeric value fails CDbl in the same way as the other
    ''' numeric boxes.
    ''' </summary>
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
    ''' <summary>
    ''' This is a second DateTimePicker with the same range and time-of-day behaviour as dtpdate.
    ''' </summary>
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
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
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' While AllowUserToAddRows is True, the grid keeps an uncommitted new row at the end. With
    ''' three entered lines, Rows.Count is 4 and the last row has IsNewRow True. Loops that total or
    ''' save rows must therefore skip that row. Removing that row throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing when no entry is chosen. Text can still hold
    ''' typed text when DropDownStyle allows editing.
    ''' </summary>
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a DataSource to a ComboBox selects its first item and raises SelectedIndexChanged.
    ''' A handler on that event therefore runs during loading, before any user choice.
    ''' </summary>
    Friend WithEvents cboaccno As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' SelectedValue returns Object, and that value comes from the ValueMember column only when
    ''' both DataSource and ValueMember are set. Convert it explicitly before using it in a query.
    ''' </summary>
    Friend WithEvents cbobank As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents cbobcode As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtfright As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents btneprint As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents cboinex As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btndprint As System.Windows.Forms.Button
    Friend WithEvents txtcomm As System.Windows.Forms.TextBox
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents lblDisc As System.Windows.Forms.Label
    Friend WithEvents txtItemdis As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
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
    Friend WithEvents txtDbname As System.Windows.Forms.TextBox
    Friend WithEvents txtUid As System.Windows.Forms.TextBox
    Friend WithEvents txtMacid As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents btn8ePrint As System.Windows.Forms.Button
    Friend WithEvents lblFreeQty As System.Windows.Forms.Label
    ''' <summary>
    ''' When DropDownStyle permits typing, Text may hold a value that is not in Items, so parse Text
    ''' rather than assume SelectedItem is set.
    ''' </summary>
    Friend WithEvents cboFreeQty As System.Windows.Forms.ComboBox
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtDisPer As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblestinno As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtroundoff As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnPrintNew As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Both standard Buttons and DevComponents buttons declared here raise Click. Each needs its
    ''' own Handles clause or AddHandler to do anything.
    ''' </summary>
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblCustID As System.Windows.Forms.Label
    Friend WithEvents txtTotExDuty As System.Windows.Forms.TextBox
    Friend WithEvents lblExduty As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblItemExDuty As System.Windows.Forms.Label
    Friend WithEvents txtItemDutyTax As System.Windows.Forms.TextBox
    Friend WithEvents txtManOrdNo As System.Windows.Forms.TextBox
    Friend WithEvents lblManOrdNo As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents rbopt4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtventor As System.Windows.Forms.TextBox
    Friend WithEvents rbopt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbopt1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbopt3 As System.Windows.Forms.RadioButton
    Friend WithEvents lblno As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtCrnNo As System.Windows.Forms.TextBox
    Friend WithEvents dtCrn As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' TextBoxX is a DevComponents control, but its Text is still a String read and written like a
    ''' standard TextBox.
    ''' </summary>
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnModify As System.Windows.Forms.Button
    ''' <summary>
    ''' Changing SelectedIndex in code raises SelectedIndexChanged just as a user choice does.
    ''' </summary>
    Friend WithEvents cmbSearch As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' One ToolTip component serves any number of controls. SetToolTip(control, text) attaches text
    ''' to one control, and passing Nothing as the text removes that control's tip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtBatterySlNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtgst As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The entries come from Items or from a DataSource, and the two cannot be mixed. Items.Add
    ''' throws ArgumentException while a DataSource is set.
    ''' </summary>
    Friend WithEvents cmbstate As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtst_code As System.Windows.Forms.TextBox
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxEx1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' As a DataGridViewButtonColumn, a click on this column's cell raises the grid's
    ''' CellContentClick event rather than a Button Click, so any handler must test the column
    ''' index.
    ''' </summary>
    Friend WithEvents bntremove As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Cell values in these columns are Object and can be Nothing for a cell never filled, or
    ''' DBNull for a cell bound to a database null. Test for both before converting with CDbl or
    ''' CInt.
    ''' </summary>
    Friend WithEvents coolslno As DataGridViewTextBoxColumn
    Friend WithEvents colcompany As DataGridViewTextBoxColumn
    Friend WithEvents colItem As DataGridViewTextBoxColumn
    Friend WithEvents colQuantity As DataGridViewTextBoxColumn
    Friend WithEvents colrack As DataGridViewTextBoxColumn
    Friend WithEvents colUP As DataGridViewTextBoxColumn
    Friend WithEvents colTaxP As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Reading Cells(...).Value for a column name that is not in the grid throws ArgumentException.
    ''' That makes a column renamed in the designer fail at run time, not at compile time.
    ''' </summary>
    Friend WithEvents colNetVal As DataGridViewTextBoxColumn
    Friend WithEvents colTaxAmt As DataGridViewTextBoxColumn
    Friend WithEvents colTotal As DataGridViewTextBoxColumn
    Friend WithEvents colbcode As DataGridViewTextBoxColumn
    Friend WithEvents colventor As DataGridViewTextBoxColumn
    Friend WithEvents coltax_type As DataGridViewTextBoxColumn
    Friend WithEvents colmrp As DataGridViewTextBoxColumn
    Friend WithEvents coldis As DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As DataGridViewTextBoxColumn
    Friend WithEvents colbarcode As DataGridViewTextBoxColumn
    Friend WithEvents colsubcategory As DataGridViewTextBoxColumn
    Friend WithEvents colPcs As DataGridViewTextBoxColumn
    Friend WithEvents colQty As DataGridViewTextBoxColumn
    Friend WithEvents colfreeqty As DataGridViewTextBoxColumn
    Friend WithEvents colExper As DataGridViewTextBoxColumn
    Friend WithEvents colEx As DataGridViewTextBoxColumn
    Friend WithEvents colBatterySlNo As DataGridViewTextBoxColumn
    ''' <summary>
    ''' These columns are filled like the others, so each rate and amount cell needs the same null
    ''' checks and Double conversion before it is summed.
    ''' </summary>
    Friend WithEvents colCGST As DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As DataGridViewTextBoxColumn
    Friend WithEvents colSGST As DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes a field Private, so these are visible only inside this form, unlike
    ''' the Friend controls above and the Public fields further down.
    ''' </summary>
    Dim SoftType As String
    ''' <summary>
    ''' As a Private String, formname starts as Nothing until code assigns it.
    ''' </summary>
    Dim formname As String
    ''' <summary>
    ''' Both qry and dqry are String. Like every field declared with Dim, they start as Nothing, not
    ''' as an empty string.
    ''' </summary>
    Dim qry, dqry As String
    ''' <summary>
    ''' All five names on this line are Double, because a single As clause after a comma list
    ''' applies to every name. Binary doubles cannot hold most decimal fractions exactly, so 0.1 +
    ''' 0.2 gives 0.30000000000000004. Round before comparing, displaying or storing money totals.
    ''' </summary>
    Dim remamt, tot, mrp, nv, taxablevalue As Double
    ''' <summary>
    ''' An open SqlDataReader keeps its connection busy. Unless the connection string enables
    ''' multiple active result sets, running another command on that connection before this reader
    ''' is closed throws, so close it before the next query.
    ''' </summary>
    Dim dr As SqlDataReader
    Dim i As Integer
    ''' <summary>
    ''' Both oldtaxamt and oldsubtotal are Double and start at 0.
    ''' </summary>
    Dim oldtaxamt, oldsubtotal As Double
    ''' <summary>
    ''' VB rounds to the nearest even number when a fractional value is converted into an Integer
    ''' such as these, so 2.5 becomes 2 and 3.5 becomes 4. Quantities kept here are therefore whole
    ''' numbers only.
    ''' </summary>
    Dim qty As Integer
    ''' <summary>
    ''' Calling a String method such as Trim on selectitem before it is assigned throws
    ''' NullReferenceException. VB's Len function returns 0 for it instead.
    ''' </summary>
    Dim selectitem As String
    ''' <summary>
    ''' Both selectqty and selectslno are Integer, sharing the one As clause.
    ''' </summary>
    Dim selectqty, selectslno As Integer
    ''' <summary>
    ''' Both grandtotal and itmdis are Double and start at 0.
    ''' </summary>
    Dim grandtotal As Double
    ''' <summary>
    ''' As a Public field, rptpath can be read and set by any code that holds a reference to this
    ''' form.
    ''' </summary>
    Public rptpath As String
    ''' <summary>
    ''' While a SqlTransaction is pending, every SqlCommand run on its connection must have its
    ''' Transaction property set to it, or execution throws InvalidOperationException. After Commit
    ''' or Rollback the object cannot be used again. Disposing it or closing the connection without
    ''' Commit rolls the work back.
    ''' </summary>
    Dim trans As SqlTransaction
    ''' <summary>
    ''' Math.Round(Double, Integer) accepts 0 to 15 digits and throws ArgumentOutOfRangeException
    ''' outside that range. By default it rounds midpoints to even, so Math.Round(0.125, 2) gives
    ''' 0.12 and Math.Round(2.5) gives 2. Pass MidpointRounding.AwayFromZero to get 0.13 and 3.
    ''' </summary>
    Dim DecNo As Integer
    ''' <summary>
    ''' Because TrnType is Public, other code can set it before the form is shown. Its value is
    ''' Nothing until something assigns it.
    ''' </summary>
    Public TrnType As String
    ''' <summary>
    ''' OldPayAmt is a Private Double, so it starts at 0 and keeps its value between uses for the
    ''' life of this form instance.
    ''' </summary>
    Dim OldPayAmt As Double
    ''' <summary>
    ''' These three Strings start as Nothing. VB's = operator compares Nothing as if it were
    ''' zero-length, but String.Equals and instance methods on a Nothing value behave differently or
    ''' throw.
    ''' </summary>
    Dim com33 As String
    Dim itm33 As String
    Dim subcat33 As String
    ''' <summary>
    ''' Both state and stcode are String and start as Nothing.
    ''' </summary>
    Dim state, stcode As String
    ''' <summary>
    ''' Like the other Dim fields, username is visible only inside this form and is Nothing until
    ''' assigned.
    ''' </summary>
    Dim username As String
End Class

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Universal.CommonFunctions
Imports Universal.GLDataEntryClass
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports OnBarcode.Barcode.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class modification
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Windows Forms designer rewrites these declarations, so hand edits in this block can be
    ''' lost on the next designer save. Renaming a WithEvents field also breaks every Handles clause
    ''' that names it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnClear As System.Windows.Forms.Button
    ''' <summary>
    ''' Each Friend WithEvents field can be reached from any code in the same assembly. A method
    ''' with a Handles clause naming the field, such as Handles btnSave.Click, is attached to
    ''' whatever Button the field holds. Assigning a different Button to the field detaches those
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtCess As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTotaltax As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The column fields declared in this class are separate objects from the grid. Their position
    ''' in the grid comes from the order in which they are added to dgviewitem.Columns, not from the
    ''' order of these declarations. Code that reads cells by numeric index depends on that added
    ''' order.
    ''' </summary>
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A text box column cell hands back its Value as Object. A cell that was never filled has
    ''' Value Nothing, so converting it to a number needs a check first, or CDbl throws.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' RadioButtons exclude each other only within the same parent container. Moving one of rbopt1
    ''' to rbopt4 to another panel or group box lets two of them be checked at once.
    ''' </summary>
    Friend WithEvents rbopt2 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' When a radio button is checked, CheckedChanged fires on both buttons in its group: the one
    ''' being cleared and the one being set. A handler for rbopt3 or its siblings should test
    ''' Checked before acting, or it runs its work twice.
    ''' </summary>
    Friend WithEvents rbopt3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Controls placed inside GroupBox1 are its children. Setting Enabled or Visible to False on
    ''' the box also affects every control in it, whatever each child's own property says.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCST As System.Windows.Forms.TextBox
    Friend WithEvents txtTin As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' DateTimePicker.Value is a DateTime that includes the time of day. Comparing it with dates
    ''' stored without a time needs .Date, or values from the same day compare as different.
    ''' </summary>
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtUP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String. CDbl or CInt on an empty or non-numeric string throws
    ''' InvalidCastException. Val returns 0 for an empty string and stops reading at the first
    ''' character it cannot parse, so "12abc" gives 12.
    ''' </summary>
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents labelqty As System.Windows.Forms.Label
    Friend WithEvents bntmodify As System.Windows.Forms.Button
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' btnmodify1 and bntmodify are separate Button fields. Each one's Click handlers are bound by
    ''' its own exact field name in a Handles clause.
    ''' </summary>
    Friend WithEvents btnmodify1 As System.Windows.Forms.Button
    Friend WithEvents txtPAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtBAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtdis As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same parent-container rule holds for rb1 to rb6. Each one must stay in the container
    ''' shared by the options it should exclude.
    ''' </summary>
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtoldbalance As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox.Checked is True only when CheckState is Checked. If ThreeState is turned on, the
    ''' Indeterminate state reads as Checked = True, so code that needs to tell the three states
    ''' apart must read CheckState.
    ''' </summary>
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' With the default DropDown style, the user can type text that matches no item. Text then
    ''' holds the typed value and SelectedIndex is -1, so reading SelectedItem gives Nothing.
    ''' </summary>
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Assigning DataSource, or clearing and refilling Items, can raise SelectedIndexChanged before
    ''' the list is fully loaded. Handlers for this combo should allow for SelectedIndex -1 and for
    ''' a SelectedValue that is not yet set.
    ''' </summary>
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rbopt1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtbillamt As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtbankcash As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboaccno As System.Windows.Forms.ComboBox
    Friend WithEvents cbobank As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtfright As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbobcode As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtventor As System.Windows.Forms.TextBox
    Friend WithEvents txtcode As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents lblcode As System.Windows.Forms.Label
    Friend WithEvents txtcode1 As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents cboinex As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtcomm As System.Windows.Forms.TextBox
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtItemdis As System.Windows.Forms.TextBox
    Friend WithEvents rbopt4 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSaveRet As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblPcs As System.Windows.Forms.Label
    Friend WithEvents txtPcs As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtChange As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtCashreceived As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtDbname As System.Windows.Forms.TextBox
    Friend WithEvents txtUid As System.Windows.Forms.TextBox
    Friend WithEvents txtMacid As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents cboFreeQty As System.Windows.Forms.ComboBox
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents txtDisPer As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtroundoff As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtTotExDuty As System.Windows.Forms.TextBox
    Friend WithEvents lblExduty As System.Windows.Forms.Label
    Friend WithEvents lblItemDutyTax As System.Windows.Forms.Label
    Friend WithEvents txtItemDutyTax As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents txtMorderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' An ExpandablePanel that is collapsed hides its child controls but does not clear them.
    ''' Values typed into controls inside it stay readable while the panel is closed.
    ''' </summary>
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    ''' <summary>
    ''' TextBox1 is a plain TextBox. Its Text starts as whatever the designer set and changes only
    ''' when code or the user changes it.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbEngg As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBoxX derives from the standard TextBox, so Text, TextChanged and the key events behave
    ''' as they do for the other text boxes on this form.
    ''' </summary>
    Friend WithEvents txtBatterySlNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, ComboBoxEx1 is declared as a standard Windows Forms ComboBox. Only
    ''' ComboBox members are available through this field.
    ''' </summary>
    Friend WithEvents ComboBoxEx1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtsgstt As System.Windows.Forms.TextBox
    Friend WithEvents txtcgstt As System.Windows.Forms.TextBox
    Friend WithEvents txtst_code As System.Windows.Forms.TextBox
    Friend WithEvents txtgst As System.Windows.Forms.TextBox
    Friend WithEvents cmbstate As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txttds As System.Windows.Forms.TextBox
    Friend WithEvents cmbadv As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' cbxestmate and the other CheckBox fields in this block raise CheckedChanged when code sets
    ''' Checked, not only when the user clicks. Setting one in code runs its handlers too.
    ''' </summary>
    Friend WithEvents cbxestmate As System.Windows.Forms.CheckBox
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents chkdis As System.Windows.Forms.CheckBox
    Friend WithEvents chkpricemode As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtmodify As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents chkgridfill As System.Windows.Forms.CheckBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtbox As System.Windows.Forms.TextBox
    Friend WithEvents chkuom As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtincentive As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkinc As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkprice As System.Windows.Forms.CheckBox
    Friend WithEvents chkkfc As System.Windows.Forms.CheckBox
    Friend WithEvents chkfast As System.Windows.Forms.CheckBox
    Friend WithEvents chkslno As System.Windows.Forms.CheckBox
    Friend WithEvents chkshowbarcode As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Clicks on a DataGridViewButtonColumn arrive through the grid's CellContentClick or CellClick
    ''' events, not through a Click event on the column. Check e.ColumnIndex against this column
    ''' before acting.
    ''' </summary>
    Friend WithEvents bntremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnselect As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' coolslno is referenced by this field name in code. The column's Name property is a separate
    ''' string. Lookups such as Cells("name") use that Name, so renaming either one does not update
    ''' the other.
    ''' </summary>
    Friend WithEvents coolslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxP As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text box column with no ValueType set stores whatever object is assigned to it. A Double
    ''' written into a cell stays a Double in Value, while a user's edit commits text, so cells in
    ''' the same column can hold different types.
    ''' </summary>
    Friend WithEvents colNetVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Summing a column across rows must skip the grid's new-row placeholder when
    ''' AllowUserToAddRows is True. That row's cells hold Nothing and are counted in Rows.Count.
    ''' </summary>
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colventor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfreeqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBatterySlNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbox As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coluom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbonus As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' VB identifiers are case-insensitive, so a new member spelled like an existing one in another
    ''' case, such as upi for UPI, is a duplicate declaration.
    ''' </summary>
    Friend WithEvents CHKUPI As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These Public fields can be read and set from outside the form. Whatever a caller assigns
    ''' before the form runs is what this form reads.
    ''' </summary>
    Public Modify As String
    ''' <summary>
    ''' Public String fields start as Nothing. The VB = operator treats Nothing and an empty string
    ''' as equal, but calling a method such as .Trim or .Length on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Public eq As String
    Public box_in_print As String

    ''' <summary>
    ''' A Dim at class level in a class is Private. Its value lasts for the life of this form
    ''' instance and carries over from one event handler to the next, so a value left by one
    ''' operation is still there for the next unless code resets it.
    ''' </summary>
    Dim tmr As String
    Dim neg As String


    Dim SoftType As String

    ''' <summary>
    ''' Double is binary floating point. Adding currency amounts can leave small errors, as in 0.1 +
    ''' 0.2 giving 0.30000000000000004. Round before comparing two totals or writing them out.
    ''' </summary>
    Dim nv As Double
    Dim taxablevalue As Double
    Dim taxvalue As Double
    Dim total As Double
    Dim taxamt As Double
    Dim cess As Double
    ''' <summary>
    ''' Integer fields start at 0 and keep their last value between calls. A flag tested in one
    ''' handler reflects whatever the previous handler left in it.
    ''' </summary>
    Dim flag As Integer
    Dim cur_state As Integer
    ''' <summary>
    ''' grandtotal is a Double, like the other running amounts here. Equality tests against values
    ''' read back from text or a database can fail by a tiny fraction unless both sides are rounded
    ''' to the same digits.
    ''' </summary>
    Dim grandtotal As Double
    ''' <summary>
    ''' rptpath is Public, so any code holding this form can set or read it. Its value is Nothing
    ''' until something assigns it.
    ''' </summary>
    Public rptpath As String
    ''' <summary>
    ''' Every method that loops with i shares this one field. A method that calls another method
    ''' using i cannot rely on its own i after that call returns.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' A SqlTransaction is bound to the connection that began it. While it is open, every command
    ''' run on con1 must have its Transaction set to trans, or ADO.NET throws
    ''' InvalidOperationException. Commit or roll back before con1 is closed or reused.
    ''' </summary>
    Dim trans As SqlTransaction


    ''' <summary>
    ''' DecNo is an Integer that starts at 0. Math.Round accepts only 0 to 15 for its digits
    ''' argument and throws ArgumentOutOfRangeException outside that range.
    ''' </summary>
    Dim DecNo As Integer
    ''' <summary>
    ''' TrnType is Public and starts as Nothing. Its value is only what a caller or this form's own
    ''' code has assigned.
    ''' </summary>
    Public TrnType As String
    ''' <summary>
    ''' Private and Dim mean the same thing for fields in a class. com33, itm33 and subcat33 are
    ''' reachable only from code inside modification, including its other partial parts.
    ''' </summary>
    Private com33 As String
    Private itm33 As String
    Private subcat33 As String
    ''' <summary>
    ''' Because VB names are case-insensitive, a local variable named State inside a method hides
    ''' this field for the rest of that method.
    ''' </summary>
    Private state As String
    Private stcode As String
    ''' <summary>
    ''' username is Private and starts as Nothing until code in this class assigns it.
    ''' </summary>
    Private username As String

End Class

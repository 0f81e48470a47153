Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data
Imports System.Drawing.Printing.PrinterSettings
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so handlers can name it in a Handles clause. Assigning
    ''' a new instance to the field moves those handlers to the new control. Renaming the field
    ''' breaks every Handles clause that uses the old name.
    ''' </summary>
    Friend WithEvents txtDistributer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend lets any code in the same assembly reach each of these controls, not only this form,
    ''' so renaming or retyping one here can break code outside the form as well as its handlers.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a full DateTime that carries a time of day, so comparing it with
    ''' a date-only value needs its Date part, or two pickers showing the same day can still compare
    ''' unequal.
    ''' </summary>
    Friend WithEvents dtppDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Text is always a String, so any quantity must be converted. CInt or CDbl on empty text
    ''' throws InvalidCastException, while Val returns 0 for empty text and Val("12abc") returns 12,
    ''' stopping at the first character it cannot read.
    ''' </summary>
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' When AllowUserToAddRows is True, the grid keeps an uncommitted new row at the end, so
    ''' Rows.Count is one higher than the committed rows. Loops that total cells must skip the row
    ''' whose IsNewRow is True.
    ''' </summary>
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtTAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridViewColumn object can sit in only one grid's Columns collection at a time. Adding
    ''' the same instance to a second grid throws InvalidOperationException, so each column field
    ''' stands for one column of one grid.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' With AutoCheck on, checking a RadioButton clears every other RadioButton in the same parent
    ''' container. Which of rb1 to rb6 exclude each other therefore depends on the container each
    ''' one is placed in, not on its name.
    ''' </summary>
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Val always reads a period as the decimal point and stops at a comma, so Val("1,200") gives
    ''' 1. CDbl follows the current culture and reads the same text as 1200 where the comma groups
    ''' digits.
    ''' </summary>
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtcess As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtnetvalue As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' A column field existing here does not mean the column is shown. A grid displays only the
    ''' columns in its own Columns collection, and a column whose Visible is False still holds cell
    ''' values that code can read.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txttaxvalue As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so code that reads
    ''' the selection must check for that before converting or indexing with it.
    ''' </summary>
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires when code sets Checked as well as when the user clicks, so setting the
    ''' box while loading or clearing the form runs its handlers too.
    ''' </summary>
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtoldbalance As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    ''' <summary>
    ''' Assigning a Value earlier than MinDate or later than MaxDate throws
    ''' ArgumentOutOfRangeException, so dates read from stored data must fall inside the picker's
    ''' range before they are assigned.
    ''' </summary>
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents txtsearchpno As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Click fires from the keyboard as well, through Space or through Enter when the button is the
    ''' form's AcceptButton, so a Click handler cannot assume a mouse press or a particular focused
    ''' control.
    ''' </summary>
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ExpandablePanel comes from DevComponents DotNetBar, so this form only builds and loads when
    ''' that assembly is referenced and deployed with the program.
    ''' </summary>
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents txtfree As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtdis As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtbillamt As System.Windows.Forms.TextBox
    Friend WithEvents txtbankcash As System.Windows.Forms.TextBox
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboaccno As System.Windows.Forms.ComboBox
    Friend WithEvents cbobank As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtsp As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Label's Text cannot be edited by the user, so any value shown here changes only when code
    ''' sets it.
    ''' </summary>
    Friend WithEvents lblbcode As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfright As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TextBox keeps its Text while Visible is False, so text fields like these can hold values
    ''' between handlers that the user never sees.
    ''' </summary>
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents txttin As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents txtwsp As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtdisper As System.Windows.Forms.TextBox
    Friend WithEvents lbldiscount As System.Windows.Forms.Label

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
    ''' <summary>
    ''' TextChanged fires on every keystroke and also when code assigns Text, so a lookup driven by
    ''' it runs once for each character typed or pasted and once more for each assignment made in
    ''' code.
    ''' </summary>
    Friend WithEvents txtbarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblsqty As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Subcategory is declared as a Label, not as a column or a ComboBox, and only displays text.
    ''' </summary>
    Friend WithEvents Subcategory As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtcust As System.Windows.Forms.TextBox
    Friend WithEvents lblorderfor As System.Windows.Forms.Label
    Friend WithEvents lblQty1 As System.Windows.Forms.Label
    Friend WithEvents lblEquation As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' With DropDownStyle set to DropDown the user can type text that matches no item, leaving
    ''' SelectedIndex at -1 while Text is not empty. DropDownList allows only listed items.
    ''' </summary>
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents btn8ePrint As System.Windows.Forms.Button
    ''' <summary>
    ''' Value is never Nothing. When ShowCheckBox is True, an unchecked picker still returns a date
    ''' from Value, and only Checked tells whether a date was chosen.
    ''' </summary>
    Friend WithEvents dtexpiry As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblexp As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbldutytax As System.Windows.Forms.Label
    Friend WithEvents txtdutytax As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Math.Round on a Double rounds halves to the even neighbour by default, so 2.5 gives 2 and
    ''' 3.5 gives 4. MidpointRounding.AwayFromZero gives 3 and 4 instead.
    ''' </summary>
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
    ''' SelectedItem is typed Object, so a chosen number of places must be converted, for example
    ''' with CInt, before it can serve as a digit count in a format or in Math.Round.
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
    Friend WithEvents txtEcess As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' DTDnNo is a date picker, so despite the No in its name it yields a DateTime from Value and
    ''' never a number.
    ''' </summary>
    Friend WithEvents DTDnNo As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtbcode As System.Windows.Forms.TextBox
    ''' <summary>
    ''' lblDbNo is declared as a TextBox, not a Label, so the user can edit it unless ReadOnly or
    ''' Enabled is set to prevent that.
    ''' </summary>
    Friend WithEvents lblDbNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Items in a ComboBox can be any Object and are shown through ToString, so the displayed text
    ''' and the stored item may differ.
    ''' </summary>
    Friend WithEvents cmbSearch As System.Windows.Forms.ComboBox
    Friend WithEvents txtDupBal As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmbstate As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtgst As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtst_code As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Codes kept as text lose their leading zeros if converted to a number: CInt("007") gives 7,
    ''' and converting back gives "7", which no longer equals "007".
    ''' </summary>
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ComboBoxEx is also a DotNetBar control, not a standard Windows Forms ComboBox, so it needs
    ''' the same assembly as the expandable panel.
    ''' </summary>
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' A DataGridViewButtonColumn has no Click event of its own. Presses on its buttons reach code
    ''' through the grid's CellContentClick or CellClick events, with the column index telling which
    ''' column was pressed.
    ''' </summary>
    Friend WithEvents colbtnRemove As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' A cell's Value is typed Object. A cell that was never filled returns Nothing, and a cell
    ''' bound to a null database field returns DBNull.Value, so both must be handled before CStr,
    ''' CDbl or ToString.
    ''' </summary>
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Totals over this column must convert each Value before adding it. If the cells hold strings,
    ''' the + operator may join the text instead of summing, so "2" + "3" can give "23" rather than
    ''' 5.
    ''' </summary>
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
    ''' <summary>
    ''' A text box column sorts by the cell values it holds. If those values are strings, "10" sorts
    ''' before "9", because strings compare character by character.
    ''' </summary>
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
    ''' Dates kept as strings sort as text, so a day-first format puts one month's 10th ahead of an
    ''' earlier month's 9th. Storing DateTime values keeps chronological order.
    ''' </summary>
    Friend WithEvents colexpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldutyper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnetdutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like the other numeric columns, this column does not check its values. A user can type any
    ''' text into an editable cell unless CellValidating or ReadOnly stops it.
    ''' </summary>
    Friend WithEvents colPcs As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These numbered columns are separate objects from the col-prefixed columns, and cells are
    ''' read by the column's Name or Index, not by the field name used here.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like the other amount boxes, this holds text. Code that adds cess values must convert it
    ''' first, or it may concatenate strings instead of summing numbers.
    ''' </summary>
    Friend WithEvents Txtcessnew As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field, so only code in this class can read it. As a
    ''' String it starts as Nothing, and calling Trim or Length on it before it is set throws
    ''' NullReferenceException.
    ''' </summary>
    Dim SoftType As String
    ''' <summary>
    ''' decNo is an Integer and starts at 0 until it is set.
    ''' </summary>
    Dim decNo As Integer
    '************ Class objects

    ''' <summary>
    ''' trans and con1 share one Dim but keep their own types, and both start as Nothing. A
    ''' SqlTransaction belongs to the connection that began it, so trans can only be used while that
    ''' connection is still open.
    ''' </summary>
    Dim trans As SqlTransaction
    ''' <summary>
    ''' NetVal is a Double and starts at 0 until it is set.
    ''' </summary>
    Dim NetVal As Double
    ''' <summary>
    ''' A Double's ToString given Nothing as its format uses the general "G" format, so if FormatStr
    ''' is never set, numbers print with as many digits as the value needs rather than a fixed
    ''' number of decimals.
    ''' </summary>
    Dim FormatStr As String
    ''' <summary>
    ''' OldPayment is a Double and starts at 0 until it is set.
    ''' </summary>
    Dim OldPayment As Double
    ''' <summary>
    ''' In Visual Basic .NET one As clause types every name in the list, so all five fields are
    ''' Strings, BAmt included. BAmt therefore holds text, not a number, and any sum that uses it
    ''' must convert it first.
    ''' </summary>
    Dim BankName, BranchName, AccountNo, ChNo, BAmt As String
    ''' <summary>
    ''' AfterTax starts as False until code sets it.
    ''' </summary>
    Dim AfterTax As Boolean
    ''' <summary>
    ''' Both state and stcode are Strings under the single As clause.
    ''' </summary>
    Dim state, stcode As String
    ''' <summary>
    ''' username starts as Nothing like the other String fields, so code that reads it before it is
    ''' assigned must allow for Nothing.
    ''' </summary>
    Dim username As String

End Class

' Declares the designer-managed half of a Windows Forms form class: fields for its labels, text
' boxes, combo boxes, date pickers, check and radio buttons, buttons, tooltips and one grid, plus
' a few private form-level values. The grid's columns are held as separate fields, so code in any
' part of the class can reach a cell through its column object instead of a bare position. Every
' control field is Friend WithEvents, which lets handler methods in other parts of the class bind
' to it with Handles clauses. The SqlTransaction field is the one piece of state here that can tie
' separate database calls together, while the other private fields carry flags and text from one
' method to the next.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports SolneRel.PurchaseClass
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes the control reachable from any code in the same assembly, not only from this
    ''' form; WithEvents is what lets a method written as Handles txtDistributer.SomeEvent receive
    ''' events, and assigning a new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtDistributer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a DateTime structure, so reading it never yields a missing date
    ''' the way a text box can be blank; it also carries a time of day unless code strips it.
    ''' </summary>
    Friend WithEvents dtppDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Text boxes such as this one hold only strings, so arithmetic needs a conversion: CDbl("abc")
    ''' throws InvalidCastException whereas Val("abc") returns 0, so the conversion chosen decides
    ''' whether bad input stops an operation or is counted as zero.
    ''' </summary>
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' Rows are addressed as dgv.Rows(i).Cells(...); a column's Name stays fixed when other columns
    ''' are inserted or reordered, but its Index shifts.
    ''' </summary>
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtTAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    ''' <summary>
    ''' The numbered column fields are separate objects from the col-prefixed ones further down; a
    ''' column object can belong to only one grid at a time, and adding it to a second grid throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Radio buttons exclude one another only among siblings of the same container, so the group
    ''' box or panel each radio button is placed in, not the order of these declarations, decides
    ''' which choices cancel each other.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents txtnetvalue As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txttaxvalue As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A ComboBox's Text and SelectedItem can disagree when the drop-down style lets the user type
    ''' a value that is not in Items; SelectedIndex is then -1, so code reading the choice has to
    ''' decide which of the two it relies on.
    ''' </summary>
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtoldbalance As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents txtsearchpno As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ExpandablePanel comes from the DevComponents DotNetBar library rather than
    ''' System.Windows.Forms, so the form loads only when that assembly is referenced; controls
    ''' placed inside it are hidden while the panel is collapsed.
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
    Friend WithEvents txtbcode As System.Windows.Forms.TextBox
    Friend WithEvents lblbcode As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfright As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents txttin As System.Windows.Forms.TextBox
    Friend WithEvents lblNewup As System.Windows.Forms.Label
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
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so btn8ePrint and the btn8EPrint1 field below would
    ''' collide without the trailing digit; the two are different controls from different libraries.
    ''' </summary>
    Friend WithEvents btn8ePrint As System.Windows.Forms.Button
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
    Friend WithEvents ExpandablePanel3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip1 and SuperTooltip1 are independent providers, each attaching its own text to
    ''' controls through extender properties, so one control can show both if both are set for it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents btn8EPrint1 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' A DotNetBar ButtonItem is not a Control; it appears only inside a DotNetBar container such
    ''' as a ButtonX's sub items or a bar, and its Click is raised separately from the containing
    ''' button's Click.
    ''' </summary>
    Friend WithEvents btnNormalPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtsgstt As System.Windows.Forms.TextBox
    Friend WithEvents txtcgstt As System.Windows.Forms.TextBox
    Friend WithEvents cmbstate As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtgst As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtst_code As System.Windows.Forms.TextBox
    Friend WithEvents cmbadv As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkgross As System.Windows.Forms.CheckBox
    Friend WithEvents txtgross As System.Windows.Forms.TextBox
    Friend WithEvents chkdis As System.Windows.Forms.CheckBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents chkautosell As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents chkneedbatch As System.Windows.Forms.CheckBox
    Friend WithEvents txtlanding As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbldissta As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtcprice As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A button column has no Click event of its own; presses on its cells arrive through the
    ''' grid's CellContentClick and CellClick events, which fire for every column, so a handler
    ''' compares e.ColumnIndex with this column's Index to tell a button press apart.
    ''' </summary>
    Friend WithEvents colbtnRemove As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' Each col-prefixed field is one column object; lookups such as Cells("name") use the column's
    ''' Name property, set where the column is configured, and that Name may differ from the field
    ''' name.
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
    ''' CGSTamt and SGSTamt break the col prefix used by their neighbours, so a search for column
    ''' fields by that prefix misses them.
    ''' </summary>
    Friend WithEvents CGSTamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SGSTamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents collanding As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtcessnew As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox with ThreeState enabled can be Indeterminate, and Checked reports True in that
    ''' state, so CheckState is the property to test when the three states must be told apart.
    ''' </summary>
    Friend WithEvents chkmargin As System.Windows.Forms.CheckBox
    Friend WithEvents chkuom As System.Windows.Forms.CheckBox
    Friend WithEvents chkFastBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents chkInclude As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Fields declared with Dim at class level are Private to the class yet shared by every method
    ''' in every part of it, and they keep their values until the form instance is discarded, so a
    ''' value set during one operation is still present for the next unless code resets it.
    ''' </summary>
    Dim tmr As String
    ''' <summary>
    ''' An Integer field starts at 0 before anything assigns it.
    ''' </summary>
    Dim decNo As Integer
    ''' <summary>
    ''' A SqlTransaction belongs to the one SqlConnection that began it; each SqlCommand run under
    ''' it must have its Transaction property set to it, and once Commit or Rollback has been called
    ''' the object cannot be reused, so each further unit of work needs a fresh transaction.
    ''' </summary>
    Private trans As SqlTransaction
    ''' <summary>
    ''' A Double starts at 0 and stores many decimal amounts only approximately: 0.1 + 0.2 comes out
    ''' as 0.30000000000000004, so a total built in it needs rounding to two places before display.
    ''' </summary>
    Dim NetVal As Double
    ''' <summary>
    ''' String fields such as this start as Nothing; Visual Basic's = operator treats Nothing as
    ''' equal to a zero-length string, but calling a member such as .Length on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim FormatStr As String
    ''' <summary>
    ''' A Boolean field starts as False, so until some method sets it the form behaves as though the
    ''' flag were off.
    ''' </summary>
    Dim AfterTax As Boolean
    ''' <summary>
    ''' Though the form also has chkgross and txtgross, this field is a separate String value;
    ''' comparisons on it are text comparisons, so "10" and "10.0" do not match.
    ''' </summary>
    Dim gross As String
    Dim tax_sta As String
    Dim sp_mode As String
    Dim already As String
    ''' <summary>
    ''' This field is separate storage from the cmbstate combo box, so a change in the combo box's
    ''' selection does not reach it unless code copies the value across.
    ''' </summary>
    Dim state As String
    ''' <summary>
    ''' Like state, this String is separate from the txtst_code text box and holds whatever was last
    ''' assigned to it.
    ''' </summary>
    Dim stcode As String
    ''' <summary>
    ''' Stays Nothing until a method assigns it, so code that reads it earlier gets Nothing rather
    ''' than a name.
    ''' </summary>
    Dim username As String

End Class

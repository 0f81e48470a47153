' Declares the fields and lifetime code for a Windows Forms account window. It holds controls
' bound with WithEvents, helper objects, four public DataTables, a print document and a SQL Server
' connection with a transaction slot. Field initializers run first, in declaration order, so the
' helper objects and the connection exist before the constructor calls InitializeComponent, which
' creates and arranges the controls. Dispose releases the designer's component container, then
' hands off to the base Form. The Imports cover only this source file, letting the MySQL and
' Crystal Reports types be named without their namespaces.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class salesaccounts1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods subscribe through Handles clauses on these fields. When
    ''' InitializeComponent assigns a control, those handlers attach to it, and assigning a
    ''' different control later moves them to the new one. Friend makes each control reachable from
    ''' anywhere in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbodistributer As System.Windows.Forms.TextBox
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents dtpPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txttotalamount As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttotalpaid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttotalbal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' ExpandablePanel, like TextBoxX, ButtonX and ButtonItem below, comes from the DevComponents
    ''' DotNetBar library rather than System.Windows.Forms. Editing these declarations needs that
    ''' assembly referenced.
    ''' </summary>
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents txtactual As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtaccno As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtbranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtbank As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents txtcaption As System.Windows.Forms.TextBox
    Friend WithEvents txtaddress As System.Windows.Forms.TextBox
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents txtmobile As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtNarr As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRefNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbordno As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtwebbal As System.Windows.Forms.TextBox
    Friend WithEvents txtrecno As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A ButtonX can host ButtonItem sub-items, such as btnNormalPrint on the next line. Those
    ''' items raise their own Click events separately from the ButtonX itself.
    ''' </summary>
    Friend WithEvents btn8EPrint1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNormalPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnprint1 As System.Windows.Forms.Button
    Friend WithEvents dtpBalance As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkBalance As System.Windows.Forms.CheckBox
    Friend WithEvents lblBalanceOn As System.Windows.Forms.Label
    ''' <summary>
    ''' A DataGridViewButtonColumn draws each cell as a button. A click reaches code through the
    ''' grid's CellContentClick or CellClick event, with the column index telling which column was
    ''' pressed, not through an event on the column object.
    ''' </summary>
    Friend WithEvents btnselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colPaydate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colInvoiceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActualAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPayment1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsstate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colParticulers As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNarration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like btnselect, this button column reports clicks only through dgv1's cell events. A handler
    ''' must tell the two columns apart by index or name.
    ''' </summary>
    Friend WithEvents conbtnprint As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' Each helper below is built once per form instance as the form is created. Every open copy of
    ''' the form holds its own set, so no state passes between two windows through these fields.
    ''' </summary>
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim act As New activityclass
    Dim pe As New purchaseentryclass
    Dim sp As New salespricelistclass
    ''' <summary>
    ''' Double is binary floating point, so sums of currency values held here can carry small
    ''' rounding residues. Comparisons against zero or display may need rounding.
    ''' </summary>
    Dim balance As Double
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    Dim co As New companyregisterationclass
    Dim op As New operations
    ''' <summary>
    ''' rptpath stays Nothing until something assigns it. It is Public so code outside the form can
    ''' set it before a report is loaded.
    ''' </summary>
    Public rptpath As String
    ''' <summary>
    ''' The four DataTables start empty with no columns. Being Public, other forms can read or
    ''' replace them, so a caller may see data left over from an earlier load on the same instance.
    ''' </summary>
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Public itId As Integer
    Public current_billno As Integer
    ''' <summary>
    ''' The Num2Words instance and mode are per-form state with no initial value set here. mode is
    ''' Nothing until assigned.
    ''' </summary>
    Dim Num As New Num2Words
    Dim mode As String
    ''' <summary>
    ''' The PrintDocument exists from construction, so PrintPage handlers can be attached and a
    ''' print started at any time. stringToPrint and cntng are plain fields that keep their values
    ''' between print calls.
    ''' </summary>
    Dim printDocument1 As New System.Drawing.Printing.PrintDocument
    Dim stringToPrint As String
    Dim cntng As Integer
    ''' <summary>
    ''' This initializer reads con.dupconstr, so it depends on con being declared above it.
    ''' Initializers run in textual order, and moving this line before con's declaration would
    ''' dereference Nothing when the form is constructed. Constructing a SqlConnection does not open
    ''' it.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    ''' <summary>
    ''' trans is Nothing until a transaction is begun on con1. Any Commit or Rollback on it must
    ''' follow that call on the same connection.
    ''' </summary>
    Dim trans As SqlClient.SqlTransaction
    ''' <summary>
    ''' Usr is created per form, while username and pyamt start at Nothing and 0 until assigned.
    ''' </summary>
    Dim Usr As New clsUserRights
    Dim username As String
    Dim pyamt As Double

    ''' <summary>
    ''' The implicit base constructor and all field initializers run before InitializeComponent.
    ''' Code in the initializers therefore cannot touch any of the controls, which are still Nothing
    ''' at that point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, such as closing a modeless form. On
        ' the finalizer path it is False, and managed objects must not be touched. components
        ' stays Nothing when the designer added no container-tracked components, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True. It lets Form release its window
        ' handle and child controls in both the explicit and finalizer paths.
        MyBase.Dispose(disposing)
    End Sub
End Class

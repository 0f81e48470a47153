' Declares the designer-held part of the Windows Forms window class StockTransfer: its disposal
' logic, the control fields that InitializeComponent fills in, and the helper objects and working
' values created with each form instance. When a form is constructed, the field initializers run
' first, so every helper object and the SqlConnection exist before InitializeComponent builds the
' controls. On disposal, the designer's component container is released first, and then the base
' Form cleans up its own handles and child controls.
Imports System.Data.SqlClient

Imports Excel_ = Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockTransfer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws, so the base form's window handle and child controls are still released.
        Try
            ' Managed components are touched only on an explicit Dispose call, where disposing is
            ' True; on the finalizer path other managed objects may already be finalized. The
            ' check for Nothing covers forms where the designer never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on, so the base class takes the same explicit or
            ' finalizer path as this override.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls'
    ''' events; assigning a new control to a field moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtcode As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled in by InitializeComponent along with every other control field; before that call the
    ''' field is Nothing.
    ''' </summary>
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents labelqty As System.Windows.Forms.Label
    Friend WithEvents cbobcode As System.Windows.Forms.ComboBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSubcat As System.Windows.Forms.ComboBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnonlinesave As System.Windows.Forms.Button
    Friend WithEvents btnonline_modify As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtToName As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTransporter As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTransporterNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTotTaxable As System.Windows.Forms.TextBox
    Friend WithEvents txtTotCgst As System.Windows.Forms.TextBox
    Friend WithEvents txtTotSgst As System.Windows.Forms.TextBox
    Friend WithEvents txtTotValue As System.Windows.Forms.TextBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtUp As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DataGridViewButtonColumn draws a clickable button in each row; a click raises the grid's
    ''' cell click events, not a Button Click event.
    ''' </summary>
    Friend WithEvents bntremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCgstAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSgstAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIgstPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtsearchpno As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Field initializers run for every new form before the body of New, so each form gets its own
    ''' set of these helper objects rather than sharing one.
    ''' </summary>
    Dim st As New Transferclass()
    Dim op As New operations()
    Dim pe As New purchaseentryclass()
    Dim fc As New Finantialclass
    Dim act As New activityclass
    ''' <summary>
    ''' A DeliveryPrintForm instance is created along with each StockTransfer form, whether or not
    ''' it is ever shown.
    ''' </summary>
    Dim chp As New DeliveryPrintForm()
    Dim con As New connection()
    ''' <summary>
    ''' VB runs field initializers in declaration order, so con already exists when dupconstr is
    ''' called; moving this line above con would raise a NullReferenceException during construction.
    ''' Creating a SqlConnection does not open it.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr())
    ''' <summary>
    ''' Stays Nothing until it is assigned; a SqlTransaction is tied to the connection that began
    ''' it, and commands must use that same connection to take part.
    ''' </summary>
    Dim trans As SqlTransaction
    Dim Usr As New clsUserRights
    Dim com As New companyregisteration
    ''' <summary>
    ''' These three strings have no initializer, so they start as Nothing rather than as empty
    ''' strings; comparisons using = treat the two alike, but instance methods called on them would
    ''' throw.
    ''' </summary>
    Dim com33 As String
    Dim itm33 As String
    Dim subcat33 As String
    ''' <summary>
    ''' Starts at 0 for every new form instance.
    ''' </summary>
    Dim onlineflag As Integer = 0
    ''' <summary>
    ''' Public, so code holding the form can set it after construction, for example before the form
    ''' is shown.
    ''' </summary>
    Public search As String
    Dim username As String

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls, so any code that reads the control
    ''' fields must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

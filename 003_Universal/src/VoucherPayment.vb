' Declares the controls and shared state of a Windows Forms screen with payment, balance and total
' text boxes, a grid of per-row payment columns, radio buttons, bank combo boxes and action
' buttons. When an instance is constructed, the field initializers run first, creating helper
' objects of several classes and a second SqlConnection built from the string returned by
' con.dupconstr(). The constructor then calls InitializeComponent. Dispose releases the designer
' component container before handing off to the base form.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VoucherPayment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only for an explicit Dispose call, so managed components are
        ' not touched during finalization. The Nothing check covers a form with no designer
        ' components registered in the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any method bound with a Handles clause is
    ''' re-attached whenever a new instance is assigned to the field. Every field stays Nothing
    ''' until InitializeComponent assigns it, and touching one earlier throws
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents dtpPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's columns are separate WithEvents fields. Code can therefore reach a column by
    ''' field as well as through dgv1.Columns.
    ''' </summary>
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbodistributer As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txttotalamount As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttotalpaid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttotalbal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtamt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents txtactual As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtaccno As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtbranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtbank As System.Windows.Forms.ComboBox
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodchamt As System.Windows.Forms.TextBox
    Friend WithEvents txtmodacno As System.Windows.Forms.TextBox
    Friend WithEvents txtmodpamt As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtcashbal As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicks on a DataGridViewButtonColumn raise the owning grid's CellContentClick event, not an
    ''' event of the column. Code that reacts to btnselect has to test the clicked column index
    ''' inside a dgv1 handler.
    ''' </summary>
    Friend WithEvents btnselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colPaydate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPayment1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpstate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActualAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colparticular As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These initializers run in declaration order for each new form instance, before the
    ''' constructor body. Every open copy of the form therefore holds its own helper objects rather
    ''' than shared ones.
    ''' </summary>
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim op As New operations
    Dim act As New activityclass
    ''' <summary>
    ''' balance is a Double and starts at 0 until code assigns it.
    ''' </summary>
    Dim balance As Double
    Dim pur As New purchaseentryclass
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' This initializer reads con, which is declared and created above it. If the line moved above
    ''' con's declaration, dupconstr would be called on Nothing and construction of the form would
    ''' fail. The connection is only created here, not opened.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr())
    ''' <summary>
    ''' trans is Nothing until a transaction is started on a connection and assigned here. Code that
    ''' commits or rolls back must check for Nothing first, or it may act on a transaction left from
    ''' an earlier operation.
    ''' </summary>
    Dim trans As SqlTransaction
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' LedgerType starts as Nothing, not as an empty string. Comparisons with = treat both the same
    ''' in Visual Basic, but String methods called on it will throw until it is assigned.
    ''' </summary>
    Dim LedgerType As String

    ''' <summary>
    ''' The body runs after all field initializers, so con1 and the helper objects already exist
    ''' when InitializeComponent runs. Any code added here that touches a control must come after
    ''' that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

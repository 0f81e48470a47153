' Holds the designer-side state of a Windows Form with two DataGridViews for debtor and creditor
' entries, each with a total text box and its own print button, plus search, date and credit-limit
' inputs. The form gets its own PrintDocument, helper objects and four empty DataTables when it is
' created. The constructor builds the controls through InitializeComponent, and Dispose releases
' the component container before the base form cleans up.
Imports System.Drawing.Printing
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Both checks are needed: components stays Nothing when no designer component was added,
        ' and disposing is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's window handle and
        ' child controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboCD As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents bnEnter As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The debtor and creditor grids are parallel views, each paired with its own total box and
    ''' print button below.
    ''' </summary>
    Friend WithEvents dgvdebitor As System.Windows.Forms.DataGridView
    Friend WithEvents dgvcreditor As System.Windows.Forms.DataGridView
    Friend WithEvents txttotaldebtors As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttotalcreditors As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents lblno As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents btnprintdebitors As System.Windows.Forms.Button
    Friend WithEvents btnprintcreditors As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtCreditLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblLimit As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields ending in 1 form one set of select, name, balance, serial number, credit limit
    ''' and edit columns. The six fields after them form a second set with the same roles, one set
    ''' for each grid.
    ''' </summary>
    Friend WithEvents colselect1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditLimit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBtnEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditLimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label19 As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run before the constructor body, so this PrintDocument and the objects
    ''' below exist before InitializeComponent runs, and each form instance gets its own.
    ''' </summary>
    Dim printDocument1 As New PrintDocument()

    Dim stringToPrint As String
    Dim cntng As Integer
    ''' <summary>
    ''' Each form creates new instances of these helpers rather than sharing them with other forms.
    ''' </summary>
    Dim sun As New sundryclass
    Dim fc As New Finantialclass
    Dim con As New connection
    Public rptpath As String
    ''' <summary>
    ''' These DataTables are Public and start empty, so code outside the form can read or fill them
    ''' once the form is constructed.
    ''' </summary>
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable

    Private Usr As New clsUserRights

    ''' <summary>
    ''' InitializeComponent has to run here before any WithEvents control field is used, because
    ''' those fields stay Nothing until it creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

' Defines the designer-side half of a Windows Forms form: the control fields it lays out, the
' Dispose override that releases them, and the helper objects and database state that the form's
' handlers share. Field initializers run in declaration order before the constructor body, so
' every helper instance and the SqlConnection already exist when InitializeComponent is called.
' The connection and the transaction field are shared by the whole form instance, so any work that
' uses trans must run on con1.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PurchaseAccountNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, which is the only time it is safe to
        ' release managed objects. The Nothing check covers the case where the components
        ' container was never created.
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
    ''' WithEvents lets handlers in the class bind to these controls through Handles clauses.
    ''' Renaming a field here breaks every Handles clause that names it.
    ''' </summary>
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
    Friend WithEvents btn8EPrint1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNormalPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnprint1 As System.Windows.Forms.Button
    Friend WithEvents txtinv As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbodistributer As System.Windows.Forms.TextBox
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
    Friend WithEvents colrefno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COLLEASE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbtnprint As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkLease As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These helper objects are created once per form instance, before the constructor body runs,
    ''' and live as long as the form does.
    ''' </summary>
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim op As New operations
    Dim act As New activityclass
    ''' <summary>
    ''' balance starts at 0 and is shared by every method of the form instance.
    ''' </summary>
    Dim balance As Double
    Dim pur As New purchaseentryclass
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' This initializer reads con.dupconstr, so it depends on con being declared above it. If the
    ''' two were swapped, con would still be Nothing and building the form would throw.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    ''' <summary>
    ''' trans stays Nothing until a transaction is begun on con1.
    ''' </summary>
    Dim trans As SqlTransaction
    Dim Usr As New clsUserRights
    Dim num As New Num2Words
    Dim co As New companyregisterationclass
    Dim username As String
    Public leaseOrNot As String = "" 'string value to chevk whether accountcategory is typed as lease  if it is lease then the textboxes are to be disabled 

    ''' <summary>
    ''' InitializeComponent has to run first so the control fields are populated before any other
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

' Declares the designer half of a Windows Forms form that shows stock rows in a DataGridView. The
' form also has text boxes, check boxes, a combo box, buttons and a save dialog, and it holds one
' instance each of several helper classes for the rest of the partial class to use. Control fields
' are declared WithEvents so Handles clauses elsewhere in the class can attach to their events.
' Construction runs the field initializers first, creating the helper objects, and then calls
' InitializeComponent. Disposal releases the components container before handing off to the base
' form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.DAta
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not from the finalizer, so the
        ' container is released only then. The Nothing check keeps this from failing if the
        ' container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own window handle and child controls are
        ' released even when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and if a field is reassigned, the
    ''' attached handlers move to the new object automatically. Friend access makes each control
    ''' reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbooldrack As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboitem As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbocompany As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbonewrack As System.Windows.Forms.TextBox
    Friend WithEvents btntransfer1 As System.Windows.Forms.Button
    Friend WithEvents Qty As System.Windows.Forms.Label
    Friend WithEvents cboqty As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblItemCode As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblprice As System.Windows.Forms.Label
    Friend WithEvents lblsprice As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblbarcode As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblwsp As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbocategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkadv As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnstock As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnexpired As System.Windows.Forms.Button
    Friend WithEvents btnexprint As System.Windows.Forms.Button
    ''' <summary>
    ''' SaveFileDialog is a component, not a Control, so it never appears in the form's Controls
    ''' collection.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents colItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A button column, so its cells draw as clickable buttons. Clicks on them arrive through the
    ''' grid's cell click events, not through a Button Click event.
    ''' </summary>
    Friend WithEvents colselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colsp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colventor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwsp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEx_DutyPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomputerslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colp_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coluom As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is one of three button columns in the grid, with colselect and colconvert. Any cell
    ''' click handler that tells them apart has to check which column was clicked.
    ''' </summary>
    Friend WithEvents coldelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colconvert As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' Field initializers run inside New before its body, so these objects exist before
    ''' InitializeComponent runs, and each form instance gets its own set.
    ''' </summary>
    Dim stk As New stockclass
    Dim op As New operations
    Dim pur As New purchaseentryclass
    ''' <summary>
    ''' This is a second, distinct stockclass object, created separately from stk rather than
    ''' referring to the same instance.
    ''' </summary>
    Dim st As New stockclass
    Dim act As New activityclass
    Dim con As New connection
    Dim fc As New Finantialclass
    ''' <summary>
    ''' It has no initializer, so it holds Nothing until some code in the class assigns it.
    ''' </summary>
    Dim SoftType As String
    Private com As New companyregisteration
    ''' <summary>
    ''' Like SoftType, this is Nothing until assigned.
    ''' </summary>
    Private username As String

    ''' <summary>
    ''' The designer needs a public parameterless constructor. It must call InitializeComponent so
    ''' the WithEvents control fields above are assigned before the form is shown or any handler
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

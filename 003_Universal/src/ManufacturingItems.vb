' Declares the controls and form-level state for a DotNetBar Office2007Form that pairs two grids
' (dgv with a select button column, dgv1 with a remove button column) with combo boxes, text boxes
' and buttons for item, batch and quantity entry. Alongside the controls it holds shared
' data-access objects (con, op, a SQL Server connection and transaction) and two running Double
' quantities that the form's handlers share. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer container before the base form.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ManufacturingItems
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because every control is declared WithEvents, any handler in the class with a Handles clause
    ''' for it is attached when InitializeComponent assigns the field and detached if the field is
    ''' reassigned. Renaming a field therefore also requires renaming the matching Handles clauses.
    ''' </summary>
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents dtMItems As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblid1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbocomp As System.Windows.Forms.ComboBox
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents txtQty1 As System.Windows.Forms.TextBox
    Friend WithEvents btnprocess As System.Windows.Forms.Button
    Friend WithEvents txtmcode As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtitmcode As System.Windows.Forms.TextBox
    Friend WithEvents cbobatchcode As System.Windows.Forms.ComboBox
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnsubmit As System.Windows.Forms.Button
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtsubcat As System.Windows.Forms.TextBox
    Friend WithEvents txtitmname As System.Windows.Forms.TextBox
    Friend WithEvents txtcomp As System.Windows.Forms.TextBox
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
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblprice As System.Windows.Forms.Label
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Friend WithEvents lblUP As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtdtls As System.Windows.Forms.TextBox
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents txtsrchtot As System.Windows.Forms.TextBox
    Friend WithEvents txtsrchup As System.Windows.Forms.TextBox
    Friend WithEvents cbosearch As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' BtnFind is a DevComponents ButtonX rather than a standard Button, so code that treats all
    ''' buttons the same must allow for the different type.
    ''' </summary>
    Friend WithEvents BtnFind As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHqty As System.Windows.Forms.TextBox
    Friend WithEvents colremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colmfid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitmcode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomp1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbatchcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpurchase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMainitemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its text-box style prefix, txtOrderNo is declared as a ComboBoxEx, the same type as
    ''' cmbSearch. Code that reads it must use combo box members such as Text or SelectedItem.
    ''' </summary>
    Friend WithEvents cmbSearch As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtOrderNo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblReq As Label
    Friend WithEvents colselect As DataGridViewButtonColumn
    Friend WithEvents colslno As DataGridViewTextBoxColumn
    Friend WithEvents colitmcode As DataGridViewTextBoxColumn
    Friend WithEvents colcomp As DataGridViewTextBoxColumn
    Friend WithEvents colitem As DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As DataGridViewTextBoxColumn
    Friend WithEvents colQty As DataGridViewTextBoxColumn
    Friend WithEvents colAvailQty As DataGridViewTextBoxColumn
    ''' <summary>
    ''' colCheck is the only checkbox column here, and its cell Value is an Object. A cell that has
    ''' never been set can hold Nothing, so reading it as a Boolean needs a Nothing check first.
    ''' </summary>
    Friend WithEvents colCheck As DataGridViewCheckBoxColumn
    Friend WithEvents colAvg As DataGridViewTextBoxColumn
    Friend WithEvents colByOne As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both objects are created as field initializers, so a new instance of each exists for every
    ''' form instance before InitializeComponent runs.
    ''' </summary>
    Dim con As New connection
    Dim op As New operations
    ''' <summary>
    ''' The field holds Nothing until code assigns it. A SqlTransaction can only be used with
    ''' commands on the connection it was begun on, which here would be con1.
    ''' </summary>
    Dim trans As SqlClient.SqlTransaction
    ''' <summary>
    ''' This initializer reads con.dupconstr, so it relies on con being declared above it. Instance
    ''' field initializers run in declaration order, and moving this line above con would leave con
    ''' as Nothing when it is read. The connection is only constructed here and is not opened.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' TempQty and RQty start at 0 for each new form and keep their values between handler calls
    ''' until code resets them.
    ''' </summary>
    Dim TempQty As Double
    Dim RQty As Double

    ''' <summary>
    ''' In VB the base constructor and then the field initializers above run before this body, so
    ''' con, op and con1 already exist when InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the designer container
        ' throws.
        Try
            ' components stays Nothing when the designer added no container-managed components.
            ' When disposing is False, which is the finalizer path, no managed objects are
            ' touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The form's own base cleanup runs last, after the designer components are gone, and
            ' it runs for both disposing values.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

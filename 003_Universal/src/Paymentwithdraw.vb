' Declares the designer half of a Windows Forms form. It holds the control fields, wired up with
' WithEvents, a Dispose override that releases the designer's component container, and a set of
' form-level fields. The text boxes, combo boxes, date pickers, radio buttons and the grid with
' its typed columns are Friend fields, so handler methods elsewhere in the class can attach to
' them with Handles clauses. Helper objects and a second SqlConnection are built by field
' initializers, which run before the constructor body, so they already exist when
' InitializeComponent is called. The transaction field starts as Nothing and holds a transaction
' only once something assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Paymentwithdraw
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form release its window handle and child controls even if
        ' disposing the component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' then be left alone, so the container is touched only on an explicit Dispose.
            ' components can remain Nothing when the designer added nothing that needs a
            ' container, hence the null check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses, and Friend makes them
    ''' reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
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
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents cboaccno As System.Windows.Forms.ComboBox
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents cbobank As System.Windows.Forms.ComboBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents txtpurpose As System.Windows.Forms.TextBox
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents txtchamt As System.Windows.Forms.TextBox
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents wdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtchno As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rbc2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtcbal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbopay As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chamt As System.Windows.Forms.TextBox
    Friend WithEvents payamt As System.Windows.Forms.TextBox
    Friend WithEvents accno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents paymode As System.Windows.Forms.TextBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnprint1 As System.Windows.Forms.Button
    Friend WithEvents txtSGST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCGST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTaxper As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' colselect is a button column, so a click on one of its cells is raised by dgv1 as a
    ''' CellContentClick event rather than by a separate Button control.
    ''' </summary>
    Friend WithEvents colselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpurpose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchequeno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchequedate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchequeamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpaymode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblincbal As System.Windows.Forms.Label
    Friend WithEvents btnLease As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtincharge As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These are Public, so any code holding a reference to the form can read or set them. The
    ''' strings start as Nothing and totbonus starts as 0.
    ''' </summary>
    Public bonus As String
    Public name As String
    Public invno As String
    Public totbonus As Double
    ''' <summary>
    ''' Field initializers run in declaration order, so con is constructed before con1 reads its
    ''' dupconstr value. Moving con1 above con would make that read go through a Nothing reference
    ''' and throw a NullReferenceException while the form is being constructed.
    ''' </summary>
    Dim con As New connection
    Dim pe As New PurchaseEntry
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Holds Nothing until a transaction is assigned, so any use before that point fails.
    ''' </summary>
    Dim trans As SqlClient.SqlTransaction
    ''' <summary>
    ''' Constructing a SqlConnection only stores the connection string. The connection stays closed
    ''' until Open is called, so creating it here opens no database session.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    Dim Usr As New clsUserRights
    Dim num As New Num2Words
    Dim co As New companyregisterationclass

    ''' <summary>
    ''' Unlike the other public strings, emp starts as an empty string, so reading it yields Nothing
    ''' only if some code sets it that way.
    ''' </summary>
    Public emp As String = ""
    Dim username As String

    ''' <summary>
    ''' The field initializers above have already run when this body starts. Any code added here
    ''' that uses a control field belongs after the InitializeComponent call, because that call is
    ''' the designer's setup routine for those fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

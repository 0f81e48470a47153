' Declares the controls and helper objects of a Windows Forms window, as the designer-managed half
' of a partial Form class. The constructor builds the controls before anything else can use them.
' The helper objects, the DataTable and the two string fields are state shared by every method of
' the class. Dispose frees the component container, and the base Form is always disposed after it,
' even if that step fails.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports CVDatabase.CVDB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OpeningStockEntry_compu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control sits in a WithEvents field. Assigning a control to the field attaches every
    ''' handler in this class that names the field in a Handles clause, and reassigning the field
    ''' detaches the old control's handlers.
    ''' </summary>
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtExDuty As System.Windows.Forms.TextBox
    Friend WithEvents lblExDuty As System.Windows.Forms.Label
    Friend WithEvents dtexpiry As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblexp As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents txtDbname As System.Windows.Forms.TextBox
    Friend WithEvents txtUid As System.Windows.Forms.TextBox
    Friend WithEvents txtMacid As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblwcomm As System.Windows.Forms.Label
    ''' <summary>
    ''' This panel and txtSlNo come from the DevComponents DotNetBar library, not
    ''' System.Windows.Forms, so the form needs a reference to that library to compile.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Despite its prefix this is declared as a TextBox, so code can use its Text but has no list
    ''' items or SelectedIndex to work with.
    ''' </summary>
    Friend WithEvents cbosubcat As System.Windows.Forms.TextBox
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtwsp As System.Windows.Forms.TextBox
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents txtsprice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents lbldisamt As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtcategory As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblcomm As System.Windows.Forms.Label
    Friend WithEvents txtpprice As System.Windows.Forms.TextBox
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtsearchcategory As System.Windows.Forms.TextBox
    Friend WithEvents txtsearchcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtItemGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtbcode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtSlNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkautosell As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Because this is a button column, clicks on its cells arrive through the grid's
    ''' CellContentClick or CellClick events, not through a Button Click event.
    ''' </summary>
    Friend WithEvents colbtnSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents COLitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colexpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwsper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrsper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkneedbatch As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These New initializers run as part of each instance's construction, before the constructor
    ''' body, so each form gets its own helper objects, and they exist by the time
    ''' InitializeComponent is called.
    ''' </summary>
    Dim con As New connection
    Dim bc As New batchcodeclass
    ''' <summary>
    ''' SoftType and sp_mode start as Nothing until some code assigns them, so calling a String
    ''' method on either one before then throws NullReferenceException.
    ''' </summary>
    Dim SoftType As String
    Dim op As New openingstockclass
    Dim item As New itemmasterclass
    Dim pur As New purchaseentryclass
    Dim fc As New Finantialclass
    Dim op1 As New operations
    Dim com As New companyregisteration
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' dts starts as an empty DataTable with no columns or rows. It lives as long as the form and
    ''' is shared across its methods, so rows left by one operation stay visible to the next until
    ''' cleared.
    ''' </summary>
    Dim dts As New DataTable
    Dim sp_mode As String

    ''' <summary>
    ''' InitializeComponent must come first here: until it runs, every control field above is
    ''' Nothing, and any code that touches one would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form's Dispose still runs, releasing the window
        ' handle and child controls, even if disposing the component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and then other managed
            ' objects must not be touched, so only the base call runs. components can be Nothing
            ' when the form has no container to dispose, which is why it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed through unchanged so the base class makes the same
            ' managed-or-finalizer distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

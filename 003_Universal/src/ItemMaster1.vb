' Holds the fields of an item master entry form: its child controls, including a grid with button
' and text columns, and the helper objects each form instance creates for itself. It also has a
' constructor and a Dispose override that releases the designer component container. Every control
' field is declared WithEvents, so any method with a Handles clause on one of them is attached or
' detached each time that field is assigned. Until the fields are assigned they are Nothing, and
' using them raises a NullReferenceException.
Imports MySql.Data.MySqlClient
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ItemMaster1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents txtphoto As System.Windows.Forms.TextBox
    Friend WithEvents btnbrows As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtequatingqty As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtwcomm As System.Windows.Forms.TextBox
    Friend WithEvents txtsearchcategory As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtcom As System.Windows.Forms.TextBox
    Friend WithEvents txtsearchcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtItemGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbocatagory As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbosubcategory As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The one field whose type comes from a third-party control library rather than
    ''' System.Windows.Forms.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboITem As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnimgmod As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txthsn As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chkmodi_store As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtSunit As System.Windows.Forms.TextBox
    Friend WithEvents txtPunit As System.Windows.Forms.TextBox
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button column cells do not raise events of their own. Clicks on them arrive through the
    ''' owning grid's cell events, so those handlers must check the column index to tell select from
    ''' cancel.
    ''' </summary>
    Friend WithEvents colbtnSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents COLitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwcomm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSellingPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSunit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPunit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colequatingunit As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Inside this class, the bare identifier image refers to this column field, not to an image
    ''' object.
    ''' </summary>
    Friend WithEvents image As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' VB names are case-insensitive, so inside this class both name and Name resolve to this
    ''' column field. This shadows the Name property the form inherits from Control. Code here that
    ''' needs the form's own name must use Me.Name.
    ''' </summary>
    Friend WithEvents name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colhsn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colwsellng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colreper As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Second button column. Like colbtnSelect, it is handled through the grid's cell events.
    ''' </summary>
    Friend WithEvents colbtnCancel As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents chksell_mode As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Field initializers run when the form is constructed, before the body of New and so before
    ''' InitializeComponent. These helper objects therefore exist before any control does. Each form
    ''' instance gets its own copies, and nothing is shared between open forms.
    ''' </summary>
    Dim con As New connection
    Dim itms As New SolneRel.ItemMaster
    Dim gn As New SolneRel.GenerateNew
    Dim stk As New stockclass
    Dim op As New operations
    Dim item As New itemmasterclass
    Dim act As New activityclass
    ''' <summary>
    ''' Integer field that starts at 0 until code assigns it.
    ''' </summary>
    Dim rsa As Integer
    Dim fc As New Finantialclass
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' Starts as Nothing, not an empty string. A comparison with = "" is still True in VB, but a
    ''' call such as sp_mode.Length throws until a value is assigned.
    ''' </summary>
    Dim sp_mode As String
    Dim pur As New PurchaseEntry
    ''' <summary>
    ''' Starts as the text "normal". Any code comparing it must match that exact spelling.
    ''' </summary>
    Dim lengthstatus As String = "normal"

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched. Code added to this
    ''' constructor belongs after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that the base class cleanup runs even if disposing the components
        ' throws.
        Try
            ' disposing is True on an explicit Dispose or Close call and False from the finalizer.
            ' Managed components are released only in the first case, because during finalization
            ' they may already have been collected.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Form base class destroys the window handle and disposes its child controls. It
            ' must run exactly once per Dispose call, which the Finally block ensures.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Holds the designer-side declarations of a Windows Forms window: the control fields, a set of
' helper objects, some state values and thread references that the rest of the partial class works
' with. On construction, VB runs the field initializers first, so every helper object exists
' before the constructor body calls InitializeComponent. Code that touches a control must
' therefore run only after construction has finished. Disposal releases the designer component
' container and then hands off to the base form, which tears down the window and its child
' controls.
Imports System.Threading.Thread
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Threading
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ItemsMasterBarcode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call and False when reached from
        ' finalization, where other managed objects may already be gone. The Nothing check covers
        ' a form that never created a component container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths so the base Form always releases its window handle and child
        ' controls, even when there is no container to dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field is Nothing until it is assigned. Assigning a control hooks every
    ''' handler that names this field in a Handles clause, and reassigning the field unhooks the old
    ''' control, so these fields should only be replaced deliberately.
    ''' </summary>
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtSPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboITem As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtItemGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSearch1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbocatagory As System.Windows.Forms.ComboBox
    Friend WithEvents txtsearchcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsearchcategory As System.Windows.Forms.TextBox
    Friend WithEvents txtcom As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents txtwcomm As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbosubcategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtbarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnupdate As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtequatingqty As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSunit As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These helper objects are created once per form instance, as field initializers that run
    ''' before InitializeComponent. They are shared by all event handlers of this form and are not
    ''' disposed by the Dispose override above.
    ''' </summary>
    Dim con As New connection
    Dim itms As New SolneRel.ItemMaster
    Dim gn As New SolneRel.GenerateNew
    Dim stk As New stockclass
    Dim op As New operations
    Dim item As New itemmasterclass
    Dim act As New activityclass
    ''' <summary>
    ''' rsa starts at 0 and sp_mode starts as Nothing, so any code that reads them must allow for
    ''' those values before they are set.
    ''' </summary>
    Dim rsa As Integer
    Dim fc As New Finantialclass
    Dim Usr As New clsUserRights
    Dim sp_mode As String
    Dim pur As New PurchaseEntry
    ''' <summary>
    ''' lengthstatus begins as "normal" for every new instance. form1 is Public so that other code
    ''' can set it before or after the form is shown.
    ''' </summary>
    Dim lengthstatus As String = "normal"
    Public form1 As String = ""
    ''' <summary>
    ''' These fields only hold references, and each is Nothing until a Thread is assigned to it. A
    ''' thread that is started and not stopped is not ended by Dispose.
    ''' </summary>
    Dim CATTH As Thread
    Dim SUBCATTH As Thread
    Dim ITEMTH As Thread
    Dim COMTH As Thread
    Dim ITEMTH1 As Thread

    ''' <summary>
    ''' InitializeComponent has to be the first step here, because the control fields stay Nothing
    ''' until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

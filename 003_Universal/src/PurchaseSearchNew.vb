' Declares part of a Windows Forms form class whose constructor builds the designer-made controls
' and whose Dispose releases the component container. It also holds data grid column fields and
' helper objects that are created with each form instance. The constructor must call
' InitializeComponent before the controls are used, because the column fields stay Nothing until
' they are assigned.
Imports MySql.Data.MySqlClient
Imports System.Data.Sql
Imports System.Drawing.Printing



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PurchaseSearchNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs InitializeComponent first so each WithEvents column field is assigned before any
    ''' handler or caller touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a managed dispose (disposing True) releases the container, and the null check
        ' covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always forwards to the base so the Form's own cleanup runs whether or not the container
        ' existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any handler declared with Handles on these columns attaches automatically
    ''' when the field is assigned.
    ''' </summary>
    Friend WithEvents colnetdutytax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomputerslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsgstamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Field initializers run before the constructor body, so each new form gets its own helper
    ''' instances, including a separate Form8SalesEntry form.
    ''' </summary>
    Dim con As New connection
    Dim op As New operations
    Dim st As New settingsclass
    Dim oe As New otherexpensesclass()
    Dim bank As New bankdetailsclass()
    Dim fc As New Finantialclass
    Private SoftType As String
    Dim com As New companyregisteration
    Dim sales As New Form8SalesEntry
End Class

' Partial Windows form class that pairs designer-style disposal and grid-column fields with one
' instance each of several helper classes and a string field. Field initializers create the
' helpers when the form is constructed, before the constructor body calls InitializeComponent.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class salessearch1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal, not on finalization. The
        ' Nothing check covers forms that never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' there are no components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these columns' events.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colventor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProfit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomputerslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Each form instance gets its own helper objects, so separate forms share no state through
    ''' them.
    ''' </summary>
    Dim con As New connection
    Dim op As New operations
    Dim ss As New salessearchclass
    Dim st As New settingsclass
    Dim oe As New otherexpensesclass
    Dim bank As New bankdetailsclass
    Dim act As New activityclass
    Dim fc As New Finantialclass
    Dim com As New companyregisteration

    ''' <summary>
    ''' Stays Nothing until something assigns it.
    ''' </summary>
    Dim SoftType As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

' Declares a Windows Forms window with two radio buttons, a pair of date pickers, a text box and a
' grid with one button column and many text columns. Field initializers create a connection
' object, then build a SQL Server connection from its dupconstr string, plus further helper
' objects. The constructor builds the controls, and Dispose releases the designer's component
' container before the base form cleans up.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Staff_Salary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbAdavance As System.Windows.Forms.RadioButton
    Friend WithEvents rbSalary As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNetSal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSalWage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTo As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim con As New connection
    ''' <summary>
    ''' Field initializers run in declaration order, so con must stay declared above this line;
    ''' otherwise con.dupconstr would be read from Nothing while the form is being constructed.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    ''' <summary>
    ''' Stays Nothing until something begins a transaction on con1.
    ''' </summary>
    Dim trans As SqlClient.SqlTransaction
    Dim com As New companyregisteration
    Dim usr As New clsUserRights

    Dim fc As New Finantialclass

    ''' <summary>
    ''' Starts as Nothing and holds no value until code assigns it.
    ''' </summary>
    Dim PayMode As String

    Dim OldBankName As String
    Dim OldBranch As String
    Dim OldAcc As String
    Dim OldCheque As String
    ''' <summary>
    ''' oldCash and OldBank start at 0, and the Old string fields start as Nothing, until they are
    ''' assigned.
    ''' </summary>
    Dim oldCash As Double
    Dim OldBank As Double

    ''' <summary>
    ''' InitializeComponent creates every WithEvents control, so none of them may be used before
    ''' this call finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer added no container components, and disposing
            ' is False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

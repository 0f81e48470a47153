' Declares per-instance state for a Windows Forms form: helper objects created with each form,
' counters, a DataTable and a second SQL connection, plus the constructor and disposal.
Imports SolneRel
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim pr As New PurchaseClass
    Dim bc As New batchcodeclass
    Dim op1 As New openingstockclass
    Dim st As New stockclass
    Dim op As New operations
    Dim con As New connection
    Dim pur As New purchaseentryclass
    Dim item As New itemmasterclass
    Dim oe As New otherexpensesclass
    Dim bank As New bankdetailsclass
    Dim act As New activityclass
    Dim sun As New sundryclass
    Dim pur1 As New purchasemodificationclass
    Dim ops As New openingstockINv
    Dim opsc As New openingstockclass
    Dim com As New companyregisteration
    Dim flag As Integer = 0
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Field initializers run in declaration order, so con must stay declared above this line for
    ''' dupconstr to be callable here.
    ''' </summary>
    Dim con1        As New SqlConnection(con.dupconstr())

    Private Usr As New clsUserRights
    Dim dtDec As New DataTable
    Dim state1 As String = ""
    Private purchase As New PurchaseEntry

    ''' <summary>
    ''' The field initializers above run before this constructor body.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, base disposal still runs if disposing the component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

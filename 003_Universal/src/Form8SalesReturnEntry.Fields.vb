' Holds the per-instance state of the sales return entry form: helper objects, public DataTables
' and a second SQL connection, all created when the form is constructed, along with the
' constructor and designer cleanup.
Imports System.Data.SqlClient
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim UPI As String = ""
    Dim op As New operations
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim pe As New purchaseentryclass
    Dim co As New companyregisterationclass
    Dim ft As Integer = 0
    Dim CHflagCB As Integer = 0
    Dim CHflagQTY As Integer = 0
    Dim CHFLAGSELECT As Integer = 0
    Dim itmdis As Double = 0
    Dim sun As New sundryclass
    Dim act As New activityclass
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Field initializers run in declaration order, so con must stay declared above this line or
    ''' dupconstr would be read from Nothing.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim Num As New Num2Words
    Dim Usr As New clsUserRights
    Dim opsc As New openingstockclass
    Dim fse As New Form8SalesEntry
    Dim emp_id As String = ""

    ''' <summary>
    ''' Field initializers have already run when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

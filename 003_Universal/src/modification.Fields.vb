' Fields for the modification form: helper objects, running numeric values, four data tables and a
' SQL connection built from the connection helper's string; the constructor builds the designer
' controls and Dispose releases the designer components.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar

Partial Public Class modification
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim bcess As Double = 0
    Dim UPI As String = ""
    Dim weight As String = ""
    Dim totbonus As Double = 0
    Public bonusper As Double = 0
    Dim con As New connection
    Dim op As New operations
    Dim bank As New bankdetailsclass
    Dim pe As New purchaseentryclass
    Dim oe As New otherexpensesclass
    Dim ft As Integer = 0
    Dim itmdis As Double = 0
    ''' <summary>
    ''' Each of the four names gets its own new DataTable, not one shared table.
    ''' </summary>
    Public dt, dt1, dt2, dt3 As New DataTable
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Field initializers run in declaration order, so con exists before dupconstr is read here.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim act As New activityclass
    Dim sal As New Form8SalesEntry
    Dim Usr As New clsUserRights

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

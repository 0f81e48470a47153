' Holds per-instance state for payment expenses: two database connection objects, a transaction
' slot, and helper objects created once per instance.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PaymentExpense
    Private con As New connection
    Private username As String = ""
    Private action As String = ""
    Private act As New activityclass
    Private trans As SqlClient.SqlTransaction
    ''' <summary>
    ''' Needs con to be declared above it, because Visual Basic runs field initializers in
    ''' declaration order.
    ''' </summary>
    Private con1 As New SqlClient.SqlConnection(con.dupconstr)
    Private pid As String
    Private VID As String
    Private existing As Boolean = False
    Public pf As String
    Private dt As New DataTable
    Private autoc As New AutoCompleteStringCollection
    Private pa As New PurchaseAccountNew
    Private com As New companyregisteration
    Private fc As New Finantialclass
    Private FINA As String
    Private CASHPAID As Double

    ''' <summary>
    ''' Field initializers have already run here, so these objects exist when InitializeComponent
    ''' executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

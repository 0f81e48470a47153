' Declares the purchase return form's shared state (helper objects, a flag, a data table and a SQL
' connection), along with its construction and disposal.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    Dim pr As New purchaseentryReturnclass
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
    ''' The connection string comes from the con field declared above, so con must stay declared
    ''' before this line, because field initializers run in declaration order.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim Usr As New clsUserRights
    Dim dtDec As New DataTable
    Dim pe As New purchaseentryReturnclass

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposing is True, not when called from
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

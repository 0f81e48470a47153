' Holds the state of a sales entry form: helper class instances, working DataTables, flags and
' bonus totals shared by the form's other partial-class code, plus construction and disposal.
' Field initializers run in declaration order before the constructor body, so every helper exists
' before InitializeComponent builds the controls.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

#Region "Fields"

    Dim PPD As New PrintPreviewDialog
    Dim UPI As String = ""
    Dim HSNBASED As New DataTable
    Dim HSNBASED1 As New DataTable
    Dim savestatus As String = ""
    Dim weight As String = ""
    Public eq As String = ""
    Public totbonus As Double = 0.0 'total
    Public bonusper As Double = 0.0 'bonus percentage
    Public bonuslimit As Double = 0.0 'bonus limit
    Public currentbonus As Double = 0.0  'current bonus

    Dim linecount As Integer = 0
    Dim INVFLAG As Integer = 0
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
    ''' <summary>
    ''' In Visual Basic each name in a multi-name As New declaration gets its own separate DataTable
    ''' instance.
    ''' </summary>
    Public dt, dt1, dt2, dt3 As New DataTable
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' Built from con's connection string, so con must stay declared above this line.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim Num As New Num2Words
    Dim Usr As New clsUserRights  'User rights
    Dim opsc As New openingstockclass  'for opening qty
    Dim AddNewMode As Boolean = False
    Public printall1 As String = ""
    Private arrNo, arrYes As New ArrayList
    Dim dtPer, dt6 As New DataTable
    Dim DiscountSal As String = "No"
    Dim FormatStr As String = "0.00"
    Dim EnablePDFPrint As String = "NO"

#End Region

    Dim pretbl As New DataTable
    Private WithEvents PD As New System.Drawing.Printing.PrintDocument

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, while the
        ' base call runs either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Dim PPD As New PrintPreviewDialog
    Private WithEvents PD As New System.Drawing.Printing.PrintDocument 'PRINT DOCUMENT
    Dim HSNBASED As New DataTable
    Dim HSNBASED1 As New DataTable


    Dim savestatus As String = ""

    Dim weight As String = ""
    Public eq As String = ""
    Public totbonus As Double = 0
    Public bonusper As Double = 0
    Public bonuslimit As Double = 0
    Public currentbonus As Double = 0
    Dim linecount As Integer = 0
    Dim INVFLAG As Integer = 0
    Dim op As New operations 'OPERATION
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim pe As New purchaseentryclass
    Dim co As New companyregisterationclass
    Dim ft As Integer = 0 'BOTH FULLGODOWN AND GOBOWNWISE ARE THE SAME IF THE VALUE OF FT IS ZERO. OTHERWISE IF IT IS ONE THEN THEY ARE SEPERATE
    Dim CHflagCB As Integer = 0 'THIS FLAG CHECKS WHETHER THE AMOUNT IN THE CASH OR BANK EXCEEDS
    Dim CHflagQTY As Integer = 0 'For Checking Quantity Zero
    Dim CHFLAGSELECT As Integer = 0
    Dim itmdis As Double = 0 'ITEM DISCOUNT
    Dim sun As New sundryclass
    Dim act As New activityclass
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' This initializer reads con, so con must stay declared above it. Field initializers run in
    ''' declaration order, and moving this line up would make con Nothing here.
    ''' </summary>
    Dim con1 As New SqlClient.SqlConnection(con.dupconstr)
    Dim Num As New Num2Words
    Dim Usr As New clsUserRights 'For Checking User Rights

    Dim opsc As New openingstockclass

    Dim AddNewMode As Boolean = False
    Public printall1 As String = ""

    Dim arrNo As New ArrayList
    Dim arrYes As New ArrayList
    Dim dtPer As New DataTable
    Dim dt6 As New DataTable
    Dim DiscountSal As String = "No"
    ''' <summary>
    ''' Amounts are formatted with two fixed decimals, so 3 shows as "3.00" and 12.5 as "12.50".
    ''' </summary>
    Dim FormatStr As String = "0.00"
    Dim EnablePDFPrint As String = "NO"

    ''' <summary>
    ''' Field initializers have already run when InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer added no components. The finalizer path, where
        ' disposing is False, must not touch managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run on every path so the form and its handle are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class

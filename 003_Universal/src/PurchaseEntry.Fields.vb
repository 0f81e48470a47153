' Holds the purchase entry form's helper objects, a second SQL connection and per-form state, and
' releases designer components when the form is disposed.
Imports System.Data.SqlClient

Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim upchange As String = ""
    Dim pr As New SolneRel.PurchaseClass
    Dim st As New stockclass
    Dim op1 As New openingstockclass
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
    ''' Field initializers run in declaration order, so con already exists when its dupconstr string
    ''' builds this connection; declaring this above con would fail.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim Usr As New clsUserRights
    Dim dtDec As New DataTable
    Dim state1 As String = "" '' Modified for Puchase entry state on 250718

    Public Sub New()
        '' Added on 250218
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal and only if any exist; the base form
        ' is disposed either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

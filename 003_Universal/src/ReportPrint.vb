' Holds public fields TrnType, INVNO and salePno for callers to set, plus a form-level connection
' and Crystal ReportDocument.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Public Class ReportPrint
    Public TrnType As String
    Public INVNO As String
    Public salePno As String
    Dim con As New connection

    Dim rptdoc As New ReportDocument
    Public Sub ReportPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cmd As New MangoPurchase
        Dim canvas1 As New MangoSales
        ' The locals con and rptdoc hide the form-level fields of the same names for the rest of
        ' this handler.
        Dim con As New connection
        Dim rptdoc As New ReportDocument
        Dim ds As New DataTable
        Dim dt As New DataTable
        Dim mpgsts As String = ""
        Dim ngs As String
        Dim taxapplicable As String
    End Sub


End Class

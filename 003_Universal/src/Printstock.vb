Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Public Class printstock
    Dim con As New connection
    Public rptpath As String

    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim rptdoc As New ReportDocument
    Dim da As New SqlDataAdapter

    ''' <summary>
    ''' Fills the stock report from Stockview1 each time the form loads.
    ''' </summary>
    Private Sub printstock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim str As String
        str = Application.StartupPath
        Dim reportPath As String = str & "\crpt2.rpt"
        ' A bare file name is resolved against the current directory. The full path under the
        ' startup folder is the one kept in rptpath.
        rptdoc.Load("crpt2.rpt")
        rptpath = reportPath
        Dim strsql As String
        strsql = "select * from Stockview1"
        da = New SqlDataAdapter(strsql, con.sqlcon)

        dt = New DataTable
        da.Fill(dt)

        rptdoc.Database.Tables(0).SetDataSource(dt)
        rptpath = rptpath

        rptdoc.Load(rptpath)
        CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()


    End Sub

End Class

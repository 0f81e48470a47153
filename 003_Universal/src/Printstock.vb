' Loads the crpt2.rpt Crystal report from the application's startup folder when the form opens. It
' fills a table from Stockview1 through the connection object's sqlcon and binds that table to the
' report. The viewer then shows the report.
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

    Private Sub printstock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim str As String
        str = Application.StartupPath
        Dim reportPath As String = str & "\crpt2.rpt"
        ' The full path under the startup folder is loaded and kept in rptpath.
        rptdoc.Load(reportPath)
        rptpath = reportPath
        Dim strsql As String
        strsql = "select * from Stockview1"
        da = New SqlDataAdapter(strsql, con.sqlcon)

        dt = New DataTable
        da.Fill(dt)

        rptpath = rptpath

        rptdoc.Load(rptpath)
        ' The table is bound by position, so the report's first table must expect the columns that
        ' Stockview1 returns.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()


    End Sub

End Class

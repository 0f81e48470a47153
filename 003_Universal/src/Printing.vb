' Shows and prints a bill through a Crystal report. When the form loads, it fills a DataTable with
' the rows of the highest bill number in All_Bill_Master1. It binds those rows to the report's
' first table and puts the report in the viewer. Every handler shares one ReportDocument, so
' whichever file was loaded last is the one shown and printed.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Public Class Printing
    Dim con As New connection
    Public rptpath As String
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    ''' <summary>
    ''' Shared by every handler; each Load call here replaces the previously loaded report file.
    ''' </summary>
    Private rptdoc As New ReportDocument
    Public itId As Integer
    Public current_billno As String
    Private Sub Printing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = current_billno
        ' Reuses the button handler so the preview is filled without a click; VerifyDatabase and
        ' Refresh then act on the report it loaded.
        btPrint_Click(sender, e)
        rptdoc.VerifyDatabase()
        rptdoc.Refresh()
    End Sub

    Private Sub SetDBLogOnForReport(myConnectionInfo As ConnectionInfo)
        Dim myTableLogOnInfos As TableLogOnInfos = CrystalReportViewer1.LogOnInfo
        For Each myTableLogOnInfo As TableLogOnInfo In myTableLogOnInfos
            myTableLogOnInfo.ConnectionInfo = myConnectionInfo
        Next
    End Sub
    Private da As New SqlDataAdapter
    Private Sub btPrint_Click(sender As System.Object, e As System.EventArgs) Handles btPrint.Click
        Dim rpath As String = Application.StartupPath
        Dim pathAndName As String = rpath & "\report8b.rpt"
        'SHOW BILL PREVIEW FROM RPT FILES--------------------------------------------------
        rptdoc.Load(pathAndName)
        rptpath = pathAndName
        ' The subquery picks the highest Bill_No, so only the latest bill's rows are bound; if the
        ' table is empty, the report has no rows.
        Dim Mst_Qry As String = "select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)"
        da = New SqlDataAdapter(Mst_Qry, con.sqlcon)
        dt = New DataTable
        da.Fill(dt)
        ' Only the report's first table receives data, so its fields must match the query's
        ' columns.
        rptdoc.Database.Tables(0).SetDataSource(dt)
        '-----------------------------------------------------------------------------------

        rptpath = rptpath
        ' Loads the same file again, so the rows are bound again after it.
        rptdoc.Load(rptpath)
        rptdoc.Database.Tables(0).SetDataSource(dt)
        CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Bt_Print_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Print.Click
        ' One copy, collated, pages 1 through 1, so only the first page is printed.
        rptdoc.PrintToPrinter(1, True, 1, 1)
    End Sub

    Private Sub Bt_Exit_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub CrystalReportViewer1_Load(sender As System.Object, e As System.EventArgs) Handles CrystalReportViewer1.Load
        Dim rpath As String = Application.StartupPath
        Dim pathAndName As String = rpath & "\form8.rpt"
        'SHOW BILL PREVIEW FROM RPT FILES--------------------------------------------------
        rptdoc.Load(pathAndName)
        rptpath = pathAndName
        rptdoc.Refresh()
    End Sub
End Class

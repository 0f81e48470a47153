' Shows and prints a stock report with images built from the print_stockimage table. Each handler
' reads the table afresh into its own local DataTable and binds it to a new ReportStockimage
' document under the report table name Printstockwithimge. The viewer's Load handler hands that
' document to the viewer, while the print button sends it straight to the printer. The handlers
' share no data; both use only the con field.
Imports System.Drawing.Image
Public Class Printstockwithimge
    Dim con As New connection()
    Public rptpath As String
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim da As New System.Data.SqlClient.SqlDataAdapter


    Private Sub Bt_Print_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Print.Click
        Dim db As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ad1 As New SqlClient.SqlDataAdapter
        Dim ad2 As New SqlClient.SqlDataAdapter
        Dim ad3 As New SqlClient.SqlDataAdapter
        Dim ad4 As New SqlClient.SqlDataAdapter
        Dim ad5 As New SqlClient.SqlDataAdapter
        Dim ad6 As New SqlClient.SqlDataAdapter

        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim dt3 As New DataTable
        Dim dt4 As New DataTable
        Dim dt5 As New DataTable
        Dim dt6 As New DataTable

        Dim str1, str2, str3, str4, str5, str6 As String

        ' Every row is read with no filter, so the report reflects the table's whole current
        ' content.
        str1 = "select * from print_stockimage"
        ad1 = New SqlClient.SqlDataAdapter(str1, con.dupcon())
        dt1 = New DataTable
        ad1.Fill(dt1)

        db = New ReportStockimage
        Try
            ' The name must match the table in the report's design, or the lookup fails before
            ' anything prints.
            db.Database.Tables("Printstockwithimge").SetDataSource(dt1)
            ' One copy, uncollated, pages 1 through 1, so only the first page is printed however
            ' many the report has.
            db.PrintToPrinter(1, False, 1, 1)
        Finally
            ' Being in Finally, closing and disposing release the report even when binding or
            ' printing throws.
            db.Close()
            db.Dispose()
        End Try
    End Sub

    Private Sub CrystalReportViewer1_Load(sender As System.Object, e As System.EventArgs) Handles CrystalReportViewer1.Load
        Dim db As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ad1 As New SqlClient.SqlDataAdapter
        Dim ad2 As New SqlClient.SqlDataAdapter
        Dim ad3 As New SqlClient.SqlDataAdapter
        Dim ad4 As New SqlClient.SqlDataAdapter
        Dim ad5 As New SqlClient.SqlDataAdapter
        Dim ad6 As New SqlClient.SqlDataAdapter

        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim dt3 As New DataTable
        Dim dt4 As New DataTable
        Dim dt5 As New DataTable
        Dim dt6 As New DataTable

        Dim str1, str2, str3, str4, str5, str6 As String

        str1 = "select * from print_stockimage"
        ad1 = New SqlClient.SqlDataAdapter(str1, con.dupcon())
        dt1 = New DataTable
        ad1.Fill(dt1)

        db = New ReportStockimage
        db.Database.Tables("Printstockwithimge").SetDataSource(dt1)
        ' This document is not closed here, because the viewer keeps using it as its source.
        CrystalReportViewer1.ReportSource = db
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class

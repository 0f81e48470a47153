' A Windows form that shows and prints the most recent bill from All_Bill_Master1, using a Crystal
' report file read from the application's startup folder. When the form opens, it runs the same
' routine as btPrint. That routine loads the .rpt file, fills a DataTable with the rows of the
' highest Bill_No, binds the table to the report's first table and displays the report in the
' viewer. Bt_Print sends the report document that was already bound straight to the printer, so it
' needs that routine to have run first. Closing the form closes and disposes the shared report
' document.
Imports System.Data.SqlClient

Public Class report8bprinting

    Dim con As New connection
    Public rptpath As String
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Private rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public itId As Integer

    Public current_billno As Integer

    Private Sub report8bprinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs the load-and-bind routine at once, so the viewer shows the latest bill when the
        ' form opens and Bt_Print has a filled document to print.
        btPrint_Click(sender, e)
    End Sub

    Private Sub SetDBLogOnForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo)
        For Each myTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo In CrystalReportViewer1.LogOnInfo
            myTableLogOnInfo.ConnectionInfo = myConnectionInfo
        Next
    End Sub
    Private Sub btPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrint.Click
        Dim temp = Application.StartupPath & "\" & "report8b.rpt"
        rptdoc.Load(temp)
        rptpath = temp
        ''***********************************************MASTER***********
        Dim qrystring = "select * from All_Bill_Master1 where Bill_No in (select max(Bill_No) from All_Bill_Master1)"
        ' The subquery picks the largest Bill_No, so every row with that number is returned; if
        ' the table is empty, max gives NULL, IN matches nothing, and the report gets no rows.
        da = New SqlDataAdapter(qrystring, con.sqlcon)
        dt = New DataTable
        da.Fill(dt)
        ' Only the report's first database table receives data; any other tables defined in the
        ' .rpt are not given a source here.
        rptdoc.Database.Tables(0).SetDataSource(dt)

        rptpath = rptpath
        rptdoc.Load(rptpath)
        rptdoc.Database.Tables(0).SetDataSource(dt)
        ' Assign the ReportDocument to the CrystalReportViewer's ReportSource.
        Me.CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()
    End Sub
    Private Sub Bt_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Print.Click
        'to print without dialog(number of copies, collated, start page, end page)
        rptdoc.PrintToPrinter(1, True, 1, 1)

    End Sub
    Dim da As New SqlDataAdapter
    Private Sub Bt_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub report8bprinting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the report engine resources held by the form-level document once the form is
        ' gone.
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub

End Class

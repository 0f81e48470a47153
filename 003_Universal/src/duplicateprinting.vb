''' <summary>
''' Shows every row of the duplicatebillmaster table in a Crystal report viewer and lets the user
''' print it. Loading the form runs the same handler as btPrint. That handler loads
''' duplicatereport.rpt from the application's startup folder into the shared rptdoc, fills dt
''' through con.dupcon, binds dt to the report's first table and refreshes the viewer. Bt_Print
''' sends page 1 to 1 of that same rptdoc as one collated copy, so it relies on the document loaded
''' earlier. Closing the form closes and disposes rptdoc. SetDBLogOnForReport copies one
''' ConnectionInfo onto every table logon the viewer holds.
''' </summary>
Public Class duplicateprinting
    Dim con As New connection
    Public rptpath As String
    Public dt As New DataTable
    Public dt1 As New DataTable
    Public dt2 As New DataTable
    Public dt3 As New DataTable
    Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public itId, current_billno As Integer
    Dim da As New SqlClient.SqlDataAdapter


    Private Sub duplicateprinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btPrint_Click(sender, e)
    End Sub
    Private Sub SetDBLogOnForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo)
        Dim myTableLogOnInfos As CrystalDecisions.Shared.TableLogOnInfos = CrystalReportViewer1.LogOnInfo
        For Each myTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo In myTableLogOnInfos
            myTableLogOnInfo.ConnectionInfo = myConnectionInfo
        Next
    End Sub



    Private Sub btPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrint.Click
        Dim reportFile As String
        Dim appPath As String = Application.StartupPath
        reportFile = appPath + "\duplicatereport.rpt"
        rptdoc.Load(reportFile)
        rptpath = reportFile

        Dim str As String
        str = "select * from duplicatebillmaster"
        da = New SqlClient.SqlDataAdapter(str, con.dupcon)
        dt = New DataTable
        da.Fill(dt)

        rptdoc.Database.Tables(0).SetDataSource(dt)

        rptpath = rptpath
        rptdoc.Load(rptpath)
        rptdoc.Database.Tables(0).SetDataSource(dt)
        CrystalReportViewer1.ReportSource = rptdoc
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Bt_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Print.Click
        rptdoc.PrintToPrinter(1, True, 1, 1)

    End Sub

    Private Sub Bt_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub duplicateprinting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub

    Private Sub CrystalReportViewer1_Load(sender As System.Object, e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class

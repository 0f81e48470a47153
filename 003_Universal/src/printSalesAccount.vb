' Shows a preview of every row in salesaccountbill, ordered by dop, in a salesAccountprint report.
' The preview appears on its own when the form opens. The preview handler runs one query through
' the connection object's dupcon and binds the result to the report's first table. Printing is
' handed to a separate salesaccounts1 object.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class printSalesAccount
    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim cn As New connection
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        Dim strsql As String
        Dim rdoc As New ReportDocument

        da = New SqlDataAdapter
        dt = New DataTable

        ' Ascending dop order is the order the rows reach the report.
        strsql = "select * from salesaccountbill order by dop asc "
        da = New SqlDataAdapter(strsql, cn.dupcon)
        dt = New DataTable
        da.Fill(dt)

        'Setting data source to the report
        rdoc = New salesAccountprint
        rdoc.Database.Tables(0).SetDataSource(dt)

        CrystalReportViewer1.ReportSource = rdoc
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click

        Dim print As New salesaccounts1
        ' Printing uses its own salesaccounts1 object, so this form's preview data is not passed
        ' to it.
        print.Crediters_print_dup()
    End Sub

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub

    Private Sub printcreditordebitorAcount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Calling the preview handler directly shows the report as soon as the form opens, with no
        ' click needed.
        btPrint_Click(sender, e)

    End Sub
End Class

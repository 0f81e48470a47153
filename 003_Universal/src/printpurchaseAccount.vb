' Previews purchaseaccountbill rows in a dealerBalanceBill report. There are two ways to fill it.
' btPrint_Click binds unsorted rows to the report's first table only. PrintCreditors sorts the
' rows by dop and then SLNO, and also binds company details fetched through a shared operations
' object. Both paths read through the connection object's dupcon, and printing is handed to a
' separate VoucherPayment object.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class printpurchaseAccount
    ''' <summary>
    ''' PrintCreditors uses this shared operations object to fetch the company details table.
    ''' </summary>
    Dim op As New operations
    Private Sub Bt_Print_Click(sender As Object, e As EventArgs) Handles Bt_Print.Click

        ' Print uses a fresh VoucherPayment instance, so nothing from this preview reaches it.
        Dim print As New VoucherPayment
        print.Crediters_print_dup()
    End Sub

    ''' <summary>
    ''' This handler is empty, so no report shows until btPrint is clicked or PrintCreditors is
    ''' called.
    ''' </summary>
    Private Sub printpurchaseAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        Dim cn As New connection
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        Dim strsql As String
        Dim rdoc As New ReportDocument

        da = New SqlDataAdapter
        dt = New DataTable

        ' There is no ORDER BY here, so the rows come in whatever order the server returns them.
        strsql = "select * from purchaseaccountbill "
        da = New SqlDataAdapter(strsql, cn.dupcon)
        dt = New DataTable
        da.Fill(dt)

        'Setting data source to the report
        rdoc = New dealerBalanceBill
        ' Only the first report table is filled on this path, so the companydetails table gets no
        ' data here.
        rdoc.Database.Tables(0).SetDataSource(dt)

        CrystalReportViewer1.ReportSource = rdoc
        CrystalReportViewer1.RefreshReport()

    End Sub

    Public Function PrintCreditors()
        Dim cn As New connection
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim cmpdt As New DataTable
        Dim strsql As String

        Dim Rpt As New dealerBalanceBill

        'Passing companydetails table to companydetails report object
        cmpdt = op.fetchcompanydetails()

        da = New SqlDataAdapter

        'Setting data source to the report
        strsql = "select * from purchaseaccountbill order by dop,SLNO"
        da = New SqlDataAdapter(strsql, cn.dupcon)
        dt = New DataTable
        da.Fill(dt)

        Rpt = New dealerBalanceBill
        ' Tables are bound by name here, so the report must contain tables named
        ' purchaseaccountbill and companydetails.
        Rpt.Database.Tables("purchaseaccountbill").SetDataSource(dt)
        Rpt.Database.Tables("companydetails").SetDataSource(cmpdt)

        CrystalReportViewer1.ReportSource = Rpt
        CrystalReportViewer1.RefreshReport()
    End Function

    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub
End Class

Imports System.Data.SqlClient
''' <summary>
''' Sales by customer between two dates: the number of bills, their total, what was paid, the balance
''' and the date of the last bill.
''' </summary>
Public Class CustomerReport
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub CustomerReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select custname,count(*),sum(granttotal),sum(coalesce(paidamt,0)+coalesce(camt,0)),sum(granttotal)-sum(coalesce(paidamt,0)+coalesce(camt,0)),max(billdate) from salesmaster where status=0 and billdate between @from and @to and custname like @name group by custname order by custname", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtname.Text.Trim & "%"
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 2), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Customer Report", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

Imports System.Data.SqlClient
''' <summary>
''' The lease parties' accounts (purchase accounts marked LEASE): the lease amount, what has been paid
''' and the balance, as MangoPurchase reads them.
''' </summary>
Public Class LeaseStatusReport
    Dim con As New connection

    Private Sub LeaseStatusReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select dealer,sum(actualamt),sum(paidamt),sum(actualamt)-sum(paidamt) from purchaseaccounts where status=0 and mangolease='LEASE' and dealer like @name group by dealer having sum(actualamt)>0 order by dealer", con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtname.Text.Trim & "%"
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 3), "0.00")
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Lease Status Report", "As on " & Date.Now.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

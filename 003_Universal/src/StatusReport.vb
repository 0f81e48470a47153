Imports System.Data.SqlClient
''' <summary>
''' The state of every customer's or dealer's account: the amount billed (with the old balance), the
''' amount paid and the balance still due.
''' </summary>
Public Class StatusReport
    Dim con As New connection

    Private Sub StatusReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        ' An old balance row (sstatus=1) carries its amount in balamt; a bill row in actualamt.
        Dim qry As String = "select {0},sum(case when sstatus=1 then coalesce(balamt,0) else coalesce(actualamt,0) end),sum(coalesce(paidamt,0)+coalesce(camt,0))," & _
            "sum(case when sstatus=1 then coalesce(balamt,0) else coalesce(actualamt,0) end)-sum(coalesce(paidamt,0)+coalesce(camt,0)) from {1} where status=0 and {0} like @name group by {0} order by {0}"
        If rbcustomer.Checked Then
            qry = String.Format(qry, "customer", "salesaccounts")
        Else
            qry = String.Format(qry, "dealer", "purchaseaccounts")
        End If
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtname.Text.Trim & "%"
        da.Fill(dt)
        txttotal.Text = Format(ReportGrid.FillGrid(dgv, dt, 3), "0.00")
    End Sub

    Private Sub rbdealer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbdealer.CheckedChanged
        loadgrid()
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Account Status Report - " & IIf(rbcustomer.Checked, "Customers", "Dealers"), "As on " & Date.Now.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

Imports System.Data.SqlClient

''' <summary>
''' The GST purchase bills of a date range with their taxable value, CGST and SGST, bill by bill.
''' </summary>
Public Class GSTtaxpurchasere
    Dim con As New connection

    Private Sub GSTtaxpurchasere_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        lblParty.Text = "Distributor :"
        FillList(cmbDist, "SELECT DISTINCT Dealer FROM PURCHASEMASTER WHERE status = 0 ORDER BY Dealer", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The taxable value is the bill's net value less its discount; CGST and SGST make its tax.
        Dim qry As String = "SELECT DOP, PurchaseNo, InvoiceNo, Dealer, cu_gst, ISNULL(netvalue, 0) - ISNULL(discount, 0) AS taxable, ISNULL(CGST, 0), ISNULL(SGST, 0), " & _
            "ISNULL(CGST, 0) + ISNULL(SGST, 0) AS tax, ActualAmt FROM PURCHASEMASTER WHERE status = 0 AND DOP >= @sdate AND DOP < @edate"
        If cmbDist.SelectedIndex > 0 Then qry = qry & " AND Dealer = @dealer"
        qry = qry & " ORDER BY DOP, Slno"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txttaxable.Text = Format(SumColumn(dgv, "coltaxable"), "0.00")
        txttax.Text = Format(SumColumn(dgv, "coltaxamt"), "0.00")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

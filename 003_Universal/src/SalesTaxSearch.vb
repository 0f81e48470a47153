Imports System.Data.SqlClient

''' <summary>
''' The sales lines of a date range at one tax rate (or all rates), with their tax; the sales side
''' of taxsearch, printed the same way through TAXSEARCH_PRINTING.
''' </summary>
Public Class SalesTaxSearch
    Dim con As New connection

    Private Sub SalesTaxSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cmbTax, "SELECT DISTINCT taxPercent FROM SALESDETAILS WHERE status = 0 ORDER BY taxPercent", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT h.invoiceNo, h.BillDate, h.custname, d.company, d.Item, d.taxPercent, d.taxamt, d.total " & _
            "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.BillDate >= @sdate AND h.BillDate < @edate"
        If cmbTax.SelectedIndex > 0 Then qry = qry & " AND d.taxPercent = @tax"
        qry = qry & " ORDER BY d.taxPercent, h.BillDate, h.Slno"
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@tax", SqlDbType.Float).Value = Val(cmbTax.Text)
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txttax.Text = Format(SumColumn(dgv, "coltaxamt"), "0.00")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        txttaxable.Text = Format(Val(txttotal.Text) - Val(txttax.Text), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

Imports System.Data.SqlClient

''' <summary>
''' The finished products of a date range (the runs that ManufacturingStock put into stock), with
''' what was planned and made, their price and what of the product is in stock now.
''' </summary>
Public Class ManufacturedStockReport
    Dim con As New connection

    Private Sub ManufacturedStockReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT p.ID, p.mfdate, p.orderno, p.ItemCode, p.company, p.item, p.subcategory, p.qty, p.mfqty, p.unitprice, p.totalprice, " & _
            "ISNULL((SELECT SUM(s.qty) FROM STOCKREPORT AS s WHERE s.status = 0 AND s.company = p.company AND s.Item = p.item AND s.subcategory = p.subcategory), 0) " & _
            "FROM MANUFACTURING_PRODUCT AS p WHERE p.status = 0 AND p.mfstatus = 1 AND p.mfdate >= @sdate AND p.mfdate < @edate ORDER BY p.mfdate, p.slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txtmade.Text = SumColumn(dgv, "colmfqty")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

Imports System.Data.SqlClient

''' <summary>
''' The sales lines of a date range, day by day, with the quantity and amount sold; the item box,
''' when filled, keeps the lines whose item contains its text.
''' </summary>
Public Class searchbydate
    Dim con As New connection

    Private Sub searchbydate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT h.BillDate, h.invoiceNo, h.custname, d.company, d.Item, d.subcategory, d.bcode, d.Qty, d.UP, d.total " & _
            "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.BillDate >= @sdate AND h.BillDate < @edate AND d.Item LIKE @item ORDER BY h.BillDate, h.Slno, d.ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 1000).Value = "%" & txtitem.Text.Trim & "%"
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txtqty.Text = SumColumn(dgv, "colqty")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

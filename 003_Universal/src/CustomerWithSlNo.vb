Imports System.Data.SqlClient

''' <summary>
''' For battery and computer shops: the sold pieces of a date range with their serial numbers
''' (battery_slno, "nill" when none was given), found by serial number, by customer (index 0 is
''' every customer) or both.
''' </summary>
Public Class CustomerWithSlNo
    Dim con As New connection

    Private Sub CustomerWithSlNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboCustomer, "SELECT DISTINCT custname FROM SALESMASTER WHERE status = 0 ORDER BY custname", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT d.battery_slno, h.BillDate, h.invoiceNo, h.custname, h.address, d.company, d.Item, d.Qty " & _
            "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.BillDate >= @sdate AND h.BillDate < @edate AND ISNULL(d.battery_slno, '') <> 'nill' AND ISNULL(d.battery_slno, '') LIKE @slno"
        If cboCustomer.SelectedIndex > 0 Then qry = qry & " AND h.custname = @custname"
        Dim da As New SqlDataAdapter(qry & " ORDER BY h.BillDate, h.Slno, d.ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = "%" & txtslno.Text.Trim & "%"
        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = cboCustomer.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

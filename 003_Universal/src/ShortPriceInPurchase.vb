Imports System.Data.SqlClient

''' <summary>
''' The purchase lines of a date range with their cost (unit price with its tax) against the
''' selling price set in the purchase; checked, only the lines whose selling price is short of the
''' cost.
''' </summary>
Public Class ShortPriceInPurchase
    Dim con As New connection

    Private Sub ShortPriceInPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim cost As String = "ROUND(d.up + d.up * ISNULL(d.tax, 0) / 100, 2)"
        Dim qry As String = "SELECT h.DOP, h.PurchaseNo, h.Dealer, d.company, d.item, d.subcategory, d.bcode, d.Quantity, " & cost & ", d.sp, " & cost & " - d.sp " & _
            "FROM PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTER AS h ON h.PurchaseNo = d.PurchaseNo " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.DOP >= @sdate AND h.DOP < @edate"
        If chkshort.Checked Then qry = qry & " AND d.sp < " & cost
        Dim da As New SqlDataAdapter(qry & " ORDER BY h.DOP, h.Slno, d.ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

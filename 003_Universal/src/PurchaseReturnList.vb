Imports System.Data.SqlClient

''' <summary>
''' The purchase bills returned whole (status 1, removed by invoicereturnspares1) with a purchase
''' date in the range; View Bill lists the returned lines below. The purchase side of
''' SalesReturnList.
''' </summary>
Public Class PurchaseReturnList
    Dim con As New connection

    Private Sub PurchaseReturnList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim da As New SqlDataAdapter("SELECT PurchaseNo, InvoiceNo, Dealer, DOP, ActualAmt FROM PURCHASEMASTER WHERE status = 1 AND DOP >= @sdate AND DOP < @edate ORDER BY DOP, Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        dgv1.Rows.Clear()
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT ItemSlno, company, item, subcategory, bcode, Quantity, up, tax, taxamt, total FROM PURCHASEDETAILS WHERE PurchaseNo = @pno AND status = 1 ORDER BY ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colpno").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

Imports System.Data.SqlClient

''' <summary>
''' The purchase bills of a date range, for one distributor or all (index 0); Show Items lists a
''' bill's lines below.
''' </summary>
Public Class searchbysupplier
    Dim con As New connection

    Private Sub searchbysupplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboDistributer, "SELECT DISTINCT Dealer FROM PURCHASEMASTER WHERE status = 0 ORDER BY Dealer", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT PurchaseNo, InvoiceNo, DOP, Dealer, ActualAmt, PaidAmt, BalAmt FROM PURCHASEMASTER WHERE status = 0 AND DOP >= @sdate AND DOP < @edate"
        If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND Dealer = @dealer"
        Dim da As New SqlDataAdapter(qry & " ORDER BY DOP, Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        dgv1.Rows.Clear()
        txttotal.Text = Format(SumColumn(dgv, "colPrice"), "0.00")
        txtpaid.Text = Format(SumColumn(dgv, "colPaidAmt"), "0.00")
        txtcredit.Text = Format(SumColumn(dgv, "colBalAmt"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT ItemSlno, company, item, subcategory, bcode, Quantity, up, tax, taxamt, total FROM PURCHASEDETAILS WHERE PurchaseNo = @pno AND status = 0 ORDER BY ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colPurchaseNo").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

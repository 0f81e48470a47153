Imports System.Data.SqlClient

''' <summary>
''' The credit notes (sales returns saved by Form8SalesReturnEntry) of a date range, for one
''' customer or all (index 0); Show Items lists a note's lines below.
''' </summary>
Public Class SalesReturnSearchNew
    Dim con As New connection

    Private Sub SalesReturnSearchNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboDistributer, "SELECT DISTINCT custname FROM CREDITNOTE_HEADER WHERE status = 0 ORDER BY custname", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The note's lines carry the header's invoiceno, so the grid keeps it to find them.
        Dim qry As String = "SELECT crnno, crndate, invoiceno, custname, subtotal, taxamt, granttotal FROM CREDITNOTE_HEADER WHERE status = 0 AND crndate >= @sdate AND crndate < @edate"
        If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND custname = @custname"
        Dim da As New SqlDataAdapter(qry & " ORDER BY crndate, slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        dgv1.Rows.Clear()
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT itemslno, company, item, subcategory, bcode, qty, up, taxpercent, taxamt, total FROM CREDITNOTE_DETAILS WHERE invoiceno = @invoiceno AND status = 0 ORDER BY slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colPurchaseNo").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

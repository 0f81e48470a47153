Imports System.Data.SqlClient

''' <summary>
''' The debit notes (purchase returns saved by PurchaseEntryReturn) of a date range, for one
''' distributor or all (index 0); Show Items lists a note's lines below.
''' </summary>
Public Class PurchaseReturnSearch1
    Dim con As New connection

    Private Sub PurchaseReturnSearch1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboDistributer, "SELECT DISTINCT dealer FROM DEBITNOTE_HEADER WHERE status = 0 ORDER BY dealer", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT dbnno, dop, purchaseno, invoiceno, dealer, netvalue, taxamt, actualamt FROM DEBITNOTE_HEADER WHERE status = 0 AND dop >= @sdate AND dop < @edate"
        If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND dealer = @dealer"
        Dim da As New SqlDataAdapter(qry & " ORDER BY dop, slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        dgv1.Rows.Clear()
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The note's lines carry its purchase number.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT itemslno, company, item, subcategory, bcode, quantity, up, tax, taxamt, total FROM DEBITNOTE_DETAILS WHERE purchaseno = @pno AND status = 0 ORDER BY itemslno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colPurchaseNo").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

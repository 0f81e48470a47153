Imports System.Data.SqlClient

''' <summary>
''' The mango purchase bills (PURCHASEMASTERMANGO) of a date range, for one party or all (index 0);
''' Show Items lists a bill's lines below and Print prints the selected bill.
''' </summary>
Public Class purchasesearchmango
    Dim con As New connection

    Private Sub purchasesearchmango_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboDistributer, "SELECT DISTINCT party FROM PURCHASEMASTERMANGO WHERE status = 0 ORDER BY party", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT pno, pdate, party, totqty, netval, exp, total, cashpaid, totbal FROM PURCHASEMASTERMANGO WHERE status = 0 AND pdate >= @sdate AND pdate < @edate"
        If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND party = @party"
        Dim da As New SqlDataAdapter(qry & " ORDER BY pdate, pno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@party", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim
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
        Dim da As New SqlDataAdapter("SELECT slno, particulars, grade, qty, rate, amt FROM MANGO_PURCHASEDETAILS WHERE pno = @pno ORDER BY slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colPurchaseNo").Value)
        ShowRows(dgv1, FillTable(da))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

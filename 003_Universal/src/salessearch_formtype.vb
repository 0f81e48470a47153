Imports System.Data.SqlClient

''' <summary>
''' The sales bills of one form type (the invoicetype a bill is saved with: 8, 8B, 8D, 8H or any
''' other the bills carry) in a date range, for one customer or all (index 0); Show Items lists a
''' bill's lines below.
''' </summary>
Public Class salessearch_formtype
    Dim con As New connection

    Private Sub salessearch_formtype_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillList(cboDistributer, "SELECT DISTINCT custname FROM SALESMASTER WHERE status = 0 ORDER BY custname", True)
        FillList(cboformtype, "SELECT DISTINCT invoicetype FROM SALESMASTER WHERE status = 0 ORDER BY invoicetype", False)
        If cboformtype.Items.Count > 0 Then cboformtype.SelectedIndex = 0
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cboformtype.Text.Trim = "" Then
            MsgBox("Please select the form type", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim qry As String = "SELECT invoicetype, invoiceNo, BillDate, custname, address, GrantTotal, paidamt, balamt FROM SALESMASTER WHERE status = 0 AND invoicetype = @invoicetype AND BillDate >= @sdate AND BillDate < @edate"
        If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND custname = @custname"
        Dim da As New SqlDataAdapter(qry & " ORDER BY BillDate, Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim
        da.SelectCommand.Parameters.Add("@invoicetype", SqlDbType.VarChar, 50).Value = cboformtype.Text.Trim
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
        ShowRows(dgv1, salessearch.BillLines(Convert.ToString(dgv.Rows(e.RowIndex).Cells("colPurchaseNo").Value)))
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

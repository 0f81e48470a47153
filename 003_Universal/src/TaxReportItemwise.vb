Imports System.Data.SqlClient

''' <summary>
''' Item-wise tax of the purchase (Trn_Type "PUR") or sales (any other value, the menus set "SAL")
''' bills of a date range, the older report used while GST is off. The menus close the form before
''' setting Trn_Type, so each type gets a fresh instance.
''' </summary>
Public Class TaxReportItemwise
    Public Trn_Type As String
    Dim con As New connection

    Private Sub TaxReportItemwise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        If Trn_Type = "PUR" Then
            Me.Text = "Purchase Tax Report Item Wise"
            lblParty.Text = "Distributor :"
            FillList(cmbDist, "SELECT DISTINCT Dealer FROM PURCHASEMASTER WHERE status = 0 ORDER BY Dealer", True)
            FillList(cmbTax, "SELECT DISTINCT tax FROM PURCHASEDETAILS WHERE status = 0 ORDER BY tax", True)
        Else
            Me.Text = "Sales Tax Report Item Wise"
            lblParty.Text = "Customer :"
            dgv.Columns("colinvoiceno").Visible = False
            FillList(cmbDist, "SELECT DISTINCT custname FROM SALESMASTER WHERE status = 0 ORDER BY custname", True)
            FillList(cmbTax, "SELECT DISTINCT taxPercent FROM SALESDETAILS WHERE status = 0 ORDER BY taxPercent", True)
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String
        If Trn_Type = "PUR" Then
            qry = "SELECT h.DOP AS bdate, h.PurchaseNo AS billno, h.InvoiceNo, h.Dealer AS party, d.company, d.item, d.subcategory, d.Quantity AS qty, d.up AS rate, " & _
                "(d.up * d.Quantity) - ISNULL(d.DISCOUNTAMT, 0) AS taxable, d.tax AS taxper, d.taxamt, d.total " & _
                "FROM PURCHASEDETAILS AS d INNER JOIN PURCHASEMASTER AS h ON h.PurchaseNo = d.PurchaseNo " & _
                "WHERE h.status = 0 AND d.status = 0 AND h.DOP >= @sdate AND h.DOP < @edate"
            If cmbDist.SelectedIndex > 0 Then qry = qry & " AND h.Dealer = @party"
            If cmbTax.SelectedIndex > 0 Then qry = qry & " AND d.tax = @tax"
            qry = qry & " ORDER BY h.DOP, h.Slno, d.ItemSlno"
        Else
            qry = "SELECT h.BillDate AS bdate, h.invoiceNo AS billno, '' AS InvoiceNo, h.custname AS party, d.company, d.Item, d.subcategory, d.Qty AS qty, d.UP AS rate, " & _
                "d.TaxableVal AS taxable, d.taxPercent AS taxper, d.taxamt, d.total " & _
                "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo " & _
                "WHERE h.status = 0 AND d.status = 0 AND h.BillDate >= @sdate AND h.BillDate < @edate"
            If cmbDist.SelectedIndex > 0 Then qry = qry & " AND h.custname = @party"
            If cmbTax.SelectedIndex > 0 Then qry = qry & " AND d.taxPercent = @tax"
            qry = qry & " ORDER BY h.BillDate, h.Slno, d.ItemSlno"
        End If
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@party", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
        da.SelectCommand.Parameters.Add("@tax", SqlDbType.Float).Value = Val(cmbTax.Text)
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txttaxable.Text = Format(SumColumn(dgv, "coltaxable"), "0.00")
        txttax.Text = Format(SumColumn(dgv, "coltaxamt"), "0.00")
        txttotal.Text = Format(SumColumn(dgv, "coltotal"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

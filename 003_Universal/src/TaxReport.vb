Imports System.Data.SqlClient

''' <summary>
''' Bill-wise tax of the purchase (Trn_Type "PUR") or sales (the menus set "SAL") bills of a date
''' range, the older report used while GST is off.
''' </summary>
Public Class TaxReport
    Public Trn_Type As String
    Dim con As New connection

    Private Sub TaxReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        If Trn_Type = "PUR" Then
            Me.Text = "Purchase Tax Report Bill Wise"
            lblParty.Text = "Distributor :"
            FillList(cmbDist, "SELECT DISTINCT Dealer FROM PURCHASEMASTER WHERE status = 0 ORDER BY Dealer", True)
        Else
            Me.Text = "Sales Tax Report Bill Wise"
            lblParty.Text = "Customer :"
            dgv.Columns("colinvoiceno").Visible = False
            FillList(cmbDist, "SELECT DISTINCT custname FROM SALESMASTER WHERE status = 0 ORDER BY custname", True)
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String
        If Trn_Type = "PUR" Then
            qry = "SELECT DOP, PurchaseNo, InvoiceNo, Dealer, tin, netvalue, taxamt, ActualAmt FROM PURCHASEMASTER WHERE status = 0 AND DOP >= @sdate AND DOP < @edate"
            If cmbDist.SelectedIndex > 0 Then qry = qry & " AND Dealer = @party"
            qry = qry & " ORDER BY DOP, Slno"
        Else
            qry = "SELECT BillDate, invoiceNo, '' AS InvoiceNo2, custname, tin, SubTotal, TaxAmt, GrantTotal FROM SALESMASTER WHERE status = 0 AND BillDate >= @sdate AND BillDate < @edate"
            If cmbDist.SelectedIndex > 0 Then qry = qry & " AND custname = @party"
            qry = qry & " ORDER BY BillDate, Slno"
        End If
        Dim da As New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@party", SqlDbType.VarChar, 500).Value = cmbDist.Text.Trim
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

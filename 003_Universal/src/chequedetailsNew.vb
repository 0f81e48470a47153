Imports System.Data.SqlClient

''' <summary>
''' The cheques of the purchase accounts (status 1, the purchase menu) or of the sales accounts
''' (status 0, the sales menu) whose cheque date falls in the range. The menus set status and
''' lblstatus on the shared instance, one of them after Show, so the side is read when searching.
''' </summary>
Public Class chequedetailsNew
    Public status As Integer
    Dim con As New connection
    Dim shown As Integer = -1

    Private Sub chequedetailsNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        ShowSide()
    End Sub

    ''' <summary>
    ''' Titles the form and lists the parties of the chosen side when that side changes.
    ''' </summary>
    Private Sub ShowSide()
        If shown = status Then Exit Sub
        shown = status
        If status = 1 Then
            Me.Text = "Purchase Cheque Details"
            lblParty.Text = "Distributor :"
            FillList(cboDistributer, "SELECT DISTINCT Dealer FROM PURCHASEACCOUNTS WHERE status = 0 AND camt > 0 ORDER BY Dealer", True)
        Else
            Me.Text = "Sales Cheque Details"
            lblParty.Text = "Customer :"
            FillList(cboDistributer, "SELECT DISTINCT Customer FROM SALESACCOUNTS WHERE status = 0 AND camt > 0 ORDER BY Customer", True)
        End If
        dgv.Rows.Clear()
        txttotal.Text = ""
    End Sub

    Private Sub chequedetailsNew_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ShowSide()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ShowSide()
        Dim qry As String
        If status = 1 Then
            ' A purchase's account row has no cheque date: the purchase entry keeps it with the bill.
            qry = "SELECT * FROM (SELECT ISNULL(a.chdate, m.chdate) AS chdate, a.cno, a.Bankname, a.branch, a.DOP, a.pno, a.Dealer, a.camt, a.Slno FROM PURCHASEACCOUNTS a LEFT JOIN PurchaseMaster m ON 'Pu' + m.PurchaseNo = a.pno AND m.fina_year = a.fina_year AND m.status = 0 WHERE a.status = 0 AND a.camt > 0 AND ISNULL(a.cno, '') <> '') c WHERE chdate >= @sdate AND chdate < @edate"
            If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND Dealer = @party"
        Else
            ' A bill's account row has no cheque date: the sales entry keeps it with the bill.
            qry = "SELECT * FROM (SELECT ISNULL(a.chdate, m.chdate) AS chdate, a.Chno, a.bankname, a.branch, a.DOP, a.invoiceno, a.Customer, a.camt, a.slno FROM SALESACCOUNTS a LEFT JOIN SALESMASTER m ON m.invoiceNo = a.invoiceno AND m.fina_year = a.fina_year AND m.status = 0 WHERE a.status = 0 AND a.camt > 0 AND ISNULL(a.Chno, '') <> '') c WHERE chdate >= @sdate AND chdate < @edate"
            If cboDistributer.SelectedIndex > 0 Then qry = qry & " AND Customer = @party"
        End If
        Dim da As New SqlDataAdapter(qry & " ORDER BY chdate, slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@party", SqlDbType.VarChar, 1000).Value = cboDistributer.Text.Trim
        Dim dt As DataTable = FillTable(da)
        ShowRows(dgv, dt)
        txttotal.Text = Format(SumColumn(dgv, "colamount"), "0.00")
        If dt.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportToExcel(dgv)
    End Sub
End Class

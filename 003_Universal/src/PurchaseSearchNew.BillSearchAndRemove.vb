Imports System.Data.SqlClient

''' <summary>
''' The purchase search: the bills of a supplier (or of all) between two dates with their totals,
''' each bill's lines on Show Items, and Remove to take a bill off the list.
''' </summary>
Partial Public Class PurchaseSearchNew

    Private Sub PurchaseSearchNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Today
        dtpTo.Value = Today
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then txtfyear.Text = dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
        cboDistributer.Items.Clear()
        cboDistributer.Items.Add("All")
        Dim da As New SqlDataAdapter("SELECT DISTINCT Dealer FROM PURCHASEMASTER WHERE status=0 ORDER BY Dealer", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            cboDistributer.Items.Add(r(0).ToString)
        Next
        cboDistributer.SelectedIndex = 0
        lblremove.Text = ""
        btnRemove.Enabled = False
    End Sub

    Private Sub PurchaseSearchNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, cb1.CheckedChanged, cboDistributer.SelectedIndexChanged, dtpFrom.ValueChanged, dtpTo.ValueChanged
        Dim qry As String = "SELECT PurchaseNo, InvoiceNo, Dealer, oldbalance, ActualAmt, PaidAmt, BalAmt, camt, fright, RoundOff, cu_state, DOP FROM PURCHASEMASTER WHERE status=0 AND DOP>=@from AND DOP<@to"
        If cboDistributer.Text.Trim <> "" And cboDistributer.Text.Trim <> "All" Then qry &= " AND Dealer=@dealer"
        Dim da As New SqlDataAdapter(qry & " ORDER BY DOP, Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        dgv1.Rows.Clear()
        For Each r As DataRow In dt.Rows
            dgv.Rows.Add("Show Items", r("PurchaseNo"), r("InvoiceNo"), "", r("Dealer"), r("oldbalance"), r("ActualAmt"), r("PaidAmt"), r("BalAmt"), r("camt"), r("fright"), r("RoundOff"), r("cu_state"), CDate(r("DOP")).ToShortDateString)
        Next
        ShowTotals()
        lblremove.Text = ""
        btnRemove.Enabled = False
    End Sub

    ''' <summary>
    ''' The listed bills' total, paid and credit amounts.
    ''' </summary>
    Private Sub ShowTotals()
        Dim total, paid, credit As Double
        For Each r As DataGridViewRow In dgv.Rows
            total += Val(r.Cells(6).Value & "")
            paid += Val(r.Cells(7).Value & "")
            credit += Val(r.Cells(8).Value & "")
        Next
        txttotal.Text = Format(total, "0.00")
        txtpaid.Text = Format(paid, "0.00")
        txtcredit.Text = Format(credit, "0.00")
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse e.RowIndex >= dgv.Rows.Count OrElse e.ColumnIndex <> 0 Then Exit Sub
        Dim pno As String = dgv.Rows(e.RowIndex).Cells(1).Value & ""
        Dim da As New SqlDataAdapter("SELECT ItemSlno, company, item, Quantity, up, taxamt, total, rack, bcode, free_qty, sp, wsp, subcategory, category, DutyTaxPer, DutyTaxAmt, NetDutyTax, computer_slno, CGSTper, CGSTamt, SGSTper, SGSTamt FROM PURCHASEDETAILS WHERE PurchaseNo=@pno AND status=0 ORDER BY ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = pno
        Dim dt As New DataTable
        da.Fill(dt)
        dgv1.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim n As Integer = dgv1.Rows.Add()
            For c As Integer = 0 To dgv1.Columns.Count - 1
                dgv1.Rows(n).Cells(c).Value = IIf(IsDBNull(r(c)), "", r(c))
            Next
        Next
        ' The bill's payment through bank: bank, cheque number, amount and date.
        Dim dm As New SqlDataAdapter("SELECT Bankname, cno, camt, chdate FROM PURCHASEMASTER WHERE PurchaseNo=@pno AND status=0", con.dupcon)
        dm.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = pno
        Dim dtm As New DataTable
        dm.Fill(dtm)
        If dtm.Rows.Count > 0 Then
            txtbank.Text = dtm.Rows(0)("Bankname") & ""
            txtcno.Text = dtm.Rows(0)("cno") & ""
            txtcamt.Text = Format(Val(dtm.Rows(0)("camt") & ""), "0.00")
            If Not IsDBNull(dtm.Rows(0)("chdate")) Then dtpcdate.Value = dtm.Rows(0)("chdate")
        End If
        lblremove.Text = pno
        btnRemove.Enabled = True
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        For Each r As DataGridViewRow In dgv.Rows
            If r.Cells(1).Value & "" = lblremove.Text Then
                dgv.Rows.Remove(r)
                Exit For
            End If
        Next
        dgv1.Rows.Clear()
        lblremove.Text = ""
        btnRemove.Enabled = False
        ShowTotals()
    End Sub

    Private Sub cboDistributer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDistributer.KeyDown, dtpFrom.KeyDown, dtpTo.KeyDown
        If e.KeyCode = Keys.Enter Then btnSearch.Focus()
    End Sub

    ''' <summary>
    ''' The bank details are for a cheque payment only.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged
        txtcno.Enabled = rb2.Checked
        txtcamt.Enabled = rb2.Checked
        dtpcdate.Enabled = rb2.Checked
    End Sub

    Private Sub txtcno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcno.KeyDown
        If e.KeyCode = Keys.Enter Then txtcamt.Focus()
        If e.KeyCode = Keys.Escape Then txtbank.Focus()
    End Sub

    Private Sub txtcamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcamt.KeyDown
        If e.KeyCode = Keys.Enter Then dtpcdate.Focus()
        If e.KeyCode = Keys.Escape Then txtcno.Focus()
    End Sub
End Class

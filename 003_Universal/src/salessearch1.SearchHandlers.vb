Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' The handlers of the sales search: the bills of a date range for one customer and salesman or
''' all, a bill's lines below (Show Items), the totals of the list, the collection of one day, a
''' bill taken off the list, and the list printed.
''' </summary>
Partial Public Class salessearch1

    Dim printrow As Integer

    Private Sub salessearch1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Today
        dtpTo.Value = Today
        dtpdate.Value = Today
        Dim dt As DataTable = op.selecttype(com.fetch_company)
        If dt.Rows.Count > 0 Then SoftType = dt.Rows(0)(9).ToString
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then txtfyear.Text = dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
        LoadCustomers()
        cmbEngg.Items.Clear()
        cmbEngg.Items.Add("All")
        Dim da As New SqlDataAdapter("SELECT name FROM Staff_master ORDER BY name", con.dupcon)
        Dim dts As New DataTable
        Try
            da.Fill(dts)
        Catch ex As SqlException
        End Try
        For Each r As DataRow In dts.Rows
            cmbEngg.Items.Add(r(0).ToString)
        Next
        cmbEngg.SelectedIndex = 0
        rb1.Checked = True
        lblremove.Text = ""
        btnRemove.Enabled = False
    End Sub

    Private Sub LoadCustomers()
        cboDistributer.Items.Clear()
        cboDistributer.Items.Add("All")
        Dim da As New SqlDataAdapter("SELECT DISTINCT custname FROM SALESMASTER WHERE status=0 ORDER BY custname", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            cboDistributer.Items.Add(r(0).ToString)
        Next
        cboDistributer.SelectedIndex = 0
    End Sub

    Private Sub salessearch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim qry As String = "SELECT m.invoiceNo, m.custname, s.name, m.address, m.oldbalance, m.GrantTotal, m.discount, m.paidamt, m.balamt, m.camt, m.fright, c.phone, m.BillDate " & _
            "FROM SALESMASTER m LEFT JOIN Staff_master s ON s.emp_id=m.emp_id LEFT JOIN CUSTOMERRECORDS c ON c.slno=(SELECT MAX(slno) FROM CUSTOMERRECORDS WHERE custname=m.custname) " & _
            "WHERE m.status=0 AND m.BillDate>=@from AND m.BillDate<@to"
        If cboDistributer.Text.Trim <> "" And cboDistributer.Text.Trim <> "All" Then qry &= " AND m.custname=@cust"
        If cmbEngg.Text.Trim <> "" And cmbEngg.Text.Trim <> "All" Then qry &= " AND s.name=@staff"
        Dim da As New SqlDataAdapter(qry & " ORDER BY m.BillDate, m.Slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        da.SelectCommand.Parameters.Add("@cust", SqlDbType.VarChar, 500).Value = cboDistributer.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@staff", SqlDbType.VarChar, 500).Value = cmbEngg.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        dgv1.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim n As Integer = dgv.Rows.Add()
            For c As Integer = 0 To 12
                dgv.Rows(n).Cells(c + 1).Value = IIf(IsDBNull(r(c)), "", r(c))
            Next
            dgv.Rows(n).Cells("colPdate").Value = CDate(r("BillDate")).ToShortDateString
            dgv.Rows(n).Cells("btnSms").Value = "SMS"
        Next
        ShowTotals()
        lblremove.Text = ""
        btnRemove.Enabled = False
        If dt.Rows.Count = 0 Then MsgBox("No bills found", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Total, paid, bank and balance of the bills listed; the balance left is the total less what
    ''' was paid in cash and through the bank.
    ''' </summary>
    Private Sub ShowTotals()
        Dim total, paid, credit, bankamt As Double
        For Each r As DataGridViewRow In dgv.Rows
            total += Val(r.Cells("colPrice").Value & "")
            paid += Val(r.Cells("colPaidAmt").Value & "")
            credit += Val(r.Cells("colBalAmt").Value & "")
            bankamt += Val(r.Cells("Column1").Value & "")
        Next
        txttotal.Text = Format(total, "0.00")
        txtpaid.Text = Format(paid, "0.00")
        txtcredit.Text = Format(credit, "0.00")
        txtbank.Text = Format(bankamt, "0.00")
        lblProfit.Text = Format(total - paid - bankamt, "0.00")
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse e.RowIndex >= dgv.Rows.Count Then Exit Sub
        If dgv.Columns(e.ColumnIndex).Name = "btnSms" Then
            MsgBox("No SMS service is set up", MsgBoxStyle.Information)
            Exit Sub
        End If
        If dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim inv As String = dgv.Rows(e.RowIndex).Cells("colPurchaseNo").Value & ""
        Dim da As New SqlDataAdapter("SELECT ItemSlno, company, Item, rack, Qty, UP, netvalue, taxamt, total, bcode, ventor, pamt, camt, company, subcategory, Qty, pcs, ItemSlno, ItemCode FROM SALESDETAILS WHERE invoiceNo=@inv AND status=0 ORDER BY ItemSlno", con.dupcon)
        da.SelectCommand.Parameters.Add("@inv", SqlDbType.VarChar, 50).Value = inv
        Dim dt As New DataTable
        da.Fill(dt)
        dgv1.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim n As Integer = dgv1.Rows.Add()
            For c As Integer = 0 To dgv1.Columns.Count - 1
                dgv1.Rows(n).Cells(c).Value = IIf(IsDBNull(r(c)), "", r(c))
            Next
        Next
        lblremove.Text = inv
        btnRemove.Enabled = True
    End Sub

    ''' <summary>
    ''' Takes the bill shown below off the list (the bill itself stays) and counts the totals again.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        For Each r As DataGridViewRow In dgv.Rows
            If r.Cells("colPurchaseNo").Value & "" = lblremove.Text Then
                dgv.Rows.Remove(r)
                Exit For
            End If
        Next
        dgv1.Rows.Clear()
        lblremove.Text = ""
        btnRemove.Enabled = False
        ShowTotals()
    End Sub

    ''' <summary>
    ''' The collection of the day in dtpdate: what the sales accounts took that day, cash and bank.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Dim cmd As New SqlCommand("SELECT ISNULL(SUM(PaidAmt),0), ISNULL(SUM(camt),0) FROM SALESACCOUNTS WHERE status=0 AND DOP>=@d AND DOP<@d1", con.dupcon)
        cmd.Parameters.Add("@d", SqlDbType.DateTime).Value = dtpdate.Value.Date
        cmd.Parameters.Add("@d1", SqlDbType.DateTime).Value = dtpdate.Value.Date.AddDays(1)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim r As SqlDataReader = cmd.ExecuteReader
        Dim cash, bankamt As Double
        If r.Read Then
            cash = r(0)
            bankamt = r(1)
        End If
        r.Close()
        con.dupcon.Close()
        MsgBox("Collection on " & dtpdate.Value.ToShortDateString & vbCrLf & "Cash : " & Format(cash, "0.00") & vbCrLf & "Bank : " & Format(bankamt, "0.00") & vbCrLf & "Total : " & Format(cash + bankamt, "0.00"), MsgBoxStyle.Information, "View Collection")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Search the bills first", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf PrintList
        printrow = 0
        pd.Print()
    End Sub

    Private Sub PrintList(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        scalepage(sender, e)
        Dim f As New Font("Arial", 9)
        Dim y As Single = e.MarginBounds.Top
        Dim x() As Single = {0, 70, 200, 280, 360, 440, 520}
        Dim cols() As String = {"colPurchaseNo", "colcustomer", "colPdate", "colPrice", "colPaidAmt", "colBalAmt", "Column1"}
        If printrow = 0 Then
            e.Graphics.DrawString("SALES SEARCH  " & dtpFrom.Value.ToShortDateString & " - " & dtpTo.Value.ToShortDateString, New Font("Arial", 11, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, y)
            y += 25
            For c As Integer = 0 To cols.Length - 1
                e.Graphics.DrawString(dgv.Columns(cols(c)).HeaderText, f, Brushes.Black, e.MarginBounds.Left + x(c), y)
            Next
            y += 20
        End If
        While printrow < dgv.Rows.Count
            If y > e.MarginBounds.Bottom - 40 Then
                e.HasMorePages = True
                Return
            End If
            For c As Integer = 0 To cols.Length - 1
                Dim v As Object = dgv.Rows(printrow).Cells(cols(c)).Value
                e.Graphics.DrawString(IIf(c > 2, Format(Val(v & ""), "0.00"), v & ""), f, Brushes.Black, e.MarginBounds.Left + x(c), y)
            Next
            y += 18
            printrow += 1
        End While
        e.Graphics.DrawString("Total : " & txttotal.Text & "   Paid : " & txtpaid.Text & "   Bank : " & txtbank.Text & "   Balance : " & txtcredit.Text, f, Brushes.Black, e.MarginBounds.Left, y + 10)
        e.HasMorePages = False
    End Sub

    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        LoadCustomers()
    End Sub

    Private Sub cboDistributer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDistributer.SelectedIndexChanged
        dgv.Rows.Clear()
        dgv1.Rows.Clear()
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        If dtpTo.Value.Date < dtpFrom.Value.Date Then dtpTo.Value = dtpFrom.Value
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        If dtpFrom.Value.Date > dtpTo.Value.Date Then dtpFrom.Value = dtpTo.Value
    End Sub

    ''' <summary>
    ''' The cheque fields are open only while the payment is by cheque.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged
        txtcno.Enabled = rb2.Checked
        txtcamt.Enabled = rb2.Checked
        dtpcdate.Enabled = rb2.Checked
    End Sub

    Private Sub txtcamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcamt.KeyDown, txtcno.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub
End Class

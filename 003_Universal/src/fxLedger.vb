''' <summary>
''' The ledgers of the voucher accounts month by month between two dates: an income ledger
''' (fx_salesaccounts) or an expense ledger (fx_purchaseaccounts) as VoucherLedgerCreation made them,
''' with the opening balance, the debits and credits of each month and the balance.
''' </summary>
Public Class fxLedger
    Dim fc As New Finantialclass
    ''' <summary>
    ''' The ledgers of cboledger: name and type (Income or Expense), in the list's order.
    ''' </summary>
    Dim ledgers As New DataTable

    Sub loadledgers()
        ledgers = ReportGrid.QueryTable("select distinct customer,'Income' from fx_salesaccounts where status=0 and sstatus=1 and acc_type=1" & _
            " union select distinct dealer,'Expense' from fx_purchaseaccounts where status=0 and sstatus=1 and acc_type=1 order by 1", dtpFrom.Value, dtpTo.Value)
        cboledger.Items.Clear()
        For Each r As DataRow In ledgers.Rows
            cboledger.Items.Add(r(0) & " (" & r(1) & ")")
        Next
    End Sub

    Sub loadgrid()
        dgv.Rows.Clear()
        txttotal.Text = ""
        If cboledger.SelectedIndex < 0 Then Exit Sub
        Dim name As String = ledgers.Rows(cboledger.SelectedIndex)(0).ToString
        Dim typ As String = ledgers.Rows(cboledger.SelectedIndex)(1).ToString
        ' An income ledger is debited with what is due and credited with what is received; an
        ' expense ledger is credited with what is due and debited with what is paid.
        Dim qry As String
        If typ = "Income" Then
            qry = "select year(dop),month(dop),sum(case when sstatus=0 then coalesce(actualamt,0) else 0 end),sum(coalesce(paidamt,0)+coalesce(camt,0)) from fx_salesaccounts where status=0 and customer=@name and dop between @from and @to group by year(dop),month(dop) order by 1,2"
        Else
            qry = "select year(dop),month(dop),sum(coalesce(paidamt,0)+coalesce(camt,0)),sum(case when sstatus=0 then coalesce(actualamt,0) else 0 end) from fx_purchaseaccounts where status=0 and dealer=@name and dop between @from and @to group by year(dop),month(dop) order by 1,2"
        End If
        Dim op As DataTable = ReportGrid.QueryTable(IIf(typ = "Income", "select sum(actualamt) from fx_salesaccounts where status=0 and sstatus=1 and customer=@name", "select sum(actualamt) from fx_purchaseaccounts where status=0 and sstatus=1 and dealer=@name"), dtpFrom.Value, dtpTo.Value, name)
        Dim opening As Double = Val(op.Rows(0)(0) & "")
        Dim dt As DataTable = ReportGrid.QueryTable(qry, dtpFrom.Value, dtpTo.Value, name)
        Dim debit As Double = IIf(typ = "Income", opening, 0)
        Dim credit As Double = IIf(typ = "Income", 0, opening)
        dgv.Rows.Add(Nothing, "Opening", typ, debit, credit)
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(i + 1, MonthName(dt.Rows(i)(1)) & " " & dt.Rows(i)(0), typ, dt.Rows(i)(2), dt.Rows(i)(3))
            debit = debit + Val(dt.Rows(i)(2) & "")
            credit = credit + Val(dt.Rows(i)(3) & "")
        Next
        Dim n As Integer = dgv.Rows.Add(Nothing, "Total", typ, debit, credit)
        dgv.Rows(n).DefaultCellStyle.ForeColor = Color.Blue
        txttotal.Text = Format(Math.Abs(debit - credit), "0.00") & IIf(debit >= credit, " Dr", " Cr")
    End Sub

    Private Sub cboledger_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboledger.SelectedIndexChanged
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Ledger " & cboledger.Text, "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub fxLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadledgers()
        If cboledger.Items.Count > 0 Then cboledger.SelectedIndex = 0
    End Sub
End Class

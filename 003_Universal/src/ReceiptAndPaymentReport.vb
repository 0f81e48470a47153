''' <summary>
''' The receipt and payment account between two dates: what came in (sales receipts and the income
''' of IncomeAndExpenditureAccount) against what went out (purchase payments and the expenditure),
''' with the balance carried down.
''' </summary>
Public Class ReceiptAndPaymentReport
    Dim fc As New Finantialclass

    Sub loadgrid()
        Dim rec As DataTable = ReportGrid.QueryTable("select 'Sales Receipts',sum(coalesce(paidamt,0)+coalesce(camt,0)) from salesaccounts where status=0 and sstatus=0 and dop between @from and @to", dtpFrom.Value, dtpTo.Value)
        Dim pay As DataTable = ReportGrid.QueryTable("select 'Purchase Payments',sum(coalesce(paidamt,0)+coalesce(camt,0)) from purchaseaccounts where status=0 and sstatus=0 and dop between @from and @to", dtpFrom.Value, dtpTo.Value)
        For Each r As DataRow In IncomeAndExpenditureAccount.incomes(dtpFrom.Value, dtpTo.Value).Rows
            rec.Rows.Add(r(0), r(1))
        Next
        For Each r As DataRow In IncomeAndExpenditureAccount.expenses(dtpFrom.Value, dtpTo.Value).Rows
            pay.Rows.Add(r(0), r(1))
        Next
        ReportGrid.FillAccount(dgv, rec, pay, "Excess of Payments", "Balance c/d")
    End Sub

    ''' <summary>
    ''' The account as its print table, for PrintPriview.
    ''' </summary>
    Public Function recpayprint() As DataTable
        Return ReportGrid.AccountPrintTable(dgv)
    End Function

    Private Sub ReceiptAndPaymentReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Receipt And Payment Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

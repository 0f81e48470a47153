''' <summary>
''' The profit and loss account between two dates: the gross profit or loss of the trading account
''' with the income and expenditure of IncomeAndExpenditureAccount, giving the net profit or loss.
''' </summary>
Public Class ProfitAndLossAccount
    Dim fc As New Finantialclass

    ''' <summary>
    ''' Fills the two sides of the account; returns the net profit (negative: loss).
    ''' </summary>
    Public Shared Function profitsides(ByVal fromdate As Date, ByVal todate As Date, ByRef debit As DataTable, ByRef credit As DataTable) As Double
        Dim gp As Double = TradingAcc.grossprofit(fromdate, todate)
        debit = IncomeAndExpenditureAccount.expenses(fromdate, todate)
        credit = IncomeAndExpenditureAccount.incomes(fromdate, todate)
        Dim side As DataTable = IIf(gp >= 0, credit, debit)
        Dim r As DataRow = side.NewRow
        r(0) = IIf(gp >= 0, "Gross Profit", "Gross Loss")
        r(1) = Math.Abs(gp)
        side.Rows.InsertAt(r, 0)
        Return Val(credit.Compute("sum(" & credit.Columns(1).ColumnName & ")", "") & "") - Val(debit.Compute("sum(" & debit.Columns(1).ColumnName & ")", "") & "")
    End Function

    Public Shared Function netprofit(ByVal fromdate As Date, ByVal todate As Date) As Double
        Return profitsides(fromdate, todate, Nothing, Nothing)
    End Function

    Sub loadgrid()
        Dim debit As DataTable = Nothing
        Dim credit As DataTable = Nothing
        profitsides(dtpFrom.Value, dtpTo.Value, debit, credit)
        ReportGrid.FillAccount(dgv, debit, credit, "Net Profit", "Net Loss")
    End Sub

    ''' <summary>
    ''' The account as the print table of profitAndlossdataset, for PrintPriview.
    ''' </summary>
    Public Function PrintProfitAndLoss() As DataTable
        Return ReportGrid.AccountPrintTable(dgv)
    End Function

    Private Sub ProfitAndLossAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Profit And Loss Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

''' <summary>
''' The income and expenditure account: the receipt entries, other credits and bank income by purpose
''' against the payment entries, other debits and bank expenses, between two dates.
''' </summary>
Public Class IncomeAndExpenditureAccount
    Dim fc As New Finantialclass

    ''' <summary>
    ''' The income by purpose: receipt entries, credits of the credit/debit entry, bank income.
    ''' </summary>
    Public Shared Function incomes(ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Return ReportGrid.QueryTable("select stationname,sum(coalesce(paidamt,0)+coalesce(camt,0)) from payment where status=0 and cancelstate=0 and pdate between @from and @to group by stationname" & _
            " union all select purpose,sum(amount) from other_expenses where status=0 and otherstatus=1 and amounttype='Credit' and pdate between @from and @to group by purpose" & _
            " union all select purpose,sum(amount) from bank_details where status=0 and otherstatus=1 and amounttype='Income' and pdate between @from and @to group by purpose", fromdate, todate)
    End Function

    ''' <summary>
    ''' The expenditure by purpose: payment entries, debits of the credit/debit entry, bank expenses.
    ''' </summary>
    Public Shared Function expenses(ByVal fromdate As Date, ByVal todate As Date) As DataTable
        Return ReportGrid.QueryTable("select purpose,sum(coalesce(amount,0)+coalesce(chamt,0)) from withdraw where status=0 and cancelstate=0 and wdate between @from and @to group by purpose" & _
            " union all select purpose,sum(amount) from other_expenses where status=0 and otherstatus=1 and amounttype='Debit' and pdate between @from and @to group by purpose" & _
            " union all select purpose,sum(amount) from bank_details where status=0 and otherstatus=1 and amounttype='Expense' and pdate between @from and @to group by purpose", fromdate, todate)
    End Function

    Sub loadgrid()
        ReportGrid.FillAccount(dgv, expenses(dtpFrom.Value, dtpTo.Value), incomes(dtpFrom.Value, dtpTo.Value), "Excess of Income over Expenditure", "Excess of Expenditure over Income")
    End Sub

    Private Sub IncomeAndExpenditureAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Income And Expenditure Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

''' <summary>
''' The trading account between two dates: opening stock and purchases against sales and the closing
''' stock, giving the gross profit or loss. Sales and purchases are those of the sales and purchase
''' accounts; the closing stock is the stock now at purchase price, and the opening stock is what
''' makes opening stock + purchases - closing stock equal the cost of the goods sold in the period.
''' </summary>
Public Class TradingAcc
    Dim fc As New Finantialclass

    ''' <summary>
    ''' Fills the two sides of the trading account; returns the gross profit (negative: loss).
    ''' </summary>
    Public Shared Function tradingsides(ByVal fromdate As Date, ByVal todate As Date, ByRef debit As DataTable, ByRef credit As DataTable) As Double
        Dim dt As DataTable = ReportGrid.QueryTable("select (select coalesce(sum(actualamt),0) from salesaccounts where status=0 and sstatus=0 and dop between @from and @to)," & _
            "(select coalesce(sum(actualamt),0) from purchaseaccounts where status=0 and sstatus=0 and dop between @from and @to)," & _
            "(select coalesce(sum(qty*p_price),0) from stockreport where status=0)," & _
            "(select coalesce(sum(a.qty*b.p_price),0) from salesdetails a,stockreport b where a.bcode=b.batchcode and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.item=b.item and b.status=0 and a.sop between @from and @to)", fromdate, todate)
        Dim sales As Double = dt.Rows(0)(0)
        Dim purchase As Double = dt.Rows(0)(1)
        Dim closing As Double = dt.Rows(0)(2)
        Dim cost As Double = dt.Rows(0)(3)
        debit = New DataTable
        debit.Columns.Add("particulars")
        debit.Columns.Add("amount", GetType(Double))
        credit = debit.Clone
        debit.Rows.Add("Opening Stock", closing + cost - purchase)
        debit.Rows.Add("Purchases", purchase)
        credit.Rows.Add("Sales", sales)
        credit.Rows.Add("Closing Stock", closing)
        Return sales - cost
    End Function

    Public Shared Function grossprofit(ByVal fromdate As Date, ByVal todate As Date) As Double
        Return tradingsides(fromdate, todate, Nothing, Nothing)
    End Function

    Sub loadgrid()
        Dim debit As DataTable = Nothing
        Dim credit As DataTable = Nothing
        tradingsides(dtpFrom.Value, dtpTo.Value, debit, credit)
        ReportGrid.FillAccount(dgv, debit, credit, "Gross Profit", "Gross Loss")
    End Sub

    Private Sub TradingAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Trading Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

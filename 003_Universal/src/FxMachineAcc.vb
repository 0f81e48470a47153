''' <summary>
''' The machinery (fixed assets) account between two dates: the written down value brought down, the
''' assets bought and the profit on sales against the assets sold, the depreciation, the loss on
''' sales and the value carried down.
''' </summary>
Public Class FxMachineAcc
    Dim fc As New Finantialclass

    Sub loadgrid()
        ' Before the first date: the opening assets, plus purchases and profits, less sales,
        ' depreciation and losses.
        Dim dt As DataTable = ReportGrid.QueryTable("select coalesce((select sum(os*p_price) from fx_stockreport where status=0),0)" & _
            "+coalesce((select sum(netamount) from fx_purch_header where pdate<@from),0)-coalesce((select sum(netamount) from fx_sales_header where pdate<@from),0)" & _
            "-coalesce((select sum(d_amt) from fx_depreciation where d_date<@from),0)+coalesce((select sum(amt) from fx_profitloss where type='PROFIT' and e_date<@from),0)" & _
            "-coalesce((select sum(abs(amt)) from fx_profitloss where type='LOSS' and e_date<@from),0)," & _
            "(select sum(netamount) from fx_purch_header where pdate between @from and @to),(select sum(amt) from fx_profitloss where type='PROFIT' and e_date between @from and @to)," & _
            "(select sum(netamount) from fx_sales_header where pdate between @from and @to),(select sum(d_amt) from fx_depreciation where d_date between @from and @to)," & _
            "(select sum(abs(amt)) from fx_profitloss where type='LOSS' and e_date between @from and @to)", dtpFrom.Value, dtpTo.Value)
        Dim debit As New DataTable
        debit.Columns.Add("particulars")
        debit.Columns.Add("amount")
        Dim credit As DataTable = debit.Clone
        Dim r As DataRow = dt.Rows(0)
        debit.Rows.Add("Balance b/d", r(0))
        debit.Rows.Add("Bank (Assets Purchased)", r(1))
        debit.Rows.Add("Profit on Sale", r(2))
        credit.Rows.Add("Bank (Assets Sold)", r(3))
        credit.Rows.Add("Depreciation A/c", r(4))
        credit.Rows.Add("Loss on Sale", r(5))
        ReportGrid.FillAccount(dgv, debit, credit, "Balance c/d", "Balance c/d")
    End Sub

    Private Sub FxMachineAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Machinery Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

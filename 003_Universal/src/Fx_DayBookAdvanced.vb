''' <summary>
''' The day book of the advanced accounts between two dates: the voucher receipts and payments, the
''' partners' capital, drawings, interest and payments, the fixed asset bills, depreciation, bad
''' debts and sale profit or loss, each with its debit or credit, and the day book's totals.
''' </summary>
Public Class Fx_DayBookAdvanced
    Dim fc As New Finantialclass

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select * from (" & _
            "select dop as vdate,customer as part,'Receipt' as vtype,0 as debit,coalesce(paidamt,0)+coalesce(camt,0) as credit from fx_salesaccounts where status=0 and sstatus=0 and coalesce(paidamt,0)+coalesce(camt,0)<>0" & _
            " union all select dop,dealer,'Payment',coalesce(paidamt,0)+coalesce(camt,0),0 from fx_purchaseaccounts where status=0 and sstatus=0 and coalesce(paidamt,0)+coalesce(camt,0)<>0" & _
            " union all select amt_date,business_man,'Capital',0,capital_amt from fx_capital" & _
            " union all select d_date,businesman,'Drawings',d_value,0 from fx_drawings" & _
            " union all select inc_date,business_man,'Journal-CapitalInterest',0,amount from fx_capital_interest where trn_type='ADD'" & _
            " union all select inc_date,business_man,'Journal-DrawingsInterest',amount,0 from fx_capital_interest where trn_type='LESS'" & _
            " union all select d_date,businesman,purpose,d_value,0 from fx_payment" & _
            " union all select pdate,dist,'Fixed Asset Purchase',netamount,0 from fx_purch_header" & _
            " union all select pdate,dist,'Fixed Asset Sales',0,netamount from fx_sales_header" & _
            " union all select d_date,'Depreciation','Journal',d_amt,0 from fx_depreciation" & _
            " union all select d_date,remarks,'Journal-Bad Debts',amount,0 from fx_baddebts" & _
            " union all select e_date,'Profit on Sale','Journal',0,amt from fx_profitloss where type='PROFIT'" & _
            " union all select e_date,'Loss on Sale','Journal',abs(amt),0 from fx_profitloss where type='LOSS'" & _
            ") t where vdate between @from and @to order by vdate", dtpFrom.Value, dtpTo.Value)
        ReportGrid.FillGrid(dgv, dt)
        Dim debit As Double = Val(dt.Compute("sum(debit)", "") & "")
        Dim credit As Double = Val(dt.Compute("sum(credit)", "") & "")
        Dim n As Integer = dgv.Rows.Add(Nothing, "Total", Nothing, debit, credit)
        dgv.Rows(n).DefaultCellStyle.ForeColor = Color.Blue
    End Sub

    Private Sub Fx_DayBookAdvanced_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Day Book", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

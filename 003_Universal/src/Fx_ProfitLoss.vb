''' <summary>
''' The profit and loss appropriation account between two dates: the net profit of
''' ProfitAndLossAccount and the interest on drawings, less the interest on capital and the
''' payments to the partners, shared among the partners in their profit shares (equally when none
''' is entered).
''' </summary>
Public Class Fx_ProfitLoss
    Dim fc As New Finantialclass

    Sub loadgrid()
        Dim np As Double = ProfitAndLossAccount.netprofit(dtpFrom.Value, dtpTo.Value)
        Dim debit As DataTable = ReportGrid.QueryTable("select 'Interest on Capital',sum(amount) from fx_capital_interest where trn_type='ADD' and inc_date between @from and @to" & _
            " union all select purpose,sum(d_value) from fx_payment where d_date between @from and @to group by purpose", dtpFrom.Value, dtpTo.Value)
        Dim credit As DataTable = ReportGrid.QueryTable("select 'Interest on Drawings',sum(amount) from fx_capital_interest where trn_type='LESS' and inc_date between @from and @to", dtpFrom.Value, dtpTo.Value)
        If np >= 0 Then
            credit.Rows.InsertAt(credit.NewRow, 0)
            credit.Rows(0)(0) = "Net Profit"
            credit.Rows(0)(1) = np
        Else
            debit.Rows.InsertAt(debit.NewRow, 0)
            debit.Rows(0)(0) = "Net Loss"
            debit.Rows(0)(1) = -np
        End If
        Dim divisible As Double = Val(credit.Compute("sum(" & credit.Columns(1).ColumnName & ")", "") & "") - Val(debit.Compute("sum(" & debit.Columns(1).ColumnName & ")", "") & "")
        Dim partners As DataTable = ReportGrid.QueryTable("select business_man,max(coalesce(proportion,0)) from fx_capital group by business_man order by business_man", dtpFrom.Value, dtpTo.Value)
        ' The profit shares are kept as text.
        Dim shares As Double = 0
        For Each p As DataRow In partners.Rows
            shares = shares + Val(p(1) & "")
        Next
        For Each p As DataRow In partners.Rows
            Dim part As Double = IIf(shares > 0, Val(p(1) & "") / shares, 1 / partners.Rows.Count)
            debit.Rows.Add(p(0) & " - Share of Profit", Math.Round(divisible * part, 2))
        Next
        ReportGrid.FillAccount(dgv, debit, credit, "Profit & Loss A/c", "Profit & Loss A/c")
    End Sub

    Private Sub Fx_ProfitLoss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Profit & Loss Appropriation Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

''' <summary>
''' The depreciation account between two dates: the depreciation charged on the fixed assets
''' (FX_DEPRECIATION), carried to the profit and loss account.
''' </summary>
Public Class FxDpnAcc
    Dim fc As New Finantialclass

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select d_date,d_amt,remarks from fx_depreciation where d_date between @from and @to order by d_date,id", dtpFrom.Value, dtpTo.Value)
        Dim debit As New DataTable
        debit.Columns.Add("particulars")
        debit.Columns.Add("amount", GetType(Double))
        For Each r As DataRow In dt.Rows
            debit.Rows.Add("Fixed Assets A/c (" & CDate(r("d_date")).ToShortDateString & ")", r("d_amt"))
        Next
        ReportGrid.FillAccount(dgv, debit, debit.Clone, "Profit & Loss A/c", "Profit & Loss A/c")
    End Sub

    Private Sub FxDpnAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ReportGrid.PrintGrid("Depreciation Account", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

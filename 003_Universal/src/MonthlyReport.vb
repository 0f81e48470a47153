''' <summary>
''' Month by month between two dates: the sales and purchase bills, the receipt and payment entries,
''' and sales less purchases.
''' </summary>
Public Class MonthlyReport
    Dim fc As New Finantialclass

    Private Sub MonthlyReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            dtpFrom.Value = dt.Rows(0).Item(0)
            dtpTo.Value = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        loadgrid()
    End Sub

    ''' <summary>
    ''' The totals of a query grouped by year and month, keyed "year-month".
    ''' </summary>
    Function bymonth(ByVal qry As String) As Dictionary(Of String, Double)
        Dim d As New Dictionary(Of String, Double)
        Dim dt As DataTable = ReportGrid.QueryTable(qry, dtpFrom.Value, dtpTo.Value)
        For Each r As DataRow In dt.Rows
            d(r(0) & "-" & r(1)) = Val(r(2) & "")
        Next
        Return d
    End Function

    Sub loadgrid()
        Dim sales = bymonth("select year(billdate),month(billdate),sum(granttotal) from salesmaster where status=0 and billdate between @from and @to group by year(billdate),month(billdate)")
        Dim purchase = bymonth("select year(dop),month(dop),sum(actualamt) from purchasemaster where status=0 and dop between @from and @to group by year(dop),month(dop)")
        Dim receipt = bymonth("select year(pdate),month(pdate),sum(coalesce(paidamt,0)+coalesce(camt,0)) from payment where status=0 and cancelstate=0 and pdate between @from and @to group by year(pdate),month(pdate)")
        Dim payment = bymonth("select year(wdate),month(wdate),sum(coalesce(amount,0)+coalesce(chamt,0)) from withdraw where status=0 and cancelstate=0 and wdate between @from and @to group by year(wdate),month(wdate)")
        dgv.Rows.Clear()
        Dim m As New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, 1)
        Dim tot(3) As Double
        While m <= dtpTo.Value.Date
            Dim k As String = m.Year & "-" & m.Month
            Dim v() As Double = {0, 0, 0, 0}
            If sales.ContainsKey(k) Then v(0) = sales(k)
            If purchase.ContainsKey(k) Then v(1) = purchase(k)
            If receipt.ContainsKey(k) Then v(2) = receipt(k)
            If payment.ContainsKey(k) Then v(3) = payment(k)
            dgv.Rows.Add(Format(m, "MMM yyyy"), v(0), v(1), v(2), v(3), v(0) - v(1))
            For i As Integer = 0 To 3
                tot(i) = tot(i) + v(i)
            Next
            m = m.AddMonths(1)
        End While
        Dim n As Integer = dgv.Rows.Add("Total", tot(0), tot(1), tot(2), tot(3), tot(0) - tot(1))
        dgv.Rows(n).DefaultCellStyle.ForeColor = Color.Blue
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Monthly Report", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class

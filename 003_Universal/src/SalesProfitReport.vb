' Builds a sales profit report for a date range. Each search reads one company setting and uses it
' to choose between two query pairs. In each pair, one query returns per-line rows for dgv1 with
' their profit summed into lblTotal, and the other returns profit totalled per sale date for dgv2.
' Both pairs share con.dupcon, which is opened before a fill whenever it is closed. The branches
' differ only in how a line's sale amount is taken.
Imports System.Data.SqlClient

Public Class SalesProfitReport

    Dim con As New connection
    Dim op As New operations
    Dim com As New companyregisteration

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim tprint As String
        Dim dts As New DataTable
        ' Reads ws_tprint from the first row of the returned table, so an empty result throws here
        ' before any query runs.
        dts = op.selecttype(com.fetch_company())
        tprint = dts.Rows(0)("ws_tprint").ToString
        ' The comparison is exact and case-sensitive, so any other value, including an empty one,
        ' takes the Else branch.
        If tprint = "NO" Then
            ' Each line's invoice discount, freight and round-off are shared out by the line's
            ' fraction of GrantTotal. For example, total 200 on a 1000 invoice with discount 50
            ' and freight 20 gives 200 - 10 + 4 = 194. Landing cost is p_price less discountper
            ' plus tax: 100 - 10 + 5 = 95. At qty 2 the profit is 194 - 190 = 4. The GrantTotal >
            ' 0 filter keeps the division defined, and ROUND's third argument 1 truncates instead
            ' of rounding.
            Dim da As New SqlDataAdapter("SELECT  D.invoiceNo, D.ItemCode, D.company, D.Item, D.subcategory, D.bcode,(d.total-((d.total/M.GrantTotal)*m.discount)+((d.total/M.GrantTotal)*m.fright)+((d.total/M.GrantTotal)*m.roundoff)) as linetotal, D.Qty, ROUND((S.p_price - S.p_price * S.discountper / 100) + S.p_price * S.tax / 100,  2,1) AS LANDING,ROUND((d.total-((d.total/M.GrantTotal)*m.discount)+((d.total/M.GrantTotal)*m.fright)+((d.total/M.GrantTotal)*m.roundoff)) - D.Qty * ((S.p_price - S.p_price * S.discountper / 100) + S.p_price * S.tax / 100), 2) AS PROFIT  FROM SALESDETAILS AS D INNER JOIN STOCKREPORT AS S on  D.ItemCode = S.ItemCode inner join salesMaster as m on d.invoiceno=m.invoiceno   WHERE (S.status = 0) AND (D.status = 0) and m.status=0 AND S.batchcode = D.bcode  AND (D.SOP >= @From) AND (D.SOP <= @to) and m.GrantTotal>0 AND (S.qty >= 0)", con.dupcon)
            ' The lower bound is one day before the picked From date, and both bounds are
            ' inclusive on SOP.
            da.SelectCommand.Parameters.Add("@From", SqlDbType.DateTime).Value = dtpFrom.Value.AddDays(-1)
            da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
            con.dupcon.Close()
            ' The grid is cleared before the new table is bound, so columns from an earlier result
            ' are dropped first.
            dgv1.DataSource = Nothing
            dgv1.Refresh()
            dgv1.DataSource = dt
            ' Sums the PROFIT column of the rows just loaded into dt.
            lblTotal.Text = "Total : " & dt.Compute("Sum(Profit)", String.Empty)
            ' Uses the same line formula, grouped by SOP to give one profit per sale date. It
            ' applies no per-line ROUND, so a day's total can differ slightly from the sum of the
            ' rounded line profits.
            Dim da1 As New SqlDataAdapter("SELECT        D.SOP, SUM((D.total - ((D.total / m.GrantTotal) * m.discount) + ((D.total / m.GrantTotal) * m.fright) + (D.total / m.GrantTotal) * m.RoundOff) - D.Qty * ((S.p_price - S.p_price * S.discountper / 100) + S.p_price * S.tax / 100)) AS PROFIT FROM SALESDETAILS AS D INNER JOIN STOCKREPORT AS S ON D.ItemCode = S.ItemCode AND S.batchcode = D.bcode AND D.bcode = S.batchcode INNER JOIN SALESMASTER AS m ON m.invoiceNo = D.invoiceNo WHERE        (S.status = 0) AND (D.status = 0) AND (m.status = 0) AND (D.SOP >= @From) AND (D.SOP <= @to) and m.GrantTotal>0 and  (S.qty >= 0) GROUP BY D.SOP", con.dupcon)
            da1.SelectCommand.Parameters.Add("@From", SqlDbType.DateTime).Value = dtpFrom.Value.AddDays(-1)
            da1.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da1.Fill(dt2)
            con.dupcon.Close()
            dgv2.DataSource = Nothing
            dgv2.Refresh()
            dgv2.DataSource = dt2
        Else
            ' The line amount here is S.s_price * D.Qty, not D.total, and it is prorated by the
            ' same share of GrantTotal as in the first branch.
            Dim da As New SqlDataAdapter("SELECT        D.invoiceNo, D.ItemCode, D.company, D.Item, D.subcategory, D.bcode, ((S.s_price * D.Qty - S.s_price * D.Qty / m.GrantTotal * m.discount) + S.s_price * D.Qty / m.GrantTotal * m.fright) + S.s_price * D.Qty / m.GrantTotal * m.RoundOff AS linetotal, D.Qty, ROUND((S.p_price - S.p_price * S.discountper / 100) + S.p_price * S.tax / 100, 2, 1) AS LANDING, ROUND((((S.s_price * D.Qty - S.s_price * D.Qty / m.GrantTotal * m.discount) + S.s_price * D.Qty / m.GrantTotal * m.fright) + S.s_price * D.Qty / m.GrantTotal * m.RoundOff) - D.Qty * ((S.p_price - S.p_price * S.discountper / 100) + S.p_price * S.tax / 100), 2) AS PROFIT FROM            SALESDETAILS AS D INNER JOIN STOCKREPORT AS S ON D.ItemCode = S.ItemCode AND D.bcode = S.batchcode INNER JOIN SALESMASTER AS m ON D.invoiceNo = m.invoiceNo WHERE        (S.status = 0) AND (D.status = 0) AND (m.status = 0) AND (D.SOP >= @From) AND (D.SOP <= @to) AND (m.GrantTotal > 0) AND (S.qty >= 0)", con.dupcon)
            da.SelectCommand.Parameters.Add("@From", SqlDbType.DateTime).Value = dtpFrom.Value.AddDays(-1)
            da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)

            dgv1.DataSource = Nothing
            dgv1.Refresh()
            dgv1.DataSource = dt
            lblTotal.Text = "Total : " & dt.Compute("Sum(Profit)", String.Empty)
            ' The per-date version of the selling-price formula. After the fill at 48 the
            ' connection is still open, so the check below skips Open.
            Dim da1 As New SqlDataAdapter("SELECT        D.SOP, SUM((S.s_price * D.Qty - ((S.s_price * D.Qty / m.GrantTotal) * m.discount) + ((S.s_price * D.Qty / m.GrantTotal) * m.fright) + (S.s_price * D.Qty / m.GrantTotal) * m.RoundOff) - D.Qty * ((S.p_price - S.p_price * S.discountper / 100) + S.p_price * S.tax / 100)) AS PROFIT FROM SALESDETAILS AS D INNER JOIN STOCKREPORT AS S ON D.ItemCode = S.ItemCode AND S.batchcode = D.bcode AND D.bcode = S.batchcode INNER JOIN SALESMASTER AS m ON m.invoiceNo = D.invoiceNo WHERE        (S.status = 0) AND (D.status = 0) AND (m.status = 0) AND (D.SOP >= @From) AND (D.SOP <= @to) and m.GrantTotal>0 and  (S.qty >= 0) GROUP BY D.SOP", con.dupcon)
            da1.SelectCommand.Parameters.Add("@From", SqlDbType.DateTime).Value = dtpFrom.Value.AddDays(-1)
            da1.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTo.Value
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da1.Fill(dt2)
            con.dupcon.Close()
            dgv2.DataSource = Nothing
            dgv2.Refresh()
            dgv2.DataSource = dt2
        End If
    End Sub
End Class

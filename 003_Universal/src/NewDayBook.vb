' Builds a day book for a chosen date range and shows it in the grid dgv. Clicking Button1 runs
' one SQL statement that returns an opening-balance row, the credit and debit entries from
' OTHER_EXPENSES dated in the range, and a closing-balance row. Those rows are filled into a
' DataTable over con.dupcon. The two date pickers supply @fromdate and @todate.
Imports System.Data.SqlClient
Public Class NewDayBook
    Dim con As New connection
    Dim op As New operations
    Dim trans As SqlTransaction
    ''' <summary>
    ''' This is built from con.dupconstr while the form is being created. It depends on con being
    ''' declared above it, because field initializers run in declaration order.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim com As New companyregisteration

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim da As SqlDataAdapter
        Dim dt As New DataTable

        Dim str As String = "SELECT NULL AS pdate, ' Opening' AS purpose, COALESCE (sum(amount),0) + (SELECT SUM(iamt) AS Expr1 " +
        " FROM Bankcreation WHERE (status = 0)) + (SELECT  SUM(amount) AS Expr1 FROM OTHER_EXPENSES WHERE (status = 0) AND (amounttype = 'credit') AND (pdate < @fromdate)) " +
        "-(SELECT SUM(amount) AS Expr1 FROM OTHER_EXPENSES AS OTHER_EXPENSES_1" +
        "WHERE (status = 0) AND (amounttype = 'debit') AND (pdate < @fromdate)) AS credit, '' AS debit FROM CASH WHERE" +
        "(status = 0)" +
        "UNION ALL" +
        "(SELECT  pdate, purpose, amount, '' AS debit" +
        "FROM OTHER_EXPENSES AS OTHER_EXPENSES_2" +
        "  WHERE (amounttype = 'debit') AND (pdate > @fromdate) AND (amount > 0)" +
        " UNION " +
        "SELECT  pdate, purpose, '' AS credit, amount AS debit" +
        " FROM OTHER_EXPENSES AS OTHER_EXPENSES_2" +
        "WHERE (amounttype = 'debit') AND (pdate > @fromdate) AND (amount > 0))" +
        "UNION ALL" +
        " SELECT NULL AS pdate, ' closing' AS purpose, amount + (SELECT SUM(iamt) AS Expr1" +
        " FROM  " +
        " BANKCREATION AS BANKCREATION_1" +
        " WHERE (status = 0)) + (SELECT SUM(amount) AS Expr1 FROM OTHER_EXPENSES AS OTHER_EXPENSES_3 WHERE (status = 0) AND (amounttype = 'credit') AND (pdate < @todate)) " +
        "-(SELECT SUM(amount) AS Expr1 FROM OTHER_EXPENSES AS OTHER_EXPENSES_1 WHERE (status = 0) AND (amounttype = 'debit') AND (pdate < @fromdate)) AS credit, '' AS debit" +
        " FROM CASH AS CASH_1" +
        " WHERE  " +
        "(status = 0)"
        Dim str2 As String
        ' Nothing picked yet reads as the first entry, ALL; CASH and BANK have no query of their own.
        If CMBSELECT.SelectedIndex <= 0 Then
            ' Opening credit = CASH amount + sum of Bankcreation iamt + credits − debits dated
            ' before @fromdate. Closing uses the same formula up to and including @todate. A
            ' SUM over no rows counts as 0. Both rows repeat once for each CASH row with status 0.
            str2 = "SELECT NULL AS pdate, ' Opening' AS purpose, amount + (SELECT COALESCE(SUM(iamt), 0) AS Expr1 " +
       " FROM Bankcreation WHERE (status = 0)) + (SELECT  COALESCE(SUM(amount), 0) AS Expr1 FROM OTHER_EXPENSES WHERE (status = 0) AND (amounttype = 'credit') AND (pdate <@fromdate)) " +
       "-(SELECT COALESCE(SUM(amount), 0) AS Expr1 FROM OTHER_EXPENSES AS OTHER_EXPENSES_1 WHERE (status = 0) AND (amounttype = 'debit') AND (pdate < @fromdate)) AS credit, '' " +
       " AS debit FROM CASH WHERE(status = 0)" +
       "UNION ALL " +
       "(SELECT        pdate, purpose, amount, '' " +
       " AS debit FROM OTHER_EXPENSES AS OTHER_EXPENSES_2 " +
       " WHERE (amounttype = 'credit') AND pdate between @fromdate and @todate AND (amount > 0)and status=0 " +
       "UNION all" +
       " SELECT  pdate, purpose, '' AS credit, amount AS debit" +
       " FROM OTHER_EXPENSES AS OTHER_EXPENSES_2 " +
       " WHERE (amounttype = 'debit') AND pdate between @fromdate and @todate AND (amount > 0) and status=0)" +
       "UNION ALL" +
       " SELECT NULL AS pdate, ' closing' AS purpose, amount + (SELECT COALESCE(SUM(iamt), 0) AS Expr1" +
       " FROM   BANKCREATION AS BANKCREATION_1 " +
       " WHERE (status = 0)) + (SELECT COALESCE(SUM(amount), 0) AS Expr1 FROM OTHER_EXPENSES AS OTHER_EXPENSES_3 WHERE (status = 0) AND (amounttype = 'credit') AND (pdate <= @todate)) " +
       "-(SELECT COALESCE(SUM(amount), 0) AS Expr1 FROM OTHER_EXPENSES AS OTHER_EXPENSES_1 WHERE (status = 0) AND (amounttype = 'debit') AND (pdate <= @todate)) AS credit, '' AS debit" +
       " FROM CASH AS CASH_1 WHERE  " +
       "(status = 0)  "
        End If
        ' The adapter's command runs on con.dupcon, the same connection that is opened and closed
        ' below. Its parameters must match the @fromdate and @todate names used in str2.
        da = New SqlDataAdapter(str2, con.dupcon)
        ' AddDays moves the picker's value back one day and keeps its time of day. For example, 10
        ' March 09:00 becomes 9 March 09:00. The opening row then sums entries dated before that
        ' moment, and the listed entries start from it.
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = DateTimePicker1.Value.AddDays(-1)
        ' The picker's value is passed unchanged. BETWEEN includes both ends, and the closing row
        ' uses <=. So an entry dated exactly at @todate is both listed and counted in the closing
        ' balance.
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = DateTimePicker2.Value
        ' The connection is opened here, so Fill leaves it open and the Close below is needed. An
        ' exception from Fill still reaches that Close.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Try
            da.Fill(dt)
        Finally
            con.dupcon.Close()
        End Try
        ' The grid's columns come from the first SELECT's aliases: pdate, purpose, credit and
        ' debit. Later branches of the union fill those columns by position.
        dgv.DataSource = dt
    End Sub

End Class

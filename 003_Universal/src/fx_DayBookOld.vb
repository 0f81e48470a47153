' Builds a day book for a chosen date range: one SQL query gathers dated debit and credit entries
' from many transaction tables, and the results are copied into the grid. On load, the form reads
' the financial year from the Finantialclass helper and sets both date pickers from it. It then
' runs the same search the button runs, so the grid opens filled. The button handler can be used
' again to reload for any other range the user picks.
Imports System.Data.SqlClient
Public Class fx_DayBookOld

    ''' <summary>
    ''' Supplies dupcon, the connection the search adapter runs on.
    ''' </summary>
    Dim con As New connection
    Dim con1 As New SqlConnection
    ''' <summary>
    ''' Used only at load time to read the financial year bounds.
    ''' </summary>
    Dim fc As New Finantialclass

    ''' <summary>
    ''' Replaces the grid contents with every day book entry whose date falls between the two
    ''' pickers, inclusive at both ends.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim dt As New DataTable
        ' Each UNION ALL branch maps one source table to the shared columns vdate, part, vtype,
        ' debit and credit, summed per date and party. A signed amount is split by sign: in
        ' PURCHASEACCOUNTS, a dealer with rows of 500 and -120 on one DOP gives a Purchase credit
        ' of 500 and, through ABS, a PurchaseReturn debit of 120. Most branches keep only status =
        ' 0 rows. The fx_depreciation, fx_Drawings, fx_Capital_Interest, fx_Payment,
        ' fx_Purch_header and fx_sales_header branches have no status test. The date filter is
        ' applied once, outside all branches. Ordering is by vdate alone, so entries on the same
        ' day have no fixed order.
        Dim cmd1 As String = "SELECT vdate as Date,part as Particulars,vtype as Type, Debit, Credit FROM (SELECT DOP AS vdate, Dealer AS part, 'Purchase' AS vtype, 0 AS debit, SUM(ActualAmt) AS credit FROM PURCHASEACCOUNTS WHERE (status = 0) AND (ActualAmt > 0) GROUP BY DOP, Dealer UNION ALL SELECT DOP AS vdate, Dealer AS part, 'PurchaseReturn' AS vtype, ABS(SUM(ActualAmt)) AS debit, 0 AS credit FROM PURCHASEACCOUNTS AS PURCHASEACCOUNTS_3 WHERE (status = 0) AND (ActualAmt < 0) GROUP BY DOP, Dealer UNION ALL SELECT DOP AS vdate, Dealer AS part, 'Payment' AS vtype, SUM(PaidAmt) AS debit, 0 AS credit FROM PURCHASEACCOUNTS AS PURCHASEACCOUNTS_2  WHERE (status = 0) AND (PaidAmt > 0) GROUP BY DOP, Dealer UNION ALL SELECT DOP AS vdate, Dealer AS part, 'Receipt' AS vtype, 0 AS debit, ABS(SUM(PaidAmt)) AS credit FROM PURCHASEACCOUNTS AS PURCHASEACCOUNTS_1 WHERE (status = 0) AND (PaidAmt < 0) GROUP BY DOP, Dealer UNION ALL SELECT pdate AS vdate, purpose AS part, 'Payment' AS vtype, SUM(amount) AS debit, 0 AS credit FROM BANK_DETAILS WHERE (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Debit') GROUP BY pdate, purpose UNION ALL SELECT pdate AS vdate, purpose AS part, 'Payment' AS vtype, SUM(amount) AS debit, 0 AS credit FROM BANK_DETAILS AS BANK_DETAILS_3 WHERE (status = 0) AND (amount <> 0) AND (cashstate = 1) AND (amounttype = 'Debit') GROUP BY pdate, purpose UNION ALL SELECT DOP AS vdate, Customer AS part, 'Sales' AS vtype, SUM(ActualAmt) AS debit, 0 AS credit FROM SALESACCOUNTS WHERE (status = 0) AND (ActualAmt > 0) GROUP BY DOP, Customer UNION ALL SELECT DOP AS vdate, Customer AS part, 'SalesReturn' AS vtype, 0 AS debit, ABS(SUM(ActualAmt)) AS credit FROM SALESACCOUNTS AS SALESACCOUNTS_3 WHERE (status = 0) AND (ActualAmt < 0) GROUP BY DOP, Customer UNION ALL SELECT DOP AS vdate, Customer AS part, 'Receipt' AS vtype, 0 AS debit, SUM(PaidAmt) AS credit FROM SALESACCOUNTS AS SALESACCOUNTS_2 WHERE (status = 0) AND (PaidAmt > 0) GROUP BY DOP, Customer UNION ALL SELECT DOP AS vdate, Customer AS part, 'Payment' AS vtype, ABS(SUM(PaidAmt)) AS debit, 0 AS credit FROM SALESACCOUNTS AS SALESACCOUNTS_1 WHERE (status = 0) AND (PaidAmt < 0) GROUP BY DOP, Customer UNION ALL SELECT pdate AS vdate, purpose AS part, 'Receipt' AS vtype, 0 AS debit, SUM(amount) AS credit FROM BANK_DETAILS AS BANK_DETAILS_2 WHERE (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Credit') GROUP BY pdate, purpose UNION ALL SELECT pdate AS vdate, purpose AS part, 'Receipt' AS vtype,0 AS debit, SUM(amount) AS credit FROM BANK_DETAILS AS BANK_DETAILS_1 WHERE (status = 0) AND (amount <> 0) AND (amounttype = 'Credit') AND (cashstate = 1) GROUP BY pdate, purpose UNION ALL SELECT pdate AS vdate,  incharge + '-' + stationname  AS part, 'Receipt' AS vtype, 0 AS debit, SUM(paidamt) AS credit FROM payment WHERE (status = 0) AND (paidamt > 0) GROUP BY pdate,  incharge + '-' + stationname  UNION ALL SELECT pdate AS vdate, stationname AS part, 'Receipt' AS vtype, 0 AS debit, SUM(camt) AS credit FROM PAYMENT AS PAYMENT_2 WHERE (status = 0) AND (camt > 0) AND (chequestatus = 1) GROUP BY pdate, stationname UNION ALL  SELECT pdate AS vdate,  incharge + '-' + stationname  AS part, 'Receipt' AS vtype, 0 AS debit, SUM(camt) AS credit FROM PAYMENT AS PAYMENT_1 WHERE (status = 0) AND (camt > 0) AND (cashstate = 1) GROUP BY pdate,  incharge + '-' + stationname  UNION ALL SELECT wdate AS vdate, incharge +'-'+ purpose AS part, 'Receipt' AS vtype, 0 AS debit, SUM(amount) AS credit FROM WITHDRAW WHERE (status = 0) AND (amount > 0) GROUP BY wdate, incharge +'-'+ purpose UNION ALL SELECT wdate AS vdate, incharge +'-'+ purpose AS part, 'Receipt' AS vtype, 0 AS debit, SUM(chamt) AS credit FROM WITHDRAW AS WITHDRAW_4 WHERE (status = 0) AND (chequestatus = 1) AND (chamt > 0) AND (paymode = 'Other') GROUP BY wdate, incharge +'-'+ purpose UNION ALL SELECT wdate AS vdate,incharge +'-'+ purpose AS part, 'Receipt' AS vtype, 0 AS debit, SUM(chamt) AS credit FROM WITHDRAW AS WITHDRAW_3 WHERE (status = 0) AND (chamt > 0) AND (checkstate = 0) AND (paymode = 'Other') GROUP BY wdate, incharge +'-'+ purpose UNION ALL SELECT wdate AS vdate, incharge +'-'+ purpose AS part, 'Contra' AS vtype, 0 AS debit, SUM(chamt) AS credit FROM WITHDRAW AS WITHDRAW_2 WHERE (status = 0) AND (chamt > 0) AND (paymode = 'Self') AND (chequestatus = 1) GROUP BY wdate, incharge +'-'+ purpose UNION ALL SELECT wdate AS vdate, incharge +'-'+ purpose AS part, 'Contra' AS vtype, 0 AS debit, SUM(amount) AS credit FROM WITHDRAW AS WITHDRAW_1 WHERE (status = 0) AND (paymode = 'Self') AND (mode = 'Cash') AND (amount > 0) GROUP BY wdate, incharge +'-'+ purpose UNION ALL SELECT ddate AS vdate, 'Cash' AS part, 'Contra' AS vtype, sum(amt) AS debit, 0 AS credit FROM DEPOSIT_BANK WHERE (status = 0) AND (amt > 0) GROUP BY ddate UNION ALL SELECT d_date AS vdate, 'Depreciation' AS part, 'Journal' AS vtype, SUM(d_amt) AS debit, 0 AS credit FROM fx_depreciation GROUP BY d_date UNION ALL SELECT d_date AS vdate, businesman AS part, 'Journal-Drawings' AS vtype, SUM(d_value) AS debit, 0 AS credit FROM fx_Drawings GROUP BY d_date, businesman     UNION ALL  SELECT inc_date AS vdate, business_man AS part, 'Journal-CapitalInterest' AS vtype, 0 AS debit, SUM(amount) AS credit     FROM fx_Capital_Interest WHERE (trn_type = 'ADD') GROUP BY inc_date, business_man UNION ALL SELECT inc_date AS vdate, business_man AS part, 'Journal-DrawingsInterest' AS vtype, SUM(amount) AS debit, 0 AS credit FROM fx_Capital_Interest AS fx_Capital_Interest_1 WHERE (trn_type = 'LESS') GROUP BY inc_date, business_man UNION ALL SELECT DOP AS vdate, Customer AS part, 'Receipt' AS vtype, 0 AS debit, SUM(PaidAmt) AS credit FROM fx_salesaccounts WHERE (status = 0) AND (PaidAmt > 0) GROUP BY DOP, Customer UNION ALL SELECT DOP AS vdate, Customer AS part, 'Payment' AS vtype, ABS(SUM(PaidAmt)) AS debit, 0 AS credit FROM fx_salesaccounts AS fx_salesaccounts_1 WHERE (status = 0) AND (PaidAmt < 0) GROUP BY DOP, Customer UNION ALL SELECT DOP AS vdate, Dealer AS part, 'Payment' AS vtype, SUM(PaidAmt) AS debit, 0 AS credit FROM fx_purchaseaccounts WHERE (status = 0) AND (PaidAmt > 0) GROUP BY DOP, Dealer UNION ALL SELECT DOP AS vdate, Dealer AS part, 'Receipt' AS vtype, 0 AS debit, ABS(SUM(PaidAmt)) AS credit FROM fx_purchaseaccounts AS fx_purchaseaccounts_1 WHERE (status = 0) AND (PaidAmt < 0) GROUP BY DOP, Dealer union all SELECT        d_date AS vdate, businesman + '-' + Purpose AS part, 'Payment' AS vtype, SUM(d_value) AS debit, 0 AS credit FROM fx_Payment GROUP BY d_date, businesman, Purpose union all SELECT pdate AS vdate, dist + '-Fixed Asset Purchase' AS part, 'Payment' AS vtype, SUM(netamount) AS debit, 0 AS credit FROM fx_Purch_header GROUP BY pdate, dist + '-Fixed Asset Purchase' UNION ALL SELECT pdate AS vdate, dist +'-Fixed Asset Sales' AS part, 'Receipt' AS vtype, 0 AS debit, SUM(netamount) AS credit FROM fx_sales_header GROUP BY pdate, dist + '-Fixed Asset Sales') AS t WHERE (vdate BETWEEN @sdate AND @edate) ORDER BY vdate"

        ' The adapter is built on con.dupcon, and Fill below loads the result into dt.
        Dim da As New SqlDataAdapter(cmd1, con.dupcon)
        ' Only the date part of each picker is sent, so both bounds fall at midnight of the chosen
        ' days.
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtFrom.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
        da.Fill(dt)
        ' Clearing first stops a repeated search from adding rows after the old ones; an empty
        ' result leaves the grid empty.
        dgv.Rows.Clear()
        ' Grid row r is added just before it is filled, so its index always matches result row r.
        For r As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            ' Cells are copied by position, so the grid needs at least five columns in the query's
            ' order: Date, Particulars, Type, Debit, Credit.
            dgv.Rows(r).Cells(0).Value = dt.Rows(r)(0)
            dgv.Rows(r).Cells(1).Value = dt.Rows(r)(1)
            dgv.Rows(r).Cells(2).Value = dt.Rows(r)(2)
            dgv.Rows(r).Cells(3).Value = dt.Rows(r)(3)
            dgv.Rows(r).Cells(4).Value = dt.Rows(r)(4)
        Next
    End Sub

    ''' <summary>
    ''' Sets the search range to the current financial year and shows that year's entries straight
    ''' away.
    ''' </summary>
    Private Sub fx_DayBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtp As New DataTable
        ' The first row is expected to hold the year's start date in column 0 and its end date in
        ' column 1.
        dtp = fc.fetch_fina_year
        Try
            ' The text value is converted to a date when it is assigned to the picker.
            dtFrom.Value = dtp.Rows(0)(0).ToString
            dtTo.Value = dtp.Rows(0)(1).ToString
        Catch ex As IndexOutOfRangeException
            ' An IndexOutOfRangeException here means the table had no rows, so no financial year
            ' is set.
            MsgBox("Please set the financial year", vbOKOnly + vbInformation)
            Me.Close()
        End Try
        ' Runs the initial search through the same handler the button uses, with the range that
        ' was just loaded.
        btnSearch_Click(sender, e)
    End Sub
End Class

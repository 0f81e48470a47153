' Computes trial-balance figures for the period set in two date pickers, returning either one
' total as a Double or a breakdown per party or per document as a DataTable, drawn from purchase,
' sales, credit-note and bank tables. Each scalar function runs a series of SUM queries on the
' shared connection con.dupcon, closing each reader before the next command runs, and then
' combines the sums arithmetically. A NULL sum leaves its variable at zero. The Detailed functions
' do the same arithmetic inside a single query and fill a DataTable through a SqlDataAdapter.
' Functions that call ExecuteReader without checking State need con.dupcon already open, and
' fetchsales closes it when it finishes, so the caller must order calls or open the connection
' itself.
Imports System.Data.SqlClient
Partial Public Class Fx_TrialBalance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the shared connection object. Every query in this class runs on its dupcon
    ''' SqlConnection, so each data reader below is closed before the next command executes on it.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Upper bound of the period. Functions use it as Value, as Value.Date.AddDays(1) or as Text,
    ''' so the effective end of the period differs from one function to another.
    ''' </summary>
    Friend WithEvents dtpTodate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromdate As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Returns the balance on purchase accounts with acc_type 0. It adds undated status 0 / sstatus
    ''' 1 amounts and in-period sstatus 0 amounts, then subtracts in-period paid plus camt amounts.
    ''' For example, 5000 + 2000 - 1500 gives 5500.
    ''' </summary>
    Public Function fetchSunCreditors() As Double

        Dim pendingAmount As Double
        Dim pendingAmount1 As Double
        Dim pendingAmount2 As Double

        ' There is no date filter here, so every status 0, sstatus 1 row counts whatever its dop.
        Dim cmd As New SqlClient.SqlCommand("Select sum(actualamt) from purchaseaccounts where  status=0 and sstatus=1 and acc_type=0", con.dupcon)
        ' Opens the shared connection only when it is closed, and leaves it open, so later
        ' functions that skip this check can reuse it.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        ' An aggregate with no GROUP BY returns exactly one row, so this loop runs once. A NULL
        ' result, which means no matching rows, keeps pendingAmount at 0.
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()

        Dim cmd4 As New SqlClient.SqlCommand("Select (sum(actualamt)) from purchaseaccounts where   sstatus=0 and dop between @from and @to and acc_type=0", con.dupcon)
        cmd4.Parameters.Add("@from", SqlDbType.DateTime, 12).Value = dtpFromdate.Text
        ' @to takes dtpTodate.Value including its time part, so rows on the end day qualify only
        ' up to that instant. The debtor and income functions use the midnight after the end date
        ' instead.
        cmd4.Parameters.Add("@to", SqlDbType.DateTime, 12).Value = dtpTodate.Value

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dtr2 As SqlClient.SqlDataReader
        dtr2 = cmd4.ExecuteReader
        While dtr2.Read
            If Not IsDBNull(dtr2.Item(0)) Then
                pendingAmount1 = dtr2.Item(0)
            End If
        End While
        dtr2.Close()

        ' sum(paidamt)+sum(camt) is NULL when either column has no non-NULL value in the period.
        ' In that case the whole deduction stays at 0.
        Dim cmd5 As New SqlClient.SqlCommand("Select (sum(paidamt)+sum(camt)) from purchaseaccounts where   dop between @from and @to and acc_type=0", con.dupcon)
        cmd5.Parameters.Add("@from", SqlDbType.DateTime, 12).Value = dtpFromdate.Text
        cmd5.Parameters.Add("@to", SqlDbType.DateTime, 12).Value = dtpTodate.Value

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dtr3 As SqlClient.SqlDataReader
        dtr3 = cmd5.ExecuteReader
        While dtr3.Read
            If Not IsDBNull(dtr3.Item(0)) Then
                pendingAmount2 = dtr3.Item(0)
            End If
        End While
        dtr3.Close()

        Return pendingAmount + pendingAmount1 - pendingAmount2

    End Function

    ''' <summary>
    ''' Breaks down the fetchSunCreditors arithmetic per dealer. Three grouped subqueries joined by
    ''' UNION ALL give each dealer's undated amount, in-period sstatus 0 amount and negated
    ''' in-period paid plus camt, and the outer GROUP BY adds them. A dealer with 1000, 400 and
    ''' -(300+50) gets amt 1050. A NULL third part is ignored by the outer SUM.
    ''' </summary>
    Public Function fetchSunCreditorsDetailedNew() As DataTable

        Dim table As New DataTable
        Dim adapter As SqlClient.SqlDataAdapter

        adapter = New SqlDataAdapter("SELECT Dealer, SUM(amt) AS amt FROM (SELECT Dealer, SUM(ActualAmt) AS amt FROM PURCHASEACCOUNTS WHERE (status = 0) AND (sstatus = 1) AND (acc_type = 0) GROUP BY Dealer UNION ALL SELECT Dealer, SUM(ActualAmt) AS amt FROM  PURCHASEACCOUNTS AS PURCHASEACCOUNTS_1 WHERE (sstatus = 0) AND (DOP BETWEEN @from AND @to) AND (acc_type = 0) GROUP BY Dealer UNION ALL SELECT Dealer, - (SUM(PaidAmt) + SUM(camt)) AS amt FROM PURCHASEACCOUNTS AS PURCHASEACCOUNTS_2 WHERE (DOP BETWEEN @from AND @to) AND (acc_type = 0) GROUP BY Dealer) AS t GROUP BY Dealer", con.dupcon)


        adapter.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime, 12).Value = dtpFromdate.Text
        adapter.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime, 12).Value = dtpTodate.Value
        ' Fill opens the connection itself when it is closed and closes it again afterwards, so no
        ' State check is needed here.
        adapter.Fill(table)

        Return table

    End Function
    ''' <summary>
    ''' Performs the same three-part computation as fetchSunCreditors, but on fx_purchaseaccounts
    ''' with acc_type 1: undated status 0 / sstatus 1 amounts plus in-period sstatus 0 amounts,
    ''' minus in-period paid and camt.
    ''' </summary>
    Public Function fetchExpense() As Double

        Dim pendingAmount As Double
        Dim pendingAmount1 As Double
        Dim pendingAmount2 As Double
        Dim pendingAmount3 As Double
        Dim pendingAmount4 As Double


        ' This first reader runs before any State check, so con.dupcon must already be open when
        ' fetchExpense is called.
        Dim cmd As New SqlClient.SqlCommand("Select sum(actualamt) from fx_purchaseaccounts where  status=0 and sstatus=1 and acc_type=1", con.dupcon)
        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()

        Dim cmd4 As New SqlClient.SqlCommand("Select (sum(actualamt)) from fx_purchaseaccounts  where   sstatus=0 and dop between @from and @to and acc_type=1", con.dupcon)
        cmd4.Parameters.Add("@from", SqlDbType.DateTime, 12).Value = dtpFromdate.Text
        cmd4.Parameters.Add("@to", SqlDbType.DateTime, 12).Value = dtpTodate.Value
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtr2 As SqlClient.SqlDataReader
        dtr2 = cmd4.ExecuteReader
        While dtr2.Read
            If Not IsDBNull(dtr2.Item(0)) Then
                pendingAmount1 = dtr2.Item(0)
            End If
        End While
        dtr2.Close()

        Dim cmd5 As New SqlClient.SqlCommand("Select (sum(paidamt)+sum(camt)) from fx_purchaseaccounts where   dop between @from and @to and acc_type=1", con.dupcon)
        cmd5.Parameters.Add("@from", SqlDbType.DateTime, 12).Value = dtpFromdate.Text
        cmd5.Parameters.Add("@to", SqlDbType.DateTime, 12).Value = dtpTodate.Value
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtr3 As SqlClient.SqlDataReader
        dtr3 = cmd5.ExecuteReader
        While dtr3.Read
            If Not IsDBNull(dtr3.Item(0)) Then
                pendingAmount2 = dtr3.Item(0)
            End If
        End While
        dtr3.Close()

        ' For example, 800 undated plus 200 in-period minus 300 paid gives 700.
        Return pendingAmount + pendingAmount1 - pendingAmount2 + pendingAmount4 - pendingAmount3

    End Function
    ''' <summary>
    ''' Returns the receivable balance from salesaccounts and BANK_DETAILS. It adds undated status 0
    ''' / sstatus 1 amounts, in-period sstatus 0 amounts, and in-period camt on status 1 'nill'
    ''' rows. It then subtracts in-period paid amounts and two sets of bank credits. Nothing here
    ''' opens con.dupcon, so it must be open on entry.
    ''' </summary>
    Public Function fetchSunDebtors() As Double

        Dim pendingAmount As Double
        Dim pendingAmount1 As Double
        Dim pendingAmount2 As Double
        Dim pendingAmount3 As Double
        Dim pendingAmount4 As Double
        Dim pendingAmount5 As Double

        Dim cmd As New SqlClient.SqlCommand("Select sum(Actualamt) from salesaccounts where status=0 and sstatus=1", con.dupcon)
        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()

        Dim cmd4 As New SqlClient.SqlCommand("Select sum(Actualamt) from salesaccounts where sstatus=0 and dop between @from and @to and status=0", con.dupcon)
        cmd4.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        ' Midnight after the chosen end date makes BETWEEN cover the whole last day, including
        ' later times. It also matches rows stamped exactly at that next midnight.
        cmd4.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtr2 As SqlClient.SqlDataReader

        dtr2 = cmd4.ExecuteReader
        While dtr2.Read
            If Not IsDBNull(dtr2.Item(0)) Then
                pendingAmount1 = dtr2.Item(0)
            End If
        End While
        dtr2.Close()

        ' Only acc_type 0 rows with status 1 and chno 'nill' feed this sum. The result goes to
        ' pendingAmount5, which is added rather than subtracted.
        Dim cmdt5 As New SqlClient.SqlCommand("Select sum(camt) from salesaccounts where sstatus=0 and dop between @from and @to AND (acc_type = 0) and chno='nill' and status=1", con.dupcon)

        cmdt5.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdt5.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtrt5 As SqlClient.SqlDataReader
        dtrt5 = cmdt5.ExecuteReader
        While dtrt5.Read
            If Not IsDBNull(dtrt5.Item(0)) Then
                pendingAmount5 = dtrt5.Item(0)
            End If
        End While
        dtrt5.Close()

        Dim cmd5 As New SqlClient.SqlCommand("Select sum(paidamt) from salesaccounts where  dop between @from and @to and status=0", con.dupcon)
        cmd5.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd5.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtr3 As SqlClient.SqlDataReader
        dtr3 = cmd5.ExecuteReader
        While dtr3.Read
            If Not IsDBNull(dtr3.Item(0)) Then
                pendingAmount2 = dtr3.Item(0)
            End If
        End While
        dtr3.Close()
        'sun debtors


        Dim cmdaa As New SqlClient.SqlCommand("SELECT  SUM(amount) AS credit FROM    BANK_DETAILS WHERE        (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Credit') AND (acc_type = 0) AND (pdate BETWEEN @from AND @to)", con.dupcon)
        ' The BANK_DETAILS query above sums cleared credits of acc_type 0 (checkstate 1,
        ' chequestatus 1) dated in the period, and these reduce the balance.
        cmdaa.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdaa.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtra As SqlClient.SqlDataReader
        dtra = cmdaa.ExecuteReader
        While dtra.Read
            If Not IsDBNull(dtra.Item(0)) Then
                pendingAmount3 = dtra.Item(0)
            End If
        End While
        dtra.Close()
        Dim cmdbb As SqlClient.SqlCommand
        ' The second bank part takes uncleared (chequestatus 0) credits whose chno is 'nill', with
        ' no checkstate filter, and these are subtracted as well.
        cmdbb = New SqlClient.SqlCommand("SELECT        SUM(amount) AS credit FROM    BANK_DETAILS WHERE        (status = 0) AND (amount <> 0) AND  (chequestatus = 0) AND (amounttype = 'Credit') AND (acc_type = 0) and chno= 'nill' AND (pdate BETWEEN @from AND @to)", con.dupcon)

        cmdbb.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdbb.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtrb As SqlClient.SqlDataReader
        dtrb = cmdbb.ExecuteReader
        While dtrb.Read
            If Not IsDBNull(dtrb.Item(0)) Then
                pendingAmount4 = dtrb.Item(0)
            End If
        End While
        dtrb.Close()
        ' Worked example: 4000 + 1500 + 100 - (1200 + 700 + 300) = 3400.
        Return pendingAmount + pendingAmount1 + pendingAmount5 - (pendingAmount2 + pendingAmount3 + pendingAmount4)
    End Function

    ''' <summary>
    ''' Builds a receivable table per customer. UNION ALL combines each customer's undated status 0
    ''' / sstatus 1 total, in-period sstatus 0 total, and negated in-period SUM(PaidAmt + camt) over
    ''' sstatus 0, acc_type 0 rows. Unlike fetchSunDebtors, it has no bank part and no chno 'nill'
    ''' part.
    ''' </summary>
    Public Function fetchSunDebtorsDetailed() As DataTable

        Dim table As New DataTable
        Dim adapter As SqlClient.SqlDataAdapter

        ' WHERE (Expr1 <> 0) drops zero and NULL parts before grouping, not zero totals. A
        ' customer whose parts cancel, such as 500 and -500, still appears with amt 0. SUM(PaidAmt
        ' + camt) skips any row where either column is NULL.
        adapter = New SqlDataAdapter("SELECT Customer, SUM(Expr1) AS amt FROM (SELECT Customer, SUM(ActualAmt) AS Expr1 FROM SALESACCOUNTS WHERE        (status = 0) AND (sstatus = 1) GROUP BY Customer UNION ALL SELECT Customer, SUM(ActualAmt) AS Expr1 FROM SALESACCOUNTS AS SALESACCOUNTS_1 WHERE (sstatus = 0) AND (DOP BETWEEN @from AND @to) AND (status = 0) GROUP BY Customer" & _
                                     " UNION ALL SELECT  Customer, - SUM(PaidAmt + camt) AS Expr1 FROM SALESACCOUNTS AS SALESACCOUNTS_2 WHERE (sstatus = 0) AND (DOP BETWEEN @from AND @to) AND (status = 0) AND (acc_type = 0) GROUP BY Customer) AS t WHERE (Expr1 <> 0) GROUP BY Customer ", con.dupcon)

        ' @to is the midnight after the end date, as in fetchSunDebtors.
        adapter.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        adapter.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        adapter.Fill(table)

        Return table

    End Function

    ''' <summary>
    ''' Follows the fetchSunDebtors pattern on fx_salesaccounts with bank credits of acc_type 1.
    ''' Undated plus in-period amounts are reduced by in-period paid amounts, cleared credits whose
    ''' chno is not 'nill', and uncleared 'nill' credits. There is no camt addition, and con.dupcon
    ''' must be open on entry.
    ''' </summary>
    Public Function fetchIncome() As Double

        Dim pendingAmount As Double
        Dim pendingAmount1 As Double
        Dim pendingAmount2 As Double
        Dim pendingAmount3 As Double
        Dim pendingAmount4 As Double

        Dim cmd As New SqlClient.SqlCommand("Select sum(Actualamt) from fx_salesaccounts where status=0 and sstatus=1", con.dupcon)
        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()
        Dim cmd4 As New SqlClient.SqlCommand("Select sum(Actualamt) from fx_salesaccounts where sstatus=0 and dop between @from and @to and status=0", con.dupcon)
        cmd4.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd4.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtr2 As SqlClient.SqlDataReader
        dtr2 = cmd4.ExecuteReader
        While dtr2.Read
            If Not IsDBNull(dtr2.Item(0)) Then
                pendingAmount1 = dtr2.Item(0)
            End If
        End While
        dtr2.Close()

        Dim cmd5 As New SqlClient.SqlCommand("Select sum(paidamt) from fx_salesaccounts where  dop between @from and @to and status=0", con.dupcon)
        cmd5.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd5.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtr3 As SqlClient.SqlDataReader
        dtr3 = cmd5.ExecuteReader
        While dtr3.Read
            If Not IsDBNull(dtr3.Item(0)) Then
                pendingAmount2 = dtr3.Item(0)
            End If
        End While
        dtr3.Close()

        ' Cleared credits here exclude chno 'nill' and require checkstate 1. The next query takes
        ' only chequestatus 0 rows, so the two sets never overlap.
        Dim cmdaa As New SqlClient.SqlCommand("SELECT  SUM(amount) AS credit FROM    BANK_DETAILS WHERE (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Credit') AND (acc_type = 1) and chno<> 'nill' AND (pdate BETWEEN @from AND @to)", con.dupcon)
        cmdaa.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdaa.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtra As SqlClient.SqlDataReader
        dtra = cmdaa.ExecuteReader
        While dtra.Read
            If Not IsDBNull(dtra.Item(0)) Then
                pendingAmount3 = dtra.Item(0)
            End If
        End While
        dtra.Close()
        Dim cmdbb As SqlClient.SqlCommand

        cmdbb = New SqlClient.SqlCommand("SELECT        SUM(amount) AS credit FROM    BANK_DETAILS WHERE        (status = 0) AND (amount <> 0) AND  (chequestatus = 0) AND (amounttype = 'Credit') AND (acc_type = 1) and chno= 'nill' AND (pdate BETWEEN @from AND @to)", con.dupcon)


        cmdbb.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdbb.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim dtrb As SqlClient.SqlDataReader
        dtrb = cmdbb.ExecuteReader
        While dtrb.Read
            If Not IsDBNull(dtrb.Item(0)) Then
                pendingAmount4 = dtrb.Item(0)
            End If
        End While
        dtrb.Close()
        ' For example, 6000 + 1000 - (2500 + 400 + 100) = 4000.
        Return pendingAmount + pendingAmount1 - (pendingAmount2 + pendingAmount3 + pendingAmount4)

    End Function

    ''' <summary>
    ''' Returns the period's sales total as sum(subtotal+EX_dutytax) over salesmaster by billdate,
    ''' whatever the status. SUM skips rows where either column is NULL.
    ''' </summary>
    Public Function fetchsales() As Double

        Dim pendingAmount As Double

        Dim cmd As New SqlClient.SqlCommand("Select sum(subtotal+EX_dutytax) from salesmaster where billdate between @from and @to ", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        ' Both bounds here come from the pickers' Text, not their Value.
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()

        Dim SPS As Double

        Dim cmdSale As New SqlClient.SqlCommand("Select sum(discount) from salesDetails where sop between @from and @to and status=0", con.dupcon)
        cmdSale.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdSale.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtrSale As SqlClient.SqlDataReader
        dtrSale = cmdSale.ExecuteReader
        While dtrSale.Read
            If Not IsDBNull(dtrSale.Item(0)) Then
                SPS = dtrSale.Item(0)
            End If
        End While
        dtrSale.Close()
        Dim SPSR As Double
        Dim cmdSaleR As New SqlClient.SqlCommand("Select sum(discount) from salesmaster where billdate between @from and @to and status=0", con.dupcon)
        cmdSaleR.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdSaleR.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtrSaleR As SqlClient.SqlDataReader
        dtrSaleR = cmdSaleR.ExecuteReader
        While dtrSaleR.Read
            If Not IsDBNull(dtrSaleR.Item(0)) Then
                SPSR = dtrSaleR.Item(0)
            End If
        End While
        dtrSaleR.Close()
        ' The shared connection is closed here, so a function called afterwards that skips the
        ' State check finds it closed.
        con.dupcon.Close()

        Return pendingAmount

    End Function
    ''' <summary>
    ''' Computes net sales: status 0 salesmaster totals including freight and tax, minus credit-note
    ''' totals net of discount dated by billdate in the period. It has no State check, so it needs
    ''' an open connection.
    ''' </summary>
    Public Function fetchsalesNew() As Double

        Dim pendingAmount As Double
        Dim pendingAmount1 As Double
        Dim pendingAmount2 As Double


        Dim cmd As New SqlClient.SqlCommand("Select sum(subtotal+EX_dutytax+fright+taxamt) from salesmaster where billdate between @from and @to and status=0 ", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()


        ' This credit-note sum has no status filter, so every credit note with a billdate in the
        ' period is deducted.
        Dim cmd1 As New SqlClient.SqlCommand("Select sum(subtotal+EX_dutytax+fright+taxamt-discount) from creditnote_header where billdate between @from and @to ", con.dupcon)
        cmd1.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd1.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        Dim dtr1 As SqlClient.SqlDataReader
        dtr1 = cmd1.ExecuteReader
        While dtr1.Read
            If Not IsDBNull(dtr1.Item(0)) Then
                pendingAmount1 = dtr1.Item(0)
            End If
        End While
        dtr1.Close()


        Dim cmd2 As New SqlClient.SqlCommand("Select sum(subtotal+EX_dutytax+fright+taxamt-discount) from creditnote_header where billdate between @from and @to and status=1", con.dupcon)
        cmd2.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd2.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        Dim dtr2 As SqlClient.SqlDataReader
        dtr2 = cmd2.ExecuteReader
        While dtr2.Read
            If Not IsDBNull(dtr2.Item(0)) Then
            End If
        End While
        dtr2.Close()

        ' For example, sales of 10000 and credit notes of 1200 give 8800.
        Return pendingAmount - pendingAmount1 - pendingAmount2

    End Function


    ''' <summary>
    ''' Returns one row per salesmaster invoice in the period with subtotal+EX_dutytax. Its non-NULL
    ''' values add up to the fetchsales total. The computed column has no alias, so consumers must
    ''' read it by position.
    ''' </summary>
    Public Function fetchsalesDetailed() As DataTable

        Dim table As New DataTable
        Dim adapter As SqlClient.SqlDataAdapter

        adapter = New SqlDataAdapter("Select invoiceno, (subtotal+EX_dutytax) from salesmaster where billdate between @from and @to  ", con.dupcon)

        adapter.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        adapter.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        adapter.Fill(table)

        Return table

    End Function

    ''' <summary>
    ''' Lists returns: status 1 invoices by billdate with freight, roundoff and discount, and credit
    ''' notes by crndate, whose number gets a 'CR - ' prefix and whose value also includes taxamt.
    ''' UNION ALL keeps both sets, and the second column stays unnamed.
    ''' </summary>
    Public Function fetchsalesRDetailed() As DataTable

        Dim table As New DataTable
        Dim adapter As SqlClient.SqlDataAdapter

        adapter = New SqlDataAdapter("Select invoiceno, (subtotal+ex_dutytax+fright+roundoff-discount) from salesmaster where billdate between @from and @to and status=1 union all " & _
                                     "Select 'CR - '+ crnno, (subtotal+ex_dutytax+fright+roundoff+taxamt-discount) from creditnote_header where crndate between @from and @to  ", con.dupcon)


        adapter.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        adapter.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        adapter.Fill(table)

        Return table

    End Function

    ''' <summary>
    ''' Returns status 1 invoice totals (subtotal+ex_dutytax) plus status 0 credit notes net of
    ''' discount, both within the period, and needs an open connection. For example, 900 + 350 =
    ''' 1250.
    ''' </summary>
    Public Function fetchsalesreturn() As Double

        Dim pendingAmount As Double = 0
        Dim pendingAmount1 As Double = 0

        Dim cmd As New SqlClient.SqlCommand("Select sum(subtotal+ex_dutytax) from salesmaster where status=1 and billdate between @from and @to", con.dupcon)

        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()

        ' sum(...)-sum(discount) is NULL when discount is NULL on every matching row, which leaves
        ' pendingAmount1 at 0.
        Dim cmdc As New SqlClient.SqlCommand("Select sum(subtotal+ex_dutytax+taxamt+fright+roundoff)-sum(discount) from creditnote_header where status=0 and crndate between @from and @to", con.dupcon)
        cmdc.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmdc.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim

        Dim dtrc As SqlClient.SqlDataReader
        dtrc = cmdc.ExecuteReader
        While dtrc.Read
            If Not IsDBNull(dtrc.Item(0)) Then
                pendingAmount1 = dtrc.Item(0)
            End If
        End While
        dtrc.Close()


        Return pendingAmount + pendingAmount1
    End Function

    ''' <summary>
    ''' Returns the purchase total for the period: net value plus both cesses, minus discounts, from
    ''' purchasemaster by dop. The result is 0 when nothing matches.
    ''' </summary>
    Public Function fetchPurchase() As Double

        Dim pendingAmount As Double = 0

        ' The difference is NULL when either sum is NULL, and the NULL check below then keeps 0.
        Dim cmd As New SqlClient.SqlCommand("Select sum(netvalue+ed_cess+hed_cess)-sum(discount) from purchasemaster where dop between @from and @to", con.dupcon)

        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0)
            End If
        End While
        dtr.Close()

        Return pendingAmount

    End Function
    ''' <summary>
    ''' Column 0 already deducts each row's discount, and column 1, the discount total, is
    ''' subtracted again in code. For 10000 gross with 500 discount, this gives 9500 - 500 = 9000.
    ''' </summary>
    Public Function fetchPurchaseNew() As Double

        Dim pendingAmount As Double = 0

        Dim cmd As New SqlClient.SqlCommand("Select sum(netvalue+fright+taxamt+ed_cess+hed_cess-discount),sum(discount) from purchasemaster where dop between @from and @to", con.dupcon)

        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtr As SqlClient.SqlDataReader
        dtr = cmd.ExecuteReader
        While dtr.Read
            ' Whenever column 0 is non-NULL, some row had a non-NULL discount, so column 1 is
            ' non-NULL too and the subtraction never meets DBNull.
            If Not IsDBNull(dtr.Item(0)) Then
                pendingAmount = dtr.Item(0) - dtr.Item(1)
            End If
        End While
        dtr.Close()

        Return pendingAmount

    End Function

    ''' <summary>
    ''' Returns one row per purchase in the period. Expr1 deducts discount both inside and outside
    ''' the parentheses, for example 1000+20+10+180+50-40-40 = 1180.
    ''' </summary>
    Public Function fetchPurchaseDetailed() As DataTable

        Dim table As New DataTable
        Dim adapter As SqlClient.SqlDataAdapter

        adapter = New SqlDataAdapter("SELECT PurchaseNo, (netvalue + ed_cess + hed_cess+taxamt+fright-discount)-(discount) AS Expr1 FROM PURCHASEMASTER  WHERE (DOP BETWEEN @from AND @to) ", con.dupcon)

        adapter.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        adapter.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        adapter.Fill(table)

        Return table

    End Function


End Class

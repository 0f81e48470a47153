' Computes the figures a balance-sheet form needs by running aggregate SQL queries on the shared
' connection con.dupcon. Each method returns either a single Double total or a DataTable of rows
' per party, item or document. Most date-bounded queries read their range from the dtpFromdate and
' dtpTodate pickers, so those pickers must hold the wanted period before any method runs. Scalar
' totals default to 0 and are replaced only when the aggregate is not NULL, so an empty range
' gives 0 instead of an error. The SqlCommand reader methods need con.dupcon already open, except
' fetchPurchaseFreight, which opens it itself; the SqlDataAdapter methods leave connection
' handling to Fill.
Imports System.Data.SqlClient
Partial Public Class FxBalanceSheet
    Inherits System.Windows.Forms.Form

    Dim cash As Cashinhand
    ''' <summary>
    ''' btnPrint_Click hides these three buttons while printing and shows them again afterwards.
    ''' </summary>
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents bntSearch As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Combines opening and in-period figures into one balance. The result is capital + capital
    ''' interest + sales opening + (FX sales opening − FX sales payments and receipts) − (purchase
    ''' opening + (FX purchase opening − FX purchase payments and receipts)). Example: capital 1000,
    ''' capint 200, debcomm 300, FX sales 500 less 100+50+50, opstock 250, FX purchases 400 less
    ''' 100+50+0 gives 1000+200+300+300−(250+250) = 1300.
    ''' </summary>
    Function fetchopeningbalance() As Double
        Dim da As SqlCommand
        Dim dr As SqlDataReader
        Dim capital As Double
        Dim debcomm As Double

        'OPENING STOCK 
        Dim opstock As Double
        ' Opening purchase-account balances, meaning rows with sstatus 1 and status 0. They are
        ' subtracted in the final formula. The reader must be closed before the next ExecuteReader
        ' runs on the same connection.
        da = New SqlCommand("Select sum(actualamt) from purchaseAccounts where sstatus=1 and status=0", con.dupcon)
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                opstock = dr.Item(0)
            End If
        End While
        dr.Close()
        debcomm = 0
        Dim da1 As SqlCommand
        Dim dr1 As SqlDataReader
        ' Opening sales-account balances are added directly to the result.
        da1 = New SqlCommand("Select sum(actualamt) from salesAccounts where sstatus=1 and status=0", con.dupcon)
        dr1 = da1.ExecuteReader
        While dr1.Read
            If IsDBNull(dr1.Item(0)) = False Then
                debcomm = dr1.Item(0)
            End If
        End While
        dr1.Close()
        'CAPITAL

        capital = 0
        Dim da5 As SqlCommand
        Dim dr5 As SqlDataReader
        ' This query has no SUM, so when several status-0 rows exist, the loop keeps the amount of
        ' the last row read.
        da5 = New SqlCommand("select amount from cash where status=0", con.dupcon)
        dr5 = da5.ExecuteReader
        While dr5.Read
            If IsDBNull(dr5.Item(0)) = False Then
                capital = dr5.Item(0)
            End If
        End While
        dr5.Close()
        Dim da6 As SqlCommand
        Dim dr6 As SqlDataReader
        ' Opening bank balances (iamt) are added onto the cash amount, so capital holds cash plus
        ' all banks.
        da6 = New SqlCommand("select sum(iamt) from bankcreation where status=0", con.dupcon)
        dr6 = da6.ExecuteReader
        While dr6.Read
            If IsDBNull(dr6.Item(0)) = False Then
                capital = capital + dr6.Item(0)
            End If
        End While
        dr6.Close()

        'FX

        Dim opstock15 As Double
        Dim da15 As SqlCommand
        Dim dr15 As SqlDataReader
        ' FX purchase opening balance. The in-period FX purchase payments and receipts below are
        ' subtracted from it before it reduces the result.
        da15 = New SqlCommand("Select sum(actualamt) from fx_purchaseAccounts where sstatus=1 and status=0", con.dupcon)
        dr15 = da15.ExecuteReader
        While dr15.Read
            If IsDBNull(dr15.Item(0)) = False Then
                opstock15 = dr15.Item(0)
            End If
        End While
        dr15.Close()
        Dim debcomm15 As Double
        Dim da15sa As SqlCommand
        Dim dr15sa As SqlDataReader
        ' FX sales opening balance. The in-period FX sales payments and receipts below are netted
        ' against it.
        da15sa = New SqlCommand("Select sum(actualamt) from fx_salesAccounts where sstatus=1 and status=0", con.dupcon)
        dr15sa = da15sa.ExecuteReader
        While dr15sa.Read
            If IsDBNull(dr15sa.Item(0)) = False Then
                debcomm15 = dr15sa.Item(0)
            End If
        End While
        dr15sa.Close()

        'Payment TO Sales Accounts

        Dim PaymentTo As Double

        Dim da4 As SqlCommand
        Dim dr4 As SqlDataReader
        ' Amounts paid against FX sales accounts whose dop falls in the picker range.
        da4 = New SqlCommand("Select sum(paidamt) from fx_salesaccounts where  dop between @from and @to and status=0", con.dupcon)
        da4.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        ' The upper bound is midnight starting the day after the To date, so BETWEEN takes in
        ' every time on the To date. A row stamped exactly at that midnight is also included.
        da4.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        dr4 = da4.ExecuteReader
        While dr4.Read
            If IsDBNull(dr4.Item(0)) = False Then
                PaymentTo = dr4.Item(0)
            End If
        End While
        dr4.Close()


        'Receipt FROM SalesAccounts

        Dim da22 As SqlCommand
        ' Credits on acc_type 1 from cheques that are both checked and cleared (checkstate and
        ' chequestatus 1), dated within the range.
        da22 = New SqlCommand("SELECT        SUM(amount) AS credit" & _
" FROM    BANK_DETAILS " & _
"WHERE        (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Credit') AND (acc_type = 1) AND (pdate BETWEEN @from AND @to)", con.dupcon)
        da22.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da22.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)

        Dim rcpt As Double
        Dim dr22ss As SqlDataReader
        dr22ss = da22.ExecuteReader
        While dr22ss.Read
            If IsDBNull(dr22ss.Item(0)) = False Then
                rcpt = dr22ss.Item(0)
            End If
        End While
        dr22ss.Close()


        'Cash Receipt FROM SalesAccounts
        Dim da27 As SqlCommand
        ' Cash credits are told apart from cheques by chequestatus 0 and the literal chno 'nill'.
        da27 = New SqlCommand("SELECT        SUM(amount) AS credit" & _
" FROM    BANK_DETAILS " & _
"WHERE        (status = 0) AND (amount <> 0) AND  (chequestatus = 0) AND (amounttype = 'Credit') AND (acc_type = 1) and chno='nill' AND (pdate BETWEEN @from AND @to)", con.dupcon)
        da27.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da27.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)

        Dim rcptCash As Double
        Dim dr27ss As SqlDataReader
        dr27ss = da27.ExecuteReader
        While dr27ss.Read
            If IsDBNull(dr27ss.Item(0)) = False Then
                rcptCash = dr27ss.Item(0)
            End If
        End While
        dr27ss.Close()

        'Payment TO PurchaseAccounts

        Dim PaymentToP As Double

        Dim da4p As SqlCommand
        Dim dr4p As SqlDataReader
        ' Amounts paid against FX purchase accounts in the range. Together with the two debit
        ' queries below, this reduces opstock15.
        da4p = New SqlCommand("Select sum(paidamt) from fx_purchaseAccounts where  dop between @from and @to and status=0", con.dupcon)
        da4p.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da4p.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        dr4p = da4p.ExecuteReader
        While dr4p.Read
            If IsDBNull(dr4p.Item(0)) = False Then
                PaymentToP = dr4p.Item(0)
            End If
        End While
        dr4p.Close()

        'Receipt FROM PurchaseAccounts

        Dim da22P As SqlCommand
        ' Same cleared-cheque filter as the receipt query above, but for Debit entries on acc_type
        ' 1.
        da22P = New SqlCommand("SELECT SUM(amount) AS credit" & _
" FROM    BANK_DETAILS " & _
"WHERE        (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Debit') AND (acc_type = 1) AND (pdate BETWEEN @from AND @to)", con.dupcon)
        da22P.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da22P.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim rcptP As Double
        Dim dr22ssP As SqlDataReader
        dr22ssP = da22P.ExecuteReader
        While dr22ssP.Read
            If IsDBNull(dr22ssP.Item(0)) = False Then
                rcptP = dr22ssP.Item(0)
            End If
        End While
        dr22ssP.Close()

        'Receipt FROM PurchaseAccounts CASH

        Dim da22PC As SqlCommand
        ' Cash debits, identified by chequestatus 0 and chno 'nill', mirroring the cash-credit
        ' query.
        da22PC = New SqlCommand("SELECT        SUM(amount) AS credit" & _
" FROM    BANK_DETAILS " & _
"WHERE        (status = 0) AND (amount <> 0) AND  (chequestatus = 0) AND (amounttype = 'Debit') AND (acc_type = 1) and chno='nill' AND (pdate BETWEEN @from AND @to)", con.dupcon)
        da22PC.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da22PC.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        Dim rcptPC As Double
        Dim dr22ssPC As SqlDataReader
        dr22ssPC = da22PC.ExecuteReader
        While dr22ssPC.Read
            If IsDBNull(dr22ssPC.Item(0)) = False Then
                rcptPC = dr22ssPC.Item(0)
            End If
        End While
        dr22ssPC.Close()

        'CAPITAL INTEREST

        Dim da17 As SqlCommand
        Dim dr17 As SqlDataReader

        Dim capint As Double
        ' Sums every capital row typed 'OP' without any date filter, so this figure does not
        ' depend on the pickers.
        da17 = New SqlCommand("SELECT        SUM(capital_amt) AS credit" & _
" FROM    fx_capital " & _
"WHERE typ='OP'", con.dupcon)

        da17.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.AddDays(1)
        dr17 = da17.ExecuteReader
        While dr17.Read
            If IsDBNull(dr17.Item(0)) = False Then
                capint = dr17.Item(0)
            End If
        End While
        dr17.Close()

        'STOCK 

        Dim stockins As Double

        ' Parentheses matter here: each FX opening is netted against its payments and receipts
        ' before it is added (sales) or subtracted (purchases).
        stockins = capital + capint + debcomm + (debcomm15 - (PaymentTo + rcpt + rcptCash)) - (opstock + (opstock15 - (PaymentToP + rcptP + rcptPC)))

        Return stockins
    End Function



    Function fetchPuchaseExTax() As Double
        Dim da As SqlCommand
        Dim dr As SqlDataReader
        Dim ex As Double
        ' Total of the two cess columns on purchase bills in the range; NULL becomes 0.
        da = New SqlCommand("Select sum(ed_cess+hed_cess) from purchasemaster where  status=0 and dop between @from and @to", con.dupcon)

        da.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        ' Unlike the AddDays(1) bounds elsewhere, this bound is the picker's text, so the range
        ' ends at whatever time that text converts to.
        da.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                ex = dr.Item(0)
            End If
        End While
        dr.Close()
        Return ex
    End Function

    ''' <summary>
    ''' Gives the opening balance as one row per party, with columns part1 and amount. Purchase
    ''' dealers (plain and FX) are negated; sales customers, cash, banks and 'OP' capital are
    ''' positive. These are the opening components that fetchopeningbalance sums, without its
    ''' in-period payments.
    ''' </summary>
    Private Function FetchOpeningBalDetailed() As DataTable
        Dim da1 As SqlDataAdapter
        Dim opdt As New DataTable
        ' UNION ALL keeps duplicate rows. A name appearing in several sources, such as a dealer in
        ' both purchase tables, therefore yields several rows rather than one combined row.
        da1 = New SqlDataAdapter("SELECT Dealer AS part1, - SUM(ActualAmt) AS amount FROM PURCHASEACCOUNTS WHERE (sstatus = 1) AND (status = 0) GROUP BY Dealer UNION ALL SELECT Customer AS part1, SUM(ActualAmt) AS amount FROM SALESACCOUNTS WHERE (sstatus = 1) AND (status = 0) GROUP BY Customer UNION ALL SELECT 'Cash' AS part1, amount FROM CASH WHERE (status = 0) UNION ALL SELECT bname AS part1, iamt AS amount FROM BANKCREATION WHERE (status = 0) UNION ALL SELECT BUSINESS_MAN AS part1, CAPITAL_AMT AS amount FROM FX_CAPITAL WHERE (TYP = 'OP') UNION ALL SELECT DEALER AS part1, - SUM(ACTUALAMT) AS amount FROM FX_PURCHASEACCOUNTS WHERE (SSTATUS = 1) AND (STATUS = 0) GROUP BY DEALER UNION ALL SELECT CUSTOMER AS part1, SUM(ACTUALAMT) AS amount FROM FX_SALESACCOUNTS WHERE (SSTATUS = 1) AND (STATUS = 0) GROUP BY CUSTOMER ", con.dupcon)
        da1.Fill(opdt)
        Return opdt
    End Function
    Function fetchsalesCheck() As Double
        Dim da As SqlCommand
        Dim dr As SqlDataReader
        Dim fr As Double = 0
        ' Cleared, uncancelled cheques with Type 0, acc_type 0, a positive amount and state
        ' 'false', dated within the range. NULL becomes 0.
        da = New SqlCommand("select Sum(amount) from bank_details   where status=0 and chequestatus=1 and Type=0 and  amount>0 and checkstate=1 and cancelstate=0  and state='false' and pdate between @from and @to and acc_type=0", con.dupcon)

        da.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                fr = dr.Item(0)
            End If
        End While
        dr.Close()


        Return fr
    End Function

    Function fetchPurchaseCheck() As Double
        Dim da As SqlCommand
        Dim dr As SqlDataReader
        Dim fr As Double = 0
        ' Same cheque filter as fetchsalesCheck but with Type 1, and with no acc_type or state
        ' condition.
        da = New SqlCommand("select sum(amount) from bank_details   where status=0 and chequestatus=1 and Type=1 and  amount>0 and checkstate=1 and cancelstate=0 " & _
                          "and pdate between @from and @to", con.dupcon)

        da.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                fr = dr.Item(0)
            End If
        End While
        dr.Close()

        Return fr
    End Function


    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hiding the buttons before Print keeps them out of whatever PrintDocument1's page handler
        ' draws. If Print throws, the lines that show the buttons again never run.
        btnPrint.Visible = False
        bntSearch.Visible = False
        Button1.Visible = False
        PrintDocument1.Print()
        btnPrint.Visible = True
        bntSearch.Visible = True
        Button1.Visible = True
    End Sub
    Function fetchPurchaseFreight() As Double
        Dim da As SqlCommand
        Dim dr As SqlDataReader

        Dim da1 As SqlCommand
        Dim dr1 As SqlDataReader

        Dim fr As Double = 0
        ' Purchase-bill freight in the range, reduced below by debit-note freight.
        da = New SqlCommand("Select sum(fright) from purchasemaster where  status=0 and dop between @from and @to", con.dupcon)

        da.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        ' This is the only method here that opens con.dupcon when it is closed. Any reader method
        ' called after it finds the connection open.
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                fr = dr.Item(0)
            End If
        End While
        dr.Close()

        'Debit Note Freight
        Dim del As Double = 0
        ' Freight on debit notes in the same range. Example: bill freight 500 and debit-note
        ' freight 120 give a net of 380.
        da1 = New SqlCommand("Select sum(fright) from debitnote_header where  status=0 and dop between @from and @to", con.dupcon)

        da1.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da1.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr1 = da1.ExecuteReader
        While dr1.Read
            If IsDBNull(dr1.Item(0)) = False Then
                del = dr1.Item(0)
            End If
        End While
        dr1.Close()
        Return fr - del
    End Function
    Function fetchSalesFreight() As Double
        Dim da As SqlCommand
        Dim dr As SqlDataReader
        Dim da1 As SqlCommand
        Dim dr1 As SqlDataReader
        Dim fr As Double = 0
        ' Sales-bill freight by billdate, reduced by credit-note freight dated by crndate in the
        ' same range.
        da = New SqlCommand("Select sum(fright) from salesmaster where    status=0 and billdate between @from and @to", con.dupcon)

        da.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                fr = dr.Item(0)
            End If
        End While
        dr.Close()

        'Credit Note Freight
        Dim del As Double = 0
        da1 = New SqlCommand("Select sum(fright) from creditnote_header where    status=0 and crndate between @from and @to", con.dupcon)

        da1.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da1.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        dr1 = da1.ExecuteReader
        While dr1.Read
            If IsDBNull(dr1.Item(0)) = False Then
                del = dr1.Item(0)
            End If
        End While
        dr1.Close()
        Return fr - del
    End Function
    ''' <summary>
    ''' Total capital interest in the range for one transaction type. A Nothing Trn_Type is sent as
    ''' an empty string, so it matches only rows whose trn_type is empty.
    ''' </summary>
    Function fetchInterestOnCapital(ByVal Trn_Type As String) As Double
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim Bal As Double
        da = New SqlDataAdapter("SELECT SUM(amount) AS amt FROM  fx_capital_interest WHERe (inc_date BETWEEN @from AND @to) and trn_type=@trn_type ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.SelectCommand.Parameters.AddWithValue("@trn_type", If(Trn_Type, ""))
        da.Fill(dt)
        ' An aggregate without GROUP BY returns one row, and the NULL check turns an empty range
        ' into 0.
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                Bal = dt.Rows(0).Item(0)
            End If
        End If
        Return Bal
    End Function
    ''' <summary>
    ''' Same filter as fetchInterestOnCapital but grouped by BUSINESS_MAN. The table is empty when
    ''' nothing matches.
    ''' </summary>
    Function fetchInterestOnCapitalDet(ByVal Trn_Type As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlDataAdapter("SELECT  BUSINESS_MAN," & _
       " SUM(amount) AS amt FROM  fx_capital_interest WHERe (inc_date BETWEEN @from AND @to) and trn_type=@trn_type  group by  BUSINESS_MAN", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.SelectCommand.Parameters.AddWithValue("@trn_type", If(Trn_Type, ""))
        da.Fill(dt)

        Return dt
    End Function
    Function fetchFixedAsset() As Double
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim Bal As Double
        ' Values FX stock as qty times p_price over all status-0 rows. The query text uses no
        ' date, so the result ignores the pickers.
        da = New SqlDataAdapter("select  sum(qty*p_price)  from fx_stockreport  where  status=0  ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                Bal = dt.Rows(0).Item(0)
            End If
        End If
        Return Bal
    End Function
    ''' <summary>
    ''' Returns only the second column, the value sum(os*p_price). The quantity sum is fetched but
    ''' not used.
    ''' </summary>
    Private Function FxFetchOp() As Double
        Dim dao As SqlDataAdapter = New SqlDataAdapter("select sum(os), sum(os*p_price) from fx_stockreport where status=0 ", con.dupcon)
        Dim dtbo As New DataTable
        dao.Fill(dtbo)

        ' The aggregate always yields one row, so Rows(0) exists; NULL (no stock rows) becomes 0.
        Return IIf(Not IsDBNull(dtbo.Rows(0).Item(1)), dtbo.Rows(0).Item(1), 0)
    End Function
    Private Function FxFetchOpDet() As DataTable
        ' Per-item opening quantity and value from fx_stockreport. FxFetchOpDetailed runs the
        ' identical query.
        Dim dao As SqlDataAdapter = New SqlDataAdapter("select item, sum(os), sum(os*p_price) from fx_stockreport where status=0 group by item ", con.dupcon)
        Dim dtbo As New DataTable
        dao.Fill(dtbo)

        Return dtbo
    End Function

    Private Function FxFetchOpDetailed() As DataTable
        Dim dao As SqlDataAdapter = New SqlDataAdapter("select item, sum(os), sum(os*p_price) from fx_stockreport where status=0 group by item ", con.dupcon)
        Dim dtbo As New DataTable
        dao.Fill(dtbo)

        Return dtbo
    End Function

    Private Function FetchPurch() As Double
        ' Sum of FX purchase header net amounts with pdate in the range; 0 when there are none.
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT  SUM(h.netamount) AS Expr2" & _
  " FROM  fx_Purch_header AS h where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dtbo As New DataTable
        da.Fill(dtbo)
        Dim pur As Double
        If dtbo.Rows.Count > 0 Then
            pur = IIf(Not IsDBNull(dtbo.Rows(0).Item(0)), dtbo.Rows(0).Item(0), 0)
        End If
        Return pur
    End Function
    Private Function FetchPurchDet() As DataTable
        ' One row per FX purchase header (pno and net amount) in the range, with no grouping.
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT pno,(h.netamount) AS Expr2" & _
  " FROM  fx_Purch_header AS h where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dtbo As New DataTable
        da.Fill(dtbo)
        Return dtbo

    End Function


    Private Function FxFetchSales() As Double
        ' Sum of FX sales header net amounts with pdate in the range; 0 when there are none.
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT SUM(h.netamount) AS Expr2 " & _
  "FROM fx_sales_header AS h where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dtbo As New DataTable
        da.Fill(dtbo)
        Dim sal As Double
        If dtbo.Rows.Count > 0 Then
            sal = IIf(Not IsDBNull(dtbo.Rows(0).Item(0)), dtbo.Rows(0).Item(0), 0)
        End If
        Return sal
    End Function
    Private Function FxFetchSalesDet() As DataTable
        ' Net amounts come back negated, so FX sales show as negative values in this detail table,
        ' while FxFetchSales returns them positive.
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT pno, -(h.netamount) AS Expr2 " & _
  "FROM fx_sales_header AS h where pdate between @from and @to ", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim dtbo As New DataTable
        da.Fill(dtbo)

        Return dtbo
    End Function
    Function fetchPartnersPayment() As Double
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim Bal As Double
        ' Sum of partner payment values whose d_date falls in the range; 0 when there are none.
        da = New SqlDataAdapter("SELECT  SUM(d_value) AS amt FROM  fx_payment WHERe (d_date BETWEEN @from AND @to)", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            Bal = IIf(Not IsDBNull(dt.Rows(0).Item(0)), dt.Rows(0).Item(0), 0)
        End If
        Return Bal
    End Function
    Private Function ManuFact() As Double
        Dim Bal As Double

        Dim da As SqlCommand
        Dim dr As SqlDataReader
        ' Values manufactured stock: stock rows are matched to products on ItemCode and on
        ' batchcode equal to the product ID. Putting status = 0 in the inner join condition
        ' filters the same way a WHERE clause would.
        da = New SqlCommand("SELECT SUM(s.qty * s.p_price) AS  mstock FROM  STOCKREPORT AS s INNER JOIN MANUFACTURING_PRODUCT AS m ON s.ItemCode = m.ItemCode AND s.batchcode = m.ID AND s.status = 0 ", con.dupcon)
        dr = da.ExecuteReader
        While dr.Read
            If IsDBNull(dr.Item(0)) = False Then
                Bal = dr.Item(0)
            End If
        End While
        dr.Close()
        Return Bal
    End Function

    Function FetchAdvance() As Double

        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim debit As Double

        ' Sum of advances on purchase order headers dated within the range; 0 when there are none.
        da = New SqlDataAdapter("SELECT SUM(advance) AS credit FROM Purch_Order_Header where (pdate BETWEEN @sdate AND @edate) ", con.dupcon)

        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        ' If the To picker shows day D, @edate is midnight starting D+1, so orders at any time on
        ' D are counted.
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0).Item(0)) = False Then
                debit = dt.Rows(0).Item(0)
            End If
        End If

        Return debit
    End Function

End Class

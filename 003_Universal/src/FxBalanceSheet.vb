' Builds the figures behind a balance sheet for the period chosen in the two date pickers, through
' functions that each run one or more aggregate SQL queries and return a total or a table. Every
' query uses the same pattern: it gets a connection from con.dupcon(), binds the picker dates as
' parameters, reads the single SUM row, and treats a NULL result as zero. Some functions net one
' query against another, such as sales tax less credit-note tax or sold stock less credit-note
' stock. The opening-stock functions ignore the dates and match batch codes and vendors against an
' OP marker instead. The functions share no state except the connection helper and the two
' pickers, so they can be called in any order.
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class FxBalanceSheet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared source of connections: every query in this class gets its connection from
    ''' con.dupcon() rather than holding one itself.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Upper bound of the reporting period; FetchReceipt5 reads its Value and adds a day, while
    ''' every other function sends its Text.
    ''' </summary>
    Friend WithEvents dtpTodate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Lower bound of the reporting period; every function sends its Text, and the string is
    ''' converted to a date when the command runs.
    ''' </summary>
    Friend WithEvents dtpFromdate As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Adds up seven separate receipt totals for the period and returns their sum; any total whose
    ''' query finds no rows adds zero, because its variable keeps the Double default.
    ''' </summary>
    Public Function FetchReceipt5() As Double
        Dim amount, Val1, Val2, Val3, Val4, Val5, Val6, Val7 As Double
        Dim dtb_byAccount As New DataTable()

        ' The inner UNION ALL gathers paid sales amounts, bank credits whose cheque state and
        ' status are both 1, and bank credits whose Chno is 'nill', each grouped by date and
        ' party; the date filter is applied to the combined rows before the outer SUM.
        Dim da_byAccount As New SqlDataAdapter("SELECT  sum(credit) fROM (SELECT DOP AS vdate, Customer AS part, SUM(PaidAmt) AS credit FROM fx_salesaccounts WHERE  (status = 0) AND (PaidAmt > 0) GROUP BY DOP, Customer  UNION ALL  SELECT pdate AS vdate, purpose AS part, SUM(amount) AS credit FROM  BANK_DETAILS  WHERE (status = 0) AND (amount <> 0) AND (checkstate = 1) AND (chequestatus = 1) AND (amounttype = 'Credit') AND (acc_type = 1)  GROUP BY pdate, purpose UNION ALL SELECT  pdate AS vdate, purpose AS part, SUM(amount) AS credit  FROM BANK_DETAILS WHERE (status = 0) AND (amount <> 0) AND (amounttype = 'Credit') AND  (Chno = 'nill') AND (acc_type = 1) GROUP BY pdate, purpose) AS t WHERE (vdate BETWEEN @sdate AND @edate)", con.dupcon())
        da_byAccount.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        ' Adding one day to the date part makes BETWEEN reach the next midnight, so rows stamped
        ' at any time on the to-date are included; for example, a to-date of 31 March gives an
        ' upper bound of 1 April 00:00.
        da_byAccount.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da_byAccount.Fill(dtb_byAccount)

        ' SUM with no GROUP BY returns one row even when nothing matches, but its value is then
        ' NULL, so the IsDBNull check is what keeps Val1 at zero.
        If dtb_byAccount.Rows.Count > 0 Then
            If Not IsDBNull(dtb_byAccount.Rows(0).Item(0)) Then
                Val1 = dtb_byAccount.Rows(0).Item(0)
            End If
        End If

        Dim dtb As New DataTable()
        ' Val2 is the paid amount of payments whose mode is not 'Both'; Val3 to Val4 add the camt
        ' column of the same kind of payments under cheque and cash conditions.
        Dim da As New SqlDataAdapter("Select sum(paidamt) from payment where pdate between @from and @to and status=0 and paidamt>0  and mode<>'Both'  ", con.dupcon())
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da.Fill(dtb)

        If dtb.Rows.Count > 0 Then
            If Not IsDBNull(dtb.Rows(0).Item(0)) Then
                Val2 = dtb.Rows(0).Item(0)
            End If
        End If

        Dim dtb4 As New DataTable()
        ' Camt is counted here only when both checkstate and chequestatus are 1.
        Dim da4 As New SqlDataAdapter("Select  sum(camt) from payment where pdate between @from and @to and status=0 and checkstate=1 and chequestatus=1 and camt>0 and mode<>'Both' ", con.dupcon())
        da4.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da4.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da4.Fill(dtb4)

        If dtb4.Rows.Count > 0 Then
            If Not IsDBNull(dtb4.Rows(0).Item(0)) Then
                Val3 = dtb4.Rows(0).Item(0)
            End If
        End If

        Dim dtb1 As New DataTable()
        ' Camt is counted here only when cashstate is 1, with no cheque condition.
        Dim da1 As New SqlDataAdapter("Select sum(camt) from payment where pdate between @from and @to and status=0 and cashstate=1 and camt>0 and mode<>'Both'   ", con.dupcon())
        da1.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da1.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da1.Fill(dtb1)

        If dtb1.Rows.Count > 0 Then
            If Not IsDBNull(dtb1.Rows(0).Item(0)) Then
                Val4 = dtb1.Rows(0).Item(0)
            End If
        End If

        Dim dtb5 As New DataTable()
        ' From here on, the three queries repeat the split for payments whose mode is exactly
        ' 'Both'; this query takes their paidamt with no further condition.
        Dim da5 As New SqlDataAdapter("Select sum(paidamt) from payment where pdate between @from and @to and status=0 and mode='Both'   ", con.dupcon())
        da5.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da5.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da5.Fill(dtb5)

        If dtb5.Rows.Count > 0 Then
            If Not IsDBNull(dtb5.Rows(0).Item(0)) Then
                Val5 = dtb5.Rows(0).Item(0)
            End If
        End If

        Dim dtb6 As New DataTable()
        ' Unlike Val3, this one has no checkstate or camt > 0 test, only chequestatus = 1.
        Dim da6 As New SqlDataAdapter("Select sum(camt) from payment where pdate between @from and @to and status=0 and mode='Both' and chequestatus=1   ", con.dupcon())
        da6.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da6.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da6.Fill(dtb6)

        If dtb6.Rows.Count > 0 Then
            If Not IsDBNull(dtb6.Rows(0).Item(0)) Then
                Val6 = dtb6.Rows(0).Item(0)
            End If
        End If

        Dim dtb7 As New DataTable()
        ' Same cash condition as Val4, restricted to mode 'Both'.
        Dim da7 As New SqlDataAdapter("Select sum(camt) from payment where pdate between @from and @to and status=0 and cashstate=1 and camt>0 and mode='Both'   ", con.dupcon())
        da7.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        da7.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Value.Date.AddDays(1)
        da7.Fill(dtb7)

        If dtb7.Rows.Count > 0 Then
            If Not IsDBNull(dtb7.Rows(0).Item(0)) Then
                Val7 = dtb7.Rows(0).Item(0)
            End If
        End If

        ' Plain addition of the seven parts; for example, 1000 + 500 + 200 + 0 + 300 + 50 + 25
        ' gives 2075.
        amount = Val1 + Val2 + Val3 + Val4 + Val5 + Val6 + Val7
        Return amount

    End Function

    ''' <summary>
    ''' Total of fx_baddebts amounts dated inside the period, or zero when none match.
    ''' </summary>
    Public Function fetchBadDebts() As Double

        Dim Val1 As Double = 0
        Dim cmd As New SqlCommand("SELECT SUM(amount) AS amt FROM  fx_baddebts where (d_date BETWEEN @from AND @to)", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        ' Here the to-date goes in as the picker text without the extra day that FetchReceipt5
        ' adds, so the inclusive BETWEEN ends at whatever time the text converts to.
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd1 As SqlDataReader = cmd.ExecuteReader

        ' The aggregate yields a single row, so the loop runs once and only assigns when the sum
        ' is not NULL.
        While rd1.Read
            If Not IsDBNull(rd1(0)) Then
                Val1 = rd1(0)
            End If
        End While
        rd1.Close()

        Return Val1
    End Function

    ''' <summary>
    ''' Returns the net of fx_profitloss for the period: the sum of PROFIT amounts minus the sum of
    ''' absolute LOSS amounts. For example, PROFIT rows of 300 and 200 with LOSS rows of -120 and 30
    ''' give 500 - 150 = 350. When one side has no rows, its SUM is NULL, that row's difference is
    ''' NULL, and the outer SUM skips it, so the result is just the other side.
    ''' </summary>
    Public Function fetchDepreciation() As Double
        Dim Val As Double = 0
        Dim cmd4 As New SqlCommand("select sum(p-l) from (SELECT  SUM(amt) as p,0 as l  FROM  fx_profitloss where (e_date BETWEEN @from AND @to) and [type]='PROFIT' union all SELECT 0 as p, SUM(abs(amt)) as l  FROM  fx_profitloss where (e_date BETWEEN @from AND @to) and [type]='LOSS') as t", con.dupcon)
        cmd4.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd4.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd4 As SqlDataReader = cmd4.ExecuteReader
        While rd4.Read
            If Not IsDBNull(rd4(0)) Then
                Val = rd4(0)
            End If
        End While
        rd4.Close()

        Return Val
    End Function

    ''' <summary>
    ''' Total of d_amt in fx_depreciation dated inside the period, or zero.
    ''' </summary>
    Public Function fetchDpnVal() As Double
        Dim Val As Double = 0
        Dim cmd4 As New SqlCommand("select sum(d_amt) from  fx_depreciation where (d_date BETWEEN @from AND @to)", con.dupcon)
        cmd4.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd4.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd4 As SqlDataReader = cmd4.ExecuteReader
        While rd4.Read
            If Not IsDBNull(rd4(0)) Then
                Val = rd4(0)
            End If
        End While
        rd4.Close()

        Return Val
    End Function

    ''' <summary>
    ''' Sums d_value of fx_Drawings in the period whose cash_good column equals Trn_type.
    ''' </summary>
    Public Function fetchDrawings(ByVal Trn_type As String) As Double

        Dim Val As Double = 0
        Dim cmd4 As New SqlCommand("SELECT SUM(d_value) AS amt FROM  fx_Drawings WHERe (cash_good = @cash_good) AND (d_date BETWEEN @from AND @to)", con.dupcon)
        ' A Nothing argument is replaced so the parameter always carries a string value; rows then
        ' match only on that exact text.
        cmd4.Parameters.Add("@cash_good", SqlDbType.VarChar).Value = If(Trn_type, "")
        cmd4.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd4.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd4 As SqlDataReader = cmd4.ExecuteReader
        While rd4.Read
            If Not IsDBNull(rd4(0)) Then
                Val = rd4(0)
            End If
        End While
        rd4.Close()

        Return Val
    End Function

    ''' <summary>
    ''' Same filter as fetchDrawings, but returns one row per BUSINESMAN with that person's summed
    ''' amt; the rows add up to the fetchDrawings total for the same Trn_type.
    ''' </summary>
    Public Function fetchDrawingsDetailed(ByVal Trn_type As String) As DataTable

        Dim dt_inv1 As New DataTable
        Dim da_inv1 As New SqlDataAdapter("SELECT  BUSINESMAN, SUM(d_value) AS amt FROM  fx_Drawings WHERe (cash_good = @cash_good) AND (d_date BETWEEN @from AND @to) group by  BUSINESMAN", con.dupcon)
        da_inv1.SelectCommand.Parameters.Add("@cash_good", SqlDbType.VarChar).Value = If(Trn_type, "")
        da_inv1.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        da_inv1.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        da_inv1.Fill(dt_inv1)

        Return dt_inv1
    End Function

    ''' <summary>
    ''' Returns the purchase-price value of stock sold in the period less the value of stock
    ''' returned on credit notes in the same period.
    ''' </summary>
    Public Function fetchSaledStockvalue() As Double
        Dim svaal As Double
        ' Each sales line is priced by joining the stockreport row with the same batch code,
        ' company, subcategory and item and multiplying the sold qty by its p_price.
        Dim cmd As New SqlCommand("Select sum(a.qty*b.p_price)from salesdetails a,stockreport b where   a.bcode =b.batchcode and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.item=b.item and b.status=0 and a.sop between @from and @to ", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd2 As SqlDataReader = cmd.ExecuteReader
        While rd2.Read
            If Not IsDBNull(rd2(0)) Then
                svaal = rd2(0)
            End If
        End While
        rd2.Close()

        'Calculatig credit note total stock
        Dim cstock As Double
        ' Same valuation applied to credit-note lines, filtered on their own sop date.
        Dim cmd2 As New SqlCommand("Select sum(a.qty*b.p_price)from creditnote_details a,stockreport b where   a.bcode =b.batchcode and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.item=b.item and b.status=0 and a.sop between @from and @to ", con.dupcon)
        cmd2.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd2.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd3 As SqlDataReader = cmd2.ExecuteReader

        While rd3.Read
            If Not IsDBNull(rd3(0)) Then
                cstock = rd3(0)
            End If
        End While
        rd3.Close()

        ' For example, 10 sold at p_price 5 (50) less 2 returned at 5 (10) gives 40; with no
        ' credit notes, cstock stays 0 and the sales value is returned unchanged.
        Return svaal - cstock

    End Function

    ''' <summary>
    ''' Adds capital-interest rows of type ADD to all fx_payment d_value in the period; both parts
    ''' default to zero when their sum is NULL.
    ''' </summary>
    Private Function FetchCapitalDebit() As Double
        Dim Val1 As Double
        Dim Val2 As Double
        Dim cmd As New SqlCommand("Select sum(amount) from fx_capital_interest where inc_date between @from and @to and trn_type='ADD'  ", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim rd As SqlDataReader = cmd.ExecuteReader()
        While rd.Read()
            If Not IsDBNull(rd(0)) Then
                Val1 = rd(0)
            End If
        End While
        rd.Close()

        ' This query has no type or status filter, so every fx_payment row dated in the period
        ' counts.
        Dim cmd3 As New SqlCommand("Select sum(d_value) from fx_payment where d_date between @from and @to ", con.dupcon)
        cmd3.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd3.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim rd3 As SqlDataReader = cmd3.ExecuteReader()
        While rd3.Read()
            If Not IsDBNull(rd3(0)) Then
                Val2 = rd3(0)
            End If
        End While
        rd3.Close()

        Return Val1 + Val2
    End Function

    ''' <summary>
    ''' Counterpart of FetchCapitalDebit that sums only capital-interest rows of type LESS, with no
    ''' fx_payment part.
    ''' </summary>
    Public Function fetchCapitalCredit() As Double
        Dim Val1 As Double

        Dim cmd As New SqlCommand("Select sum(amount) from fx_capital_interest where inc_date between @from and @to  and trn_type='LESS' ", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim
        Dim rd As SqlDataReader = cmd.ExecuteReader()
        While rd.Read()
            If Not IsDBNull(rd(0)) Then
                Val1 = rd(0)
            End If
        End While
        rd.Close()

        Return Val1
    End Function

    ''' <summary>
    ''' Total discount on salesmaster bills with status 0 dated inside the period.
    ''' </summary>
    Public Function fetchsalesDiscount() As Double
        Dim Val As Double = 0
        Dim cmd As New SqlCommand("Select sum(discount) from salesmaster where billdate between @from and @to and status=0", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd1 As SqlDataReader = cmd.ExecuteReader
        While rd1.Read
            If Not IsDBNull(rd1(0)) Then
                Val = rd1(0)
            End If
        End While
        rd1.Close()
        Return Val
    End Function

    ''' <summary>
    ''' Total AMC amount for records with status 0 whose fromdate falls inside the period.
    ''' </summary>
    Public Function fetchAmc() As Double

        Dim Val As Double = 0
        ' Only the record's start date is tested, so a contract is counted entirely in the period
        ' in which it begins.
        Dim cmd3 As New SqlCommand("Select sum(amcamount) from amcrecord where fromdate between @from and @to and status=0", con.dupcon)
        cmd3.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd3.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd34 As SqlDataReader = cmd3.ExecuteReader
        While rd34.Read
            If Not IsDBNull(rd34(0)) Then
                Val = rd34(0)
            End If
        End While
        rd34.Close()
        Return Val

    End Function
    ''' <summary>
    ''' Total service charge from service_details rows with status 0 dated inside the period.
    ''' </summary>
    Public Function fetchService() As Double

        Dim Val As Double = 0
        Dim cmd3 As New SqlCommand("Select sum(totalamt) from service_details where service_date between @from and @to and status=0", con.dupcon)
        cmd3.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd3.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd34 As SqlDataReader = cmd3.ExecuteReader
        While rd34.Read
            If Not IsDBNull(rd34(0)) Then
                Val = rd34(0)
            End If
        End While
        rd34.Close()
        Return Val

    End Function

    ''' <summary>
    ''' Total cess on salesmaster bills with status 0 in the period; unlike fetchsalestax, credit
    ''' notes are not deducted.
    ''' </summary>
    Public Function fetch_cess() As Double
        Dim Val As Double = 0
        Dim cmd3 As New SqlCommand("Select sum(cessamt) from salesmaster where status=0 and billdate between @from and @to", con.dupcon)
        cmd3.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd3.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd34 As SqlDataReader = cmd3.ExecuteReader
        While rd34.Read
            If Not IsDBNull(rd34(0)) Then
                Val = rd34(0)
            End If
        End While
        rd34.Close()
        Return Val
    End Function
    ''' <summary>
    ''' Returns output tax for the period: salesmaster tax less the tax on credit notes dated in the
    ''' same range.
    ''' </summary>
    Public Function fetchsalestax() As Double


        Dim sval As Double = 0
        Dim cmd As New SqlCommand("Select sum(taxAmt) from salesmaster where status=0 and billdate between @from and @to", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd As SqlDataReader = cmd.ExecuteReader

        While rd.Read
            If Not IsDBNull(rd(0)) Then
                sval = rd(0)
            End If
        End While
        rd.Close()

        'Calculatig Credit note sales tax
        Dim cstock As Double = 0
        Dim cmd2 As New SqlCommand("Select sum(taxAmt) from creditnote_header where status=0 and billdate between @from and @to", con.dupcon)
        cmd2.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd2.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd2 As SqlDataReader = cmd2.ExecuteReader

        While rd2.Read
            If Not IsDBNull(rd2(0)) Then
                cstock = rd2(0)
            End If
        End While
        rd2.Close()

        ' For example, 1800 of sales tax less 180 of credit-note tax gives 1620.
        Return sval - cstock

    End Function

    ''' <summary>
    ''' Returns input tax for the period: purchasemaster tax less the tax on debit notes, both
    ''' matched on the dop date.
    ''' </summary>
    Public Function fetchPurchasetax() As Double
        Dim sval As Double = 0
        Dim cmd As New SqlCommand("Select sum(taxamt) from purchasemaster where  status=0 and dop between @from and @to", con.dupcon)
        cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd As SqlDataReader = cmd.ExecuteReader

        While rd.Read
            If Not IsDBNull(rd(0)) Then
                sval = rd(0)
            End If

        End While
        rd.Close()
        'Total Debit note
        Dim dstock As Double = 0
        Dim cmd3 As New SqlCommand("Select sum(taxamt) from debitnote_header where  status=0 and dop between @from and @to", con.dupcon)
        cmd3.Parameters.Add("@from", SqlDbType.DateTime).Value = dtpFromdate.Text.Trim()
        cmd3.Parameters.Add("@to", SqlDbType.DateTime).Value = dtpTodate.Text.Trim()
        Dim rd3 As SqlDataReader = cmd3.ExecuteReader
        While rd3.Read
            If Not IsDBNull(rd3(0)) Then
                dstock = rd3(0)
            End If
        End While
        rd3.Close()
        ' For example, 900 purchase tax less 90 debit-note tax gives 810; either part is zero when
        ' its query finds no rows.
        Return sval - dstock

    End Function

    ''' <summary>
    ''' Values opening stock without any date filter. It takes stockreport batches whose code ends
    ''' in OP, adds sales and stock transfers made from OP stock, and subtracts credit notes against
    ''' OP stock. Each value is qty times p_price.
    ''' </summary>
    Public Function fetchopstock() As Double
        Dim stock, stock1, stock2, stock3, stock4, stock5 As Double
        ' A LIKE pattern with a leading % matches batch codes ending in OP, not ones starting with
        ' it.
        Dim cmd As New SqlCommand("Select sum(qty*p_price) from stockreport where batchcode like @batchcode and status=0", con.dupcon)
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar).Value = "%OP"
        Dim rd1 As SqlDataReader = cmd.ExecuteReader

        ' The remaining commands are only prepared here; each is executed later, after the
        ' previous reader has been closed.
        Dim cmd2 As New SqlCommand("Select sum(a.qty*b.p_price) from salesdetails a,stockreport b where a.bcode =b.batchcode and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.item=b.item and b.status=0 and a.ventor='OP' ", con.dupcon)

        'Stock transfer OP 
        Dim cmd4 As New SqlCommand("Select sum(a.qty*b.p_price) from STOCKTRANSFERDETAILS a,stockreport b where a.bcode =b.batchcode and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.item=b.item and b.status=0 and a.bcode like '%OP'", con.dupcon)

        Dim cmd3 As New SqlCommand("Select sum(a.qty*b.p_price) from creditnote_details a,stockreport b where a.bcode =b.batchcode and a.status=0 and a.company=b.company and a.subcategory=b.subcategory and a.item=b.item and b.status=0 and a.ventor='OP' ", con.dupcon)

        'Calculating manufacture Product stock manufactured 
        Dim cmd5 As New SqlCommand("SELECT SUM(s.qty * s.p_price) AS  mstock FROM  STOCKREPORT AS s INNER JOIN MANUFACTURING_PRODUCT AS m ON s.ItemCode = m.ItemCode AND s.batchcode = m.ID AND s.qty > 0 AND s.status = 0", con.dupcon)

        ' Each reader is read and closed before the next ExecuteReader, so only one reader is open
        ' at a time.
        While rd1.Read
            If Not IsDBNull(rd1(0)) Then
                stock = rd1(0)
            End If
        End While
        rd1.Close()

        Dim rd2 As SqlDataReader = cmd2.ExecuteReader
        While rd2.Read
            If Not IsDBNull(rd2(0)) Then
                stock1 = rd2(0)
            End If
        End While
        rd2.Close()

        Dim rd4 As SqlDataReader = cmd4.ExecuteReader
        While rd4.Read
            If Not IsDBNull(rd4(0)) Then
                stock2 = rd4(0)
            End If
        End While
        rd4.Close()

        Dim rd3 As SqlDataReader = cmd3.ExecuteReader
        While rd3.Read
            If Not IsDBNull(rd3(0)) Then
                stock3 = rd3(0)
            End If
        End While
        rd3.Close()

        Dim rd5 As SqlDataReader = cmd5.ExecuteReader
        While rd5.Read
            If Not IsDBNull(rd5(0)) Then
                stock4 = rd5(0)
            End If
        End While
        rd5.Close()

        ' Calling Close again on a reader that is already closed has no effect.
        rd1.Close()
        rd2.Close()
        rd4.Close()
        ' For example, 1000 of OP batches + 300 sold + 200 transferred - 50 credited gives 1450.
        stock5 = stock + stock1 + stock2 - stock3
        Return stock5

    End Function

    ''' <summary>
    ''' Returns opening stock broken down by item as rows of d_amt1 and d_part1, one row per item
    ''' from each source query, so an item can appear up to four times and callers must add its rows
    ''' themselves.
    ''' </summary>
    Public Function fetchopstockDetailed() As DataTable

        Dim dt_inv1 As New DataTable
        ' The credit-note branch negates its SUM, so subtraction is built into the rows and a
        ' plain sum over d_amt1 nets the returns.
        Dim sql As String = "SELECT Expr1 AS d_amt1, Item AS d_part1 " & _
                            "FROM (SELECT SUM(qty * p_price) AS Expr1, Item " & _
                            "FROM STOCKREPORT AS STOCKREPORT_2  " & _
                            "WHERE (batchcode LIKE @op) AND (status = 0) " & _
                            "GROUP BY Item " & _
                            " UNION ALL " & _
                            "SELECT SUM(a.Qty * b.p_price) AS Expr1, a.Item " & _
                            "FROM SALESDETAILS AS a INNER JOIN " & _
                            "STOCKREPORT AS b ON a.bcode = b.batchcode AND a.company = b.company AND a.subcategory = b.subcategory AND " & _
                            "a.Item = b.Item  " & _
                            "WHERE(a.status = 0) AND (b.status = 0) AND (a.ventor = @op) GROUP BY a.Item" & _
                            " UNION ALL " & _
                            "SELECT SUM(a.qty * b.p_price) AS Expr1, a.item " & _
                            "FROM STOCKTRANSFERDETAILS AS a INNER JOIN " & _
                            " STOCKREPORT AS b ON a.bcode = b.batchcode AND a.company = b.company AND a.subcategory = b.subcategory AND a.item = b.Item " & _
                            "WHERE (b.status = 0) AND (a.status = 0) AND (a.bcode LIKE @op)  GROUP BY a.item" & _
                            " UNION ALL " & _
                            "SELECT - SUM(a.Qty * b.p_price) AS Expr1, a.Item FROM CREDITNOTE_DETAILS AS a INNER JOIN " & _
                            "STOCKREPORT AS b ON a.bcode = b.batchcode AND a.company = b.company AND a.subcategory = b.subcategory AND " & _
                            "a.Item = b.Item  " & _
                            "WHERE (b.status = 0) AND (a.status = 0) AND (a.ventor = @op) GROUP BY a.Item) AS derivedtbl_2_1"

        Dim da_inv1 As New SqlDataAdapter(sql, con.dupcon)
        ' A single @op value feeds both the LIKE tests on batch codes and the equality tests on
        ' ventor, and its declared size limits it to 20 characters.
        da_inv1.SelectCommand.Parameters.Add("@op", SqlDbType.VarChar, 20).Value = "%OP"
        da_inv1.Fill(dt_inv1)

        Return dt_inv1

    End Function


End Class

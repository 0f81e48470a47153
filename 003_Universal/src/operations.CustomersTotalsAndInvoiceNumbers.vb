Imports System.Data.SqlClient
Partial Public Class operations

    ''' <summary>
    ''' The company's settings row, read by position by the sales and purchase forms. The column
    ''' order is fixed: 0 printingoption, 1 to 4 the discount types of forms 8H, 8D, 8B and 8,
    ''' 5 defaultformtype, 6 distypepurchase, 7 salesentrydup, 8 setestimate, 9 softwaretype,
    ''' 10 to 13 the print-with-space settings of forms 8, 8B, 8D and 8H, 14 estprintwithcompany,
    ''' 15 Tprintwithcompany, 16 freeqty, 17 estbillno, 18 expirydate, 19 ClearDayRecord,
    ''' 20 dutytax, 21 RoundOff, 22 Decimals, 23 BatchCode_InPrint, 24 PriceFix, 25 ClearBcode,
    ''' 26 SetMrp, 27 for_manufact, 28 auto_batchcode, 29 BarCode_fastBilling,
    ''' 30 cashCredit_in_Print, 31 addPrefix_In_print, 32 for_companyname, 33 roundto_one,
    ''' 34 form_8_short_print, 35 tax_on_free, 36 after_tax, 37 OneItemEntry, 38 IncludeTax. The
    ''' columns after these are read by name. It runs on a connection of its own, so a caller may
    ''' hold a reader open on dupcon.
    ''' </summary>
    Public Function selecttype(ByVal company As String) As DataTable
        Dim dt As New DataTable
        Dim con1 As New SqlConnection(con.dupconstr)
        Dim da As New SqlDataAdapter("select printingoption,distype8h,distype8d,distype8b,distype8,defaultformtype,distypepurchase,salesentrydup,setestimate,softwaretype," & _
                                     "print8withspace,print8bwithspace,print8dwithspace,print8hwithspace,estprintwithcompany,Tprintwithcompany,freeqty,estbillno,expirydate,ClearDayRecord," & _
                                     "dutytax,RoundOff,Decimals,BatchCode_InPrint,PriceFix,ClearBcode,SetMrp,for_manufact,auto_batchcode,BarCode_fastBilling," & _
                                     "cashCredit_in_Print,addPrefix_In_print,for_companyname,roundto_one,form_8_short_print,tax_on_free,after_tax,OneItemEntry,IncludeTax," & _
                                     "billing_mode,minimize_roundoff,group_by_print,taxinvoicetype,after_tax_sales,cpmpo_type,Turnover,gst_as,tmr,upchange,onlineorder,OnlineSales,pdfprint," & _
                                     "termal_In_estimate,ws_tprint,gst_status,cess0,cess5,cess12,cess18,cess28,fina_year,company,address,phone,mobile,email,gsd_no " & _
                                     "from companymaster where company=@company", con1)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        con1.Open()
        da.Fill(dt)
        con1.Close()
        Return dt
    End Function

    ''' <summary>
    ''' The tax setting row for sales: column 0 is after_tax_sales.
    ''' </summary>
    Public Function selecttaxable_sett(ByVal company As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select after_tax_sales from companymaster where company=@company", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' True when an active customer record of that name and address exists. mode is the caller's
    ''' own filter (" and mode=0 " for customers, " and mode=1 " for suppliers, or "").
    ''' </summary>
    Public Function DuplicateCustomer(ByVal custname As String, ByVal address As String, ByVal mode As String) As Boolean
        Dim cmd As New SqlCommand("select count(*) from customerrecords where custname=@custname and address=@address and status=0 " & mode, con.dupcon)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = custname
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = address
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n > 0
    End Function

    ''' <summary>
    ''' Adds a customer (mode 0) or supplier (mode 1) record inside the caller's transaction, with
    ''' custcode one above the highest so far. Returns the rows inserted.
    ''' </summary>
    Public Function insertcustomerrecords(ByVal invoiceno As String, ByVal custname As String, ByVal address As String, ByVal cst As String, ByVal tin As String, ByVal phone As String, ByVal customerid As String, ByVal gst As String, ByVal state As String, ByVal stcode As String, ByVal mode As Integer, ByVal route As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("insert into customerrecords(CustomerID,custcode,custname,address,tin,cst,INVOICENO,fina_year,PHONE,cu_gst,cu_state,cu_st_code,mode,route) " & _
                                  "select @CustomerID,isnull(max(custcode),0)+1,@custname,@address,@tin,@cst,@invoiceno,@fina_year,@phone,@cu_gst,@cu_state,@cu_st_code,@mode,@route from customerrecords", con1, trans)
        cmd.Parameters.Add("@CustomerID", SqlDbType.VarChar, 50).Value = customerid
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = custname
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = address
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 5000).Value = tin
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 50).Value = cst
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fina_year()
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 50).Value = gst
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 50).Value = state
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 50).Value = stcode
        cmd.Parameters.Add("@mode", SqlDbType.Int).Value = mode
        cmd.Parameters.Add("@route", SqlDbType.VarChar, 300).Value = route
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' Updates the address, phone and GST number of an active customer inside the caller's
    ''' transaction.
    ''' </summary>
    Public Function modifycustomerrecords(ByVal custname As String, ByVal address As String, ByVal phone As String, ByVal gst As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update customerrecords set address=@address,PHONE=@phone,cu_gst=@cu_gst where custname=@custname and status=0 and mode=0", con1, trans)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = custname
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = address
        cmd.Parameters.Add("@phone", SqlDbType.VarChar, 500).Value = phone
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 50).Value = gst
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' Links a bill to its customer inside the caller's transaction.
    ''' </summary>
    Public Function insertcustomerinvoice(ByVal invoiceno As String, ByVal custname As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("insert into customer_invoice(custname,invoiceno,fina_year)values(@custname,@invoiceno,@fina_year)", con1, trans)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 1000).Value = custname
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fina_year()
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' The GST number of a customer, or "" when the customer has none.
    ''' </summary>
    Public Function Customergst(ByVal custname As String) As String
        Dim cmd As New SqlCommand("select cu_gst from customerrecords where custname=@custname and status=0", con.dupcon)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = custname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        Return o
    End Function

    ''' <summary>
    ''' Writes the account row of a sale (or, with negative amounts, of a sales return) inside the
    ''' caller's transaction. salemode is R (retail) or W (wholesale). The UPI id stays with the
    ''' bill in salesmaster.
    ''' </summary>
    Public Function insertsalesaccountduplicate(ByVal invoiceno As String, ByVal dop As Date, ByVal customer As String, ByVal custcode As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal place As String, ByVal camt As Double, ByVal billno As String, ByVal billamt As Double, ByVal chno As String, ByVal bankname As String, ByVal mode As String, ByVal fright As Double, ByVal branch As String, ByVal accno As String, ByVal fyear As String, ByVal salemode As String, ByVal upi As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("insert into salesaccounts(invoiceno,dop,customer,custcode,actualamt,paidamt,balamt,place,camt,billno,billamt,chno,bankname,mode,sid,fright,branch,accno,fina_year,sale_mode)values(@invoiceno,@dop,@customer,@custcode,@actualamt,@paidamt,@balamt,@place,@camt,@billno,@billamt,@chno,@bankname,@mode,0,@fright,@branch,@accno,@fina_year,@sale_mode)", con1, trans)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = dop
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 300).Value = customer
        cmd.Parameters.Add("@custcode", SqlDbType.VarChar, 300).Value = custcode
        cmd.Parameters.Add("@actualamt", SqlDbType.Money).Value = actualamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = paidamt
        cmd.Parameters.Add("@balamt", SqlDbType.Money).Value = balamt
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 1000).Value = place
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = camt
        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 300).Value = billno
        cmd.Parameters.Add("@billamt", SqlDbType.Money).Value = billamt
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = mode
        cmd.Parameters.Add("@fright", SqlDbType.Money).Value = fright
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@sale_mode", SqlDbType.VarChar, 100).Value = salemode
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' [total billed, balance due] of a customer in the main database's sales accounts; the
    ''' balance is billed minus paid minus cheque amounts. fromdate and todate narrow the bills by
    ''' date when given.
    ''' </summary>
    Public Function loadtotalssalesaccounts(ByVal customer As String, ByVal fromdate As String, ByVal todate As String) As ArrayList
        Return salestotals(con.sqlcon, customer, fromdate, todate)
    End Function

    ''' <summary>
    ''' As loadtotalssalesaccounts, from the duplicate database.
    ''' </summary>
    Public Function loadtotalssalesaccountsduplicate(ByVal customer As String) As ArrayList
        Return salestotals(con.dupcon, customer, "", "")
    End Function

    Private Function salestotals(ByVal cn As SqlConnection, ByVal customer As String, ByVal fromdate As String, ByVal todate As String) As ArrayList
        Dim al As New ArrayList
        Dim str As String = "select isnull(sum(actualamt),0),isnull(sum(actualamt),0)-(isnull(sum(paidamt),0)+isnull(sum(camt),0)) from salesaccounts where customer=@customer and status=0"
        If fromdate <> "" And todate <> "" Then str = str & " and dop between @from and @to"
        Dim cmd As New SqlCommand(str, cn)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        If fromdate <> "" And todate <> "" Then
            cmd.Parameters.Add("@from", SqlDbType.DateTime).Value = CDate(fromdate)
            cmd.Parameters.Add("@to", SqlDbType.DateTime).Value = CDate(todate)
        End If
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            al.Add(dr(0))
            al.Add(dr(1))
        End While
        dr.Close()
        cn.Close()
        Return al
    End Function

    ''' <summary>
    ''' [bill amount, paid amount] of one supplier bill in the main database's purchase accounts.
    ''' </summary>
    Public Function loadtotalsbybillno(ByVal dealer As String, ByVal billno As String) As ArrayList
        Return billtotals(con.sqlcon, dealer, billno)
    End Function

    ''' <summary>
    ''' As loadtotalsbybillno, from the duplicate database.
    ''' </summary>
    Public Function loadtotalsbybillnoduplicate(ByVal dealer As String, ByVal billno As String) As ArrayList
        Return billtotals(con.dupcon, dealer, billno)
    End Function

    Private Function billtotals(ByVal cn As SqlConnection, ByVal dealer As String, ByVal billno As String) As ArrayList
        Dim al As New ArrayList
        Dim cmd As New SqlCommand("select isnull(sum(actualamt),0),isnull(sum(paidamt),0)+isnull(sum(camt),0) from purchaseaccounts where dealer=@dealer and billno=@billno and status=0", cn)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 200).Value = dealer
        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 500).Value = billno
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            al.Add(dr(0))
            al.Add(dr(1))
        End While
        dr.Close()
        cn.Close()
        Return al
    End Function

    ''' <summary>
    ''' Stock of one rack and batch of an item in the duplicate database; 0 when there is none.
    ''' </summary>
    Public Function getmaximumqtyduplicate(ByVal company As String, ByVal item As String, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Dim cmd As New SqlCommand("select isnull(sum(qty),0) from stockreport where rack=@rack and status=0 and batchcode=@batchcode and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = batchcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim qty As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Return qty
    End Function

    ''' <summary>
    ''' Stock of one batch of an item over all racks, for companies that sell by measure (tmr),
    ''' where no rack is chosen.
    ''' </summary>
    Public Function getmaximumqtyduplicate_tmr(ByVal company As String, ByVal item As String, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Dim cmd As New SqlCommand("select isnull(sum(qty),0) from stockreport where status=0 and batchcode=@batchcode and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = batchcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim qty As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Return qty
    End Function

    ''' <summary>
    ''' The quantity of an item and batch already on the bill being modified; it goes back to
    ''' stock when the bill is saved again.
    ''' </summary>
    Public Function geteqty(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal invoiceno As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Dim cmd As New SqlCommand("select isnull(sum(qty),0) from salesdetails where invoiceno=@invoiceno and bcode=@bcode and itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim qty As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Return qty
    End Function

    ''' <summary>
    ''' As geteqty, over all batches of the item.
    ''' </summary>
    Public Function geteqty_tmr(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal invoiceno As String, ByVal subcategory As String, ByVal itemcode As String) As Double
        Dim cmd As New SqlCommand("select isnull(sum(qty),0) from salesdetails where invoiceno=@invoiceno and itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim qty As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Return qty
    End Function

    ''' <summary>
    ''' The quantity of an item and batch on a stock transfer, read inside the caller's transaction.
    ''' </summary>
    Public Function gettransferqtyduplicate(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal id As String, ByVal itemcode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        Dim cmd As New SqlCommand("select isnull(sum(qty),0) from stocktransferdetails where id=@id and bcode=@bcode and itemcode=@itemcode and status=0", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        Return cmd.ExecuteScalar
    End Function

    ''' <summary>
    ''' 1 when a bill with this invoice number exists, else 0.
    ''' </summary>
    Public Function invoicecheck(ByVal invoiceno As String) As Integer
        Dim cmd As New SqlCommand("select count(*) from salesmaster where invoiceno=@invoiceno", con.dupcon)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(n > 0, 1, 0)
    End Function

    ''' <summary>
    ''' The next bill number of a form type: one above its highest, or the start number set for
    ''' the company when there is no bill yet (at least 1).
    ''' </summary>
    Private Function nextinno(ByVal invoicetype As String, ByVal start As Integer) As String
        Dim cmd As New SqlCommand("select max(inno) from salesmaster where invoicetype=@invoicetype", con.dupcon)
        cmd.Parameters.Add("@invoicetype", SqlDbType.VarChar, 50).Value = invoicetype
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If o Is Nothing OrElse IsDBNull(o) Then Return IIf(start > 0, start, 1)
        Return o + 1
    End Function

    Public Function fetchinno8() As String
        Return nextinno("8", fetchform8Startinvoice())
    End Function

    Public Function fetchinno8b() As String
        Return nextinno("8b", fetchform8bStartinvoice())
    End Function

    Public Function fetchinno8d() As String
        Return nextinno("8d", fetchform8dStartinvoice())
    End Function

    Public Function fetchinno8h() As String
        Return nextinno("8h", fetchform8hStartinvoice())
    End Function

    ''' <summary>
    ''' The invoice number of the next form 8 bill: the form's letter (A for 8, B for 8B, C for
    ''' 8D, D for 8H, as when bills are moved between companies) and its bill number.
    ''' </summary>
    Public Function fetchinvoice8() As String
        Return "A" & fetchinno8()
    End Function

    Public Function fetchinvoice8b() As String
        Return "B" & fetchinno8b()
    End Function

    Public Function fetchinvoice8d() As String
        Return "C" & fetchinno8d()
    End Function

    Public Function fetchinvoice8h() As String
        Return "D" & fetchinno8h()
    End Function

    ''' <summary>
    ''' The next estimate number of the day: one above the number of bills of that date.
    ''' </summary>
    Public Function fetchinnoEst(ByVal billdate As String) As String
        Dim cmd As New SqlCommand("select count(*) from salesmaster where billdate=@billdate", con.dupcon)
        cmd.Parameters.Add("@billdate", SqlDbType.DateTime).Value = CDate(billdate)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n + 1
    End Function

    ''' <summary>
    ''' The stock a supplier delivered in a financial year: 0 itemcode, 1 company, 2 item, 3 qty,
    ''' 4 rack, 5 batchcode, 6 category, 7 subcategory, 8 purchase price, 9 selling price.
    ''' </summary>
    Public Function searchvendor(ByVal fyear As String, ByVal vendor As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select itemcode,company,item,qty,rack,batchcode,category,subcategory,p_price,s_price from stockreport where ventor=@ventor and fina_year=@fina_year and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = vendor
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Payments (withdraw rows) between two dates, narrowed by cwhere, the caller's " and ..."
    ''' fragments over @incharge, @purpose, @paymode, @emp and @taxper. Columns 0 to 12 are read by
    ''' position, the tax columns by name.
    ''' </summary>
    Public Function searchpayment(ByVal fromdate As Date, ByVal todate As Date, ByVal purpose As String, ByVal incharge As String, ByVal paymode As String, ByVal taxper As Double, ByVal emp As String, ByVal cwhere As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select id,purpose,incharge,bname,accno,mode,chno,chdate,wdate,amount,chamt,place,paymode,Taxper,Taxable,CGST,SGST from withdraw where status=0 and cancelstate=0 and wdate between @from and @to " & cwhere & " order by wdate", con.dupcon)
        da.SelectCommand.Parameters.Add("@from", SqlDbType.DateTime).Value = fromdate
        da.SelectCommand.Parameters.Add("@to", SqlDbType.DateTime).Value = todate
        da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        da.SelectCommand.Parameters.Add("@incharge", SqlDbType.VarChar, 500).Value = incharge
        da.SelectCommand.Parameters.Add("@paymode", SqlDbType.VarChar, 500).Value = paymode
        da.SelectCommand.Parameters.Add("@emp", SqlDbType.VarChar, 500).Value = emp
        da.SelectCommand.Parameters.Add("@taxper", SqlDbType.Float).Value = taxper
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Items of a company in stock (qty above 0) in the duplicate database.
    ''' </summary>
    Public Function getitemduplicateforsales(ByVal company As String) As ArrayList
        Return readlist("select distinct(item) from stockreport where status=0 and company=@p and qty>0", company)
    End Function

    ''' <summary>
    ''' Items of a company in the duplicate database's stock, in stock or not.
    ''' </summary>
    Public Function getitemduplicateforsales1(ByVal company As String) As ArrayList
        Return readlist("select distinct(item) from stockreport where status=0 and company=@p", company)
    End Function

    ''' <summary>
    ''' Companies that hold stock of an item code in the duplicate database.
    ''' </summary>
    Public Function getitemcompanyduplicatebcode(ByVal itemcode As String) As ArrayList
        Return readlist("select distinct(company) from stockreport where status=0 and itemcode=@p", itemcode)
    End Function

    ''' <summary>
    ''' Items of a company in the duplicate database's item master.
    ''' </summary>
    Public Function loaditemsduplicate(ByVal company As String) As ArrayList
        Return readlist("select distinct(item) from itemmaster where status=0 and company=@p", company)
    End Function

    Private Function readlist(ByVal sql As String, ByVal p As String) As ArrayList
        Dim al As New ArrayList
        Dim cmd As New SqlCommand(sql, con.dupcon)
        cmd.Parameters.Add("@p", SqlDbType.VarChar, 500).Value = p
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            If Not IsDBNull(dr(0)) Then al.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return al
    End Function

    ''' <summary>
    ''' Customer names (mode 0) of the duplicate database.
    ''' </summary>
    Public Function autocompletecustomernameduplicate() As AutoCompleteStringCollection
        Return readnames("select distinct(custname) from customerrecords where status=0 and mode=0", Nothing)
    End Function

    ''' <summary>
    ''' Names of the customers billed so far.
    ''' </summary>
    Public Function autocompletename() As AutoCompleteStringCollection
        Return readnames("select distinct(custname) from salesmaster where status=0", Nothing)
    End Function

    ''' <summary>
    ''' The delivery routes that bills were made out on.
    ''' </summary>
    Public Function autocomplete_route() As AutoCompleteStringCollection
        Return readnames("select distinct(route) from salesmaster where status=0", Nothing)
    End Function

    ''' <summary>
    ''' Names of the customers billed on one route.
    ''' </summary>
    Public Function autocompletecustomename_route(ByVal route As String) As AutoCompleteStringCollection
        Return readnames("select distinct(custname) from salesmaster where status=0 and route=@p", route)
    End Function

    Private Function readnames(ByVal sql As String, ByVal p As String) As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        For Each s In readlist(sql, p)
            col.Add(s)
        Next
        Return col
    End Function

    ''' <summary>
    ''' Called when the licence server reports a registration for this company. It only notes
    ''' the report in the activity log: the trial state (Textile_Table, demolimit1) is left as it
    ''' is, so the trial checks keep applying.
    ''' </summary>
    Public Function activatesoftware(ByVal package As String) As Integer
        Dim act As New activityclass
        Return act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, "", "Licence server reply: " & package, "Activation", "", 0, com.fetch_company)
    End Function

    ''' <summary>
    ''' The financial year of the company ("start/end"), as stored with its rows.
    ''' </summary>
    Private Function fina_year() As String
        Dim fy As New Finantialclass
        Dim dt As DataTable = fy.fetch_fina_year
        If dt.Rows.Count = 0 Then Return ""
        Return dt.Rows(0)(0) & "/" & dt.Rows(0)(1)
    End Function
End Class

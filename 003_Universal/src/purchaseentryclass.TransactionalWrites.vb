Imports System.Data.SqlClient

''' <summary>
''' The purchase entry forms' transactional writes that run on the form's own con1 and trans: the
''' bill header and lines with their GST columns, and the supplier's balance and ledger entries.
''' PurchaseEntry held the balance and ledger ones as its own; moved here with the connection and
''' transaction as parameters, one definition serves all the purchase forms.
''' </summary>
Partial Public Class purchaseentryclass
    Public Function getbalancepurchaseaccountsduplicate(ByVal dealer As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        ' Runs on con1 inside trans, so the caller must already have opened con1 and begun trans.
        ' For one dealer with actual 1000, paid 600 and camt 100 the result is 300. The aggregate
        ' always returns one row, and with no matching rows the sum is NULL, which gives 0.
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from purchaseaccounts where status=0 and dealer=@dealer", con1, trans)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then
                getbalancepurchaseaccountsduplicate = 0.0
            Else
                getbalancepurchaseaccountsduplicate = reader(0)
            End If
        End While
        reader.Close()
    End Function
    Public Function modifysundrydetailsduplicate(ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' This overwrites the balance with the given value instead of adding to it, so the caller
        ' must pass the new total. It returns the number of rows changed, which is 0 when no
        ' active row matches both name and type.
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal  where name=@name and type=@type and status=0", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        Dim a As Integer = cmd.ExecuteNonQuery()
        Return a
    End Function
    Public Function generete_id_dup_creditor(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As String
        Dim id As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from sundry_details", con1, trans)
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            If reader(0) Is DBNull.Value Then
                id = "Su" & 1
            Else
                ' + binds tighter than &, so reader(0) + 1 is added as a number before the prefix
                ' is joined. If max(slno) is 41 the result is "Su42". An empty table gives "Su1".
                ' The ID follows the numeric slno column and ignores any existing ID text.
                id = "Su" & reader(0) + 1
            End If
        End While
        reader.Close()
        Return id
    End Function

    ''' <summary>
    ''' The purchase bill's header, with its GST, cess and state fields, on con1 inside trans. The
    ''' purchase entry forms call it with the values PurchaseEntry.reloadduplicate reads back.
    ''' </summary>
    Function insertpurchasemaster_dup(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As DateTime, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As DateTime, ByVal remarks As String, ByVal bank As String, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal fright As Double, ByVal discount As Double, ByVal bankstate As Integer, ByVal tin As String, ByVal fyear As String, ByVal cust As String, ByVal roundoff As Double, ByVal decno As Integer, ByVal orderno As String, ByVal hed_cess As Double, ByVal ed_cess As Double, ByVal hed_cessper As Double, ByVal ed_cessper As Double, ByVal cgst As Double, ByVal sgst As Double, ByVal cu_gst As String, ByVal cu_state As String, ByVal cu_st_code As String, ByVal extra As Double, ByVal adv As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt, oldbalance, chdate, remarks, Bankname, checkstate, branch, accno, fright, discount, bankstate, tin, fina_year, clientname, RoundOff, decno, orderno, hed_cess, ed_cess, hed_cessper, ed_cessper, CGST, SGST, cu_gst, cu_state, cu_st_code, extra, adv) " & _
            "VALUES(@purchaseno, @invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt, @oldbalance, @chdate, @remarks, @Bankname, @checkstate, @branch, @accno, @fright, @discount, @bankstate, @tin, @fina_year, @clientname, @RoundOff, @decno, @orderno, @hed_cess, @ed_cess, @hed_cessper, @ed_cessper, @CGST, @SGST, @cu_gst, @cu_state, @cu_st_code, @extra, @adv)"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime).Value = DOP
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 100).Value = Place
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money).Value = oldbalance
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = chdate
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@fright", SqlDbType.Money).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money).Value = discount
        cmd.Parameters.Add("@bankstate", SqlDbType.Bit).Value = bankstate
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 100).Value = cust
        cmd.Parameters.Add("@RoundOff", SqlDbType.Money).Value = roundoff
        cmd.Parameters.Add("@decno", SqlDbType.Int).Value = decno
        cmd.Parameters.Add("@orderno", SqlDbType.VarChar, 500).Value = orderno
        cmd.Parameters.Add("@hed_cess", SqlDbType.Money).Value = hed_cess
        cmd.Parameters.Add("@ed_cess", SqlDbType.Money).Value = ed_cess
        cmd.Parameters.Add("@hed_cessper", SqlDbType.Float).Value = hed_cessper
        cmd.Parameters.Add("@ed_cessper", SqlDbType.Float).Value = ed_cessper
        cmd.Parameters.Add("@CGST", SqlDbType.Money).Value = cgst
        cmd.Parameters.Add("@SGST", SqlDbType.Money).Value = sgst
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 100).Value = cu_gst
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 100).Value = cu_state
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 100).Value = cu_st_code
        cmd.Parameters.Add("@extra", SqlDbType.Money).Value = extra
        cmd.Parameters.Add("@adv", SqlDbType.VarChar, 100).Value = adv
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' One line of the purchase bill, with its duty, GST, landing cost and cost price, on con1
    ''' inside trans; PurchaseEntry.reloadduplicate reads these columns back.
    ''' </summary>
    Function insertpurchasedetailsduplicate(ByVal PurchaseNo As String, ByVal ItemSlno As Integer, ByVal company As String, ByVal item As String, ByVal up As Double, ByVal Quantity As Double, ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, ByVal rack As String, ByVal category As String, ByVal DOP As DateTime, ByVal free_qty As Double, ByVal bcode As String, ByVal sp As Double, ByVal ventor As String, ByVal fyear As String, ByVal wsp As Double, ByVal discountper As Double, ByVal discountamt As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal subcategory As String, ByVal clientname As String, ByVal expirydate As DateTime, ByVal dutytaxamt As Double, ByVal dutytaxper As Double, ByVal netdutytax As Double, ByVal prate As Double, ByVal cgstper As Double, ByVal cgstamt As Double, ByVal sgstper As Double, ByVal sgstamt As Double, ByVal itemcode As String, ByVal landing_cost As Double, ByVal purchasetype As String, ByVal cprice As Double, ByVal bcess As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, company, item, up, Quantity, tax, taxamt, cess, total, rack, category, DOP, free_qty, bcode, sp, ventor, fina_year, wsp, discountper, discountamt, comm, wcomm, mrp1, subcategory, clientname, expirydate, DutyTaxAmt, DutyTaxPer, NetDutyTax, prate, CGSTper, CGSTamt, SGSTper, SGSTamt, clientid, landing_cost, purchasetype, cprice, bcess) " & _
            "VALUES(@PurchaseNo, @ItemSlno, @company, @item, @up, @Quantity, @tax, @taxamt, @cess, @total, @rack, @category, @DOP, @free_qty, @bcode, @sp, @ventor, @fina_year, @wsp, @discountper, @discountamt, @comm, @wcomm, @mrp1, @subcategory, @clientname, @expirydate, @DutyTaxAmt, @DutyTaxPer, @NetDutyTax, @prate, @CGSTper, @CGSTamt, @SGSTper, @SGSTamt, @clientid, @landing_cost, @purchasetype, @cprice, @bcess)"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.VarChar, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.Int).Value = ItemSlno
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@up", SqlDbType.Money).Value = up
        cmd.Parameters.Add("@Quantity", SqlDbType.Float).Value = Quantity
        cmd.Parameters.Add("@tax", SqlDbType.Float).Value = tax
        cmd.Parameters.Add("@taxamt", SqlDbType.Money).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Float).Value = cess
        cmd.Parameters.Add("@total", SqlDbType.Money).Value = total
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime).Value = DOP
        cmd.Parameters.Add("@free_qty", SqlDbType.BigInt).Value = free_qty
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@sp", SqlDbType.Money).Value = sp
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = ventor
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@wsp", SqlDbType.Money).Value = wsp
        cmd.Parameters.Add("@discountper", SqlDbType.Float).Value = discountper
        cmd.Parameters.Add("@discountamt", SqlDbType.Money).Value = discountamt
        cmd.Parameters.Add("@comm", SqlDbType.Float).Value = comm
        cmd.Parameters.Add("@wcomm", SqlDbType.Float).Value = wcomm
        cmd.Parameters.Add("@mrp1", SqlDbType.Money).Value = mrp
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 500).Value = clientname
        cmd.Parameters.Add("@expirydate", SqlDbType.DateTime).Value = expirydate
        cmd.Parameters.Add("@DutyTaxAmt", SqlDbType.Money).Value = dutytaxamt
        cmd.Parameters.Add("@DutyTaxPer", SqlDbType.Float).Value = dutytaxper
        cmd.Parameters.Add("@NetDutyTax", SqlDbType.Money).Value = netdutytax
        cmd.Parameters.Add("@prate", SqlDbType.Money).Value = prate
        cmd.Parameters.Add("@CGSTper", SqlDbType.Float).Value = cgstper
        cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = cgstamt
        cmd.Parameters.Add("@SGSTper", SqlDbType.Float).Value = sgstper
        cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = sgstamt
        cmd.Parameters.Add("@clientid", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@landing_cost", SqlDbType.Money).Value = landing_cost
        cmd.Parameters.Add("@purchasetype", SqlDbType.VarChar, 100).Value = purchasetype
        cmd.Parameters.Add("@cprice", SqlDbType.Money).Value = cprice
        cmd.Parameters.Add("@bcess", SqlDbType.Float).Value = bcess
        Return cmd.ExecuteNonQuery
    End Function
    ''' <summary>
    ''' A new batch row in stock for a purchase line, on con1 inside trans.
    ''' </summary>
    ''' <summary>
    ''' Inserts one stock row with barcode, subcategory and the tax split. It returns the number of
    ''' rows inserted.
    ''' </summary>
    Public Function insertstockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal itemcode As String, ByVal tax As Double, ByVal sp As Double, ByVal pamt As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal wsp As Double, ByVal barcode As String, ByVal disper As Double, ByVal mrp As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal subcategory As String, ByVal expdate As Date, ByVal PRate As Double, ByVal CGST As Double, ByVal SGST As Double, ByVal state As String, ByVal landing_cost As Double, ByVal cprice As Double, ByVal cess As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim a As Integer
        Dim str As String
        str = "insert into stockreport(company,item,qty,rack,ItemCode,tax,s_price,p_price,batchcode,ventor,category,fina_year,w_s_price,barcode,discountper,mrp,comm,wcomm,subcategory,ExpiryDate,PRate,CGST,SGST,state,landing_cost,cprice,cess)values(@company,@item,@qty,@rack,@ItemCode,@tax,@s_price,@p_price,@batchcode,@ventor,@category,@fina_year,@w_s_price,@barcode,@discountper,@mrp,@comm,@wcomm,@subcategory,@ExpiryDate,@PRate,@CGST,@SGST,@state,@landing_cost,@cprice,@cess)"
        Dim cmd As New SqlCommand(str, con1, trans)

        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = sp
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = pamt
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 300).Value = category
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 300).Value = wsp
        ' Only the barcode is trimmed here. Every other string is stored exactly as passed.
        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 500).Value = Trim(barcode)
        cmd.Parameters.Add("@discountper", SqlDbType.Float, 500).Value = disper
        cmd.Parameters.Add("@mrp", SqlDbType.Money, 500).Value = mrp
        cmd.Parameters.Add("@comm", SqlDbType.Float, 500).Value = comm

        cmd.Parameters.Add("@wcomm", SqlDbType.Float, 500).Value = wcomm

        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate
        cmd.Parameters.Add("@PRate", SqlDbType.Money, 500).Value = PRate
        cmd.Parameters.Add("@CGST", SqlDbType.Float, 100).Value = CGST
        cmd.Parameters.Add("@SGST", SqlDbType.Float, 100).Value = SGST
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 150).Value = state
        cmd.Parameters.Add("@landing_cost", SqlDbType.Money).Value = landing_cost
        cmd.Parameters.Add("@cprice", SqlDbType.Money).Value = cprice

        a = cmd.ExecuteNonQuery()
        Return a
    End Function

    ''' <summary>
    ''' The supplier account row of a purchase that also names its lease type, reference and
    ''' particulars (the mango purchase), on con1 inside trans.
    ''' </summary>
    Function insertpurchaseaccount1duplicate(ByVal PNO As String, ByVal dop As Date, ByVal DEALER As String, ByVal DEALERCODE As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal place As String, ByVal camt As Double, ByVal billno As String, ByVal billamt As Double, ByVal cno As String, ByVal bank As String, ByVal mode As String, ByVal branch As String, ByVal accno As String, ByVal fright As Double, ByVal discount As Double, ByVal fyear As String, ByVal mangolease As String, ByVal refno As String, ByVal particulers As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("insert into PURCHASEACCOUNTS(PNO,dop,DEALER,DEALERCODE,actualamt,paidamt,balamt,place,camt,billno,billamt,cno,bankname,mode,pid,fright,discount,branch,accno,fina_year,mangolease,refno,particulers)values(@PNO,@dop,@DEALER,@DEALERCODE,@actualamt,@paidamt,@balamt,@place,@camt,@billno,@billamt,@cno,@bankname,@mode,0,@fright,@discount,@branch,@accno,@fina_year,@mangolease,@refno,@particulers)", con1, trans)
        cmd.Parameters.Add("@PNO", SqlDbType.VarChar, 300).Value = PNO
        cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = dop
        cmd.Parameters.Add("@DEALER", SqlDbType.VarChar, 300).Value = DEALER
        cmd.Parameters.Add("@DEALERCODE", SqlDbType.VarChar, 300).Value = DEALERCODE
        cmd.Parameters.Add("@actualamt", SqlDbType.Money).Value = actualamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = paidamt
        cmd.Parameters.Add("@balamt", SqlDbType.Money).Value = balamt
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 300).Value = place
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = camt
        cmd.Parameters.Add("@billno", SqlDbType.VarChar, 300).Value = billno
        cmd.Parameters.Add("@billamt", SqlDbType.Money).Value = billamt
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 500).Value = cno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = mode
        cmd.Parameters.Add("@fright", SqlDbType.Money).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money).Value = discount
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@mangolease", SqlDbType.VarChar, 50).Value = mangolease
        cmd.Parameters.Add("@refno", SqlDbType.VarChar, 500).Value = refno
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = particulers
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Adds one advance row inside the caller's transaction. It is undone if the caller rolls back.
    ''' Returns 1 when the insert succeeds.
    ''' </summary>
    Function makePartyAdvance(ByVal PID As String,
                      ByVal PARTYNAME As String,
                      ByVal PARTYADDRESS As String,
                      ByVal REMARKS As String,
                      ByVal MOBILE As String,
                      ByVal ADVANCEAMT As Double, ByVal expDate As Date, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim i As Integer = 0

        Dim q As String = "INSERT INTO PARTYADVANCE   (PID, PARTYNAME, PARTYADDRESS, REMARKS, " & _
                          "MOBILE, ADVANCEAMT,expDate,Type)" & _
                          "VALUES        (@PID, @PARTYNAME, @PARTYADDRESS, @REMARKS, @MOBILE, @ADVANCEAMT,@expDate,@Type)"

        Dim icmd As New SqlCommand(q, con1, trans)

        icmd.Parameters.Add("@PID", SqlDbType.VarChar, 50).Value = PID
        icmd.Parameters.Add("@PARTYNAME", SqlDbType.VarChar, 50).Value = PARTYNAME
        icmd.Parameters.Add("@PARTYADDRESS", SqlDbType.VarChar, 2350).Value = PARTYADDRESS
        icmd.Parameters.Add("@REMARKS", SqlDbType.VarChar, 3450).Value = REMARKS
        icmd.Parameters.Add("@MOBILE", SqlDbType.VarChar, 50).Value = MOBILE
        icmd.Parameters.Add("@ADVANCEAMT", SqlDbType.Money, 50).Value = ADVANCEAMT
        icmd.Parameters.Add("@expDate", SqlDbType.DateTime).Value = expDate
        icmd.Parameters.Add("@Type", SqlDbType.VarChar, 50).Value = type
        i = icmd.ExecuteNonQuery()

        Return i

    End Function

End Class

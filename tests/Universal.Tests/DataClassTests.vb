Imports System.Data.SqlClient
Imports Universal

''' <summary>
''' The data rules that sales, purchases and receipts rest on, through the program's data classes
''' (operations, itemmasterclass, CommonFunctions), in a company made and picked by the program's
''' own start (companyregistration, SelectCompany) on the database stand-in.
''' </summary>
<Collection("Database")>
Public Class DataClassTests
    Shared ReadOnly company As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper

    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        TestCompanies.Made.Add(company)
        Call New companyregistration().createcompany(company, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Call New SelectCompany().setcompany(company)
        Run("insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024','2025',0,1)",
            "insert into CASHSTATUS(cashinhand,status,company) values(1000,0,'" & company & "')",
            "update COMPANYMASTER set form8binvoicestart=100,softwaretype='TEXTILE',distype8='Bill',distype8h='Itemwise',printingoption='Direct',Decimals='NO'")
    End Sub

    Public Sub New()
        Call New SelectCompany().setcompany(company)
    End Sub

    Shared Sub Run(ParamArray statements() As String)
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In statements
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A batch of 10 of the item in rack 0.
    ''' </summary>
    Shared Sub Stock(ByVal itemcode As String)
        Run("insert into STOCKREPORT(ItemCode,company,Item,qty,rack,batchcode,status,p_price,s_price,w_s_price,tax) values('" & itemcode & "','ACME','SOAP',10,'0','B1',0,20,30,25,18)")
    End Sub

    ''' <summary>
    ''' A sale inside one transaction: the batch's stock goes down, the customer's account row
    ''' carries the bill, and the new customer is recorded.
    ''' </summary>
    <Fact>
    Public Sub SaleTakesStockAndLeavesTheBalanceOnTheCustomersAccount()
        Stock("S1")
        Dim op As New operations
        Using con1 As New SqlConnection(New connection().dupconstr)
            con1.Open()
            Dim trans = con1.BeginTransaction()
            Assert.Equal(1, op.stockreductionduplicate("ACME", "SOAP", 3, "0", "B1", "", 1, "S1", con1, trans))
            Assert.Equal(1, op.insertsalesaccountduplicate("A7", New Date(2024, 12, 15), "RAVI", "RAVI", 354, 100, 254, "MARKET ROAD", 0, "A7", 354, "", "", "CASH", 0, "", "", "2024/2025", "R", "", con1, trans))
            Assert.Equal(1, op.insertcustomerrecords("A7", "RAVI", "MARKET ROAD", "", "", "9400000000", "Cust1", "", "KERALA", "32", 0, "", con1, trans))
            Assert.Equal(1, op.insertcustomerinvoice("A7", "RAVI", con1, trans))
            trans.Commit()
        End Using

        Assert.Equal(7.0, op.getmaximumqtyduplicate("ACME", "SOAP", "0", "B1", "", "S1"))
        Dim totals = op.loadtotalssalesaccountsduplicate("RAVI")
        Assert.Equal(354D, CDec(totals(0)))
        Assert.Equal(254D, CDec(totals(1)))
        Assert.True(op.DuplicateCustomer("RAVI", "MARKET ROAD", " and mode=0 "))
        Assert.False(op.DuplicateCustomer("RAVI", "MARKET ROAD", " and mode=1 "))
    End Sub

    ''' <summary>
    ''' A sale that fails part way leaves neither the stock nor the account changed.
    ''' </summary>
    <Fact>
    Public Sub FailedSaleLeavesStockAndAccountAsTheyWere()
        Stock("S2")
        Dim op As New operations
        Using con1 As New SqlConnection(New connection().dupconstr)
            con1.Open()
            Dim trans = con1.BeginTransaction()
            op.stockreductionduplicate("ACME", "SOAP", 4, "0", "B1", "", 1, "S2", con1, trans)
            op.insertsalesaccountduplicate("A8", Date.Today, "MANU", "MANU", 120, 0, 120, "", 0, "A8", 120, "", "", "CREDIT", 0, "", "", "2024/2025", "R", "", con1, trans)
            trans.Rollback()
        End Using
        Assert.Equal(10.0, op.getmaximumqtyduplicate("ACME", "SOAP", "0", "B1", "", "S2"))
        Assert.Equal(0D, CDec(op.loadtotalssalesaccountsduplicate("MANU")(0)))
    End Sub

    ''' <summary>
    ''' Bill numbers go on from the highest of their form type; a type with no bill yet starts at
    ''' the company's start number.
    ''' </summary>
    <Fact>
    Public Sub BillNumbersFollowTheHighestOfTheirFormOrTheStartNumber()
        Run("insert into SALESMASTER(invoiceNo,invoicetype,BillDate,inno,status) values('A41','8','2024-12-15',41,0)")
        Dim op As New operations
        Assert.Equal("A42", op.fetchinvoice8())
        Assert.Equal("B100", op.fetchinvoice8b())
        Assert.Equal(1, op.invoicecheck("A41"))
        Assert.Equal(0, op.invoicecheck("A42"))
    End Sub

    ''' <summary>
    ''' The forms read the settings row by position: printing option, the discount type of each
    ''' form (8H, 8D, 8B, 8), the trade and the decimals setting.
    ''' </summary>
    <Fact>
    Public Sub SettingsRowKeepsItsColumnPositions()
        Dim row = New operations().selecttype(company).Rows(0)
        Assert.Equal("Direct", row(0))
        Assert.Equal("Itemwise", row(1))
        Assert.Equal("Bill", row(4))
        Assert.Equal("TEXTILE", row(9))
        Assert.Equal("NO", row(22))
    End Sub

    ''' <summary>
    ''' A purchase bill's account rows: what was billed and what has been paid on it; removed rows
    ''' do not count.
    ''' </summary>
    <Fact>
    Public Sub PurchaseBillTotalsAddBilledAndPaid()
        Run("insert into PURCHASEACCOUNTS(pno,Dealer,billno,ActualAmt,PaidAmt,camt,status) values('Pu1','KANNAN','INV9',5000,1000,0,0)",
            "insert into PURCHASEACCOUNTS(pno,Dealer,billno,ActualAmt,PaidAmt,camt,status) values('Pu2','KANNAN','INV9',0,500,250,0)",
            "insert into PURCHASEACCOUNTS(pno,Dealer,billno,ActualAmt,PaidAmt,camt,status) values('Pu3','KANNAN','INV9',0,700,0,1)")
        Dim totals = New operations().loadtotalsbybillnoduplicate("KANNAN", "INV9")
        Assert.Equal(5000D, CDec(totals(0)))
        Assert.Equal(1750D, CDec(totals(1)))
    End Sub

    ''' <summary>
    ''' Opening stock added to an existing batch raises its quantity.
    ''' </summary>
    <Fact>
    Public Sub OpeningStockAddsToTheBatch()
        Stock("S3")
        Dim item As New itemmasterclass
        Assert.Equal(1, item.Updatestock("ACME", "SOAP", "5", "0", "B1", "2024/2025", "26", "", "2025-06-30", 0, "S3", 21))
        Assert.Equal(15.0, New operations().getmaximumqtyduplicate("ACME", "SOAP", "0", "B1", "", "S3"))
    End Sub

    ''' <summary>
    ''' A cash receipt raises the cash in hand and is written to the cash book.
    ''' </summary>
    <Fact>
    Public Sub CashReceiptRaisesCashInHand()
        Assert.Equal(1, cashstatuscheck(company))
        Dim before As Decimal = getcashinhand(company).Rows(0)(0)
        Dim cashid As String = generate_cashTrasaction_Id()
        Assert.Equal(1, updatecashstatus(company, 250))
        Assert.Equal(1, addcashtransaction(cashid, Date.Today, 250, 0, "R1", "RAVI-Receipt", "2024/2025"))
        Assert.Equal(before + 250D, CDec(getcashinhand(company).Rows(0)(0)))
        Assert.NotEqual(cashid, generate_cashTrasaction_Id())
    End Sub

    ''' <summary>
    ''' The price of a batch comes from its retail or wholesale column.
    ''' </summary>
    <Fact>
    Public Sub BatchPriceComesFromTheChosenColumn()
        Stock("S4")
        Assert.Equal(30.0, fetchpprice("ACME", "SOAP", "B1", "", "S_PRICE", "S4"))
        Assert.Equal(25.0, fetchpprice("ACME", "SOAP", "B1", "", "w_s_price", "S4"))
        Assert.Equal(0.0, fetchpprice("ACME", "SOAP", "NONE", "", "s_price", "S4"))
    End Sub
End Class

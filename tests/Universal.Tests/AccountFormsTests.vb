Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' A company of its own, made once through companyregistration, with a financial year around
''' today, for the account, bank and cash forms.
''' </summary>
Public Class AccountCompany
    Public ReadOnly Name As String

    Sub New()
        Name = make()
    End Sub

    Public Shared Function make() As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim n As String = "ACC" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        TestCompanies.Made.Add(n)
        Call New companyregistration().createcompany(n, "MAIN ROAD", "0471 2222222", "9999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        FormsCompany.ExecIn(n, "insert into financialyearsettings(fyear,tyear,state)values(@p0,@p1,1)", New Date(Date.Today.Year - 1, 1, 1), New Date(Date.Today.Year + 1, 12, 31))
        Call New SelectCompany().setcompany(n)
        Return n
    End Function
End Class

''' <summary>
''' The forms of the accounts, banks, cash and the account reports, each opened on the company as a
''' user opens it, given what a user types, and read back from the database or from its grid.
''' </summary>
<Collection("Database")>
Public Class AccountFormsTests
    Implements IClassFixture(Of AccountCompany)
    Implements IDisposable

    ReadOnly company As String
    ReadOnly opened As New List(Of Form)

    Sub New(ByVal fixture As AccountCompany)
        company = fixture.Name
        Call New SelectCompany().setcompany(company)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each f In opened
            f.Close()
        Next
    End Sub

    Function open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        opened.Add(f)
        Return f
    End Function

    ''' <summary>
    ''' The first value of a query on the company that the forms work in now.
    ''' </summary>
    Shared Function scalar(ByVal sql As String, ParamArray values() As Object) As Object
        Return FormsCompany.QueryIn(New connection().dupcon.Database, sql, values).Rows(0)(0)
    End Function

    Sub exec(ByVal sql As String, ParamArray values() As Object)
        FormsCompany.ExecIn(company, sql, values)
    End Sub

    Shared Function cells(ByVal grid As DataGridView, ByVal col As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(col).FormattedValue.ToString).ToList
    End Function

    ''' <summary>
    ''' A bank account made through Bankcreation; returns its account number.
    ''' </summary>
    Function newbank(ByVal amount As Double) As String
        Dim f = open(Of Bankcreation)()
        Dim accno As String = Guid.NewGuid.ToString("N").Substring(0, 8)
        f.txtbank.Text = "SBI"
        f.txtbranch.Text = "MG ROAD"
        f.txtaccno.Text = accno
        f.txtholder.Text = "OWNER"
        f.txtamount.Text = amount
        Assert.NotEqual("", f.savebank())
        Return accno
    End Function

    ''' <summary>
    ''' The cash in hand, entered through Cashinhand when the company has none yet.
    ''' </summary>
    Function cashinhand() As Double
        If scalar("select count(*) from cash where status=0") = 0 Then
            Dim f = open(Of Cashinhand)()
            f.txtamount.Text = "10000"
            f.savecash()
        End If
        Return scalar("select cashinhand from cashstatus where status=0")
    End Function

    <Fact>
    Public Sub BankAccountGetsItsOpeningBalanceAndModifyMovesIt()
        Dim accno As String = newbank(5000)
        Assert.Equal(5000D, CDec(scalar("select camt from balance where accno=@p0", accno)))
        Dim f = open(Of Bankcreation)()
        Assert.Contains(accno, cells(f.dgv, "colaccno"))
        f.lblbid.Text = scalar("select bid from bankcreation where accno=@p0", accno)
        f.txtbank.Text = "SBI"
        f.txtbranch.Text = "MG ROAD"
        f.txtaccno.Text = accno
        f.txtamount.Text = "6000"
        Assert.Equal(1, f.modifybank())
        Assert.Equal(6000D, CDec(scalar("select camt from balance where accno=@p0", accno)))
    End Sub

    <Fact>
    Public Sub CashInHandIsEnteredOnceForTheCompany()
        AccountCompany.make()
        Dim f = open(Of Cashinhand)()
        f.txtamount.Text = "2500"
        Assert.Equal(1, f.savecash())
        Assert.Equal(2500D, CDec(scalar("select cashinhand from cashstatus where status=0")))
        Assert.Equal(0, f.savecash())
        Call New SelectCompany().setcompany(company)
    End Sub

    <Fact>
    Public Sub OldBalanceOfACustomerIsSavedOnce()
        Dim f = open(Of OLD_CUSTOMER_ENTRY)()
        f.txtname.Text = "OLD " & Guid.NewGuid.ToString("N").Substring(0, 6)
        f.txtbalance.Text = "750"
        Dim msg As String = ""
        Assert.Equal(1, f.saveoldbalance(msg))
        Assert.Equal(750D, CDec(scalar("select balamt from salesaccounts where customer=@p0 and sstatus=1", f.txtname.Text.ToUpper)))
        Assert.Equal(0, f.saveoldbalance(msg))
        Assert.NotEqual("", msg)
    End Sub

    <Fact>
    Public Sub BankExpenseIsListedAndTotalled()
        Dim f = open(Of bankdetails)()
        Dim before As Double = Val(f.txtexpense.Text)
        f.cbotype.Text = "Expense"
        f.txtpurpose.Text = "RENT"
        f.txtamount.Text = "300"
        Assert.Equal(1, f.savedetails())
        f.clear()
        Assert.Contains("RENT", cells(f.dgv, "colpurpose"))
        Assert.Equal(before + 300, Val(f.txtexpense.Text))
    End Sub

    <Fact>
    Public Sub BankIncomeOfTheOrdinaryFormIsListed()
        Dim f = open(Of bankdetailsordinary)()
        f.cbotype.Text = "Income"
        f.txtpurpose.Text = "INTEREST"
        f.txtamount.Text = "45"
        Assert.Equal(1, f.savedetails())
        f.clear()
        Assert.Contains("INTEREST", cells(f.dgv, "colpurpose"))
    End Sub

    <Fact>
    Public Sub DebitOfTheYearIsListedAndTotalled()
        Dim f = open(Of otherexpenses)()
        Dim before As Double = Val(f.txtdebit.Text)
        f.cbotype.Text = "Debit"
        f.txtpurpose.Text = "POSTAGE"
        f.txtamount.Text = "12"
        Assert.Equal(1, f.saveentry())
        f.clear()
        Assert.Contains("POSTAGE", cells(f.dgv, "colpurpose"))
        Assert.Equal(before + 12, Val(f.txtdebit.Text))
    End Sub

    <Fact>
    Public Sub DebitKeepsItsDateOnADayFirstMachine()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Dim f = open(Of otherexpenses)()
            f.dtpdate.Value = New Date(Date.Today.Year, 12, 5)
            f.cbotype.Text = "Debit"
            f.txtpurpose.Text = "COURIER"
            f.txtamount.Text = "30"
            Assert.Equal(1, f.saveentry())
            Assert.Equal(New Date(Date.Today.Year, 12, 5), CDate(scalar("select pdate from other_expenses where purpose='COURIER'")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub CreditOfTheOrdinaryCreditDebitEntryCanBeDeleted()
        Dim f = open(Of otherexpensesordinary)()
        f.cbotype.Text = "Credit"
        f.txtpurpose.Text = "SCRAP SALE"
        f.txtamount.Text = "100"
        Assert.Equal(1, f.saveentry())
        f.clear()
        Dim slno = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colpurpose").Value = "SCRAP SALE").Cells("colslno").Value
        f.lblslno.Text = slno
        Assert.Equal(1, f.deleteentry())
        Assert.Equal(1, CInt(scalar("select count(*) from other_expenses where slno=@p0 and status=1", slno)))
    End Sub

    <Fact>
    Public Sub DepositMovesCashIntoTheBank()
        Dim cash As Double = cashinhand()
        Dim accno As String = newbank(1000)
        Dim f = open(Of Depositform)()
        f.txtincharge.Text = "CASHIER"
        f.cbobank.Text = "SBI"
        f.cbobranch.Text = "MG ROAD"
        f.cboaccno.Text = accno
        f.txtamount.Text = "400"
        Dim id As String = f.savedeposit()
        Assert.NotEqual("", id)
        Assert.Equal(1400D, CDec(scalar("select camt from balance where accno=@p0", accno)))
        Assert.Equal(cash - 400, CDbl(scalar("select cashinhand from cashstatus where status=0")))
        Dim r = open(Of DepositReport)()
        Assert.Contains(id, cells(r.dgv, "colid"))
    End Sub

    <Fact>
    Public Sub PassingAReceiptChequeRaisesTheBank()
        Dim accno As String = newbank(0)
        exec("insert into payment(id,pdate,incharge,stationname,mode,bankname,chno,chdate,camt,checkstate,tobank,place,accno)values(@p0,@p1,'RAVI','ADVANCE','Cheque','CANARA','555',@p1,250,1,'SBI','MG ROAD',@p2)", "R" & accno, Date.Today, accno)
        Dim f = open(Of BankchequedetailsNew)()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colid").Value = "R" & accno)
        Assert.Equal(1, f.passcheque(row))
        Assert.Equal(250D, CDec(scalar("select camt from balance where accno=@p0", accno)))
        Dim p = open(Of bankpassedcheque)()
        Assert.Contains("555", cells(p.dgv, "colchno"))
    End Sub

    <Fact>
    Public Sub CancelledPaymentChequeIsListed()
        exec("insert into withdraw(id,wdate,incharge,purpose,bname,chno,chdate,chamt,checkstate,place,accno)values('W1',@p0,'RAVI','RENT','SBI','777',@p0,90,1,'MG ROAD','1')", Date.Today)
        Dim f = open(Of BankchequedetailsNew)()
        f.rbpayment.Checked = True
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colchno").Value = "777")
        Assert.Equal(1, f.cancelcheque(row))
        Dim c = open(Of bankcancelledcheque)()
        Assert.Contains("777", cells(c.dgv, "colchno"))
    End Sub

    <Fact>
    Public Sub PassedAndBouncedSalesChequesAreListedApart()
        exec("insert into bank_details(pdate,purpose,amount,amounttype,bankname,chno,chdate,checkstate,chequestatus,cancelstate)values(@p0,'C1-Sales',500,'Credit','SBI','901',@p0,1,1,0)", Date.Today)
        exec("insert into bank_details(pdate,purpose,amount,amounttype,bankname,chno,chdate,checkstate,chequestatus,cancelstate)values(@p0,'D1-Purchase',80,'Debit','SBI','902',@p0,1,0,1)", Date.Today)
        Dim p = open(Of PassedCheckReport)()
        Dim c = open(Of CancelledCheque)()
        Assert.Contains("901", cells(p.dgv, "colchno"))
        Assert.DoesNotContain("902", cells(p.dgv, "colchno"))
        Assert.Contains("902", cells(c.dgv, "colchno"))
        c.cbotype.Text = "Received"
        c.loadgrid()
        Assert.DoesNotContain("902", cells(c.dgv, "colchno"))
    End Sub

    <Fact>
    Public Sub VoucherChequeIsPassedIntoTheBank()
        Dim accno As String = newbank(100)
        exec("insert into bank_details(pdate,purpose,amount,amounttype,bankname,branch,accno,chno,chdate,checkstate,acc_type)values(@p0,'RENT RECEIVED',60,'Credit','SBI','MG ROAD',@p1,'303',@p0,1,1)", Date.Today, accno)
        Dim f = open(Of VoucherCheque)()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colchno").Value = "303")
        Assert.Equal(1, f.passcheque(row))
        Assert.Equal(160D, CDec(scalar("select camt from balance where accno=@p0", accno)))
        f.status = 1
        f.loadgrid()
        Assert.Contains("303", cells(f.dgv, "colchno"))
    End Sub

    <Fact>
    Public Sub ChequeVouchersAreListedInVoucherChequesAndPassed()
        Dim accno As String = newbank(1000)
        Dim chq As String = Guid.NewGuid.ToString("N").Substring(0, 6)
        SignIn("SuperAdmin")
        exec("insert into fx_purchaseaccounts(dealer,actualamt,sstatus,acc_type)values('VOUCHER RENT',0,1,1)")
        exec("insert into fx_salesaccounts(customer,actualamt,sstatus,acc_type)values('VOUCHER RENT',0,1,1)")
        Dim p = open(Of VoucherPayment)()
        Dim r = open(Of VoucherReceipt)()
        Using boxes As New MessageBoxes
            For Each f As Form In {p, r}
                Find(Of TextBox)(f, "cbodistributer").Text = "VOUCHER RENT"
                enter(Find(Of TextBox)(f, "cbodistributer"))
                Find(Of RadioButton)(f, "rb2").Checked = True
                Find(Of TextBox)(f, "txtcno").Text = chq
                Find(Of ComboBox)(f, "txtbank").Text = "SBI"
                Find(Of ComboBox)(f, "txtbranch").Text = "MG ROAD"
                Find(Of ComboBox)(f, "txtaccno").Text = accno
            Next
            p.txtamt.Text = "300"
            r.txtcamt.Text = "500"
            Click(p, "btnPay")
            Click(r, "btnPay")
            Assert.Equal({"Payment saved successfully", "Receipt saved successfully"}, boxes.Texts)
        End Using
        Dim c = open(Of VoucherCheque)()
        For Each mode In {"Payment", "Receipt"}
            c.cbomode.Text = mode
            Assert.Equal(1, c.passcheque(c.dgv.Rows.Cast(Of DataGridViewRow).First(Function(row) row.Cells("colchno").Value = chq)))
        Next
        Assert.Equal(1200D, CDec(scalar("select camt from balance where accno=@p0", accno)))
    End Sub

    <Fact>
    Public Sub ReceiptChequeIntoTheBankPickedIsInTheBankBalanceOncePassed()
        Dim accno As String = newbank(0)
        SignIn("SuperAdmin")
        Dim f = open(Of payment)()
        f.rb2.Checked = True
        f.txttobank.SelectedItem = "SBI"
        Assert.Equal("MG ROAD", f.cbobranch.Text)
        f.txtaccno.SelectedItem = accno
        Assert.Equal(accno, f.txtaccno.Text)
        f.cbostation.Text = "ADVANCE"
        f.txtincharge.Text = "MANU"
        f.txtcamt.Text = "275"
        f.txtcno.Text = "4711"
        f.txtbank.Text = "CANARA"
        Using New MessageBoxes
            Click(f, "btnPay")
        End Using
        Dim id As String = scalar("select id from payment where accno=@p0", accno)
        Dim c = open(Of BankchequedetailsNew)()
        Assert.Equal(1, c.passcheque(c.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colid").Value = id)))
        Dim b = open(Of bankbalreport)()
        Dim row = b.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colaccno").Value = accno)
        Assert.Equal("275.00", row.Cells("colbalance").FormattedValue)
        b.loadtransactions(row.Cells("colbid").Value)
        Assert.Contains("MANU-Cheque 4711", cells(b.dgvtrans, "colparticular"))
    End Sub

    <Fact>
    Public Sub PaymentEntryShowsTheBranchAccountAndBalanceOfTheBankPicked()
        Dim accno As String = newbank(420)
        Dim f = open(Of Paymentwithdraw)()
        f.rbc2.Checked = True
        f.cbobank.SelectedItem = "SBI"
        Assert.Equal("MG ROAD", f.cbobranch.Text)
        f.cboaccno.SelectedItem = accno
        Assert.Equal(420.0, Val(f.txtcbal.Text))
    End Sub

    <Fact>
    Public Sub BankBalanceReportListsTheAccountAndItsHistory()
        Dim accno As String = newbank(700)
        Dim f = open(Of bankbalreport)()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colaccno").Value = accno)
        Assert.Equal("700.00", row.Cells("colbalance").FormattedValue)
        f.loadtransactions(row.Cells("colbid").Value)
        Assert.Equal(700D, CDec(f.dgvtrans.Rows(0).Cells("colbal").Value))
    End Sub

    <Fact>
    Public Sub CashBookRunsFromTheOpeningCash()
        Dim cash As Double = cashinhand()
        exec("insert into cashtransactionhistory(cashid,cashdate,cashinc,cashexp,payid,particular)values('cashT',@p0,0,30,'T1','TEA')", Date.Today)
        Dim f = open(Of cashinhandreport)()
        Assert.Contains("TEA", cells(f.dgv, "colparticular"))
        Assert.Equal("Closing Balance", f.dgv.Rows(f.dgv.Rows.Count - 1).Cells("colparticular").Value)
    End Sub

    <Fact>
    Public Sub DayBookListsTheDaysEntriesBeforeAKindIsPicked()
        exec("insert into other_expenses(pdate,purpose,amount,amounttype,status)values(@p0,'DAYBOOK RENT',75,'credit',0)", Date.Today)
        Dim f = open(Of NewDayBook)()
        f.Button1.PerformClick()
        Assert.Contains("DAYBOOK RENT", cells(f.dgv, "purpose"))
    End Sub

    <Fact>
    Public Sub ReceiptEntriesAreListedWithTheirPrintTable()
        exec("insert into payment(id,pdate,incharge,stationname,mode,paidamt,camt)values('RC1',@p0,'SUNIL','DONATION','Cash',120,0)", Date.Today)
        Dim f = open(Of ReceiptEntryreport)()
        Assert.Contains("SUNIL", cells(f.dgv, "colname"))
        Dim dt As DataTable = f.receiptprint()
        Assert.Equal(f.dgv.Rows.Count, dt.Rows.Count)
        Assert.Equal(company, dt.Rows(0)("cCompany"))
    End Sub

    <Fact>
    Public Sub IncomeAndExpenditureBalancesWithTheExcess()
        exec("insert into withdraw(id,wdate,incharge,purpose,amount,chamt)values('W2',@p0,'X','ELECTRICITY',40,0)", Date.Today)
        Dim f = open(Of IncomeAndExpenditureAccount)()
        Dim last = f.dgv.Rows(f.dgv.Rows.Count - 1)
        Assert.Equal(last.Cells("colamount").Value, last.Cells("colamount1").Value)
        Assert.Contains("To ELECTRICITY", cells(f.dgv, "colparticulars"))
    End Sub

    <Fact>
    Public Sub ReceiptAndPaymentAccountCarriesTheBalanceDown()
        exec("insert into salesaccounts(customer,dop,actualamt,paidamt,camt,sstatus)values('CASH CUSTOMER',@p0,900,900,0,0)", Date.Today)
        Dim f = open(Of ReceiptAndPaymentReport)()
        Assert.Contains("To Sales Receipts", cells(f.dgv, "colparticulars"))
        Dim dt As DataTable = f.recpayprint()
        Assert.Equal(f.dgv.Rows.Count - 1, dt.Rows.Count)
    End Sub

    <Fact>
    Public Sub TradingAndProfitAndLossCarryTheGrossProfit()
        exec("insert into salesaccounts(customer,dop,actualamt,paidamt,camt,sstatus)values('TRADE',@p0,1000,0,0,0)", Date.Today)
        Dim gp As Double = TradingAcc.grossprofit(Date.Today.AddYears(-1), Date.Today.AddYears(1))
        Dim t = open(Of TradingAcc)()
        Assert.Contains("By Sales", cells(t.dgv, "colparticulars1"))
        Dim p = open(Of ProfitAndLossAccount)()
        Assert.Contains(IIf(gp >= 0, "By Gross Profit", "To Gross Loss"), cells(p.dgv, IIf(gp >= 0, "colparticulars1", "colparticulars")))
        Assert.Equal(p.dgv.Rows.Count - 1, p.PrintProfitAndLoss().Rows.Count)
    End Sub

    <Fact>
    Public Sub MonthlyReportTotalsTheMonthsSales()
        exec("insert into salesmaster(invoiceno,billdate,custname,granttotal,paidamt,balamt)values('M1',@p0,'MONTHLY',321,321,0)", Date.Today)
        Dim f = open(Of MonthlyReport)()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colmonth").Value = Format(Date.Today, "MMM yyyy"))
        Assert.True(CDbl(row.Cells("colsales").Value) >= 321)
    End Sub

    <Fact>
    Public Sub StatusReportShowsWhatADealerIsOwed()
        exec("insert into purchaseaccounts(dealer,dop,actualamt,paidamt,camt,sstatus)values('STATUSDEALER',@p0,500,200,0,0)", Date.Today)
        Dim f = open(Of StatusReport)()
        f.rbdealer.Checked = True
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colname").Value = "STATUSDEALER")
        Assert.Equal(300D, CDec(row.Cells("colbalance").Value))
    End Sub

    <Fact>
    Public Sub LeaseStatusShowsTheLeaseBalance()
        exec("insert into purchaseaccounts(dealer,dop,actualamt,paidamt,sstatus,mangolease)values('LEASEPARTY',@p0,1000,250,0,'LEASE')", Date.Today)
        Dim f = open(Of LeaseStatusReport)()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colname").Value = "LEASEPARTY")
        Assert.Equal(750D, CDec(row.Cells("colbalance").Value))
    End Sub

    <Fact>
    Public Sub SalesAndCustomerReportsListTheBills()
        exec("insert into salesmaster(invoiceno,billdate,custname,granttotal,paidamt,balamt,camt)values('S77',@p0,'REPORTCUST',150,100,50,0)", Date.Today)
        Dim s = open(Of SalesReport)()
        Assert.Contains("S77", cells(s.dgv, "colinvoice"))
        Dim c = open(Of CustomerReport)()
        Dim row = c.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colcustomer").Value = "REPORTCUST")
        Assert.Equal(50D, CDec(row.Cells("colbal").Value))
    End Sub

    <Fact>
    Public Sub CustomerListAndPhoneBookFindByName()
        exec("insert into customerrecords(custname,address)values('LISTCUST','BEACH ROAD')")
        exec("insert into dealerinfo(dealer,phone,mob,address)values('PHONEDEALER','0471','98470','PORT')")
        Dim l = open(Of CustomerList)()
        Assert.Contains("LISTCUST", cells(l.dgv, "colcustomer"))
        Dim p = open(Of PhoneBook)()
        p.txtname.Text = "PHONE"
        Assert.Equal({"PHONEDEALER"}, cells(p.dgv, "colname"))
    End Sub

    <Fact>
    Public Sub CapitalEntryIsListedWithItsType()
        Dim f = open(Of FxCapitalAccount)()
        f.cbopartner.Text = "PARTNER A"
        f.txtamount.Text = "50000"
        f.txtshare.Text = "60"
        Assert.Equal(1, f.saveentry())
        Assert.Equal(50000D, CDec(scalar("select sum(capital_amt) from fx_capital where business_man='PARTNER A' and typ='OP'")))
    End Sub

    <Fact>
    Public Sub CapitalAccountTakesCashAndStockDrawingsAndBalances()
        exec("insert into fx_capital(business_man,capital_amt,typ,proportion)values('PARTNER C',1000,'OP','50')")
        exec("insert into fx_drawings(d_date,businesman,d_value,cash_good)values(@p0,'PARTNER C',200,'CASH')", Date.Today)
        exec("insert into fx_drawings(d_date,businesman,d_value,cash_good)values(@p0,'PARTNER C',50,'GOODS')", Date.Today)
        Dim f = open(Of RptCapitalAcc)()
        f.cmbMan.Text = "PARTNER C"
        Using boxes As New MessageBoxes
            Click(f, "btnSearch")
            Assert.Empty(boxes.Texts)
        End Using
        Assert.Equal("200.00", f.dgv.Rows(2).Cells(2).Value)
        Assert.Equal("50.00", f.dgv.Rows(3).Cells(2).Value)
        Dim balance = f.dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) = "Balance c/d").Select(Function(r) CStr(r.Cells(2).Value)).ToList
        Assert.Equal({"750.00"}, balance)
    End Sub

    <Fact>
    Public Sub InterestOnDrawingsIsARateOnTheDrawings()
        exec("insert into fx_capital(business_man,capital_amt,typ,proportion)values('PARTNER D',1000,'OP','50')")
        Dim d = open(Of FxDrawingsEntry)()
        d.cbopartner.Text = "PARTNER D"
        d.txtamount.Text = "2000"
        Assert.Equal(1, d.saveentry())
        Dim f As New FxCapitalInterest
        f.Trn_Type = "LESS"
        f.Show()
        opened.Add(f)
        f.cbopartner.Text = "PARTNER D"
        f.txtrate.Text = "10"
        Assert.Equal("200.00", f.txtamount.Text)
        Assert.Equal(1, f.saveentry())
        Assert.Equal("LESS", CStr(scalar("select trn_type from fx_capital_interest where business_man='PARTNER D'")))
    End Sub

    <Fact>
    Public Sub PartnersPaymentIsSavedByPurpose()
        Dim f = open(Of FxPartnersPayment)()
        f.cbopartner.Text = "PARTNER P"
        f.cbotype.Text = "Salary"
        f.txtamount.Text = "1200"
        Assert.Equal(1, f.saveentry())
        Assert.Equal("Salary", CStr(scalar("select purpose from fx_payment where businesman='PARTNER P'")))
    End Sub

    <Fact>
    Public Sub FixedAssetsAreBoughtSoldAndDepreciated()
        Dim o = open(Of FxOpeningStock)()
        o.txtitem.Text = "LATHE " & Guid.NewGuid.ToString("N").Substring(0, 4)
        o.txtcompany.Text = "HMT"
        o.txtqty.Text = "2"
        o.txtprice.Text = "10000"
        Assert.Equal(1, o.saveasset())
        Dim item As String = o.txtitem.Text.ToUpper
        Dim p = open(Of FxPurchase)()
        p.txtdist.Text = "MACHINE HOUSE"
        p.txtitem.Text = item
        p.txtcompany.Text = "HMT"
        p.txtqty.Text = "1"
        p.txtprice.Text = "10000"
        p.btnadd.PerformClick()
        Assert.Equal(1, p.savebill())
        Assert.Equal(3.0, CDbl(scalar("select qty from fx_stockreport where item=@p0", item)))
        Dim s = open(Of FxSales)()
        s.cboitem.SelectedIndex = s.cboitem.Items.IndexOf(item & " (HMT)")
        s.txtdist.Text = "BUYER"
        s.txtqty.Text = "1"
        s.txtprice.Text = "8000"
        s.btnadd.PerformClick()
        Assert.Equal(1, s.savebill())
        Assert.Equal(2.0, CDbl(scalar("select qty from fx_stockreport where item=@p0", item)))
        Dim rp As New RptFx_SalePurchase
        rp.Trn_Type = "SAL"
        rp.Show()
        opened.Add(rp)
        Assert.Contains("BUYER", cells(rp.dgv, "coldist"))
        Dim v = open(Of FxStockValue)()
        Assert.Contains(item, cells(v.dgv, "colitem"))
        Dim d = open(Of FxDepreciation)()
        d.txtrate.Text = "10"
        Assert.Equal(Math.Round(Val(d.txtvalue.Text) / 10, 2), Val(d.txtamount.Text))
        Assert.Equal(1, d.saveentry())
        Dim m = open(Of FxMachineAcc)()
        Assert.Contains("By Depreciation A/c", cells(m.dgv, "colparticulars1"))
        Dim a = open(Of FxDpnAcc)()
        Assert.Contains("By Profit & Loss A/c", cells(a.dgv, "colparticulars1"))
    End Sub

    <Fact>
    Public Sub SaleProfitAndBadDebtReachTheDayBook()
        Dim p = open(Of FxDpnProfit)()
        p.cbotype.Text = "LOSS"
        p.txtamount.Text = "75"
        Assert.Equal(1, p.saveentry())
        Dim b = open(Of FxBadDebts)()
        b.txtremarks.Text = "SHOP 12 CLOSED"
        b.txtamount.Text = "33"
        Assert.Equal(1, b.saveentry())
        Dim d = open(Of Fx_DayBookAdvanced)()
        Assert.Contains("Loss on Sale", cells(d.dgv, "colparticulars"))
        Assert.Contains("SHOP 12 CLOSED", cells(d.dgv, "colparticulars"))
    End Sub

    <Fact>
    Public Sub AppropriationSharesTheProfitAmongThePartners()
        exec("insert into fx_capital(business_man,capital_amt,typ,proportion)values('SHARE ONE',100,'OP','50')")
        Dim f = open(Of Fx_ProfitLoss)()
        Assert.Contains("To SHARE ONE - Share of Profit", cells(f.dgv, "colparticulars"))
        Dim last = f.dgv.Rows(f.dgv.Rows.Count - 1)
        Assert.Equal(last.Cells("colamount").Value, last.Cells("colamount1").Value)
    End Sub

    <Fact>
    Public Sub LedgerShowsTheMonthsOfAnExpenseLedger()
        exec("insert into fx_purchaseaccounts(dealer,actualamt,sstatus,acc_type,dop)values('TELEPHONE',0,1,1,@p0)", Date.Today)
        exec("insert into fx_purchaseaccounts(dealer,actualamt,paidamt,camt,sstatus,acc_type,dop)values('TELEPHONE',0,90,0,0,1,@p0)", Date.Today)
        Dim f = open(Of fxLedger)()
        f.cboledger.SelectedIndex = f.cboledger.Items.IndexOf("TELEPHONE (Expense)")
        Assert.Equal("90.00 Dr", f.txttotal.Text)
    End Sub
End Class

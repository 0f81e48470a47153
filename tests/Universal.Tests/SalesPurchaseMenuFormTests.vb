Imports Universal
Imports System.Windows.Forms

''' <summary>
''' The sales and purchase forms against the database stand-in, shown and worked through
''' their own buttons and members. Each test keeps to its own days and numbers in the shared company.
''' </summary>
<Collection("Database")>
Public Class SalesPurchaseMenuFormTests
    Public Sub New()
        FormsCompany.Use()
    End Sub

    Private Shared Sub Range(ByVal from As DateTimePicker, ByVal [to] As DateTimePicker, ByVal day As Date)
        from.Value = day
        [to].Value = day
    End Sub

    <Fact>
    Public Sub TaxReportItemwiseListsPurchaseLinesWithTheirTax()
        Dim day As New Date(2021, 1, 5)
        FormsCompany.PurchaseBill("P9001", day, "DIST A", "TX ITEM", 2, 100, 5, 120)
        Dim f As New TaxReportItemwise
        f.Trn_Type = "PUR"
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("10.00", f.txttax.Text)
        Assert.Equal("210.00", f.txttotal.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TaxReportListsSalesBillsOfTheCustomer()
        Dim day As New Date(2021, 1, 6)
        FormsCompany.SalesBill("S9002", day, "CUST B", "TR ITEM", 1, 200, 10)
        FormsCompany.SalesBill("S9003", day, "CUST C", "TR ITEM", 1, 100, 10)
        Dim f As New TaxReport
        f.Trn_Type = "SAL"
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.cmbDist.SelectedItem = "CUST B"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("20.00", f.txttax.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TaxSearchStoresTheLinesOfOneRateForPrinting()
        Dim day As New Date(2021, 1, 7)
        FormsCompany.PurchaseBill("P9004", day, "DIST D", "TS ITEM", 4, 50, 12, 60)
        FormsCompany.PurchaseBill("P9005", day, "DIST D", "TS ITEM", 1, 50, 18, 60)
        Dim f As New taxsearch
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.cmbTax.SelectedItem = "12"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Dim printed As DataTable = taxsearch.SavePrinting(f.dgv)
        Assert.Equal("P9004", printed.Rows(0)("pno"))
        Assert.Equal(1, FormsCompany.Query("SELECT * FROM TAXSEARCH_PRINTING").Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalesTaxSearchListsTheSalesLinesOfTheRange()
        Dim day As New Date(2021, 1, 8)
        FormsCompany.SalesBill("S9006", day, "CUST E", "STS ITEM", 2, 100, 5)
        Dim f As New SalesTaxSearch
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("10.00", f.txttax.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub GSTPurchaseReportShowsTheBillsCGSTAndSGST()
        Dim day As New Date(2021, 1, 9)
        FormsCompany.PurchaseBill("P9007", day, "DIST F", "GST ITEM", 1, 100, 18, 150)
        FormsCompany.Exec("UPDATE PURCHASEMASTER SET CGST = 9, SGST = 9, discount = 0 WHERE PurchaseNo = 'P9007'")
        Dim f As New GSTtaxpurchasere
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("18.00", f.txttax.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalesSearchListsTheBillsAndTheirLines()
        Dim day As New Date(2021, 1, 10)
        FormsCompany.SalesBill("S9008", day, "CUST G", "SS ITEM", 3, 10, 0)
        Dim f As New salessearch
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("30.00", f.txttotal.Text)
        Assert.Equal("SS ITEM", salessearch.BillLines("S9008").Rows(0)("Item"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SalesSearchByFormTypeKeepsToTheTypeChosen()
        Dim day As New Date(2021, 1, 11)
        FormsCompany.SalesBill("S9009", day, "CUST H", "FT ITEM", 1, 10, 0)
        FormsCompany.SalesBill("B9010", day, "CUST H", "FT ITEM", 1, 20, 0)
        FormsCompany.Exec("UPDATE SALESMASTER SET invoicetype = '8B' WHERE invoiceNo = 'B9010'")
        Dim f As New salessearch_formtype
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.cboformtype.SelectedItem = "8B"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("B9010", f.dgv.Rows(0).Cells("colPurchaseNo").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub SearchBySupplierListsThePurchasesOfTheDistributor()
        Dim day As New Date(2021, 1, 12)
        FormsCompany.PurchaseBill("P9011", day, "DIST I", "SP ITEM", 1, 100, 0, 120)
        FormsCompany.PurchaseBill("P9012", day, "DIST J", "SP ITEM", 1, 100, 0, 120)
        Dim f As New searchbysupplier
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.cboDistributer.SelectedItem = "DIST J"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("P9012", f.dgv.Rows(0).Cells("colPurchaseNo").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub CreditNoteSearchListsTheNotesOfTheRange()
        Dim day As New Date(2021, 1, 13)
        FormsCompany.Exec("INSERT INTO CREDITNOTE_HEADER (invoiceno, crnno, crndate, custname, subtotal, taxamt, granttotal, status) VALUES ('CR1', 'CRN1', @p0, 'CUST K', 100, 5, 105, 0)", day)
        Dim f As New SalesReturnSearchNew
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("CRN1", f.dgv.Rows(0).Cells("colcrnno").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub DebitNoteSearchListsTheNotesOfTheRange()
        Dim day As New Date(2021, 1, 14)
        FormsCompany.Exec("INSERT INTO DEBITNOTE_HEADER (purchaseno, invoiceno, dbnno, dop, dealer, netvalue, taxamt, actualamt, status) VALUES ('DP1', 'DI1', 'DBN1', @p0, 'DIST L', 100, 5, 105, 0)", day)
        Dim f As New PurchaseReturnSearch1
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("DBN1", f.dgv.Rows(0).Cells("coldbnno").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReturnedPurchaseLeavesStockAndShowsInThePurchaseReturnList()
        Dim day As New Date(2021, 1, 15)
        FormsCompany.StockItem("PR1", "PRET ITEM", 10, "B1", "R1")
        FormsCompany.PurchaseBill("P9013", day, "DIST M", "PRET ITEM", 4, 40, 5, 50)
        Assert.Equal(1, invoicereturnspares1.ReturnBill("P9013"))
        Assert.Equal(6, FormsCompany.Stock("PR1"))
        Assert.Equal(-1, invoicereturnspares1.ReturnBill("P9013"))
        Dim f As New PurchaseReturnList
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("P9013", f.dgv.Rows(0).Cells("colpno").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub RemovedSaleGoesBackToStockAndIsMarkedReturned()
        Dim day As New Date(2021, 1, 16)
        FormsCompany.StockItem("SR1", "SRET ITEM", 10, "B1", "R1")
        FormsCompany.SalesBill("S9014", day, "CUST N", "SRET ITEM", 3, 50, 0)
        FormsCompany.Exec("UPDATE SALESDETAILS SET ItemCode = 'SR1' WHERE invoiceNo = 'S9014'")
        FormsCompany.Exec("INSERT INTO SALESACCOUNTS (invoiceno, DOP, Customer, ActualAmt, PaidAmt, balAmt, status) VALUES ('S9014', @p0, 'CUST N', 150, 150, 0, 0)", day)
        Assert.Equal(1, invoicereturnnew.RemoveBill("S9014", day))
        Assert.Equal(13, FormsCompany.Stock("SR1"))
        Dim acc As DataTable = FormsCompany.Query("SELECT status, rtn_date FROM SALESACCOUNTS WHERE invoiceno = 'S9014'")
        Assert.True(CBool(acc.Rows(0)("status")))
        Assert.Equal(day, CDate(acc.Rows(0)("rtn_date")))
        Assert.Equal(-1, invoicereturnnew.RemoveBill("S9014", day))
    End Sub

    <Fact>
    Public Sub MangoSalesSearchListsThePartysBills()
        Dim day As New Date(2021, 1, 17)
        FormsCompany.Exec("INSERT INTO SALESMASTERMANGO (pno, party, pdate, totqty, netval, exp, total, cashpaid, totbal, status) VALUES ('K9015', 'PARTY O', @p0, 100, 5000, 100, 5100, 5000, 100, 0)", day)
        Dim f As New salessearchmango
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("100.00", f.txtcredit.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub MangoPurchaseSearchListsThePartysBills()
        Dim day As New Date(2021, 1, 18)
        FormsCompany.Exec("INSERT INTO PURCHASEMASTERMANGO (pno, party, pdate, totqty, netval, exp, total, cashpaid, totbal, status) VALUES ('M9016', 'PARTY P', @p0, 50, 2500, 0, 2500, 2000, 500, 0)", day)
        Dim f As New purchasesearchmango
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("500.00", f.txtcredit.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub MangoSearchByItemOfTheSalesSideSumsTheGrade()
        Dim day As New Date(2021, 1, 19)
        FormsCompany.Exec("INSERT INTO SALESMASTERMANGO (pno, party, pdate, status) VALUES ('K9017', 'PARTY Q', @p0, 0)", day)
        FormsCompany.Exec("INSERT INTO MANGO_SALESDETAILS (pno, particulars, grade, qty, rate, amt) VALUES ('K9017', 'ALPHONSO', 'A', 10, 50, 500), ('K9017', 'ALPHONSO', 'B', 5, 30, 150)")
        Dim f As New purchasebyitemsearch
        f.trans_type = "SAL"
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.cbograde.SelectedItem = "A"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("500.00", f.txttotal.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SearchByDateListsTheItemsSoldThatDay()
        Dim day As New Date(2021, 1, 20)
        FormsCompany.SalesBill("S9018", day, "CUST R", "DATE ITEM", 2, 25, 0)
        Dim f As New searchbydate
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.txtitem.Text = "DATE"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("2", f.txtqty.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SavedPurchaseOrderIsReportedPendingUntilProcessed()
        Dim day As New Date(2021, 1, 21)
        Dim f As New PurchaseSaleOrder
        f.TrnType = "PUR"
        f.Show()
        f.dtp.Value = day
        f.cmbDist.Text = "DIST S"
        f.dgv.Rows.Add("ACME", "ORD ITEM", "STD", 5, 20, 5, "100.00")
        Dim pno As String = f.SaveOrder()
        Assert.StartsWith("PO", pno)
        f.Close()
        Dim r As New OrderReport
        r.TrnType = "PUR"
        r.Show()
        Range(r.dtpFrom, r.dtpTo, day)
        r.btnSearch.PerformClick()
        Assert.Equal(1, r.dgv.Rows.Count)
        Assert.Equal(pno, r.dgv.Rows(0).Cells("colpno").Value)
        Assert.Equal("Pending", r.dgv.Rows(0).Cells("colstatus").Value)
        r.Close()
    End Sub

    <Fact>
    Public Sub ManufacturingOrderKeepsItsAdvance()
        Dim f As New ManufactOrder
        f.TrnType = "MAN"
        f.Show()
        f.cmbDist.Text = "CUST T"
        f.txtAdvance.Text = "750"
        f.dgv.Rows.Add("ACME", "MADE ITEM", "STD", 2, 1000, 5, "2000.00")
        Dim pno As String = f.SaveOrder()
        Assert.StartsWith("MO", pno)
        Dim h As DataTable = FormsCompany.Query("SELECT typ, advance FROM PURCH_ORDER_HEADER WHERE pno = @p0", pno)
        Assert.Equal("MAN", h.Rows(0)("typ"))
        Assert.Equal(750D, CDec(h.Rows(0)("advance")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ChequeDetailsListsTheSalesChequesOfTheRange()
        Dim day As New Date(2021, 1, 22)
        FormsCompany.Exec("INSERT INTO SALESACCOUNTS (invoiceno, DOP, Customer, ActualAmt, PaidAmt, balAmt, camt, Chno, bankname, chdate, status) VALUES ('S9019', @p0, 'CUST U', 300, 0, 0, 300, '445566', 'SBI', @p0, 0)", day)
        Dim f As New chequedetailsNew
        f.status = 0
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("445566", f.dgv.Rows(0).Cells("colchno").Value)
        Assert.Equal("300.00", f.txttotal.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' A purchase entry's cheque, whose date the purchase entry keeps with the bill, is listed with
    ''' that date beside a Purchase Account payment's cheque.
    ''' </summary>
    <Fact>
    Public Sub ChequeDetailsListsAPurchaseChequeWithTheDateOfItsBill()
        Dim day As New Date(2021, 1, 25)
        Call New operations().insertpurchaseaccount1duplicate("PuP9025", day.AddDays(-3), "DIST Z", "", 2765, 0, 0, "TOWN", 2765, "INV-P9025", 2765, "PURCHQ601", "SBI", "Cheque", "KOCHI", "111", 0, 0, "2020-2021")
        FormsCompany.Exec("INSERT INTO PURCHASEMASTER (PurchaseNo, InvoiceNo, DOP, Dealer, mode, cno, camt, chdate, ActualAmt, PaidAmt, BalAmt, fina_year, status) VALUES ('P9025', 'INV-P9025', @p0, 'DIST Z', 'Cheque', 'PURCHQ601', 2765, @p1, 2765, 0, 0, '2020-2021', 0)", day.AddDays(-3), day)
        FormsCompany.Exec("INSERT INTO PURCHASEACCOUNTS (pno, DOP, Dealer, camt, cno, Bankname, chdate, pstate, status) VALUES ('PA9025', @p0, 'DIST Z', 500, 'PAYCHQ602', 'SBI', @p0, 1, 0)", day)
        Dim f As New chequedetailsNew
        f.status = 1
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal({"PURCHQ601", "PAYCHQ602"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colchno").Value)).ToArray)
        Assert.Equal({day, day}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(r.Cells("colchdate").Value)).ToArray)
        Assert.Equal("3265.00", f.txttotal.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PreSaleBillIsSavedWithItsLinesAndExpenses()
        Dim f As New PreMangoSales
        f.Show()
        f.Party1.Text = "PARTY V"
        f.Item_Description.Text = "MALLIKA"
        f.Item_Grade.Text = "A"
        f.txtqty.Text = "10"
        f.txtrate.Text = "40"
        f.btnAdd.PerformClick()
        f.txtmt1.Text = "LOADING"
        f.txtMTV1.Text = "50"
        Assert.Equal("450", f.txtTotal.Text)
        Assert.True(f.SaveBill())
        Dim h As DataTable = FormsCompany.Query("SELECT party, total, mt1, mt1v FROM PRESALESMASTERMANGO WHERE pno = @p0", f.lblPurchaseno.Text)
        Assert.Equal("PARTY V", h.Rows(0)("party"))
        Assert.Equal(450D, CDec(h.Rows(0)("total")))
        Assert.Equal(1, FormsCompany.Query("SELECT * FROM PREMANGO_SALESDETAILS WHERE pno = @p0", f.lblPurchaseno.Text).Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub QuotationOfAStockItemIsSavedAndFoundAgain()
        FormsCompany.StockItem("QT1", "QUOTE ITEM", 5, "QB1", "R1")
        Dim f As New QuotationEntry
        f.Show()
        f.txtname.Text = "CUST W"
        f.cbocompany.Text = "ACME"
        f.cboitem.Text = "QUOTE ITEM"
        f.cbosubcat.Text = "STD"
        f.cbobatch.Text = "QB1"
        f.txtqty.Text = "2"
        f.txtprice.Text = "50"
        f.btnAdd.PerformClick()
        Assert.True(f.SaveQuotation())
        Dim entry As String = f.lblentryno.Text
        Assert.Equal(100D, CDec(FormsCompany.Query("SELECT total FROM QT_HEADER WHERE entry_no = @p0", entry).Rows(0)(0)))
        Assert.Equal("QT1", FormsCompany.Query("SELECT itemcode FROM QT_DETAILS WHERE entry_no = @p0", entry).Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintAllGathersTheLinesOfTheBillsOfTheRange()
        Dim day As New Date(2021, 1, 23)
        FormsCompany.SalesBill("S9020", day, "CUST X", "PA ITEM", 1, 10, 0)
        FormsCompany.SalesBill("S9021", day, "CUST Y", "PA ITEM", 2, 10, 0)
        Dim f As New PrintContinues
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(2, f.dgv.Rows.Count)
        Dim dt As DataTable = f.BillTable()
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("S9021", dt.Rows(1)("Bill_No"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PurchaseBillMovesIntoTheOtherCompanyWithItsStock()
        Dim day As New Date(2021, 1, 24)
        FormsCompany.PurchaseBill("P9022", day, "DIST Z", "SEC ITEM", 7, 30, 0, 45)
        Dim f As New SecAccountPurchase
        f.Show()
        f.cboFromdb.SelectedItem = FormsCompany.Name
        f.cboTodb.SelectedItem = FormsCompany.Other
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        f.dgviewitem.Rows.Add(True, 1, "ACME", "SEC ITEM", "STD", "B1", "R1", 7, 30, 0, 0, 210, 45, 0)
        Dim newno As String = f.TransferBill("P9022")
        Dim moved As DataTable = FormsCompany.QueryIn(FormsCompany.Other, "SELECT refno FROM PURCHASEMASTER WHERE PurchaseNo = @p0", newno)
        Assert.Equal("P9022", moved.Rows(0)(0))
        Assert.Equal(7.0, CDbl(FormsCompany.QueryIn(FormsCompany.Other, "SELECT SUM(qty) FROM STOCKREPORT WHERE Item = 'SEC ITEM'").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub SundryDebtorClosingBalanceBecomesItsBalanceInTheOtherCompany()
        FormsCompany.Exec("INSERT INTO SUNDRY_DETAILS (name, bal, type, status) VALUES ('DEBTOR AA', 100, 'Debtor', 0)")
        FormsCompany.Exec("INSERT INTO SALESACCOUNTS (invoiceno, Customer, ActualAmt, PaidAmt, camt, status) VALUES ('S9023', 'DEBTOR AA', 500, 200, 50, 0)")
        Dim f As New sundrydetailstransfer
        f.Show()
        f.cboFromdb.SelectedItem = FormsCompany.Name
        f.cboTodb.SelectedItem = FormsCompany.Other
        f.cboCD.SelectedItem = "Debtor"
        f.btnSearch.PerformClick()
        For Each r As DataGridViewRow In f.dgv.Rows
            r.Cells("colcheck").Value = (r.Cells("colname").Value = "DEBTOR AA")
        Next
        Assert.Equal(1, f.TransferParties())
        Assert.Equal(350D, CDec(FormsCompany.QueryIn(FormsCompany.Other, "SELECT bal FROM SUNDRY_DETAILS WHERE name = 'DEBTOR AA'").Rows(0)(0)))
        f.Close()
    End Sub
End Class

Imports Universal
Imports System.Windows.Forms

''' <summary>
''' The stock and manufacturing forms against the database stand-in, shown and worked
''' through their own buttons.
''' </summary>
<Collection("Database")>
Public Class StockFormTests
    Public Sub New()
        FormsCompany.Use()
    End Sub

    Private Shared Sub Range(ByVal from As DateTimePicker, ByVal [to] As DateTimePicker, ByVal day As Date)
        from.Value = day
        [to].Value = day
    End Sub

    <Fact>
    Public Sub ItemStockReportListsTheBatchesAndTheLowStock()
        FormsCompany.StockItem("IS1", "ISR ITEM", 4, "B1", "R1")
        FormsCompany.Exec("INSERT INTO STOCKREPORT (ItemCode, company, Item, subcategory, qty, rack, batchcode, status) VALUES ('IS1', 'ACME', 'ISR ITEM', 'STD', 3, 'R2', 'B2', 0)")
        Dim f As New StockReport_By_Item
        f.Show()
        f.cboitem.Text = "ISR ITEM"
        f.btnSearch.PerformClick()
        Assert.Equal(2, f.dgv.Rows.Count)
        Assert.Equal("7", f.txttotal.Text)
        f.txtlimit.Text = "7"
        f.btnFewStock.PerformClick()
        Assert.Contains("ISR ITEM", f.Printfewstock.Rows.Cast(Of DataRow).Select(Function(r) r("fitem").ToString))
        f.Close()
    End Sub

    <Fact>
    Public Sub StockOnDateListsOnlyTheItemTyped()
        FormsCompany.StockItem("SD1", "SOD ITEM", 4, "B1", "R1")
        FormsCompany.StockItem("SD2", "SOD OTHER", 2, "B1", "R1")
        Dim f As New StockOnDate
        f.Show()
        f.txtItem.Text = "SOD I"
        Dim items = f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value & "").Where(Function(v) v.StartsWith("SOD")).ToList
        Assert.Equal({"SOD ITEM"}, items)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExpiredStockReportTotalsTheValueOfTheExpiredBatches()
        For Each batch As String In {"EX1", "EX2"}
            FormsCompany.Exec("INSERT INTO STOCKREPORT (ItemCode, company, Item, subcategory, qty, batchcode, p_price, ExpiryDate, status) VALUES ('EXP1', 'ACME', 'EXP ITEM', 'EXP', 1, @p0, 2.5, @p1, 0)", batch, New Date(1989, 6, 1))
        Next
        Try
            Dim f As New Expired_Stock_Report
            f.Show()
            f.dtsearch.Value = New Date(1990, 1, 1)
            Assert.Equal(2, f.dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal(5.0, CDbl(f.txtstock.Text))
            f.Close()
        Finally
            FormsCompany.Exec("DELETE FROM STOCKREPORT WHERE ItemCode = 'EXP1'")
        End Try
    End Sub

    <Fact>
    Public Sub OtherStationEntryIsSavedAndListed()
        Dim f As New otherstationentry
        f.Show()
        f.cbostation.Text = "STATION A"
        f.cbocompany.Text = "ACME"
        f.txtqty.Text = "12"
        f.btnSave.PerformClick()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colstation").Value = "STATION A")
        Assert.Equal(12.0, CDbl(row.Cells("colremain").Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub StockSentToAStationAndBackMovesBetweenTheStocks()
        FormsCompany.StockItem("OS1", "OS ITEM", 10, "B1", "R1")
        Dim f As New otherstationstock
        f.Show()
        f.cbostation.Text = "STATION B"
        f.cbocompany.Text = "ACME"
        f.cboitem.Text = "OS ITEM"
        f.cbosubcat.Text = "STD"
        f.cbobatch.Text = "B1"
        f.Move(True, 4)
        f.Move(False, 1)
        Assert.Equal(7, FormsCompany.Stock("OS1"))
        Assert.Equal(3.0, CDbl(FormsCompany.Query("SELECT qty FROM OTHERSTATIONSTOCK WHERE stationname = 'STATION B' AND itemcode = 'OS1'").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub OtherStationReportListsWhatWentToTheStation()
        Dim day As New Date(2021, 3, 5)
        FormsCompany.Exec("INSERT INTO OTHERSTATIONSTOCK (stationname, sdate, item, qty, company, itemcode, status) VALUES ('STATION C', @p0, 'OSR ITEM', 6, 'ACME', 'OR1', 0)", day)
        FormsCompany.Exec("INSERT INTO OTHERSTATIONENTRY (stationname, company, qty, qtyremain, edate, status) VALUES ('STATION C', 'ACME', 9, 9, @p0, 0)", day)
        Dim f As New otherstationreport
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.cbostation.SelectedItem = "STATION C"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal(1, f.dgv1.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub StockMovesIntoTheOtherCompany()
        FormsCompany.StockItem("SA1", "SECSTK ITEM", 8, "B9", "R9")
        Dim f As New SecAccountStock
        f.Show()
        f.cboFromdb.SelectedItem = FormsCompany.Name
        f.cboTodb.SelectedItem = FormsCompany.Other
        f.txtitem.Text = "SECSTK"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        f.dgv.Rows(0).Cells("colcheck").Value = True
        f.dgv.Rows(0).Cells("colqty").Value = 5
        Assert.Equal(1, f.MoveStock())
        Assert.Equal(5.0, CDbl(FormsCompany.QueryIn(FormsCompany.Other, "SELECT SUM(qty) FROM STOCKREPORT WHERE Item = 'SECSTK ITEM' AND batchcode = 'B9'").Rows(0)(0)))
        Assert.Equal(8, FormsCompany.Stock("SA1"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProductIsSavedWithItsRawMaterial()
        FormsCompany.StockItem("PM1", "PM PRODUCT", 0, "B1", "R1")
        FormsCompany.StockItem("PM2", "PM MATERIAL", 20, "B1", "R1")
        Dim f As New productmaster
        f.Show()
        f.cbocompany.Text = "ACME"
        f.cboitem.Text = "PM PRODUCT"
        f.cbosubcat.Text = "STD"
        f.lblitemcode.Text = "PM1"
        f.cbocomp2.Text = "ACME"
        f.cboitem2.Text = "PM MATERIAL"
        f.cbosubcat2.Text = "STD"
        f.txtqty.Text = "4"
        f.btnAdd.PerformClick()
        Assert.True(f.SaveProduct())
        Dim d As DataTable = FormsCompany.Query("SELECT d.ItemCode, d.SpareQty FROM ProductMaster AS m INNER JOIN ProductDetails AS d ON d.mfid = m.mfid WHERE m.ItemCode = 'PM1'")
        Assert.Equal("PM2", d.Rows(0)(0))
        Assert.Equal(4.0, CDbl(d.Rows(0)(1)))
        f.Close()
    End Sub

    <Fact>
    Public Sub RawMaterialDetailsCountTheUnitsTheStockMakes()
        FormsCompany.StockItem("RM1", "RM MATERIAL", 10, "B1", "R1")
        FormsCompany.Exec("INSERT INTO ProductMaster (mfid, Product, ItemCode, MAke, SubCat, status) VALUES ('MF900', 'RM PRODUCT', 'RM0', 'ACME', 'STD', 0)")
        FormsCompany.Exec("INSERT INTO ProductDetails (mfid, itmslno, SpareComp, SpareItem, SpareSubCat, SpareQty, ItemCode, status) VALUES ('MF900', 1, 'ACME', 'RM MATERIAL', 'STD', 3, 'RM1', 0)")
        Dim f As New Manufacturing_Unit_Stock
        f.Show()
        Dim row = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colmfid").Value = "MF900")
        Assert.Equal(3.0, CDbl(row.Cells("colunits").Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub FinishedRunGoesIntoStockAndIntoTheFinishedProductReport()
        Dim day As New Date(2021, 3, 6)
        FormsCompany.Exec("INSERT INTO ITEMMASTER (ItemCode, company, item, subcategory, category, Sp, Tax, status) VALUES ('FP1', 'ACME', 'FP ITEM', 'STD', 'GENERAL', 90, 5, 0)")
        FormsCompany.Exec("INSERT INTO MANUFACTURING_PRODUCT (ID, MFID, ItemCode, company, item, subcategory, qty, totalprice, unitprice, mfdate, status, mfstatus) VALUES ('901', 'MF1', 'FP1', 'ACME', 'FP ITEM', 'STD', 5, 300, 60, @p0, 0, 0)", day)
        Dim f As New ManufacturingStock
        f.Show()
        Assert.Contains("901", f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colid").Value.ToString))
        f.SelectRun("901")
        Assert.Equal("MF901", f.txtbcode.Text)
        f.txtmfqty.Text = "4"
        Assert.True(f.FinishRun())
        Assert.Equal(4, FormsCompany.Stock("FP1"))
        f.Close()
        Dim rep As New ManufacturedStockReport
        rep.Show()
        Range(rep.dtpFrom, rep.dtpTo, day)
        rep.btnSearch.PerformClick()
        Assert.Equal(1, rep.dgv.Rows.Count)
        Assert.Equal("4", rep.txtmade.Text)
        rep.Close()
    End Sub

    <Fact>
    Public Sub PriceListIsFoundByItemAndStoredForPrinting()
        FormsCompany.StockItem("PL1", "PRICE ITEM", 3, "B1", "R1")
        Dim f As New salesprice
        f.Show()
        f.rbitem.Checked = True
        f.txtsearch.Text = "PRICE ITEM"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Dim printed As DataTable = f.SavePrinting()
        Assert.Equal("PRICE ITEM", printed.Rows(0)("item"))
        Assert.Equal(50D, CDec(printed.Rows(0)("sp")))
        f.Close()
    End Sub

    <Fact>
    Public Sub PurchasePriceReportShowsTheLinesSoldBelowCost()
        Dim day As New Date(2021, 3, 7)
        FormsCompany.PurchaseBill("P9301", day, "DIST SP", "CHEAP ITEM", 1, 100, 10, 105)
        FormsCompany.PurchaseBill("P9302", day, "DIST SP", "FAIR ITEM", 1, 100, 10, 130)
        Dim f As New ShortPriceInPurchase
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal(5.0, CDbl(f.dgv.Rows(0).Cells("colshort").Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub BatchCodeSearchFindsWhoBoughtTheBatch()
        Dim day As New Date(2021, 3, 8)
        FormsCompany.SalesBill("S9303", day, "CUST BC", "BC ITEM", 2, 10, 0)
        FormsCompany.Exec("UPDATE SALESDETAILS SET bcode = 'LOT77' WHERE invoiceNo = 'S9303'")
        Dim f As New SearchBachcodeDetails
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.txtbcode.Text = "LOT77"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("CUST BC", f.dgv.Rows(0).Cells("colcustomer").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub SerialNumberFindsTheCustomer()
        Dim day As New Date(2021, 3, 9)
        FormsCompany.SalesBill("S9304", day, "CUST SL", "BATTERY", 1, 4000, 0)
        FormsCompany.Exec("UPDATE SALESDETAILS SET battery_slno = 'BT-5521' WHERE invoiceNo = 'S9304'")
        Dim f As New CustomerWithSlNo
        f.Show()
        Range(f.dtpFrom, f.dtpTo, day)
        f.txtslno.Text = "5521"
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Count)
        Assert.Equal("CUST SL", f.dgv.Rows(0).Cells("colcustomer").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub StockTransferReportListsTheTransfersOfTheRangeWithTheirValue()
        Dim day As New Date(2021, 3, 4)
        FormsCompany.StockItem("ST1", "ST ITEM", 10, "B1", "R1")
        FormsCompany.Exec("INSERT INTO STOCKTRANSFERMASTER (id, purpose, trans_date, state, status) VALUES ('T900', 'BRANCH', @p0, 'T', 0)", day)
        FormsCompany.Exec("INSERT INTO STOCKTRANSFERDETAILS (id, company, item, subcategory, bcode, qty, rack, itemcode, status) VALUES ('T900', 'ACME', 'ST ITEM', 'STD', 'B1', 3, 'R1', 'ST1', 0)")
        Dim f As New StocktransferReport
        f.Show()
        f.cbostatus.SelectedIndex = 0
        f.dtp1.Value = day
        f.Dtp2.Value = day
        f.btnsearch.PerformClick()
        Assert.Equal(1, f.dgviewitem.Rows.Count)
        Assert.Equal("T900", f.dgviewitem.Rows(0).Cells("colid").Value)
        Assert.Equal("120.00", f.txtpv.Text)
        Assert.Equal("30.00", f.txtpamt.Text)
        Assert.Equal("ST ITEM", f.StockTransfer.Rows(0)("Item"))
        f.Close()
    End Sub
End Class

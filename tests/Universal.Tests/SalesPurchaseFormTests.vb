Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports Universal

''' <summary>
''' The print, dialog and report forms that the sales and purchase forms open, each through its own
''' code against the database of a company made for these tests.
''' </summary>
<Collection("Database")>
Public Class SalesPurchaseFormTests
    Shared ReadOnly company As String = newcompany()

    Private Shared Function newcompany() As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim name As String = "F" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        Dim reg As New companyregistration
        TestCompanies.Made.Add(name)
        reg.createcompany(name, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Return name
    End Function

    ' Other tests pick other companies, so each test picks this one again.
    Public Sub New()
        Dim sc As New SelectCompany
        sc.setcompany(company)
    End Sub

    ''' <summary>Runs a statement on the company database; p holds name, value pairs.</summary>
    Private Shared Sub Exec(ByVal sql As String, ParamArray p() As Object)
        Using con As New SqlConnection(New connection().dupconstr)
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To p.Length - 1 Step 2
                cmd.Parameters.AddWithValue(p(i), p(i + 1))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Read(ByVal sql As String, ParamArray p() As Object) As DataTable
        Dim da As New SqlDataAdapter(sql, New connection().dupconstr)
        For i As Integer = 0 To p.Length - 1 Step 2
            da.SelectCommand.Parameters.AddWithValue(p(i), p(i + 1))
        Next
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Shared Function Unique(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    <Fact>
    Public Sub QuickAddItemSavesAnItemThePurchaseEntryFinds()
        Dim q As New QuickAddItem
        Dim item As String = Unique("BOLT")
        Dim code As String = q.newitemcode()
        Assert.Equal(1, q.insertitem(code, "ACME", item, "HARDWARE", "M6", "7318", 18, 5, "2024/2025"))
        Assert.True(q.itemexists("ACME", item, "M6"))
        Dim dt As DataTable = Read("select itemcode, Tax from ITEMMASTER where company=@c and item=@i and subcategory=@s and status=0", "@c", "ACME", "@i", item, "@s", "M6")
        Assert.Equal(code, dt.Rows(0)(0).ToString)
        Assert.Equal(CStr(CInt(code) + 1), q.newitemcode())
    End Sub

    <Fact>
    Public Sub PurchaseDialogKeepsQuantityAndTotalOnOkAndEmptiesThemOnCancel()
        Dim d As New PurchaseDialog
        d.Show()
        d.txtQty.Text = "4"
        d.txtTotal.Text = "1000"
        d.btnOk.PerformClick()
        Assert.Equal(DialogResult.OK, d.DialogResult)
        Assert.Equal("4", d.txtQty.Text)
        Assert.Equal("1000", d.txtTotal.Text)

        Dim c As New PurchaseDialog
        c.Show()
        c.txtQty.Text = "4"
        c.btnCancel.PerformClick()
        Assert.Equal("", c.txtQty.Text)
    End Sub

    <Fact>
    Public Sub PriceDetailsListsThePricesOfTheCompanyTyped()
        Dim maker As String = Unique("MK")
        Exec("insert into STOCKREPORT(ItemCode, company, Item, qty, s_price, w_s_price, p_price, tax, mrp, batchcode, category, subcategory, status) values('P1', @c, 'SOAP', 5, 40, 35, 30, 18, 45, 'B1', 'FMCG', 'SMALL', 0)", "@c", maker)
        Exec("insert into STOCKREPORT(ItemCode, company, Item, qty, s_price, w_s_price, p_price, tax, mrp, batchcode, category, subcategory, status) values('P2', 'OTHER', 'OIL', 5, 90, 80, 70, 5, 99, 'B1', 'FMCG', '1L', 0)")
        Dim p As New PriceDetails
        p.Show()
        p.txtcompany.Text = maker
        Assert.Equal(1, p.dgv.Rows.Count)
        Assert.Equal("SOAP", p.dgv.Rows(0).Cells("colitem").Value)
        Assert.Equal(40D, CDec(p.dgv.Rows(0).Cells("colsprice").Value))
        p.Close()
    End Sub

    <Fact>
    Public Sub MOrderReportShowsWhatAnOrderStillAwaits()
        Dim pno As String = Unique("MO")
        Exec("insert into purch_order_header(pno, distributor, typ, pdate, status) values(@p, 'CUST', 'MAN', @d, 0)", "@p", pno, "@d", Today)
        Exec("insert into purch_order_details(company, itemname, subcategory, qty, rate, pno, sale_qty) values('ACME', 'TABLE', 'TEAK', 10, 500, @p, 4)", "@p", pno)
        Dim m As New MOrderReport
        m.whrpart = pno
        m.Show()
        Assert.Equal(1, m.dgv.Rows.Count)
        Assert.Equal(6.0, CDbl(m.dgv.Rows(0).Cells("colbal").Value))
        Assert.Equal("Pending", m.dgv.Rows(0).Cells("colstatus").Value)
        m.Close()
    End Sub

    <Fact>
    Public Sub AddGstItemSetsTheRateOnTheItemAndEveryBatch()
        Dim code As String = Unique("G")
        Exec("insert into ITEMMASTER(ItemCode, company, item, Tax, status) values(@i, 'ACME', 'RICE', 0, 0)", "@i", code)
        Exec("insert into STOCKREPORT(ItemCode, company, Item, qty, batchcode, status) values(@i, 'ACME', 'RICE', 5, 'B1', 0)", "@i", code)
        Exec("insert into STOCKREPORT(ItemCode, company, Item, qty, batchcode, status) values(@i, 'ACME', 'RICE', 7, 'B2', 0)", "@i", code)
        Assert.Equal(1, New AddGstItem().updateGST(code, 2.5, 2.5, "KERALA"))
        Assert.Equal(5.0, CDbl(Read("select Tax from ITEMMASTER where ItemCode=@i", "@i", code).Rows(0)(0)))
        Dim batches As DataTable = Read("select CGST, SGST, tax, state from STOCKREPORT where ItemCode=@i", "@i", code)
        Assert.Equal(2, batches.Rows.Count)
        For Each r As DataRow In batches.Rows
            Assert.Equal(2.5, CDbl(r("CGST")))
            Assert.Equal(5.0, CDbl(r("tax")))
            Assert.Equal("KERALA", r("state"))
        Next
    End Sub

    <Fact>
    Public Sub ExportAcessWritesEveryLiveItemAsQuotedFields()
        Dim item As String = Unique("NUT")
        Exec("insert into ITEMMASTER(ItemCode, company, item, Sp, status) values('E1', 'ACME, INC', @i, 12, 0)", "@i", item)
        Exec("insert into ITEMMASTER(ItemCode, company, item, Sp, status) values('E2', 'ACME', @i, 12, 1)", "@i", item & "OLD")
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("items") & ".csv")
        Dim n As Integer = New ExportAcess().exportitems(path)
        Dim lines() As String = File.ReadAllLines(path)
        File.Delete(path)
        Assert.Equal(CInt(Read("select count(*) from ITEMMASTER where status=0").Rows(0)(0)), n)
        Assert.Equal(n + 1, lines.Length)
        Assert.Contains(lines, Function(l) l.StartsWith("""E1"",""ACME, INC"",""" & item & """"))
        Assert.DoesNotContain(lines, Function(l) l.Contains(item & "OLD"))
    End Sub

    <Fact>
    Public Sub BarcodePrintingPutsTheLabelsOnAsManyPagesAsTheyFill()
        Dim png As Byte()
        Using bmp As New Bitmap(120, 40), ms As New MemoryStream
            bmp.Save(ms, Imaging.ImageFormat.Png)
            png = ms.ToArray
        End Using
        Exec("delete from barcodedetails")
        For i As Integer = 1 To 40
            Exec("insert into barcodedetails(company, barcode) values(@c, @b)", "@c", "I" & i & " ACME", "@b", png)
        Next
        Dim b As New barcodeprinting
        b.loadbarcodes()
        Dim preview As New PreviewPrintController
        b.PrintDocument1.PrintController = preview
        b.PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
        b.PrintDocument1.Print()
        ' Three labels a row, nine rows on an A4 page: 40 labels take two pages.
        Assert.Equal(2, preview.GetPreviewPageInfo().Length)
    End Sub

    <Fact>
    Public Sub DprintMergesTheLinesOfOneItemOnTheReceipt()
        Exec("delete from THERMALPRINT")
        Exec("insert into THERMALPRINT(billno, billdate, item, subcategory, rate, Mrp, qty, total, billtotal) values('T1', @d, 'SOAP', '', 10, 12, 2, 20, 80)", "@d", Today)
        Exec("insert into THERMALPRINT(billno, billdate, item, subcategory, rate, Mrp, qty, total, billtotal) values('T1', @d, 'SOAP', '', 10, 12, 3, 30, 80)", "@d", Today)
        Exec("insert into THERMALPRINT(billno, billdate, item, subcategory, rate, Mrp, qty, total, billtotal) values('T1', @d, 'OIL', '', 30, 30, 1, 30, 80)", "@d", Today)
        Dim d As New dprint
        Dim preview As New PreviewPrintController
        d.PrintDocument1.PrintController = preview
        d.BTNFN()
        Assert.Equal(2, d.dt.Rows.Count)
        Dim soap As DataRow = d.dt.Select("item='SOAP'")(0)
        Assert.Equal(5.0, CDbl(soap("qty")))
        Assert.Equal(1, preview.GetPreviewPageInfo().Length)
    End Sub

    <Fact>
    Public Sub DprintReceiptLiesWithinItsRoll()
        Dim bill As String = Unique("T")
        Exec("delete from THERMALPRINT")
        Exec("insert into THERMALPRINT(billno, billdate, item, subcategory, rate, Mrp, qty, total, billtotal) values(@b, @d, 'SOAP', '', 10, 12, 2, 20, 20)", "@b", bill, "@d", Today)
        Dim d As New dprint
        d.BTNFN()
        ' The receipt roll is 2.5 inches (180 points) wide; the amounts stand against its right edge.
        Dim page As String = Printed(bill)
        Assert.Contains("<page width=""180.", page)
        Dim total As Match = Regex.Match(page, "xMax=""([\d.]+)""[^>]*>20\.00<")
        Assert.True(total.Success)
        Assert.InRange(Val(total.Groups(1).Value), 150, 180)
    End Sub

    ''' <summary>
    ''' What the printer put on paper for the job that printed marker, as pdftotext -bbox reads it:
    ''' CUPS' PDF printer writes each job to ~/PDF.
    ''' </summary>
    Friend Shared Function Printed(ByVal marker As String) As String
        Dim folder As New DirectoryInfo(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"))
        For i As Integer = 1 To 40
            folder.Refresh()
            If folder.Exists Then
                For Each f As FileInfo In folder.GetFiles("*.pdf").OrderByDescending(Function(x) x.LastWriteTime).Take(5)
                    Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & f.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text As String = p.StandardOutput.ReadToEnd
                    p.WaitForExit()
                    If text.Contains(marker) Then Return text
                Next
            End If
            Threading.Thread.Sleep(500)
        Next
        Throw New Xunit.Sdk.XunitException("No printed page holds " & marker)
    End Function

    <Fact>
    Public Sub SalesReturnPutsTheBillBackInStockOnce()
        Dim inv As String = Unique("R")
        Dim code As String = Unique("S")
        Exec("insert into SALESMASTER(invoiceNo, BillDate, custname, address, GrantTotal, status) values(@v, @d, 'CUST', 'TOWN', 200, 0)", "@v", inv, "@d", Today)
        Exec("insert into SALESDETAILS(invoiceNo, ItemSlno, ItemCode, company, Item, bcode, Qty, UP, total, status) values(@v, 1, @i, 'ACME', 'SOAP', 'B1', 2, 100, 200, 0)", "@v", inv, "@i", code)
        Exec("insert into SALESACCOUNTS(invoiceno, DOP, Customer, ActualAmt, status) values(@v, @d, 'CUST', 200, 0)", "@v", inv, "@d", Today)
        Exec("insert into STOCKREPORT(ItemCode, company, Item, qty, batchcode, status) values(@i, 'ACME', 'SOAP', 5, 'B1', 0)", "@i", code)
        Dim s As New salesreturndetails
        Dim rtn As New Date(2024, 6, 3)
        Assert.Equal(1, s.savereturn(inv, rtn))
        Assert.Equal(7.0, CDbl(Read("select qty from STOCKREPORT where ItemCode=@i", "@i", code).Rows(0)(0)))
        Dim acc As DataTable = Read("select status, rtn_date from SALESACCOUNTS where invoiceno=@v", "@v", inv)
        Assert.True(CBool(acc.Rows(0)("status")))
        Assert.Equal(rtn, CDate(acc.Rows(0)("rtn_date")))
        Assert.True(CBool(Read("select return_status from SALESMASTER where invoiceNo=@v", "@v", inv).Rows(0)(0)))
        ' A bill already returned is not returned again.
        Assert.Equal(0, s.savereturn(inv, rtn))
        Assert.Equal(7.0, CDbl(Read("select qty from STOCKREPORT where ItemCode=@i", "@i", code).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub StockValuePrintShowsTheRowsTheStockValueFormWrote()
        Exec("delete from stockvalueprint")
        Exec("insert into stockvalueprint(company, item, qty, up, stockvalue, totalstockvalue) values('ACME', 'SOAP', 4, 10, 40, 47.2)")
        Exec("insert into stockvalueprint(company, item, qty, up, stockvalue, totalstockvalue) values('ACME', 'OIL', 1, 90, 90, 94.5)")
        Dim f As New stockvalueprint
        f.FormType = "Value"
        f.Show()
        Dim rpt As ReportDocument = CType(f.CrystalReportViewer1.ReportSource, ReportDocument)
        Assert.Equal(2, rpt.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub DiscountListShowsTheDiscountedLinesOfTheCustomerChosen()
        Dim cust As String = Unique("C")
        Dim inv As String = Unique("D")
        Exec("insert into SALESMASTER(invoiceNo, BillDate, custname, status) values(@v, @d, @c, 0)", "@v", inv, "@d", Today, "@c", cust)
        Exec("insert into SALESDETAILS(invoiceNo, Item, Discount, taxPercent, status) values(@v, 'SOAP', 5, 18, 0)", "@v", inv)
        Exec("insert into SALESDETAILS(invoiceNo, Item, Discount, taxPercent, status) values(@v, 'OIL', 0, 5, 0)", "@v", inv)
        Dim d As New discountlist
        d.Show()
        d.cbodealer.SelectedItem = cust
        Assert.Equal(" and m.custname=@company", d.whr)
        Assert.Equal(1, d.dgv.Rows.Count)
        Assert.Equal("5.00", d.dgv.Rows(0).Cells("coldiscount").Value)
        d.Close()
    End Sub
End Class

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The sales reports (GST bill-wise, item-wise, GSTR1 and HSN views; search by quantity; the
''' removed bills) over
''' bills saved as the sales entry saves them, in a company of KERALA made by the program's own start: a bill to
''' a local customer of two rates, one to a registered customer of TAMIL NADU, and a cancelled one.
''' </summary>
<Collection("Database")>
Public Class SalesReportTests
    Shared ReadOnly company As String = "G" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper

    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        TestCompanies.Made.Add(company)
        Call New companyregistration().createcompany(company, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Call New SelectCompany().setcompany(company)
        Call New AddState().Insert("KERALA", "32", "")
        Call New AddState().Insert("TAMIL NADU", "33", "")
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In {"insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024-04-01','2025-03-31',0,1)",
                           "insert into ITEMMASTER(ItemCode,company,item,subcategory,category,hsncode,status) values('1','ACME','SOAP','SMALL','FMCG','3401',0)",
                           "insert into ITEMMASTER(ItemCode,company,item,subcategory,category,hsncode,status) values('2','ACME','OIL','1L','FMCG','1512',0)",
                           "insert into SALESMASTER(invoiceNo,BillDate,inno,custname,address,cu_state,cu_st_code,cu_gst,SubTotal,TaxAmt,CGST,SGST,discount,fright,RoundOff,CessAmt,GrantTotal,status) values('A1','2024-12-10',1,'RAVI','MARKET ROAD','KERALA','32','',150,15.3,7.65,7.65,0,0,0,0,165.3,0)",
                           "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,Qty,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,Discount,cess,s_qty,s_unit,status) values('A1',1,'1','ACME','SOAP','SMALL','B1',2,30,60,18,10.8,9,5.4,9,5.4,70.8,0,0,2,'NOS',0)",
                           "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,Qty,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,Discount,cess,s_qty,s_unit,status) values('A1',2,'2','ACME','OIL','1L','B7',1,90,90,5,4.5,2.5,2.25,2.5,2.25,94.5,0,0,1,'LTR',0)",
                           "insert into SALESMASTER(invoiceNo,BillDate,inno,custname,address,cu_state,cu_st_code,cu_gst,SubTotal,TaxAmt,CGST,SGST,discount,fright,RoundOff,CessAmt,GrantTotal,status) values('A2','2024-12-11',2,'ANU TRADERS','CHENNAI','TAMIL NADU','33','33AAACA1234A1Z5',100,18,0,18,0,0,0,0,118,0)",
                           "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,Qty,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,Discount,cess,s_qty,s_unit,status) values('A2',1,'1','ACME','SOAP','SMALL','B1',4,25,100,18,18,0,0,18,18,118,0,0,4,'NOS',0)",
                           "insert into SALESMASTER(invoiceNo,BillDate,inno,custname,address,cu_state,cu_st_code,cu_gst,SubTotal,TaxAmt,CGST,SGST,discount,fright,RoundOff,CessAmt,GrantTotal,status) values('A3','2024-12-11',3,'RAVI','MARKET ROAD','KERALA','32','',300,54,27,27,0,0,0,0,354,1)",
                           "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,Qty,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,Discount,cess,s_qty,s_unit,status) values('A3',1,'1','ACME','SOAP','SMALL','B1',10,30,300,18,54,9,27,9,27,354,0,0,10,'NOS',1)"}
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Public Sub New()
        Call New SelectCompany().setcompany(company)
    End Sub

    Private Shared Function Cells(ByVal g As DataGridView, ByVal ParamArray columns() As String) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) CStr(If(r.Cells(c).Value, ""))))).ToArray
    End Function

    ''' <summary>
    ''' The report the shared print preview shows and the table handed to it; the preview is closed
    ''' so that the next print loads it again.
    ''' </summary>
    Private Shared Function Preview() As Tuple(Of Object, DataTable)
        Dim pp As Form = DefaultForm("PrintPriview")
        Dim shown As Object = Find(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(pp, "CrystalReportViewer1").ReportSource
        Dim dt As DataTable = pp.GetType.GetField("dtSal").GetValue(pp)
        pp.Close()
        Return Tuple.Create(shown, dt)
    End Function

    Private Shared Sub Dates(ByVal f As Form)
        Find(Of DateTimePicker)(f, "dtfrom").Value = New Date(2024, 12, 1)
        Find(Of DateTimePicker)(f, "dtTo").Value = New Date(2024, 12, 31)
    End Sub

    ''' <summary>
    ''' Bill-wise: each live bill with CGST and SGST in the company's state, IGST for another, and
    ''' the totals; B2B keeps the bill of the registered customer only.
    ''' </summary>
    <Fact>
    Public Sub BillWiseReportSplitsTheTaxByTheCustomersState()
        Using boxes As New MessageBoxes, f As New gstBilltaxrepo
            f.Trn_Type = "SAL"
            f.Show()
            Dates(f)
            Click(f, "btnSearch")
            Dim g = Find(Of DataGridView)(f, "dgv1")
            Dim shown = Cells(g, "DataGridViewTextBoxColumn29", "DataGridViewTextBoxColumn30", "DataGridViewTextBoxColumn38", "colcgstamt1", "colsgstamt1", "DataGridViewTextBoxColumn40", "DataGridViewTextBoxColumn52", "colPNo", "coltype1")
            Assert.Equal({"A1 RAVI 150 7.65 7.65 0 165.3 165.3 Intra State", "A2 ANU TRADERS 100 0 0 18 118 118 Inter State"}, shown.Take(2))
            Assert.Equal("  250 7.65 7.65 18 283.3 283.3 ", shown(3))
            ' Print: the bills in the GST bill-wise layout.
            Click(f, "btnPrint")
            Dim printed = Preview()
            Assert.IsType(Of taxreportsalebillgst)(printed.Item1)
            Assert.Equal({"A1 150.00 7.65", "A2 100.00 0.00"}, printed.Item2.Rows.Cast(Of DataRow).Take(2).Select(Function(r) r("InvoiceNo") & " " & r("Taxable") & " " & r("DutyTax")))
            Find(Of ComboBox)(f, "cmbinvty").SelectedItem = "B2B"
            Assert.Equal("A2", g.Rows(0).Cells(1).Value)
            Assert.Equal("Inter State", g.Rows(0).Cells("coltype1").Value)
            Assert.Equal(118.0, g.Rows(2).Cells("colPNo").Value)
            Assert.Empty(boxes.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' Item-wise: each line of the live bills with its HSN code, the tax split by state, the bill's
    ''' amounts on its first line, and the totals on the last row.
    ''' </summary>
    <Fact>
    Public Sub ItemWiseReportListsTheLinesWithTheirHsnAndTaxSplit()
        Using boxes As New MessageBoxes, f As New gstUtemwiseRep
            f.Trn_Type = "SAL"
            f.Show()
            Dates(f)
            Click(f, "btnSearch")
            Dim g = Find(Of DataGridView)(f, "dgv1")
            Assert.Equal({"A1 SOAP 3401 60 5.4 5.4 0 165.3", " OIL 1512 90 2.25 2.25 0 ", "A2 SOAP 3401 100 0 0 18 118"},
                         Cells(g, "colinvoice", "colitem", "colhsn2", "coltaxable", "colcgstamt1", "colsgstamt1", "coligstamt", "colnet").Take(3))
            Dim total As DataGridViewRow = g.Rows(g.Rows.Count - 1)
            Assert.Equal("Total =========> 250 7.65 7.65 18 283.3", String.Join(" ", {"colup", "coltaxable", "colcgstamt1", "colsgstamt1", "coligstamt", "colnet"}.Select(Function(c) total.Cells(c).Value)))
            ' Print: the lines, and the totals from the last row.
            Click(f, "Button1")
            Dim printed = Preview()
            Assert.IsType(Of TaxReportSalesItem)(printed.Item1)
            Assert.Equal("Total===> 250", printed.Item2.Rows(4)("UnitPrice") & " " & printed.Item2.Rows(4)("Taxable"))
            ' The rows the sale-tax sheet is made from: a bill with no customer after a bill to a
            ' registered one keeps its own number and no GSTIN, an inter-state line its IGST rate;
            ' and the sheet's summary, the bills' grand total.
            Using con As New SqlConnection(connection.serverstr(company))
                con.Open()
                For Each s In {"insert into SALESMASTER(invoiceNo,BillDate,inno,custname,address,cu_state,cu_st_code,cu_gst,SubTotal,TaxAmt,CGST,SGST,discount,fright,RoundOff,CessAmt,GrantTotal,status) values('J1','2025-01-10',11,'ANU TRADERS','CHENNAI','TAMIL NADU','33','33AAACA1234A1Z5',100,18,0,18,0,0,0,0,118,0)",
                               "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,Qty,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,Discount,cess,s_qty,s_unit,status) values('J1',1,'1','ACME','SOAP','SMALL','B1',4,25,100,18,18,0,0,18,18,118,0,0,4,'NOS',0)",
                               "insert into SALESMASTER(invoiceNo,BillDate,inno,custname,address,cu_state,cu_st_code,cu_gst,SubTotal,TaxAmt,CGST,SGST,discount,fright,RoundOff,CessAmt,GrantTotal,status) values('J2','2025-01-11',12,'','','KERALA','32','',50,9,4.5,4.5,0,0,0,0,59,0)",
                               "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,Qty,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,Discount,cess,s_qty,s_unit,status) values('J2',1,'1','ACME','SOAP','SMALL','B1',2,25,50,18,9,9,4.5,9,4.5,59,0,0,2,'NOS',0)"}
                    Call New SqlCommand(s, con).ExecuteNonQuery()
                Next
            End Using
            Find(Of DateTimePicker)(f, "dtfrom").Value = New Date(2025, 1, 1)
            Find(Of DateTimePicker)(f, "dtTo").Value = New Date(2025, 1, 31)
            Click(f, "btnSearch")
            f.cyvolinexcel()
            Assert.Equal({"J1 33AAACA1234A1Z5 118 18", "J2  59 18"}, f.fetchdata().Rows.Cast(Of DataRow).Select(Function(r) r("INVNO") & " " & r("GSTIN") & " " & Val(r("INVVALUE") & "") & " " & r("RATE")).OrderBy(Function(t) t))
            Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, company & "-b2b.xls")
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Sheets(1)
            sheet.SaveAs(path)
            f.title(path)
            Assert.Equal(177.0, CDbl(New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(path).Sheets(1).Cells(3, 6).Value))
            Assert.Empty(boxes.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' Item-wise, purchase side: a purchase line less its debit note (the note's cess off the cess
    ''' amount, the rate kept), and its print names the item as company-item-subcategory.
    ''' </summary>
    <Fact>
    Public Sub ItemWisePurchaseReportNetsTheDebitNoteAndPrintsTheItem()
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In {"insert into PURCHASEMASTER(purchaseno,invoiceno,dop,dealer,place,tin,netvalue,taxamt,actualamt,fright,discount,roundoff,ed_cessper,ed_cess,hed_cessper,hed_cess,cu_state,cu_gst,return_status,status) values('P71','SUP9','2024-12-12','ACME AGENCIES','KOCHI','',200,36,246,0,0,0,5,10,0,0,'KERALA','32AAACA1111A1Z5',1,0)",
                           "insert into PURCHASEDETAILS(PurchaseNo,ItemSlno,company,item,subcategory,category,bcode,Quantity,up,tax,taxamt,DISCOUNTAMT,dutytaxper,netdutytax,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid,DOP,ventor,status) values('P71',1,'ACME','SOAP','SMALL','FMCG','B1',10,20,18,36,0,0,0,9,18,9,18,'1','2024-12-12','ACME AGENCIES',0)",
                           "insert into DEBITNOTE_HEADER(dbnno,purchaseno,dop,dealer,netvalue,taxamt,actualamt,fright,discount,roundoff,ed_cess,hed_cess,status) values('1','P71','2024-12-13','ACME AGENCIES',20,3.6,25.6,0,0,0,2,0,0)",
                           "insert into DEBITNOTE_DETAILS(purchaseno,itemslno,company,item,subcategory,bcode,quantity,up,taxamt,discountamt,dutytaxamt,cgstper,cgstamt,sgstper,sgstamt,status) values('P71','1','ACME','SOAP','SMALL','B1',1,20,3.6,0,0,9,1.8,9,1.8,0)"}
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
        Using boxes As New MessageBoxes, f As New gstUtemwiseRep
            f.Trn_Type = "PUR"
            f.Show()
            Dates(f)
            Click(f, "btnSearch")
            Dim g = Find(Of DataGridView)(f, "dgv")
            Assert.Equal("P71", g.Rows(0).Cells("Column2").Value)
            Assert.Equal({9.0, 180.0, 5.0, 8.0}, {"Column10", "Column11", "Column20", "Column21"}.Select(Function(c) Val(g.Rows(0).Cells(c).Value & "")))
            Assert.Equal(8.0, Val(g.Rows(g.Rows.Count - 1).Cells("Column21").Value))
            Click(f, "Button1")
            Assert.Equal("ACME-SOAP-SMALL", Preview().Item2.Rows(0)("Item"))
            Assert.Empty(boxes.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' GSTR1: one row for each live bill and tax rate, B2B with the recipient's GSTIN, B2C without.
    ''' </summary>
    <Fact>
    Public Sub Gstr1HasARowForEachBillAndRate()
        Using report As New gstBilltaxrepo, boxes As New MessageBoxes
            report.Trn_Type = "SAL"
            report.Show()
            Click(report, "btnSearch")
            Click(report, "btngstr1")
            Dim f As HSNInvoiceTaxReprt = Application.OpenForms.OfType(Of HSNInvoiceTaxReprt).Single
            Dates(f)
            Click(f, "btnSearch")
            Assert.Equal({" A1 B2C 5 90 0 2.25 2.25", " A1 B2C 18 60 0 5.4 5.4", "33AAACA1234A1Z5 A2 B2B 18 100 18 0 0"},
                         Cells(Find(Of DataGridView)(f, "dgv"), "GSTIN_UIN_of_Recipient", "Invoice_Number", "Type", "Rate", "Taxable_Value", "IGST", "CGST", "SGST"))
            Assert.Equal("33-TAMIL NADU", Find(Of DataGridView)(f, "dgv").Rows(2).Cells("Place_Of_Supply").Value)
            ' Its export: the same rows under the same names.
            Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, company & "-gstr1.xls")
            f.export(path)
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(path).Sheets(1)
            Assert.Equal({"Invoice_Number", "A1", "A1", "A2"}, Enumerable.Range(1, 4).Select(Function(r) CStr(sheet.Cells(r, 3).Value)))
            Assert.Equal(100.0, CDbl(sheet.Cells(4, 9).Value))
        End Using
    End Sub

    ''' <summary>
    ''' Search by quantity: the quantities sold of each item and rate, with the item's category, for
    ''' all customers or one.
    ''' </summary>
    <Fact>
    Public Sub SearchByQuantitySumsTheQuantitiesSoldOfEachItemAndRate()
        Using f As Form = DefaultForm("SearchByQty")
            f.Show()
            Find(Of DateTimePicker)(f, "dtpFromdate").Value = New Date(2024, 12, 1)
            Find(Of DateTimePicker)(f, "dtpTodate").Value = New Date(2024, 12, 31)
            Find(Of ComboBox)(f, "cboCustomer").SelectedIndex = 0
            Click(f, "bntSearch")
            Dim g = Find(Of DataGridView)(f, "dgv")
            Assert.Equal({"OIL 1 90.0000 FMCG", "SOAP 2 30.0000 FMCG", "SOAP 4 25.0000 FMCG"}, Cells(g, "colitem", "colqty", "colamt", "colCategory").OrderBy(Function(x) x))
            Assert.Equal({"7", "250"}, {Find(Of TextBox)(f, "txttotal").Text, Find(Of TextBox)(f, "txttotamt").Text})
            Find(Of ComboBox)(f, "cboCustomer").SelectedItem = "RAVI"
            Click(f, "bntSearch")
            Assert.Equal({"OIL 1", "SOAP 2"}, Cells(g, "colitem", "colqty").OrderBy(Function(x) x))
            Click(f, "btnPrint")
            Assert.IsType(Of salessearchqtyprint)(Preview().Item1)
            ' By group: the quantities of each item whatever its rate, and their print.
            Click(f, "Button1")
            Dim grouped As Form = DefaultForm("SearchByGroupQty")
            Find(Of DateTimePicker)(grouped, "dtpFromdate").Value = New Date(2024, 12, 1)
            Find(Of DateTimePicker)(grouped, "dtpTodate").Value = New Date(2024, 12, 31)
            Click(grouped, "bntSearch")
            Assert.Equal({"OIL 1", "SOAP 6"}, Cells(Find(Of DataGridView)(grouped, "dgv"), "colitem", "colqty").OrderBy(Function(x) x))
            Assert.Equal("7.00", Find(Of TextBox)(grouped, "txttotal").Text)
            Click(grouped, "btnPrint")
            Assert.IsType(Of SalesSearchQtyNew)(Preview().Item1)
            grouped.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Sales remove list: a removed bill is listed by its removal date, and Reuse hands its number
    ''' to the sales modification for a new bill under it.
    ''' </summary>
    <Fact>
    Public Sub RemovedBillIsListedAndItsNumberReused()
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            Call New SqlCommand("insert into SALESMASTER(invoiceNo,invoicetype,BillDate,inno,custname,GrantTotal,status) values('A9','8','2024-12-12',9,'MANU',59,0)", con).ExecuteNonQuery()
            ' The financial year as the sales entry writes it: its first and last day.
            Dim cmd As New SqlCommand("insert into SALESACCOUNTS(invoiceno,DOP,Customer,ActualAmt,PaidAmt,balAmt,fina_year,sale_mode,status) values('A9','2024-12-12','MANU',59,59,0,@fy,'R',0)", con)
            cmd.Parameters.AddWithValue("@fy", New Date(2024, 4, 1) & "/" & New Date(2025, 3, 31))
            cmd.ExecuteNonQuery()
        End Using
        Assert.Equal(0, invoicereturnnew.RemoveBill("A9", New Date(2024, 12, 13)))
        SignIn("SuperAdmin")
        Using boxes As New MessageBoxes, f As New SalesReturnList
            f.Show()
            Find(Of DateTimePicker)(f, "dtp1").Value = New Date(2024, 12, 1)
            Find(Of DateTimePicker)(f, "dtp2").Value = New Date(2024, 12, 31)
            Dim g = Find(Of DataGridView)(f, "dgv")
            Assert.Equal({"A9 MANU"}, Cells(g, "colpno", "coldealer"))
            g.CurrentCell = g.Rows(0).Cells("colbtnReuse")
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.Columns("colbtnReuse").Index, 0)})
            Dim m As Form = DefaultForm("modification")
            Assert.Equal("A9", Find(Of TextBox)(m, "txtInvoiceNo").Text)
            Assert.False(Find(Of TextBox)(m, "txtInvoiceNo").Enabled)
            Assert.True(Find(Of Control)(m, "btnSaveRet").Enabled)
            Assert.True(Find(Of RadioButton)(m, "rbopt3").Checked)
            m.Close()
        End Using
    End Sub

    ''' <summary>
    ''' HSN TAX: the lines summed by HSN code and rate.
    ''' </summary>
    <Fact>
    Public Sub HsnSummarySumsTheLinesOfEachCodeAndRate()
        Using f As New HSNInvoiceTaxReprt
            f.FLAG = "HSN"
            f.Show()
            Dates(f)
            Click(f, "btnSearch")
            Assert.Equal({"1512 1 94.5 5 90 0 2.25 2.25", "3401 6 188.8 18 160 18 5.4 5.4"},
                         Cells(Find(Of DataGridView)(f, "dgv"), "HSN", "Total_Quantity", "Total_Value", "Rate", "Taxable_Value", "IGST", "CGST", "SGST"))
        End Using
    End Sub
End Class

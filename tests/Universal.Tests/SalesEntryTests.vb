Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The sales bill entry (Form8SalesEntry) used as a user uses it, in a company made by the
''' program's own start, with its states, a salesman, cash in hand and stocked items.
''' </summary>
<Collection("Database")>
Public Class SalesEntryTests
    Shared ReadOnly company As String = "E" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper

    ''' <summary>
    ''' The company is registered through the registration form with its state typed as a user
    ''' types it ("Kerala"); a sale within KERALA is then intra-state.
    ''' </summary>
    Shared Sub New()
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        TestCompanies.Made.Add(company)
        Using boxes As New MessageBoxes With {.Answer = "secret"}, reg As New companyregistration
            reg.Show()
            Find(Of TextBox)(reg, "txtcompany").Text = company
            Find(Of RichTextBox)(reg, "txtaddress").Text = "MAIN ROAD"
            Find(Of TextBox)(reg, "txtState").Text = "Kerala"
            Find(Of TextBox)(reg, "txtscode").Text = "32"
            Find(Of TextBox)(reg, "txtdbpath").Text = "/tmp"
            Find(Of RadioButton)(reg, "rbPackage3").Checked = True
            Click(reg, "bntsubmit")
            Do Until boxes.Texts.Count > 0
                Application.DoEvents()
            Loop
        End Using
        Call New SelectCompany().setcompany(company)
        Call New AddState().Insert("KERALA", "32", "")
        Call New AddState().Insert("TAMIL NADU", "33", "")
        Run("insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024-04-01','2025-03-31',0,1)",
            "insert into STAFF_MASTER(emp_id,name) values('E1','ANIL')",
            "insert into CASHSTATUS(cashinhand,status,company) values(1000,0,'" & company & "')")
    End Sub

    Public Sub New()
        Call New SelectCompany().setcompany(company)
        SignIn("SuperAdmin")
    End Sub

    Shared Sub Run(ByVal ParamArray statements() As String)
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In statements
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Shared Function Read(ByVal sql As String, ByVal ParamArray p() As Object) As DataTable
        Dim da As New SqlDataAdapter(sql, connection.serverstr(company))
        For i As Integer = 0 To p.Length - 1 Step 2
            da.SelectCommand.Parameters.AddWithValue(p(i), p(i + 1))
        Next
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' An item as the item master keeps it, with 10 in stock in one batch: retail price, wholesale
    ''' price and GST rate (half CGST, half SGST). Given serial numbers, it is one unit of each
    ''' instead, in a batch of its own, as the computer purchase stocks it.
    ''' </summary>
    Shared Function NewItem(ByVal name As String, ByVal price As Double, ByVal wsprice As Double, ByVal tax As Double, ByVal ParamArray serials() As String) As String
        Dim item As String = name & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Dim code As String = CStr(Read("select count(*) from ITEMMASTER").Rows(0)(0) + 1)
        Run("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,hsncode,Tax,Sp,fina_year,status,barcode1,punit,sunit,equatingunit) values('" & code & "','ACME','" & item & "','FMCG','STD','3401'," & tax & "," & price & ",'2024/2025',0,'" & code & "','NOS','NOS','1')")
        For Each batch As String In If(serials.Length = 0, {"10,'B1',NULL"}, serials.Select(Function(s) "1,'" & code & s & "','" & s & "'").ToArray)
            Run("insert into STOCKREPORT(ItemCode,company,Item,qty,batchcode,computer_slno,s_price,w_s_price,p_price,tax,CGST,SGST,mrp,category,subcategory,status,rack) values('" & code & "','ACME','" & item & "'," & batch & "," & price & "," & wsprice & "," & wsprice - 5 & "," & tax & "," & tax / 2 & "," & tax / 2 & "," & price + 5 & ",'FMCG','STD',0,'0')")
        Next
        Return item
    End Function

    Shared Function Entry(ByVal trntype As String) As Form8SalesEntry
        Dim f As New Form8SalesEntry
        f.TrnType = trntype
        f.Show()
        Find(Of TextBox)(f, "txtTo").Text = "RAVI"
        Find(Of TextBox)(f, "txtaddress").Text = "MARKET ROAD"
        Find(Of ComboBox)(f, "cmbEngg").SelectedIndex = 0
        Return f
    End Function

    ''' <summary>The item picked from company to item (its batch follows) and its quantity added.</summary>
    Shared Sub AddItem(ByVal f As Form, ByVal item As String, ByVal qty As String)
        Find(Of ComboBox)(f, "cbocompany").SelectedItem = "ACME"
        Find(Of ComboBox)(f, "cboitem").SelectedItem = item
        Find(Of TextBox)(f, "txtQty").Text = qty
        Click(f, "btnAdd")
    End Sub

    <Fact>
    Public Sub BillOfTwoItemsIsSavedTakesTheStockAndIsPrinted()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Dim oil As String = NewItem("OIL", 90, 80, 5)
        Using boxes As New MessageBoxes, f = Entry("R")
            AddItem(f, soap, "2")
            AddItem(f, oil, "1")
            Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
            Click(f, "btnSave")
            Assert.Equal({"Inserted successfully"}, boxes.Texts)
            Dim bill As String = Find(Of TextBox)(f, "txtInvoiceNo").Text
            Dim master As DataRow = Read("select GrantTotal, paidamt, custname, cu_state, CGST, SGST from SALESMASTER where invoiceNo=@b", "@b", bill).Rows(0)
            Assert.Equal({165.3D, 165.3D, "RAVI", "KERALA", 7.65D, 7.65D}, master.ItemArray.Select(Function(v) If(TypeOf v Is String, v, CDec(v))).ToArray)
            Dim lines = Read("select Item, Qty, TaxableVal, taxamt from SALESDETAILS where invoiceNo=@b order by ItemSlno", "@b", bill)
            Assert.Equal({soap & " 2 60 10.8", oil & " 1 90 4.5"}, lines.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & CDbl(r(1)) & " " & CDbl(r(2)) & " " & CDbl(r(3))).ToArray)
            Assert.Equal({8.0, 9.0}, Read("select qty from STOCKREPORT where Item in (@s, @o) order by qty", "@s", soap, "@o", oil).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray)

            ' Print stages the bill for the Form 8 layout and prints it, with the discount and
            ' freight boxes emptied.
            Find(Of TextBox)(f, "txtdis").Text = ""
            Find(Of TextBox)(f, "txtfright").Text = ""
            Click(f, "BtnPrint1")
            Dim staged = Read("select subcategory, Item_Name, Qty, company, Cus_name from All_Bill_Master order by Sl_No")
            Assert.Equal({soap & " HSN 3401 2 Intra State RAVI", oil & " HSN 3401 1 Intra State RAVI"}, staged.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).Split(" "c)(0) & " HSN " & r(1) & " " & CDbl(r(2)) & " " & r(3) & " " & r(4)).ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' A company that sells online has its saved bill and its stock copied to the web database,
    ''' whose tables the first company's registration made.
    ''' </summary>
    <Fact>
    Public Sub BillOfACompanySellingOnlineReachesTheWebDatabase()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Dim customer As String = "WEB" & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Run("update COMPANYMASTER set OnlineSales='YES'")
        Try
            Using boxes As New MessageBoxes, f = Entry("R")
                Find(Of TextBox)(f, "txtTo").Text = customer
                AddItem(f, soap, "2")
                Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
                Click(f, "btnSave")
            End Using
        Finally
            Run("update COMPANYMASTER set OnlineSales='NO'")
        End Try
        Dim web As New SqlDataAdapter("select m.GrantTotal, d.Item, d.Qty from SALESMASTER m inner join SALESDETAILS d on d.invoiceNo=m.invoiceNo where m.custname=@c and d.Item=@i", connection.serverstr("web"))
        web.SelectCommand.Parameters.AddWithValue("@c", customer)
        web.SelectCommand.Parameters.AddWithValue("@i", soap)
        Dim bill As New DataTable
        web.Fill(bill)
        Assert.Equal({"70.8 " & soap & " 2"}, bill.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0)) & " " & r(1) & " " & CDbl(r(2))).ToArray)
        Dim stock As New DataTable
        Call New SqlDataAdapter("select qty from STOCKREPORT where Item='" & soap & "'", connection.serverstr("web")).Fill(stock)
        Assert.Equal(8.0, CDbl(stock.Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' The wholesale entry prices a batch from its wholesale column.
    ''' </summary>
    <Fact>
    Public Sub WholesaleEntryTakesTheWholesalePrice()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        ' With ws_tprint on, a wholesale bill is printed through the print's own price path.
        Run("update companymaster set ws_tprint='YES'")
        Try
            Using boxes As New MessageBoxes, f = Entry("W")
                AddItem(f, soap, "2")
                Dim row As DataGridViewRow = Find(Of DataGridView)(f, "dgviewitem").Rows(0)
                Assert.Equal(25.0, CDbl(row.Cells("colUP").Value))
                Assert.Equal("59", Find(Of TextBox)(f, "txtGrandTotal").Text)
                Find(Of TextBox)(f, "txtPAmt").Text = "59"
                Click(f, "btnSave")
                ' The printed subtotal and its taxes add up to the grand total.
                Click(f, "BtnPrint1")
                Dim staged As DataRow = Read("select SubTotal, CGSTamt, SGSTamt, Grant_Total from All_Bill_Master").Rows(0)
                Assert.Equal(CDbl(staged("Grant_Total")), Math.Round(CDbl(staged("SubTotal")) + CDbl(staged("CGSTamt")) + CDbl(staged("SGSTamt")), 2))
            End Using
        Finally
            Run("update companymaster set ws_tprint='NO'")
        End Try
    End Sub

    ''' <summary>
    ''' A customer of another state pays IGST, the whole rate, and no CGST.
    ''' </summary>
    <Fact>
    Public Sub CustomerOfAnotherStatePaysIgst()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            Find(Of ComboBox)(f, "cmbstate").SelectedItem = "TAMIL NADU"
            AddItem(f, soap, "1")
            Dim row As DataGridViewRow = Find(Of DataGridView)(f, "dgviewitem").Rows(0)
            Assert.Equal({0.0, 18.0, 5.4}, {CDbl(row.Cells("colCGST").Value), CDbl(row.Cells("colSGST").Value), CDbl(row.Cells("colsgstamt").Value)})

            ' The part number print stages the bill with its scope, by which it picks its layout.
            f.ButtonItem3.GetType.GetMethod("RaiseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ButtonItem3, Nothing)
            Assert.Equal({"Inter State"}, Read("select distinct company from All_Bill_Master").Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' Picking another state refills the item in the entry boxes with IGST, the whole rate; its line
    ''' carries that tax and the bill keeps the state's code.
    ''' </summary>
    <Fact>
    Public Sub StatePickedAfterTheItemRefillsItsIgstAndTheBillKeepsTheStateCode()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            Find(Of ComboBox)(f, "cbocompany").SelectedItem = "ACME"
            Find(Of ComboBox)(f, "cboitem").SelectedItem = soap
            Find(Of ComboBox)(f, "cmbstate").SelectedItem = "TAMIL NADU"
            Assert.Equal("18", Find(Of TextBox)(f, "txtsgst").Text)
            Find(Of TextBox)(f, "txtQty").Text = "1"
            Click(f, "btnAdd")
            Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
            Click(f, "btnSave")
            Dim bill As String = Find(Of TextBox)(f, "txtInvoiceNo").Text
            Assert.Equal({"TAMIL NADU", "33"}, Read("select cu_state, cu_st_code from SALESMASTER where invoiceNo=@b", "@b", bill).Rows(0).ItemArray)
            Assert.Equal(5.4, CDbl(Read("select taxamt from SALESDETAILS where invoiceNo=@b", "@b", bill).Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub BillWithoutCustomerIsNotSaved()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            Find(Of TextBox)(f, "txtTo").Text = ""
            AddItem(f, soap, "1")
            Click(f, "btnSave")
            Assert.Equal({"please select a customer "}, boxes.Texts)
            Assert.Equal(0, Read("select count(*) from SALESDETAILS where Item=@s", "@s", soap).Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub QuantityAboveTheStockIsRefused()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            AddItem(f, soap, "11")
            Assert.Equal({"Quantity is more than stock"}, boxes.Texts)
            Assert.Equal(0, Find(Of DataGridView)(f, "dgviewitem").Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells("colItem").Value IsNot Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub TwoLinesOfOneItemAreCheckedTogetherAgainstItsStock()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        ' The company lets one item take two lines of a bill.
        Run("update companymaster set salesentrydup='YES'")
        Try
            Using boxes As New MessageBoxes, f = Entry("R")
                AddItem(f, soap, "6")
                AddItem(f, soap, "3")
                Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
                Click(f, "btnSave")
                Assert.Equal({"Inserted successfully"}, boxes.Texts)
                Assert.Equal(1.0, CDbl(Read("select qty from STOCKREPORT where Item=@s", "@s", soap).Rows(0)(0)))
            End Using
        Finally
            Run("update companymaster set salesentrydup='NO'")
        End Try
    End Sub

    <Fact>
    Public Sub ClearAfterASaveOpensTheNextBill()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            AddItem(f, soap, "1")
            Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
            Click(f, "btnSave")
            Dim bill As String = Find(Of TextBox)(f, "txtInvoiceNo").Text
            Click(f, "btnClear")
            Assert.Equal({"Petty Sales", "0"}, {Find(Of TextBox)(f, "txtTo").Text, Find(Of TextBox)(f, "txtGrandTotal").Text})
            Assert.NotEqual(bill, Find(Of TextBox)(f, "txtInvoiceNo").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Re Print opens the invoice box to a saved bill's number; Enter loads that bill with its
    ''' Executive and Save off, and its print prints it again with no new bill and no change of
    ''' stock. An unknown or returned bill is not loaded, and Clear still opens the next bill.
    ''' </summary>
    <Fact>
    Public Sub SavedBillIsReprintedThroughReprint()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            Find(Of ComboBox)(f, "cmbstate").SelectedItem = "TAMIL NADU"
            AddItem(f, soap, "2")
            Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
            Click(f, "btnSave")
            Dim box As TextBox = Find(Of TextBox)(f, "txtInvoiceNo")
            Dim bill As String = box.Text
            Dim engg As String = Find(Of ComboBox)(f, "cmbEngg").Text
            Click(f, "btnClear")
            Click(f, "btnReprint")
            Assert.False(box.ReadOnly)
            box.Text = bill
            Enter(box)
            Assert.Equal({"False", engg}, {CStr(Find(Of Control)(f, "btnSave").Enabled), Find(Of ComboBox)(f, "cmbEngg").Text})
            Dim row As DataGridViewRow = Find(Of DataGridView)(f, "dgviewitem").Rows(0)
            Assert.Equal({"RAVI", "TAMIL NADU", soap, "2", "70.8"}, {Find(Of TextBox)(f, "txtTo").Text, Find(Of ComboBox)(f, "cmbstate").Text, CStr(row.Cells("colItem").Value), CStr(CDbl(row.Cells("colQty").Value)), Find(Of TextBox)(f, "txtGrandTotal").Text})
            Click(f, "BtnPrint1")
            Assert.Equal({soap & " RAVI"}, Read("select subcategory, Cus_name from All_Bill_Master").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).Split(" "c)(0) & " " & r(1)).ToArray)
            Assert.Equal({1, 8}, {CInt(Read("select count(*) from SALESDETAILS where Item=@s", "@s", soap).Rows(0)(0)), CInt(Read("select qty from STOCKREPORT where Item=@s", "@s", soap).Rows(0)(0))})
            Click(f, "btnReprint")
            box.Text = "A999999"
            Enter(box)
            Assert.Equal("There is no such record", boxes.Texts.Last)
            Click(f, "btnClear")
            Assert.True(box.ReadOnly)
            Read("update SALESMASTER set RETURN_STATUS=1 where invoiceNo=@b", "@b", bill)
            Click(f, "btnReprint")
            box.Text = bill
            Enter(box)
            Assert.Equal("Invoice returned", boxes.Texts.Last)
            Click(f, "btnClear")
            Assert.NotEqual(bill, box.Text)
        End Using
    End Sub

    ''' <summary>
    ''' A computer shop scans each serial number into a line of its own; the saved bill takes those
    ''' serials out of stock.
    ''' </summary>
    <Fact>
    Public Sub BillOfTwoScannedSerialsTakesThemOutOfStock()
        Dim serials() As String = {"SN" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper, "SN" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper}
        Dim laptop As String = NewItem("LAPTOP", 500, 450, 18, serials)
        Run("update COMPANYMASTER set softwaretype='COMPUTER'")
        Try
            Using boxes As New MessageBoxes, f = Entry("R")
                Find(Of CheckBox)(f, "chkslno").Checked = True
                Dim box As TextBox = Find(Of TextBox)(f, "txtBatterySlNo")
                For Each serial In serials
                    ' Scanned into the serial box, which has the focus, and ended with Enter.
                    box.Focus()
                    box.Text = serial
                    f.GetType.GetMethod("txtBatterySlNo_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {box, New KeyEventArgs(Keys.Enter)})
                    Find(Of TextBox)(f, "txtQty").Text = "1"
                    Click(f, "btnAdd")
                Next
                Find(Of TextBox)(f, "txtPAmt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
                Click(f, "btnSave")
                Assert.Equal({"Inserted successfully"}, boxes.Texts)
                ' Print stages the two serials as one line, whose tax summary holds the CGST of both.
                Click(f, "BtnPrint1")
                Dim staged As DataRow = Read("select cgstprint, cgsttot from All_Bill_Master").Rows(0)
                Assert.Contains(" 9%:" & Math.Round(CDbl(staged("cgsttot")), 2) & " ", CStr(staged("cgstprint")))
            End Using
        Finally
            Run("update COMPANYMASTER set softwaretype='BARCODE'")
        End Try
        Assert.Equal(serials, Read("select battery_slno from SALESDETAILS where Item=@i order by ItemSlno", "@i", laptop).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
        Assert.Equal({0.0, 0.0}, Read("select qty from STOCKREPORT where Item=@i", "@i", laptop).Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray)
    End Sub

    ''' <summary>
    ''' A bill paid by cheque keeps the bank, branch and account picked from the lists, and the
    ''' cheque is listed in Sales › Cheque Details.
    ''' </summary>
    <Fact>
    Public Sub BillPaidByChequeKeepsItsBankAndIsListedWithTheCheques()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Dim bill As String
        Run("insert into BANKCREATION(bid,bname,accno,place,status) values('B1','FEDERAL BANK','111222','KOCHI',0)",
            "insert into BALANCE(bid,bname,accno,place,camt,status) values('B1','FEDERAL BANK','111222','KOCHI',5000,0)")
        ' The cash in hand was never entered; a cheque sale doesn't need it.
        Run("update CASHSTATUS set status=1")
        Try
            Using boxes As New MessageBoxes, f = Entry("R")
                AddItem(f, soap, "2")
                Find(Of RadioButton)(f, "rb2").Checked = True
                Find(Of TextBox)(f, "txtcno").Text = "456789"
                Find(Of TextBox)(f, "txtcamt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
                Click(f, "btnSave")
                Assert.Equal({"Inserted successfully"}, boxes.Texts)
                bill = Find(Of TextBox)(f, "txtInvoiceNo").Text
            End Using
            ' Paid in cash into the bank, a bill raises the account's balance by what was paid in.
            Using boxes As New MessageBoxes, f = Entry("R")
                AddItem(f, soap, "1")
                Find(Of RadioButton)(f, "rb3").Checked = True
                Find(Of TextBox)(f, "txtcamt").Text = Find(Of TextBox)(f, "txtGrandTotal").Text
                Click(f, "btnSave")
                Assert.Equal({"Inserted successfully"}, boxes.Texts)
            End Using
            Assert.Equal(5035.4, CDbl(Read("select camt from BALANCE where bid='B1'").Rows(0)(0)))
        Finally
            Run("update CASHSTATUS set status=0")
        End Try
        ' Paid partly in cash and partly by cheque, a bill shows its cash part again when reprinted.
        Using boxes As New MessageBoxes, f = Entry("R")
            AddItem(f, soap, "1")
            Find(Of RadioButton)(f, "rb4").Checked = True
            Find(Of TextBox)(f, "txtcno").Text = "456790"
            Find(Of TextBox)(f, "txtPAmt").Text = "10"
            Find(Of TextBox)(f, "txtcamt").Text = "25.4"
            Click(f, "btnSave")
            Assert.Equal({"Inserted successfully"}, boxes.Texts)
            Dim box As TextBox = Find(Of TextBox)(f, "txtInvoiceNo")
            Dim both As String = box.Text
            Click(f, "btnClear")
            Click(f, "btnReprint")
            box.Text = both
            Enter(box)
            Assert.Equal(10.0, Val(Find(Of TextBox)(f, "txtPAmt").Text))
        End Using
        Assert.Equal({"FEDERAL BANK", "KOCHI", "111222", "456789"}, Read("select bankname, branch, accno, cno from SALESMASTER where invoiceNo=@b", "@b", bill).Rows(0).ItemArray)
        Using boxes As New MessageBoxes, cheques As New chequedetailsNew With {.status = 0}
            cheques.Show()
            Click(cheques, "btnSearch")
            Dim row As DataGridViewRow = Find(Of DataGridView)(cheques, "dgv").Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colbillno").Value) = bill)
            Assert.Equal({"456789", "FEDERAL BANK", "KOCHI"}, {row.Cells("colchno").Value, row.Cells("colbank").Value, row.Cells("colbranch").Value})
        End Using
    End Sub

    ''' <summary>
    ''' The Item list offers the item master's items; picking one fills the line's item and price.
    ''' </summary>
    <Fact>
    Public Sub ItemPickedFromTheItemListFillsTheLine()
        Dim soap As String = NewItem("SOAP", 30, 25, 18)
        Using boxes As New MessageBoxes, f = Entry("R")
            Find(Of ComboBox)(f, "ComboBoxEx1").SelectedItem = soap & ",STD,ACME"
            Assert.Equal({soap, "30"}, {Find(Of ComboBox)(f, "cboitem").Text, Val(Find(Of TextBox)(f, "txtUP").Text).ToString})
        End Using
    End Sub
End Class

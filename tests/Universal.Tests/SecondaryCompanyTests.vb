Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The transfer of sales bills to a secondary company (SecAccountSales), between two companies
''' made by the program's own start.
''' </summary>
<Collection("Database")>
Public Class SecondaryCompanyTests
    Shared ReadOnly source As String = NewCompany("M")
    Shared ReadOnly target As String = NewCompany("N")

    Shared Function NewCompany(ByVal prefix As String) As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim name As String = prefix & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        TestCompanies.Made.Add(name)
        Call New companyregistration().createcompany(name, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Return name
    End Function

    Shared Sub Run(ByVal company As String, ByVal ParamArray statements() As String)
        Using con As New SqlConnection(connection.serverstr(company))
            con.Open()
            For Each s In statements
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Shared Function Read(ByVal company As String, ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Call New SqlDataAdapter(sql, connection.serverstr(company)).Fill(dt)
        Return dt
    End Function

    Shared Sub New()
        Run(source, "insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024-04-01','2025-03-31',0,1)",
            "insert into SALESMASTER(invoiceNo,invoicetype,BillDate,inno,custname,address,cu_state,cu_gst,SubTotal,TaxAmt,CGST,SGST,discount,fright,RoundOff,CessAmt,GrantTotal,paidamt,balamt,mode,status) values('A7','8','2024-12-10',7,'RAVI','MARKET ROAD','KERALA','',60,10.8,5.4,5.4,0,0,0,0,70.8,70.8,0,'Cash',0)",
            "insert into SALESDETAILS(invoiceNo,ItemSlno,ItemCode,company,Item,subcategory,bcode,rack,Qty,nos,pcs,UP,TaxableVal,taxPercent,taxamt,CGSTper,CGSTamt,SGSTper,SGSTamt,total,netvalue,Discount,ventor,tax_type,FreeQty,mrp1,s_qty,s_unit,status) values('A7',1,'1','ACME','SOAP','SMALL','B1','0',2,2,1,30,60,18,10.8,9,5.4,9,5.4,70.8,60,0,'','Ex','With Cost',35,2,'NOS',0)")
        Run(target, "insert into STOCKREPORT(ItemCode,company,Item,qty,batchcode,subcategory,rack,status) values('1','ACME','SOAP',10,'B1','SMALL','0',0)")
    End Sub

    Public Sub New()
        Call New SelectCompany().setcompany(source)
    End Sub

    <Fact>
    Public Sub SalesBillMovesToTheSecondaryCompanyOnceAndTakesItsStock()
        Using boxes As New MessageBoxes, f As New SecAccountSales
            f.Show()
            Find(Of ComboBox)(f, "cboFromdb").SelectedItem = source
            Find(Of ComboBox)(f, "cboTodb").SelectedItem = target
            Find(Of DateTimePicker)(f, "dtpFrom").Value = New Date(2024, 12, 1)
            Find(Of DateTimePicker)(f, "dtpTo").Value = New Date(2024, 12, 31)
            Find(Of RadioButton)(f, "rb8").Checked = True
            Click(f, "btnSearch")
            Dim bills = Find(Of DataGridView)(f, "dgv")
            Assert.Equal("A7", bills.Rows(0).Cells(3).Value)
            ' Select: the bill's lines, each ticked.
            bills.CurrentCell = bills.Rows(0).Cells(1)
            GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bills, {New DataGridViewCellEventArgs(1, 0)})
            Assert.Equal(1, Find(Of DataGridView)(f, "dgviewitem").Rows.Count)
            Click(f, "btnTransfer")
            Assert.Equal({"Do you want to transfer?", "Moved"}, boxes.Texts)
            Dim moved As DataRow = Read(target, "select invoiceNo, refno, custname, GrantTotal from SALESMASTER").Rows(0)
            Assert.Equal("A1 A7 RAVI 70.8", String.Join(" ", moved(0), moved(1), moved(2), CDbl(moved(3))))
            Assert.Equal("A1 SOAP 2", String.Join(" ", Read(target, "select invoiceNo, Item, Qty from SALESDETAILS").Rows(0).ItemArray))
            Assert.Equal(8.0, CDbl(Read(target, "select qty from STOCKREPORT").Rows(0)(0)))
            ' A moved bill is no longer listed.
            Assert.Equal(0, bills.Rows.Count)
        End Using
    End Sub
End Class

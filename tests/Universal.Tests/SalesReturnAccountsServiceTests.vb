Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The credit note, the sales modification, the sales accounts, the service entry and the
''' completion of a complaint's work, each driven through its form as a user would, against a
''' company made for these tests. Message boxes are answered Yes and their texts kept.
''' </summary>
<Collection("Database")>
Public Class SalesReturnAccountsServiceTests
    Shared ReadOnly company As String = newcompany()

    Private Shared Function newcompany() As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim name As String = "R" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        TestCompanies.Made.Add(name)
        Call New companyregistration().createcompany(name, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Call New SelectCompany().setcompany(name)
        Exec("insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024','2025',0,1)")
        Exec("insert into cashstatus(company,cashinhand,status) values(@c,1000,0)", "@c", name)
        Exec("update companymaster set printingoption='Preview'")
        Return name
    End Function

    Public Sub New()
        Call New SelectCompany().setcompany(company)
        ' The user the forms read their rights from: the company's first user, logged in.
        Dim my As Type = GetType(connection).Assembly.GetType("Universal.My.MyProject")
        Dim forms As Object = my.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim main As Object = forms.GetType.GetProperty("UniversalMaster").GetValue(forms)
        main.UserName = "SuperAdmin"
        CType(main, Form).Controls.Find("lblUser", True)(0).Text = "SuperAdmin"
    End Sub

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
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
    End Function

    Private Shared Function Stock(ByVal itemcode As String) As Double
        Return CDbl(Read("select qty from stockreport where itemcode=@i", "@i", itemcode).Rows(0)(0))
    End Function

    ''' <summary>An item of company ACME with 10 in stock in batch B1.</summary>
    Private Shared Sub Item(ByVal code As String, ByVal name As String, ByVal price As Double, ByVal tax As Double)
        Exec("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,Tax,Sp,status) values(@c,'ACME',@n,'FMCG','STD',@t,@p,0)", "@c", code, "@n", name, "@t", tax, "@p", price)
        Exec("insert into STOCKREPORT(ItemCode,company,Item,qty,s_price,w_s_price,p_price,tax,mrp,batchcode,category,subcategory,status,rack,CGST,SGST) values(@c,'ACME',@n,10,@p,@p,@p,@t,@p,'B1','FMCG','STD',0,'0',@h,@h)", "@c", code, "@n", name, "@p", price, "@t", tax, "@h", tax / 2)
    End Sub

    ''' <summary>A cash bill of the customer with a line of each item: qty 2 and 1.</summary>
    Private Shared Sub Bill(ByVal inv As String, ByVal customer As String, ByVal code1 As String, ByVal name1 As String, ByVal code2 As String, ByVal name2 As String)
        Exec("insert into salesmaster(invoiceno,invoicetype,billdate,custname,address,subtotal,cessamt,taxamt,discount,granttotal,paidamt,balamt,mode,cno,camt,chdate,oldbalance,fina_year,status,return_status,cu_state,roundoff,fright) values(@i,'8','2024-06-01',@c,'MARKET ROAD',150,0,15.3,0,165.3,165.3,0,'Cash','nill',0,'2024-06-01',0,'2024/2025',0,0,'KERALA',0,0)", "@i", inv, "@c", customer)
        Dim line As String = "insert into salesdetails(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,tax_type,mrp1,discount,subcategory,nos,pcs,freeqty,taxableval,cgstper,cgstamt,sgstper,sgstamt,itemcode,status,s_qty,s_unit) values(@i,@s,'ACME',@n,@q,'0',@u,@t,@v,@x,@tot,'B1','V','Ex',@u,0,'STD',@q,1,'With Cost',@v,@h,@hx,@h,@hx,@c,0,@q,'NOS')"
        Exec(line, "@i", inv, "@s", 1, "@n", name1, "@q", 2, "@u", 30, "@t", 18, "@v", 60, "@x", 10.8, "@tot", 70.8, "@h", 9, "@hx", 5.4, "@c", code1)
        Exec(line, "@i", inv, "@s", 2, "@n", name2, "@q", 1, "@u", 90, "@t", 5, "@v", 90, "@x", 4.5, "@tot", 94.5, "@h", 2.5, "@hx", 2.25, "@c", code2)
    End Sub

    ''' <summary>Answers every message box Yes (or Answer) and keeps its text.</summary>
    Private Class Answering
        Implements IDisposable
        Public Texts As New List(Of String)
        Private WithEvents tm As New Timer With {.Interval = 100}

        Public Sub New()
            tm.Start()
        End Sub

        Private Sub Tick(ByVal s As Object, ByVal e As EventArgs) Handles tm.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                If f.GetType.Name = "MessageBoxForm" Then
                    Dim fi As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Texts.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
                    f.DialogResult = DialogResult.Yes
                    f.Close()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            tm.Stop()
        End Sub
    End Class

    Private Shared Sub Invoke(ByVal o As Object, ByVal name As String, ParamArray args() As Object)
        o.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(o, args)
    End Sub

    Private Shared Sub Enter(ByVal f As Form, ByVal handler As String, ByVal box As Control)
        Invoke(f, handler, box, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub Click(ByVal g As DataGridView, ByVal col As Integer, ByVal row As Integer)
        g.CurrentCell = g.Rows(row).Cells(col)
        Invoke(g, "OnCellContentClick", New DataGridViewCellEventArgs(col, row))
    End Sub

    <Fact>
    Public Sub CreditNoteTakesBackWhatIsReturnedAndMarksTheBill()
        Dim soap As String = Unique("S"), oil As String = Unique("O"), inv As String = Unique("A")
        Item(soap, "SOAP" & soap, 30, 18)
        Item(oil, "OIL" & oil, 90, 5)
        Bill(inv, "RAVI", soap, "SOAP" & soap, oil, "OIL" & oil)
        Using a As New Answering
            Dim f As New Form8SalesReturnEntry
            f.Show()
            f.txtSearch.Text = inv
            f.btnsearch.PerformClick()
            Assert.Equal("RAVI", f.txtTo.Text)
            ' The oil is kept: its line is removed, and the soap's is returned.
            Click(f.dgviewitem, 0, 1)
            f.txtPAmt.Text = "70.8"
            Dim cash As Double = CDbl(Read("select cashinhand from cashstatus where status=0").Rows(0)(0))
            f.btnSave.PerformClick()
            ' The refund is paid out of the cash in hand.
            Assert.Equal(cash - 70.8, CDbl(Read("select cashinhand from cashstatus where status=0").Rows(0)(0)), 2)
            Dim h As DataTable = Read("select crnno, granttotal, paidamt from creditnote_header where invoiceno=@i", "@i", inv)
            Assert.Equal(1, h.Rows.Count)
            Assert.Equal(70.8, CDbl(h.Rows(0)("granttotal")), 2)
            Assert.Equal(1, Read("select * from creditnote_details where invoiceno=@i", "@i", inv).Rows.Count)
            Assert.Equal(12.0, Stock(soap))
            Assert.Equal(10.0, Stock(oil))
            Assert.True(CBool(Read("select return_status from salesmaster where invoiceno=@i", "@i", inv).Rows(0)(0)))
            Assert.Equal(-70.8, CDbl(Read("select actualamt from salesaccounts where invoiceno=@i", "@i", "CR" & h.Rows(0)("crnno")).Rows(0)(0)), 2)
            ' The credit note's print is the bill layout headed CREDIT NOTE, with its own number.
            f.BtnPrint.PerformClick()
            Dim p As DataTable = Read("select CashCredit, Bill_No from All_Bill_Master")
            Assert.Equal(1, p.Rows.Count)
            Assert.Equal("CREDIT NOTE", p.Rows(0)("CashCredit"))
            Assert.Equal(f.txtCrnNo.Text, p.Rows(0)("Bill_No"))
        End Using
    End Sub

    <Fact>
    Public Sub CreditNotePaidBothWaysIsSavedWithItsRefund()
        Dim soap As String = Unique("S"), oil As String = Unique("O"), inv As String = Unique("A")
        Item(soap, "SOAP" & soap, 30, 18)
        Item(oil, "OIL" & oil, 90, 5)
        Bill(inv, "RAVI", soap, "SOAP" & soap, oil, "OIL" & oil)
        Using a As New Answering
            Dim f As New Form8SalesReturnEntry
            f.Show()
            f.txtSearch.Text = inv
            f.btnsearch.PerformClick()
            Click(f.dgviewitem, 0, 1)
            f.rb4.Checked = True
            f.txtPAmt.Text = "70.8"
            f.btnSave.PerformClick()
            Assert.DoesNotContain("Failed", a.Texts)
            Dim h As DataTable = Read("select crnno from creditnote_header where invoiceno=@i", "@i", inv)
            Assert.Equal(1, h.Rows.Count)
            Assert.Equal(1, Read("select * from other_expenses where id=@c", "@c", "CR" & h.Rows(0)("crnno")).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CreditNoteRefusesARefundAboveWhatWasPaidAndABillReturnedAlready()
        Dim soap As String = Unique("S"), oil As String = Unique("O"), inv As String = Unique("A")
        Item(soap, "SOAP" & soap, 30, 18)
        Item(oil, "OIL" & oil, 90, 5)
        Bill(inv, "MINI", soap, "SOAP" & soap, oil, "OIL" & oil)
        Using a As New Answering
            Dim f As New Form8SalesReturnEntry
            f.Show()
            f.txtSearch.Text = inv
            f.btnsearch.PerformClick()
            f.txtPAmt.Text = "500"
            f.btnSave.PerformClick()
            Assert.Contains("Paid Amount Is greater than received amount ", a.Texts)
            Assert.Equal(0, Read("select * from creditnote_header where invoiceno=@i", "@i", inv).Rows.Count)
            Exec("update salesmaster set return_status=1 where invoiceno=@i", "@i", inv)
            f.btnsearch.PerformClick()
            Assert.Contains("Invoice returned", a.Texts)
            Assert.Equal(0, f.dgviewitem.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    <Fact>
    Public Sub ModificationReplacesTheLinesAndMovesTheStockByTheChange()
        Dim soap As String = Unique("S"), oil As String = Unique("O"), inv As String = Unique("A")
        Item(soap, "SOAP" & soap, 30, 18)
        Item(oil, "OIL" & oil, 90, 5)
        Bill(inv, "RAVI", soap, "SOAP" & soap, oil, "OIL" & oil)
        ' The bill's cash as the sales entry books it.
        Exec("insert into cashtransactionhistory(cashid,cashdate,cashinc,cashexp,payid,particular,fina_year,status) values(@i,'2024-06-01',165.3,0,@i,'RAVI-Sales','2024/2025',0)", "@i", inv)
        Dim cash As Double = CDbl(Read("select cashinhand from cashstatus where status=0").Rows(0)(0))
        Using a As New Answering
            Dim f As New modification
            f.Show()
            f.txtInvoiceNo.Text = inv
            Enter(f, "txtInvoiceNo_KeyDown", f.txtInvoiceNo)
            Assert.Equal(2, f.dgviewitem.Rows.Count)
            f.bntmodify.PerformClick()
            ' The oil line goes and comes back as 2.
            Click(f.dgviewitem, 0, 1)
            f.cbocompany.SelectedItem = "ACME"
            f.cboitem.SelectedItem = "OIL" & oil
            f.txtQty.Text = "2"
            f.btnAdd.PerformClick()
            f.txtPAmt.Text = f.txtGrandTotal.Text
            f.btnSave.PerformClick()
            Assert.Contains("Saved successfully", a.Texts)
            Dim d As DataTable = Read("select item, qty from salesdetails where invoiceno=@i order by itemslno", "@i", inv)
            Assert.Equal(2, d.Rows.Count)
            Assert.Equal(2.0, CDbl(d.Rows(1)("qty")))
            Assert.Equal(10.0, Stock(soap))
            Assert.Equal(9.0, Stock(oil))
            Dim m As DataTable = Read("select granttotal, paidamt, balamt from salesmaster where invoiceno=@i", "@i", inv)
            Assert.Equal(CDbl(m.Rows(0)("granttotal")), CDbl(m.Rows(0)("paidamt")))
            Assert.Equal(0.0, CDbl(m.Rows(0)("balamt")))
            ' The cash in hand holds the new bill's cash in place of the old one's.
            Assert.Equal(cash - 165.3 + CDbl(m.Rows(0)("paidamt")), CDbl(Read("select cashinhand from cashstatus where status=0").Rows(0)(0)), 2)
        End Using
    End Sub

    <Fact>
    Public Sub ModificationLineOfSeveralPiecesIsTotalledOnAllItsPieces()
        Dim soap As String = Unique("S"), oil As String = Unique("O"), inv As String = Unique("A")
        Item(soap, "SOAP" & soap, 30, 18)
        Item(oil, "OIL" & oil, 90, 5)
        Bill(inv, "RAVI", soap, "SOAP" & soap, oil, "OIL" & oil)
        Using a As New Answering
            Dim f As New modification
            f.Show()
            f.txtInvoiceNo.Text = inv
            Enter(f, "txtInvoiceNo_KeyDown", f.txtInvoiceNo)
            f.bntmodify.PerformClick()
            ' With both lines removed the bill is not saved; the oil comes back as 1 of 2 pieces
            ' at 90, tax included.
            Click(f.dgviewitem, 0, 1)
            Click(f.dgviewitem, 0, 0)
            f.btnSave.PerformClick()
            Assert.Contains("please select any item", a.Texts)
            f.cbocompany.SelectedItem = "ACME"
            f.cboitem.SelectedItem = "OIL" & oil
            f.txtQty.Text = "1"
            f.txtPcs.Text = "2"
            f.btnAdd.PerformClick()
            f.txtPAmt.Text = f.txtGrandTotal.Text
            f.btnSave.PerformClick()
            Assert.Contains("Saved successfully", a.Texts)
            Dim d As DataTable = Read("select qty, total from salesdetails where invoiceno=@i and itemcode=@c", "@i", inv, "@c", oil)
            Assert.Equal(2.0, CDbl(d.Rows(0)("qty")))
            Assert.Equal(180.0, CDbl(d.Rows(0)("total")), 2)
        End Using
    End Sub

    <Fact>
    Public Sub ModificationOfABillThatDoesNotExistOffersNoEdit()
        Using a As New Answering
            Dim f As New modification
            f.Show()
            f.txtInvoiceNo.Text = Unique("Z")
            Enter(f, "txtInvoiceNo_KeyDown", f.txtInvoiceNo)
            Assert.Contains("There is no such record", a.Texts)
            Assert.False(f.bntmodify.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SalesAccountsReceivesAPaymentPostsItAndChangesIt()
        Dim cust As String = Unique("C")
        Exec("insert into salesaccounts(invoiceno,dop,customer,custcode,actualamt,paidamt,balamt,camt,billno,billamt,chno,bankname,mode,sid,fina_year,status) values(@i,'2024-06-01',@c,@c,500,0,500,0,@i,500,'nill','','Cash',0,'2024/2025',0)", "@i", Unique("A"), "@c", cust)
        Exec("insert into sundry_details(name,bal,type,status) values(@c,500,'Debtor',0)", "@c", cust)
        Dim cash As Double = CDbl(Read("select cashinhand from cashstatus").Rows(0)(0))
        Using a As New Answering
            Dim f As New salesaccounts1
            f.Show()
            f.cbodistributer.Text = cust
            Enter(f, "cbodistributer_KeyDown", f.cbodistributer)
            Assert.Equal("500.00", f.txttotalbal.Text)
            f.txtPayment.Text = "200"
            f.btnPay.PerformClick()
            Dim r As DataTable = Read("select paidamt, balamt, mode, sid from salesaccounts where customer=@c and sid<>0", "@c", cust)
            Assert.Equal(200.0, CDbl(r.Rows(0)("paidamt")))
            Assert.Equal(300.0, CDbl(r.Rows(0)("balamt")))
            Assert.Equal(cash + 200, CDbl(Read("select cashinhand from cashstatus").Rows(0)(0)))
            Assert.Equal(300.0, CDbl(Read("select bal from sundry_details where name=@c", "@c", cust).Rows(0)(0)))
            ' The receipt picked in the grid and changed to 250 moves the cash and the balance by 50.
            Dim row As Integer = f.dgv1.Rows.Cast(Of DataGridViewRow).First(Function(x) Val(x.Cells("colsid").Value & "") > 0).Index
            Click(f.dgv1, 0, row)
            f.txtPayment.Text = "250"
            f.btnmodify.PerformClick()
            Assert.Equal(250.0, CDbl(Read("select paidamt from salesaccounts where customer=@c and sid<>0", "@c", cust).Rows(0)(0)))
            Assert.Equal(cash + 250, CDbl(Read("select cashinhand from cashstatus").Rows(0)(0)))
            Assert.Equal(250.0, CDbl(Read("select bal from sundry_details where name=@c", "@c", cust).Rows(0)(0)))
            Assert.Equal(1, Read("select * from cashtransactionhistory where payid=@p", "@p", "TS" & r.Rows(0)("sid")).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SalesAccountsRefusesAnEmptyPaymentAndStagesTheStatementForItsPreview()
        Dim cust As String = Unique("C")
        Exec("insert into salesaccounts(invoiceno,dop,customer,custcode,actualamt,paidamt,balamt,camt,billno,billamt,chno,bankname,mode,sid,fina_year,status) values(@i,'2024-06-01',@c,@c,500,100,400,0,@i,500,'nill','','Cash',0,'2024/2025',0)", "@i", Unique("A"), "@c", cust)
        Using a As New Answering
            Dim f As New salesaccounts1
            f.Show()
            f.cbodistributer.Text = cust
            Enter(f, "cbodistributer_KeyDown", f.cbodistributer)
            f.txtPayment.Text = "0"
            f.btnPay.PerformClick()
            Assert.Contains("Please enter the payment details!", a.Texts)
            Assert.Equal(1, Read("select * from salesaccounts where customer=@c", "@c", cust).Rows.Count)
            Invoke(f, "btnNormalPrint_Click", f, EventArgs.Empty)
            Dim s As DataTable = Read("select customer, actualamt, totalpayment, totalbalance from salesaccountbill")
            Assert.Equal(1, s.Rows.Count)
            Assert.Equal(cust, s.Rows(0)("customer"))
            Assert.Equal(400.0, CDbl(s.Rows(0)("totalbalance")))
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(o) o.Name = "printSalesAccount")
        End Using
    End Sub

    <Fact>
    Public Sub ServiceEntrySavesTheBillWithItsNewCustomerAndReloadsIt()
        Dim name As String = Unique("LEELA")
        Using a As New Answering
            Dim f As New Service_direct
            f.Show()
            Dim sid As String = f.txtserid.Text
            f.txtservice.Text = "WASHING"
            f.txtcharge.Text = "200"
            f.txtQty.Text = "2"
            f.txtcgst.Text = "9" : f.txtsgst.Text = "9"
            f.Button2.PerformClick()
            f.txtservice.Text = "POLISH"
            f.txtcharge.Text = ""
            f.Button2.PerformClick()
            Assert.Contains("Please enter the charge", a.Texts)
            f.txtcharge.Text = "100"
            f.Button2.PerformClick()
            Assert.Equal("590.00", f.txtNetAmt.Text)
            f.txtName.Text = name
            f.txtAddress.Text = "PARK ROAD"
            f.btnSave.PerformClick()
            Dim h As DataTable = Read("select service_name, taxable, cgstamt, net_amt, cust_id, state from service_header where cmp_no=@s order by service_name desc", "@s", sid)
            Assert.Equal(2, h.Rows.Count)
            Assert.Equal(400.0, CDbl(h.Rows(0)("taxable")))
            Assert.Equal(36.0, CDbl(h.Rows(0)("cgstamt")))
            Assert.Equal(472.0, CDbl(h.Rows(0)("net_amt")))
            Assert.Equal("KERALA", h.Rows(0)("state"))
            Assert.Equal(name, Read("select custname from customerrecords where CustomerID=@i", "@i", h.Rows(0)("cust_id")).Rows(0)(0))
            Dim g As New Service_direct
            g.Show()
            g.txtserid.Text = sid
            Enter(g, "txtserid_KeyDown", g.txtserid)
            Assert.Equal(2, g.dgviewitem.Rows.Count)
            Assert.Equal(name, g.txtName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ServiceTaxBillListsASavedServiceBillWithItsTaxes()
        Dim name As String = Unique("ASHA")
        Using a As New Answering
            Dim f As New Service_direct
            f.Show()
            Dim sid As String = f.txtserid.Text
            f.txtservice.Text = "SERVICING" : f.txtcharge.Text = "500"
            f.txtcgst.Text = "9" : f.txtsgst.Text = "9"
            f.Button2.PerformClick()
            f.txtName.Text = name
            f.btnSave.PerformClick()
            Dim t As New service_tax_bill
            t.Show()
            Dim r As DataGridViewRow = t.dgvH.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells(3).Value & "" = name)
            Assert.Equal(Mid(sid, 3), r.Cells(1).Value & "")
            Assert.Equal({45.0, 45.0, 590.0}, {Val(r.Cells("colcgstamt").Value & ""), Val(r.Cells("colsgstamt").Value & ""), Val(r.Cells("colnet").Value & "")})
            Assert.Equal(590.0, New service_report().fetchnet(sid))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceOutsideTheCompanysStateIsTaxedIgst()
        Dim f As New Service_direct
        f.Show()
        f.cmbstate.Items.Add("TAMIL NADU")
        f.cmbstate.Text = "TAMIL NADU"
        f.txtservice.Text = "REPAIR"
        f.txtcharge.Text = "100"
        f.txttax.Text = "18"
        f.Button2.PerformClick()
        Dim r As DataGridViewRow = f.dgviewitem.Rows(0)
        Assert.Equal(0.0, Val(r.Cells("colcgstamt").Value & ""))
        Assert.Equal(18.0, Val(r.Cells("colsgstamt").Value & ""))
        Assert.Equal("118.00", f.txtNetAmt.Text)
    End Sub

    <Fact>
    Public Sub CompleteWorkSavesTheServicesDoneAndTheSparesTakenFromStock()
        Dim spare As String = Unique("P"), cmp As String = Unique("C"), emp As String = Unique("E")
        Item(spare, "FILTER" & spare, 30, 18)
        Exec("insert into STAFF_MASTER(emp_id,name) values(@e,'ANIL')", "@e", emp)
        Exec("insert into COMPLAINT_REGISTER(custid,customername,address,phone,complaint) values(@c,'RAMU','HILL ROAD','999','NOT COOLING')", "@c", cmp)
        Call New Serv_Cmp_Diagnostics().AssignWork(cmp, emp, Today, New List(Of Object()) From {New Object() {"WASHING", 200.0, 18.0}})
        Using a As New Answering
            Dim f As New Serv_Complete
            f.Show()
            f.txtCmpNo.Text = cmp
            Enter(f, "txtCmpNo_KeyDown", f.txtCmpNo)
            Assert.Equal("RAMU", f.txtName.Text)
            f.cbocompany.SelectedItem = "ACME"
            f.cboitem.SelectedItem = "FILTER" & spare
            f.txtQty.Text = ""
            f.Button1.PerformClick()
            Assert.Contains("please enter quantity ", a.Texts)
            f.txtQty.Text = "2"
            f.Button1.PerformClick()
            f.btnSave.PerformClick()
            Dim h As DataTable = Read("select srv_charge, spare_cost, tot_tax, net_amt, cash from service_header where cmp_no=@c", "@c", cmp)
            Assert.Equal(306.8, CDbl(h.Rows(0)("net_amt")), 2)
            Assert.Equal(306.8, CDbl(h.Rows(0)("cash")), 2)
            Assert.Equal(emp, Read("select emp_id from service_eng_details where cmp_no=@c", "@c", cmp).Rows(0)(0))
            Assert.Equal(2.0, CDbl(Read("select qty from service_details where cmp_no=@c", "@c", cmp).Rows(0)(0)))
            Assert.Equal(8.0, Stock(spare))
            ' Deleting the completed work gives the spares back and leaves the complaint pending.
            f.txtCmpNo.Text = cmp
            Enter(f, "txtCmpNo_KeyDown", f.txtCmpNo)
            f.btnDel.PerformClick()
            Assert.Equal(10.0, Stock(spare))
            Assert.Equal(0, Read("select * from service_header where cmp_no=@c and status=0", "@c", cmp).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MangoSalesSavesTheBillItsLinesAndThePartysAccountAndChangesIt()
        Dim party As String = Unique("KUMAR")
        Using a As New Answering
            Dim f As New MangoSales
            f.Show()
            f.Item_Description.Text = "ALPHONSO" : f.Item_Grade.Text = "A" : f.Quantity.Text = "100" : f.ItemRate.Text = "50"
            f.btnAdd.PerformClick()
            f.Item_Description.Text = "NEELAM" : f.Item_Grade.Text = "B" : f.Quantity.Text = "x" : f.ItemRate.Text = "40"
            f.btnAdd.PerformClick()
            Assert.Contains("Please enter Numeric value!", a.Texts)
            f.Quantity.Text = "50"
            f.btnAdd.PerformClick()
            f.txtmt1.Text = "LOADING" : f.txtMTV1.Text = "150"
            f.txtCashpaid.Text = "3000"
            Assert.Equal("6850", f.txtTotal.Text)
            f.btnSubmit.PerformClick()
            Assert.Contains("Please enter the party", a.Texts)
            f.Party1.Text = party
            f.btnSubmit.PerformClick()
            Dim pno As String = f.lblPurchaseno.Text
            Dim h As DataTable = Read("select netval, exp, total, cashpaid, totbal from salesmastermango where pno=@p", "@p", pno)
            Assert.Equal(7000.0, CDbl(h.Rows(0)("netval")))
            Assert.Equal(3850.0, CDbl(h.Rows(0)("totbal")))
            Assert.Equal(2, Read("select * from mango_salesdetails where pno=@p", "@p", pno).Rows.Count)
            Assert.Equal(3850.0, CDbl(Read("select balamt from salesaccounts where invoiceno=@p and customer=@c", "@p", pno, "@c", party).Rows(0)(0)))
            Dim g As New MangoSales
            g.Show()
            g.Search.Text = pno
            g.btnSearch.PerformClick()
            Assert.Equal(party, g.Party1.Text)
            g.txtCashpaid.Text = "3650"
            g.btnModify.PerformClick()
            Assert.Equal(3200.0, CDbl(Read("select totbal from salesmastermango where pno=@p", "@p", pno).Rows(0)(0)))
            Assert.Equal(1, Read("select * from salesaccounts where invoiceno=@p", "@p", pno).Rows.Count)
        End Using
    End Sub
End Class

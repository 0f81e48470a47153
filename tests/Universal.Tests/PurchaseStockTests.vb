Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The purchase, stock and manufacturing forms, worked through their own buttons against
''' a company made for these tests; their message boxes are answered and their texts kept.
''' </summary>
<Collection("Database")>
Public Class PurchaseStockTests
    Shared ReadOnly company As String = newcompany()

    Private Shared Function newcompany() As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim name As String = "P" & Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
        TestCompanies.Made.Add(name)
        Call New companyregistration().createcompany(name, "MAIN ROAD", "0471 2222222", "+919999999999", "a@b.in", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Call New SelectCompany().setcompany(name)
        Exec("insert into FINANCIALYEARSETTINGS(fyear,tyear,status,state) values('2024-04-01','2025-03-31',0,1)")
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

    Private Shared Function Stock(ByVal itemcode As String, ByVal batch As String) As Double
        Return CDbl(Read("select qty from stockreport where itemcode=@i and batchcode=@b", "@i", itemcode, "@b", batch).Rows(0)(0))
    End Function

    ''' <summary>An item of company ACME, subcategory STD, with 10 in stock in batch B1.</summary>
    Private Shared Sub Item(ByVal code As String, ByVal name As String, ByVal price As Double, ByVal tax As Double)
        Exec("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,Tax,Sp,up,status,barcode1,hsncode,sunit,punit,equatingunit) values(@c,'ACME',@n,'FMCG','STD',@t,@p,@p,0,'','3401','Nos','Nos',1)", "@c", code, "@n", name, "@t", tax, "@p", price)
        Exec("insert into STOCKREPORT(ItemCode,company,Item,qty,s_price,w_s_price,p_price,tax,mrp,batchcode,category,subcategory,status,rack,CGST,SGST,ventor) values(@c,'ACME',@n,10,@p,@p,@p,@t,@p,'B1','FMCG','STD',0,'0',@h,@h,'V')", "@c", code, "@n", name, "@p", price, "@t", tax, "@h", tax / 2)
    End Sub

    ''' <summary>Answers every message box Yes and keeps its text.</summary>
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

    Private Shared Sub Click(ByVal g As DataGridView, ByVal col As Integer, ByVal row As Integer)
        g.CurrentCell = g.Rows(row).Cells(col)
        Invoke(g, "OnCellContentClick", New DataGridViewCellEventArgs(col, row))
    End Sub

    <Fact>
    Public Sub StockTransferTakesItsBatchesOutOfStock()
        Dim soap As String = Unique("S"), oil As String = Unique("O")
        Item(soap, "SOAP" & soap, 20, 18)
        Item(oil, "OIL" & oil, 150, 5)
        Using a As New Answering
            Dim f As New StockTransfer
            f.Show()
            f.txtTo.Text = "BRANCH"
            For Each line In {({"SOAP" & soap, "2.5"}), ({"OIL" & oil, "2"})}
                f.ComboBoxEx1.Text = line(0) & ",STD,ACME"
                Invoke(f, "ComboBoxEx1_SelectedIndexChanged", f.ComboBoxEx1, EventArgs.Empty)
                f.cbobcode.Text = "B1"
                f.txtQty.Text = line(1)
                f.btnAdd.PerformClick()
            Next
            Assert.Equal(3, f.dgviewitem.Rows.Count)
            ' More than the batch holds is refused and adds no line.
            f.ComboBoxEx1.Text = "OIL" & oil & ",STD,ACME"
            Invoke(f, "ComboBoxEx1_SelectedIndexChanged", f.ComboBoxEx1, EventArgs.Empty)
            f.cbobcode.Text = "B1"
            f.txtQty.Text = "9"
            f.btnAdd.PerformClick()
            Assert.Contains(a.Texts, Function(t) t.StartsWith("Only 8 in stock"))
            Assert.Equal(3, f.dgviewitem.Rows.Count)
            Dim id As String = f.lblid.Text
            f.btnsave.PerformClick()
            Assert.Equal("T", Read("select state from stocktransfermaster where id=@i", "@i", id).Rows(0)(0))
            Assert.Equal(2, Read("select * from stocktransferdetails where id=@i", "@i", id).Rows.Count)
            Assert.Equal(7.5, Stock(soap, "B1"))
            Assert.Equal(8.0, Stock(oil, "B1"))
            ' Modify, with the search box changed since the search, keeps the transfer and its stock.
            f.txtsearchpno.Text = id
            f.btnsearch.PerformClick()
            f.txtsearchpno.Text = "T0"
            f.btnmodify.PerformClick()
            Assert.Contains("Successfully modified", a.Texts)
            Assert.Equal(2, Read("select * from stocktransferdetails where id=@i", "@i", id).Rows.Count)
            Assert.Equal(7.5, Stock(soap, "B1"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StockReturnPutsBatchesBackAndANewBatchInWithItsSubcategory()
        Dim soap As String = Unique("S")
        Item(soap, "SOAP" & soap, 20, 18)
        Using a As New Answering
            Dim f As New creditnote
            f.Show()
            f.txtpurpose.Text = "RETURN"
            For Each batch In {"B1", "NEW1"}
                f.txtItemCode.Text = soap
                f.txtcategory1.Text = "FMCG"
                f.txtcompany1.Text = "ACME"
                f.cbosubcat1.Text = "STD"
                f.txtitem1.Text = "SOAP" & soap
                f.txtbcode.Text = batch
                f.txtup.Text = "2"
                f.txtpprice.Text = "20"
                f.txttax.Text = "18"
                f.txtwsp.Text = "22"
                f.txtsprice.Text = "25"
                f.txtrack.Text = "0"
                f.txtmrp.Text = "30"
                f.btnadd.PerformClick()
            Next
            Assert.Equal(3, f.dgv.Rows.Count)
            f.btnEnter.PerformClick()
            Assert.Contains(a.Texts, Function(t) t.StartsWith("Successfully saved"))
            Assert.Equal(12.0, Stock(soap, "B1"))
            Dim nb As DataTable = Read("select qty, subcategory from stockreport where itemcode=@i and batchcode='NEW1'", "@i", soap)
            Assert.Equal(2.0, CDbl(nb.Rows(0)("qty")))
            Assert.Equal("STD", nb.Rows(0)("subcategory"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RemovedStockReturnLeavesTheNextReturnANumberNotInUse()
        Dim soap As String = Unique("S")
        Item(soap, "SOAP" & soap, 20, 18)
        Using a As New Answering
            Dim f As New creditnote
            f.Show()
            Dim ids As New List(Of String)
            For n As Integer = 1 To 2
                f.txtpurpose.Text = "RETURN"
                f.txtItemCode.Text = soap
                f.txtcategory1.Text = "FMCG"
                f.txtcompany1.Text = "ACME"
                f.cbosubcat1.Text = "STD"
                f.txtitem1.Text = "SOAP" & soap
                f.txtbcode.Text = "B1"
                f.txtup.Text = "1"
                f.txtpprice.Text = "20"
                f.txttax.Text = "18"
                f.txtwsp.Text = "22"
                f.txtsprice.Text = "25"
                f.txtrack.Text = "0"
                f.txtmrp.Text = "30"
                f.btnadd.PerformClick()
                ids.Add(f.lblid.Text)
                f.btnEnter.PerformClick()
            Next
            Assert.Equal(2, Read("select * from stocktransfermaster where id in (@a, @b)", "@a", ids(0), "@b", ids(1)).Rows.Count)
            ' The first return is taken out again.
            f.txtsearchpno.Text = ids(0)
            f.btnsearch.PerformClick()
            f.btnmodify.PerformClick()
            Assert.Equal(0, Read("select * from stocktransfermaster where id=@i", "@i", ids(0)).Rows.Count)
            ' The number offered next is not the second return's, which is still in use.
            Assert.NotEqual(ids(1), f.lblid.Text)
            Assert.Equal(0, Read("select * from stocktransfermaster where id=@i", "@i", f.lblid.Text).Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseAccountPaysTheSupplierAndLowersHisBalance()
        Dim dealer As String = Unique("SUPP")
        Exec("insert into purchaseaccounts(pno,dop,dealer,actualamt,paidamt,balamt,camt,pid,pstate,status,mode,cno) values('PuX1','2024-06-01',@d,866,500,366,0,0,0,0,'Cash','nill')", "@d", dealer)
        Exec("insert into sundry_details(id,name,bal,type,status) values(@d,@d,366,'Creditor',0)", "@d", dealer)
        Dim cash As Double = CDbl(Read("select cashinhand from cashstatus").Rows(0)(0))
        Using a As New Answering
            Dim f As New PurchaseAccountNew
            f.Show()
            f.cbodistributer.Text = dealer
            Invoke(f, "cbodistributer_KeyDown", f.cbodistributer, New KeyEventArgs(Keys.Enter))
            Assert.Equal("366", f.txttotalbal.Text)
            ' A payment of nothing is refused.
            f.btnPay.PerformClick()
            Assert.Contains("Please enter the payment details!", a.Texts)
            f.txtPayment.Text = "100"
            f.btnPay.PerformClick()
            Dim p As DataTable = Read("select paidamt, balamt, pstate, mode from purchaseaccounts where dealer=@d and pid>0", "@d", dealer)
            Assert.Equal(1, p.Rows.Count)
            Assert.Equal(100.0, CDbl(p.Rows(0)("paidamt")))
            Assert.Equal(266.0, CDbl(p.Rows(0)("balamt")))
            Assert.Equal("Cash", p.Rows(0)("mode"))
            Assert.Equal(266.0, CDbl(Read("select bal from sundry_details where name=@d", "@d", dealer).Rows(0)(0)))
            Assert.Equal(cash - 100, CDbl(Read("select cashinhand from cashstatus").Rows(0)(0)))
            Assert.Equal("266", f.txttotalbal.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseAccountByBillShowsWhatWasPaidOnTheBill()
        Dim dealer As String = Unique("SUPP")
        Exec("insert into purchaseaccounts(pno,dop,dealer,actualamt,paidamt,balamt,camt,billno,pid,pstate,status,mode,cno) values('PuX2','2024-06-01',@d,866,500,366,0,'INV5',0,0,0,'Cash','nill')", "@d", dealer)
        Using a As New Answering
            Dim f As New purchaseaccountbybillno
            f.Show()
            f.cbodistributer.Text = dealer
            Invoke(f, "cbodistributer_KeyDown", f.cbodistributer, New KeyEventArgs(Keys.Enter))
            Assert.Equal("INV5", f.cboinvoice.Text)
            Assert.Equal(1, f.dgv1.Rows.Count - 1)
            Assert.Equal(500.0, Val(f.txttotalpaid.Text))
            Assert.Equal(366.0, Val(f.txttotalbal.Text))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProductionEntryTakesTheRawMaterialAndKeepsItsOrderNumber()
        Dim soap As String = Unique("S"), oil As String = Unique("O"), pack As String = Unique("G")
        Item(soap, "SOAP" & soap, 20, 18)
        Item(oil, "OIL" & oil, 150, 5)
        Exec("insert into ProductMaster (mfid, Product, ItemCode, MAke, SubCat, status) values (@m,@p,@c,'MAKER','1N',0)", "@m", pack, "@p", "PACK" & pack, "@c", pack)
        Exec("insert into ProductDetails (mfid, itmslno, SpareComp, SpareItem, SpareSubCat, SpareQty, ItemCode, status) values (@m,1,'ACME',@s,'STD',2,@sc,0),(@m,2,'ACME',@o,'STD',1,@oc,0)", "@m", pack, "@s", "SOAP" & soap, "@sc", soap, "@o", "OIL" & oil, "@oc", oil)
        Using a As New Answering
            Dim f As New ManufacturingItems
            f.Show()
            f.cbocomp.Text = "MAKER"
            f.cboitem.DataSource = f.LoadItem("MAKER")
            f.cboitem.Text = "PACK" & pack
            f.cbosubcat.DataSource = f.LoadSubcategory("MAKER", "PACK" & pack)
            Invoke(f, "cbosubcat_SelectedIndexChanged", f.cbosubcat, EventArgs.Empty)
            f.txtQty1.Text = "2"
            f.btnprocess.PerformClick()
            Assert.Equal(3, f.dgv.Rows.Count)
            For n As Integer = 0 To 1
                Click(f.dgv, f.dgv.Columns("colselect").Index, n)
                f.cbobatchcode.Text = "B1"
                Invoke(f, "cbobatchcode_SelectedIndexChanged", f.cbobatchcode, EventArgs.Empty)
                f.btnAdd.PerformClick()
            Next
            f.txtOrderNo.Text = "M" & pack
            Dim id As String = f.lblid.Text
            f.btnsubmit.PerformClick()
            Assert.Contains("Submitted successfully", a.Texts)
            Assert.Equal(6.0, Stock(soap, "B1"))
            Assert.Equal(8.0, Stock(oil, "B1"))
            Dim h As DataTable = Read("select orderno, totalprice from manufacturing_product where id=@i", "@i", id)
            Assert.Equal("M" & pack, h.Rows(0)("orderno"))
            Assert.Equal(380.0, CDbl(h.Rows(0)("totalprice")))
            Assert.Equal(2, Read("select * from manufacturing_details where id=@i and orderno=@o", "@i", id, "@o", "M" & pack).Rows.Count)
            f.Close()
            ' The production report shows the run with its order number.
            Dim r As New ManuFactRepo
            r.Show()
            Dim row As DataGridViewRow = r.DgvH.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(3).Value & "" = id)
            Assert.Equal("M" & pack, row.Cells(10).Value)
            r.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OpeningStockEntersTheItemsBatch()
        Dim code As String = Unique("N")
        Exec("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,Tax,Sp,up,status,barcode1,sunit,sp_mode) values(@c,'ACME',@n,'FMCG','STD',18,30,20,0,'','Nos','per')", "@c", code, "@n", "NEW" & code)
        Using a As New Answering
            Dim f As New openingstockINv
            f.Show()
            Dim row As Integer = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value & "" = code).Index
            Click(f.dgv, f.dgv.Columns("colbtnSelect").Index, row)
            f.txtup.Text = "50"
            f.txtpprice.Text = "20"
            f.txttax.Text = "18"
            f.txtwsp.Text = "28"
            f.txtsprice.Text = "30"
            f.txtmrp.Text = "35"
            f.btnEnter.PerformClick()
            Assert.Contains("Inserted successfully", a.Texts)
            Assert.Equal(50.0, Stock(code, code & "OP"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseSearchListsTheBillsWithTheirTotalsAndLines()
        Dim dealer As String = Unique("DEAL")
        Exec("insert into purchasemaster(purchaseno,invoiceno,dop,dealer,actualamt,paidamt,balamt,oldbalance,camt,fright,roundoff,cno,bankname,chdate,status) values(@p,'INV1',@d,@n,866,500,366,0,0,0,0,'C77','SBI',@d,0)", "@p", dealer, "@d", Today, "@n", dealer)
        Exec("insert into purchasedetails(purchaseno,itemslno,company,item,quantity,up,total,status) values(@p,1,'ACME','SOAP',10,20,236,0),(@p,2,'ACME','OIL',4,150,630,0)", "@p", dealer)
        Dim f As New PurchaseSearchNew
        f.Show()
        f.cboDistributer.Items.Add(dealer)
        f.cboDistributer.Text = dealer
        f.btnSearch.PerformClick()
        Assert.Equal(1, f.dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("866.00", f.txttotal.Text)
        Assert.Equal("366.00", f.txtcredit.Text)
        Click(f.dgv, 0, 0)
        Assert.Equal(2, f.dgv1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("C77", f.txtcno.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub FastMovingItemsAddUpWhatEachItemSold()
        Dim item As String = Unique("FM")
        Dim half As String = Unique("FM")
        Dim fyear As String = Read("select fyear, tyear from financialyearsettings").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "/" & r(1)).First
        ' Half a unit of one item is sold first, so the sort moves it below the item sold more.
        For Each sale As Object() In {New Object() {half, 0.5}, New Object() {item, 3}, New Object() {item, 2}}
            Exec("insert into salesdetails(invoiceno,itemslno,company,item,subcategory,itemcode,qty,sop,status,fina_year,s_qty) values(@i,1,'ACME',@n,'STD',@n,@q,@d,0,@f,@q)", "@i", Unique("I"), "@n", sale(0), "@q", sale(1), "@d", Today, "@f", fyear)
        Next
        Dim f As New FastMovingItem
        f.Show()
        f.bntSearch.PerformClick()
        Dim qty = Function(name As String) CDbl(f.dgviewdetails.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colitem").Value & "" = name).Cells("colqty").Value)
        Assert.Equal(5.0, qty(item))
        Assert.Equal(0.5, qty(half))
        f.Close()
    End Sub

    <Fact>
    Public Sub MangoPurchaseIsSavedWithItsTotalsAndFoundAgainByItsNumber()
        Dim party As String = Unique("FARM")
        Using a As New Answering
            Dim f As New MangoPurchase
            f.Show()
            f.Phone.Text = "9876543210"
            f.Party.Text = party
            f.PartyAddress.Text = "SALEM"
            For Each line In {({"ALPHONSO", "A", "10", "50"}), ({"BANGANAPALLI", "B", "20", "30"})}
                f.Item_Description.Text = line(0)
                f.Item_Grade.Text = line(1)
                f.Quantity.Text = line(2)
                f.ItemRate.Text = line(3)
                f.btnAdd.PerformClick()
            Next
            f.txtCashpaid.Text = "200"
            ' The amounts recalculate the bill: 1100 less nothing, 200 paid, 900 due.
            Assert.Equal("1100", f.txtTotal.Text)
            Assert.Equal("900", f.txtTotalBal.Text)
            Dim pno As String = f.lblPurchaseno.Text
            f.btnSubmit.PerformClick()
            Assert.Contains("Data entered sucessfully to the database!", a.Texts)
            Dim h As DataTable = Read("select total, totbal from purchasemastermango where pno=@p", "@p", pno)
            Assert.Equal(1100.0, CDbl(h.Rows(0)("total")))
            Assert.Equal(900.0, CDbl(h.Rows(0)("totbal")))
            f.btnclear.PerformClick()
            Assert.Equal(1, f.dgv.Rows.Count)
            f.Search.Text = pno
            Invoke(f, "Search_KeyDown", f.Search, New KeyEventArgs(Keys.Enter))
            Assert.Equal(party, f.Party.Text)
            Assert.Equal(3, f.dgv.Rows.Count)
            Assert.Equal("900", f.txtTotalBal.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StockReportListsTheSubcategoryTypedWithItsTotal()
        Dim soap As String = Unique("S")
        Item(soap, "SOAP" & soap, 20, 18)
        Exec("insert into STOCKREPORT(ItemCode,company,Item,qty,batchcode,category,subcategory,status,rack) values(@c,'ACME',@n,4,'B2','FMCG','BIG',0,'0')", "@c", soap, "@n", "SOAP" & soap)
        Dim f As New StockReport
        f.Show()
        f.txtitem.Text = "SOAP" & soap
        Assert.Equal("14", f.txttotal.Text)
        f.txtrack.Text = "BIG"
        f.txtitem.Text = ""
        f.txtitem.Text = "SOAP" & soap
        Assert.Equal(1, f.dgv1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("4", f.txttotal.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Convert on a stock report row moves quantity from that batch into another batch of the item,
    ''' counted in the item's unit; a batch taken out of stock (status 1) is refused before anything
    ''' is deducted.
    ''' </summary>
    <Fact>
    Public Sub StockConvertMovesTheRowsBatchIntoAnotherBatch()
        Dim soap As String = Unique("C")
        Item(soap, "SOAP" & soap, 20, 18)
        Exec("insert into STOCKREPORT(ItemCode,company,Item,qty,batchcode,category,subcategory,status,rack) values(@c,'ACME',@n,0,'B2','FMCG','STD',0,'0'), (@c,'ACME',@n,0,'B3','FMCG','STD',1,'0')", "@c", soap, "@n", "SOAP" & soap)
        Using boxes As New Answering
            Dim f As New StockReport
            f.Show()
            f.txtitem.Text = "SOAP" & soap
            Click(f.dgv1, f.dgv1.Columns("colconvert").Index, f.dgv1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("colbcode").Value = "B1").Index)
            Dim c As stockconvert = DefaultForm("stockconvert")
            c.cbobcode.Text = "B3"
            c.txtcqty.Text = "4"
            c.txtnos.Text = "4"
            c.btnAdd.PerformClick()
            Assert.Equal({"Batch Not Exist"}, boxes.Texts)
            c.cbobcode.Text = "B2"
            c.txtcqty.Text = "4"
            c.txteach.Text = "1"
            Invoke(c, "txteach_Leave", c.txteach, EventArgs.Empty)
            c.btnAdd.PerformClick()
            c.btnsave.PerformClick()
            Assert.Equal("Converted Successfully", boxes.Texts.Last)
            Assert.Equal({6.0, 4.0}, {Stock(soap, "B1"), Stock(soap, "B2")})
            f.Close()
        End Using
    End Sub
End Class

Imports System.Windows.Forms

''' <summary>
''' The debit note (a purchase returned to its supplier), the computer shop's opening stock entry
''' and the cash of the sales accounts, each worked through its form on a company of its own.
''' </summary>
<Collection("Database")>
Public Class DebitNoteTests
    Shared ReadOnly company As String = make()

    Shared Function make() As String
        Dim n As String = AccountCompany.make()
        FormsCompany.ExecIn(n, "insert into cashstatus(company,cashinhand,status) values(@p0,1000,0)", n)
        Return n
    End Function

    Sub New()
        Call New SelectCompany().setcompany(company)
        SignIn("SuperAdmin")
    End Sub

    Shared Sub exec(ByVal sql As String, ParamArray values() As Object)
        FormsCompany.ExecIn(company, sql, values)
    End Sub

    Shared Function query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Return FormsCompany.QueryIn(company, sql, values)
    End Function

    Shared Function unique(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
    End Function

    Shared Function stock(ByVal itemcode As String) As Double
        Return CDbl(query("select qty from stockreport where itemcode=@p0", itemcode).Rows(0)(0))
    End Function

    Shared Function cash() As Double
        Return CDbl(query("select cashinhand from cashstatus where status=0").Rows(0)(0))
    End Function

    ''' <summary>
    ''' A cash purchase of the dealer in the year given: 4 soaps at 20 (18% GST) and 2 oils at 150
    ''' (5%), 100 paid; each item has 10 in stock in batch B1.
    ''' </summary>
    Shared Sub purchase(ByVal pno As String, ByVal dealer As String, ByVal fyear As String, ByVal soap As String, ByVal oil As String)
        For Each it In {New Object() {soap, "SOAP", 20.0, 18.0}, New Object() {oil, "OIL", 150.0, 5.0}}
            exec("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,Tax,Sp,up,status,barcode1,hsncode,sunit,punit,equatingunit) values(@p0,'ACME',@p1,'FMCG','STD',@p2,@p3,@p3,0,'','3401','Nos','Nos',1)", it(0), it(1) & it(0), it(3), it(2))
            exec("insert into STOCKREPORT(ItemCode,company,Item,qty,s_price,w_s_price,p_price,tax,mrp,batchcode,category,subcategory,status,rack,CGST,SGST,ventor) values(@p0,'ACME',@p1,10,@p2,@p2,@p2,@p3,@p2,'B1','FMCG','STD',0,'0',@p4,@p4,@p5)", it(0), it(1) & it(0), it(2), it(3), it(3) / 2, dealer)
        Next
        exec("insert into purchasemaster(purchaseno,invoiceno,dop,dealer,place,actualamt,cess,taxamt,paidamt,balamt,oldbalance,mode,cno,camt,chdate,remarks,netvalue,bankname,checkstate,branch,accno,fright,discount,tin,clientname,roundoff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,return_status,status,cu_gst,cu_state,cu_st_code,fina_year) values(@p0,'INV7',@p1,@p2,'TOWN',409.4,0,29.4,100,309.4,0,'Cash','nill',0,@p1,'nill',380,'nill',0,'nill','nill',0,0,'',@p2,0,2,'',0,0,0,0,0,0,'','KERALA','32',@p3)", pno, Today, dealer, fyear)
        Dim line As String = "insert into purchasedetails(purchaseno,itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid,status,fina_year) values(@p0,@p1,'ACME',@p2,@p3,@p4,@p5,@p6,0,@p7,'0','FMCG',0,'B1',@p4,@p8,@p4,0,0,'0','0',@p4,'STD',@p9,0,0,0,@p4,@p10,@p11,@p10,@p11,@p12,0,@p13)"
        exec(line, pno, 1, "SOAP" & soap, 4, 20, 18, 14.4, 80, dealer, Today.AddYears(1), 9, 7.2, soap, fyear)
        exec(line, pno, 2, "OIL" & oil, 2, 150, 5, 15, 300, dealer, Today.AddYears(1), 2.5, 7.5, oil, fyear)
        exec("insert into sundry_details(id,name,bal,type,status) values(@p0,@p0,309.4,'Creditor',0)", dealer)
        exec("insert into purchaseaccounts(pno,dop,dealer,actualamt,paidamt,balamt,camt,billno,billamt,pid,status,fina_year) values(@p0,@p1,@p2,409.4,100,309.4,0,'INV7',409.4,0,0,@p3)", "Pu" & pno, Today, dealer, fyear)
    End Sub

    <Fact>
    Public Sub DebitNoteReturnsThePurchaseTakesItsStockOutAndIsFoundAgain()
        Dim pno As String = unique("P"), dealer As String = unique("DEAL"), soap As String = unique("S"), oil As String = unique("O")
        Using boxes As New MessageBoxes
            Dim f As New PurchaseEntryReturn
            f.Show()
            purchase(pno, dealer, f.txtfyear.Text, soap, oil)
            Dim before As Double = cash()
            f.txtsearchpno.Text = pno
            f.btnsearch.PerformClick()
            Assert.Equal(2, f.dgv.Rows.Count - 1)
            ' One oil of the two is returned: its line is removed and entered again with 1.
            Dim row As Integer = f.dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("colitemcode").Value & "" = oil).Index
            f.dgv.GetType.GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgv, {New DataGridViewCellEventArgs(0, row)})
            f.ComboBoxEx1.Text = "OIL" & oil & ",STD,ACME"
            f.GetType.GetMethod("ComboBoxEx1_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.ComboBoxEx1, EventArgs.Empty})
            f.txtbcode.Text = "B1"
            f.txtQty.Text = "1"
            f.txtup.Text = "150"
            f.txtdisper.Text = "0"
            f.txtcgst.Text = "2.5"
            f.txtsgst.Text = "2.5"
            f.btnAdd.PerformClick()
            Assert.Equal(2, f.dgv.Rows.Count - 1)
            Assert.Equal("251.90", f.txtTAmt.Text)
            ' The supplier pays 50 of the 100 paid back in cash.
            f.txtPAmt.Text = "50"
            f.btnPurchase.PerformClick()
            Assert.Contains("Data entered sucessfully to the database!", boxes.Texts)
            Dim h As DataTable = query("select * from debitnote_header where purchaseno=@p0", pno)
            Assert.Equal(1, h.Rows.Count)
            Assert.Equal(f.lblDbNo.Text, h.Rows(0)("dbnno"))
            Assert.Equal(251.9, CDbl(h.Rows(0)("actualamt")), 2)
            Assert.Equal(50.0, CDbl(h.Rows(0)("paidamt")))
            Dim d As DataTable = query("select clientid, quantity, total from debitnote_details where purchaseno=@p0 order by itemslno", pno)
            Assert.Equal({soap, oil}, d.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
            Assert.Equal(6.0, stock(soap))
            Assert.Equal(9.0, stock(oil))
            Assert.Equal(before + 50, cash())
            Assert.True(CBool(query("select return_status from purchasemaster where purchaseno=@p0", pno).Rows(0)(0)))
            ' The supplier is owed 409.4 - 100 on the purchase, less 251.9 - 50 returned: 107.5.
            Assert.Equal(107.5, CDbl(query("select bal from sundry_details where name=@p0", dealer).Rows(0)(0)), 2)
            ' The saved note, picked from the Ctrl+F list, comes back with its lines.
            f.btnrefresh.PerformClick()
            Dim dbn As String = h.Rows(0)("dbnno")
            f.showsearch()
            f.cmbSearch.Text = dbn
            f.cmbSearch.SelectedItem = dbn
            Assert.Equal(2, f.dgv.Rows.Count - 1)
            Assert.Equal(dealer, f.txtDistributer.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DebitNoteRefusesARefundAbovePaidOnThePurchase()
        Dim pno As String = unique("P"), dealer As String = unique("DEAL"), soap As String = unique("S"), oil As String = unique("O")
        Using boxes As New MessageBoxes
            Dim f As New PurchaseEntryReturn
            f.Show()
            purchase(pno, dealer, f.txtfyear.Text, soap, oil)
            f.txtsearchpno.Text = pno
            f.btnsearch.PerformClick()
            f.txtPAmt.Text = "150"
            f.btnPurchase.PerformClick()
            Assert.Contains("Paid amount should be less than or equal to the paid bill amount!", boxes.Texts)
            Assert.Equal(0, query("select * from debitnote_header where purchaseno=@p0", pno).Rows.Count)
            Assert.Equal(10.0, stock(soap))
            f.Close()
        End Using
    End Sub

    Shared Sub selectrow(ByVal g As DataGridView, ByVal itemcode As String)
        Dim row As Integer = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value & "" = itemcode).Index
        g.CurrentCell = g.Rows(row).Cells(0)
        g.GetType.GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    <Fact>
    Public Sub ComputerOpeningStockEntersTheBatchWithItsSerialNumber()
        Dim code As String = unique("L")
        exec("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,Tax,Sp,up,status,barcode1,sunit,sp_mode) values(@p0,'DELL',@p1,'LAPTOP','I5',18,45000,40000,0,'','Nos','per')", code, "VOSTRO" & code)
        Using boxes As New MessageBoxes
            Dim f As New OpeningStockEntry_compu
            f.Show()
            selectrow(f.dgv, code)
            Assert.Equal("VOSTRO" & code, f.txtitem.Text)
            f.txtup.Text = "3"
            f.txtpprice.Text = "40000"
            f.txtsprice.Text = "45000"
            f.txtwsp.Text = "44000"
            f.txtmrp.Text = "50000"
            f.txtcgst.Text = "9"
            f.txtsgst.Text = "9"
            f.txtSlNo.Text = "SN7781"
            f.btnEnter.PerformClick()
            Assert.Contains("Inserted successfully", boxes.Texts)
            Dim s As DataTable = query("select qty, batchcode, computer_slno, p_price from stockreport where itemcode=@p0 and status=0", code)
            Assert.Equal(3.0, CDbl(s.Rows(0)("qty")))
            Assert.Equal(code & "OP", s.Rows(0)("batchcode"))
            Assert.Equal("SN7781", s.Rows(0)("computer_slno"))
            ' The item has its stock now and leaves the list of items to enter.
            Assert.DoesNotContain(f.dgv.Rows.Cast(Of DataGridViewRow), Function(x) x.Cells(1).Value & "" = code)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ComputerOpeningStockKeepsABatchAlreadySoldFrom()
        Dim code As String = unique("L")
        exec("insert into ITEMMASTER(ItemCode,company,item,category,subcategory,Tax,Sp,up,status,barcode1,sunit,sp_mode) values(@p0,'HP',@p1,'LAPTOP','I3',18,30000,25000,0,'','Nos','per')", code, "PAVILION" & code)
        Using boxes As New MessageBoxes
            Dim f As New OpeningStockEntry_compu
            f.Show()
            ' Entered meanwhile from another window, and one sold.
            exec("insert into STOCKREPORT(ItemCode,company,Item,qty,batchcode,status,rack) values(@p0,'HP',@p1,2,@p2,0,'0')", code, "PAVILION" & code, code & "OP")
            exec("insert into salesdetails(invoiceno,itemcode,bcode,qty,status) values(@p0,@p1,@p2,1,0)", unique("B"), code, code & "OP")
            selectrow(f.dgv, code)
            f.Button1.PerformClick()
            Assert.Contains("This Record Cannot be Removed", boxes.Texts)
            Assert.Equal(2.0, stock(code))
            f.Close()
        End Using
    End Sub
End Class

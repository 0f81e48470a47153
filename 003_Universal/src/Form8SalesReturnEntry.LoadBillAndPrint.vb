Imports System.Data.SqlClient

''' <summary>
''' The credit note's start (Load, Activated, KeyDown), the loading of the sales bill to be
''' returned, the Form 8 series options, its print, and the look-ups and transaction steps its save
''' calls on its own connection (con1) and transaction (trans).
''' </summary>
Partial Public Class Form8SalesReturnEntry

    ''' <summary>
    ''' Reads the company's settings into the form's fields and opens an empty credit note, its
    ''' number the next one of creditnote_header.
    ''' </summary>
    Private Sub Form8SalesEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        If TrnType = "" Then TrnType = "R"
        Dim dt As DataTable = op.selecttype(com.fetch_company)
        If dt.Rows.Count = 0 Then
            MsgBox("Please complete the company settings", MsgBoxStyle.Information)
            Exit Sub
        End If
        SoftType = dt.Rows(0)(9) & ""
        DecNo = IIf(UCase(dt.Rows(0)(22) & "") = "NO", 2, 3)
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        txtfyear.Text = financialyear()
        fillstates(cmbstate)
        cb1.Checked = True
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And rb4.Checked = False Then rb1.Checked = True
        clear()
        dtCrn.Value = Today
        btnSave.Enabled = True
        txtSearch.Focus()
    End Sub

    Private Sub Form8SalesReturnEntry_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Until a bill is loaded the bill number is what the form waits for.
        If dgviewitem.Rows.Count <= 1 Then txtSearch.Focus()
    End Sub

    Private Sub Form8SalesReturnEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnSave.Enabled Then
            btnSave.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnClear.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Finds the bill whose number is typed in the search box, as its Enter does.
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        TextBoxX1_KeyDown(txtSearch, New KeyEventArgs(Keys.Enter))
    End Sub

    Sub reload()
        loadbill(con.sqlcon)
    End Sub

    Sub reloadduplicate()
        loadbill(con.dupcon)
    End Sub

    ''' <summary>
    ''' Loads the sales bill whose number is typed in txtSearch: its customer, totals and lines. A
    ''' bill already returned, or none of that number, leaves the grid empty.
    ''' </summary>
    Private Sub loadbill(ByVal cn As SqlConnection)
        dgviewitem.Rows.Clear()
        txtInvoiceNo.Text = txtSearch.Text.Trim.ToUpper
        Dim da As New SqlDataAdapter("select BillDate,invoicetype,custname,address,cst,tin,subtotal,cessamt,taxamt,granttotal,discount,paidamt,balamt,fright,roundoff,return_status,cu_gst,cu_state,cu_st_code,oldbalance from salesmaster where invoiceno=@invoiceno and status=0", cn)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            Exit Sub
        End If
        Dim h As DataRow = dt.Rows(0)
        If Not IsDBNull(h("return_status")) AndAlso CBool(h("return_status")) Then
            MsgBox("Invoice returned", MsgBoxStyle.Information, "Returned")
            Exit Sub
        End If
        Select Case h("invoicetype") & ""
            Case "8d" : rbopt1.Checked = True
            Case "8b" : rbopt2.Checked = True
            Case "8h" : rbopt4.Checked = True
            Case Else : rbopt3.Checked = True
        End Select
        dtpdate.Value = CDate(h("BillDate"))
        txtTo.Text = h("custname") & ""
        txtaddress.Text = h("address") & ""
        txtCST.Text = h("cst") & ""
        txtTin.Text = h("tin") & ""
        txtgst.Text = h("cu_gst") & ""
        ' The list holds the states of STATEMASTER; a bill's own state is offered even when missing.
        If Not cmbstate.Items.Contains(h("cu_state") & "") Then cmbstate.Items.Add(h("cu_state") & "")
        cmbstate.Text = h("cu_state") & ""
        txtst_code.Text = h("cu_st_code") & ""
        txtSubTotal.Text = Math.Round(Val(h("subtotal") & ""), 2)
        txtCess.Text = Math.Round(Val(h("cessamt") & ""), 2)
        txtTotaltax.Text = Math.Round(Val(h("taxamt") & ""), 2)
        txtdis.Text = Math.Round(Val(h("discount") & ""), 2)
        txtfright.Text = Math.Round(Val(h("fright") & ""), 2)
        txtroundoff.Text = Math.Round(Val(h("roundoff") & ""), 2)
        txtoldbalance.Text = 0
        ' What was paid on the bill is the most that can be paid back.
        OldPayAmt = Val(h("paidamt") & "")
        txtPAmt.Text = Math.Round(OldPayAmt, 2)
        txtGrandTotal.Text = Math.Round(Val(h("granttotal") & ""), 2)

        da = New SqlDataAdapter("select itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,tax_type,mrp1,Discount,barcode,subcategory,nos,pcs,FreeQty,extaxper,extax,taxableval,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode from salesdetails where invoiceno=@invoiceno and status=0 order by itemslno", cn)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text
        dt = New DataTable
        da.Fill(dt)
        ' Grid column and salesdetails column of each field after the first ten, which follow the
        ' grid's order.
        Dim cols(,) As String = {{"colbcode", "bcode"}, {"colventor", "ventor"}, {"coltax_type", "tax_type"}, {"colmrp", "mrp1"}, {"coldis", "Discount"}, {"colbarcode", "barcode"}, {"colsubcategory", "subcategory"}, {"colQty", "nos"}, {"colPcs", "pcs"}, {"colfreeqty", "FreeQty"}, {"colExper", "extaxper"}, {"colEx", "extax"}, {"colTaxable", "taxableval"}, {"colBatterySlNo", "battery_slno"}, {"colCGST", "CGSTper"}, {"colcgstamt", "CGSTamt"}, {"colSGST", "SGSTper"}, {"colsgstamt", "SGSTamt"}, {"colitemcode", "itemcode"}}
        For Each r As DataRow In dt.Rows
            Dim row As DataGridViewRow = dgviewitem.Rows(dgviewitem.Rows.Add())
            row.Cells(0).Value = "Remove"
            For c As Integer = 1 To 10
                row.Cells(c).Value = nz(r, c - 1)
            Next
            For c As Integer = 0 To cols.GetUpperBound(0)
                row.Cells(cols(c, 0)).Value = nz(r, dt.Columns(cols(c, 1)).Ordinal)
            Next
            If IsDBNull(r("battery_slno")) Then row.Cells("colBatterySlNo").Value = "nill"
        Next
        dgviewitem.Enabled = True
        dgviewitem.ReadOnly = False
        total_changeRoundoff()
    End Sub

    ''' <summary>
    ''' A field of a bill line, with an empty text or 0 for a null.
    ''' </summary>
    Private Function nz(ByVal r As DataRow, ByVal i As Integer) As Object
        If Not IsDBNull(r(i)) Then Return r(i)
        Return IIf(r.Table.Columns(i).DataType Is GetType(String), "", 0)
    End Function

    ''' <summary>
    ''' The discount of the bill's series: column col of the company settings says whether it is
    ''' taken item-wise or on the bill.
    ''' </summary>
    Private Sub seriesdiscount(ByVal col As Integer)
        Dim dt As DataTable = op.selecttype(com.fetch_company)
        If dt.Rows(0).Item(col) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
        Else
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
            txtdis.Enabled = True
        End If
    End Sub

    Private Sub rbopt1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt1.CheckedChanged
        If rbopt1.Checked Then seriesdiscount(2)
    End Sub

    Private Sub rbopt2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt2.CheckedChanged
        If rbopt2.Checked Then seriesdiscount(3)
    End Sub

    Private Sub rbopt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt3.CheckedChanged
        If rbopt3.Checked Then seriesdiscount(4)
    End Sub

    Private Sub rbopt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt4.CheckedChanged
        If rbopt4.Checked Then seriesdiscount(1)
    End Sub

    ''' <summary>
    ''' A customer of the company's own state is taxed CGST and SGST; any other, IGST alone, shown
    ''' in the SGST columns.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbstate.SelectedIndexChanged
        Dim intra As Boolean = fetchcompanystate().ToUpper = cmbstate.Text.Trim.ToUpper
        dgviewitem.Columns("colCGST").Visible = intra
        dgviewitem.Columns("colcgstamt").Visible = intra
        dgviewitem.Columns("colSGST").HeaderText = IIf(intra, "SGST", "IGST")
        dgviewitem.Columns("colsgstamt").HeaderText = IIf(intra, "SGST Amt", "IGST Amt")
    End Sub

    Public Function fetchnoofitems() As Integer
        Return dgviewitem.RowCount - 1
    End Function

    Function creditlimit() As Double
        Return SalesFunctions.creditlimit(txtTo.Text)
    End Function

    ' The steps of the save that run on con1 inside trans, the credit note's open transaction.
    Function getbalancesalesaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Return SalesFunctions.getbalancesalesaccountsduplicate(dealer, type, con1, trans)
    End Function

    Function modifysundrydetailsduplicate(ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Return pe.modifysundrydetailsduplicate1(name, bal, type, con1, trans)
    End Function

    Function generete_id_dup_creditor() As String
        Return SalesFunctions.generete_id_dup_creditor(con1, trans)
    End Function

    Function insertdetails(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As Integer, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String) As Integer
        Return SalesFunctions.insertdetails(id, pdate, purpose, amount, amounttype, bank, chno, chdate, type, state, cashstate, checkstate, sid, pid, branch, accno, checktype, fyear, con1, trans)
    End Function

    ''' <summary>
    ''' Puts the credit note on the grid into All_Bill_Master, one row per line, and prints it in
    ''' the Form 8 layout: straight to the printer when the company prints "Direct", else through
    ''' the preview. BillType (ORIGINAL, DUPLICATE or empty) is printed as the copy's name.
    ''' </summary>
    Sub Print(Optional ByVal BillType As String = "")
        If dgviewitem.Rows.Count = 0 OrElse IsNothing(dgviewitem.Rows(0).Cells("colcompany").Value) Then
            MsgBox("Try again", MsgBoxStyle.Information)
            txtSearch.Focus()
            Exit Sub
        End If
        Dim dtname As DataTable = com.fetchcompanydetails()
        Dim dtt As DataTable = op.selecttype(com.fetch_company)
        Dim intra As Boolean = cmbstate.Text.Trim.ToUpper = state.ToUpper
        Dim address As String = (dtname.Rows(0)(1) & "").Replace(vbCr, ",").Replace(vbLf, ",")
        Dim email As String = IIf(dtname.Rows(0)(4) & "" = "", "", ", Email:" & (dtname.Rows(0)(4) & "").ToLower)
        Dim cmd As New SqlCommand("truncate table All_Bill_Master", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        For Each r As DataGridViewRow In dgviewitem.Rows
            If r.IsNewRow OrElse IsNothing(r.Cells("colcompany").Value) Then Continue For
            cmd = New SqlCommand("INSERT INTO All_Bill_Master(company1,Caption,address1,phone1,mobile,email,cst,Bill_No,Sl_No,Cus_name,Cus_Tin,Cus_Cst,Bill_Date,company,Item_Name,Tax,Qty,Unit_Price,total,SubTotal,Grant_Total,Discount,taxable,tax_amt,total1,dis,address,mrp,nos,pcs,subcategory,roundoff,decno,num2words,CashCredit,forcom,roundto_one,rate,gsd_no,CGSTper,CGSTamt,SGSTper,SGSTamt,IGSTper,IGSTamt,formtype,cgsttot,sgsttot,freight,fina_year) VALUES (@company1,@Caption,@address1,@phone1,@mobile,@email,@cst,@Bill_No,@Sl_No,@Cus_name,@Cus_Tin,@Cus_Cst,@Bill_Date,@company,@Item_Name,@Tax,@Qty,@Unit_Price,@total,@SubTotal,@Grant_Total,@Discount,@taxable,@tax_amt,@total1,@dis,@address,@mrp,@nos,@pcs,@subcategory,@roundoff,@decno,@num2words,@CashCredit,@forcom,@roundto_one,@rate,@gsd_no,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@IGSTper,@IGSTamt,@formtype,@cgsttot,@sgsttot,@freight,@fina_year)", con.dupcon)
            Dim hsn As String = fetchhsn(r.Cells("colcompany").Value & "", r.Cells("colItem").Value & "", r.Cells("colsubcategory").Value & "", r.Cells("colbcode").Value & "", r.Cells("colitemcode").Value & "")
            With cmd.Parameters
                .AddWithValue("@company1", dtname.Rows(0)(0) & "")
                .AddWithValue("@Caption", dtname.Rows(0)(7) & "")
                .AddWithValue("@address1", address & vbCrLf & " Ph:" & dtname.Rows(0)(2) & ", Mob:" & dtname.Rows(0)(3) & email)
                .AddWithValue("@phone1", dtname.Rows(0)(2) & "")
                .AddWithValue("@mobile", dtname.Rows(0)(3) & "")
                .AddWithValue("@email", dtname.Rows(0)(4) & "")
                .AddWithValue("@cst", dtname.Rows(0)(5) & "")
                .AddWithValue("@gsd_no", dtname.Rows(0)(8) & "| State-" & state & "| State Code-" & stcode)
                .AddWithValue("@Bill_No", txtCrnNo.Text.Trim)
                .AddWithValue("@Sl_No", CLng(Val(r.Cells(1).Value & "")))
                .AddWithValue("@Cus_name", txtTo.Text.Trim)
                .AddWithValue("@Cus_Tin", txtTin.Text.Trim)
                .AddWithValue("@Cus_Cst", txtgst.Text.Trim.ToUpper)
                .AddWithValue("@Bill_Date", dtCrn.Value.Date)
                .AddWithValue("@company", IIf(intra, "Intra State", "Inter State"))
                .AddWithValue("@Item_Name", IIf(hsn = "", "", "HSN-" & hsn))
                .AddWithValue("@subcategory", r.Cells("colItem").Value & " " & r.Cells("colsubcategory").Value)
                .AddWithValue("@Tax", Val(r.Cells("colTaxP").Value & ""))
                .AddWithValue("@Qty", Val(r.Cells("colQuantity").Value & ""))
                .AddWithValue("@nos", Val(r.Cells("colQty").Value & ""))
                .AddWithValue("@pcs", Val(r.Cells("colPcs").Value & ""))
                .AddWithValue("@Unit_Price", Val(r.Cells("colUP").Value & ""))
                .AddWithValue("@rate", Val(r.Cells("colUP").Value & "") * (100 + Val(r.Cells("colTaxP").Value & "")) / 100)
                .AddWithValue("@mrp", Val(r.Cells("colmrp").Value & ""))
                .AddWithValue("@total", Val(r.Cells("colTaxable").Value & ""))
                .AddWithValue("@taxable", Val(r.Cells("colTaxable").Value & ""))
                .AddWithValue("@tax_amt", Val(r.Cells("colTaxAmt").Value & ""))
                .AddWithValue("@total1", Val(r.Cells("colTaxable").Value & "") + Val(r.Cells("colTaxAmt").Value & ""))
                .AddWithValue("@dis", Val(r.Cells("coldis").Value & ""))
                .AddWithValue("@CGSTper", IIf(intra, Val(r.Cells("colCGST").Value & ""), 0))
                .AddWithValue("@CGSTamt", IIf(intra, Val(r.Cells("colcgstamt").Value & ""), 0))
                .AddWithValue("@SGSTper", IIf(intra, Val(r.Cells("colSGST").Value & ""), 0))
                .AddWithValue("@SGSTamt", IIf(intra, Val(r.Cells("colsgstamt").Value & ""), 0))
                .AddWithValue("@IGSTper", IIf(intra, 0, Val(r.Cells("colTaxP").Value & "")))
                .AddWithValue("@IGSTamt", IIf(intra, 0, Val(r.Cells("colTaxAmt").Value & "")))
                .AddWithValue("@cgsttot", IIf(intra, Val(txtTotaltax.Text) / 2, 0))
                .AddWithValue("@sgsttot", IIf(intra, Val(txtTotaltax.Text) / 2, Val(txtTotaltax.Text)))
                .AddWithValue("@SubTotal", Val(txtSubTotal.Text))
                .AddWithValue("@Grant_Total", Val(txtGrandTotal.Text))
                .AddWithValue("@Discount", Val(txtdis.Text))
                .AddWithValue("@freight", Val(txtfright.Text))
                .AddWithValue("@roundoff", Val(txtroundoff.Text))
                .AddWithValue("@decno", DecNo)
                .AddWithValue("@address", txtaddress.Text.Trim & vbCrLf & cmbstate.Text & ",Code-" & txtst_code.Text)
                .AddWithValue("@num2words", Num.ConvertNumberToWords(Val(txtGrandTotal.Text)))
                .AddWithValue("@CashCredit", IIf(dtt.Rows(0)("billing_mode") & "" = "COMPOUND", "CREDIT NOTE-BILL OF SUPPLY", "CREDIT NOTE"))
                .AddWithValue("@forcom", IIf(dtt.Rows(0)(32) = True, "For, " & com.fetch_company(), "For,"))
                .AddWithValue("@roundto_one", IIf(dtt.Rows(0)(33) = True, "YES", "NO"))
                .AddWithValue("@formtype", BillType)
                .AddWithValue("@fina_year", txtfyear.Text.Trim)
            End With
            cmd.ExecuteNonQuery()
        Next
        con.dupcon.Close()
        If dtt.Rows(0)(0) = "Direct" Then
            fse.report8print_withsize8GST("credit", txtInvoiceNo.Text.Trim, dtpdate.Value)
        Else
            Print8Form.SoftType = SoftType
            Print8Form.billno1 = txtInvoiceNo.Text.Trim
            Print8Form.bildate1 = dtpdate.Value.ToShortDateString
            Print8Form.db_cr_type = "credit"
            Print8Form.Show()
        End If
    End Sub
End Class

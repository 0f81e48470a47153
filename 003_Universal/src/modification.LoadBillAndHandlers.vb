Imports System.Data.SqlClient

''' <summary>
''' The sales modification's start (Load, Activated, Deactivate, KeyDown), the bill loaded from its
''' number (Enter in the invoice box) and unlocked by Edit, the item pick from company to batch, its
''' Save buttons and Clear, and the look-ups and transaction steps its save calls on its own
''' connection (con1) and transaction (trans).
''' </summary>
Partial Public Class modification

    Private Sub modification_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        If TrnType = "" Then TrnType = "R"
        Dim dt As DataTable = op.selecttype(com.fetch_company)
        If dt.Rows.Count = 0 Then
            MsgBox("Please complete the company settings", MsgBoxStyle.Information)
            Exit Sub
        End If
        SoftType = dt.Rows(0)(9) & ""
        tmr = dt.Rows(0)("tmr") & ""
        DecNo = IIf(UCase(dt.Rows(0)(22) & "") = "NO", 2, 3)
        Dim da As New SqlDataAdapter("select box_in_print, negative_stock from companymaster where status=0", con.dupcon)
        Dim dtc As New DataTable
        da.Fill(dtc)
        box_in_print = IIf(dtc.Rows.Count > 0, dtc.Rows(0)(0) & "", "")
        neg = IIf(dtc.Rows.Count > 0, dtc.Rows(0)(1) & "", "")
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        txtfyear.Text = financialyear()
        fillstates(cmbstate)
        da = New SqlDataAdapter("SELECT name,emp_id FROM Staff_master", con.dupcon)
        Dim dtst As New DataTable
        da.Fill(dtst)
        cmbEngg.DataSource = dtst
        cmbEngg.DisplayMember = "name"
        cmbEngg.ValueMember = "emp_id"
        loadcompanies()
        cb1.Checked = True
        cboinex.SelectedIndex = 0
        cboFreeQty.SelectedIndex = 0
        txtItemDutyTax.Text = 0
        txtItemdis.Text = 0
        Label9.Text = IIf(TrnType = "W", "UP(W)", "UP(R)")
        txtInvoiceNo.Focus()
    End Sub

    Private Sub modification_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Companies entered in the item master since the last visit are offered too.
        If cbocompany.Text.Trim = "" Then loadcompanies()
    End Sub

    Private Sub modification_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' A quantity still being typed in the grid is kept when the user turns to another window.
        dgviewitem.EndEdit()
    End Sub

    Private Sub modification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnSave.Enabled Then
            btnSave.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnClear.PerformClick()
        End If
    End Sub

    Private Sub loadcompanies()
        Dim da As DataTable = op.selecttype(com.fetch_company)
        Dim mylist As ArrayList = IIf(da.Rows(0)(19) = "NO", op.getitemcompanyduplicate1(), op.getitemcompanyduplicate11())
        cbocompany.Items.Clear()
        For Each c As Object In mylist
            cbocompany.Items.Add(c)
        Next
    End Sub

    ''' <summary>
    ''' Enter loads the bill whose number is typed; Edit then opens it for changes.
    ''' </summary>
    Private Sub txtInvoiceNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoiceNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If loadbill() Then
                bntmodify.Enabled = True
                bntmodify.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the active bill of the number in txtInvoiceNo: its customer, payment and lines. False
    ''' when there is none.
    ''' </summary>
    Public Function loadbill() As Boolean
        Dim inv As String = txtInvoiceNo.Text.Trim.ToUpper
        Dim da As New SqlDataAdapter("select * from salesmaster where invoiceno=@invoiceno and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = inv
        Dim dt As New DataTable
        da.Fill(dt)
        dgviewitem.Rows.Clear()
        If dt.Rows.Count = 0 Then
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            txtInvoiceNo.Focus()
            Return False
        End If
        Dim h As DataRow = dt.Rows(0)
        If Not IsDBNull(h("return_status")) AndAlso CBool(h("return_status")) Then
            MsgBox("Invoice returned", MsgBoxStyle.Information, "Returned")
            Return False
        End If
        Select Case h("invoicetype") & ""
            Case "8d" : rbopt1.Checked = True
            Case "8b" : rbopt2.Checked = True
            Case "8h" : rbopt4.Checked = True
            Case Else : rbopt3.Checked = True
        End Select
        dtpdate.Value = CDate(h("BillDate"))
        txtTo.Text = h("custname") & ""
        txtAddress.Text = h("address") & ""
        txtTin.Text = h("tin") & ""
        txtCST.Text = h("cst") & ""
        txtgst.Text = h("cu_gst") & ""
        If Not cmbstate.Items.Contains(h("cu_state") & "") Then cmbstate.Items.Add(h("cu_state") & "")
        cmbstate.Text = h("cu_state") & ""
        txtst_code.Text = h("cu_st_code") & ""
        Select Case h("mode") & ""
            Case "Checque thru bank" : rb2.Checked = True
            Case "Cash thru bank" : rb3.Checked = True
            Case "Both" : rb4.Checked = True
            Case Else : rb1.Checked = True
        End Select
        txtcno.Text = h("cno") & ""
        cbobank.Text = h("bankname") & ""
        cbobranch.Text = h("branch") & ""
        cboaccno.Text = h("accno") & ""
        If Not IsDBNull(h("chdate")) Then dtpcdate.Value = CDate(h("chdate"))
        If Not IsDBNull(h("emp_id")) Then cmbEngg.SelectedValue = h("emp_id")
        txtcamt.Text = Val(h("camt") & "")
        txtfright.Text = Val(h("fright") & "")
        txtroundoff.Text = Val(h("RoundOff") & "")
        txtoldbalance.Text = Val(h("oldbalance") & "")
        txtTotExDuty.Text = Val(h("ex_dutytax") & "")
        txtOrderNo.Text = h("orderno") & ""
        txtMorderNo.Text = h("morderno") & ""
        chkinc.Checked = Val(h("INCENTIVE_PER") & "") <> 0
        txtincentive.Text = IIf(chkinc.Checked, Val(h("INCENTIVE_PER") & ""), Val(h("INCENTIVE_AMT") & ""))
        ' What was paid on the bill before this change.
        txtmodpamt.Text = Val(h("paidamt") & "")
        txtmodchamt.Text = Val(h("camt") & "")

        da = New SqlDataAdapter("select * from salesdetails where invoiceno=@invoiceno and status=0 order by itemslno", con.dupcon)
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = inv
        dt = New DataTable
        da.Fill(dt)
        ' Grid column and salesdetails column of each field of a line.
        Dim cols(,) As String = {{"coolslno", "ItemSlno"}, {"colcompany", "company"}, {"colItem", "Item"}, {"colQuantity", "Qty"}, {"colrack", "rack"}, {"colUP", "UP"}, {"colTaxP", "taxPercent"}, {"colNetVal", "netvalue"}, {"colTaxAmt", "taxamt"}, {"colTotal", "total"}, {"colventor", "ventor"}, {"colbcode", "bcode"}, {"coltax_type", "tax_type"}, {"colmrp", "mrp1"}, {"coldis", "Discount"}, {"colbarcode", "barcode"}, {"colSubcategory", "subcategory"}, {"colPcs", "pcs"}, {"colnos", "nos"}, {"colfreeqty", "FreeQty"}, {"colTaxable", "TaxableVal"}, {"colExper", "extaxper"}, {"colEx", "extax"}, {"colBatterySlNo", "battery_slno"}, {"colCGST", "CGSTper"}, {"colcgstamt", "CGSTamt"}, {"colSGST", "SGSTper"}, {"colsgstamt", "SGSTamt"}, {"colitemcode", "ItemCode"}, {"colbox", "s_qty"}, {"coluom", "s_unit"}, {"colcess", "cess"}, {"colbonus", "bonus"}}
        For Each r As DataRow In dt.Rows
            Dim row As DataGridViewRow = dgviewitem.Rows(dgviewitem.Rows.Add())
            row.Cells("bntremove").Value = "Remove"
            For c As Integer = 0 To cols.GetUpperBound(0)
                Dim v As Object = r(cols(c, 1))
                If IsDBNull(v) Then v = IIf(dt.Columns(cols(c, 1)).DataType Is GetType(String), "", 0)
                row.Cells(cols(c, 0)).Value = v
            Next
        Next
        totals()
        txtPAmt.Text = Val(h("paidamt") & "")
        total_change()
        btnSave.Enabled = False
        Return True
    End Function

    ''' <summary>
    ''' The bill's figures summed again from its lines, then its grand total and balance.
    ''' </summary>
    Private Sub totals()
        Dim subtotal, tax, dis, ex, cess, cg, sg As Double
        For Each r As DataGridViewRow In dgviewitem.Rows
            subtotal += Val(r.Cells("colNetVal").Value & "")
            tax += Val(r.Cells("colTaxAmt").Value & "")
            dis += Val(r.Cells("coldis").Value & "")
            ex += Val(r.Cells("colEx").Value & "")
            cess += Val(r.Cells("colcess").Value & "")
            cg += Val(r.Cells("colcgstamt").Value & "")
            sg += Val(r.Cells("colsgstamt").Value & "")
        Next
        Dim f As String = IIf(DecNo = 2, "0.00", "0.000")
        txtSubTotal.Text = Format(subtotal, f)
        txtTotaltax.Text = Format(tax, f)
        txtdis.Text = Format(dis, f)
        itmdis = dis
        txtTotExDuty.Text = Format(ex, f)
        txtCess.Text = Format(cess, f)
        txtcgstt.Text = Format(cg, f)
        txtsgstt.Text = Format(sg, f)
        total_change()
    End Sub

    ''' <summary>
    ''' Edit: the loaded bill (or, from the sales remove list, the number to be used again) is opened
    ''' for changes: lines can be added and removed and the bill saved.
    ''' </summary>
    Public Sub bntmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntmodify.Click
        txtInvoiceNo.Enabled = False
        btnAdd.Enabled = True
        txtQty.Enabled = True
        txtrack.Enabled = True
        txtdis.Enabled = True
        dgviewitem.Enabled = True
        btnSave.Enabled = True
        btnSaveRet.Enabled = True
        bntmodify.Enabled = False
        cbocompany.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, btnSaveRet.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        save()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        dgviewitem.Rows.Clear()
        For Each t As TextBox In {txtTo, txtAddress, txtTin, txtCST, txtphone, txtgst, txtst_code, txtcno, txtOrderNo, txtMorderNo, txtitemcode, txtBatterySlNo, txtventor, txtQty, txtUP, txtrack}
            t.Clear()
        Next
        For Each t As TextBox In {txtSubTotal, txtCess, txtTotaltax, txtdis, txtDisPer, txtGrandTotal, txtPAmt, txtBAmt, txtcamt, txtfright, txtroundoff, txtoldbalance, txtTotExDuty, txtCashreceived, txtChange, txtcgstt, txtsgstt, txtincentive, txtmodpamt, txtmodchamt}
            t.Text = 0
        Next
        dtpdate.Value = Today
        dtpcdate.Value = Today
        rb1.Checked = True
        txtInvoiceNo.Enabled = True
        txtInvoiceNo.Clear()
        bntmodify.Enabled = False
        btnAdd.Enabled = False
        btnSave.Enabled = True
        itmdis = 0
        txtInvoiceNo.Focus()
    End Sub

    ''' <summary>
    ''' A paid amount typed changes the balance.
    ''' </summary>
    Private Sub txtPAmt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPAmt.TextChanged
        total_change()
    End Sub

    ''' <summary>
    ''' Empties what depends on the bill's total (cash received and change) when a line is added.
    ''' </summary>
    Private Sub ClearSome()
        txtCashreceived.Text = 0
        txtChange.Text = 0
    End Sub

    Private Sub dgviewitem_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        If e.RowIndex < 0 OrElse btnAdd.Enabled = False Then Exit Sub
        If dgviewitem.Columns(e.ColumnIndex).Name = "bntremove" Then
            If MsgBox("Do you want to remove this row?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                dgviewitem.Rows.RemoveAt(e.RowIndex)
                totals()
            End If
        ElseIf dgviewitem.Columns(e.ColumnIndex).Name = "btnselect" Then
            ' The line goes back into the entry boxes that Add reads (the item pick first, as its
            ' batch fills price and tax), and off the grid, to be added again once changed.
            Dim r As DataGridViewRow = dgviewitem.Rows(e.RowIndex)
            Dim boxes(,) As Object = {{cbocompany, "colcompany"}, {cboitem, "colItem"}, {cbosubcat, "colSubcategory"}, {cbobcode, "colbcode"}, {txtitemcode, "colitemcode"}, {txtQty, "colnos"}, {txtPcs, "colPcs"}, {txtrack, "colrack"}, {txtUP, "colUP"}, {txtTax, "colTaxP"}, {txtcgst, "colCGST"}, {txtsgst, "colSGST"}, {txtventor, "colventor"}, {txtcode1, "colbarcode"}, {cboFreeQty, "colfreeqty"}, {txtItemDutyTax, "colExper"}, {txtBatterySlNo, "colBatterySlNo"}, {cboinex, "coltax_type"}, {txtbox, "colbox"}}
            For c As Integer = 0 To boxes.GetUpperBound(0)
                CType(boxes(c, 0), Control).Text = r.Cells(boxes(c, 1)).Value & ""
            Next
            ' The line's discount amount, as Add takes it: the amount itself, or its percent of the line.
            Dim dis As Double = Val(r.Cells("coldis").Value & "")
            txtItemdis.Text = IIf(chkdis.Checked Or dis = 0, dis, dis * 100 / (Val(txtUP.Text) * Val(txtQty.Text) * Val(txtPcs.Text)))
            dgviewitem.Rows.RemoveAt(e.RowIndex)
            totals()
            ' Shows and focuses the box the quantity is changed in, by the unit chosen (chkuom).
            chkuom_CheckedChanged(sender, e)
        End If
    End Sub

    ' Item pick: company, item, subcategory (with its item code and batches), then the batch, whose
    ' stock row gives price and tax.
    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        cboitem.Items.Clear()
        For Each i As Object In op.getitemduplicateforsales(cbocompany.Text.Trim.ToUpper)
            cboitem.Items.Add(i)
        Next
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
        Dim da As New SqlDataAdapter("select distinct subcategory from ITEMMASTER where company=@company and item=@item and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        cbosubcat.Items.Clear()
        For Each r As DataRow In dt.Rows
            cbosubcat.Items.Add(r(0) & "")
        Next
        If cbosubcat.Items.Count > 0 Then cbosubcat.SelectedIndex = 0
    End Sub

    Private Sub cbosubcat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosubcat.SelectedIndexChanged
        txtitemcode.Text = pe.fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
        Dim da As New SqlDataAdapter("select batchcode from stockreport where itemcode=@itemcode and status=0 order by slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = txtitemcode.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        cbobcode.Items.Clear()
        For Each r As DataRow In dt.Rows
            cbobcode.Items.Add(r(0) & "")
        Next
        labelqty.Text = fetch_uom(txtitemcode.Text, "sunit")
        If cbobcode.Items.Count > 0 Then cbobcode.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The batch's stock row: the retail or wholesale price (TrnType), tax and its CGST/SGST halves,
    ''' vendor, rack and MRP.
    ''' </summary>
    Private Sub cbobcode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobcode.SelectedIndexChanged
        If cbobcode.Text.Trim = "" Or txtitemcode.Text.Trim = "" Then Exit Sub
        Dim al As ArrayList = op.getitemdetails_dup_stock(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, IIf(TrnType = "W", "w_s_price", "s_price"), txtitemcode.Text.Trim)
        If al.Count = 0 Then Exit Sub
        txtUP.Text = Math.Round(Val(al(0) & ""), 2)
        txtTax.Text = Val(al(1) & "")
        txtventor.Text = al(2) & ""
        txtrack.Text = IIf(al(3) & "" = "", "0", al(3) & "")
        If fetchcompanystate().ToUpper = cmbstate.Text.Trim.ToUpper Or cmbstate.Text.Trim = "" Then
            txtcgst.Text = IIf(IsDBNull(al(5)), Val(txtTax.Text) / 2, Val(al(5) & ""))
            txtsgst.Text = IIf(IsDBNull(al(6)), Val(txtTax.Text) / 2, Val(al(6) & ""))
        Else
            ' Outside the company's state the whole rate is IGST, carried in the SGST box.
            txtcgst.Text = 0
            txtsgst.Text = Val(txtTax.Text)
        End If
        txtmrp.Text = fetchmrp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtitemcode.Text.Trim)
    End Sub

    ''' <summary>
    ''' True when the serial number is on another active bill for the item and no credit note took
    ''' it back.
    ''' </summary>
    Public Function isSlNoExist(ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal bcode As String, ByVal slno As String, ByVal itemcode As String) As Boolean
        Dim cmd As New SqlCommand("select (select count(*) from salesdetails where status=0 and itemcode=@itemcode and invoiceno<>@inv and battery_slno=@slno), (select count(*) from creditnote_details where status=0 and itemcode=@itemcode and invoiceno<>@inv and battery_slno=@slno)", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@inv", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim
        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 500).Value = slno
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        dr.Read()
        Dim sold As Boolean = dr(0) > 0 And dr(1) = 0
        dr.Close()
        con.dupcon.Close()
        Return sold
    End Function

    ' The steps of the save that run on con1 inside trans, the modification's open transaction.

    ''' <summary>
    ''' The bill's customer as now entered: name, address, TIN, CST, GST number and state code.
    ''' </summary>
    Function updatecustDetailsSalesmaster() As Integer
        Dim cmd As New SqlCommand("update salesmaster set custname=@custname,address=@address,tin=@tin,cst=@cst,cu_gst=@cu_gst,cu_st_code=@cu_st_code where invoiceno=@invoiceno and status=0", con1, trans)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim.ToUpper
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 3000).Value = txtAddress.Text.Trim
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = txtTin.Text.Trim
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 100).Value = txtCST.Text.Trim
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 50).Value = txtgst.Text.Trim.ToUpper
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 50).Value = txtst_code.Text.Trim
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.ToUpper
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' The totals and payment of the bill, then its incentive (a percent or an amount) and UPI mark.
    ''' intra (Intra or Inter State) is the GST scope the lines were taxed in.
    ''' </summary>
    Function updatesalesmasterduplicate_withdate(ByVal invoiceno As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal granttotal As Double, ByVal discount As Double, ByVal emptytin As String, ByVal emptynos As Integer, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal balamt As Double, ByVal paidamt As Double, ByVal bank As String, ByVal checkstate As Integer, ByVal fright As Double, ByVal branch As String, ByVal accno As String, ByVal fyear As String, ByVal cashreceived As Double, ByVal change As Double, ByVal roundoff As Double, ByVal ex_dutytax As Double, ByVal Disc_Per As Double, ByVal Emp_ID As Object, ByVal BillDate As Date, ByVal cu_state As String, ByVal intra As String, ByVal inc_per As Double, ByVal inc_amt As Double, ByVal UPI As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim n As Integer = op.updatesalesmasterduplicate_withdate(invoiceno, subtotal, cessamt, taxamt, granttotal, discount, emptytin, emptynos, mode, cno, camt, chdate, balamt, paidamt, bank, checkstate, fright, branch, accno, fyear, cashreceived, change, roundoff, ex_dutytax, Disc_Per, IIf(Emp_ID Is Nothing, "", Emp_ID & ""), BillDate, cu_state, con1, trans)
        Dim cmd As New SqlCommand("update salesmaster set INCENTIVE_PER=@per,INCENTIVE_AMT=@amt,UPI=@upi where invoiceno=@invoiceno and status=0", con1, trans)
        cmd.Parameters.Add("@per", SqlDbType.Money).Value = inc_per
        cmd.Parameters.Add("@amt", SqlDbType.Money).Value = inc_amt
        cmd.Parameters.Add("@upi", SqlDbType.VarChar, 50).Value = UPI
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.ExecuteNonQuery()
        Return n
    End Function

    ''' <summary>
    ''' The stock of the bill's saved lines added back, before they are replaced.
    ''' </summary>
    Sub returnstock()
        Dim da As New SqlDataAdapter(New SqlCommand("select subcategory,company,item,qty,rack,bcode,itemcode from salesdetails where invoiceno=@invoiceno and status=0", con1, trans))
        da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            op.stockupdate2duplicate2(r(0) & "", r(1) & "", r(2) & "", Val(r(3) & ""), r(4) & "", r(5) & "", r(6) & "", con1, trans)
        Next
    End Sub

    Function insertsalesdetailsduplicate(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal tax_type As String, ByVal mrp As Double, ByVal discount As Double, ByVal subcategory As String, ByVal pcs As Double, ByVal nos As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal Taxable As Double, ByVal ExTaxper As Double, ByVal ExTax As Double, ByVal SLNO As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal itemcode As String, ByVal intra As String, ByVal s_qty As Double, ByVal s_unit As String, ByVal cess As Double, ByVal BONUS As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Return op.insertsalesdetailsduplicate(invoiceno, itemslno, company, item, qty, rack, up, taxpercent, netvalue, taxamt, total, sop, bcode, ventor, fyear, tax_type, mrp, discount, subcategory, pcs, nos, companyname, uid, macid, freeqty, Taxable, ExTaxper, ExTax, SLNO, CGSTper, CGSTamt, SGSTper, SGSTamt, itemcode, s_qty, s_unit, cess, "", BONUS, con1, trans)
    End Function

    Function insertsalesdetailsduplicatebarcode(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal barcode As String, ByVal tax_type As String, ByVal mrp As Double, ByVal subcategory As String, ByVal nos As Double, ByVal pcs As Double, ByVal discount As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal taxableval As Double, ByVal Extaxper As Double, ByVal ExTax As Double, ByVal SlNo As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal itemcode As String, ByVal intra As String, ByVal s_qty As Double, ByVal s_unit As String, ByVal cess As Double, ByVal bonus As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Return op.insertsalesdetailsduplicatebarcode(invoiceno, itemslno, company, item, qty, rack, up, taxpercent, netvalue, taxamt, total, sop, bcode, ventor, fyear, barcode, tax_type, mrp, subcategory, nos, pcs, discount, companyname, uid, macid, freeqty, taxableval, Extaxper, ExTax, SlNo, CGSTper, CGSTamt, SGSTper, SGSTamt, itemcode, s_qty, s_unit, cess, "", bonus, con1, trans)
    End Function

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
End Class

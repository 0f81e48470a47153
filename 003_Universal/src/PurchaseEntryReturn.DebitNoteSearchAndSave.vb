Imports System.Data.SqlClient

''' <summary>
''' The debit note's search of the purchase to return, its list of saved notes (Ctrl+F), Clear, the
''' grid's Remove, and its save (Return): the DEBITNOTE_HEADER and DEBITNOTE_DETAILS rows, the stock
''' taken out, the supplier's account row and creditor balance, the refund received in cash or
''' through the bank, and the purchase marked returned, in one transaction on con1.
''' </summary>
Partial Public Class PurchaseEntryReturn

    ''' <summary>
    ''' Loads the purchase whose number is typed in the PNO box, with its lines, to be returned.
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        If txtsearchpno.Text.Trim = "" Then
            MsgBox("Please enter the purchase no!", MsgBoxStyle.Information, "Purchase No")
            txtsearchpno.Focus()
            Exit Sub
        End If
        cmbDecimals.Enabled = False
        cmbSearch.Text = ""
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        reloadduplicate()
        ' Closing the connection also closes a reader left open when no purchase was loaded; the
        ' form's later reads on it (the added line's purchase check, the print) find it open.
        con.dupcon.Close()
        con.dupcon.Open()
        lblDbNo.Text = nextdbnno()
        DTDnNo.Value = Today
    End Sub

    Private Sub txtsearchpno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearchpno.KeyDown
        If e.KeyCode = Keys.Enter Then btnsearch.PerformClick()
    End Sub

    ''' <summary>
    ''' The next debit note number: the highest slno of debitnote_header plus one, 1 for the first.
    ''' </summary>
    Function nextdbnno() As String
        Using cn As New SqlConnection(con.dupconstr)
            cn.Open()
            Dim max As Object = New SqlCommand("select max(slno) from debitnote_header", cn).ExecuteScalar
            If max Is DBNull.Value Then Return "1"
            Return CStr(max + 1)
        End Using
    End Function

    ''' <summary>
    ''' Ctrl+F lists the saved debit notes of the year; picking one loads it (cmbSearch).
    ''' </summary>
    Sub showsearch()
        Dim da As New SqlDataAdapter("select dbnno from debitnote_header where status=0 and fina_year=@fina_year order by slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        cmbSearch.Items.Clear()
        For Each r As DataRow In dt.Rows
            cmbSearch.Items.Add(r(0) & "")
        Next
        cmbSearch.Visible = True
        cmbSearch.BringToFront()
        cmbSearch.Focus()
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        clear()
        lblPNo.Text = ""
        cmbSearch.Text = ""
        lblDbNo.Text = nextdbnno()
        DTDnNo.Value = Today
        txtcamt.Text = 0
        txtPAmt.Text = 0
        txtgst.Enabled = True
        cmbstate.Enabled = True
        btnPurchase.Enabled = True
        btnmodify.Enabled = False
        txtsearchpno.Focus()
    End Sub

    ''' <summary>
    ''' Remove takes the line off the note; the totals are counted again from the lines left.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Rows(e.RowIndex).IsNewRow Then Exit Sub
        If dgv.Columns(e.ColumnIndex).Name <> "colbtnRemove" Then Exit Sub
        If MsgBox("Do u want To remove selected item", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            dgv.Rows.RemoveAt(e.RowIndex)
            txtnetvalue.Text = 0
            txttax.Text = 0
            txtcess.Text = 0
            txtdis.Text = 0
            For i As Integer = 0 To dgv.Rows.Count - 2
                txtnetvalue.Text = Format(Val(txtnetvalue.Text) + Val(dgv.Rows(i).Cells("coltotal").Value & ""), FormatStr)
                txttax.Text = Format(Val(txttax.Text) + Val(dgv.Rows(i).Cells("coltaxamt").Value & ""), FormatStr)
                txtcess.Text = Format(Val(txtcess.Text) + Val(dgv.Rows(i).Cells("colcess").Value & ""), FormatStr)
                txtdis.Text = Format(Val(txtdis.Text) + Val(dgv.Rows(i).Cells("coldisamt").Value & ""), FormatStr)
                dgv.Rows(i).Cells("colslno").Value = i + 1
            Next
            changesforRounding()
        End If
    End Sub

    ''' <summary>
    ''' Saves the debit note. The refund received (paid amount and bank amount) may not pass what
    ''' was paid on the purchase, nor the note's total.
    ''' </summary>
    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If lblPNo.Text.Trim = "" Or txtDistributer.Text.Trim = "" Then
            MsgBox("Please enter the purchase no!", MsgBoxStyle.Information, "Purchase No")
            txtsearchpno.Focus()
            Exit Sub
        End If
        If dgv.Rows.Count < 2 Then
            MsgBox("Please add items !", MsgBoxStyle.Information, "Add Items")
            Exit Sub
        End If
        If txtPAmt.Text.Trim = "" Or Not IsNumeric(txtPAmt.Text) Then
            MsgBox("Please enter paid amount details!", MsgBoxStyle.Information, "Paid Amount")
            txtPAmt.Focus()
            Exit Sub
        End If
        changesforRounding()
        Dim bankpart As Boolean = rb2.Checked Or rb3.Checked Or rb4.Checked
        If Not bankpart Then txtcamt.Text = 0
        If bankpart And (cbobank.Text.Trim = "" Or cbobranch.Text.Trim = "" Or cboaccno.Text.Trim = "") Then
            MsgBox("Please select the bank!")
            cbobank.Focus()
            Exit Sub
        ElseIf (rb2.Checked Or rb5.Checked) And (txtcno.Text.Trim = "" Or txtcno.Text.Trim = "nill") Then
            MsgBox("Please enter the cheque no!", MsgBoxStyle.Information)
            txtcno.Focus()
            Exit Sub
        ElseIf bankpart And (txtcamt.Text.Trim = "" Or Not IsNumeric(txtcamt.Text.Trim)) Then
            MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)
            txtcamt.Focus()
            Exit Sub
        ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
            MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
            txtPAmt.Focus()
            Exit Sub
        ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > OldPayment Then
            MsgBox("Paid amount should be less than or equal to the paid bill amount!", MsgBoxStyle.Information)
            txtPAmt.Focus()
            Exit Sub
        End If
        Dim paidmode As String = "Cash"
        Dim paidthrubank As Integer = 0
        If rb2.Checked Then paidmode = "Checque thru bank" : paidthrubank = 1
        If rb3.Checked Then paidmode = "Cash thru bank"
        If rb4.Checked Then paidmode = "Both" : paidthrubank = IIf(rb5.Checked, 1, 0)
        ' Money put into the bank at once (not a cheque to be passed) raises its balance now.
        Dim bankcash As Integer = IIf(rb3.Checked Or (rb4.Checked And rb6.Checked), 1, 0)
        Dim remarks As String = IIf(txtRemarks.Text.Trim = "", "nill", txtRemarks.Text.Trim)
        Dim dealer As String = txtDistributer.Text.Trim.ToUpper
        Dim paid As Double = Val(txtPAmt.Text), chq As Double = Val(txtcamt.Text)
        If paid > 0 AndAlso cashstatuscheck(fetch_company) = 0 Then
            MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
            Exit Sub
        End If
        lblDbNo.Text = nextdbnno()
        Dim dbn As String = "DB" & lblDbNo.Text.Trim
        Try
            con1.Open()
            trans = con1.BeginTransaction
            If bankcash = 1 AndAlso checkbankstatefortrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper) = 0 Then
                changebankstatetrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
            End If
            If paid > 0 AndAlso checkcashstatetrans(fetch_company) = 0 Then changecashstatetrans(fetch_company)
            If paidthrubank = 1 AndAlso bank.duplication_check_dup_sales(txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, con1, trans) = 1 Then
                MsgBox("Invalid cheque", MsgBoxStyle.Information, "Debit Note")
                trans.Rollback()
                con1.Close()
                txtcno.Focus()
                Exit Sub
            End If
            insertdebitnoteheader(paidmode, paidthrubank, remarks)
            For j As Integer = 0 To dgv.Rows.Count - 2
                Dim r As DataGridViewRow = dgv.Rows(j)
                insertdebitnotedetails(j + 1, r)
                ' The goods go back to the supplier: the batch's stock falls by them, free ones too.
                updatestockduplicate(r.Cells("colcompany").Value & "", r.Cells("colitem").Value & "", Val(r.Cells("colQuantity").Value & "") + Val(r.Cells("colfree").Value & ""), r.Cells("colrack").Value & "", Val(r.Cells("colsp").Value & ""), Val(r.Cells("colup").Value & ""), r.Cells("colventor").Value & "", r.Cells("colbcode").Value & "", txtfyear.Text.Trim, Val(r.Cells("colwsp").Value & ""), r.Cells("colSubcategory").Value & "", expiry(r), Val(r.Cells("colRate").Value & ""), r.Cells("colitemcode").Value & "", con1, trans)
                insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, r.Cells("colitem").Value & " " & r.Cells("colSubcategory").Value, "Debit Note :: Unit Price " & r.Cells("colup").Value & " in " & r.Cells("colQuantity").Value, dbn, Val(txtTAmt.Text), dealer)
            Next
            ' The supplier's account takes the note as a purchase the other way: what was billed,
            ' paid and owed all fall by it.
            pur.insertpurchaseaccount1duplicate(dbn, dtppDate.Value.Date, dealer, op.getdealercode(dealer), -Val(txtTAmt.Text), -paid, -Val(txtBAmt.Text), txtPlace.Text.Trim, -chq, txtInvoiceNo.Text.Trim, -Val(txtTAmt.Text), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, paidmode, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, Val(txtfright.Text), Val(txtdis.Text), txtfyear.Text.Trim, "", lblPNo.Text.Trim, "Debit Note", con1, trans)
            If chq > 0 Then
                bank.insertdetailsordinary_dup(dbn, DTDnNo.Value.Date, dealer & "-Debit Note", chq, "Credit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.Date, IIf(paidthrubank = 1, txtcno.Text.Trim, "nill"), 1, "False", bankcash, paidthrubank, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Debit Note", 0, txtfyear.Text.Trim, trans, con1)
                If bankcash = 1 Then
                    Dim bal As New SqlCommand("update balance set camt=camt+@camt where bname=@bname and place=@place and accno=@accno and status=0", con1, trans)
                    bal.Parameters.Add("@camt", SqlDbType.Money).Value = chq
                    bal.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = cbobank.Text.Trim.ToUpper
                    bal.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = cbobranch.Text.Trim.ToUpper
                    bal.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = cboaccno.Text.Trim.ToUpper
                    bal.ExecuteNonQuery()
                End If
            End If
            If paid > 0 Then
                ' The cash the supplier pays back comes into the cash in hand.
                oe.insertotherexpenseswithidduplicate(dbn, DTDnNo.Value.Date, paid, dealer & "-Debit Note by cash", "Credit", "Debit Note", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, trans, con1)
                Dim cash As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand where company=@company and status=0", con1, trans)
                cash.Parameters.Add("@cashinhand", SqlDbType.Money).Value = paid
                cash.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = fetch_company()
                cash.ExecuteNonQuery()
            End If
            Dim creditor As Double = pur.getbalancepurchaseaccountsduplicate(dealer, "Creditor", con1, trans) - pur.getextrapaypurchaseaccountsduplicate(dealer, "Creditor", con1, trans)
            If pur.checkduplicationsundrydetailsduplicate(dealer, "Creditor", con1, trans) = "The name is already entered !,Please enter another one" Then
                pur.modifysundrydetailsduplicate(dealer, creditor, "Creditor", con1, trans)
            Else
                pur.insertsundrydetailsduplicate(pur.generete_id_dup_creditor(con1, trans), dealer, creditor, "Creditor", con1, trans)
            End If
            If txtOrderNo.Text.Trim <> "" Then LessSaleQtyfromOrder(txtOrderNo.Text.Trim.ToUpper, con1, trans)
            UpdateReturnStatus(con1, trans)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        If paid > 0 Then addcashtransaction(generate_cashTrasaction_Id(), DTDnNo.Value.Date, paid, 0, dbn, dealer & "-Debit Note", txtfyear.Text.Trim)
        If bankcash = 1 And chq > 0 Then
            addTransation(generate_Trasaction_Id(), getBankId(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, DTDnNo.Value.Date, cboaccno.Text.Trim.ToUpper, 0, chq, 0, dbn, dealer & "-Debit Note through bank", txtfyear.Text.Trim)
        End If
        MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
        btnPurchase.Enabled = False
        btn8ePrint.Focus()
    End Sub

    ''' <summary>
    ''' A line's expiry date; a line without one takes the note's date.
    ''' </summary>
    Private Function expiry(ByVal r As DataGridViewRow) As Date
        If IsDate(r.Cells("colexpdate").Value) Then Return CDate(r.Cells("colexpdate").Value)
        Return DTDnNo.Value.Date
    End Function

    ''' <summary>
    ''' The note's header, with the columns ShowEntry reads back, on con1 inside trans.
    ''' </summary>
    Function insertdebitnoteheader(ByVal mode As String, ByVal checkstate As Integer, ByVal remarks As String) As Integer
        Dim cmd As New SqlCommand("insert into debitnote_header(dbnno,purchaseno,invoiceno,dop,dealer,clientname,place,mode,cno,camt,chdate,netvalue,taxamt,cess,actualamt,paidamt,balamt,oldbalance,remarks,bankname,branch,accno,checkstate,fright,discount,tin,fina_year,roundoff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,cu_gst,cu_state,cu_st_code,status) values(@dbnno,@purchaseno,@invoiceno,@dop,@dealer,@clientname,@place,@mode,@cno,@camt,@chdate,@netvalue,@taxamt,@cess,@actualamt,@paidamt,@balamt,@oldbalance,@remarks,@bankname,@branch,@accno,@checkstate,@fright,@discount,@tin,@fina_year,@roundoff,@decno,@orderno,@ed_cess,@hed_cess,@ed_cessper,@hed_cessper,@cu_gst,@cu_state,@cu_st_code,0)", con1, trans)
        With cmd.Parameters
            .Add("@dbnno", SqlDbType.VarChar, 500).Value = lblDbNo.Text.Trim
            .Add("@purchaseno", SqlDbType.VarChar, 100).Value = lblPNo.Text.Trim
            .Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim
            .Add("@dop", SqlDbType.DateTime).Value = dtppDate.Value.Date
            .Add("@dealer", SqlDbType.VarChar, 100).Value = txtDistributer.Text.Trim
            .Add("@clientname", SqlDbType.VarChar, 100).Value = txtcust.Text.Trim.ToUpper
            .Add("@place", SqlDbType.VarChar, 3000).Value = txtPlace.Text.Trim
            .Add("@mode", SqlDbType.VarChar, 100).Value = mode
            .Add("@cno", SqlDbType.VarChar, 100).Value = txtcno.Text.Trim
            .Add("@camt", SqlDbType.Money).Value = Val(txtcamt.Text)
            .Add("@chdate", SqlDbType.DateTime).Value = dtpcdate.Value.Date
            .Add("@netvalue", SqlDbType.Money).Value = Val(txtnetvalue.Text)
            .Add("@taxamt", SqlDbType.Money).Value = Val(txttax.Text)
            .Add("@cess", SqlDbType.Money).Value = Val(txtcess.Text)
            .Add("@actualamt", SqlDbType.Money).Value = Val(txtTAmt.Text)
            .Add("@paidamt", SqlDbType.Money).Value = Val(txtPAmt.Text)
            .Add("@balamt", SqlDbType.Money).Value = Val(txtBAmt.Text)
            .Add("@oldbalance", SqlDbType.Money).Value = Val(txtoldbalance.Text)
            .Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
            .Add("@bankname", SqlDbType.VarChar, 200).Value = cbobank.Text.Trim.ToUpper
            .Add("@branch", SqlDbType.VarChar, 300).Value = cbobranch.Text.Trim.ToUpper
            .Add("@accno", SqlDbType.VarChar, 200).Value = cboaccno.Text.Trim.ToUpper
            .Add("@checkstate", SqlDbType.Bit).Value = checkstate
            .Add("@fright", SqlDbType.Money).Value = Val(txtfright.Text)
            .Add("@discount", SqlDbType.Money).Value = Val(txtdis.Text)
            .Add("@tin", SqlDbType.VarChar, 500).Value = txttin.Text.Trim
            .Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
            .Add("@roundoff", SqlDbType.Float).Value = Val(txtroundoff.Text)
            .Add("@decno", SqlDbType.VarChar, 500).Value = CStr(decNo)
            .Add("@orderno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim
            .Add("@ed_cess", SqlDbType.Float).Value = Val(txtEcess.Text)
            .Add("@hed_cess", SqlDbType.Float).Value = Val(txtHcess.Text)
            .Add("@ed_cessper", SqlDbType.Float).Value = Val(txtECessPer.Text)
            .Add("@hed_cessper", SqlDbType.Float).Value = Val(txtHcessPer.Text)
            .Add("@cu_gst", SqlDbType.VarChar, 50).Value = txtgst.Text.Trim.ToUpper
            .Add("@cu_state", SqlDbType.VarChar, 50).Value = cmbstate.Text.Trim.ToUpper
            .Add("@cu_st_code", SqlDbType.VarChar, 50).Value = txtst_code.Text.Trim
        End With
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' One line of the note, keyed by the purchase returned, with the columns ShowEntry reads back.
    ''' </summary>
    Function insertdebitnotedetails(ByVal slno As Integer, ByVal r As DataGridViewRow) As Integer
        Dim cmd As New SqlCommand("insert into debitnote_details(purchaseno,itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,expirydate,dutytaxper,dutytaxamt,netdutytax,prate,cgstper,cgstamt,sgstper,sgstamt,clientid,status) values(@purchaseno,@itemslno,@company,@item,@quantity,@up,@tax,@taxamt,@cess,@total,@rack,@category,@free_qty,@bcode,@sp,@ventor,@wsp,@discountper,@discountamt,@comm,@wcomm,@mrp1,@subcategory,@expirydate,@dutytaxper,@dutytaxamt,@netdutytax,@prate,@cgstper,@cgstamt,@sgstper,@sgstamt,@clientid,0)", con1, trans)
        With cmd.Parameters
            .Add("@purchaseno", SqlDbType.VarChar, 500).Value = lblPNo.Text.Trim.ToUpper
            .Add("@itemslno", SqlDbType.VarChar, 500).Value = CStr(slno)
            .Add("@expirydate", SqlDbType.DateTime).Value = expiry(r)
            For Each c As String In {"company", "item", "rack", "category", "bcode", "ventor", "comm", "wcomm", "subcategory", "clientid"}
                .Add("@" & c, SqlDbType.VarChar, 500).Value = r.Cells(detailcolumn(c)).Value & ""
            Next
            For Each c As String In {"quantity", "up", "tax", "taxamt", "cess", "total", "free_qty", "sp", "wsp", "discountper", "discountamt", "mrp1", "dutytaxper", "dutytaxamt", "netdutytax", "prate", "cgstper", "cgstamt", "sgstper", "sgstamt"}
                .Add("@" & c, SqlDbType.Float).Value = Val(r.Cells(detailcolumn(c)).Value & "")
            Next
        End With
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' The grid column that holds a DEBITNOTE_DETAILS column, as ShowEntry fills them.
    ''' </summary>
    Private Function detailcolumn(ByVal column As String) As String
        Select Case column
            Case "free_qty" : Return "colfree"
            Case "discountper" : Return "coldisper"
            Case "discountamt" : Return "coldisamt"
            Case "mrp1" : Return "colmrp"
            Case "dutytaxper" : Return "coldutyper"
            Case "dutytaxamt" : Return "coldutytax"
            Case "prate" : Return "colRate"
            Case "cgstper" : Return "colCGST"
            Case "sgstper" : Return "colSGST"
            Case "clientid" : Return "colitemcode"
            Case Else : Return "col" & column
        End Select
    End Function
End Class

Imports System.Data.SqlClient

''' <summary>
''' The service entry: a bill of services (SERVICE_HEADER, one row per service with the bill's
''' customer; SERVICE_MASTER, one row per bill) for a customer, taken by bonus card or typed; its
''' lines taxed CGST/SGST in the company's state and IGST outside it; saved, reloaded by its id to
''' be changed or printed again, and printed on laser or receipt paper through DUPLICATEBILLMASTER.
''' </summary>
Partial Public Class Service_direct

    Private Sub Service_direct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        Dim dt As DataTable = op.selecttype(com.fetch_company)
        If dt.Rows.Count > 0 Then SoftType = dt.Rows(0)(9) & ""
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        fyear = financialyear()
        fillstates(cmbstate)
        Dim services As New AutoCompleteStringCollection
        Dim dts As New DataTable
        Dim da As New SqlDataAdapter("select distinct service_name from SERVICE_HEADER where status=0 and service_name is not null order by service_name", con.dupcon)
        da.Fill(dts)
        For Each r As DataRow In dts.Rows
            services.Add(r(0) & "")
        Next
        txtservice.AutoCompleteCustomSource = services
        txtservice.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtservice.AutoCompleteSource = AutoCompleteSource.CustomSource
        newservice()
    End Sub

    ''' <summary>
    ''' An empty bill with the next service id: "SR" and the highest number used plus one (the
    ''' service tax bill reads the number from the id's third character).
    ''' </summary>
    Private Sub newservice()
        Dim cmd As New SqlCommand("select cmp_no from service_header where cmp_no like 'SR%'", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim n As Integer = 0
        While dr.Read
            n = Math.Max(n, Val(Mid(dr(0) & "", 3)))
        End While
        dr.Close()
        con.dupcon.Close()
        txtserid.Text = "SR" & (n + 1)
        txtserid.ReadOnly = False
        dgviewitem.Rows.Clear()
        For Each t As TextBox In {txtName, txtAddress, txtgst, txtphone, txtrema, txtCardNo, txtservice, txtcharge}
            t.Clear()
        Next
        For Each t As TextBox In {txtAmt, txtFooterDiscount, txtSubTotal, txtTotalTax, txtNetAmt, txttds}
            t.Text = 0
        Next
        txtQty.Text = 1
        CustomerId = ""
        CustDiscount = 0
        txttds.ReadOnly = False
        cmbstate.Text = state
        chktype.SelectedIndex = 1
        dtpdate.Value = Today
        btnSave.Enabled = True
        btnmodi.Enabled = False
        btnreprint.Enabled = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        newservice()
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' A service billed before brings its latest charge and tax rate, split CGST/SGST in the
    ''' company's state and IGST outside it.
    ''' </summary>
    Private Sub txtservice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtservice.Leave
        Dim da As New SqlDataAdapter("select top 1 srv_charge, srv_tax from SERVICE_HEADER where service_name=@name and status=0 order by id desc", con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtservice.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then Exit Sub
        txtcharge.Text = Val(dt.Rows(0)(0) & "")
        settax(Val(dt.Rows(0)(1) & ""))
    End Sub

    Private Function intrastate() As Boolean
        Return cmbstate.Text.Trim.ToUpper = state.ToUpper
    End Function

    Private Sub settax(ByVal rate As Double)
        If intrastate() Then
            txtcgst.Text = rate / 2
            txtsgst.Text = rate / 2
        Else
            txttax.Text = rate
        End If
    End Sub

    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        Dim intra As Boolean = intrastate()
        Dim rate As Double = IIf(txttax.Visible, Val(txttax.Text), Val(txtcgst.Text) + Val(txtsgst.Text))
        txtcgst.Visible = intra
        txtsgst.Visible = intra
        Label15.Visible = intra
        txttax.Visible = Not intra
        Label45.Text = IIf(intra, "CGST %", "IGST %")
        settax(rate)
    End Sub

    ''' <summary>
    ''' Adds the service typed as a line: amount, discount (a percent, or an amount with chkDis),
    ''' taxable value, CGST/SGST or IGST, and its total.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If txtservice.Text.Trim = "" Then
            MsgBox("Please enter the service", MsgBoxStyle.Information)
            txtservice.Focus()
            Exit Sub
        ElseIf Val(txtcharge.Text) <= 0 Or Not IsNumeric(txtcharge.Text) Then
            MsgBox("Please enter the charge", MsgBoxStyle.Information)
            txtcharge.Focus()
            Exit Sub
        ElseIf Val(txtQty.Text) <= 0 Or Not IsNumeric(txtQty.Text) Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information)
            txtQty.Focus()
            Exit Sub
        End If
        Dim intra As Boolean = intrastate()
        Dim cg As Double = IIf(intra, Val(txtcgst.Text), 0)
        Dim sg As Double = IIf(intra, Val(txtsgst.Text), Val(txttax.Text))
        Dim rate As Double = cg + sg
        Dim amount As Double = Val(txtcharge.Text) * Val(txtQty.Text)
        Dim dis As Double = IIf(chkDis.Checked, Val(txttds.Text), amount * Val(txttds.Text) / 100)
        Dim taxable As Double = amount - dis
        If chktype.Text = "In" Then taxable = taxable * 100 / (100 + rate)
        taxable = Math.Round(taxable, 2)
        Dim cgamt As Double = Math.Round(taxable * cg / 100, 2)
        Dim sgamt As Double = Math.Round(taxable * sg / 100, 2)
        dgviewitem.Rows.Add("Remove", dgviewitem.Rows.Count + 1, txtservice.Text.Trim.ToUpper, Format(Val(txtcharge.Text), "0.00"), Val(txtQty.Text), Format(amount, "0.00"), Format(taxable, "0.00"), cg, Format(cgamt, "0.00"), sg, Format(sgamt, "0.00"), rate, Format(cgamt + sgamt, "0.00"), Format(dis, "0.00"), Format(taxable + cgamt + sgamt, "0.00"), 0)
        totals()
        txtservice.Clear()
        txtcharge.Clear()
        txtQty.Text = 1
        txtservice.Focus()
    End Sub

    Private Sub totals()
        Dim amount, dis, taxable, tax, tot As Double
        For Each r As DataGridViewRow In dgviewitem.Rows
            If r.IsNewRow Then Continue For
            amount += Val(r.Cells("colAmt").Value & "")
            dis += Val(r.Cells("coldis").Value & "")
            taxable += Val(r.Cells("coltaxable").Value & "")
            tax += Val(r.Cells("coltaxamt").Value & "")
            tot += Val(r.Cells("coltot").Value & "")
        Next
        txtAmt.Text = Format(amount, "0.00")
        txtFooterDiscount.Text = Format(dis, "0.00")
        txtSubTotal.Text = Format(taxable, "0.00")
        txtTotalTax.Text = Format(tax, "0.00")
        txtNetAmt.Text = Format(tot, "0.00")
    End Sub

    Private Sub dgviewitem_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        If e.RowIndex < 0 OrElse dgviewitem.Columns(e.ColumnIndex).Name <> "colselect" OrElse Not btnSave.Enabled Then Exit Sub
        dgviewitem.Rows.RemoveAt(e.RowIndex)
        For i As Integer = 0 To dgviewitem.Rows.Count - 1
            dgviewitem.Rows(i).Cells("colslno").Value = i + 1
        Next
        totals()
    End Sub

    Public Function fetchnoofitems() As Integer
        Return dgviewitem.RowCount
    End Function

    ''' <summary>
    ''' Saves the bill: its lines as SERVICE_HEADER rows, each with its own total, and the bill as a
    ''' SERVICE_MASTER row (sid the service id, servicename the customer, charge the net amount,
    ''' tax the tax amount), as the service report and the service tax bill read them; a bill
    ''' changed replaces its old rows; the customer in CUSTOMERRECORDS when new, in one
    ''' transaction; then the cash received.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtName.Text.Trim = "" Then
            MsgBox("Please enter the customer's name", MsgBoxStyle.Information)
            txtName.Focus()
            Exit Sub
        ElseIf dgviewitem.Rows.Count = 0 Then
            MsgBox("Please add a service", MsgBoxStyle.Information)
            txtservice.Focus()
            Exit Sub
        End If
        Dim sid As String = txtserid.Text.Trim.ToUpper
        Dim modifying As Boolean = txtserid.ReadOnly
        Try
            con1.Open()
            trans = con1.BeginTransaction
            If Not modifying Then
                Dim chk As New SqlCommand("select count(*) from service_header where cmp_no=@cmp_no and status=0", con1, trans)
                chk.Parameters.Add("@cmp_no", SqlDbType.VarChar, 500).Value = sid
                If chk.ExecuteScalar > 0 Then
                    trans.Rollback()
                    con1.Close()
                    MsgBox("This service id is already saved", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            Dim del As New SqlCommand("delete from service_header where cmp_no=@cmp_no", con1, trans)
            del.Parameters.Add("@cmp_no", SqlDbType.VarChar, 500).Value = sid
            del.ExecuteNonQuery()
            del.CommandText = "delete from SERVICE_MASTER where sid=@cmp_no"
            del.ExecuteNonQuery()
            Dim master As New SqlCommand("insert into SERVICE_MASTER(status,sid,charge,servicename,tax,taxable,commision) values(0,@sid,@charge,@servicename,@tax,@taxable,0)", con1, trans)
            master.Parameters.Add("@sid", SqlDbType.VarChar, 300).Value = sid
            master.Parameters.Add("@charge", SqlDbType.Money).Value = Val(txtNetAmt.Text)
            master.Parameters.Add("@servicename", SqlDbType.VarChar, 500).Value = txtName.Text.Trim.ToUpper
            master.Parameters.Add("@tax", SqlDbType.Money).Value = Val(txtTotalTax.Text)
            master.Parameters.Add("@taxable", SqlDbType.Money).Value = Val(txtSubTotal.Text)
            master.ExecuteNonQuery()
            If CustomerId = "" Then CustomerId = customerof(txtName.Text.Trim.ToUpper)
            If CustomerId = "" Then
                CustomerId = "Cust" & AutoGenerate()
                op.insertcustomerrecords(sid, txtName.Text.Trim.ToUpper, txtAddress.Text.Trim, "", "", txtphone.Text.Trim, CustomerId, txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, stcode, 0, "", con1, trans)
            End If
            For Each r As DataGridViewRow In dgviewitem.Rows
                Dim cmd As New SqlCommand("insert into service_header(cmp_no,entry_date,name,srv_charge,srv_tax,spare_cost,spare_tax,commission,discount,tot_tax,net_amt,mode,cash,bank_amt,remarks,service_name,cust_address,cust_id,quantity,cgstper,cgstamt,sgstper,sgstamt,taxable,state,phone,status) values(@cmp_no,@entry_date,@name,@srv_charge,@srv_tax,0,0,0,@discount,@tot_tax,@net_amt,'Cash',@net_amt,0,@remarks,@service_name,@cust_address,@cust_id,@quantity,@cgstper,@cgstamt,@sgstper,@sgstamt,@taxable,@state,@phone,0)", con1, trans)
                With cmd.Parameters
                    .Add("@cmp_no", SqlDbType.VarChar, 500).Value = sid
                    .Add("@entry_date", SqlDbType.DateTime).Value = dtpdate.Value.Date
                    .Add("@name", SqlDbType.VarChar, 500).Value = txtName.Text.Trim.ToUpper
                    .Add("@srv_charge", SqlDbType.Money).Value = Val(r.Cells("colcharge").Value & "")
                    .Add("@srv_tax", SqlDbType.Money).Value = Val(r.Cells("coltaxper").Value & "")
                    .Add("@discount", SqlDbType.Money).Value = Val(r.Cells("coldis").Value & "")
                    .Add("@tot_tax", SqlDbType.Money).Value = Val(r.Cells("coltaxamt").Value & "")
                    .Add("@net_amt", SqlDbType.Money).Value = Val(r.Cells("coltot").Value & "")
                    .Add("@remarks", SqlDbType.VarChar, 500).Value = txtrema.Text.Trim.ToUpper
                    .Add("@service_name", SqlDbType.VarChar, 500).Value = r.Cells("colname").Value & ""
                    .Add("@cust_address", SqlDbType.VarChar, 1000).Value = txtAddress.Text.Trim
                    .Add("@cust_id", SqlDbType.VarChar, 100).Value = CustomerId
                    .Add("@quantity", SqlDbType.Float).Value = Val(r.Cells("colqty").Value & "")
                    .Add("@cgstper", SqlDbType.Float).Value = Val(r.Cells("colCGST").Value & "")
                    .Add("@cgstamt", SqlDbType.Money).Value = Val(r.Cells("colcgstamt").Value & "")
                    .Add("@sgstper", SqlDbType.Float).Value = Val(r.Cells("colSGST").Value & "")
                    .Add("@sgstamt", SqlDbType.Money).Value = Val(r.Cells("colsgstamt").Value & "")
                    .Add("@taxable", SqlDbType.Money).Value = Val(r.Cells("coltaxable").Value & "")
                    .Add("@state", SqlDbType.VarChar, 200).Value = cmbstate.Text.Trim.ToUpper
                    .Add("@phone", SqlDbType.VarChar, 200).Value = txtphone.Text.Trim
                End With
                cmd.ExecuteNonQuery()
            Next
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' The cash received goes to the cash in hand; a changed bill replaces its earlier entry.
        Dim change As Double = Val(txtNetAmt.Text) - IIf(modifying, oldCash, 0)
        If cashstatuscheck(com.fetch_company) > 0 Then updatecashstatus(com.fetch_company, change)
        addcashtransaction(generate_cashTrasaction_Id(), dtpdate.Value.Date, change, 0, sid, txtName.Text.Trim.ToUpper & "-Service", fyear)
        MsgBox("Saved successfully", MsgBoxStyle.Information, "Service")
        oldCash = Val(txtNetAmt.Text)
        txtserid.ReadOnly = True
        btnSave.Enabled = False
        btnmodi.Enabled = True
        btnreprint.Enabled = True
    End Sub

    ''' <summary>
    ''' The id of a customer already in CUSTOMERRECORDS by this name; "" when there is none.
    ''' </summary>
    Private Function customerof(ByVal name As String) As String
        Dim cmd As New SqlCommand("select CustomerID from customerrecords where custname=@name and status=0 and CustomerID is not null order by slno", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        Dim o As Object = cmd.ExecuteScalar
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function

    ''' <summary>
    ''' Enter in the service id loads that saved bill, to be changed or printed again.
    ''' </summary>
    Private Sub txtserid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtserid.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim da As New SqlDataAdapter("select * from service_header where cmp_no=@cmp_no and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@cmp_no", SqlDbType.VarChar, 500).Value = txtserid.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("There is no such record", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim h As DataRow = dt.Rows(0)
        txtName.Text = h("name") & ""
        txtAddress.Text = h("cust_address") & ""
        txtphone.Text = h("phone") & ""
        txtrema.Text = h("remarks") & ""
        CustomerId = h("cust_id") & ""
        If Not cmbstate.Items.Contains(h("state") & "") Then cmbstate.Items.Add(h("state") & "")
        cmbstate.Text = h("state") & ""
        dtpdate.Value = CDate(h("entry_date"))
        dgviewitem.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim taxable As Double = Val(r("taxable") & "")
            Dim tax As Double = Val(r("tot_tax") & "")
            dgviewitem.Rows.Add("Remove", dgviewitem.Rows.Count + 1, r("service_name") & "", Format(Val(r("srv_charge") & ""), "0.00"), Val(r("quantity") & ""), Format(Val(r("srv_charge") & "") * Val(r("quantity") & ""), "0.00"), Format(taxable, "0.00"), Val(r("cgstper") & ""), Format(Val(r("cgstamt") & ""), "0.00"), Val(r("sgstper") & ""), Format(Val(r("sgstamt") & ""), "0.00"), Val(r("srv_tax") & ""), Format(tax, "0.00"), Format(Val(r("discount") & ""), "0.00"), Format(taxable + tax, "0.00"), 0)
        Next
        totals()
        oldCash = Val(txtNetAmt.Text)
        txtserid.ReadOnly = True
        btnSave.Enabled = False
        btnmodi.Enabled = True
        btnreprint.Enabled = True
    End Sub

    Private Sub btnmodi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodi.Click
        If usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        btnSave.Enabled = True
        btnmodi.Enabled = False
        txtservice.Focus()
    End Sub

    ''' <summary>
    ''' The bill on the form in DUPLICATEBILLMASTER, as the receipt and estimate layouts read it.
    ''' </summary>
    Private Function stageservice() As Boolean
        If dgviewitem.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Return False
        End If
        Dim dt As DataTable = co.fetchcompanydetails
        Dim cmd As New SqlCommand("truncate table duplicatebillmaster", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        For Each r As DataGridViewRow In dgviewitem.Rows
            cmd = New SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,qty,rate,total,dis,taxamt,granttotal,netbalance,paidamt,phone,subcategory,invoiceno,billdate,subtotal,num2words)values(@billno,@name,@company,@qty,@rate,@total,@dis,@taxamt,@granttotal,@netbalance,@paidamt,@phone,@subcategory,@invoiceno,@billdate,@subtotal,@num2words)", con.dupcon)
            With cmd.Parameters
                .AddWithValue("@billno", Mid(txtserid.Text.Trim, 3))
                .AddWithValue("@invoiceno", txtserid.Text.Trim.ToUpper)
                .AddWithValue("@company", dt.Rows(0)(0) & "")
                .AddWithValue("@phone", (dt.Rows(0)(1) & "").Replace(vbCr, ",").Replace(vbLf, ",") & vbNewLine & " Ph:" & dt.Rows(0)(2) & ", Mob:" & dt.Rows(0)(3))
                .AddWithValue("@subcategory", r.Cells("colname").Value & "")
                .AddWithValue("@name", txtName.Text & ", " & txtAddress.Text)
                .AddWithValue("@qty", Val(r.Cells("colqty").Value & ""))
                .AddWithValue("@rate", Val(r.Cells("colcharge").Value & ""))
                .AddWithValue("@total", Val(r.Cells("coltot").Value & ""))
                .AddWithValue("@dis", Val(txtFooterDiscount.Text))
                .AddWithValue("@taxamt", Val(txtTotalTax.Text))
                .AddWithValue("@granttotal", Val(txtNetAmt.Text))
                .AddWithValue("@netbalance", Val(txtNetAmt.Text))
                .AddWithValue("@paidamt", Val(txtNetAmt.Text))
                .AddWithValue("@billdate", dtpdate.Value.Date)
                .AddWithValue("@subtotal", Val(txtSubTotal.Text))
                .AddWithValue("@num2words", New Num2Words().ConvertNumberToWords(Val(txtNetAmt.Text)))
            End With
            cmd.ExecuteNonQuery()
        Next
        con.dupcon.Close()
        Return True
    End Function

    ''' <summary>
    ''' The bill on laser paper (Print, Lprint, EPrint and Reprint).
    ''' </summary>
    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click, btnlprint.Click, btnestimate.Click, btnreprint.Click
        If stageservice() Then duplicateprint_withsize8()
    End Sub

    ''' <summary>
    ''' The bill on receipt paper.
    ''' </summary>
    Private Sub btntermalprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntermalprint.Click
        If stageservice() Then termal()
    End Sub

    ''' <summary>
    ''' Prints the latest bill of DUPLICATEBILLMASTER on receipt paper, one copy of every page.
    ''' </summary>
    Public Sub termal()
        Dim da As New SqlDataAdapter("select * from duplicatebillmaster where billno=(select max(billno) from duplicatebillmaster)", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim rpt As New Estimatewithcompanyname
        rpt.Database.Tables(0).SetDataSource(dt)
        rpt.PrintToPrinter(1, False, 0, 0)
    End Sub

    Private Sub btnservice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnservice.Click
        service_report.MdiParent = MdiParent
        service_report.Show()
    End Sub
End Class

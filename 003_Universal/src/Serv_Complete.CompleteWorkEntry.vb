Imports System.Data.SqlClient

''' <summary>
''' Complete work: a complaint (COMPLAINT_REGISTER, its id C1, C2…) whose work was assigned
''' (SERVICE_DETAILS by complaintno) is finished. The engineers' services done are ticked, the spare
''' parts used are added from stock, and the bill is saved with its payment: SERVICE_HEADER (SaveHeader),
''' SERVICE_ENG_DETAILS, the spares in SERVICE_DETAILS by cmp_no, and the stock they take.
''' </summary>
Partial Public Class Serv_Complete

    Private Sub Serv_Complete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        txtfyear.Text = financialyear()
        Dim op As New operations
        Dim da As DataTable = op.selecttype(com.fetch_company)
        cbocompany.Items.Clear()
        For Each c As Object In IIf(da.Rows(0)(19) = "NO", op.getitemcompanyduplicate1(), op.getitemcompanyduplicate11())
            cbocompany.Items.Add(c)
        Next
        Dim dtb As New DataTable
        Dim adp As New SqlDataAdapter("select distinct bname from bankcreation where status=0", con.dupcon)
        adp.Fill(dtb)
        cbobank.Items.Clear()
        For Each r As DataRow In dtb.Rows
            cbobank.Items.Add(r(0) & "")
        Next
        ClearForm()
    End Sub

    Private Sub Serv_Complete_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F5 Then
            btnClear.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' An empty form; the complaints whose work is assigned but not yet completed are offered.
    ''' </summary>
    Private Sub ClearForm()
        Dim pending As New AutoCompleteStringCollection
        Dim da As New SqlDataAdapter("select custid from COMPLAINT_REGISTER c where exists (select * from SERVICE_DETAILS d where d.complaintno=c.custid and d.status=0) and not exists (select * from SERVICE_HEADER h where h.cmp_no=c.custid and h.status=0) order by custid", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            pending.Add(r(0) & "")
        Next
        txtCmpNo.AutoCompleteCustomSource = pending
        txtCmpNo.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtCmpNo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtCmpNo.Clear()
        txtCmpNo.ReadOnly = False
        txtName.Clear()
        txtRemarks.Clear()
        dgv.Rows.Clear()
        dgv1.Rows.Clear()
        For Each t As TextBox In {txtService, txtSrvTax, txtSpareCost, txtSpareTax, txtCommission, TxtDiscount, txtTotTax, txtNetAmt, txtCash, txtcamt, txtPaid}
            t.Text = 0
        Next
        txtcno.Clear()
        cbobank.Text = "" : cbobranch.Text = "" : cboaccno.Text = ""
        dtpDate.Value = Today
        dtpChDate.Value = Today
        rb1.Checked = True
        paymode_CheckedChanged(Nothing, Nothing)
        Dim cash As DataTable = getcashinhand(com.fetch_company)
        If cash.Rows.Count > 0 Then txtcashbal.Text = Math.Round(Val(cash.Rows(0)(0) & ""), 2)
        btnSave.Enabled = True
        btnDel.Enabled = False
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
        txtCmpNo.Focus()
    End Sub

    ''' <summary>
    ''' Enter in the complaint number: its customer and the services assigned to its engineer,
    ''' ticked as done; a complaint already completed comes back as saved, to be deleted.
    ''' </summary>
    Private Sub txtCmpNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCmpNo.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim cmp As String = txtCmpNo.Text.Trim.ToUpper
        Dim da As New SqlDataAdapter("select c.customername, c.serviceengg, s.name from COMPLAINT_REGISTER c left join STAFF_MASTER s on s.emp_id=c.serviceengg where c.custid=@cmp", con.dupcon)
        da.SelectCommand.Parameters.Add("@cmp", SqlDbType.VarChar, 500).Value = cmp
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("There is no such complaint", MsgBoxStyle.Information)
            txtCmpNo.Focus()
            Exit Sub
        End If
        txtName.Text = dt.Rows(0)("customername") & ""
        Dim emp As String = dt.Rows(0)("serviceengg") & ""
        Dim engineer As String = dt.Rows(0)("name") & ""
        da = New SqlDataAdapter("select servicename, charge, tax from SERVICE_DETAILS where complaintno=@cmp and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@cmp", SqlDbType.VarChar, 500).Value = cmp
        dt = New DataTable
        da.Fill(dt)
        dgv1.Rows.Clear()
        ' The SID of each service done is the bill's, the complaint number (SERVICE_MASTER.sid is
        ' SERVICE_HEADER.cmp_no).
        For Each r As DataRow In dt.Rows
            dgv1.Rows.Add(True, engineer, r("servicename") & "", emp, cmp, Format(Val(r("charge") & ""), "0.00"), Val(r("tax") & ""), 0)
        Next
        dgv.Rows.Clear()
        Dim done As New SqlCommand("select count(*) from SERVICE_HEADER where cmp_no=@cmp and status=0", con.dupcon)
        done.Parameters.Add("@cmp", SqlDbType.VarChar, 500).Value = cmp
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim saved As Boolean = done.ExecuteScalar > 0
        con.dupcon.Close()
        txtCmpNo.ReadOnly = True
        btnSave.Enabled = Not saved
        btnDel.Enabled = saved
        If saved Then MsgBox("This work is completed already", MsgBoxStyle.Information)
        totals()
    End Sub

    ' Spare pick: company, item, subcategory, then the batch, whose stock row gives price and tax.
    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        cboitem.Items.Clear()
        For Each i As Object In New operations().getitemduplicateforsales(cbocompany.Text.Trim.ToUpper)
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
        Dim da As New SqlDataAdapter("select batchcode from stockreport where company=@company and item=@item and subcategory=@subcategory and status=0 order by slno", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        cbobcode.Items.Clear()
        For Each r As DataRow In dt.Rows
            cbobcode.Items.Add(r(0) & "")
        Next
        If cbobcode.Items.Count > 0 Then cbobcode.SelectedIndex = 0
    End Sub

    Private Sub cbobcode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobcode.SelectedIndexChanged
        Dim da As New SqlDataAdapter("select s_price, tax from stockreport where company=@company and item=@item and subcategory=@subcategory and batchcode=@batchcode and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = cboitem.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = cbosubcat.Text.Trim.ToUpper
        da.SelectCommand.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = cbobcode.Text.Trim
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then Exit Sub
        txtUP.Text = Math.Round(Val(dt.Rows(0)(0) & ""), 2)
        txtTax.Text = Val(dt.Rows(0)(1) & "")
    End Sub

    ''' <summary>
    ''' Adds the spare picked: its quantity at the unit price, taxable value, tax and total.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cboitem.Text.Trim = "" Or cbobcode.Text.Trim = "" Then
            MsgBox("please choose an item ", MsgBoxStyle.Information, "Choose Item")
            cbocompany.Focus()
            Exit Sub
        ElseIf Val(txtQty.Text) <= 0 Or Not IsNumeric(txtQty.Text) Then
            MsgBox("please enter quantity ", MsgBoxStyle.Information, "Quantity")
            txtQty.Focus()
            Exit Sub
        End If
        Dim taxable As Double = Math.Round(Val(txtUP.Text) * Val(txtQty.Text), 2)
        Dim tax As Double = Math.Round(taxable * Val(txtTax.Text) / 100, 2)
        dgv.Rows.Add("Remove", dgv.Rows.Count + 1, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, cbobcode.Text.Trim, Val(txtQty.Text), Format(Val(txtUP.Text), "0.00"), Format(taxable, "0.00"), Val(txtTax.Text), Format(tax, "0.00"), Format(taxable + tax, "0.00"))
        txtQty.Clear()
        totals()
        cbocompany.Focus()
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 OrElse Not btnSave.Enabled Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
        totals()
    End Sub

    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex >= 0 And e.ColumnIndex = 0 Then
            dgv1.CommitEdit(DataGridViewDataErrorContexts.Commit)
            totals()
        End If
    End Sub

    ''' <summary>
    ''' The bill: the ticked services with their tax, the spares with theirs, the commission, less
    ''' the discount.
    ''' </summary>
    Private Sub totals()
        Dim srv, srvtax, comm, spare, sparetax As Double
        For Each r As DataGridViewRow In dgv1.Rows
            If r.Cells(0).Value = True Then
                srv += Val(r.Cells(5).Value & "")
                srvtax += Val(r.Cells(5).Value & "") * Val(r.Cells(6).Value & "") / 100
                comm += Val(r.Cells(7).Value & "")
            End If
        Next
        For Each r As DataGridViewRow In dgv.Rows
            spare += Val(r.Cells(8).Value & "")
            sparetax += Val(r.Cells(10).Value & "")
        Next
        txtService.Text = Format(srv, "0.00")
        txtSrvTax.Text = Format(srvtax, "0.00")
        txtSpareCost.Text = Format(spare, "0.00")
        txtSpareTax.Text = Format(sparetax, "0.00")
        txtCommission.Text = Format(comm, "0.00")
        txtTotTax.Text = Format(srvtax + sparetax, "0.00")
        txtNetAmt.Text = Format(srv + spare + srvtax + sparetax - Val(TxtDiscount.Text), "0.00")
        paid()
    End Sub

    Private Sub TxtDiscount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDiscount.TextChanged
        totals()
    End Sub

    ' Mode of payment: rb1 cash, rb2 cheque, rb3 cash into the bank, rb4 both (cash with rb5 a
    ' cheque or rb6 cash into the bank). Cash alone takes the whole bill.
    Private Sub paymode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged, rb5.CheckedChanged, rb6.CheckedChanged
        rb5.Enabled = rb4.Checked
        rb6.Enabled = rb4.Checked
        If rb4.Checked And Not rb5.Checked And Not rb6.Checked Then rb5.Checked = True
        Dim bank As Boolean = Not rb1.Checked
        cbobank.Enabled = bank : cbobranch.Enabled = bank : cboaccno.Enabled = bank : txtcamt.Enabled = bank
        txtcno.Enabled = rb2.Checked Or (rb4.Checked And rb5.Checked)
        dtpChDate.Enabled = txtcno.Enabled
        txtCash.Enabled = rb1.Checked Or rb4.Checked
        PayMode = IIf(rb2.Checked, "Checque thru bank", IIf(rb3.Checked, "Cash thru bank", IIf(rb4.Checked, "Both", "Cash")))
        paid()
    End Sub

    Private Sub paid()
        If rb1.Checked Then
            txtCash.Text = txtNetAmt.Text
            txtcamt.Text = 0
        ElseIf rb2.Checked Or rb3.Checked Then
            txtCash.Text = 0
            txtcamt.Text = txtNetAmt.Text
        End If
        txtPaid.Text = Format(Val(txtCash.Text) + Val(txtcamt.Text), "0.00")
    End Sub

    Private Sub txtCash_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCash.TextChanged, txtcamt.TextChanged
        txtPaid.Text = Format(Val(txtCash.Text) + Val(txtcamt.Text), "0.00")
    End Sub

    Private Sub cbobank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        cbobranch.Items.Clear()
        For Each r As DataRow In getbranch_dupe(cbobank.Text).Rows
            cbobranch.Items.Add(r(0) & "")
        Next
    End Sub

    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        cboaccno.Items.Clear()
        For Each r As DataRow In getaccno_dupe(cbobank.Text, cbobranch.Text).Rows
            cboaccno.Items.Add(r(0) & "")
        Next
    End Sub

    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged
        Dim dt As DataTable = getbal_dupe(cbobank.Text, cbobranch.Text, cboaccno.Text)
        If dt.Rows.Count > 0 Then txtcbal.Text = dt.Rows(0)(0) & ""
    End Sub

    ''' <summary>
    ''' Saves the completed work in one transaction: the bill (SaveHeader), the engineers' services
    ''' ticked, the spares used and the stock they take; then the cash received.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtName.Text.Trim = "" Or dgv1.Rows.Count = 0 Then
            MsgBox("Please enter the complaint number and press Enter", MsgBoxStyle.Information)
            txtCmpNo.Focus()
            Exit Sub
        ElseIf Val(txtPaid.Text) > Val(txtNetAmt.Text) Then
            MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
            txtCash.Focus()
            Exit Sub
        ElseIf Val(txtcamt.Text) > 0 And (cbobank.Text.Trim = "" Or cbobranch.Text.Trim = "" Or cboaccno.Text.Trim = "") Then
            MsgBox("Please select the bank, branch and account number", MsgBoxStyle.Information)
            cbobank.Focus()
            Exit Sub
        End If
        Try
            con1.Open()
            trans = con1.BeginTransaction
            SaveHeader(PayMode, con1, trans)
            SaveEngineerDetails(con1, trans)
            SaveServiceDetails(con1, trans)
            For Each r As DataGridViewRow In dgv.Rows
                UpdateStock(r.Cells(2).Value & "", r.Cells(3).Value & "", Val(r.Cells(6).Value & ""), "0", r.Cells(5).Value & "", r.Cells(4).Value & "", con1, trans)
            Next
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        If Val(txtCash.Text) > 0 Then
            If cashstatuscheck(com.fetch_company) > 0 Then updatecashstatus(com.fetch_company, Val(txtCash.Text))
            addcashtransaction(generate_cashTrasaction_Id(), dtpDate.Value.Date, Val(txtCash.Text), 0, txtCmpNo.Text.Trim.ToUpper, txtName.Text.Trim.ToUpper & "-Service", txtfyear.Text.Trim)
        End If
        MsgBox("Saved successfully", MsgBoxStyle.Information, "Complete Work")
        ClearForm()
    End Sub

    ''' <summary>
    ''' Takes back a completed work: its spares return to stock, its spares and engineer rows go and
    ''' its bill is cancelled, so the complaint is pending again.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If usr.Right_To_Del_Trn = False Then
            MsgBox("You Have No Rights To Delete Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Do you want to delete this work?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmp As String = txtCmpNo.Text.Trim.ToUpper
        Try
            con1.Open()
            trans = con1.BeginTransaction
            Dim da As New SqlDataAdapter(New SqlCommand("select company,item,qty,batchcode,subcategory from SERVICE_DETAILS where cmp_no=@cmp", con1, trans))
            da.SelectCommand.Parameters.Add("@cmp", SqlDbType.VarChar, 500).Value = cmp
            Dim dt As New DataTable
            da.Fill(dt)
            For Each r As DataRow In dt.Rows
                UpdateStock(r(0) & "", r(1) & "", -Val(r(2) & ""), "0", r(3) & "", r(4) & "", con1, trans)
            Next
            For Each sql As String In {"delete from SERVICE_DETAILS where cmp_no=@cmp", "delete from SERVICE_ENG_DETAILS where cmp_no=@cmp", "update SERVICE_HEADER set status=1 where cmp_no=@cmp"}
                Dim cmd As New SqlCommand(sql, con1, trans)
                cmd.Parameters.Add("@cmp", SqlDbType.VarChar, 500).Value = cmp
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
        MsgBox("Deleted successfully", MsgBoxStyle.Information, "Complete Work")
        ClearForm()
    End Sub
End Class

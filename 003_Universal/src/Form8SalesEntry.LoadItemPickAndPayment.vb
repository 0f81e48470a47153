Imports System.Data.SqlClient

''' <summary>
''' The sales entry's start (Load, Activated, KeyDown), the item pick from company to batch, the
''' payment-mode and bank handlers, and the look-ups that its other pieces call but no piece held.
''' </summary>
Partial Public Class Form8SalesEntry

    ''' <summary>
    ''' Reads the company's settings into the form's fields, fills the pick lists and opens a new
    ''' bill in the series the settings name (Form 8 unless another is chosen).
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
        tmr = dt.Rows(0)("tmr") & ""
        DecNo = IIf(UCase(dt.Rows(0)(22) & "") = "NO", 2, 3)
        FormatStr = IIf(DecNo = 2, "0.00", "0.000")
        group_by_print = dt.Rows(0)("group_by_print") & ""
        ' Selling below stock (negative_stock) and the box count on the print, which selecttype
        ' does not read.
        Dim dts As New DataTable
        Call New SqlDataAdapter("select negative_stock, box_in_print from COMPANYMASTER where status=0", con.dupcon).Fill(dts)
        neg = dts.Rows(0)(0) & ""
        box_in_print = dts.Rows(0)(1) & ""
        ' Prices are taken inclusive of tax when the settings say so; lines are charged, not free.
        cboinex.SelectedIndex = IIf(UCase(dt.Rows(0)("IncludeTax") & "") = "YES", 0, 1)
        cboFreeQty.SelectedIndex = 0
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        fetchstate()
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then txtfyear.Text = dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
        cb1.Checked = True
        autocompletecompanyduplicate()
        ComboBoxEx1.DataSource = op.loadCompanyItemSubCat("")
        autocompletename()
        loadbankname()
        LoadStaffs()
        dtpdate.Value = Today
        dtpcdate.Value = Today
        txtfright.Text = 0
        txtoldbalance.Text = 0
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And rb4.Checked = False Then rb1.Checked = True
        If rbopt3.Checked Then
            rbopt3_CheckedChanged(sender, e)
        ElseIf rbopt1.Checked Or rbopt2.Checked Or rbopt4.Checked Then
            txtInvoiceNo.Text = IIf(rbopt1.Checked, op.fetchinvoice8d, IIf(rbopt2.Checked, op.fetchinvoice8b, op.fetchinvoice8h))
        Else
            rbopt3.Checked = True
        End If
        btnSave.Enabled = True
        txtTo.Focus()
    End Sub

    Private Sub Form8SalesEntry_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Customers entered in another window since the last visit are offered too.
        autocompletename()
    End Sub

    Private Sub Form8SalesEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnSave.Enabled Then
            btnSave.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnClear.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The phone number last recorded for a customer.
    ''' </summary>
    Function fetchphone(ByVal name As String) As String
        Dim cmd As New SqlCommand("select PHONE from CUSTOMERRECORDS where custname=@name and status=0 order by slno desc", con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name.Trim.ToUpper
        Dim closed As Boolean = con.dupcon.State = ConnectionState.Closed
        If closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        If closed Then con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function

    ''' <summary>
    ''' Fills the customer's state list from STATEMASTER and selects the company's own state.
    ''' </summary>
    Public Sub fetchstate()
        Dim da As New SqlDataAdapter("select state from StateMaster order by state", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbstate.Items.Clear()
        For Each r As DataRow In dt.Rows
            cmbstate.Items.Add(r(0) & "")
        Next
        If cmbstate.Items.Contains(state) Then
            cmbstate.Text = state
        ElseIf cmbstate.Items.Count > 0 Then
            cmbstate.SelectedIndex = 0
        End If
    End Sub

    Public Sub autocompletecompanyduplicate()
        Dim mylist As New ArrayList
        cbocompany.Items.Clear()
        Dim da As DataTable = op.selecttype(com.fetch_company)
        If da.Rows(0)(19) = "NO" Then
            mylist = op.getitemcompanyduplicate1()
        Else
            mylist = op.getitemcompanyduplicate11()
        End If
        For i = 0 To mylist.Count - 1
            cbocompany.Items.Add(mylist(i))
        Next
    End Sub

    ''' <summary>
    ''' The trial's end: "zenlavio@123" once a trial copy has passed the end date in DEMOLIMIT1,
    ''' which closes the entry.
    ''' </summary>
    Function checkdemo1_dupe() As String
        If op.checktextilestatus() <> "False" Then Return ""
        Dim cmd As New SqlCommand("select expdate from demolimit1 where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If o Is Nothing OrElse IsDBNull(o) OrElse Today >= CDate(o) Then Return "zenlavio@123"
        Return ""
    End Function

    ''' <summary>
    ''' The trial's record limit: once a trial copy holds as many bills as DEMOLIMIT1 allows, no
    ''' more are saved.
    ''' </summary>
    Sub checkdemo_dupe()
        If op.checktextilestatus() <> "False" Then Exit Sub
        Dim cmd As New SqlCommand("select count(*) from salesmaster", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Dim limit As Integer = maxlimit()
        If n >= limit Then
            MsgBox("The trial allows " & limit & " bills. Please purchase the original version", MsgBoxStyle.Information)
            btnSave.Enabled = False
        End If
    End Sub

    ' Item pick: company, then item, then subcategory (cbosubcat_SelectedIndexChanged gives the item
    ' code and its batches), then the batch, whose stock row gives the price.
    Private Sub cbocompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        Dim da As New SqlDataAdapter("select distinct item from ITEMMASTER where company=@company and status=0 order by item", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        Dim dt As New DataTable
        da.Fill(dt)
        cboitem.Items.Clear()
        For Each r As DataRow In dt.Rows
            cboitem.Items.Add(r(0) & "")
        Next
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged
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

    Private Sub cboitem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboitem.Leave
        If cbosubcat.Items.Count = 0 Then cboitem_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The batch's stock row: the retail or wholesale price (TrnType), tax, vendor, rack and MRP.
    ''' </summary>
    Private Sub cbobcode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobcode.SelectedIndexChanged
        If cbobcode.Text.Trim = "" Or txtitemcode.Text.Trim = "" Then Exit Sub
        Dim al As ArrayList = op.getitemdetails_dup_stock(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, IIf(TrnType = "W", "w_s_price", "s_price"), txtitemcode.Text.Trim)
        If al.Count = 0 Then Exit Sub
        txtUP.Text = Math.Round(Val(al(0) & ""), 2)
        txtTax.Text = Val(al(1) & "")
        txtventor.Text = al(2) & ""
        txtrack.Text = al(3) & ""
        txtmrp.Text = fetchmrp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtitemcode.Text.Trim)
        ' The batch's CGST and SGST rates within the company's state (cmbstate's layout enables
        ' txtcgst); IGST, the whole rate, in the SGST box for another state.
        If txtcgst.Enabled Then
            txtcgst.Text = Val(al(5) & "")
            txtsgst.Text = Val(al(6) & "")
        Else
            txtcgst.Text = 0
            txtsgst.Text = Val(al(1) & "")
        End If
    End Sub

    Private Sub cbobcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobcode.Leave
        If Val(txtUP.Text) = 0 Then cbobcode_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cbocompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocompany.KeyDown
        If e.KeyCode = Keys.Enter Then cboitem.Focus()
    End Sub

    Private Sub cbobcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobcode.KeyDown
        If e.KeyCode = Keys.Enter Then txtQty.Focus()
    End Sub

    Private Sub txtcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcode.KeyDown
        If e.KeyCode = Keys.Enter Then txtQty.Focus()
    End Sub

    Private Sub txtaddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtaddress.KeyDown
        If e.KeyCode = Keys.Enter Then cbocompany.Focus()
    End Sub

    Private Sub txtaddress_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles txtaddress.Invalidated
    End Sub

    ''' <summary>
    ''' A customer's old balance and phone come up once the name is known.
    ''' </summary>
    Private Sub txtTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtTo.Text.Trim = "" Or UCase(txtTo.Text.Trim) = "PETTY SALES" Then
            txtoldbalance.Text = 0
            Exit Sub
        End If
        txtoldbalance.Text = op.fetcholdbalance(txtTo.Text.Trim.ToUpper)
        txtphone.Text = fetchphone(txtTo.Text)
    End Sub

    Private Sub txtventor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtventor.TextChanged
    End Sub

    Private Sub txtfright_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfright.TextChanged
        total_changeRoundoff()
    End Sub

    Private Sub txtcamt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcamt.TextChanged
        total_changeRoundoff()
    End Sub

    Private Sub txtcamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcamt.KeyDown
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    ' Mode of payment: rb1 cash, rb2 cheque, rb3 through the bank, rb4 both (rb5 cheque / rb6 bank).
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged
        If Not rb1.Checked Then Exit Sub
        cbobank.Text = "" : cbobranch.Text = "" : cboaccno.Text = ""
        cbobank.Enabled = False : cbobranch.Enabled = False : cboaccno.Enabled = False
        txtcno.Text = "nill" : txtcno.Enabled = False
        txtcamt.Text = 0 : txtcamt.Enabled = False
        dtpcdate.Enabled = False
        txtPAmt.ReadOnly = False
        ExpandablePanel1.Expanded = False
        total_changeRoundoff()
    End Sub

    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If Not rb2.Checked Then Exit Sub
        cbobank.Enabled = True
        txtcno.Text = "" : txtcno.Enabled = True
        txtcamt.Text = 0 : txtcamt.Enabled = True
        dtpcdate.Enabled = True
        txtPAmt.Text = 0 : txtPAmt.ReadOnly = True
        ExpandablePanel1.Expanded = False
        loadbankname()
        total_changeRoundoff()
    End Sub

    Private Sub rb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.CheckedChanged
        If Not rb3.Checked Then Exit Sub
        cbobank.Enabled = True
        txtcno.Text = "nill" : txtcno.Enabled = False
        txtcamt.Text = 0 : txtcamt.Enabled = True
        dtpcdate.Enabled = False
        txtPAmt.Text = 0 : txtPAmt.ReadOnly = True
        ExpandablePanel1.Expanded = False
        loadbankname()
        total_changeRoundoff()
    End Sub

    Private Sub rb2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rb2.KeyDown, rb5.KeyDown, rb6.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobank.Enabled = True
            cbobank.Focus()
        End If
    End Sub

    Private Sub cbobank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobank.KeyDown
        If e.KeyCode = Keys.Enter Then cbobranch.Focus()
    End Sub

    Private Sub cbobranch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobranch.KeyDown
        If e.KeyCode = Keys.Enter Then cboaccno.Focus()
    End Sub

    Private Sub cboaccno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboaccno.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled Then txtcno.Focus() Else txtcamt.Focus()
        End If
    End Sub

    Private Sub dtpcdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpcdate.KeyDown
        If e.KeyCode = Keys.Enter Then txtcamt.Focus()
    End Sub

    Private Sub cbobank_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobank.Leave
        If cbobank.Text.Trim <> "" And cbobranch.Items.Count = 0 Then loadbranch()
    End Sub

    Private Sub cbobranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.Leave
        If cbobranch.Text.Trim <> "" And cboaccno.Items.Count = 0 Then loadaccno()
    End Sub

    ''' <summary>
    ''' The balance of the account chosen.
    ''' </summary>
    Private Sub cboaccno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboaccno.Leave
        txtcbal.Text = ""
        Dim dt1 As DataTable = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
        If dt1.Rows.Count > 0 Then txtcbal.Text = dt1.Rows(0)(0) & "" Else txtcbal.Text = 0
    End Sub

    ''' <summary>
    ''' Finds the bill whose number is typed in the invoice box (txtInvoiceNo's Enter does it).
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        txtInvoiceNo.Focus()
        txtInvoiceNo_KeyDown(txtInvoiceNo, New KeyEventArgs(Keys.Enter))
    End Sub
    ''' <summary>
    ''' Prints the bill held in ALL_BILL_MASTER1 straight to the printer in the 8-inch GST layout (the
    ''' original, with the form's CGST/SGST rates).
    ''' </summary>
    Public Sub report8print_withsize8GST(ByVal from As String, ByVal billno As String, ByVal billdate As Date)
        report8print_withsize8GST_duplicate_print("No", from, billno, billdate, cgstPer, SgstPer, "")
    End Sub
End Class

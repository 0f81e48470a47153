Imports System.Data.SqlClient

''' <summary>
''' The start of this copy of the sales entry (Load, Activated, KeyDown, Click), its Form 8 series
''' options, totals, batch pick and state's tax columns, and the save's look-ups and transaction
''' steps on its own connection (con1) and transaction (trans); its direct prints of the staged bill
''' are the sales entry's.
''' </summary>
Partial Public Class Form8SalesEntryMango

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
        FormatStr = IIf(DecNo = 2, "0.00", "0.000")
        group_by_print = dt.Rows(0)("group_by_print") & ""
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        txtfyear.Text = financialyear()
        fillstates(cmbstate)
        cbocompany.Items.Clear()
        For Each c As Object In IIf(dt.Rows(0)(19) = "NO", op.getitemcompanyduplicate1(), op.getitemcompanyduplicate11())
            cbocompany.Items.Add(c)
        Next
        cb1.Checked = True
        If rbopt1.Checked = False And rbopt2.Checked = False And rbopt3.Checked = False And rbopt4.Checked = False Then rbopt3.Checked = True
        btnSave.Enabled = True
        txtTo.Focus()
    End Sub

    Private Sub Form8SalesEntryMango_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnSave.Enabled Then
            btnSave.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnClear.PerformClick()
        End If
    End Sub

    Private Sub Form8SalesEntryMango_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Customers entered in another window since the last visit are offered too.
        txtTo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtTo.AutoCompleteCustomSource = op.autocompletename
        txtTo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    Private Sub Form8SalesEntryMango_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Enter on the route offers its customers (every customer for none) in the name box.
    ''' </summary>
    Private Sub txtroute_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtroute.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTo.AutoCompleteSource = AutoCompleteSource.CustomSource
            txtTo.AutoCompleteCustomSource = If(txtroute.Text.Trim = "", op.autocompletecustomernameduplicate, op.autocompletecustomename_route(txtroute.Text.Trim))
            txtTo.AutoCompleteMode = AutoCompleteMode.Suggest
            txtTo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The customer's bonus left after the bonus items of this bill: paid out on the payment screen,
    ''' or told when there is none.
    ''' </summary>
    Private Sub btnpaybonus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpaybonus.Click
        totbonus = 0
        For l As Integer = 0 To dgviewitem.Rows.Count - 1
            totbonus = totbonus + dgviewitem.Rows(l).Cells("colbonus").Value
        Next
        If currentbonus = 0 Then
            MsgBox("Your balance Bonus is " & Val(currentbonus - totbonus))
        Else
            Paymentwithdraw.MdiParent = UniversalMaster
            Paymentwithdraw.bonus = "yes"
            Paymentwithdraw.name = txtTo.Text.Trim.ToUpper
            Paymentwithdraw.totbonus = Val(currentbonus - totbonus)
            Paymentwithdraw.invno = txtInvoiceNo.Text
            Paymentwithdraw.Show()
            UniversalMaster.Panel1.Controls.Add(Paymentwithdraw)
            Shortcuts.SendToBack()
            Paymentwithdraw.Location = New Point(0, 25)
            Paymentwithdraw.WindowState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Dprint: the receipt staged for the direct print, on its own form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dprint.Show()
    End Sub

    ''' <summary>
    ''' A series chosen: a new bill of its next number for the petty sales customer, its discount
    ''' taken item-wise or on the bill as column col of the company settings says.
    ''' </summary>
    Private Sub newseries(ByVal invoiceno As String, ByVal inno As String, ByVal col As Integer)
        clear()
        txtQty.Enabled = True
        btnAdd.Enabled = True
        txtInvoiceNo.Text = invoiceno
        lblno.Text = inno
        Dim dt As DataTable = op.selecttype(com.fetch_company)
        If dt.Rows(0).Item(col) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
            txtDisPer.Enabled = False
        Else
            txtDisPer.Enabled = Not chkdis.Checked
            txtdis.Enabled = chkdis.Checked
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If
        lblDisc.Text = IIf(chkdis.Checked, "Dis", "Dis%")
        txtTo.Text = "Petty Sales"
        txtaddress.Text = "Petty Sales"
        cbocompany.Focus()
    End Sub

    Private Sub rbopt1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt1.CheckedChanged
        If rbopt1.Checked Then newseries(op.fetchinvoice8d, op.fetchinno8d, 2)
    End Sub

    Private Sub rbopt2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt2.CheckedChanged
        If rbopt2.Checked Then newseries(op.fetchinvoice8b, op.fetchinno8b, 3)
    End Sub

    Private Sub rbopt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt3.CheckedChanged
        If rbopt3.Checked Then newseries(op.fetchinvoice8, op.fetchinno8, 4)
    End Sub

    ''' <summary>
    ''' The 8H series bills petty sales without tax.
    ''' </summary>
    Private Sub rbopt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt4.CheckedChanged
        If rbopt4.Checked Then
            newseries(op.fetchinvoice8h, op.fetchinno8h, 1)
            txtTax.Text = 0
        End If
        txtTax.Enabled = Not rbopt4.Checked
    End Sub

    ''' <summary>
    ''' The bill's grand total and balance from its subtotal, tax, cess, freight, round-off and
    ''' discount (item-wise, an amount, or a percent of the subtotal).
    ''' </summary>
    Public Sub total_change()
        Try
            If txtDisPer.Enabled And Not txtItemdis.Enabled And Not txtdis.Enabled Then
                txtdis.Text = Val(txtSubTotal.Text) * Val(txtDisPer.Text) / 100
            End If
            Dim dis As Double = IIf(txtItemdis.Enabled, 0, Val(txtdis.Text))
            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text) - dis + Val(txtroundoff.Text), 2)
            txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text) + Val(txtoldbalance.Text) - (Val(txtcamt.Text) + Val(txtPAmt.Text)), 2)
            If Val(txtSubTotal.Text) <> 0 Then txtDisPer.Text = Math.Round(Val(txtdis.Text) / Val(txtSubTotal.Text) * 100, 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The batch's stock row: the retail or wholesale price (TrnType), tax split CGST/SGST in the
    ''' company's state, vendor, rack and MRP.
    ''' </summary>
    Private Sub cbobcode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobcode.SelectedIndexChanged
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
            txtcgst.Text = 0
            txtsgst.Text = Val(txtTax.Text)
        End If
        txtmrp.Text = fetchmrp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtitemcode.Text.Trim)
    End Sub

    ''' <summary>
    ''' A customer of the company's own state is taxed CGST and SGST; any other, IGST alone, shown
    ''' in the SGST box and columns.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbstate.SelectedIndexChanged
        Dim intra As Boolean = fetchcompanystate().ToUpper = cmbstate.Text.Trim.ToUpper
        txtcgst.Enabled = intra
        If Not intra Then txtcgst.Text = 0
        Label10.Text = IIf(intra, "SGST%", "IGST%")
        Label46.Text = IIf(intra, "CGST/SGST", "Tot IGST")
        txtcgstt.Visible = intra
        dgviewitem.Columns("colCGST").Visible = intra
        dgviewitem.Columns("colcgstamt").Visible = intra
        dgviewitem.Columns("colSGST").HeaderText = IIf(intra, "SGST", "IGST")
        dgviewitem.Columns("colsgstamt").HeaderText = IIf(intra, "SGST Amt", "IGST Amt")
    End Sub

    Private Sub chkinc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkinc.CheckedChanged
        ' The incentive is a percent when checked, else an amount.
        chkinc.Text = IIf(chkinc.Checked, "%", "Amt")
    End Sub

    Private Sub chkprice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkprice.CheckedChanged
        chkprice.Text = IIf(chkprice.Checked, "CPrice", "SPrice")
    End Sub

    Private Sub chkshowbarcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkshowbarcode.CheckedChanged
        lblcode.Visible = chkshowbarcode.Checked
        txtcode.Visible = chkshowbarcode.Checked
    End Sub

    Private Sub chkbonus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbonus.CheckedChanged
        ' A bonus line is free quantity.
        cboFreeQty.SelectedIndex = IIf(chkbonus.Checked, 1, 0)
    End Sub

    Public Function fetchnoofitems() As Integer
        Return dgviewitem.RowCount - 1
    End Function

    Function creditlimit() As Double
        Return SalesFunctions.creditlimit(txtTo.Text)
    End Function

    Function update_web_satus() As Integer
        Return SalesFunctions.update_web_satus(dgviewitem, cmbordno.Text)
    End Function

    ' The steps of the save that run on con1 inside trans, the bill's open transaction.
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

    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Return SalesFunctions.insertactivitydetailsWithTrans(adate, atime, who, purpose, activity, code, amount, company, con1, trans)
    End Function

    ' The bill staged in All_Bill_Master or duplicatebillmaster goes out as the sales entry prints it.
    Public Sub report8print_withsize8GST(ByVal from As String, ByVal billno As String, ByVal billdate As Date)
        Call New Form8SalesEntry().report8print_withsize8GST(from, billno, billdate)
    End Sub

    Sub report8print_withsize8GST_fast()
        Call New Form8SalesEntry().report8print_withsize8GST_fast()
    End Sub

    Public Sub duplicateprint()
        Call New Form8SalesEntry().duplicateprint()
    End Sub
End Class

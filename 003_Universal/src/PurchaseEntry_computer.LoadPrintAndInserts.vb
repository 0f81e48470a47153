Imports System.Data.SqlClient

''' <summary>
''' The computer purchase entry's start (its Load, which its pieces call PurchaseEntry_Load as the
''' purchase entry names its own), keys, totals and landing cost, the batch field, the prints, and
''' the line and stock inserts that keep each machine's serial number.
''' </summary>
Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    Public Sub PurchaseEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim())
        state = fetchcompanystate()
        stcode = fetchcompanystatecode()
        ' The company's settings row, which the line entry reads as dtDec.
        dtDec = op.selecttype(com.fetch_company())
        Dim dt As DataTable = dtDec
        If dt.Rows.Count = 0 Then
            MsgBox("Please complete the company settings", MsgBoxStyle.Information)
            Exit Sub
        End If
        SoftType = dt.Rows(0)(9) & ""
        Try
            AfterTax = dt.Rows(0)(36)
        Catch ex As Exception
        End Try
        decNo = 2
        FormatStr = "0.00"
        cmbDecimals.Text = decNo
        cb1.Checked = True
        cb1.Enabled = False
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then
            txtfyear.Text = dtf.Rows(0)(0) & "/" & dtf.Rows(0)(1)
        Else
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End If
        If dt.Rows(0)(20) = "NO" Then
            txtDutyTaxPer.Visible = False
            lbldutytax.Visible = False
            txtRate.Visible = False
            lblRate.Visible = False
            dgv.Columns("colRate").Visible = False
            dgv.Columns("coldutyper").Visible = False
            dgv.Columns("coldutytax").Visible = False
            dgv.Columns("colnetdutytax").Visible = False
        End If
        dtexpiry.Visible = (dt.Rows(0)(18) = "YES")
        lblexp.Visible = dtexpiry.Visible
        lblPNo.Text = pur.fetchpnoduplicate
        txtDistributer.AutoCompleteCustomSource = op.autocompletedealerdup()
        txtPlace.AutoCompleteCustomSource = op.autocompleteplace()
        txtRemarks.AutoCompleteCustomSource = op.autocompleteremarks()
        ComboBoxEx1.DataSource = fetchTotItem()
        cmbstate.Items.Clear()
        For Each r As DataRow In fc.fetch_state().Rows
            cmbstate.Items.Add(r(0))
        Next
        cmbstate.Text = state
        cmbstate_SelectedIndexChanged(sender, e)
        loadbankname()
        dtpcdate.Value = Today
        dtppDate.Value = Today
        rb1.Checked = True
        txtcgst.Text = 0
        txtsgst.Text = 0
        txttaxvalue.Text = 0
        txtdutytax.Text = 0
        txtrack.Text = 0
        txtdis.Text = 0
        txtfright.Text = 0
        txtcamt.Text = 0
        btnmodify.Enabled = False
        btnPurchase.Enabled = True
        txtDistributer.Enabled = True
        ExpandablePanel1.Expanded = False
        ExpandablePanel1.Enabled = False
        txtInvoiceNo.Focus()
    End Sub

    Private Sub PurchaseEntry_computer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Suppliers entered in another window since the last visit are offered too.
        txtDistributer.AutoCompleteCustomSource = op.autocompletedealerdup()
    End Sub

    Private Sub PurchaseEntry_computer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso btnPurchase.Enabled Then
            btnPurchase.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnrefresh.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Bill total and balance from the net value, tax, freight, round-off, cesses and discount, as
    ''' the purchase entry works them out.
    ''' </summary>
    Sub changesforRounding()
        Try
            txtTAmt.Text = Format(Val(txtnetvalue.Text) + Val(txttax.Text) + Val(txtfright.Text) + Val(txtroundoff.Text) + Val(txtcess.Text) + Val(txtEcess.Text) + Val(txtHcess.Text) - Val(txtdis.Text), FormatStr)
            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtTAmt.Text) - Val(txtPAmt.Text) - Val(txtcamt.Text), FormatStr)
            If txtPAmt.Text.Trim = "" Then txtPAmt.Text = 0
        Catch ex As Exception
        End Try
    End Sub

    Sub changes()
        changesforRounding()
    End Sub

    Public Function fetchlandingcost()
        txtlanding.Text = Format(landingcost(Val(txtup.Text.Trim), Val(txtRate.Text.Trim), Val(txtQty.Text.Trim), Val(txtdisper.Text), lbldiscount.Text = "Dis%", Val(txttaxvalue.Text.Trim), 0, AfterTax, True, getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)), "0.00")
    End Function

    Private Sub txtdutytax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdutytax.TextChanged
        If txtDutyTaxPer.Visible = True Then
            txtdutytax.Text = Format(Val(txtup.Text) * Val(txtDutyTaxPer.Text) / 100, FormatStr)
            txtRate.Text = Format(Val(txtup.Text) + Val(txtdutytax.Text), FormatStr)
            NetVal = Format(Val(txtRate.Text) * Val(txttaxvalue.Text) / 100, FormatStr)
        End If
    End Sub

    ''' <summary>
    ''' A batch already in stock brings its selling prices and MRP along.
    ''' </summary>
    Private Sub txtbcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbcode.Leave
        Dim dt As DataTable = item.getdetails(txtbcode.Text.Trim, txtbcode.Text.Trim + "OP", txtitemcode.Text.Trim)
        If dt.Rows.Count > 0 Then
            txtsp.Text = Val(dt.Rows(0)(1) & "")
            txtmrp.Text = Val(dt.Rows(0)(3) & "")
            txtwsp.Text = Val(dt.Rows(0)(4) & "")
        End If
    End Sub

    Private Sub btnAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnAdd.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtsp.Focus()
        End If
    End Sub

    Private Sub cboitem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboitem.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbosubcat.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cbocompany.Focus()
        End If
    End Sub

    Private Sub cboitem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboitem.SelectedIndexChanged, cboitem.Leave
        txtitemcode.Text = Fetch_ItemCode_dupe(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper)
    End Sub

    Private Sub txtECessPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtECessPer.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtHcessPer.Focus()
        End If
    End Sub

    Private Sub txtHcessPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHcessPer.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtECessPer.Focus()
        End If
    End Sub

    Private Sub txtECessPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtECessPer.TextChanged
        txtEcess.Text = Format(Val(txtTAmt.Text) * Val(txtECessPer.Text) / 100, FormatStr)
    End Sub

    Private Sub txtHcessPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHcessPer.TextChanged
        txtHcess.Text = Format(Val(txtTAmt.Text) * Val(txtHcessPer.Text) / 100, FormatStr)
        changes()
    End Sub

    Private Sub txtEcess_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEcess.TextChanged
        changes()
    End Sub

    ''' <summary>
    ''' Both print buttons print the bill on the grid on the normal purchase bill layout.
    ''' </summary>
    Private Sub btnNormalPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormalPrint.Click, btn8EPrint1.Click
        If dgv.Rows.Count - 1 = 0 Then
            MsgBox("Try again")
            txtInvoiceNo.Focus()
            Exit Sub
        End If
        fillallbillmaster(dgv, lblPNo.Text, txtDistributer.Text, txttin.Text, dtppDate.Value, txttax.Text, txtcess.Text, txtnetvalue.Text, txtTAmt.Text, txtdis.Text, txtPlace.Text)
        Dim bill As New DataTable
        Dim da As New SqlDataAdapter("select * from All_Bill_Master", con.dupcon)
        da.Fill(bill)
        Dim q As New PurchaseBillNormal
        q.Database.Tables(0).SetDataSource(bill)
        q.PrintToPrinter(1, False, 1, 1)
    End Sub

    ''' <summary>
    ''' A line of the bill with its machine serial number, on con1 inside trans.
    ''' </summary>
    Function insertpurchasedetailsduplicate_computer(ByVal PurchaseNo As String, ByVal ItemSlno As Integer, ByVal company As String, ByVal item As String, ByVal up As Double, ByVal Quantity As Double, ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, ByVal rack As String, ByVal category As String, ByVal DOP As DateTime, ByVal free_qty As Double, ByVal bcode As String, ByVal sp As Double, ByVal ventor As String, ByVal fyear As String, ByVal wsp As Double, ByVal discountper As Double, ByVal discountamt As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal subcategory As String, ByVal clientname As String, ByVal expirydate As DateTime, ByVal dutytaxamt As Double, ByVal dutytaxper As Double, ByVal netdutytax As Double, ByVal prate As Double, ByVal cgstper As Double, ByVal cgstamt As Double, ByVal sgstper As Double, ByVal sgstamt As Double, ByVal computer_slno As String, ByVal itemcode As String, ByVal landing_cost As Double, ByVal purchasetype As String) As Integer
        Dim i As Integer = pur.insertpurchasedetailsduplicate(PurchaseNo, ItemSlno, company, item, up, Quantity, tax, taxamt, cess, total, rack, category, DOP, free_qty, bcode, sp, ventor, fyear, wsp, discountper, discountamt, comm, wcomm, mrp, subcategory, clientname, expirydate, dutytaxamt, dutytaxper, netdutytax, prate, cgstper, cgstamt, sgstper, sgstamt, itemcode, landing_cost, purchasetype, 0, 0, con1, trans)
        Dim cmd As New SqlCommand("update purchasedetails set computer_slno=@computer_slno where PurchaseNo=@PurchaseNo and ItemSlno=@ItemSlno", con1, trans)
        cmd.Parameters.Add("@computer_slno", SqlDbType.VarChar, 500).Value = computer_slno
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.VarChar, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.Int).Value = ItemSlno
        cmd.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' A new batch in stock with its machine serial number, on con1 inside trans.
    ''' </summary>
    Function insertstockduplicate_computer(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal itemcode As String, ByVal tax As Double, ByVal sp As Double, ByVal pamt As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal wsp As Double, ByVal barcode As String, ByVal disper As Double, ByVal mrp As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal subcategory As String, ByVal expdate As Date, ByVal PRate As Double, ByVal CGST As Double, ByVal SGST As Double, ByVal state As String, ByVal computer_slno As String, ByVal landing_cost As Double) As Integer
        Dim i As Integer = pur.insertstockduplicate(company, item, qty, rack, itemcode, tax, sp, pamt, ventor, bcode, category, fyear, wsp, barcode & "", disper, mrp, comm, wcomm, subcategory, expdate, PRate, CGST, SGST, state, landing_cost, 0, 0, con1, trans)
        Dim cmd As New SqlCommand("update stockreport set computer_slno=@computer_slno where itemcode=@itemcode and batchcode=@batchcode and rack=@rack and status=0", con1, trans)
        cmd.Parameters.Add("@computer_slno", SqlDbType.VarChar, 500).Value = computer_slno
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.ExecuteNonQuery()
        Return i
    End Function
End Class

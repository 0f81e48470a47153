Imports System.Data.SqlClient

''' <summary>
''' The mango purchase entry's start (its Load, which its pieces call PurchaseEntry_Load as the
''' purchase entry names its own), keys, totals, landing cost, unit price and batch fields, and the
''' fast barcode pick.
''' </summary>
Partial Public Class PurchaseEntryMango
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
        tmr = dt.Rows(0)("tmr") & ""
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
        lblPNo.Text = pur.fetchpnoduplicate
        txtDistributer.AutoCompleteCustomSource = op.autocompletedealerdup()
        txtPlace.AutoCompleteCustomSource = op.autocompleteplace()
        ComboBoxEx1.DataSource = fetchTotItem()
        cmbstate.Items.Clear()
        For Each r As DataRow In fc.fetch_state().Rows
            cmbstate.Items.Add(r(0))
        Next
        cmbstate.Text = state
        loadbankname()
        dtppDate.Value = Today
        dtpcdate.Value = Today
        rb1.Checked = True
        txtdutytax.Text = 0
        txtrack.Text = 0
        txtdis.Text = 0
        txtfright.Text = 0
        txtcamt.Text = 0
        btnmodify.Enabled = False
        btnPurchase.Enabled = True
        txtDistributer.Enabled = True
        txtInvoiceNo.Focus()
    End Sub

    Private Sub PurchaseEntryMango_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Suppliers entered in another window since the last visit are offered too.
        txtDistributer.AutoCompleteCustomSource = op.autocompletedealerdup()
    End Sub

    Private Sub PurchaseEntryMango_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
        txtlanding.Text = Format(landingcost(Val(txtup.Text.Trim), Val(txtRate.Text.Trim), Val(txtQty.Text.Trim), Val(txtdisper.Text), lbldiscount.Text = "Dis%", Val(txttaxvalue.Text.Trim), Val(txtcessnew.Text.Trim), AfterTax, chkuom.Checked = False, If(chkuom.Checked, 1, getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim))), "0.00")
    End Function

    Private Sub txtdutytax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdutytax.TextChanged
        If txtDutyTaxPer.Visible = True Then
            txtdutytax.Text = Format(Val(txtup.Text) * Val(txtDutyTaxPer.Text) / 100, FormatStr)
            txtRate.Text = Format(Val(txtup.Text) + Val(txtdutytax.Text), FormatStr)
            NetVal = Format(Val(txtRate.Text) * Val(txttaxvalue.Text) / 100, FormatStr)
        End If
    End Sub

    Private Sub txtup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtup.Leave
        If txtup.Text = "" Or Not IsNumeric(txtup.Text) Then
            txtup.Text = 0
        End If
        fetchlandingcost()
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

    ''' <summary>
    ''' With fast barcode on, the next item is taken by its barcode: the item it belongs to is picked
    ''' in the item list.
    ''' </summary>
    Sub openBarcodeEntry()
        Dim code As String = InputBox("Scan the barcode of the next item", "Fast Barcode").Trim
        If code = "" Then Exit Sub
        Dim i As Integer = ComboBoxEx1.FindStringExact(itembybarcode(code))
        If i < 0 Then
            MsgBox("Item does not exist for this barcode", MsgBoxStyle.Exclamation, "Barcode Mismatch")
        Else
            ComboBoxEx1.SelectedIndex = i
        End If
    End Sub
End Class

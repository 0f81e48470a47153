' Shows an estimated bill total, switches the TDS/TCS entry on and off, zeroes tax fields in
' estimate mode, opens the service form, enables the matching discount field and starts fast-bill
' printing for the sales entry form. The estimate button walks the item grid, prices each row
' through fetchpprice, then adds freight and round-off and subtracts the discount from the text
' boxes. moformupdate reads one company settings row from op.selecttype and uses the checked
' option button to pick the column that decides the discount mode. Pressing Enter moves focus from
' cmbadv to txttds, when it is visible, and then to ComboBoxEx1.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Private Sub btesttotal_Click(sender As System.Object, e As System.EventArgs) Handles btesttotal.Click
        Dim dt_iva As DataTable
        Dim tot, sprice, taxval, vatavg As Double
        Dim val_bill As Double
        Dim cess_val As Double = 0.0

        ' With new-row entry on, the grid ends with an empty placeholder row, so the loop stops at
        ' Count - 2 to skip it.
        dgviewitem.AllowUserToAddRows = True
        '-----------------------------------------------
        tot = 0.0
        val_bill = 0.0
        dt_iva = New DataTable
        dt_iva = fc.load_set_retail()
        Dim fetchrate As String
        ' Rows(0) throws if load_set_retail returns an empty table, so at least one settings row
        ' must exist.
        fetchrate = dt_iva.Rows(0).Item(0)
        For i As Integer = 0 To dgviewitem.Rows.Count - 2

            ' "IN" rows hold tax-inclusive prices, so the net value is taken out of the fetched
            ' price; every other tax type adds tax on top.
            If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then

                ' Turns the tax percent into a divisor, for example 18 becomes 1.18.
                taxval = (100.0 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100.0

                sprice = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                ' The divide and multiply by quantity cancel, leaving the net unit price, for
                ' example 118 / 1.18 = 100.
                vatavg = ((sprice / taxval) / dgviewitem.Rows(i).Cells("colQuantity").Value) * dgviewitem.Rows(i).Cells("colQuantity").Value
                tot = tot + (sprice * Val(dgviewitem.Rows(i).Cells("colQuantity").Value))
                If Val(dgviewitem.Rows(i).Cells("colcess").Value) > 0 Then
                    ' Cess is a flat 1% of net value times quantity whenever colcess is above
                    ' zero, whatever its actual value. For example, net 100 and quantity 2 give 2.
                    cess_val = cess_val + (vatavg * Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * 1.0 / 100)
                End If
            Else
                vatavg = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                ' Exclusive price plus tax on it. For example, 100 × 2 plus 18% of 200 gives 236.
                tot = tot + (vatavg * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) + ((vatavg * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100))

                If Val(dgviewitem.Rows(i).Cells("colcess").Value) > 0 Then
                    cess_val = cess_val + (vatavg * Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * 1.0 / 100)
                End If
            End If


        Next
        ' Val returns 0 for blank or non-numeric text, so empty freight, round-off or discount
        ' boxes leave the total unchanged.
        val_bill = (tot) + cess_val + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)

        MsgBox("Total Estimate Value:" & val_bill, MsgBoxStyle.Information)
    End Sub

    Private Sub cmbadv_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbadv.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txttds.Visible = True Then
                txttds.Focus()
            Else
                ComboBoxEx1.Focus()
            End If
        End If
    End Sub

    Private Sub cmbadv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbadv.SelectedIndexChanged
        ' The TDS/TCS box is reset to 0 each time either option is chosen, and the label shows
        ' which one is active.
        If cmbadv.Text = "TCS" Or cmbadv.Text = "TDS" Then
            Label64.Visible = True
            txttds.Text = 0
            txttds.Visible = True
            If cmbadv.Text = "TCS" Then
                Label64.Text = "TCS"
            Else
                If cmbadv.Text = "TDS" Then
                    Label64.Text = "TDS"

                End If
            End If
        Else
            Label64.Visible = False
            txttds.Visible = False
        End If
    End Sub

    Private Sub txttds_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txttds.KeyDown
        If e.KeyCode = Keys.Enter Then
            ComboBoxEx1.Focus()
        End If
    End Sub

    Private Sub cmb_prt_mode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        If cbxestmate.Checked = True Then

            txtcgst.Text = 0
            txtsgst.Text = 0
            txtTax.Text = 0
        End If

    End Sub

    Private Sub btnservice_Click(sender As System.Object, e As System.EventArgs) Handles btnservice.Click
        ' ToUpper makes the petty-sales check case-insensitive, and petty sales copy only the name
        ' to the service form.
        If txtTo.Text.ToUpper <> "PETTY SALES" Then
            Service_direct.txtName.Text = txtTo.Text
            Service_direct.txtAddress.Text = txtaddress.Text
            Service_direct.txtgst.Text = txtgst.Text.ToUpper
        Else
            Service_direct.txtName.Text = txtTo.Text
        End If


        ' The form is positioned and set to normal state after Show, which also brings it back if
        ' it was minimised.
        Service_direct.Show()
        Service_direct.Location = New Point(0, 25)
        Service_direct.WindowState = FormWindowState.Normal

    End Sub

    Private Sub cbxestmate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbxestmate.CheckedChanged
        ' Unchecking estimate mode leaves the zeroed tax fields as they are.
        If cbxestmate.Checked = True Then
            txtcgst.Text = 0
            txtsgst.Text = 0
            txtTax.Text = 0
        End If

    End Sub

    Private Sub txtInvoiceNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtInvoiceNo.TextChanged


    End Sub

    ''' <summary>
    ''' Each option button maps to a different column of the settings row: rbopt1 uses 2, rbopt2
    ''' uses 3, rbopt3 uses 4 and rbopt4 uses 1. Only the exact text "Itemwise" enables the item
    ''' discount. Any other value resets it to 0 and enables the bill-level discount instead.
    ''' </summary>
    Public Function moformupdate()
        If rbopt1.Checked = True Then
            Dim dttaxmethods As New DataTable
            dttaxmethods = op.selecttype(com.fetch_company)
            If dttaxmethods.Rows(0).Item(2) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
        If rbopt2.Checked = True Then
            Dim dttaxmethods As New DataTable
            dttaxmethods = op.selecttype(com.fetch_company)
            If dttaxmethods.Rows(0).Item(3) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
        If rbopt3.Checked = True Then
            Dim dttaxmethods As New DataTable
            dttaxmethods = op.selecttype(com.fetch_company)
            If dttaxmethods.Rows(0).Item(4) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
        If rbopt4.Checked = True Then
            Dim dttaxmethods As New DataTable
            dttaxmethods = op.selecttype(com.fetch_company)
            If dttaxmethods.Rows(0).Item(1) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
    End Function

    Private Sub txtaddress_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtaddress.TextChanged

    End Sub

    Private Sub txtCST_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCST.KeyPress

    End Sub

    Private Sub txtCST_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCST.TextChanged

    End Sub

    Private Sub txtgst_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtgst.TextChanged

    End Sub

    Private Sub btnFBill_Click(sender As System.Object, e As System.EventArgs) Handles btnFBill.Click

        ' The invoice number is trimmed and upper-cased before printing, so the print routine sees
        ' a normalised value.
        txtInvoiceNo.Text = txtInvoiceNo.Text.Trim.ToUpper

        Print_fast_Bill("")
    End Sub

End Class

' Switches the sales-entry form between entering quantity as purchase-unit boxes or as sale units,
' and between percentage and amount discount. In box mode, the box count is turned into a quantity
' with fetch_uom's equating factor on every edit and on leaving the box field. Enter and Escape in
' the box field move focus along the entry sequence.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Private Sub chkuom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkuom.CheckedChanged
        If chkuom.Checked Then
            ' Checked shows the item's "punit" and swaps the box field in for the quantity field;
            ' unchecked restores "sunit" and the quantity field.
            labelqty.Text = fetch_uom(Me.txtitemcode.Text, "punit")
            Me.txtbox.Visible = True
            Me.txtQty.Visible = False
            Me.txtbox.Focus()
        Else
            labelqty.Text = fetch_uom(Me.txtitemcode.Text, "sunit")
            Me.txtbox.Visible = False
            Me.txtQty.Visible = True
            Me.txtQty.Focus()
        End If
    End Sub

    Private Sub txtbox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbox.Leave
        If chkuom.Checked Then
            eq = fetch_uom(Me.txtitemcode.Text, "equatingunit")
            ' Quantity is boxes × pieces × factor, e.g. 2 boxes, 1 piece and factor 12 give 24;
            ' Val reads blank or non-numeric text as 0.
            txtQty.Text = Val(txtbox.Text) * Val(txtPcs.Text) * eq
        End If
    End Sub

    Private Sub txtbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to unit price when tmr is "YES", else to the battery serial field if
            ' visible, else to Add when item discount is disabled.
            If tmr.ToUpper = "YES" Then
                Me.txtUP.Focus()
            ElseIf txtBatterySlNo.Visible Then
                txtBatterySlNo.Focus()
            ElseIf Me.txtItemdis.Enabled = False Then
                Me.btnAdd.Focus()
            Else
                Me.txtItemdis.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            If Me.txtPcs.Visible = True Then
                Me.cbobcode.Focus()
            Else
                Me.cbobcode.Focus()
            End If
        End If
    End Sub
    Private Sub txtbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox.TextChanged
        txtbox_Leave(sender, e)
    End Sub

    Private Sub Chkb_dis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkb_dis.CheckedChanged
        Chkb_dis.Text = ""
        If Chkb_dis.Checked = True Then
            Chkb_dis.Text = "%"
        Else
            Chkb_dis.Text = "Amt"
        End If
        ' Discount fields are reset to 0 and toggled only while Save is enabled.
        If btnSave.Enabled = True Then
            txtdis.Text = 0
            txtDisPer.Text = 0
            If Chkb_dis.Checked = True Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
            Else
                txtDisPer.Enabled = False
                txtdis.Enabled = True
            End If
        End If
    End Sub

End Class

' Lets quantity be keyed in purchase units or sales units, and switches the bill discount between
' percentage and amount. When the unit box is ticked, the purchase-unit entry sets the sales
' quantity through the item's equating factor on every edit.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows and focuses only one quantity box, labelled with the matching unit name fetched for
    ''' the current item code.
    ''' </summary>
    Private Sub chkuom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkuom.CheckedChanged
        If chkuom.Checked = True Then
            labelqty.Text = fetch_uom(txtitemcode.Text, "punit")
            txtbox.Visible = True
            txtQty.Visible = False
            txtbox.Focus()
        Else
            labelqty.Text = fetch_uom(txtitemcode.Text, "sunit")
            txtbox.Visible = False
            txtQty.Visible = True
            txtQty.Focus()
        End If
    End Sub

    Private Sub txtbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox.Leave
        If chkuom.Checked = True Then
            ' Example: box 2, pieces 3 and equating unit 12 give quantity 72. Val turns blank or
            ' non-numeric text into 0.
            eq = fetch_uom(txtitemcode.Text, "equatingunit")
            txtQty.Text = Val(txtbox.Text) * Val(txtPcs.Text) * eq
        End If
    End Sub

    Private Sub txtbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbox.KeyDown
        ' Enter moves to the next field, skipping the serial-number field when hidden and the
        ' discount field when disabled.
        If e.KeyCode = Keys.Enter Then
            If tmr.ToUpper = "YES" Then
                txtUP.Focus()
            ElseIf txtBatterySlNo.Visible = True Then
                txtBatterySlNo.Focus()
            ElseIf txtItemdis.Enabled = False Then
                btnAdd.Focus()
            Else
                txtItemdis.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            If txtPcs.Visible = True Then
                cbobcode.Focus()
            Else
                cbobcode.Focus()
            End If
        End If

    End Sub

    Private Sub txtbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox.TextChanged
        ' Keeps the quantity current while typing, not only on leaving.
        txtbox_Leave(sender, e)
    End Sub

    Private Sub Chkb_dis_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chkb_dis.CheckedChanged
        Chkb_dis.Text = ""
        If Chkb_dis.Checked = True Then

            Chkb_dis.Text = "%"

        Else
            Chkb_dis.Text = "Amt"
        End If
        ' While saving is enabled, both discount fields reset to 0 and only the chosen mode's
        ' field is editable. Otherwise only the caption changes.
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

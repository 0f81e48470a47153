''' <summary>
''' Quick entry of a purchase line as a quantity and the total paid for it; the purchase entry
''' reads both boxes after the dialog closes and works out the unit price. Cancel empties them so
''' the entry keeps its own values.
''' </summary>
Public Class PurchaseDialog

    Private Sub PurchaseDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtQty.Focus()
    End Sub

    Private Sub txtQty_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTotal.Focus()
        End If
    End Sub

    Private Sub txtTotal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTotal.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOk_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            txtQty.Focus()
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The unit price is the total divided by the quantity, so the quantity must be a number
        ' other than 0.
        If Not IsNumeric(txtQty.Text) OrElse Val(txtQty.Text) = 0 Then
            MsgBox("Enter the quantity", MsgBoxStyle.Information, "Quantity")
            txtQty.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtTotal.Text) Then
            MsgBox("Enter the total amount", MsgBoxStyle.Information, "Total")
            txtTotal.Focus()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        txtQty.Text = ""
        txtTotal.Text = ""
        Me.Close()
    End Sub
End Class

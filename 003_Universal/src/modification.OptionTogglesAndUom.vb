' Event handlers on the modification form react to its option checkboxes and the unit-of-measure
' quantity box by changing captions, visibility, grid sizing, focus order and the shared TrnType
' and eq fields. Toggling price mode sets TrnType and then re-runs cbobcode_SelectedIndexChanged,
' so the current item is looked up again under the new mode. In unit-of-measure mode the quantity
' is typed into txtbox and turned into txtQty when that box loses focus.
' insertactivitydetailsWithTrans writes one activity_details row through the form's con1
' connection and trans transaction.
Partial Public Class modification
    Inherits System.Windows.Forms.Form

    Private Sub chkpricemode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkpricemode.CheckedChanged

        If chkpricemode.Checked = False Then
            TrnType = "R"
            Label9.Text = "UP(R)"
        Else
            TrnType = "W"
            Label9.Text = "UP(W)"
        End If

        ' Passes the checkbox's own sender and event args on, so the selection handler runs as if
        ' the barcode selection had changed, now with the new TrnType.
        Call Me.cbobcode_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub chkgridfill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkgridfill.CheckedChanged

        If chkgridfill.Checked = True Then
            dgviewitem.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Else

            ' ColumnHeader sizes each column to its header text only, so wide cell values may be
            ' clipped when fill mode is off.
            dgviewitem.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader

        End If

    End Sub
   
    Private Sub btnAdd_ContextMenuStripChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.ContextMenuStripChanged

    End Sub
    ''' <summary>
    ''' Checked switches entry to txtbox, labelled by fetch_uom with "punit"; unchecked returns to
    ''' txtQty, labelled with "sunit". Focus follows the visible box.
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

    ''' <summary>
    ''' txtQty is recalculated only when focus leaves txtbox, and only in unit-of-measure mode.
    ''' </summary>
    Private Sub txtbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox.Leave
        If chkuom.Checked = True Then

            eq = fetch_uom(txtitemcode.Text, "equatingunit")
            ' Multiplies boxes by pieces by the equating factor: 2 boxes, 3 pieces and eq 12 give
            ' 72. Val returns 0 for non-numeric text, so the result becomes 0.
            txtQty.Text = Val(txtbox.Text) * Val(txtPcs.Text) * (eq)

        End If


    End Sub

    ''' <summary>
    ''' Enter unlocks txtUP and then moves focus by priority: txtUP when tmr is "YES" in any case,
    ''' else the battery serial box if shown, else btnAdd if the discount box is disabled, else the
    ''' discount box. Escape returns focus to cbobcode.
    ''' </summary>
    Private Sub txtbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbox.KeyDown

        If e.KeyCode = Keys.Enter Then

            txtUP.ReadOnly = False
            If tmr.ToUpper = "YES" Then

                txtUP.Focus()

            ElseIf txtBatterySlNo.Visible = True Then
                txtBatterySlNo.Focus()
            ElseIf txtItemdis.Enabled = False Then
                btnAdd.Focus()
            Else

                txtItemdis.Focus()
            End If

        End If

        If e.KeyCode = Keys.Escape Then

            cbobcode.Focus()

        End If

    End Sub

    Private Sub chkinc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkinc.CheckedChanged
        If chkinc.Checked = True Then
            chkinc.Text = "per"
        Else
            chkinc.Text = "Amt"
        End If
    End Sub

    Private Sub chkprice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkprice.CheckedChanged
        If chkprice.Checked = True Then
            chkprice.Text = "CPrice"
        Else
            chkprice.Text = "SPrice"
        End If
    End Sub

    Private Sub chkshowbarcode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkshowbarcode.CheckedChanged
        If chkshowbarcode.Checked = True Then
            lblcode.Visible = True
            txtcode1.Visible = True
        Else
            lblcode.Visible = False
            txtcode1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The command joins con1 and trans, so the row commits or rolls back with the caller's
    ''' transaction; both must already be open. It returns the affected row count.
    ''' </summary>
    Public Function insertactivitydetailsWithTrans(ByVal adate As DateTime, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim insertcmd As SqlClient.SqlCommand
        Dim rowAffected As Integer = 0
        Dim cmdText As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        insertcmd = New SqlClient.SqlCommand(cmdText, con1, trans)
        insertcmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        insertcmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = DateTime.Now
        insertcmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        insertcmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        insertcmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        insertcmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        insertcmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        insertcmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        ' Any database error is not caught here and passes to the caller, which decides whether to
        ' roll back trans.
        rowAffected = insertcmd.ExecuteNonQuery()
        Return rowAffected
    End Function
End Class

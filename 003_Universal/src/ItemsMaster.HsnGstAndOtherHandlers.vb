' Handlers on the item master form that open the GST and barcode forms, save an HSN code for the
' current item, move focus between entry fields on Enter and Escape, warn when subcategory plus
' item name grow too long, and switch selling-price entry between amounts and percentages. The
' navigation handlers close this form and show the target form as an MDI child inside
' UniversalMaster's Panel1 at (0, 25). HSN saving goes from the button handler through updatehsn,
' which opens and closes con.dupcon on each call. The length check shares the lengthstatus flag
' across the item and subcategory handlers, and the price-mode checkbox sets sp_mode.
Imports System.Data.SqlClient

Partial Public Class ItemsMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the "tmr" column from the first row returned for the current company, so that lookup
    ''' must return at least one row. "NO", in any letter case, opens AddGST with Label4 set to 0;
    ''' any other value opens AddGstItem.
    ''' </summary>
    Private Sub btngst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngst.Click
        Me.Close()
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company())
        Dim tmr As String = ""
        tmr = dt.Rows(0)("tmr")
        If tmr.ToUpper = "NO" Then
            AddGST.MdiParent = UniversalMaster
            AddGST.Label4.Text = 0
            UniversalMaster.Panel1.Controls.Add(AddGST)
            AddGST.Show()
            AddGST.Location = New Point(0, 25)
            AddGST.WindowState = FormWindowState.Normal
        Else
            AddGstItem.MdiParent = UniversalMaster
            UniversalMaster.Panel1.Controls.Add(AddGstItem)
            AddGstItem.Show()
            AddGstItem.Location = New Point(0, 25)
            AddGstItem.WindowState = FormWindowState.Normal
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the "NO" branch of btngst, except that AddGST's Label4 is set to 1 instead of
    ''' 0.
    ''' </summary>
    Private Sub btngstmodi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngstmodi.Click
        Me.Close()
        AddGST.MdiParent = UniversalMaster
        AddGST.Label4.Text = 1
        UniversalMaster.Panel1.Controls.Add(AddGST)
        AddGST.Show()
        AddGST.Location = New Point(0, 25)
        AddGST.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Enter goes to btnEnter when it can take focus, otherwise to btnModify; Escape steps back to
    ''' txtequatingqty.
    ''' </summary>
    Private Sub txthsn_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txthsn.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            If btnEnter.CanFocus Then
                btnEnter.Focus()
            Else
                btnModify.Focus()
            End If
        End If
        If (e.KeyCode = Keys.Escape) Then
            txtequatingqty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saving needs the user's Right_To_Mod_Mst permission and a non-blank HSN. After a save it
    ''' refreshes and reloads the form, then re-enables the category, subcategory, company and item
    ''' fields.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Usr.Right_To_Mod_Mst = False Then
            MsgBox("You Have No Rights To Modify Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txthsn.Text.Trim = "" Then
            MsgBox("Please Enter HSN", MsgBoxStyle.Information, "HSN")
            txthsn.Focus()
            Exit Sub
        End If
        Dim ack As Integer
        ack = updatehsn(txtItemCode.Text.Trim.ToUpper, txthsn.Text.Trim)
        ' ack is the count of rows updated. Zero means no item with this code and status 0
        ' matched, and no message is shown.
        If ack > 0 Then
            MsgBox("HSN Added Successfully", MsgBoxStyle.Information)
            btnRefresh_Click(sender, e)
            ItemMaster_Load(sender, e)
            cbocatagory.Enabled = True
            cbosubcategory.Enabled = True
            txtcompany.Enabled = True
            txtitem.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Sets hsncode only on rows whose ItemCode matches and whose status is 0, and returns the
    ''' number of rows changed.
    ''' </summary>
    Public Function updatehsn(ByVal Itemcode As String, ByVal hsn As String) As Integer
        Dim cmd As New SqlCommand("Update Itemmaster set hsncode=@hsn where  status=0 and ItemCode=@ItemCode", con.dupcon)
        cmd.Parameters.Add("@hsn", SqlDbType.VarChar, 500).Value = hsn
        cmd.Parameters.Add("@Itemcode", SqlDbType.VarChar, 500).Value = Itemcode
        Dim ackk As Integer
        Try
            ' The connection is opened only if it is closed. Finally closes it and disposes the
            ' command even when the update throws, and the exception still reaches the caller.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            ackk = cmd.ExecuteNonQuery()
        Finally
            con.dupcon.Close()
            cmd.Dispose()
        End Try
        Return ackk
    End Function

    Private Sub txtitem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtitem.TextChanged
        Dim autofetch As New AutoCompleteStringCollection()

        ' For example, a 20-character subcategory and a 35-character item give 55, which is over
        ' 54 and shows the warning. Once lengthstatus becomes "Changed", no further warning
        ' appears until something sets it back to "normal".
        Dim totty As Integer = Val(cbosubcategory.Text.Length) + Val(txtitem.Text.Length)
        If lengthstatus = "normal" Then
            If totty > 54 Then
                MsgBox("Item(Subcategory+item) Length must be less than 54", MsgBoxStyle.Information)
                lengthstatus = "Changed"
            End If
        End If
    End Sub

    Private Sub txtRsper_Invalidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles txtRsper.Invalidated

    End Sub

    ''' <summary>
    ''' Enter moves on to txtPunit and Escape moves back to txtwsper, giving the field order item,
    ''' wholesale, retail, unit.
    ''' </summary>
    Private Sub txtRsper_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRsper.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtPunit.Focus()
        End If
        If (e.KeyCode = Keys.Escape) Then
            txtwsper.Focus()
        End If
    End Sub

    Private Sub txtRsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRsper.TextChanged

    End Sub

    ''' <summary>
    ''' Enter goes forward to txtRsper and Escape goes back to txtitem.
    ''' </summary>
    Private Sub txtwsper_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsper.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtRsper.Focus()
        End If
        If (e.KeyCode = Keys.Escape) Then
            txtitem.Focus()
        End If
    End Sub

    Private Sub txtwsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtwsper.TextChanged

    End Sub

    Private Sub txtcompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcompany.TextChanged

    End Sub

    ''' <summary>
    ''' Checked means prices are entered as amounts (sp_mode "amt"); unchecked means percentages
    ''' ("per"). Both fields are cleared so that a value typed under one mode is not read under the
    ''' other.
    ''' </summary>
    Private Sub chksell_mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chksell_mode.CheckedChanged
        If chksell_mode.Checked = True Then
            lblWsper.Text = "WSP:"
            lblRsper.Text = "RSP:"
            sp_mode = "amt"
        Else
            lblWsper.Text = "WS%:"
            lblRsper.Text = "RS%:"
            sp_mode = "per"
        End If
        txtwsper.Text = ""
        txtRsper.Text = ""
        txtwsper.Focus()
    End Sub

    ''' <summary>
    ''' The combined length also depends on the subcategory, so changing it reruns the item length
    ''' check.
    ''' </summary>
    Private Sub cbosubcategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosubcategory.SelectedIndexChanged
        txtitem_TextChanged(sender, e)
    End Sub

    Private Sub cbosubcategory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosubcategory.TextChanged
        txtitem_TextChanged(sender, e)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dt As New DataTable
        Dim count As Integer = 0
        Dim totupdated As Integer = 0
        ' Stops one row short of the end, so the grid's last row is left out. The counts returned
        ' for each row are summed and the total is shown.
        For i As Integer = 0 To dgv.Rows.Count - 2
            count = item.modifystockduplicate(dgv.Rows(i).Cells("COLitemcode").Value, dgv.Rows(i).Cells("colnos").Value, dgv.Rows(i).Cells("colitem").Value, dgv.Rows(i).Cells("colSubCategory").Value, dgv.Rows(i).Cells("colcategory").Value)
            totupdated = totupdated + count
        Next
        MsgBox(totupdated)
    End Sub

    ''' <summary>
    ''' Unlike the GST handlers, this one shows the barcode form first and closes this form
    ''' afterwards.
    ''' </summary>
    Private Sub btnbarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbarcode.Click
        ItemsMasterBarcode.MdiParent = UniversalMaster
        UniversalMaster.Panel1.Controls.Add(ItemsMasterBarcode)
        ItemsMasterBarcode.Location = New Point(0, 25)
        ItemsMasterBarcode.Show()
        Me.Close()
    End Sub
End Class

' Handles item selection and GST setup on the purchase entry form. Picking an entry in the item
' combo splits its text into item, subcategory and company, then looks up the item code. It then
' decides whether the batch code is typed in or copied from the item code, and loads the latest
' stock prices. For sale type index 1 it also loads the wholesale and retail percentages. Choosing
' a supplier state compares it with the company state to switch the tax captions and columns
' between CGST/SGST and IGST. The CGST and SGST boxes keep txttaxvalue equal to their sum, and key
' handlers move focus along the entry sequence.
Imports System.Data.SqlClient
Imports System.Math
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens PurchaseDialog modally, then takes the unit price as total divided by quantity, e.g.
    ''' total 1000 and quantity 4 give txtup 250. A blank or non-numeric quantity makes the division
    ''' throw on the first line of the Try. The empty Catch then leaves every field unchanged.
    ''' </summary>
    Private Sub btnQuickAdd_Click(sender As System.Object, e As System.EventArgs)
        txtsp.Focus()
        PurchaseDialog.ShowDialog()
        PurchaseDialog.txtTotal.Focus()
        Try
            txtup.Text = Val(PurchaseDialog.txtTotal.Text) / PurchaseDialog.txtQty.Text
            txtQty.Text = PurchaseDialog.txtQty.Text
            txtdisper.Text = 0
            txttaxvalue.Text = 0
            txtfree.Text = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter moves on from the item combo. When chkneedbatch is unchecked the batch code is typed
    ''' by hand, so focus goes there. Otherwise the batch box is locked and focus jumps to quantity.
    ''' </summary>
    Private Sub ComboBoxEx1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If chkneedbatch.Checked = False Then
                txtbcode.Focus()
            Else
                txtbcode.Enabled = False
                txtQty.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            txttin.Focus()
        End If

        ' Compares the key's enum name, so Ctrl+F runs the same quick-add sequence as
        ' btnQuickAdd_Click.
        If e.Control = True And e.KeyCode.ToString = "F" Then
            txtsp.Focus()
            PurchaseDialog.ShowDialog()
            PurchaseDialog.txtTotal.Focus()
            Try
                txtup.Text = Val(PurchaseDialog.txtTotal.Text) / PurchaseDialog.txtQty.Text
                txtQty.Text = PurchaseDialog.txtQty.Text
                txtdisper.Text = 0
                txttaxvalue.Text = 0
                txtfree.Text = 0
            Catch ex As Exception

            End Try
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.C Then
            rb1.Focus()
        End If
        ' Ctrl+N opens QuickAddItem for an item not yet in the list.
        If e.Control = True AndAlso e.KeyCode = Keys.N Then
            QuickAddItem.ShowDialog()
            QuickAddItem.txtcompany.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Re-runs the selection logic on leave, so text typed into the combo still loads the item even
    ''' when no index change was raised.
    ''' </summary>
    Private Sub ComboBoxEx1_Leave(sender As System.Object, e As System.EventArgs) Handles ComboBoxEx1.Leave
        ComboBoxEx1_SelectedIndexChanged(sender, e)
    End Sub
    Sub ComboBoxEx1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        Try
            ' The text must read "item,subcategory,company", e.g. "A,B,C" gives itm A, subcat B
            ' and compa C. With fewer than three parts, index 2 throws and the empty Catch skips
            ' all the filling below.
            Dim myStringArray() As String = ComboBoxEx1.Text.Split(","c)
            Dim compa As String = myStringArray(2)
            Dim itm As String = myStringArray(0)
            Dim subcat As String = myStringArray(1)
            ' fetchitemcode returns Nothing when no active match exists, which leaves the item
            ' code box empty.
            txtitemcode.Text = fetchitemcode(compa, itm, subcat)
            cbocompany.Text = compa
            If chkneedbatch.Checked = False Then
                txtbcode.Focus()
                txtbcode.Enabled = True
            Else
                txtbcode.Text = txtitemcode.Text
                txtbcode.Enabled = False
                txtQty.Focus()
            End If
            cboitem.Text = itm
            cbosubcat.Text = subcat
            ' Runs only after cboitem, cbosubcat and cbocompany are filled, because the unit price
            ' lookup reads those boxes for the equating unit.
            fetchsp_up_tax1()
            ' The global setting overrides the checkbox state set above. "YES" unchecks
            ' chkneedbatch so the batch code is typed. Any other value checks it and copies the
            ' item code. Changing Checked also raises chkneedbatch_CheckedChanged when the value
            ' actually flips.
            If op1.load_needbatch() = "YES" Then
                chkneedbatch.Checked = False
                txtbcode.Focus()
                txtbcode.Enabled = True
            Else
                chkneedbatch.Checked = True
                txtbcode.Text = txtitemcode.Text
                txtbcode.Enabled = False
                txtQty.Focus()
            End If
            ' Final pass on the batch box; in the typed-batch case it also clears any batch code
            ' carried over from the previous item.
            If chkneedbatch.Checked = False Then
                txtbcode.Focus()
                txtbcode.Text = ""
                txtbcode.Enabled = True
            Else
                txtbcode.Text = txtitemcode.Text
                txtbcode.Enabled = False
                txtQty.Focus()
            End If
            If cboType.SelectedIndex = 1 Then
                fetchsellingp(txtitemcode.Text.Trim)
            End If
            ' sp_mode is a form-level field read elsewhere on the form; it is refreshed for every
            ' selected item.
            sp_mode = purchase.fetch_sp_mode(txtitemcode.Text.Trim)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Resets both percentages to 0, then reads the active ITEMMASTER row. Percentages are copied
    ''' only when wsper is not null and the mode is not "amt"; a null mode counts as "per". So an
    ''' "amt" item or an unknown code leaves both at 0. Callers use it only for these side effects.
    ''' </summary>
    Function fetchsellingp(itemcode As String)
        txtwsper.Text = 0
        txtRsper.Text = 0
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select wsper,rsper,sp_mode from ITEMMASTER where itemcode=@itemcode and status=0", con.dupcon())
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0)(0)) = False Then

                Dim sp_mode1 As String
                If IsDBNull(dt.Rows(0)(2)) = False Then
                    sp_mode1 = dt.Rows(0)(2)
                Else
                    sp_mode1 = "per"
                End If
                If sp_mode1 = "amt" Then
                    txtwsper.Text = 0
                    txtRsper.Text = 0
                Else
                    txtwsper.Text = dt.Rows(0)(0)
                    txtRsper.Text = dt.Rows(0)(1)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Loads prices from the newest active stockreport row, meaning the highest slno for the item
    ''' code. The same parameter fills both the outer filter and the subquery. Only columns 0 to 3
    ''' and 5 are read.
    ''' </summary>
    Sub fetchsp_up_tax1()
        Dim str As String = "Select p_price,s_price,tax,w_s_price,discountper,mrp,ExpiryDate,Prate,CGST,SGST,tax from stockreport where itemcode=@itemcode and slno=(select max(slno) from stockreport where itemcode=@itemcode  and status=0) and status=0  "
        Dim scm As New SqlCommand(str, con.dupcon())
        scm.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtitemcode.Text.Trim
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        Dim drp As SqlDataReader = scm.ExecuteReader()
        If drp.HasRows Then
            Do While drp.Read
                ' The stored purchase price is per base unit and is scaled by the equating unit.
                ' For example, p_price 40 with equating unit 12 gives txtup 480.
                txtup.Text = Math.Round(drp(0), 2) * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                txtsp.Text = Math.Round(drp(1), 2)
                txttaxvalue.Text = Math.Round(drp(2), 2)
                txtwsp.Text = Math.Round(drp(3), 2)
                If txtgross.Visible = True Then
                    ' In gross-entry mode the gross is recalculated and locked, e.g. txtup 480 and
                    ' quantity 2 give 960.
                    txtgross.Text = Val(txtup.Text) * Val(txtQty.Text)
                    txtgross.Enabled = False
                End If

                ' Discount is reset to 0 for each newly loaded item, so lbldis starts equal to
                ' txtup.
                txtdisper.Text = 0
                txtmrp.Text = Math.Round(drp(5), 2)
                Dim cmpstate As String = ""
                cmpstate = fetchcompanystate()
                lbldis.Text = Val(txtup.Text.Trim) - (Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100)
            Loop
        Else
            ' With no stock row only the selling prices are cleared; unit price and tax keep their
            ' previous values.
            txtwsp.Text = 0
            txtsp.Text = 0
        End If
        drp.Close()
        con.dupcon().Close()
    End Sub

    ''' <summary>
    ''' Returns the first active item code matching company, item and subcategory. When there is no
    ''' row or a null code, the function ends without a Return and yields Nothing.
    ''' </summary>
    Function fetchitemcode(company As String, item As String, subcat As String) As String
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select itemcode from ITEMMASTER where company=@company and item=@item and subcategory=@subcategory and status=0", con.dupcon())
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            If IsDBNull(dt.Rows(0)(0)) = False Then
                Return dt.Rows(0)(0)
            End If
        End If
    End Function

    ''' <summary>
    ''' Unlocks the four price and tax fields only while all four are disabled. It also suffixes the
    ''' batch code with lblPNo, e.g. "B12" with lblPNo "7" becomes "B12-7". Once the fields are
    ''' enabled, further clicks append nothing.
    ''' </summary>
    Private Sub Label44_Click(sender As System.Object, e As System.EventArgs) Handles Label44.Click
        If txtwsp.Enabled = False And txtsp.Enabled = False And txtmrp.Enabled = False And txttaxvalue.Enabled = False Then
            txttaxvalue.Enabled = True
            txtwsp.Enabled = True
            txtsp.Enabled = True
            txtmrp.Enabled = True
            txtbcode.Text = txtbcode.Text + "-" + lblPNo.Text
        End If
    End Sub

    ''' <summary>
    ''' With auto selling on, zero wholesale and retail percentages send focus to the manual
    ''' wholesale price; otherwise focus skips to MRP. Without auto selling, type index 1 goes to
    ''' the wholesale percentage box.
    ''' </summary>
    Private Sub txtsgst_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtsgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            If chkautosell.Checked = True Then
                If Val(txtwsper.Text) = 0 And Val(txtRsper.Text.Trim) = 0 Then
                    txtwsp.Focus()
                Else
                    txtmrp.Focus()

                End If
            Else
                If cboType.SelectedIndex = 1 Then
                    txtwsper.Focus()
                Else
                    txtwsp.Focus()
                End If
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            txtcgst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Total tax is the sum of both halves, e.g. 9 and 9 give 18. Val turns non-numeric text into
    ''' 0. Both TextChanged handlers recompute it, so editing either box keeps the total current.
    ''' </summary>
    Private Sub txtsgst_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtsgst.TextChanged
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
    End Sub
    Private Sub txtcgst_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsgst.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtdisper.Focus()
        End If
    End Sub

    Private Sub txtcgst_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtcgst.TextChanged
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
    End Sub

    Private Sub lblexp_Click(sender As System.Object, e As System.EventArgs) Handles lblexp.Click

    End Sub
    ''' <summary>
    ''' Fills the state code from StateMaster, then lays out the tax columns. Matching the supplier
    ''' state to the company state is case-insensitive; a match means intrastate CGST/SGST, a
    ''' mismatch means IGST. Any failure, such as an empty dtDec, lands in the Catch and only clears
    ''' the state code.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        Try
            Dim cmpstate As String = ""
            cmpstate = fetchcompanystate()
            txtst_code.Text = ""
            Dim dt As New DataTable
            dt = fetchdata(cmbstate.Text.Trim)
            If dt.Rows.Count > 0 Then
                If IsDBNull(dt.Rows(0)(0)) = False Then
                    txtst_code.Text = dt.Rows(0)(0)
                End If
            End If
            If txttaxvalue.Visible = False Then
                ' In "CGST AND SGST" mode, interstate disables and zeroes CGST. txttaxvalue then
                ' equals the remaining box, which Label45 captions as IGST.
                If dtDec.Rows(0).Item("gst_as") = "CGST AND SGST" Then
                    If cmpstate.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgst.Enabled = True
                        txtcgst.Text = 0
                        Label45.Text = "SGST" : Label13.Text = "CGST/SGST"
                        txtcgstt.Visible = True : txtsgstt.Visible = True : txttax.Visible = False
                    Else
                        txtcgst.Enabled = False
                        txtcgst.Text = 0
                        Label45.Text = "IGST" : Label13.Text = "Tot IGST"
                        txtcgstt.Visible = False : txtsgstt.Visible = False : txttax.Visible = True
                    End If
                Else
                    ' In combined GST mode the last line shows all three tax columns whichever
                    ' branch ran.
                    If cmpstate.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgstt.Visible = True : txtsgstt.Visible = True
                    Else
                        txtcgstt.Visible = False : txtsgstt.Visible = False
                    End If
                    Label45.Text = "GST" : Label13.Text = "CGST|SGST|TOT"
                    txtcgstt.Visible = True : txtsgstt.Visible = True : txttax.Visible = True
                End If
            Else
                ' When the tax value box is visible, only the caption and the CGST/SGST column
                ' visibility change with the state.
                If cmpstate.ToUpper = cmbstate.Text.Trim.ToUpper Then
                    Label13.Text = "CGST|SGST|TOT"
                    txtcgstt.Visible = True : txtsgstt.Visible = True
                Else
                    Label13.Text = "Tot IGST" : txtcgstt.Visible = False : txtsgstt.Visible = False : txttax.Visible = True
                End If
            End If
        Catch ex As Exception
            txtst_code.Text = ""
        End Try

    End Sub
    ''' <summary>
    ''' Returns every state_code row for the state name; an unknown state gives an empty table.
    ''' </summary>
    Function fetchdata(state As String) As DataTable
        Dim da As New SqlDataAdapter("select state_code from StateMaster where state=@state", con.dupcon())
        da.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 50).Value = state
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub txttin_TextChanged(sender As System.Object, e As System.EventArgs) Handles txttin.TextChanged

    End Sub

    Private Sub txtgst_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Focus goes to the item combo when it is shown, otherwise to the company combo.
            If ComboBoxEx1.Visible = True Then
                ComboBoxEx1.Focus()
            Else
                cbocompany.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            txttin.Focus()
        End If
    End Sub
    Private Sub txtSlNo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSlNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtfree.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Splits the comma-separated serial numbers and compares every pair, e.g. "S1,S2,S1" fails on
    ''' S1. A trailing comma adds an empty entry to the checks.
    ''' </summary>
    Private Sub txtSlNo_Leave(sender As System.Object, e As System.EventArgs) Handles txtSlNo.Leave
        Dim slnos As String = CType(txtSlNo, TextBox).Text.Trim()
        Dim splitSlNo() As String = slnos.Split(",")
        Dim slnolen As Integer
        slnolen = splitSlNo.Length
        For i As Integer = 0 To splitSlNo.Length - 1
            For p As Integer = 0 To splitSlNo.Length - 1
                If i <> p Then
                    If splitSlNo(i) = splitSlNo(p) Then
                        MsgBox("Serial numbers must be different")
                        txtSlNo.Focus()
                        Exit Sub
                    End If
                End If
            Next

            ' In COMPUTER mode each serial is also checked against grid rows with the same
            ' company, item and subcategory. The first clash refocuses the box and stops.
            If SoftType = "COMPUTER" Then
                For j As Integer = 0 To dgv.Rows.Count - 1
                    If cbocompany.Text.ToUpper = dgv.Rows(j).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgv.Rows(j).Cells("colitem").Value And cbosubcat.Text.Trim.ToUpper = dgv.Rows(j).Cells("colSubcategory").Value And splitSlNo(i) = dgv.Rows(j).Cells("colcomputer_slno").Value Then
                        MsgBox("Item with same serial number already entered !", MsgBoxStyle.Information, "Duplicate Entry")
                        txtSlNo.Focus()
                        Exit Sub
                    End If
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Switches price entry between unit price and gross value. When a batch code is already
    ''' entered, the batch code leave handler is re-run so the item data reloads under the new mode.
    ''' </summary>
    Private Sub chkgross_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkgross.CheckedChanged
        If chkgross.Checked = True Then
            Label18.Text = "Gross Value" : lblQty1.Text = ""
            txtgross.Visible = True : txtup.Visible = False
            If txtbcode.Text <> "" Then
                txtbcode_Leave(sender, e)
            End If
        Else
            Label18.Text = "Up" : lblQty1.Text = "/Qty"
            txtgross.Visible = False : txtup.Visible = True
        End If
    End Sub

    Private Sub chkdis_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkdis.CheckedChanged
        If chkdis.Checked = True Then
            lbldiscount.Text = "Dis Amt"
        Else
            lbldiscount.Text = "Dis%"
        End If
    End Sub

    Private Sub txtgross_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtgross.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdisper.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtQty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rejects non-numeric or zero gross with a message. Otherwise the unit price becomes gross
    ''' divided by quantity, e.g. 960 and 2 give 480.
    ''' </summary>
    Private Sub txtgross_Leave(sender As System.Object, e As System.EventArgs) Handles txtgross.Leave
        If IsNumeric(txtgross.Text.Trim) = False OrElse Val(txtgross.Text.Trim) = 0 Then
            MsgBox("Please Enter Gross Value", MsgBoxStyle.Information)

        Else
            txtup.Text = Val(txtgross.Text.Trim) / Val(txtQty.Text.Trim)
        End If

    End Sub

    Private Sub txtgross_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtgross.TextChanged
    End Sub

    Private Sub cmbadv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbadv.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Auto selling forces type index 1 and locks both percentage boxes, then reloads them for the
    ''' current item. Unchecking restores index 0 and unlocks the boxes.
    ''' </summary>
    Private Sub chkautosell_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkautosell.CheckedChanged
        If chkautosell.Checked = True Then
            cboType.SelectedIndex = 1 : cboType.Enabled = False
            txtwsper.Enabled = False
            txtRsper.Enabled = False
            If txtitemcode.Text.Trim <> "" Then
                fetchsellingp(txtitemcode.Text.Trim)
            End If
        Else
            cboType.SelectedIndex = 0 : cboType.Enabled = True
            txtwsper.Enabled = True
            txtRsper.Enabled = True
        End If
    End Sub

    Private Sub btnNew_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles btnNew.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtbcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checked means the batch code is the item code and is locked; unchecked clears the box for
    ''' manual entry.
    ''' </summary>
    Private Sub chkneedbatch_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkneedbatch.CheckedChanged
        If chkneedbatch.Checked = False Then
            txtbcode.Text = ""
            txtbcode.Enabled = True
            txtbcode.Focus()
        Else
            txtbcode.Text = txtitemcode.Text
            txtbcode.Enabled = False
            txtQty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Makes txtdis editable only while CheckBox1 is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            txtdis.ReadOnly = False
            txtdis.Enabled = True
        Else
            txtdis.ReadOnly = True : txtdis.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes one activity_details row on con1 inside trans. The caller must have opened con1 and
    ''' begun trans, and the row stays uncommitted until that transaction commits. Returns the
    ''' affected row count, 1 for a successful insert.
    ''' </summary>
    Function insertactivitydetailsWithTrans(adate As DateTime, atime As String, who As String, purpose As String, activity As String, code As String, amount As Double, company As String) As Integer
        Dim scm As SqlCommand
        Dim result As Integer = 0
        Dim str As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        scm = New SqlCommand(str, con1, trans)
        scm.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        scm.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = DateTime.Now
        scm.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        scm.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        scm.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        scm.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        scm.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        scm.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        result = scm.ExecuteNonQuery()
        Return result
    End Function

End Class

' Handles picking an item on the purchase entry form, filling in its code, barcode, batch, last
' prices, tax and selling margins from the database, and moving focus between the entry boxes on
' Enter and Escape. Choosing an item in the combined picker drives the flow:
' ComboBoxEx1_SelectedIndexChanged splits the text, looks up the item code and then calls the
' price, batch and margin loaders, which all read through con.dupcon. Tax boxes keep txttaxvalue
' equal to CGST plus SGST, and the state combo switches the form between a CGST/SGST split and
' IGST. The check boxes change how quantity, gross value, discount, batch and margins are entered,
' and several of them recompute gross or landing cost so the totals follow the new mode.
Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    Private Sub ComboBoxEx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown
        ' Enter goes to the batch box only when batches are typed by hand; with chkneedbatch
        ' ticked the batch is filled automatically, so the box is locked and focus skips to
        ' quantity.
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
        ' Ctrl+F opens PurchaseDialog modally; once it closes, its total and quantity are turned
        ' into a unit price here.
        If e.Control = True And e.KeyCode.ToString() = "F" Then

            txtsp.Focus()
            PurchaseDialog.ShowDialog()
            PurchaseDialog.txtTotal.Focus()
            Try
                ' Unit price is total divided by quantity, e.g. a total of 500 for 20 units gives
                ' 25. Discount, tax and free quantity are then zeroed because the dialog total is
                ' taken as final. If a conversion throws, the Catch swallows it and any boxes
                ' already set keep their new values.
                txtup.Text = Val(PurchaseDialog.txtTotal.Text) / PurchaseDialog.txtQty.Text
                txtQty.Text = PurchaseDialog.txtQty.Text
                txtdisper.Text = 0
                txttaxvalue.Text = 0
                txtfree.Text = 0
            Catch ex As Exception

            End Try
        End If
        If (e.Control = True And e.KeyCode = Keys.C) Then
            rb1.Focus()
        End If
        If (e.Control = True And e.KeyCode = Keys.N) Then
        End If
    End Sub
    Private Sub ComboBoxEx1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.Leave
        ' Running the selection logic again on Leave resolves text that was typed in rather than
        ' picked from the list.
        ComboBoxEx1_SelectedIndexChanged(sender, e)
    End Sub
    Public Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        Try

            ' The picker text is "item,subcategory,company", e.g. "SUGAR,1KG,ABC" gives item
            ' SUGAR, subcategory 1KG and company ABC. Text with fewer than three parts throws when
            ' indexed and ends in the Catch, leaving only the resets made before it.
            Dim itemsplit() As String = ComboBoxEx1.Text.Split(",")
            Dim company As String
            Dim item As String
            Dim subcat As String
            ' Selling prices are cleared and unlocked before loading, so a failed load does not
            ' leave the previous item's prices behind.
            txtsp.Text = 0
            txtwsp.Text = 0
            txtsp.Enabled = True
            txtwsp.Enabled = True
            txtup.Enabled = True
            company = itemsplit(2)
            item = itemsplit(0)
            subcat = itemsplit(1)
            txtitemcode.Text = fetchitemcode(company, item, subcat)
            cbocompany.Text = company
            cboitem.Text = item
            cbosubcat.Text = subcat
            ' cbosubcat_Leave runs after the three combos are set so anything it derives uses the
            ' new item.
            cbosubcat_Leave(sender, e)
            txtbarcode.Text = ""
            txtbarcode.Text = fetch_barcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            ' Loads prices, tax and MRP from the latest stock entry; it reads txtitemcode, so it
            ' must come after the item code is filled.
            fetchsp_up_tax1()

            If chkneedbatch.Checked = False Then
                txtbcode.Focus()
                txtbcode.Text = ""
                txtbcode.Enabled = True
            Else
                txtbcode.Text = fetch_LastBatchcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                If txtbcode.Text = "" Then
                    txtbcode.Text = txtitemcode.Text
                End If
                txtbcode.Enabled = False
                txtQty.Focus()
            End If

            ' A disabled type combo means auto-sell is on (see chkautosell_CheckedChanged), so
            ' index 1 is forced here to make the margin load below run.
            If Not cboType.Enabled Then cboType.SelectedIndex = 1
            ' This block runs after the check box branch above and sets chkneedbatch from the
            ' stored setting, so the setting decides the final batch mode. Changing Checked also
            ' raises chkneedbatch_CheckedChanged when the value actually changes.
            If op1.load_needbatch = "YES" Then
                chkneedbatch.Checked = False
                txtbcode.Focus()
                txtbcode.Enabled = True
            Else
                chkneedbatch.Checked = True
                txtbcode.Text = fetch_LastBatchcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                If txtbcode.Text = "" Then
                    txtbcode.Text = txtitemcode.Text
                End If
                ' txtbcode_Leave is called directly because the box is disabled next and will not
                ' raise Leave itself.
                txtbcode_Leave(sender, e)
                txtbcode.Enabled = False
                txtQty.Focus()
            End If
            ' Type index 1 is the margin based mode, which needs the wholesale and retail margin
            ' percentages loaded.
            If cboType.SelectedIndex = 1 Then fetchsellingp(txtitemcode.Text.Trim)
            sp_mode = fetch_sp_mode(txtitemcode.Text.Trim)

            Exit Sub
        Catch ex As Exception
            Try

            Catch ex1 As ArgumentOutOfRangeException
                ComboBoxEx1.SelectedIndex = 0
                ComboBoxEx1.Focus()

            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Loads the item's wholesale and retail margin percentages into txtwsper and txtRsper. Both
    ''' are zeroed first, so an unknown item, a null wsper or an "amt" mode leaves them at 0. A null
    ''' sp_mode counts as "per". Returns nothing and is used only for these side effects.
    ''' </summary>
    Function fetchsellingp(ByVal itemcode As String)
        txtwsper.Text = 0
        txtRsper.Text = 0
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("select wsper,rsper,sp_mode from ITEMMASTER where itemcode=@itemcode and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        da.Fill(dt)
        Dim spmode As String
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0).Item(0)) Then
                If Not IsDBNull(dt.Rows(0).Item(2)) Then
                    spmode = dt.Rows(0).Item(2)
                Else
                    spmode = "per"
                End If
                ' In "amt" mode the stored figures are not percentages, so the percentage boxes
                ' stay at 0.
                If spmode = "amt" Then
                    txtwsper.Text = 0
                    txtRsper.Text = 0
                Else
                    txtwsper.Text = dt.Rows(0).Item(0)
                    txtRsper.Text = dt.Rows(0).Item(1)
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Fills unit price, selling prices, tax, MRP and cost price from the stockreport row with the
    ''' highest active slno for the item in txtitemcode. If several rows share that slno, the last
    ''' one read sets the boxes. The connection is opened only when closed and is closed at the end.
    ''' </summary>
    Sub fetchsp_up_tax1()
        Dim item As String
        item = "Select p_price,s_price,tax,w_s_price,discountper,mrp,ExpiryDate,Prate,CGST,SGST,tax,cprice from stockreport where itemcode=@itemcode and slno=(select max(slno) from stockreport where itemcode=@itemcode  and status=0) and status=0  "
        Dim CMD As New SqlClient.SqlCommand(item, con.dupcon)
        CMD.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtitemcode.Text.Trim()

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rd1 As SqlClient.SqlDataReader = CMD.ExecuteReader
        If rd1.HasRows Then
            While rd1.Read

                ' The stored purchase price is rounded and scaled by the item's equating unit,
                ' e.g. 12.34 with an equating unit of 10 gives 123.4 in txtup.
                txtup.Text = Math.Round(rd1.Item(0), 2) * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                txtsp.Text = Math.Round(rd1.Item(1), 2)
                txttaxvalue.Text = Math.Round(rd1.Item(2), 2)
                txtwsp.Text = Math.Round(rd1.Item(3), 2)
                If txtgross.Visible = True Then
                    ' Gross is refreshed only in gross entry mode, as unit price times current
                    ' quantity, and is locked because it now follows from the loaded price.
                    txtgross.Text = Val(txtup.Text) * Val(txtQty.Text)
                    txtgross.Enabled = False
                End If
                txtdisper.Text = 0
                txtmrp.Text = Math.Round(rd1.Item(5), 2)

                txtcprice.Text = Math.Round(rd1.Item("cprice"), 2)

                item = ""
                item = fetchcompanystate()
                ' lbldis shows the unit price after the discount percentage; since txtdisper was
                ' just set to 0, it equals the unit price here, e.g. 123.4 stays 123.4.
                lbldis.Text = (Val(txtup.Text.Trim) - (Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100))
            End While
        End If

        rd1.Close()
        con.dupcon.Close()
    End Sub
    ''' <summary>
    ''' Returns the item code of the active ITEMMASTER row matching company, item and subcategory.
    ''' With no match or a null code the function ends without Return and gives Nothing.
    ''' </summary>
    Function fetchitemcode(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim datatable As New DataTable
        Dim sqldataadapter As New SqlClient.SqlDataAdapter("select itemcode from ITEMMASTER where company=@company and item=@item and subcategory=@subcategory and status=0", con.dupcon)
        sqldataadapter.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        sqldataadapter.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        sqldataadapter.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        sqldataadapter.Fill(datatable)

        If datatable.Rows.Count > 0 Then
            If Not IsDBNull(datatable.Rows(0).Item(0)) Then
                Return datatable.Rows(0).Item(0)
            End If
        End If
    End Function
    ''' <summary>
    ''' Unlocks the four price and tax boxes only when all of them are locked. It also adds "-" and
    ''' lblPNo to the batch code, e.g. "B12" with lblPNo "45" becomes "B12-45". Because the boxes
    ''' are unlocked afterwards, another click does not add the suffix again.
    ''' </summary>
    Private Sub Label44_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label44.Click
        If txtwsp.Enabled = False And txtsp.Enabled = False And txtmrp.Enabled = False And txttaxvalue.Enabled = False Then
            txttaxvalue.Enabled = True
            txtwsp.Enabled = True
            txtsp.Enabled = True
            txtmrp.Enabled = True
            txtbcode.Text = txtbcode.Text + "-" + lblPNo.Text
        End If
    End Sub
    Private Sub txtsgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With auto-sell, wholesale price is asked for only when both margins are 0, since
            ' nonzero margins mean the selling prices are derived instead of typed.
            If chkautosell.Checked Then
                If Val(txtwsper.Text) = 0 And Val(txtRsper.Text.Trim) = 0 And txtwsp.Enabled = True Then
                    txtwsp.Focus()
                ElseIf txtmrp.Enabled = True Then
                    txtmrp.Focus()
                Else
                    txtrack.Focus()
                End If
            Else
                ' In margin mode (type index 1) Enter goes to the wholesale margin first;
                ' otherwise it goes to the first enabled price box, falling back to rack.
                If cboType.SelectedIndex = 1 Then
                    txtwsper.Focus()
                ElseIf txtwsp.Enabled = True Then
                    txtwsp.Focus()
                ElseIf txtmrp.Enabled = True Then
                    txtmrp.Focus()
                Else
                    txtrack.Focus()
                End If
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtcgst.Focus()
        End If
    End Sub
    Private Sub txtsgst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsgst.Leave

        ' Total tax is the sum of the two halves, e.g. 9 and 9 give 18. On Leave the landing cost
        ' is also recomputed because it depends on tax.
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
        fetchlandingcost()
    End Sub
    Private Sub txtsgst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsgst.TextChanged
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
    End Sub
    Private Sub txtcgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsgst.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtdisper.Focus()
        End If
    End Sub
    Private Sub txtcgst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcgst.Leave

        ' Same total as on the SGST side, so leaving either half refreshes landing cost.
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
        fetchlandingcost()
    End Sub
    Private Sub txtcgst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcgst.TextChanged
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
    End Sub
    Private Sub lblexp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblexp.Click
    End Sub
    ''' <summary>
    ''' Loads the selected state's code and switches the tax layout by comparing the company's state
    ''' (from fetchcompanystate) with the selected state. A matching state means an intra-state
    ''' purchase with CGST and SGST, and a different state means IGST. Any exception only clears the
    ''' state code.
    ''' </summary>
    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        Try
            state1 = fetchcompanystate()

            txtst_code.Text = ""
            Dim dt As New DataTable
            dt = fetchdata(cmbstate.Text.Trim)
            ' An unknown state gives an empty table, so the state code stays blank.
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item(0)) Then
                    txtst_code.Text = dt.Rows(0).Item(0)
                End If
            End If
            If Not txttaxvalue.Visible Then
                ' The layout also depends on the gst_as setting in the first row of dtDec; "CGST
                ' AND SGST" splits the tax into two boxes, and any other value shows one GST box
                ' with both totals.
                If dtDec.Rows(0)("gst_as") = "CGST AND SGST" Then
                    If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgst.Enabled = True
                        txtcgst.Text = 0
                        Label45.Text = "SGST"
                        Label13.Text = "CGST/SGST"
                        txtcgstt.Visible = True
                        txtsgstt.Visible = True
                        txttax.Visible = False
                    Else
                        ' For IGST the CGST box is locked at 0, so the total tax from the two
                        ' boxes equals the value in the second box, now labelled IGST.
                        txtcgst.Enabled = False
                        txtcgst.Text = 0
                        Label45.Text = "IGST"
                        Label13.Text = "Tot IGST"
                        txtcgstt.Visible = False
                        txtsgstt.Visible = False
                        txttax.Visible = True
                    End If
                Else
                    If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgstt.Visible = True
                        txtsgstt.Visible = True
                    Else
                        txtcgstt.Visible = False
                        txtsgstt.Visible = False
                    End If
                    Label45.Text = "GST"
                    Label13.Text = "CGST|SGST|TOT"
                    txtcgstt.Visible = True
                    txtsgstt.Visible = True
                    txttax.Visible = True
                End If
            Else
                If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                    Label13.Text = "CGST|SGST|TOT"
                    txtcgstt.Visible = True
                    txtsgstt.Visible = True
                Else
                    Label13.Text = "Tot IGST"
                    txtcgstt.Visible = False
                    txtsgstt.Visible = False
                    txttax.Visible = True
                End If
            End If

        Catch ex As Exception
            txtst_code.Text = ""

        End Try
    End Sub
    ''' <summary>
    ''' Returns the state_code rows for the given state name, or an empty table when none match.
    ''' </summary>
    Function fetchdata(ByVal state As String) As DataTable
        Dim dataadapter As New SqlClient.SqlDataAdapter("select state_code from StateMaster where state=@state", con.dupcon)
        dataadapter.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 50).Value = state
        Dim datatable As New DataTable
        dataadapter.Fill(datatable)
        Return datatable
    End Function
    Private Sub txtgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to the combined item picker when it is shown, otherwise to the separate
            ' company box.
            If ComboBoxEx1.Visible = True Then
                ComboBoxEx1.Focus()
            Else
                cbocompany.Focus()
            End If

        ElseIf e.KeyCode = Keys.Escape Then
            txttin.Focus()
        End If
    End Sub
    Private Sub txtRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.TextChanged
    End Sub
    ''' <summary>
    ''' Switches between entering a gross value and a unit price, showing only the matching box. The
    ''' unit label comes from the purchase unit or, with chkuom ticked, the sales unit.
    ''' </summary>
    Private Sub chkgross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkgross.CheckedChanged
        If chkgross.Checked Then
            Label18.Text = "GV"
            If chkuom.Checked = False Then
                lblQty1.Text = "(" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            Else
                lblQty1.Text = "(" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            End If

            txtgross.Visible = True
            txtup.Visible = False
        Else
            Label18.Text = "Up"
            If chkuom.Checked = False Then
                lblQty1.Text = "/" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
            Else
                lblQty1.Text = "/" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
            End If

            txtgross.Visible = False
            txtup.Visible = True
        End If
        ' Gross is filled only when both quantity and unit price are nonzero, e.g. 5 units at 20
        ' give 100; otherwise the old gross is kept.
        If txtgross.Visible = True And Val(txtup.Text) <> 0 And Val(txtQty.Text) <> 0 Then
            txtgross.Text = Val(txtQty.Text) * Val(txtup.Text)
        End If
    End Sub
    Private Sub txtgross_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgross.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdisper.Focus()
        End If
        If e.KeyCode = Keys.Escape Then

            txtQty.Focus()

        End If
    End Sub
    Private Sub txtgross_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgross.Leave
        If txtgross.Visible = True Then
            ' The message is only a prompt and does not stop the rest of the method.
            If Val(txtgross.Text.Trim) = 0 Or Not IsNumeric(txtgross.Text.Trim) Then
                MsgBox("Please enter Gross Value", MsgBoxStyle.Information)
            End If
        End If
        ' Unit price is worked back from the gross value, e.g. 250 for 10 units gives 25.
        ' txtup_Leave then runs so whatever follows from unit price is recomputed.
        txtup.Text = Val(txtgross.Text) / Val(txtQty.Text)
        txtup_Leave(sender, e)
    End Sub
    Private Sub chkdis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdis.CheckedChanged
        If chkdis.Checked Then
            lbldiscount.Text = "Dis Amt"
        Else
            lbldiscount.Text = "Dis%"
        End If
        ' The discount box now means an amount instead of a percent, or the other way, so landing
        ' cost is recomputed.
        fetchlandingcost()
    End Sub
    Private Sub chkautosell_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkautosell.CheckedChanged
        ' Auto-sell locks the type and margin boxes and reloads the stored margins when an item is
        ' loaded. Unticking resets the type to index 0 and lets the user edit them.
        If chkautosell.Checked Then
            cboType.Enabled = False
            txtwsper.Enabled = False
            txtRsper.Enabled = False
            If Not txtitemcode.Text.Trim = "" Then
                fetchsellingp(txtitemcode.Text.Trim)
            End If
        Else
            cboType.SelectedIndex = 0
            cboType.Enabled = True
            txtwsper.Enabled = True
            txtRsper.Enabled = True
        End If
    End Sub
    Private Sub btnNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnNew.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtbcode.Focus()
        End If
    End Sub
    Private Sub chkneedbatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkneedbatch.CheckedChanged
        ' Unticked means batches are typed by hand, so the box is cleared and focused. Ticked
        ' means the item code becomes the batch code, and txtbcode_Leave runs before the box is
        ' locked.
        If chkneedbatch.Checked = False Then
            txtbcode.Enabled = True
            txtbcode.Focus()
            txtbcode.Text = ""
        Else
            txtbcode.Text = txtitemcode.Text
            txtbcode.Enabled = False
            txtbcode_Leave(sender, e)
            txtQty.Focus()
        End If

        ' Gross is refreshed so it still equals quantity times unit price after the mode change.
        If txtgross.Visible = True And Val(txtup.Text) <> 0 And Val(txtQty.Text) <> 0 Then
            txtgross.Text = Val(txtQty.Text) * Val(txtup.Text)
        End If
    End Sub
    Private Sub txtcprice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcprice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtfree.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtmrp.Focus()
        End If
    End Sub
    Private Sub chkmargin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkmargin.CheckedChanged
        ' Only ticking changes anything: it selects margin mode and unlocks the margin boxes.
        ' Unticking leaves them as they are.
        If chkmargin.Checked Then
            cboType.SelectedIndex = 1
            cboType.Enabled = True
            txtwsper.Enabled = True
            txtRsper.Enabled = True
        End If
    End Sub
    Private Sub chkuom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkuom.CheckedChanged

        ' Toggles quantity between the sales unit (UOS) and the purchase unit (UOP) and relabels
        ' quantity and price with that unit.
        If chkuom.Checked Then
            chkuom.Text = "UOS"
            lblQty.Text = "(" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else
            chkuom.Text = "UOP"

            lblQty.Text = "(" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) + ")"
            lblQty1.Text = "/" + getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        End If
        ' Quantity, gross and unit price are zeroed because figures entered in one unit would be
        ' wrong in the other.
        txtQty.Text = "0"
        txtgross.Text = "0"
        txtup.Text = "0"
    End Sub
    Private Sub txtcessnew_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcessnew.Leave
        fetchlandingcost()
    End Sub
    ''' <summary>
    ''' Unticking reloads the picker list with an empty filter.
    ''' </summary>
    Private Sub chkFastBarcode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFastBarcode.CheckedChanged
        If chkFastBarcode.Checked = False Then
            ComboBoxEx1.DataSource = op.loadCompanyItemSubCat("")
            chkFastBarcode.Text = "Fast Barcode"
        Else
            chkFastBarcode.Text = "Select Item"
        End If
    End Sub
    Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim res As Integer = 0
        Dim sql As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        Dim CMD As New SqlClient.SqlCommand(sql, con1, trans)
        CMD.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        CMD.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Date.Now
        CMD.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        CMD.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        CMD.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        CMD.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        CMD.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        CMD.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        res = CMD.ExecuteNonQuery
        Return res
    End Function

End Class

' Handles item selection and price and GST entry on the purchase entry form. Picking an item in
' ComboBoxEx1 splits its "item,subcategory,company" text and looks up the item code. It then fills
' the company, item and subcategory boxes, loads the latest stock prices and sets the batch code
' from the batch setting. Enter and Escape move focus along a fixed entry order, so other handlers
' here assume earlier fields are filled. Tax, gross, discount and unit-of-measure controls keep
' the tax total and unit price current and call fetchlandingcost to refresh landing cost. The SQL
' helpers share the dupcon connection; the activity insert uses con1 inside the open transaction
' trans.
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    Private Sub ComboBoxEx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown

        ' With batches on (checked), the batch code is filled automatically during selection, so
        ' Enter skips it and goes to quantity.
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
        ' KeyCode.ToString = "F" matches the F key, so Ctrl+F opens the purchase dialog, where the
        ' user gives a line total and quantity instead of a unit price.
        If e.Control = True And e.KeyCode.ToString = "F" Then
            txtsp.Focus()
            PurchaseDialog.ShowDialog()
            PurchaseDialog.txtTotal.Focus()


            Try


                ' The unit price is the dialog total divided by its quantity, e.g. total 250 and
                ' quantity 10 give 25. Discount, tax and free quantity are then reset to 0. Any
                ' conversion or division exception is swallowed and leaves the fields as they
                ' were.
                txtup.Text = Val(PurchaseDialog.txtTotal.Text) / PurchaseDialog.txtQty.Text
                txtQty.Text = PurchaseDialog.txtQty.Text
                txtdisper.Text = 0
                txttaxvalue.Text = 0
                txtfree.Text = 0

            Catch ex As Exception

            End Try


        End If
        If e.Control = True And e.KeyCode = Keys.C Then


            rb1.Focus()
        End If
        If e.Control = True And e.KeyCode = Keys.N Then


        End If

    End Sub

    Private Sub ComboBoxEx1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.Leave
        ' Re-running selection on Leave means text typed into the picker, not just a list choice,
        ' is resolved to an item.
        ComboBoxEx1_SelectedIndexChanged(sender, e)

    End Sub

    Public Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        Try


            Dim company As String, item As String, subcat As String
            ' The picker text must have at least three comma-separated parts: "PEN,BLUE,XYZ" gives
            ' item PEN, subcategory BLUE and company XYZ. With fewer parts, words(2) throws and
            ' the outer Catch ends the method. By then the price fields have already been reset to
            ' 0 and enabled.
            Dim words As String() = DirectCast(ComboBoxEx1, ComboBox).Text.Split(New Char() {","c})
            txtsp.Text = 0
            txtwsp.Text = 0
            txtsp.Enabled = True
            txtwsp.Enabled = True
            txtup.Enabled = True

            company = words(2)
            item = words(0)
            subcat = words(1)
            txtitemcode.Text = fetchitemcode(company, item, subcat)
            cbocompany.Text = company
            cboitem.Text = item
            cbosubcat.Text = subcat
            ' cbosubcat_Leave runs after the three boxes are set, so it sees the newly selected
            ' item.
            cbosubcat_Leave(sender, e)


            txtbarcode.Text = ""
            txtbarcode.Text = fetch_barcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            ' Prices are loaded only after txtitemcode is filled, because fetchsp_up_tax1 queries
            ' by that code.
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
            If cboType.Enabled = False Then
                cboType.SelectedIndex = 1
            End If
            ' The load_needbatch setting decides the batch mode and overrides the checkbox state
            ' just used. Setting chkneedbatch.Checked raises chkneedbatch_CheckedChanged when the
            ' value changes. That handler sets the batch code to the item code, and the lines
            ' after it then replace that with the last batch code when one exists.
            Dim need_batch As String
            need_batch = op1.load_needbatch

            If need_batch = "YES" Then

                chkneedbatch.Checked = False
                txtbcode.Focus()
                txtbcode.Enabled = True
            Else
                chkneedbatch.Checked = True
                txtbcode.Text = fetch_LastBatchcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                If txtbcode.Text = "" Then
                    txtbcode.Text = txtitemcode.Text


                End If
                ' txtbcode_Leave is called directly, since focus never passes through the disabled
                ' batch box.
                txtbcode_Leave(sender, e)
                txtbcode.Enabled = False
                txtQty.Focus()

            End If
            ' Index 1 of cboType is the mode that uses margin percentages, so the item master's
            ' percentages are loaded only then. chkautosell disables cboType, and the check above
            ' then forces index 1.
            If cboType.SelectedIndex = 1 Then
                fetchsellingp(txtitemcode.Text.Trim)
            End If
            sp_mode = fetch_sp_mode(txtitemcode.Text.Trim)

        Catch ex As Exception
            Try
            Catch ex1 As ArgumentOutOfRangeException


                DirectCast(ComboBoxEx1, ComboBox).SelectedIndex = 0
                ComboBoxEx1.Focus()

            End Try

        End Try


    End Sub
    ''' <summary>
    ''' Loads the wholesale and retail percentages for an active item into txtwsper and txtRsper.
    ''' Both are reset to 0 first, so an unknown item leaves them at 0. A null sp_mode counts as
    ''' "per". With sp_mode "amt" the percentages stay 0, because the prices are amounts, not
    ''' margins. Nothing changes beyond the reset when wsper is null.
    ''' </summary>
    Public Function fetchsellingp(ByVal itemcode As String)
        txtwsper.Text = 0
        txtRsper.Text = 0
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("select wsper,rsper,sp_mode from ITEMMASTER where itemcode=@itemcode and status=0", dupcon)
        adp.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        adp.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0).Item(0)) Then
                Dim troe As String
                If Not IsDBNull(dt.Rows(0).Item(2)) Then
                    troe = dt.Rows(0).Item(2)
                Else
                    troe = "per"

                End If

                If troe = "amt" Then
                    txtwsper.Text = 0
                    txtRsper.Text = 0
                Else


                    txtwsper.Text = dt.Rows(0).Item(0)
                    txtRsper.Text = dt.Rows(0).Item(1)
                End If
            End If


        End If
    End Function
    Public Sub fetchsp_up_tax1()
        ' Only the newest active stock row counts: the subquery takes the highest slno with status
        ' 0 for the item.
        Dim qry2 As String = "Select p_price,s_price,tax,w_s_price,discountper,mrp,ExpiryDate,Prate,CGST,SGST,tax,cprice from stockreport where itemcode=@itemcode and slno=(select max(slno) from stockreport where itemcode=@itemcode  and status=0) and status=0  "
        Dim cmd2 As New SqlCommand(qry2, dupcon)
        cmd2.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtitemcode.Text.Trim
        ' dupcon is opened only if closed, but it is always closed at the end, even when it was
        ' already open on entry.
        If dupcon.State = ConnectionState.Closed Then
            dupcon.Open()
        End If
        Dim RDR2 As SqlDataReader = cmd2.ExecuteReader

        If RDR2.HasRows Then
            While (RDR2.Read)
                ' The purchase price is rounded to 2 places and then scaled by getequatingunit for
                ' the item. For example, p_price 12.346 with a factor of 10 gives 123.5.
                txtup.Text = Math.Round(RDR2.Item(0), 2) * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                txtsp.Text = Math.Round(RDR2.Item(1), 2)
                txttaxvalue.Text = Math.Round(RDR2.Item(2), 2)
                txtwsp.Text = Math.Round(RDR2.Item(3), 2)
                ' Gross is derived only while gross entry is shown: unit price times quantity,
                ' with the box locked to that value.
                If txtgross.Visible = True Then
                    txtgross.Text = Val(txtup.Text) * Val(txtQty.Text)
                    txtgross.Enabled = False
                End If
                txtdisper.Text = 0

                txtmrp.Text = (Math.Round(RDR2.Item(5), 2))
                txtcprice.Text = (Math.Round(RDR2.Item("cprice"), 2))


                Dim state = ""
                state = fetchcompanystate
                ' lbldis is the unit price after a percentage discount. Because txtdisper was just
                ' set to 0, it equals the unit price here.
                lbldis.Text = Val(txtup.Text.Trim) - Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100

            End While
        End If
        RDR2.Close()
        dupcon.Close()

    End Sub
    ''' <summary>
    ''' Returns the item code of the first active ITEMMASTER row matching company, item and
    ''' subcategory. With no row or a null code the return value is Nothing, which becomes an empty
    ''' string when assigned to a TextBox.
    ''' </summary>
    Public Function fetchitemcode(ByVal company As String, ByVal item As String, ByVal subcat As String) As String

        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("select itemcode from ITEMMASTER where company=@company and item=@item and subcategory=@subcategory and status=0", dupcon)
        adp.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        adp.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        adp.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        adp.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0).Item(0)) Then

                fetchitemcode = dt.Rows(0).Item(0)

            End If
        End If
    End Function
    Private Sub Label44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label44.Click
        ' Unlocks the four price fields only when all of them are locked. It also appends "-" and
        ' lblPNo to the batch code, e.g. "A12" with "57" gives "A12-57". While the fields stay
        ' unlocked, further clicks change nothing, so the suffix is added once per lock.
        If txtwsp.Enabled = False And txtsp.Enabled = False And txtmrp.Enabled = False And txttaxvalue.Enabled = False Then
            txttaxvalue.Enabled = True
            txtwsp.Enabled = True
            txtsp.Enabled = True
            txtmrp.Enabled = True
            txtbcode.Text = txtbcode.Text & "-" & lblPNo.Text
        End If
    End Sub

    Private Sub txtsgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With automatic selling prices on, the wholesale price is asked for only when both
            ' margin percentages are 0, meaning no margin would derive it. Otherwise focus goes to
            ' MRP if editable, else to the rack field.
            If chkautosell.Checked Then

                If Val(txtwsper.Text) = 0 And Val(txtRsper.Text.Trim()) = 0 And txtwsp.Enabled = True Then
                    txtwsp.Focus()
                ElseIf txtmrp.Enabled = True Then

                    txtmrp.Focus()

                Else
                    txtrack.Focus()
                End If
            Else
                ' With manual prices and the margin mode (index 1), the wholesale percentage is
                ' entered next instead of a price.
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

        ElseIf e.KeyCode = Keys.Escape Then
            txtcgst.Focus()
        End If

    End Sub

    Private Sub txtsgst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsgst.Leave
        ' Total tax is CGST plus SGST, e.g. 9 and 9 give 18. Val turns non-numeric text into 0.
        ' Leaving either box also refreshes landing cost, whereas TextChanged only updates the
        ' total.
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
        fetchlandingcost()

    End Sub

    Private Sub txtsgst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsgst.TextChanged
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
    End Sub

    Private Sub txtcgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcgst.KeyDown
        If e.KeyCode = Keys.Enter Then

            txtsgst.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtdisper.Focus()

        End If

    End Sub

    Private Sub txtcgst_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcgst.Leave
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
        fetchlandingcost()

    End Sub

    Private Sub txtcgst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcgst.TextChanged
        txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)

    End Sub

    Private Sub lblexp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblexp.Click

    End Sub
    Private Sub cmbstate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstate.SelectedIndexChanged
        Try

            ' state1 holds the company's own state. Comparing it with the supplier state selects
            ' intra-state (CGST/SGST) or inter-state (IGST) display.
            state1 = fetchcompanystate()


            txtst_code.Text = ""
            Dim dt5 As New DataTable
            ' The state code is cleared first, so a state missing from StateMaster leaves it
            ' empty.
            dt5 = fetchdata(cmbstate.Text.Trim)
            If dt5.Rows.Count > 0 Then
                If Not IsDBNull(dt5.Rows(0).Item(0)) Then
                    txtst_code.Text = dt5.Rows(0).Item(0)
                End If
            End If
            ' The layout depends on whether the single tax box is shown and on the gst_as setting
            ' in the first dtDec row. Any exception here, such as dtDec having no rows, only
            ' clears the state code.
            If txttaxvalue.Visible = False Then
                If dtDec.Rows(0).Item("gst_as") = "CGST AND SGST" Then
                    ' In CGST AND SGST mode the same state enables separate CGST entry. Another
                    ' state disables CGST at 0 and relabels the remaining box as IGST.
                    If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgst.Enabled = True
                        txtcgst.Text = 0
                        Label45.Text = "SGST"
                        Label13.Text = "CGST/SGST"
                        txtcgstt.Visible = True
                        txtsgstt.Visible = True
                        txttax.Visible = False
                    Else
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

        Catch exp As Exception
            txtst_code.Text = ""
        End Try

    End Sub
    ''' <summary>
    ''' Returns the state_code rows for the given state name from StateMaster. The table is empty
    ''' when the name is not found.
    ''' </summary>
    Public Function fetchdata(ByVal state As String) As DataTable
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("select state_code from StateMaster where state=@state", dupcon)
        adp.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 50).Value = state
        adp.Fill(dt)
        Return dt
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

    Private Sub chkgross_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkgross.CheckedChanged
        ' Gross mode shows the unit in parentheses next to a gross-value box. Unit-price mode
        ' shows "/unit" next to the unit price box. chkuom picks the sales or the purchase unit.
        If chkgross.Checked = True Then
            Label18.Text = "GV"
            If chkuom.Checked = False Then
                lblQty1.Text = "(" & getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) & ")"
            Else
                lblQty1.Text = "(" & getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) & ")"
            End If
            txtgross.Visible = True
            txtup.Visible = False
        Else
            Label18.Text = "Up"
            If chkuom.Checked = False Then
                lblQty1.Text = "/" & getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
            Else
                lblQty1.Text = "/" & getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)

            End If
            txtgross.Visible = False
            txtup.Visible = True
        End If
        ' Gross is filled from existing figures only when both are non-zero, e.g. quantity 5 at 20
        ' gives 100.
        If txtgross.Visible = True And Val(txtup.Text) <> 0 And Val(txtQty.Text) <> 0 Then
            txtgross.Text = Val(txtQty.Text) * Val(txtup.Text)

        End If
    End Sub

    Private Sub txtgross_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgross.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdisper.Focus()


        ElseIf e.KeyCode = Keys.Escape Then

            txtQty.Focus()

        End If
    End Sub

    Private Sub txtgross_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgross.Leave

        If txtgross.Visible = True Then
            ' The message only warns; the unit price is still recomputed below.
            If Val(txtgross.Text.Trim) = 0 Or (IsNumeric(txtgross.Text.Trim) = False) Then
                MsgBox("Please enter Gross Value", MsgBoxStyle.Information)
            End If
        End If
        ' Unit price is derived back from gross, e.g. 100 over quantity 4 gives 25. txtup_Leave
        ' then runs the same follow-up as leaving the unit price box.
        txtup.Text = Val(txtgross.Text) / Val(txtQty.Text)
        txtup_Leave(sender, e)

    End Sub

    Private Sub chkdis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkdis.CheckedChanged
        If chkdis.Checked = True Then
            lbldiscount.Text = "Dis Amt"

        Else
            lbldiscount.Text = "Dis%"

        End If
        ' Switching the discount between amount and percent changes how the discount field is
        ' read, so landing cost is recomputed.
        fetchlandingcost()
    End Sub

    Private Sub chkautosell_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkautosell.CheckedChanged
        ' Automatic selling prices lock the price mode and percentages and reload them from the
        ' item master once an item is chosen. Turning it off resets the mode to index 0 and
        ' unlocks both percentages.
        If chkautosell.Checked = True Then
            cboType.Enabled = False
            txtwsper.Enabled = False
            txtRsper.Enabled = False
            If txtitemcode.Text.Trim <> "" Then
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

    Private Sub chkneedbatch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkneedbatch.CheckedChanged
        If chkneedbatch.Checked = False Then

            txtbcode.Enabled = True
            txtbcode.Focus()
            txtbcode.Text = ""
        Else
            ' With batches on, the batch code defaults to the item code and is locked.
            ' txtbcode_Leave runs so the code is processed without the user visiting the box.
            txtbcode.Text = txtitemcode.Text
            txtbcode.Enabled = False
            txtbcode_Leave(sender, e)
            txtQty.Focus()
        End If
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

    Private Sub chkmargin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkmargin.CheckedChanged
        If chkmargin.Checked = True Then
            ' Margin mode forces index 1 and unlocks the percentages, even when automatic selling
            ' prices had locked them.
            cboType.SelectedIndex = 1
            cboType.Enabled = True
            txtwsper.Enabled = True
            txtRsper.Enabled = True

        End If
    End Sub

    Private Sub chkuom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkuom.CheckedChanged
        ' The quantity labels switch between the sales unit (UOS) and the purchase unit (UOP) of
        ' the current item.
        If chkuom.Checked = True Then
            chkuom.Text = "UOS"
            lblQty.Text = "(" & getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) & ")"
            lblQty1.Text = "/" & getsalesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)
        Else
            chkuom.Text = "UOP"
            lblQty.Text = "(" & getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim) & ")"
            lblQty1.Text = "/" & getpurchaesUnit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim, txtitemcode.Text.Trim)

        End If
        ' Quantity, gross and unit price are zeroed, since figures entered in one unit are not
        ' valid in the other.
        txtQty.Text = "0"
        txtgross.Text = "0"
        txtup.Text = "0"
    End Sub

    Private Sub txtcessnew_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcessnew.Leave
        fetchlandingcost()
    End Sub

    Private Sub chkFastBarcode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFastBarcode.CheckedChanged
        If chkFastBarcode.Checked = False Then
            ' Leaving fast barcode mode reloads the company list and refills the item picker from
            ' loadCompanyItemSubCat with an empty filter.
            Call loadcompanyduplicate()
            DirectCast(ComboBoxEx1, ComboBox).DataSource = op.loadCompanyItemSubCat("")
            chkFastBarcode.Text = "Fast Barcode"
        Else
            chkFastBarcode.Text = "Select Item"


        End If

    End Sub
    ''' <summary>
    ''' Inserts one activity_details row through con1 inside the transaction trans and returns the
    ''' affected row count. The caller must have opened con1 and begun trans. The row commits or
    ''' rolls back with the rest of that transaction.
    ''' </summary>
    Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim result As Integer = 0
        Dim qry As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        Dim cmd3 As New SqlCommand(qry, con1, trans)


        cmd3.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        ' @atime is filled with the current time at insert.
        cmd3.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = DateTime.Now
        cmd3.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        cmd3.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        cmd3.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        cmd3.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        cmd3.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd3.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        result = cmd3.ExecuteNonQuery

        Return result
    End Function

End Class

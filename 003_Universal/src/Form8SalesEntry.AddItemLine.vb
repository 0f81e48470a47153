' Adds one item line to a sales bill when the add button is clicked. It first checks the entered
' item: serial numbers, quantity, price, GST, discount, batch code and duplicate invoice number.
' It then picks a cess rate from the company settings returned by op.selecttype and checks rack
' and stock, on a path chosen by cb1. Next it builds a grid row in one of two branches chosen by a
' company setting; each branch splits on DiscountSal and on cboinex, where index 0 treats the
' entered price as tax-inclusive and divides it down. The running totals (txtSubTotal,
' txtTotaltax, txtcgstt, txtsgstt, txtCess, txtdis) are shared form state, which
' total_changeRoundoff then uses. Paths that don't exit early end by rebuilding all those totals
' from every grid row. AllowUserToAddRows is on while a row is inserted, so NewRowIndex gives the
' insert position, and off again before that rebuild.
Partial Public Class Form8SalesEntry
    Inherits Form

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        ' btnSave is disabled when a duplicate invoice number is found further down, so after that
        ' every click does nothing until the form is cleared.
        If btnSave.Enabled = False Then
            Exit Sub
        End If
        ' When the serial-number box is shown, item discount and excise duty are forced to zero
        ' before any validation, so serial-tracked items are always added without them.
        If txtBatterySlNo.Visible = True Then
            txtItemdis.Text = 0
            txtItemDutyTax.Text = 0
        End If
        Dim cessamt As Double = 0
        ' The placeholder new row must exist so that NewRowIndex points where Rows.Add inserts the
        ' line; loops below that walk existing lines stop at Rows.Count - 2 to skip this
        ' placeholder.
        dgviewitem.AllowUserToAddRows = True
        btnSave.Enabled = True
        Dim dtype As New DataTable
        ' Company settings row, read by column position and by name throughout; it is fetched
        ' again before each row-building branch.
        dtype = op.selecttype(com.fetch_company())
        Dim statename As String = ""
        statename = fetchcompanystate()
        ' The MRP is looked up from company, item, batch code and item code, then stored in the
        ' colmrp cell of the new row.
        txtmrp.Text = fetchmrp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        'code for battery program serial number
        If (SoftType = "BATTERY") Then
            If txtBatterySlNo.Text.Trim = "" Then
                MsgBox("Please Enter The SlNo.", MsgBoxStyle.Information)
                txtBatterySlNo.Focus()
                Exit Sub
            End If
            ' Any quantity above 1 is reset to 1 and the click ends, so the user has to press add
            ' again.
            If Val(txtQty.Text) > 1 Then
                MsgBox("Quantity must be 1", MsgBoxStyle.Information)
                txtQty.Text = 1
                Exit Sub
            End If
            Dim i As Integer
            'check whether this serial number is already sold
            If isSlNoExist(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtBatterySlNo.Text.Trim.ToUpper, txtitemcode.Text.Trim) Then
                MsgBox("Battery with this serial number already sold", MsgBoxStyle.Information)
                txtBatterySlNo.Clear()
                txtBatterySlNo.Focus()
                Exit Sub
            End If
            'same serial number should not be introduced in the same bill
            For i = 0 To dgviewitem.Rows.Count - 1
                If (cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(i).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(i).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(i).Cells("colsubcategory").Value And txtBatterySlNo.Text.Trim.ToUpper = dgviewitem.Rows(i).Cells("colBatterySlNo").Value) Then
                    MsgBox("Battery With This Serial Number Already Entered", MsgBoxStyle.Information)
                    txtBatterySlNo.Clear()
                    Exit Sub
                End If
            Next
        ElseIf (SoftType = "COMPUTER") Then
            If (txtBatterySlNo.Text.Trim <> "") And (Val(txtQty.Text) > 1) Then
                MsgBox("Quantity must be 1", MsgBoxStyle.Information)
                txtQty.Text = 1
                Exit Sub
            End If
            'check for serial number in sale
            If (txtBatterySlNo.Text.Trim <> "") Then
                If isSlNoExist(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtBatterySlNo.Text.Trim.ToUpper, txtitemcode.Text.Trim) Then
                    MsgBox("Item with this serial number already sold", MsgBoxStyle.Information)
                    txtBatterySlNo.Clear()
                    txtBatterySlNo.Focus()
                    Exit Sub
                End If
            End If
            Dim d As Integer
            Dim dd As DataTable
            For d = 0 To dgviewitem.Rows.Count - 1
                dd = New DataTable
                dd = op.selecttype(com.fetch_company())
                ' Column 7 of the company settings controls repeats: when it is "NO", a second
                ' line with the same company, item, subcategory and batch code is refused even
                ' without a serial.
                If dd.Rows(0).Item(7).ToString = "NO" Then
                    If (cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colsubcategory").Value And cbobcode.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colbcode").Value) Then
                        MsgBox("Item Already Entered", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
                If (txtBatterySlNo.Text.Trim <> "") Then
                    If (cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colsubcategory").Value And txtBatterySlNo.Text.Trim.ToUpper = dgviewitem.Rows(d).Cells("colBatterySlNo").Value) Then
                        MsgBox("Item With This Serial Number Already Entered", MsgBoxStyle.Information)
                        txtBatterySlNo.Clear()
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' A blank, non-numeric or negative item discount is quietly turned into 0 rather than
        ' rejected.
        If txtItemdis.Text = "" Or Not IsNumeric(txtItemdis.Text.Trim) Or Val(txtItemdis.Text.Trim) < 0 Then
            txtItemdis.Text = 0
        End If
        If cbocompany.Text = "" Then
            MsgBox("Please Select a company ", MsgBoxStyle.Information, "Company")
            cbocompany.Focus()
            Exit Sub
        End If
        If txtQty.Text = "" Then
            MsgBox("please enter quantity ", MsgBoxStyle.Information, "Quantity")
            txtQty.Focus()
            Exit Sub
        End If
        ' IsNumeric accepts forms such as "1e2"; later steps convert the text with Val and CDbl.
        If Not (IsNumeric(txtQty.Text)) Then
            MsgBox("please enter quantity in numbers", MsgBoxStyle.Information, "Quantity")
            txtQty.Clear()
            txtQty.Focus()
            Exit Sub
        End If
        If txtUP.Text = "" Or Not IsNumeric(txtUP.Text.Trim) Then
            MsgBox("please enter Unit Price", MsgBoxStyle.Information, "Choose Item")
            txtUP.Clear()
            txtUP.Focus()
            Exit Sub
        End If
        ' CGST and SGST must each be numeric and not negative. When txtTax is hidden they are
        ' summed into the combined rate further down.
        If txtcgst.Text = "" Or Not IsNumeric(txtcgst.Text) Or Val(txtcgst.Text.Trim) < 0 Then
            MsgBox("Please enter item's CGST!", MsgBoxStyle.Information, "CGST")
            txtcgst.Clear()
            txtcgst.Focus()
            Exit Sub
        End If

        If txtsgst.Text = "" Or Not IsNumeric(txtsgst.Text) Or Val(txtsgst.Text.Trim) < 0 Then
            MsgBox("Please enter item's SGST!", MsgBoxStyle.Information, "SGST")
            txtsgst.Clear()
            txtsgst.Focus()
            Exit Sub
        End If
        If txtItemdis.Text = "" Or Not IsNumeric(txtItemdis.Text.Trim) Or Val(txtItemdis.Text.Trim) < 0 Then
            MsgBox("Please enter item discount")
            txtItemdis.Clear()
            txtItemdis.Focus()
            Exit Sub
        End If
        ' The first failing case wins: a non-positive quantity, a missing batch code or an invalid
        ' duty percent each stop the add. Only the final Else builds a line.
        If CDbl(txtQty.Text) <= 0 Then
            MsgBox("Quantity not entered", MsgBoxStyle.Information, "Invalid")
            txtQty.Clear()
            txtQty.Focus()
            Exit Sub
        ElseIf (cbobcode.Text.Trim = "") Then
            MsgBox("batchcode not entered", MsgBoxStyle.Information, "Invalid")
            cbobcode.Focus()
            If cb1.Checked = False Then

            ElseIf rbopt1.Checked = False And rbopt2.Checked = False And rbopt3.Checked = False Then
                MsgBox("Please select a form type!", MsgBoxStyle.Information, "Form type")
                Exit Sub
            Else

            End If
            Exit Sub
            'check valid item ex duty percent
        ElseIf ((txtItemDutyTax.Enabled = True) And (Not IsNumeric(txtItemDutyTax.Text))) Then
            MsgBox("Enter a valid ex.duty%", MsgBoxStyle.Information, "Invalid")
            txtItemDutyTax.Text = 0
            txtItemDutyTax.Focus()
        Else
            ' invoicecheck returning 1 means the invoice number is already stored. When INVFLAG is
            ' 0 the check is bypassed by jumping to Name, otherwise saving is disabled for the
            ' rest of this bill.
            If op.invoicecheck(txtInvoiceNo.Text.Trim.ToUpper) = 1 Then
                If INVFLAG = 0 Then
                    GoTo Name
                End If
                MsgBox("This invoice no already exist")
                btnSave.Enabled = False
                btnClear.Focus()

                Exit Sub
            End If
Name:
            'here cgst amount sgst amount flow is not changed, it could change itself according amt given in bill 
            If txtTax.Visible = False Then
                txtTax.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
            Else
                txtcgst.Text = 0
                txtsgst.Text = 0
            End If
            Dim cess As Double = 0


            Dim ddtable As New DataTable
            Dim rowno As Integer
            Dim dis, div, sal, cd, sd, utp, ft, tax, ft1 As Double
            Dim gross, tdiss, gross2, tb, totalamount, tax1 As Double
            Dim net, additionalkfc, gross1, tdis, gross3, gross4, total2, amtaxonfree As Double

            ddtable = op.selecttype(com.fetch_company())
            ' The cess percent comes from the company column matching the exact combined rate: 0,
            ' 5, 12, 18 or 28. Any other rate, such as 3, gets no cess.
            If CDbl(txtTax.Text) = 0 Then
                cess = CDbl(ddtable.Rows(0).Item("cess0"))
            ElseIf CDbl(txtTax.Text) = 5 Then
                cess = CDbl(ddtable.Rows(0).Item("cess5"))
            ElseIf CDbl(txtTax.Text) = 12 Then
                cess = CDbl(ddtable.Rows(0).Item("cess12"))
            ElseIf CDbl(txtTax.Text) = 18 Then
                cess = CDbl(ddtable.Rows(0).Item("cess18"))
            ElseIf CDbl(txtTax.Text) = 28 Then
                cess = CDbl(ddtable.Rows(0).Item("cess28"))
            Else
                cess = 0
            End If
            ' Cess applies only when the selected customer state equals the company's own state;
            ' an interstate sale always gets 0.
            If statename.ToUpper <> cmbstate.Text.Trim.ToUpper Then
                cess = 0
            End If
            ' The billing mode overrides the rate-based choice: COMPOUND removes cess, and BILL
            ' WITH BCESS replaces it with the bcess value whatever the tax rate or state.
            If ddtable.Rows(0).Item("billing_mode") = "COMPOUND" Then
                cess = 0
            End If
            If ddtable.Rows(0).Item("billing_mode") = "BILL WITH BCESS" Then
                cess = bcess
            End If
            ' The chosen state index is kept in cur_state for use outside this method.
            cur_state = cmbstate.SelectedIndex
            ' Stock quantity is quantity times pieces. For example, 3 boxes of 12 pieces gives qty
            ' = 36, and every stock comparison below uses this product.
            Dim qty As Double = Val(txtQty.Text.Trim) * Val(txtPcs.Text.Trim)

            Dim maxqty1, maxqty As Double
            ' Printing is disabled while the bill is being changed, so a bill cannot be printed
            ' with an unsaved line.
            BtnPrint.Enabled = False
            btndPrint.Enabled = False
            ' With cb1 unchecked this path only checks rack and stock and then falls through to
            ' the totals rebuild; building and inserting a grid row happens only in the Else path.
            If cb1.Checked = False Then
rackcheck:
                ' rackexistsnew returns 0 when the item, batch and subcategory are not held in the
                ' typed rack. For lines coming from an order, the user is asked for another rack
                ' and the check repeats until a rack holding the item is given.
                maxqty1 = pe.rackexistsnew(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                If maxqty1 = 0 Then
                    If txtrf.Text = "from order" Then
                        Dim ss As String = InputBox("There is no such item in this rack, Enter rack no:")
                        txtrack.Text = ss
                        GoTo rackcheck
                    Else
                        MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                        txtrack.Focus()
                        Exit Sub
                    End If
                End If

                Try
                    Dim maxstock As Double
                    maxstock = op.getmaximumqty(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                    If IsDBNull(maxstock) Then
                        Exit Sub
                    End If
                    ' When the requested qty exceeds the available stock, the quantity box is set
                    ' to the stock figure. Focus goes to the add button if some stock remains,
                    ' otherwise back to the item entry control.
                    If maxstock < (qty) Then
                        MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                        txtQty.Text = maxstock
                        If maxstock > 0 Then
                            btnAdd.Focus()
                            Exit Sub
                        Else
                            If txtcode.Visible = True Then
                                txtcode.Clear()
                                txtcode.Focus()
                            Else
                                If ComboBoxEx1.Visible = True Then
                                    ComboBoxEx1.Focus()
                                Else
                                    cbocompany.Focus()
                                End If
                            End If
                            Exit Sub

                        End If

                    End If
                Catch ex As System.ArgumentOutOfRangeException
                    Exit Sub

                End Try

            Else
                Dim add As Double = 0
                Dim dtb As New DataTable
                dtb = op.selecttype(com.fetch_company())

                ' cb1 checked uses the duplicate-table lookups. Under the language rules,
                ' comparing a Double with Nothing compares it with 0, so a zero rack result is
                ' rejected when tmr is "NO".
                maxqty1 = pe.rackexistsduplicate(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                If tmr.ToUpper = "NO" Then
                    If maxqty1 = Nothing Then
                        MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                        txtrack.Focus()
                        Exit Sub
                    End If
                End If
                ' Stock limit by flags: with tmr "NO" it comes from the rack lookup; with neg
                ' "YES" it is set equal to the requested pieces so the comparison below always
                ' passes; otherwise it comes from the _tmr lookup.
                If tmr.ToUpper = "NO" Then
                    maxqty = op.getmaximumqtyduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                ElseIf (neg.ToUpper = "YES") Then
                    'set maxqty so that commenting conditions will work
                    maxqty = Val(txtPcs.Text) * Val(txtQty.Text)
                Else
                    maxqty = op.getmaximumqtyduplicate_tmr(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                End If


                If IsDBNull(maxqty) Then
                    Exit Sub
                End If
                Dim addrow As Integer
                Dim totalqty11 As Double = 0
                Try
                    totbonus = 0
                    ' Walks the existing lines, excluding the placeholder row. It sums bonus
                    ' values when bonus is on, and collects the quantity already on the bill that
                    ' counts against stock.
                    For addrow = 0 To dgviewitem.Rows.Count - 2
                        If chkbonus.Checked = True Then
                            totbonus = totbonus + Val(dgviewitem.Rows(addrow).Cells("colbonus").Value)
                        End If
                        If SoftType <> "BATTERY" Then


                            ' With tmr "YES" and neg "NO" the quantities of every line are summed
                            ' whatever the item. With neg "YES" the total stays 0, so lines
                            ' already entered don't reduce the limit.
                            If tmr.ToUpper = "YES" Then
                                If neg.ToUpper = "NO" Then
                                    totalqty11 = totalqty11 + dgviewitem.Rows(addrow).Cells("colQuantity").Value
                                Else
                                    'neg is  'yes' when logic here is reversed
                                    'if we dont ll .. then new  stk wll get added  so set q:=0
                                    totalqty11 = 0 'current sale 
                                End If
                            Else
                                ' With tmr "NO" only lines matching company, item, rack, batch and
                                ' subcategory count. When column 7 of the settings is "NO", such a
                                ' match is refused as a repeat entry.
                                If (cbocompany.Text.Trim = dgviewitem.Rows(addrow).Cells(2).Value.ToString.Trim And cboitem.Text.Trim = dgviewitem.Rows(addrow).Cells(3).Value.ToString.Trim And txtrack.Text.Trim = dgviewitem.Rows(addrow).Cells(5).Value.ToString.Trim And cbobcode.Text.ToUpper.Trim = dgviewitem.Rows(addrow).Cells("colbcode").Value.ToString.ToUpper.Trim And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(addrow).Cells("colsubcategory").Value) Then
                                    totalqty11 = totalqty11 + dgviewitem.Rows(addrow).Cells("colQuantity").Value

                                    If ddtable.Rows(0).Item(7).ToString = "NO" Then
                                        MsgBox("Item Already Entered", MsgBoxStyle.OkOnly)
                                        If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    Next
                Catch exp2 As NullReferenceException

                End Try
                ' Bonus check: earlier bonus lines plus this line's qty × unit price may not
                ' exceed currentbonus. For example, 400 already used + 5 × 50 = 650 against a
                ' balance of 600 is refused.
                If chkbonus.Checked = True Then
                    If totbonus + (qty * Val(txtUP.Text)) > currentbonus Then
                        MsgBox("Bonus amount exceed,your balance Bonus is " & Val(currentbonus - totbonus))
                        Exit Sub
                    End If
                End If
                ' Stock check against quantity already on the bill. For example, stock 10, 6
                ' already entered and 5 requested gives 11 > 10, so the quantity box is set to 10
                ' − 6 = 4 and pieces to 1.
                If (maxqty) < (qty + totalqty11) Then
                    Dim intinvokeoncemaxstkexceed As Boolean = False
                    ' Column 29 of the settings, when true, makes an over-stock request move to
                    ' the next batch code instead of stopping.
                    If Not IsDBNull(dtb.Rows(0).Item(29)) Then
                        intinvokeoncemaxstkexceed = dtb.Rows(0).Item(29)
                    Else
                        intinvokeoncemaxstkexceed = False
                    End If
                    If intinvokeoncemaxstkexceed = False Then
                        MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                        txtQty.Text = maxqty - totalqty11
                        txtPcs.Text = 1
                        Exit Sub
                    Else
                        Try
                            ' Moves to the next batch, reloads its details through the selection
                            ' handler, and calls this method again recursively. If there is no
                            ' next batch, the index assignment throws and the stock message is
                            ' shown instead.
                            cbobcode.SelectedIndex = cbobcode.SelectedIndex + 1
                            cbobcode_SelectedIndexChanged(sender, e)
                            If Val(Not txtQty.Text = "") = 0 Then
                                txtQty.Text = 1
                            End If
                            txtrack.Text = 0
                            btnAdd_Click(sender, e)
                        Catch ex As Exception
                            MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                        End Try
                    End If
                    Exit Sub
                End If
                ' Column 19 of the settings selects between two row-building branches. This first
                ' one adds the line, refreshes totals, and exits before the final rebuild.
                txtDisPer.Text = 0
                Dim typ_dt As New DataTable
                typ_dt = op.selecttype(com.fetch_company())
                If typ_dt.Rows(0).Item(19) = "YES" Then
                    dgviewitem.Enabled = True
                    ' Because the placeholder row exists, NewRowIndex is where Rows.Add inserts,
                    ' so rowno addresses the new line. Cell 1 gets the count of real lines as its
                    ' serial number.
                    rowno = dgviewitem.NewRowIndex


                    dgviewitem.Rows.Add()

                    dgviewitem.Rows(rowno).Cells(1).Value = dgviewitem.Rows.Count - 1
                    dgviewitem.Rows(rowno).Cells(2).Value = cbocompany.Text.Trim
                    dgviewitem.Rows(rowno).Cells(3).Value = cboitem.Text.Trim
                    'newchange "colQuantity" was colPcs and "colpcs" was col Qty in bill of sale
                    dgviewitem.Rows(rowno).Cells("colQuantity").Value = Val(txtQty.Text)
                    dgviewitem.Rows(rowno).Cells(5).Value = txtrack.Text
                    If chkbonus.Checked = True Then
                        ' The bonus value of a line is quantity × unit price, so the bonus check
                        ' on later lines sums these cells.
                        dgviewitem.Rows(rowno).Cells("colbonus").Value = Val(txtQty.Text) * Val(txtUP.Text)
                    Else
                        dgviewitem.Rows(rowno).Cells("colbonus").Value = 0
                    End If
                    ' With box_in_print "YES", the box count is pieces divided by the item's
                    ' equating unit; e.g. 2 × 12 = 24 pieces with eq 12 gives 2 boxes. When chkuom
                    ' is checked, the typed box count is used instead.
                    If box_in_print.ToUpper = "YES" Then

                        eq = fetch_uom(txtitemcode.Text, "equatingunit")
                        If chkuom.Checked <> True Then

                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtQty.Text) * Val(txtPcs.Text) / CDbl(eq)
                        Else
                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtbox.Text)
                        End If
                        dgviewitem.Rows(rowno).Cells("coluom").Value = fetch_uom(txtitemcode.Text, "punit")
                    Else
                        If chkuom.Checked Then
                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtbox.Text)
                        Else
                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtQty.Text)
                        End If
                        dgviewitem.Rows(rowno).Cells("coluom").Value = labelqty.Text
                    End If
                    dgviewitem.Rows(rowno).Cells("colbcode").Value = cbobcode.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colventor").Value = txtventor.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colmrp").Value = txtmrp.Text.Trim


                    dgviewitem.Rows(rowno).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                    ' chkdis unchecked treats the discount as a percent of price × qty, e.g. 100 ×
                    ' 2 at 10% gives 20. Checked treats the typed value as a flat amount.
                    If chkdis.Checked = False Then
                        dis = Val(txtUP.Text) * qty
                        dis = (dis * Val(txtItemdis.Text)) / 100
                    Else
                        dis = txtItemdis.Text
                    End If
                    dgviewitem.Rows(rowno).Cells("coldis").Value = dis
                    dgviewitem.Rows(rowno).Cells("colbarcode").Value = txtcode.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colsubcategory").Value = cbosubcat.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells(6).Value = txtUP.Text
                    dgviewitem.Rows(rowno).Cells("colPcs").Value = txtPcs.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colQty").Value = txtQty.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells(7).Value = txtTax.Text
                    dgviewitem.Rows(rowno).Cells("colCGST").Value = txtcgst.Text.Trim
                    dgviewitem.Rows(rowno).Cells("colSGST").Value = txtsgst.Text.Trim
                    dgviewitem.Rows(rowno).Cells("colfreeqty").Value = cboFreeQty.Text.Trim
                    dgviewitem.Rows(rowno).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colitemcode").Value = txtitemcode.Text.Trim
                    dtype = op.selecttype(com.fetch_company())

                    ' DiscountSal "NO": the line's discount is stored in coldis but doesn't reduce
                    ' the taxed value. With "YES" (the Else), the discount comes off the price
                    ' before tax is worked out.
                    If DiscountSal = "NO" Then
                        If cboinex.SelectedIndex = 0 Then
                            ' Tax-inclusive price: div = (100 + rate + cess)/100. With price 118,
                            ' rate 18, cess 0 and qty 1, div = 1.18, so the base is 100 and the
                            ' tax 18.
                            div = (100 + Val(txtTax.Text.Trim + cess)) / 100

                            dgviewitem.Rows(rowno).Cells("colUP").Value = (Val(txtUP.Text.Trim) / div) / qty * qty
                            ' A free line has a zero net value. Its tax is kept only when
                            ' IsAllowTaxOnFree allows it, otherwise it is zero.
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = ((Val(txtUP.Text.Trim) * qty) / div)

                            Else
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = ((0 * qty) / div)
                            End If

                            dgviewitem.Rows(rowno).Cells(7).Value = txtTax.Text.Trim
                            ' sal reads the s_price column when TrnType is "R", and w_s_price
                            ' otherwise.
                            If TrnType = "R" Then
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                            Else
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                            End If

                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = Math.Round(((Val(txtUP.Text.Trim) * qty) / div) * Val(txtTax.Text.Trim) / 100, 3)
                                Else
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = 0

                                End If
                            Else
                                ' Tax is worked out on the base after dividing out the rate, and
                                ' rounded to 3 places. With the 118 example this gives 100 ×
                                ' 18/100 = 18.
                                dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = Math.Round(((Val(txtUP.Text.Trim) * qty) / div) * Val(txtTax.Text.Trim) / 100, 3)

                            End If
                            cd = (100 + Val(txtcgst.Text.Trim)) / 100
                            sd = (100 + Val(txtsgst.Text.Trim)) / 100

                            ' CGST and SGST amounts are filled only when split rates are in use
                            ' (txtTax hidden). Each is the base times its own rate, so 9% + 9% on
                            ' 100 gives 9 and 9.
                            If txtTax.Visible = False Then
                                If cboFreeQty.SelectedIndex = 1 Then

                                    If IsAllowTaxOnFree() Then
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = Math.Round(((Val(txtUP.Text.Trim) * qty) / div) * Val(txtcgst.Text.Trim) / 100, 3)
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = Math.Round(((Val(txtUP.Text.Trim) * qty) / div) * Val(txtsgst.Text.Trim) / 100, 3)

                                    Else
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                                    End If
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = Math.Round(((Val(txtUP.Text.Trim) * qty) / div) * Val(txtcgst.Text.Trim) / 100, 3)

                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = Math.Round(((Val(txtUP.Text.Trim) * qty) / div) * Val(txtsgst.Text.Trim) / 100, 3)

                                End If
                            Else

                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0

                            End If
                            ' The line total is base plus tax (100 + 18 = 118). A free line
                            ' carries only the tax part.
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = (((Val(txtUP.Text.Trim) * qty) / div) * Val(txtTax.Text.Trim) / 100) + ((Val(txtUP.Text.Trim) * qty) / div)

                            Else
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = (((Val(txtUP.Text.Trim) * qty) / div) * Val(txtTax.Text.Trim) / 100)

                            End If

                            If txtTax.Visible = False Then
                                ' Column 22 of the settings chooses 2 or 3 decimal rounding for
                                ' the running tax totals.
                                If dtype.Rows(0).Item(22) = "NO" Then
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 2)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 2)
                                Else
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 3)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 3)
                                End If
                            Else
                                txtcgstt.Text = 0
                                txtsgstt.Text = 0
                            End If
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 2)
                            Else
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 3)
                            End If
                            txtGrandTotal.Text = 0
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + dgviewitem.Rows(rowno).Cells("colNetVal").Value, 2)

                                ' Grand total = subtotal + cess + total tax − bill discount. These
                                ' running figures are replaced later by total_changeRoundoff and
                                ' the discount loop.
                                txtGrandTotal.Text = Math.Round((Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text)) - Val(txtdis.Text.Trim), 2)
                            Else
                                txtSubTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + dgviewitem.Rows(rowno).Cells("colNetVal").Value, 3), "0.0000")
                                txtGrandTotal.Text = Format(Math.Round((Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text)) - Val(txtdis.Text.Trim), 3), "0.0000")
                            End If
                            ' grandtotal holds subtotal plus cess, without tax; it is kept
                            ' separately from the text box.
                            grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            ' Taxable value = unit base × quantity × pieces, rounded to decno
                            ' places. It is formatted with two decimals when decno is 2, otherwise
                            ' four.
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round((Val(dgviewitem.Rows(rowno).Cells("colUP").Value) * Val((dgviewitem.Rows(rowno).Cells("colQuantity").Value) * Val(dgviewitem.Rows(rowno).Cells("colPcs").Value))), decno), IIf(decno = 2, "0.00", "0.0000"))

                            ' coltotal1 = net value − discount + tax, rounded to 2 places, and is
                            ' recomputed the same way in every branch.
                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round((Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value)), 2)

                        Else
                            ' Tax-exclusive price: cess and tax are added on top of qty × price.
                            ' For example, 2 × 100 = 200 at 18% gives tax 36, and cell 10 = 200 +
                            ' 36 = 236.
                            cessamt = (qty * Val(txtUP.Text)) * cess / 100
                            dgviewitem.Rows(rowno).Cells("colcess").Value = cessamt
                            utp = qty * Val(txtUP.Text)
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells(8).Value = utp

                            Else
                                dgviewitem.Rows(rowno).Cells(8).Value = 0
                            End If

                            ft = utp
                            tax = ft * Val(txtTax.Text) / 100
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells(9).Value = tax

                                Else
                                    dgviewitem.Rows(rowno).Cells(9).Value = 0
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells(9).Value = tax

                            End If

                            If txtTax.Visible = False Then
                                If cboFreeQty.SelectedIndex = 1 Then
                                    If IsAllowTaxOnFree() Then
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = ft * Val(txtcgst.Text) / 100
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = ft * Val(txtsgst.Text) / 100

                                    Else
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0

                                    End If
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = ft * Val(txtcgst.Text) / 100
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = ft * Val(txtsgst.Text) / 100


                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                            End If
                            ' ft1 is the amount added to the subtotal, and is zero for a free
                            ' line, so free goods add no value to the subtotal.
                            If cboFreeQty.SelectedIndex = 0 Then
                                ft1 = ft
                            Else
                                ft1 = 0

                            End If
                            dgviewitem.Rows(rowno).Cells(10).Value = Val(dgviewitem.Rows(rowno).Cells(9).Value) + Val(dgviewitem.Rows(rowno).Cells(8).Value)
                            If txtTax.Visible = False Then
                                If dtype.Rows(0).Item(22) = "NO" Then
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 2)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 2)

                                Else
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 3)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 3)

                                End If
                            Else
                                txtcgstt.Text = 0
                                txtsgstt.Text = 0

                            End If

                            If dtype.Rows(0).Item(22) = "NO" Then

                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells(9).Value, 2)

                            Else
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells(9).Value, 3)

                            End If

                            txtGrandTotal.Text = 0
                            ' In this exclusive branch the subtotal rounding follows settings
                            ' column 21, while tax rounding follows column 22.
                            If dtype.Rows(0).Item(21) = "NO" Then
                                txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + ft1, 2)
                                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)
                            Else
                                txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + ft1, 3)
                                txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")

                            End If
                            grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            ' The taxable value here is the plain qty × price (utp), since no tax
                            ' has to be divided out.
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round(utp, decno), IIf(decno = 2, "0.00", "0.0000"))

                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value), 2)

                        End If
                    Else
                        ' Discount-first, tax-inclusive: for example, price 118, qty 1 and 10%
                        ' gives tdiss 11.8 and gross 106.2. Dividing by 1.18 gives a unit base of
                        ' 90 and tax 16.2.
                        If cboinex.SelectedIndex = 0 Then
                            gross = Val(txtUP.Text.Trim) * qty
                            If chkdis.Checked = False Then
                                tdiss = Val(txtUP.Text) * Val(txtItemdis.Text) * qty / 100
                            Else
                                tdiss = txtItemdis.Text
                            End If
                            gross = gross - tdiss
                            div = (100 + Val(txtTax.Text.Trim + cess)) / 100

                            gross2 = (Val(gross) / div) / qty
                            dgviewitem.Rows(rowno).Cells("colUP").Value = gross2
                            ' Cess is the unit base × qty × cess percent, rounded to 3 places, and
                            ' is stored in the line's colcess cell.
                            cessamt = Math.Round(Val(gross2) * Val(qty) * Val(cess) / 100, 3)
                            dgviewitem.Rows(rowno).Cells("colcess").Value = cessamt
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    ft = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                                Else
                                    ft = 0
                                End If
                            Else
                                ft = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                            End If
                            tb = Val(gross2) * Val(qty)
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                                Else
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                            End If
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round(tb, decno), IIf(decno = 2, "0.00", "0.0000"))

                            If cboFreeQty.SelectedIndex = 0 Then
                                ' The net value adds the discount back onto the base, e.g. 90 +
                                ' 11.8 = 101.8, so coltotal1 (net − discount + tax) comes to 90 +
                                ' 16.2 = 106.2.
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = tb + tdiss
                            Else
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = 0
                            End If

                            dgviewitem.Rows(rowno).Cells(7).Value = txtTax.Text.Trim
                            If TrnType = "R" Then
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                            Else
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                            End If
                            cd = (100 + Val(txtcgst.Text.Trim)) / 100
                            sd = (100 + Val(txtsgst.Text.Trim)) / 100
                            If txtTax.Visible = False Then
                                If cboFreeQty.SelectedIndex = 1 Then
                                    If IsAllowTaxOnFree() Then
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtcgst.Text.Trim) / 100, 3)
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtsgst.Text.Trim) / 100, 3)
                                    Else
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                                    End If
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtcgst.Text.Trim) / 100, 3)
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtsgst.Text.Trim) / 100, 3)
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                            End If
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = tb + ft
                            Else
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = 0
                            End If


                            If txtTax.Visible = False Then
                                If dtype.Rows(0).Item(22) = "NO" Then
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 2)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 2)
                                Else
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 3)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 3)
                                End If
                            Else
                                txtcgstt.Text = 0
                                txtsgstt.Text = 0
                            End If
                            If dtype.Rows(0).Item(22) = "NO" Then

                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 2)

                            Else
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 3)

                            End If
                            ' Multiplying by 0 makes txtCess always 0 here. The grand total that
                            ' follows is therefore subtotal plus tax, with no discount subtracted.
                            txtCess.Text = Math.Round(Val(txtTotaltax.Text) * 0 / 100, 2)
                            txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(rowno).Cells("colNetVal").Value, IIf(decno = 2, "0.00", "0.0000"))
                            txtGrandTotal.Text = 0
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtTotaltax.Text), 2)
                            Else
                                txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtTotaltax.Text), 3), "0.0000")
                            End If
                            grandtotal = Val(txtSubTotal.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value), 2)

                        Else

                            ' Discount-first, tax-exclusive: gross = qty × price − discount. Tax
                            ' and the CGST/SGST split are worked out on gross, so 2 × 100 less 10%
                            ' = 180 gives 32.4 at 18%.
                            If chkdis.Checked = False Then
                                tdiss = Val(txtUP.Text) * Val(txtItemdis.Text) * qty / 100
                            Else
                                tdiss = txtItemdis.Text
                            End If
                            gross = Val(txtUP.Text.Trim * qty) - tdiss

                            cessamt = gross * cess / 100
                            dgviewitem.Rows(rowno).Cells("colcess").Value = cessamt
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    tax = Math.Round(Val(gross) * Val(txtTax.Text.Trim) / 100, 3)
                                Else
                                    tax = 0
                                End If
                            Else
                                tax = Math.Round(Val(gross) * Val(txtTax.Text.Trim) / 100, 3)
                            End If

                            totalamount = gross + tax + tdiss
                            utp = qty * Val(txtUP.Text)
                            If cboFreeQty.SelectedIndex = 0 Then
                                ' Cell 8 holds the undiscounted qty × price, but cell 9 holds tax
                                ' on the discounted gross, so cell 10 mixes the two bases.
                                dgviewitem.Rows(rowno).Cells(8).Value = utp
                            Else
                                dgviewitem.Rows(rowno).Cells(8).Value = 0
                            End If
                            ft = utp
                            tax1 = ft * Val(txtTax.Text) / 100
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells(9).Value = tax
                                Else
                                    dgviewitem.Rows(rowno).Cells(9).Value = 0
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells(9).Value = tax
                            End If

                            If txtTax.Visible = False Then
                                If cboFreeQty.SelectedIndex = 1 Then
                                    If IsAllowTaxOnFree() Then
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = gross * Val(txtcgst.Text) / 100
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = gross * Val(txtsgst.Text) / 100
                                    Else
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                                    End If
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = gross * Val(txtcgst.Text) / 100
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = gross * Val(txtsgst.Text) / 100
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                            End If

                            If cboFreeQty.SelectedIndex = 0 Then
                                ft1 = ft
                            Else
                                ft1 = 0
                            End If
                            dgviewitem.Rows(rowno).Cells(10).Value = Val(dgviewitem.Rows(rowno).Cells(9).Value) + Val(dgviewitem.Rows(rowno).Cells(8).Value)
                            If txtTax.Visible = False Then
                                If dtype.Rows(0).Item(22) = "NO" Then
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 2)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 2)
                                Else
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 3)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 3)
                                End If
                            Else
                                txtcgstt.Text = 0
                                txtsgstt.Text = 0
                            End If
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells(9).Value, 2)
                            Else
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells(9).Value, 3)
                            End If
                            txtGrandTotal.Text = 0
                            If dtype.Rows(0).Item(21) = "NO" Then
                                txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + ft1, 2)
                                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)
                            Else
                                txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + ft1, 3)
                                txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")
                            End If
                            grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            ' Here the taxable value is the discounted gross plus its cess, e.g.
                            ' 180 + 1.8 at 1% cess = 181.8.
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round(gross + cessamt, decno), IIf(decno = 2, "0.00", "0.0000"))
                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value), 2)

                        End If

                    End If
                    ' total_changeRoundoff recomputes the rounding from the updated totals. It
                    ' runs twice: before and after the discount total is rebuilt from the lines.
                    txtPAmt.Text = 0
                    total_changeRoundoff()
                    ' For a "Petty Sales" bill with rb1 selected the paid amount equals the grand
                    ' total; in every other case it is reset to 0.
                    If txtTo.Text = "Petty Sales" And rb1.Checked = True Then
                        txtPAmt.Text = Val(txtGrandTotal.Text.Trim)
                    Else
                        txtPAmt.Text = 0
                    End If
                    If txtcode.Visible = True Then
                        txtcode.Focus()
                    Else
                        If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                    End If
                    btnReprint.Enabled = False
                    itmdis = 0
                    txtdis.Text = 0
                    txtDisPer.Text = 0
                    ' Renumbers the serial cell 1..n for all real lines and rebuilds both the
                    ' item-discount sum and txtdis from every line's coldis.
                    For i = 0 To dgviewitem.Rows.Count - 2
                        itmdis = Val(itmdis) + Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        txtdis.Text = Val(txtdis.Text) + Val(dgviewitem.Rows(i).Cells("coldis").Value)
                        dgviewitem.Rows(i).Cells(1).Value = i + 1
                    Next
                    total_changeRoundoff()

                    'Discount Percent text will get zero
                    txtItemdis.Text = 0
                    txtQty.Text = ""
                    lblStock.Text = ""
                    txtPcs.Text = 1
                    txtUP.Text = 0
                    txtTax.Text = 0
                    txtcode.Clear()
                    txtBatterySlNo.Clear()
                    ' This branch leaves here, so the end-of-method totals rebuild and the
                    ' switching off of AllowUserToAddRows don't run on this path.
                    Exit Sub

                Else

                    ' For a line from an order, the ordered quantity is loaded and compared with
                    ' stock. The user is asked again until the quantity fits. Non-numeric input
                    ' stops the prompting and keeps the current quantity.
                    If txtrf.Text = "from order" Then
                        txtQty.Text = txtqty1.Text
reper:
                        add = CDbl(txtQty.Text)
                        qty = Val(txtQty.Text.Trim) * Val(txtPcs.Text.Trim)


                        maxqty = op.getmaximumqtyduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                        If maxqty < qty Then
                            Dim xx As String
                            xx = InputBox("Quantity is more than stock,there is only " & maxqty & " item in stock, Enter Quantity:")
                            If Not IsNumeric(xx) Then
                                MsgBox("Enter a valid input", MsgBoxStyle.Information)

                                GoTo tt
                            Else
                                txtQty.Text = Convert.ToDouble(xx)
                                GoTo reper
                            End If
tt:
                        End If

                    End If
                    dgviewitem.Enabled = True
                    rowno = dgviewitem.NewRowIndex


                    ' Second branch: the same row layout as the first, except that colQuantity
                    ' gets qty (quantity × pieces). Its serial number is corrected later by the
                    ' totals rebuild loop.
                    dgviewitem.Rows.Add()

                    dgviewitem.Rows(rowno).Cells(1).Value = dgviewitem.Rows.Count - 1
                    dgviewitem.Rows(rowno).Cells(2).Value = cbocompany.Text.Trim
                    dgviewitem.Rows(rowno).Cells(3).Value = cboitem.Text.Trim
                    dgviewitem.Rows(rowno).Cells("colQuantity").Value = Val(qty)
                    dgviewitem.Rows(rowno).Cells(5).Value = txtrack.Text
                    If chkbonus.Checked = True Then
                        dgviewitem.Rows(rowno).Cells("colbonus").Value = Val(qty) * Val(txtUP.Text.Trim)
                    Else
                        dgviewitem.Rows(rowno).Cells("colbonus").Value = 0
                    End If
                    If box_in_print.ToUpper = "YES" Then

                        eq = fetch_uom(txtitemcode.Text, "equatingunit")
                        If chkuom.Checked <> True Then

                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtQty.Text) * Val(txtPcs.Text) / CDbl(eq)
                        Else
                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtbox.Text)
                        End If
                        dgviewitem.Rows(rowno).Cells("coluom").Value = fetch_uom(txtitemcode.Text, "punit")
                    Else
                        If chkuom.Checked Then
                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtbox.Text)
                        Else
                            dgviewitem.Rows(rowno).Cells("colbox").Value = Val(txtQty.Text)
                        End If
                        dgviewitem.Rows(rowno).Cells("coluom").Value = labelqty.Text
                    End If
                    dgviewitem.Rows(rowno).Cells("colbcode").Value = cbobcode.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colventor").Value = txtventor.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colmrp").Value = txtmrp.Text.Trim
                    ' The percent discount is computed from the three fields directly, price ×
                    ' quantity × pieces × rate/100, which equals the qty-based formula used in the
                    ' first branch.
                    If chkdis.Checked = False Then
                        dis = Val(txtUP.Text) * Val(txtQty.Text) * Val(txtPcs.Text)
                        dis = (dis * Val(txtItemdis.Text)) / 100
                    Else
                        dis = txtItemdis.Text
                    End If
                    dgviewitem.Rows(rowno).Cells("coldis").Value = dis
                    dgviewitem.Rows(rowno).Cells("colbarcode").Value = txtcode.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colsubcategory").Value = cbosubcat.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells(6).Value = txtUP.Text
                    'newchange col pcs and col qty
                    dgviewitem.Rows(rowno).Cells("colPcs").Value = txtPcs.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colQty").Value = txtQty.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells(7).Value = txtTax.Text
                    dgviewitem.Rows(rowno).Cells("colfreeqty").Value = cboFreeQty.Text.Trim
                    dgviewitem.Rows(rowno).Cells("colCGST").Value = txtcgst.Text.Trim
                    dgviewitem.Rows(rowno).Cells("colSGST").Value = txtsgst.Text.Trim


                    dgviewitem.Rows(rowno).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                    dgviewitem.Rows(rowno).Cells("colitemcode").Value = txtitemcode.Text.Trim

                    dtype = op.selecttype(com.fetch_company())

                    If DiscountSal = "NO" Then
                        If cboinex.SelectedIndex = 0 Then
                            ' Tax-inclusive without discount in this branch also computes cess
                            ' from the unit base. For example, a base of 100 with 1% cess gives 1,
                            ' stored to 4 places.
                            div = (100 + Val(txtTax.Text.Trim + cess)) / 100
                            dgviewitem.Rows(rowno).Cells("colUP").Value = (Val(txtUP.Text.Trim) / div) / qty * qty
                            cessamt = ((Val(dgviewitem.Rows(rowno).Cells("colUP").Value) * qty) * (cess) / 100)
                            dgviewitem.Rows(rowno).Cells("colcess").Value = Math.Round(cessamt, 4)
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = ((Val(txtUP.Text.Trim) * qty) / div)
                            Else
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = ((0 * qty) / div)
                            End If

                            dgviewitem.Rows(rowno).Cells(7).Value = txtTax.Text.Trim
                            If TrnType = "R" Then
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                            Else
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                            End If
                            ' A free line without tax-on-free has both its cess and its tax
                            ' zeroed, so it contributes nothing to the tax or cess totals.
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = (Val(txtUP.Text.Trim) * qty) / div * Val(txtTax.Text.Trim) / 100
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcess").Value = 0
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = (Val(txtUP.Text.Trim) * qty) / div * Val(txtTax.Text.Trim) / 100
                            End If
                            cd = (100 + Val(txtcgst.Text.Trim)) / 100
                            sd = (100 + Val(txtsgst.Text.Trim)) / 100
                            If txtTax.Visible = False Then
                                If cboFreeQty.SelectedIndex = 1 Then
                                    If IsAllowTaxOnFree() Then
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = (Val(txtUP.Text.Trim) * qty) / div * Val(txtcgst.Text.Trim) / 100
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = (Val(txtUP.Text.Trim) * qty) / div * Val(txtsgst.Text.Trim) / 100

                                    Else
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                                    End If
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = (Val(txtUP.Text.Trim) * qty) / div * Val(txtcgst.Text.Trim) / 100
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = (Val(txtUP.Text.Trim) * qty) / div * Val(txtsgst.Text.Trim) / 100

                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                            End If
                            If cboFreeQty.SelectedIndex = 0 Then
                                ' The line total here subtracts the discount and adds cess: base +
                                ' tax − discount + cess.
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = (((Val(txtUP.Text.Trim) * qty) / div * Val(txtTax.Text.Trim) / 100) + ((Val(txtUP.Text.Trim) * qty) / div)) - dis + cessamt
                            Else
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = (((Val(txtUP.Text.Trim) * qty) / div * Val(txtTax.Text.Trim) / 100)) + cessamt
                            End If

                            If txtTax.Visible = False Then
                                If dtype.Rows(0).Item(22) = "NO" Then
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 2)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 2)
                                Else
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 3)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 3)
                                End If
                            Else
                                txtcgstt.Text = 0
                                txtsgstt.Text = 0

                            End If
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 2)
                            Else
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 3)
                            End If
                            txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(rowno).Cells("colNetVal").Value, IIf(decno = 2, "0.00", "0.0000"))
                            txtGrandTotal.Text = 0
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)
                            Else
                                txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")
                            End If
                            grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(rowno).Cells("colUP").Value) * qty, decno), IIf(decno = 2, "0.00", "0.0000"))
                            ' In this branch coltotal1 also includes cess: net − discount + tax +
                            ' cess, rounded to 2 places.
                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(rowno).Cells("COLCESS").Value), 2)
                        Else
                            ' Tax-exclusive: cess = qty × price × cess%. The CGST/SGST split and
                            ' the tax come from the same undiscounted qty × price.
                            utp = qty * Val(txtUP.Text)
                            cessamt = utp * cess / 100
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells(8).Value = utp
                            Else
                                dgviewitem.Rows(rowno).Cells(8).Value = 0
                            End If
                            ft = utp
                            dgviewitem.Rows(rowno).Cells("colcess").Value = cessamt
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    tax = ft * Val(txtTax.Text) / 100
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = ft * Val(txtcgst.Text) / 100
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = ft * Val(txtsgst.Text) / 100
                                Else
                                    tax = 0
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                                End If
                            Else
                                tax = ft * Val(txtTax.Text) / 100
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = ft * Val(txtcgst.Text) / 100
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = ft * Val(txtsgst.Text) / 100
                            End If
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells(9).Value = tax

                                Else
                                    dgviewitem.Rows(rowno).Cells(9).Value = 0
                                    dgviewitem.Rows(rowno).Cells("colcess").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells(9).Value = tax

                            End If

                            If cboFreeQty.SelectedIndex = 0 Then
                                ft1 = ft
                            Else
                                ft1 = 0

                            End If
                            ' Cell 10 here includes cess, e.g. 200 + 36 + 2 = 238 for 1% cess.
                            ' This differs from the first branch, which omits it.
                            dgviewitem.Rows(rowno).Cells(10).Value = Val(dgviewitem.Rows(rowno).Cells(9).Value) + Val(dgviewitem.Rows(rowno).Cells(8).Value) + Val(dgviewitem.Rows(rowno).Cells("COLCESS").Value)

                            grandtotal = Val(txtSubTotal.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(rowno).Cells("colUP").Value) * qty, decno), IIf(decno = 2, "0.00", "0.0000"))
                            ' The excise duty amount is price × duty% × qty; e.g. 100 at 10% for 2
                            ' units gives 20. It is summed into txtTotExDuty during the final
                            ' rebuild.
                            dgviewitem.Rows(rowno).Cells("colExper").Value = Val(txtItemDutyTax.Text)
                            dgviewitem.Rows(rowno).Cells("colEx").Value = Format(((Val(txtUP.Text) * Val(txtItemDutyTax.Text) / 100) * qty), IIf(decno = 2, "0.00", "0.0000"))
                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value) + cessamt, 2)

                        End If

                    Else
                        ' Discount-first, tax-inclusive in this branch first raises the price when
                        ' chkkfc is checked. With 118 at 18%, the base before cess is 100; a 1%
                        ' cess adds 1, giving a price of 119 that is then used and left in txtUP.
                        If cboinex.SelectedIndex = 0 Then
                            div = (100 + Val(txtTax.Text.Trim)) / 100

                            net = Val(txtUP.Text.Trim) / div
                            If chkkfc.Checked = True Then
                                additionalkfc = (net * cess) / 100
                                txtUP.Text = Val(txtUP.Text.Trim) + Val(additionalkfc)
                            Else
                                additionalkfc = 0
                                txtUP.Text = Val(txtUP.Text.Trim) + Val(additionalkfc)
                            End If

                            gross1 = Val(txtUP.Text.Trim) * qty

                            If chkdis.Checked = False Then
                                tdis = Val(txtUP.Text) * Val(txtItemdis.Text) * qty / 100
                            Else
                                tdis = txtItemdis.Text
                            End If

                            gross3 = gross1 - tdis
                            ' The divisor now includes cess, so the 119 price less discount is
                            ' split into unit base, tax and cess on the combined rate.
                            div = (100 + Val(txtTax.Text.Trim + cess)) / 100

                            gross2 = (Val(gross3) / div) / qty
                            dgviewitem.Rows(rowno).Cells("colUP").Value = gross2
                            dgviewitem.Rows(rowno).Cells("colcess").Value = Math.Round((Val(gross2) * qty * cess / 100), 2)
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    ft = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                                Else
                                    ft = 0
                                End If
                            Else
                                ft = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                            End If

                            tb = Val(gross2) * Val(qty)

                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                                Else
                                    dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colTaxAmt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtTax.Text.Trim) / 100, 3)
                            End If


                            ' Unlike the other branches, the taxable value is rounded to 3 places
                            ' without decno formatting.
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Math.Round(tb, 3)
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = tb + tdis
                            Else
                                dgviewitem.Rows(rowno).Cells("colNetVal").Value = 0
                            End If

                            dgviewitem.Rows(rowno).Cells(7).Value = txtTax.Text.Trim
                            If TrnType = "R" Then
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                            Else
                                sal = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                            End If
                            cd = (100 + Val(txtcgst.Text.Trim)) / 100
                            sd = (100 + Val(txtsgst.Text.Trim)) / 100
                            If txtTax.Visible = False Then
                                If cboFreeQty.SelectedIndex = 1 Then
                                    If IsAllowTaxOnFree() Then
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtcgst.Text.Trim) / 100, 3)
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtsgst.Text.Trim) / 100, 3)
                                    Else
                                        dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                        dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0

                                    End If

                                Else
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtcgst.Text.Trim) / 100, 3)
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = Math.Round(Val(gross2) * Val(qty) * Val(txtsgst.Text.Trim) / 100, 3)

                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                            End If


                            ' The line total is base + tax + cess; a free line gets 0 even when
                            ' tax on free goods is allowed.
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = (tb + (ft + Val(dgviewitem.Rows(rowno).Cells("colcess").Value)))
                            Else
                                dgviewitem.Rows(rowno).Cells("colTotal").Value = 0

                            End If


                            If txtTax.Visible = False Then
                                If dtype.Rows(0).Item(22) = "NO" Then
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 2)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 2)
                                Else
                                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(rowno).Cells("colcgstamt").Value, 3)
                                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(rowno).Cells("colsgstamt").Value, 3)
                                End If
                            Else
                                txtcgstt.Text = 0
                                txtsgstt.Text = 0
                            End If
                            If dtype.Rows(0).Item(22) = "NO" Then
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 2)
                            Else
                                txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(rowno).Cells("colTaxAmt").Value, 3)
                            End If
                            txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(rowno).Cells("colNetVal").Value, IIf(decno = 2, "0.00", "0.0000"))
                            txtGrandTotal.Text = 0
                            If dtype.Rows(0).Item(22) = "NO" Then

                                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text), 2)

                            Else
                                txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text), 3), "0.0000")

                            End If
                            grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(rowno).Cells("COLCESS").Value), 2)
                        Else

                            ' Discount-first, tax-exclusive in this branch: tax is on the
                            ' discounted gross4, but cell 8 holds the undiscounted qty × price.
                            If chkdis.Checked = False Then
                                tdis = Val(txtUP.Text) * Val(txtItemdis.Text) * qty / 100
                            Else
                                tdis = txtItemdis.Text
                            End If
                            gross4 = Val(txtUP.Text * qty) - tdis
                            cessamt = gross4 * cess / 100

                            tax = Math.Round(gross4 * Val(txtTax.Text.Trim) / 100, 3)

                            total2 = gross4 + tax + tdis


                            utp = qty * Val(txtUP.Text)
                            If cboFreeQty.SelectedIndex = 0 Then
                                dgviewitem.Rows(rowno).Cells(8).Value = utp
                            Else
                                dgviewitem.Rows(rowno).Cells(8).Value = 0
                            End If
                            ft = utp
                            ' The CGST/SGST amounts follow gross4; amtaxonfree uses the
                            ' undiscounted base and isn't written to a cell.
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    amtaxonfree = ft * Val(txtTax.Text) / 100
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = gross4 * Val(txtcgst.Text) / 100
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = gross4 * Val(txtsgst.Text) / 100
                                Else
                                    amtaxonfree = 0
                                    dgviewitem.Rows(rowno).Cells("colcgstamt").Value = 0
                                    dgviewitem.Rows(rowno).Cells("colsgstamt").Value = 0
                                End If
                            Else
                                amtaxonfree = ft * Val(txtTax.Text) / 100
                                dgviewitem.Rows(rowno).Cells("colcgstamt").Value = gross4 * Val(txtcgst.Text) / 100
                                dgviewitem.Rows(rowno).Cells("colsgstamt").Value = gross4 * Val(txtsgst.Text) / 100
                            End If
                            dgviewitem.Rows(rowno).Cells("colcess").Value = cessamt
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(rowno).Cells(9).Value = tax
                                Else
                                    dgviewitem.Rows(rowno).Cells("colcess").Value = 0
                                    dgviewitem.Rows(rowno).Cells(9).Value = 0

                                End If
                            Else
                                dgviewitem.Rows(rowno).Cells(9).Value = tax

                            End If

                            If cboFreeQty.SelectedIndex = 0 Then
                                ft1 = ft
                            Else
                                ft1 = 0
                            End If
                            dgviewitem.Rows(rowno).Cells(10).Value = Val(dgviewitem.Rows(rowno).Cells(9).Value) + Val(dgviewitem.Rows(rowno).Cells(8).Value) + Val(dgviewitem.Rows(rowno).Cells("colcess").Value)
                            grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                            dgviewitem.Rows(rowno).Cells("coltax_type").Value = cboinex.Text.Trim
                            dgviewitem.Rows(rowno).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(rowno).Cells("colUP").Value) * qty, decno), IIf(decno = 2, "0.00", "0.0000"))
                            dgviewitem.Rows(rowno).Cells("colExper").Value = Val(txtItemDutyTax.Text)
                            dgviewitem.Rows(rowno).Cells("colEx").Value = Format(((Val(txtUP.Text) * Val(txtItemDutyTax.Text) / 100) * qty), IIf(decno = 2, "0.00", "0.0000"))

                            dgviewitem.Rows(rowno).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(rowno).Cells("colNetVal").Value) - Val(dgviewitem.Rows(rowno).Cells("coldis").Value) + Val(dgviewitem.Rows(rowno).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(rowno).Cells("colcess").Value), 2)


                        End If
                    End If
                    ' Paid amount and the entry fields are reset as in the first branch. The
                    ' totals rebuild below then recomputes every bill figure from the lines.
                    txtPAmt.Text = 0
                    total_changeRoundoff()
                    If txtTo.Text = "Petty Sales" And rb1.Checked = True Then
                        txtPAmt.Text = Val(txtGrandTotal.Text.Trim)
                    Else
                        txtPAmt.Text = 0
                    End If
                    btnReprint.Enabled = False
                    txtQty.Text = ""
                    txtPcs.Text = 1
                    txtroundoff.Text = 0
                    txtUP.Text = 0
                    txtTax.Text = 0
                    txtcode.Clear()
                    txtItemdis.Text = 0
                    lblStock.Text = ""
                    txtBatterySlNo.Clear()
                End If
            End If
        End If
        ' Reached by the second row-building branch, by the cb1-unchecked stock-check path and by
        ' the invalid duty path. All totals are zeroed here and rebuilt from the grid.
        txtroundoff.Text = 0
        txtItemdis.Text = 0
        ' Turning off the placeholder row first means Rows.Count now counts real lines only, so
        ' the loop below may run to Count - 1.
        dgviewitem.AllowUserToAddRows = False
        txtPAmt.Text = 0
        txtcamt.Text = 0
        txtTotaltax.Text = 0
        txtSubTotal.Text = 0
        txtdis.Text = 0
        'Discount Percent text will get zero
        txtDisPer.Text = 0
        txtItemDutyTax.Text = 0
        txtTotExDuty.Text = 0
        txtcgstt.Text = 0
        txtsgstt.Text = 0
        txtBatterySlNo.Clear()
        txtCess.Text = 0
        Dim ij As Integer
        ' Rebuilds every total from every line, not only the new one, so edits to earlier rows are
        ' picked up too. CGST/SGST are summed only when split rates are in use.
        For ij = 0 To dgviewitem.Rows.Count - 1
            txtTotExDuty.Text = Format(Math.Round(Val(txtTotExDuty.Text) + Val(dgviewitem.Rows(ij).Cells("colEx").Value), decno), IIf(decno = 2, "0.00", "0.0000"))
            If txtTax.Visible = False Then
                txtcgstt.Text = Format(Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(ij).Cells("colcgstamt").Value, 3), IIf(decno = 2, "0.00", "0.0000"))
                txtsgstt.Text = Format(Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(ij).Cells("colsgstamt").Value, 3), IIf(decno = 2, "0.00", "0.0000"))
            Else
                txtcgstt.Text = 0
                txtsgstt.Text = 0
            End If

            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(ij).Cells("colTaxAmt").Value), 3)
            txtCess.Text = Math.Round(Val(txtCess.Text) + Val(dgviewitem.Rows(ij).Cells("colCESS").Value), 3)
            ' Only lines whose colfreeqty text is "With Cost" add their net value to the subtotal.
            ' Any other line has its taxable value forced to "0".
            If Trim(dgviewitem.Rows(ij).Cells("colfreeqty").Value) = "With Cost" Then
                txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(ij).Cells("colNetVal").Value), 3)
            Else
                dgviewitem.Rows(ij).Cells("colTaxable").Value = "0"
            End If

            txtdis.Text = Format(Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(ij).Cells("coldis").Value), decno), IIf(decno = 2, "0.00", "0.0000"))
        Next

        ' Round-off is recomputed from the rebuilt totals; it must run after the loop so it sees
        ' the final subtotal, tax, cess and discount.
        total_changeRoundoff()
        If txtcode.Visible = False Then
            If ComboBoxEx1.Visible = False Then
                cbocompany.Focus()
            Else
                ComboBoxEx1.Focus()
            End If
        Else
            txtcode.Clear()
            txtcode.Focus()
        End If
        txtbox.Text = 0
        ' Selects column 0 of the last line so the grid shows the line just added.
        If dgviewitem.RowCount > 0 Then
            dgviewitem.CurrentCell = dgviewitem.Item(0, dgviewitem.RowCount - 1)
        End If

    End Sub

End Class

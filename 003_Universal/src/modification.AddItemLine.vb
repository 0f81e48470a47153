' Adds one item line to the sale being modified. It validates the entry and checks it against
' stock and against lines already on dgviewitem, then appends a grid row with its quantity, tax,
' cess, discount and total figures and adds those into the form's running totals. Company settings
' come from op.selecttype and op.selecttaxable_sett: the first row of the taxable setting picks
' one of two pricing schemes, and cboinex picks tax-inclusive or tax-exclusive pricing within each
' scheme. Stock checks combine quantities already on the grid with op.geteqty and the
' maximum-quantity lookups. One path retries on the next batch code by calling the handler again.
' After the row is added, discount, excise and cess are re-summed over every row, the entry fields
' are cleared and total_change refreshes the footer.
Imports SolneRel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread
Imports System.Math
Imports System.Data.Common
Imports MySql.Data
Imports MySql.Data.MySqlClient



Partial Public Class modification
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Precondition: op.selecttype and op.selecttaxable_sett must each return at least one row,
    ''' because row 0 is read without a check. A failure in the first validation chain shows a
    ''' message but does not leave the method, so the closing total_change, the petty-sales handling
    ''' and the txtbox reset still run. Checks that use Exit Sub skip that tail. The handler can
    ''' re-enter itself through the batch-code auto-advance, and each nested call repeats every
    ''' check.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim frees As Double = 0
        Dim fee As Double
        Dim upfree As Double = 0
        Dim cess As Double
        Dim cessamt As Double
        Dim nssalesamount As Double = 0
        Dim cessamount As Double = 0
        ' Save is enabled before any validation, so it stays enabled even when the line is then
        ' rejected.
        btnSave.Enabled = True
        Dim i, k, vno, rnk As Integer
        Dim dt As New DataTable
        ' Settings row 0 supplies the cess columns, billing_mode and the flags read by position
        ' (columns 19, 22 and 29). dt is reloaded just before the money figures are computed.
        dt = op.selecttype(fetch_company)
        Dim dtstate As DataTable
        ' The first column of this row selects the pricing scheme. "NO" keeps the discount out of
        ' the taxable value; any other value subtracts it.
        dtstate = op.selecttaxable_sett(fetch_company)
        Dim dtCurrency As DataTable
        Dim dt2 As New DataTable
        ' A second copy of the same settings query. Its column 22 decides whether running totals
        ' round to 2 places ("NO") or 3 in most branches.
        dt2 = op.selecttype(fetch_company)
        Dim tax As Double
        Dim i1, j As Integer
        ' A blank rack becomes 0, so rack lookups and grid comparisons always receive a value.
        If txtrack.Text.Trim = "" Then txtrack.Text = 0
        Dim fs As String = ""
        fs = fetchcompanystate()
        Dim total As Double
        Dim disamt As Double
        ' With the box unchecked the discount is a percentage of UP × qty × pcs. Example: UP 50,
        ' qty 2, pcs 3, 10% gives 30. With the box checked the field is a flat amount. The result
        ' is stored in coldis.
        If chkdis.Checked = False Then
            disamt = Val(txtUP.Text) * Val(txtQty.Text) * Val(txtPcs.Text) * Val(txtItemdis.Text) / 100
        Else
            disamt = Val(txtItemdis.Text)
        End If
        ' A hidden single-rate box means split mode, where the combined rate is CGST + SGST (9 + 9
        ' gives 18). In single-rate mode the split rates are zeroed so they add nothing to the
        ' row.
        If txtTax.Visible = False Then
            txtTax.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
        Else
            txtcgst.Text = 0
            txtsgst.Text = 0
        End If
        cess = 0
        ' The cess rate comes from a settings column per tax slab. Only rates 0, 5, 12, 18 and 28
        ' have a column; any other rate gets no cess. Comparing txtTax.Text with a number converts
        ' the text to a number first.
        If Val(txtTax.Text) = 0 Then
            cess = dt.Rows(0)("cess0")
        ElseIf txtTax.Text = 5 Then
            cess = dt.Rows(0)("cess5")
        ElseIf txtTax.Text = 12 Then
            cess = dt.Rows(0)("cess12")
        ElseIf txtTax.Text = 18 Then
            cess = dt.Rows(0)("cess18")
        ElseIf txtTax.Text = 28 Then
            cess = dt.Rows(0)("cess28")
        Else
            cess = 0
        End If
        If fs.ToUpper <> cmbstate.Text.Trim.ToUpper Then
        End If
        ' These billing-mode overrides run after the slab lookup, so they win. COMPOUND removes
        ' cess, and BILL WITH BCESS uses bcess at every tax rate.
        If dt.Rows(0)("billing_mode") = "COMPOUND" Then
            cess = 0
        End If
        If dt.Rows(0)("billing_mode") = "BILL WITH BCESS" Then
            cess = bcess
        End If

        ' MRP is fetched again from the item keys before the row is built, so colmrp reflects the
        ' current selection.
        txtmrp.Text = fetchmrp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
        ' In battery mode each unit is tracked by serial number. The line must have a serial, a
        ' quantity of 1, a serial not already sold, and no grid row with the same company, item,
        ' subcategory and serial.
        If SoftType = "BATTERY" Then

            If txtBatterySlNo.Text.Trim = "" Then
                MsgBox("Please Enter The SlNo.", MsgBoxStyle.Information)
                txtBatterySlNo.Focus()
                Exit Sub
            End If

            If Val(txtQty.Text) > 1 Then
                MsgBox("Quantity must be 1", MsgBoxStyle.Information)
                ' A larger quantity is reset to 1 and nothing is added; the user must press Add
                ' again.
                txtQty.Text = 1
                Exit Sub
            End If

            If isSlNoExist(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtBatterySlNo.Text.Trim.ToUpper, txtitemcode.Text.Trim) = True Then
                MsgBox("Battery with this serial number already sold", MsgBoxStyle.Information)
                txtBatterySlNo.Clear()
                txtBatterySlNo.Focus()
                Exit Sub
            End If

            For j = 0 To dgviewitem.Rows.Count - 1
                ' Input is upper-cased before it is compared with the stored cells.
                If cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colsubcategory").Value And txtBatterySlNo.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colBatterySlNo").Value Then
                    MsgBox("Battery With This Serial Number Already Entered", MsgBoxStyle.Information)
                    txtBatterySlNo.Clear()
                    Exit Sub
                End If
            Next

        End If

        ' The later flat-discount branches convert this field with CDbl, which throws on blank
        ' text. Forcing an enabled field that is blank, non-numeric or negative to 0 keeps those
        ' conversions valid.
        If txtItemdis.Enabled = True And (txtItemdis.Text.Trim = "" Or IsNumeric(txtItemdis.Text.Trim) = False Or Val(txtItemdis.Text.Trim) < 0) Then
            txtItemdis.Text = 0
        End If

        ' The checks run in order: company, quantity present, quantity numeric, item chosen,
        ' quantity non-zero, pieces non-zero. Only the first failing one is reported.
        If cbocompany.Text = "" Then
            MsgBox("Please Select a company ", MsgBoxStyle.Information, "Com")
            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()

        ElseIf txtQty.Text = "" Then
            MsgBox("please enter quantity ", MsgBoxStyle.Information, "Quantity")
            txtQty.Focus()

        ElseIf Not IsNumeric(txtQty.Text) Then
            MsgBox("please enter quantity in numbers", MsgBoxStyle.Information, "Quantity")
            txtQty.Focus()

        ElseIf txtUP.Text = "" Or txtTax.Text = "" Then
            MsgBox("please choose an item ", MsgBoxStyle.Information, "Choose Item")
            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()

        ElseIf txtQty.Text = 0 Then
            MsgBox("Quantity not entered", MsgBoxStyle.Information, "Invalid")
            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()

        ElseIf Val(txtPcs.Text) = 0 Then
            MsgBox("Pieces not entered", MsgBoxStyle.Information, "Invalid")
            txtPcs.Focus()

        Else

            ' CGST and SGST must be numeric and non-negative in both modes. In single-rate mode
            ' they were set to 0 above, so they pass.
            If txtcgst.Text = "" Or IsNumeric(txtcgst.Text) = False Or Val(txtcgst.Text.Trim) < 0 Then
                MsgBox("Please enter item's CGST!", MsgBoxStyle.Information, "CGST")
                txtcgst.Clear()
                txtcgst.Focus()
                Exit Sub
            End If

            If txtsgst.Text = "" Or IsNumeric(txtsgst.Text) = False Or Val(txtsgst.Text.Trim) < 0 Then
                MsgBox("Please enter item's SGST!", MsgBoxStyle.Information, "SGST")
                txtsgst.Clear()
                txtsgst.Focus()
                Exit Sub
            End If

            ' A non-numeric duty rate in an enabled field blocks the line without Exit Sub, so the
            ' tail still runs.
            If txtItemDutyTax.Enabled = True And IsNumeric(txtItemDutyTax.Text) = False Then
                MsgBox("Ex.Duty% not entered", MsgBoxStyle.Information, "Invalid")
                txtItemDutyTax.Clear()
                txtItemDutyTax.Focus()
            Else
                ' Repeats the rate sync after CGST and SGST have passed validation, so txtTax
                ' matches the split rates the row will store.
                If txtTax.Visible = False Then
                    txtTax.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
                Else
                    txtcgst.Text = 0
                    txtsgst.Text = 0
                End If
                cur_state = cmbstate.SelectedIndex
                Dim eqty As Double = 0
                ' Focus returns to the barcode or company box before the stock checks, so the
                ' early exits below leave the cursor ready for the next entry.
                If txtcode1.Visible = True Then
                    txtcode1.Clear()
                    txtcode1.Focus()
                Else
                    If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                End If
                ' mr is the quantity already on the grid that counts against stock. With tmr YES
                ' every row counts, except when neg is YES, where mr is reset to 0 on each pass.
                ' Otherwise only rows matching company, item, rack, batch code and subcategory
                ' count; cells 3, 4 and 6 hold company, item and rack as written below. Example:
                ' matching rows of 4 and 6 units give mr 10.
                Dim mr As Double = 0
                Try
                    For i = 0 To dgviewitem.Rows.Count - 1
                        If tmr.ToUpper = "YES" Then
                            If neg.ToUpper = "YES" Then
                                mr = 0
                            Else
                                mr = mr + dgviewitem.Rows(i).Cells("colQuantity").Value
                            End If
                        Else
                            If cbocompany.Text.ToUpper = dgviewitem.Rows(i).Cells(3).Value.ToString And cboitem.Text.ToUpper = dgviewitem.Rows(i).Cells(4).Value.ToString And txtrack.Text = dgviewitem.Rows(i).Cells(6).Value.ToString And cbobcode.Text = dgviewitem.Rows(i).Cells("colbcode").Value.ToString And cbosubcat.Text.ToUpper.Trim = dgviewitem.Rows(i).Cells("colSubcategory").Value.ToString.Trim.ToUpper Then
                                mr = mr + dgviewitem.Rows(i).Cells("colQuantity").Value
                            End If
                        End If
                    Next
                Catch ex As NullReferenceException
                End Try

                ' cb1 chooses the lookup family. Unchecked uses rackexists and getmaximumqty.
                ' Checked uses the duplicate variants plus the repeated-line check and the batch
                ' auto-advance.
                If cb1.Checked = False Then
                    If tmr.ToUpper = "NO" Then
                        Dim access As Double = pe.rackexists(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtitemcode.Text.Trim)
                        ' A zero from the rack lookup means the item is not in the entered rack.
                        ' The rack is cleared and no row is added.
                        If access = 0 Then
                            MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                            txtrack.Text = ""
                            txtrack.Focus()
                            Exit Sub
                        End If
                    End If

                    Try
                        eqty = op.geteqty(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtInvoiceNo.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                        Dim maxqty As Double = op.getmaximumqty(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                        If IsDBNull(maxqty) Then Exit Sub
                        ' Stock here is maxqty plus eqty, the latter read with the current invoice
                        ' number, less mr already on the grid. Example: maxqty 8, eqty 2, mr 0, qty 3,
                        ' pcs 4 needs 12 units against 10. Quantity becomes 10 and pcs 1, and the
                        ' user must press Add again.
                        If maxqty + eqty - mr < Val(txtQty.Text) * Val(txtPcs.Text.Trim) Then
                            MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                            txtQty.Text = maxqty + eqty - mr
                            txtPcs.Text = 1
                            ' When nothing is left (0 or less), focus goes back to item entry
                            ' instead of the Add button.
                            If txtQty.Text > 0 Then
                                btnAdd.Focus()
                            Else
                                If txtcode1.Visible = False Then
                                    If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                Else
                                    txtcode1.Clear()
                                    txtcode1.Focus()
                                End If

                            End If
                            Exit Sub
                        End If
                    Catch ex As ArgumentOutOfRangeException
                        Exit Sub
                    End Try

                Else


                    Try
                        ' ClearSome runs before the checks in this path, so it runs even when the
                        ' line is then rejected.
                        ClearSome()
                        If tmr.ToUpper = "NO" Then
                            Dim access As Double = pe.rackexistsduplicate(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                            If access = 0 Then
                                MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                                txtrack.Text = ""
                                txtrack.Focus()
                                Exit Sub
                            End If
                        End If
                        Dim dt3 As DataTable = New DataTable
                        dt3 = op.selecttype(fetch_company)
                        Try

                            ' A line matching company, item, rack, batch code and subcategory is
                            ' refused only when column 7 of dt3 is "NO". Otherwise repeats are
                            ' allowed, and their quantities reach the stock test through mr.
                            For i = 0 To dgviewitem.Rows.Count - 1
                                If cbocompany.Text.Trim = dgviewitem.Rows(i).Cells("colcompany").Value.ToString.Trim And cboitem.Text.Trim = dgviewitem.Rows(i).Cells("colItem").Value.ToString.Trim And txtrack.Text.Trim = dgviewitem.Rows(i).Cells("colrack").Value.ToString.Trim And cbobcode.Text.ToUpper.Trim = dgviewitem.Rows(i).Cells("colbcode").Value.ToString.ToUpper.Trim And dt3.Rows(0)(7).ToString = "NO" And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(i).Cells("colSubcategory").Value Then

                                    MsgBox("Item Already Entered")
                                    If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                    Exit Sub
                                End If
                            Next
                        Catch ex As NullReferenceException
                        End Try
                        Try
                            Dim maxqty As Double
                            If tmr.ToUpper = "NO" Then
                                eqty = op.geteqty(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtInvoiceNo.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                maxqty = op.getmaximumqtyduplicate(cbocompany.Text.Trim, cboitem.Text.Trim, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                            Else
                                ' With tmr YES, mr is re-summed over every row regardless of keys,
                                ' and eqty comes from the tmr variant of the lookup.
                                mr = 0
                                For j = 0 To dgviewitem.Rows.Count - 1
                                    mr = mr + dgviewitem.Rows(j).Cells("colQuantity").Value
                                Next
                                eqty = op.geteqty_tmr(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, txtInvoiceNo.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                If neg.ToUpper = "YES" Then
                                    ' With neg YES, maxqty is built so that maxqty + eqty − mr
                                    ' equals the request plus 2 × eqty, so the test below fails
                                    ' only for a negative eqty. Example: eqty 0, mr 5, request 3
                                    ' gives maxqty 8, and 8 + 0 − 5 = 3 is not below 3.
                                    maxqty = eqty + mr + txtQty.Text * Val(txtPcs.Text.Trim)
                                Else
                                    maxqty = op.getmaximumqtyduplicate_tmr(cbocompany.Text.Trim, cboitem.Text.Trim, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                End If
                            End If
                            Dim abc As Boolean = False
                            ' The flag in settings column 29 (DBNull counts as False) chooses
                            ' between refusing a short line and moving to the next batch code.
                            If IsDBNull(dt.Rows(0)(29)) = False Then
                                abc = dt.Rows(0)(29)
                            Else
                                abc = False
                            End If
                            ' The stock test runs only when settings column 19 is "NO"; otherwise
                            ' this path accepts any quantity.
                            If dt.Rows(0)(19) = "NO" Then
                                If IsDBNull(maxqty) Then
                                    Exit Sub
                                End If
                                ' Free stock is maxqty + eqty - mr, where mr is the quantity
                                ' already on the grid. Example: maxqty 10, eqty 2, mr 4 gives 8,
                                ' so a request of 3 × 4 = 12 units is refused and txtQty is set to
                                ' 8 (maxqty + eqty - mr).
                                If maxqty + eqty - mr < Me.txtQty.Text * Val(txtPcs.Text.Trim) Then
                                    If abc = False Then
                                        MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                                        txtQty.Text = maxqty + eqty - mr
                                        txtPcs.Text = 1
                                        If txtQty.Text > 0 Then
                                            btnAdd.Focus()
                                        Else
                                            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                        End If
                                        Exit Sub
                                    Else
                                        ' Auto-advance selects the next batch code and runs its
                                        ' change handler to reload the item fields. It sets qty 1
                                        ' and rack 0, then re-enters this handler. A nested call
                                        ' that is still short moves on again, so batch codes are
                                        ' walked forward until one passes. Going past the last
                                        ' entry makes SelectedIndex throw, which lands in the
                                        ' stock message below. Exit Sub stops the outer call from
                                        ' adding a second row.
                                        Try
                                            cbobcode.SelectedIndex = cbobcode.SelectedIndex + 1
                                            cbobcode_SelectedIndexChanged(sender, e)
                                            txtQty.Text = 1
                                            txtrack.Text = 0
                                            btnAdd_Click(sender, e)
                                            Exit Sub
                                        Catch ex As Exception
                                            MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                                            Exit Sub
                                        End Try

                                    End If

                                End If

                            Else

                            End If
                        Catch ex As Exception
                            Exit Sub
                        End Try
                    Catch ex As Exception
                        Exit Sub
                    End Try
                End If

                ' batchqty is the unit count (qty × pcs) that scales every money figure. Example:
                ' qty 3, pcs 4 gives 12.
                Dim batchqty As Double = Val(Me.txtQty.Text.Trim) * Val(txtPcs.Text.Trim)
                dgviewitem.Enabled = True
                dgviewitem.Rows.Add()


                Dim n As Integer = dgviewitem.Rows.Count - 1
                ' This serial number is provisional. The loop after the totals rewrites cell 2 for
                ' every row as its 1-based position.
                dgviewitem.Rows(n).Cells(2).Value = dgviewitem.Rows.Count - 1


                dgviewitem.Rows(n).Cells(3).Value = cbocompany.Text.Trim
                dgviewitem.Rows(n).Cells(4).Value = cboitem.Text.Trim
                ' colQuantity holds units while colnos and colPcs keep the two factors. Because mr
                ' sums colQuantity, the stock checks compare units.
                dgviewitem.Rows(n).Cells("colQuantity").Value = Val(txtQty.Text) * Val(txtPcs.Text)
                dgviewitem.Rows(n).Cells(6).Value = txtrack.Text
                dgviewitem.Rows(n).Cells(7).Value = txtUP.Text
                dgviewitem.Rows(n).Cells(8).Value = txtTax.Text
                dgviewitem.Rows(n).Cells("colCGST").Value = txtcgst.Text.Trim
                dgviewitem.Rows(n).Cells("colSGST").Value = txtsgst.Text.Trim
                dgviewitem.Rows(n).Cells("colbcode").Value = cbobcode.Text.Trim
                dgviewitem.Rows(n).Cells("colventor").Value = txtventor.Text.Trim
                dgviewitem.Rows(n).Cells("colmrp").Value = txtmrp.Text.Trim
                dgviewitem.Rows(n).Cells("colPcs").Value = txtPcs.Text.Trim
                dgviewitem.Rows(n).Cells("colnos").Value = txtQty.Text.Trim
                dgviewitem.Rows(n).Cells("coldis").Value = disamt
                dgviewitem.Rows(n).Cells("colbarcode").Value = txtcode1.Text.Trim.ToUpper
                dgviewitem.Rows(n).Cells("colSubcategory").Value = cbosubcat.Text.Trim.ToUpper
                ' The free-quantity choice is copied to the row. Index 1 marks a free line, whose
                ' net value is zeroed and whose tax depends on IsAllowTaxOnFree.
                dgviewitem.Rows(n).Cells("colfreeqty").Value = cboFreeQty.Text.Trim
                dgviewitem.Rows(n).Cells("colExper").Value = Val(txtItemDutyTax.Text)
                ' Excise is UP × duty% × qty × pcs. Example: UP 200, 5%, qty 3, pcs 1 gives 30.00.
                dgviewitem.Rows(n).Cells("colEx").Value = Format(Val(txtUP.Text) * Val(txtItemDutyTax.Text) / 100 * Val(txtQty.Text) * Val(txtPcs.Text), IIf(DecNo = 2, "0.00", "0.0000"))
                dgviewitem.Rows(n).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                dgviewitem.Rows(n).Cells("colitemcode").Value = txtitemcode.Text.Trim
                dgviewitem.Rows(n).Cells("colbonus").Value = 0
                ' When boxes are printed, the box count is units divided by the item's equating
                ' unit (qty 2, pcs 6, unit 12 gives 1), unless chkuom supplies the box count
                ' directly. The unit name is then the item's punit; otherwise it is the quantity
                ' label.
                If box_in_print.ToUpper = "YES" Then
                    eq = fetch_uom(txtitemcode.Text, "equatingunit")
                    If chkuom.Checked = False Then
                        dgviewitem.Rows(n).Cells("colbox").Value = Val(txtQty.Text) * Val(txtPcs.Text) / eq
                    Else

                        dgviewitem.Rows(n).Cells("colbox").Value = Val(txtbox.Text)
                    End If
                    dgviewitem.Rows(n).Cells("coluom").Value = fetch_uom(txtitemcode.Text, "punit")
                Else
                    If chkuom.Checked = True Then
                        dgviewitem.Rows(n).Cells("colbox").Value = Val(txtbox.Text)
                    Else
                        dgviewitem.Rows(n).Cells("colbox").Value = Val(txtQty.Text)
                    End If
                    dgviewitem.Rows(n).Cells("coluom").Value = labelqty.Text
                End If
                ' The paid amount is cleared here and set again after the totals are rebuilt.
                txtPAmt.Text = 0

                dt = op.selecttype(fetch_company)
                ' In this scheme the discount is never subtracted from the taxable value; it only
                ' sits in coldis.
                If dtstate.Rows(0)(0) = "NO" Then
                    ' Index 0 treats UP as including tax and cess, which are divided out; the
                    ' other index treats UP as pre-tax.
                    If cboinex.SelectedIndex = 0 Then
                        Dim taxtotal As Double
                        ' In VB, adding a number to the rate text adds numerically, so this is
                        ' (100 + rate + cess) / 100. Example: rate 18 and cess 1 give 1.19.
                        taxtotal = (100 + Val(txtTax.Text.Trim + cess)) / 100
                        ' Dividing and multiplying by batchqty leaves UP / taxtotal unchanged.
                        dgviewitem.Rows(n).Cells("colUP").Value = Val(txtUP.Text.Trim) / taxtotal / batchqty * batchqty
                        If cboFreeQty.SelectedIndex = 0 Then
                            ' Example: UP 118, rate 18 (CGST 9, SGST 9), cess 0, qty 2, pcs 1.
                            ' taxtotal is 1.18, colUP 100, net value 200, tax 36, CGST and SGST 18
                            ' each, total 236.
                            dgviewitem.Rows(n).Cells("colNetVal").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal
                        Else
                            dgviewitem.Rows(n).Cells("colNetVal").Value = 0
                        End If
                        dgviewitem.Rows(n).Cells("colTaxP").Value = txtTax.Text.Trim
                        Dim NCess As Double = 0
                        ' Cess is the pre-tax unit price × units × cess% rounded to 3 places.
                        ' Example: UP 119, rate 18, cess 1, 2 units gives 100 × 2 × 1 / 100 = 2.
                        NCess = Math.Round(Val(txtUP.Text.Trim) / taxtotal / batchqty * batchqty * batchqty * Val(cess) / 100, 3)
                        dgviewitem.Rows(n).Cells("colcess").Value = NCess
                        ' Free lines carry tax only when IsAllowTaxOnFree allows it; their net
                        ' value is already 0.
                        If cboFreeQty.SelectedIndex = 1 Then
                            If IsAllowTaxOnFree() Then
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtTax.Text.Trim) / 100
                            Else
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = 0
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colTaxAmt").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtTax.Text.Trim) / 100
                        End If
                        ' CGST and SGST amounts exist only in split mode. Single-rate mode zeroes
                        ' them and the running CGST and SGST totals.
                        If txtTax.Visible = False Then
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtcgst.Text.Trim) / 100
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtsgst.Text.Trim) / 100
                                Else
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(n).Cells("colcgstamt").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtcgst.Text.Trim) / 100
                                dgviewitem.Rows(n).Cells("colsgstamt").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtsgst.Text.Trim) / 100
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                            dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                        End If

                        If cboFreeQty.SelectedIndex = 0 Then
                            ' The tax part and the net part both use batchqty (qty × pcs).
                            dgviewitem.Rows(n).Cells("colTotal").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtTax.Text.Trim) / 100 + Val(txtUP.Text.Trim) * batchqty / taxtotal + NCess
                        Else
                            ' A free line's total is just its tax plus cess.
                            dgviewitem.Rows(n).Cells("colTotal").Value = Val(txtUP.Text.Trim) * batchqty / taxtotal * Val(txtTax.Text.Trim) / 100 + NCess
                        End If
                        ' The running CGST and SGST totals add this row's amounts and round to 2
                        ' places when dt2 column 22 is "NO", else 3.
                        If txtTax.Visible = False Then
                            If dt2.Rows(0)(22) = "NO" Then
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 2)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 2)
                            Else
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 3)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 3)
                            End If
                        Else
                            txtcgstt.Text = 0
                            txtsgstt.Text = 0
                        End If
                        If dt2.Rows(0)(22) = "NO" Then
                            ' The running tax total adds the cell at index 10 of the new row.
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells(10).Value), 2)
                        Else
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells(10).Value), 3)
                        End If
                        ' itmdis is recomputed from every row after the branches, so this
                        ' increment is replaced there.
                        itmdis += Val(dgviewitem.Rows(n).Cells("coldis").Value)
                        txtGrandTotal.Clear()
                        If dt2.Rows(0)(22) = "NO" Then
                            ' Subtotal accumulates net value, and the grand total is subtotal plus
                            ' txtCess with no tax added. txtCess still holds the earlier rows'
                            ' cess here, because it is re-summed after the branches.
                            txtSubTotal.Text = Math.Round((Val(txtSubTotal.Text) + dgviewitem.Rows(n).Cells("colNetVal").Value), 2)
                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text), 2)
                        Else
                            txtSubTotal.Text = Math.Round((Val(txtSubTotal.Text) + dgviewitem.Rows(n).Cells("colNetVal").Value), 3)
                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text), 3), "0.000")
                        End If
                        ' grandtotal keeps the unrounded subtotal plus cess as a number, separate
                        ' from the formatted text box.
                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                        dgviewitem.Rows(n).Cells("coltax_type").Value = cboinex.Text.Trim
                        ' Taxable value is colUP × qty × pcs, rounded to DecNo places and shown
                        ' with 2 decimals when DecNo is 2, else 3.
                        dgviewitem.Rows(n).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(n).Cells("colUP").Value) * Val(Me.txtQty.Text) * Val(dgviewitem.Rows(n).Cells("colPcs").Value), DecNo), IIf(DecNo = 2, "0.00", "0.000"))
                        dgviewitem.Rows(n).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                    Else
                        Dim tot As Double
                        ' Exclusive pricing here uses gross units × UP with no discount. Example:
                        ' UP 100, 2 units, rate 18, cess 1 gives tot 200, cess 2 and tax 36.
                        tot = batchqty * Val(txtUP.Text)
                        cessamt = tot * cess / 100
                        If cboFreeQty.SelectedIndex = 0 Then
                            dgviewitem.Rows(n).Cells(9).Value = tot
                        Else
                            dgviewitem.Rows(n).Cells(9).Value = 0
                        End If
                        dgviewitem.Rows(n).Cells("colcess").Value = cessamt

                        Dim nettot As Double
                        Dim gd As Double
                        Dim tooo As Double
                        nettot = tot
                        tooo = nettot * Val(txtTax.Text) / 100
                        If cboFreeQty.SelectedIndex = 1 Then
                            If IsAllowTaxOnFree() Then
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = tooo
                            Else
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = 0
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colTaxAmt").Value = tooo
                        End If
                        If txtTax.Visible = False Then
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = nettot * Val(txtcgst.Text) / 100
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = nettot * Val(txtsgst.Text) / 100
                                Else
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(n).Cells("colcgstamt").Value = nettot * Val(txtcgst.Text) / 100
                                dgviewitem.Rows(n).Cells("colsgstamt").Value = nettot * Val(txtsgst.Text) / 100
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                            dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                        End If
                        If cboFreeQty.SelectedIndex = 0 Then
                            ' The row total in cell 11 adds cells 10 and 9 and the cess. Free
                            ' lines leave out cell 9, which was set to 0 for them.
                            dgviewitem.Rows(n).Cells(11).Value = Val(dgviewitem.Rows(n).Cells(10).Value) + Val(dgviewitem.Rows(n).Cells(9).Value) + Val(dgviewitem.Rows(n).Cells("colcess").Value)
                            ' gd is what the subtotal receives: the gross value, or 0 on a free
                            ' line.
                            gd = nettot
                        Else
                            dgviewitem.Rows(n).Cells(11).Value = Val(dgviewitem.Rows(n).Cells(10).Value) + Val(dgviewitem.Rows(n).Cells("colcess").Value)
                            gd = 0
                        End If
                        If txtTax.Visible = False Then
                            If dt2.Rows(0)(22) = "NO" Then
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 2)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 2)
                            Else
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 3)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 3)
                            End If
                        Else
                            txtcgstt.Text = 0
                            txtsgstt.Text = 0
                        End If
                        If dt2.Rows(0)(22) = "NO" Then
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells(10).Value), 2)
                        Else
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells(10).Value), 3)
                        End If
                        txtGrandTotal.Clear()
                        If dt2.Rows(0)(22) = "NO" Then
                            txtSubTotal.Text = Math.Round((Val(txtSubTotal.Text) + gd), 2)
                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text), 2)
                        Else
                            txtSubTotal.Text = Math.Round((Val(txtSubTotal.Text) + gd), 3)
                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text), 3), "0.000")
                        End If
                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                        dgviewitem.Rows(n).Cells("coltax_type").Value = cboinex.Text.Trim
                        dgviewitem.Rows(n).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(n).Cells("colUP").Value) * Val(Me.txtQty.Text) * Val(dgviewitem.Rows(n).Cells("colPcs").Value), DecNo), IIf(DecNo = 2, "0.00", "0.000"))
                    End If
                Else
                    ' The second scheme with inclusive pricing. free is 1 + rate/100 without cess,
                    ' so cp is UP before tax.
                    If cboinex.SelectedIndex = 0 Then
                        Dim tot As Double, free As Double
                        batchqty = Val(txtQty.Text.Trim) * Val(txtPcs.Text.Trim)
                        free = (100 + Val(txtTax.Text.Trim)) / 100
                        Dim cp As Double
                        cp = Val(txtUP.Text.Trim) / free
                        Dim cesspp As Double
                        ' With chkkfc, cess on the pre-tax price is added into txtUP itself, so
                        ' every later figure uses the raised price. Example: UP 118, rate 18, cess
                        ' 1 gives cp 100, cesspp 1, UP 119.
                        If chkkfc.Checked = True Then
                            cesspp = cp * cess / 100
                            txtUP.Text = Val(txtUP.Text.Trim) + cesspp
                        Else
                            cesspp = 0
                            txtUP.Text = Val(txtUP.Text.Trim) + cesspp
                        End If
                        Dim nettgst As Double
                        nettgst = Val(txtUP.Text.Trim) * batchqty
                        Dim dis As Double
                        If chkdis.Checked = False Then
                            ' A percentage discount here is taken on the possibly raised UP ×
                            ' units; a checked box makes it a flat amount.
                            dis = Val(txtUP.Text) * Val(txtItemdis.Text) * batchqty / 100
                        Else
                            dis = CDbl(txtItemdis.Text)
                        End If
                        Dim nettotal As Double
                        nettotal = nettgst - dis
                        Dim taxtotal As Double

                        taxtotal = (100 + Val(txtTax.Text.Trim + cess)) / 100
                        Dim pp As Double
                        ' pp is the per-unit taxable price after discount. Example: UP 118, rate
                        ' 18, no cess, 1 unit, 10% discount gives dis 11.8, nettotal 106.2, pp 90.
                        pp = Val(nettotal) / taxtotal / batchqty
                        dgviewitem.Rows(n).Cells("colUP").Value = pp
                        Dim NCess As Double = 0
                        NCess = Math.Round(pp * batchqty * Val(cess) / 100, 3)
                        dgviewitem.Rows(n).Cells("colcess").Value = NCess
                        dgviewitem.Rows(n).Cells("colUP").Value = pp
                        If cboFreeQty.SelectedIndex = 1 Then
                            If IsAllowTaxOnFree() Then
                                ' upfree holds this line's tax amount, rounded to 3 places, or 0
                                ' for a free line without tax-on-free.
                                upfree = Math.Round((Val(pp)) * Val(batchqty) * Val(txtTax.Text.Trim) / 100, 3)
                            Else
                                upfree = 0
                            End If
                        Else
                            upfree = Math.Round((Val(pp)) * Val(batchqty) * Val(txtTax.Text.Trim) / 100, 3)
                        End If
                        ' upwithtax is pp × units, the taxable value; it goes into colTaxable.
                        Dim upwithtax As Double = Val(pp) * Val(batchqty)
                        If cboFreeQty.SelectedIndex = 1 Then
                            If IsAllowTaxOnFree() Then
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = Math.Round((Val(pp)) * Val(batchqty) * Val(txtTax.Text.Trim) / 100, 3)
                            Else
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = 0
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colTaxAmt").Value = Math.Round((Val(pp)) * Val(batchqty) * Val(txtTax.Text.Trim) / 100, 3)
                        End If
                        dgviewitem.Rows(n).Cells("colTaxable").Value = Format(Math.Round(upwithtax, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        If cboFreeQty.SelectedIndex = 0 Then
                            ' Net value adds the discount back onto the taxable value. In the
                            ' example above that is 90 + 11.8 = 101.8.
                            dgviewitem.Rows(n).Cells("colNetVal").Value = upwithtax + dis
                        Else
                            dgviewitem.Rows(n).Cells("colNetVal").Value = 0
                        End If
                        dgviewitem.Rows(n).Cells("colTaxP").Value = txtTax.Text.Trim
                        Dim p_price As Double
                        ' The purchase-side price is read from s_price when TrnType is "R",
                        ' otherwise from w_s_price.
                        If TrnType = "R" Then
                            p_price = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                        Else
                            p_price = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                        End If
                        If txtTax.Visible = False Then
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = Math.Round((Val(pp)) * Val(batchqty) * Val(txtcgst.Text.Trim) / 100, 3)
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = Math.Round((Val(pp)) * Val(batchqty) * Val(txtsgst.Text.Trim) / 100, 3)
                                Else
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(n).Cells("colcgstamt").Value = Math.Round((Val(pp)) * Val(batchqty) * Val(txtcgst.Text.Trim) / 100, 3)
                                dgviewitem.Rows(n).Cells("colsgstamt").Value = Math.Round((Val(pp)) * Val(batchqty) * Val(txtsgst.Text.Trim) / 100, 3)
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                            dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                        End If
                        If cboFreeQty.SelectedIndex = 0 Then
                            ' Row total is taxable value + tax + cess (90 + 16.2 + 0 = 106.2 in
                            ' the example). Free lines get 0 in this branch.
                            dgviewitem.Rows(n).Cells("colTotal").Value = upwithtax + upfree + NCess
                        Else
                            dgviewitem.Rows(n).Cells("colTotal").Value = 0
                        End If
                        If txtTax.Visible = False Then
                            ' This branch reads the 2-or-3-place rounding flag from the reloaded
                            ' dt rather than dt2.
                            If dt.Rows(0)(22) = "NO" Then
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 2)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 2)
                            Else
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 3)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 3)
                            End If
                        Else
                            txtcgstt.Text = 0
                            txtsgstt.Text = 0
                        End If
                        If dt.Rows(0)(22) = "NO" Then
                            ' The running tax total adds colTaxAmt by name in this branch.
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells("colTaxAmt").Value), 2)
                        Else
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells("colTaxAmt").Value), 3)
                        End If
                        ' Unlike the other branches, the grand total here also adds the running
                        ' tax. In 3-place mode it is shown with four decimals, while grandtotal
                        ' still excludes tax.
                        txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(n).Cells("colNetVal").Value, IIf(DecNo = 2, "0.00", "0.0000"))
                        txtGrandTotal.Text = 0
                        If dt.Rows(0)(22) = "NO" Then
                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text), 2)
                        Else
                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text), 3), "0.0000")
                        End If
                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)

                        dgviewitem.Rows(n).Cells("coltax_type").Value = cboinex.Text.Trim
                        dgviewitem.Rows(n).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                    Else

                        Dim dss As Double
                        If chkdis.Checked = False Then
                            ' The second scheme with exclusive pricing. The discount is a
                            ' percentage of UP × units or a flat amount.
                            dss = Val(txtUP.Text) * Val(txtItemdis.Text) * batchqty / 100
                        Else
                            dss = CDbl(txtItemdis.Text)
                        End If
                        Dim tot As Double
                        ' Multiplying the text by batchqty converts it to a number; tot is the
                        ' discounted taxable value. Example: UP 100, 2 units, 10% gives 200 − 20 =
                        ' 180.
                        tot = Val(txtUP.Text.Trim * batchqty) - dss
                        Dim basic_tax As Double
                        basic_tax = tot * cess / 100
                        dgviewitem.Rows(n).Cells("colcess").Value = basic_tax
                        Dim valu_tax As Double
                        ' Tax is on the discounted value: 180 at 18% gives 32.4, and cess at 1%
                        ' gives 1.8.
                        valu_tax = Math.Round(Val(tot) * Val(txtTax.Text.Trim) / 100, 3)
                        Dim valp As Double = tot + valu_tax + dss
                        Dim gross As Double
                        ' Gross, undiscounted value (200 in the example) is what goes into cell 9
                        ' and the subtotal.
                        gross = batchqty * Val(txtUP.Text)
                        If cboFreeQty.SelectedIndex = 0 Then
                            dgviewitem.Rows(n).Cells(9).Value = gross
                        Else
                            dgviewitem.Rows(n).Cells(9).Value = 0
                        End If
                        Dim nettot As Double
                        Dim gd As Double
                        Dim tooo As Double
                        nettot = gross
                        tooo = nettot * Val(txtTax.Text) / 100
                        If cboFreeQty.SelectedIndex = 1 Then
                            If IsAllowTaxOnFree() Then
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = valu_tax
                            Else
                                dgviewitem.Rows(n).Cells("colTaxAmt").Value = 0
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colTaxAmt").Value = valu_tax
                        End If

                        If txtTax.Visible = False Then
                            If cboFreeQty.SelectedIndex = 1 Then
                                If IsAllowTaxOnFree() Then
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = tot * Val(txtcgst.Text) / 100
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = tot * Val(txtsgst.Text) / 100
                                Else
                                    dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                                    dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                                End If
                            Else
                                dgviewitem.Rows(n).Cells("colcgstamt").Value = tot * Val(txtcgst.Text) / 100
                                dgviewitem.Rows(n).Cells("colsgstamt").Value = tot * Val(txtsgst.Text) / 100
                            End If
                        Else
                            dgviewitem.Rows(n).Cells("colcgstamt").Value = 0
                            dgviewitem.Rows(n).Cells("colsgstamt").Value = 0
                        End If

                        If cboFreeQty.SelectedIndex = 0 Then
                            ' Cell 11 adds cell 10, the gross value and the cess. A free line
                            ' drops the gross part and adds 0 to the subtotal.
                            dgviewitem.Rows(n).Cells(11).Value = Val(dgviewitem.Rows(n).Cells(10).Value) + Val(dgviewitem.Rows(n).Cells(9).Value) + basic_tax
                            gd = nettot
                        Else
                            dgviewitem.Rows(n).Cells(11).Value = Val(dgviewitem.Rows(n).Cells(10).Value) + basic_tax
                            gd = 0
                        End If

                        If txtTax.Visible = False Then
                            If dt2.Rows(0)(22) = "NO" Then
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 2)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 2)
                            Else
                                txtcgstt.Text = Math.Round((Val(txtcgstt.Text) + dgviewitem.Rows(n).Cells("colcgstamt").Value), 3)
                                txtsgstt.Text = Math.Round((Val(txtsgstt.Text) + dgviewitem.Rows(n).Cells("colsgstamt").Value), 3)
                            End If
                        Else
                            txtcgstt.Text = 0
                            txtsgstt.Text = 0
                        End If
                        If dt2.Rows(0)(22) = "NO" Then
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells(10).Value), 2)
                        Else
                            txtTotaltax.Text = Math.Round((Val(txtTotaltax.Text) + dgviewitem.Rows(n).Cells(10).Value), 3)
                        End If
                        txtGrandTotal.Clear()
                        If dt2.Rows(0)(22) = "NO" Then
                            txtSubTotal.Text = Math.Round((Val(txtSubTotal.Text) + gd), 2)
                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text), 2)
                        Else
                            txtSubTotal.Text = Math.Round((Val(txtSubTotal.Text) + gd), 3)
                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text), 3), "0.000")
                        End If
                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                        dgviewitem.Rows(n).Cells("coltax_type").Value = cboinex.Text.Trim

                        ' Taxable value here is the discounted tot, rounded to DecNo places.
                        dgviewitem.Rows(n).Cells("colTaxable").Value = Format(Math.Round(tot, DecNo), IIf(DecNo = 2, "0.00", "0.000"))
                    End If
                End If
                ' Totals are refreshed once with this row included, before the per-row re-summing
                ' below.
                total_change()

                ' Only the two exact spellings of petty sales combined with rb1 set the paid
                ' amount to the grand total. Otherwise paid and cash received are cleared.
                If (txtTo.Text = "Petty Sales" Or txtTo.Text = "PETTY SALES") And rb1.Checked = True Then
                    txtPAmt.Text = Val(txtGrandTotal.Text.Trim)
                Else
                    txtPAmt.Text = 0
                    txtCashreceived.Text = 0
                End If
                If txtcode1.Visible = True Then
                    txtcode1.Clear()
                    txtcode1.Focus()
                Else
                    If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                End If
                ' Discount, excise and cess totals are rebuilt from every row, so the footer
                ' reflects the whole grid and not just increments. The serial numbers are
                ' rewritten as 1-based positions.
                txtdis.Text = 0
                itmdis = 0
                txtDisPer.Text = 0
                txtTotExDuty.Text = 0
                txtCess.Text = 0

                For i = 0 To dgviewitem.Rows.Count - 1
                    dgviewitem.Rows(i).Cells(2).Value = i + 1
                    itmdis += Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    txtdis.Text = Val(txtdis.Text) + Val(dgviewitem.Rows(i).Cells("coldis").Value)
                    txtTotExDuty.Text = Val(txtTotExDuty.Text) + Val(dgviewitem.Rows(i).Cells("colEx").Value)

                    txtCess.Text = Format(Val(txtCess.Text) + Val(dgviewitem.Rows(i).Cells("colcess").Value), IIf(DecNo = 2, "0.00", "0.000"))
                Next
                ' Called again so the footer picks up the re-summed cess and discount.
                total_change()
                ' The entry fields reset for the next item: pieces back to 1, discount and duty to
                ' 0. Company and item selections are left as they were.
                Me.txtQty.Clear()
                txtrack.Clear()
                txtUP.Clear()
                txtTax.Clear()
                txtventor.Clear()


                txtItemdis.Text = 0
                txtPcs.Text = 1
                txtItemDutyTax.Text = 0
                txtBatterySlNo.Clear()
            End If
        End If

        ' This tail also runs after validation messages that did not exit. A case-insensitive
        ' petty-sales customer gets the grand total as a read-only paid amount; any other customer
        ' can edit it.
        total_change()
        If txtTo.Text.Trim.ToUpper = UCase("Petty Sales") Then
            txtPAmt.Text = txtGrandTotal.Text
            txtPAmt.ReadOnly = True
        Else
            txtPAmt.Enabled = True
            txtPAmt.ReadOnly = False
        End If
        ComboBoxEx1.Focus()
        ' The box count resets to 0, so a chkuom entry does not carry over to the next line.
        txtbox.Text = 0
    End Sub

End Class

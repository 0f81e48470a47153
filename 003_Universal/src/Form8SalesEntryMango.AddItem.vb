' Adds one line to a sales invoice. It checks the entered item, checks rack and stock, writes a
' priced row into dgviewitem and updates the invoice totals. Settings rows re-read through
' op.selecttype(com.fetch_company()) steer each path by column. Column 7 governs duplicate lines,
' column 19 picks one of two row-building branches, columns 21 and 22 pick the rounding, column 29
' allows batch rollover, and named columns give cess rates and billing mode. Inside each branch,
' cboinex (tax included or excluded in txtUP) and DiscountSal (discount taken before tax or not)
' choose one of four pricing variants. Form-level values such as SoftType, tmr, neg, DecNo,
' totbonus, currentbonus and grandtotal are shared with the rest of the form. Once a batch code is
' present, every path that does not exit early finishes by rebuilding all totals from the grid
' rows, except the column-19 branch.
Imports MySql.Data.MySqlClient
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click either ends at the first failed check, showing a message and focusing the
    ''' offending control, or prices and adds a single row. When batch rollover is enabled, the
    ''' handler moves cbobcode to the next batch and calls itself. One click can therefore pass
    ''' through several batches before a row is written.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim gg As Double
        Dim cess As Double
        ' Adding is refused while btnSave is disabled. The duplicate-invoice check further down
        ' disables it, so after that message further clicks do nothing in this handler.
        If btnSave.Enabled = False Then Exit Sub

        ' When the serial-number box is shown, discount and excise duty are forced to 0 before any
        ' check. Serialised lines therefore never carry either value into the row.
        If txtBatterySlNo.Visible = True Then
            txtItemdis.Text = 0
            txtItemDutyTax.Text = 0
        End If
        cess = 0
        ' The grid keeps its placeholder new row while lines are being added, and later code
        ' relies on it. Row scans stop at Rows.Count - 2 to skip it, and NewRowIndex names the
        ' slot an added row takes. The totals rebuild at the end switches it off again before
        ' scanning every row.
        dgviewitem.AllowUserToAddRows = True
        btnSave.Enabled = True
        Dim disvrs As New DataTable
        ' disvrs holds the company settings row. Its columns 21 and 22 later choose two or three
        ' decimal places for the running totals, and it is fetched again before each pricing
        ' block.
        disvrs = op.selecttype(com.fetch_company())
        Dim statz As String
        statz = ""
        ' The company's state is kept in statz and later compared, case-insensitively, with
        ' cmbstate. A sale whose customer state differs from statz gets no cess.
        statz = fetchcompanystate()
        ' The MRP is looked up from company, item, batch and item code before any check. It is
        ' later copied into the new row's colmrp cell.
        txtmrp.Text = fetchmrp(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtitemcode.Text.Trim)

        ' BATTERY mode needs a serial number, a quantity of exactly 1, a serial that isSlNoExist
        ' does not report as sold, and a serial not already in the grid for the same company, item
        ' and sub-category. Each failure resets or clears the field and ends the click.
        If SoftType = "BATTERY" Then
            If txtBatterySlNo.Text.Trim = "" Then
                MsgBox("Please Enter The SlNo.", MsgBoxStyle.Information)
                txtBatterySlNo.Focus()
                Exit Sub
            End If
            ' A quantity above 1 is reset to 1 and the click ends. The user must press Add again
            ' to continue with the corrected value.
            If Val(txtQty.Text) > 1 Then
                MsgBox("Quantity must be 1", MsgBoxStyle.Information)
                txtQty.Text = 1
                Exit Sub
            End If
            ' Every key is trimmed and upper-cased before the lookup, the same form in which
            ' batch, sub-category and serial are written into grid cells.
            If isSlNoExist(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtBatterySlNo.Text.Trim.ToUpper, txtitemcode.Text.Trim) = True Then
                MsgBox("Battery with this serial number already sold", MsgBoxStyle.Information)
                txtBatterySlNo.Clear()
                txtBatterySlNo.Focus()
                Exit Sub
            End If
            ' The scan includes the placeholder row. Its cells are empty, so they cannot match the
            ' non-empty serial required above.
            For V = 0 To dgviewitem.Rows.Count - 1
                If cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(V).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(V).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(V).Cells("colsubcategory").Value And txtBatterySlNo.Text.Trim.ToUpper = dgviewitem.Rows(V).Cells("colBatterySlNo").Value Then
                    MsgBox("Battery With This Serial Number Already Entered", MsgBoxStyle.Information)
                    txtBatterySlNo.Clear()
                    Exit Sub
                End If
            Next

        ElseIf SoftType = "COMPUTER" Then
            ' In COMPUTER mode the serial is optional. Only when one is typed do the quantity-of-1
            ' rule and the already-sold lookup apply.
            If txtBatterySlNo.Text.Trim <> "" And Val(txtQty.Text) > 1 Then
                MsgBox("Quantity must be 1", MsgBoxStyle.Information)
                txtQty.Text = 1
                Exit Sub
            End If
            If txtBatterySlNo.Text.Trim <> "" Then
                If isSlNoExist(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, txtBatterySlNo.Text.Trim.ToUpper, txtitemcode.Text.Trim) = True Then
                    MsgBox("Item with this serial number already sold", MsgBoxStyle.Information)
                    txtBatterySlNo.Clear()
                    txtBatterySlNo.Focus()
                    Exit Sub
                End If
            End If
            ' Each existing row faces two duplicate rules. When settings column 7 is "NO", the
            ' same company, item, sub-category and batch may appear only once. Separately, a typed
            ' serial may appear only once per company, item and sub-category.
            For j = 0 To dgviewitem.Rows.Count - 1
                Dim economictablez As New DataTable
                ' The settings table is re-read on every pass of this loop. Only column 7 of its
                ' first row is used here.
                economictablez = op.selecttype(com.fetch_company())
                If economictablez.Rows(0).Item(7).ToString = "NO" Then
                    If cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colsubcategory").Value And cbobcode.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colbcode").Value Then
                        MsgBox("Item Already Entered", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
                ' The serial rule is skipped when no serial is typed, so untracked lines of the
                ' same item can repeat when column 7 allows it.
                If txtBatterySlNo.Text.Trim <> "" Then
                    If cbocompany.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colItem").Value And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colsubcategory").Value And txtBatterySlNo.Text.Trim.ToUpper = dgviewitem.Rows(j).Cells("colBatterySlNo").Value Then
                        MsgBox("Item With This Serial Number Already Entered", MsgBoxStyle.Information)
                        txtBatterySlNo.Clear()
                        Exit Sub
                    End If
                End If
            Next

        End If
        ' A blank, non-numeric or negative discount is replaced by 0 here rather than rejected.
        If txtItemdis.Text = "" Or Not IsNumeric(txtItemdis.Text.Trim) Or Val(txtItemdis.Text.Trim) < 0 Then
            txtItemdis.Text = 0
        End If

        ' The checks that follow form a nested chain: company, quantity present and numeric, unit
        ' price, CGST, SGST, discount, quantity above zero, then batch code. The first failure
        ' shows a message and focuses its control, and none of the later work in this handler
        ' runs.
        If cbocompany.Text = "" Then
            MsgBox("Please Select a company ", MsgBoxStyle.Information, "Company")
            cbocompany.Focus()
        Else
            If txtQty.Text = "" Then
                MsgBox("please enter quantity ", MsgBoxStyle.Information, "Quantity")
                txtQty.Focus()
            Else
                If Not IsNumeric(txtQty.Text) Then
                    MsgBox("please enter quantity in numbers", MsgBoxStyle.Information, "Quantity")
                    txtQty.Clear()
                    txtQty.Focus()
                Else
                    ' The unit price only has to be numeric. A price of 0 passes and produces a
                    ' row whose amounts are all zero.
                    If txtUP.Text = "" Or Not IsNumeric(txtUP.Text.Trim) Then
                        MsgBox("please enter Unit Price", MsgBoxStyle.Information, "Choose Item")
                        txtUP.Clear()
                        txtUP.Focus()
                    Else

                        ' CGST and SGST must be numeric and not negative, and zero is allowed.
                        ' Both are zero when a single rate is typed into txtTax instead, because
                        ' they are cleared further down in that layout.
                        If txtcgst.Text = "" Or Not IsNumeric(txtcgst.Text) Or Val(txtcgst.Text.Trim) < 0 Then
                            MsgBox("Please enter item's CGST!", MsgBoxStyle.Information, "CGST")
                            txtcgst.Clear()
                            txtcgst.Focus()
                        ElseIf txtsgst.Text = "" Or Not IsNumeric(txtsgst.Text) Or Val(txtsgst.Text.Trim) < 0 Then
                            MsgBox("Please enter item's SGST!", MsgBoxStyle.Information, "SGST")
                            txtsgst.Clear()
                            txtsgst.Focus()
                        ElseIf txtItemdis.Text = "" Or Not IsNumeric(txtItemdis.Text.Trim) Or Val(txtItemdis.Text.Trim) < 0 Then
                            MsgBox("Please enter item discount")
                            txtItemdis.Clear()
                            txtItemdis.Focus()
                        Else
                            ' The text is converted to a number for this comparison. IsNumeric has
                            ' already passed, so only a quantity of 0 or below is caught here.
                            If (txtQty.Text) <= 0 Then
                                MsgBox("Quantity not entered", MsgBoxStyle.Information, "Invalid")
                                txtQty.Clear()
                                txtQty.Focus()
                            Else
                                ' With no batch code the click stops after the message. When cb1
                                ' is ticked it also asks for a form type if none of the three
                                ' options is selected. The totals rebuild below is not reached on
                                ' this path.
                                If cbobcode.Text.Trim = "" Then
                                    MsgBox("batchcode not entered", MsgBoxStyle.Information, "Invalid")
                                    cbobcode.Focus()
                                    If cb1.Checked = False Then

                                    Else
                                        If rbopt1.Checked = False And rbopt2.Checked = False And rbopt3.Checked = False Then
                                            MsgBox("Please select a form type!", MsgBoxStyle.Information, "Form type")
                                        Else

                                        End If
                                    End If
                                Else
                                    ' Excise duty is checked only while its box is enabled. An
                                    ' invalid value is reset to 0, nothing is added, and control
                                    ' drops straight to the totals rebuild at the end of the
                                    ' handler.
                                    If txtItemDutyTax.Enabled = True And Not IsNumeric(txtItemDutyTax.Text) Then
                                        MsgBox("Enter a valid ex.duty%", MsgBoxStyle.Information, "Invalid")
                                        txtItemDutyTax.Text = 0
                                        txtItemDutyTax.Focus()
                                    Else
                                        ' A result of 1 from op.invoicecheck for the upper-cased
                                        ' invoice number blocks the add unless INVFLAG is 0.
                                        ' Blocking also disables btnSave, which the first guard in
                                        ' this handler then uses to refuse further clicks.
                                        If op.invoicecheck(txtInvoiceNo.Text.Trim.ToUpper) = 1 Then
                                            If INVFLAG = 0 Then

                                            Else
                                                MsgBox("This invoice no already exist")
                                                btnSave.Enabled = False
                                                btnClear.Focus()
                                                Exit Sub
                                            End If
                                        End If

                                        ' Two tax layouts are supported. With txtTax hidden, the
                                        ' rate is the sum of CGST and SGST, so 9 and 9 give 18.
                                        ' With txtTax shown, CGST and SGST are zeroed and txtTax
                                        ' carries the single rate.
                                        If txtTax.Visible = False Then
                                            txtTax.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
                                        Else
                                            txtcgst.Text = 0
                                            txtsgst.Text = 0
                                        End If



                                        ' The cess rate is read from the settings column named
                                        ' after the tax slab: 0, 5, 12, 18, or 28 only when
                                        ' CHKBCESS is ticked. Any other rate, such as 3, gets no
                                        ' cess. The comparison is numeric, so "18" and "18.0" both
                                        ' select cess18.
                                        Dim cessto As Double = 0
                                        Dim cesstable As New DataTable
                                        cesstable = op.selecttype(com.fetch_company())
                                        If txtTax.Text = 0 Then
                                            cessto = cesstable.Rows(0).Item("cess0")
                                        ElseIf txtTax.Text = 5 Then
                                            cessto = cesstable.Rows(0).Item("cess5")
                                        ElseIf txtTax.Text = 12 Then
                                            cessto = cesstable.Rows(0).Item("cess12")
                                        ElseIf txtTax.Text = 18 Then
                                            cessto = cesstable.Rows(0).Item("cess18")
                                        ElseIf txtTax.Text = 28 And CHKBCESS.Checked = True Then
                                            cessto = cesstable.Rows(0).Item("cess28")
                                        Else
                                            cessto = 0
                                        End If

                                        ' Cess is then cancelled for a customer state different
                                        ' from the company state, and for the COMPOUND billing
                                        ' mode, whatever the slab lookup produced.
                                        If (statz.ToUpper <> cmbstate.Text.Trim.ToUpper) Then cessto = 0
                                        If (cesstable.Rows(0).Item("billing_mode") = "COMPOUND") Then cessto = 0

                                        ' The chosen state index is stored in the form-level
                                        ' cur_state before any row is built.
                                        cur_state = cmbstate.SelectedIndex
                                        Dim qtyno As Double
                                        Dim rackpcheck As Double
                                        Dim maxqty As Double
                                        ' qtyno is quantity times pieces; for example, 3 in txtQty
                                        ' and 12 in txtPcs give 36. The stock test, the bonus cap
                                        ' and most price lines use this product rather than txtQty
                                        ' alone.
                                        qtyno = Val(txtQty.Text.Trim) * Val(txtPcs.Text.Trim)
                                        ' Both print buttons are disabled as soon as a line passes
                                        ' validation, before any row is added.
                                        BtnPrint.Enabled = False
                                        btndPrint.Enabled = False

                                        ' With cb1 unchecked, this branch only verifies rack and
                                        ' stock. It adds no grid row and then falls through to the
                                        ' totals rebuild at the end. Every row-adding path sits
                                        ' under the Else.
                                        If cb1.Checked = False Then

recounter:
                                            ' A result of 0 from pe.rackexistsnew is treated as
                                            ' the item not being on the entered rack.
                                            rackpcheck = pe.rackexistsnew(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                            If rackpcheck = 0 Then
                                                ' For a line coming from an order, the user is asked
                                                ' for another rack and the lookup repeats through
                                                ' the recounter label until one matches. An empty
                                                ' reply ends the click. For any other line a message
                                                ' ends it.
                                                If txtrf.Text = "from order" Then
                                                    Dim rackk As String
                                                    rackk = InputBox("There is no such item in this rack, Enter rack no:", "")
                                                    If rackk = "" Then Exit Sub
                                                    txtrack.Text = rackk
                                                    GoTo recounter
                                                Else
                                                    MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                                                    txtrack.Focus()
                                                    Exit Sub
                                                End If

                                            Else

                                            End If

                                            Try
                                                ' maxqty comes from op.getmaximumqty for the same
                                                ' keys plus the rack, and is compared with qtyno.
                                                maxqty = op.getmaximumqty(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                                If IsDBNull(maxqty) Then
                                                    Return
                                                End If

                                                ' When stock is short, txtQty becomes maxqty and
                                                ' txtPcs becomes 1, so pressing Add again asks for
                                                ' exactly what is available. For example, stock of
                                                ' 20 against 3 × 12 = 36 sets quantity 20 and pieces
                                                ' 1.
                                                If maxqty < qtyno Then
                                                    MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                                                    txtQty.Text = maxqty
                                                    txtPcs.Text = 1
                                                    ' Focus returns to Add when some stock remains.
                                                    ' Otherwise it moves to the barcode box, the combo
                                                    ' or the company list, so a different item can be
                                                    ' chosen.
                                                    If maxqty > 0 Then
                                                        btnAdd.Focus()
                                                    Else

                                                        If txtcode.Visible = True Then
                                                            txtcode.Clear()
                                                            txtcode.Focus()
                                                        Else
                                                            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                                        End If
                                                    End If
                                                    Exit Sub
                                                End If

                                            Catch ex As System.ArgumentOutOfRangeException
                                                Return
                                            End Try
                                        Else

                                            ' These locals hold the intermediate amounts of the
                                            ' pricing variants below. Each variant uses only some
                                            ' of them, and none keeps a value between clicks.
                                            Dim ctgb As Double = 0
                                            Dim freee As Double
                                            Dim dd As Boolean
                                            Dim tax As Double
                                            Dim subtot_tax As Double
                                            Dim tr, ctr, ctr_s, trcess, trr, gge, amt_up, disc, untot, up As Double
                                            Dim wp, wop As Double
                                            Dim nvalue, tempqty, gug, net_valz, smvm, taxamt, net_val As Double
                                            Dim cesstablex As New DataTable
                                            cesstablex = op.selecttype(com.fetch_company())

                                            ' The result of pe.rackexistsduplicate blocks the add
                                            ' only when tmr is "NO". With tmr "YES" a missing rack
                                            ' match does not stop the line.
                                            rackpcheck = pe.rackexistsduplicate(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                            If tmr.ToUpper = "NO" Then
                                                If rackpcheck = 0 Then
                                                    MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                                                    txtrack.Focus()
                                                    Exit Sub
                                                End If
                                            End If

                                            ' The stock ceiling depends on tmr and neg. tmr "NO"
                                            ' uses the rack-specific count. tmr "YES" with neg
                                            ' "YES" sets the ceiling to the requested qtyno, so
                                            ' the shortage test below passes. tmr "YES" with neg
                                            ' "NO" uses the _tmr count.
                                            If tmr.ToUpper = "NO" Then
                                                maxqty = op.getmaximumqtyduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                            Else
                                                If neg.ToUpper = "YES" Then
                                                    maxqty = Val(txtPcs.Text) * Val(txtQty.Text)
                                                Else
                                                    maxqty = op.getmaximumqtyduplicate_tmr(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                                                End If

                                            End If

                                            If IsDBNull(maxqty) Then
                                                Return
                                            End If

                                            ' freee collects quantities already in the grid that
                                            ' draw on the same stock. The shortage test then
                                            ' compares qtyno + freee with maxqty instead of qtyno
                                            ' alone.
                                            freee = 0
                                            ' A row whose company, item or rack cell is empty raises
                                            ' NullReferenceException when it is turned into text.
                                            ' The Catch then ends the scan silently: freee keeps
                                            ' what was summed so far and the add carries on.
                                            Try

                                                ' totbonus is a form-level sum rebuilt on each click
                                                ' from the colbonus cells of the rows already
                                                ' entered, and only while chkbonus is ticked.
                                                totbonus = 0
                                                ' The loop stops at Rows.Count - 2 so that the
                                                ' placeholder row kept by AllowUserToAddRows is
                                                ' never read.
                                                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                                                    If chkbonus.Checked = True Then
                                                        totbonus = totbonus + Val(dgviewitem.Rows(i).Cells("colbonus").Value)
                                                    End If
                                                    ' Rows count towards freee only outside BATTERY
                                                    ' mode. With tmr "YES" and neg "NO", every row's
                                                    ' colQuantity is added. With neg not "NO", freee is
                                                    ' held at 0. With tmr "NO", only rows matching
                                                    ' company, item, rack, batch and sub-category are
                                                    ' added.
                                                    If SoftType <> "BATTERY" Then
                                                        If tmr.ToUpper = "YES" Then
                                                            If neg.ToUpper = "NO" Then
                                                                freee = freee + dgviewitem.Rows(i).Cells("colQuantity").Value
                                                            Else
                                                                freee = 0
                                                            End If
                                                        Else
                                                            ' Columns 2, 3 and 5 are read by position; they hold
                                                            ' the company, item and rack written when a row is
                                                            ' added. colQuantity is summed as stored, which is
                                                            ' txtQty in the column-19 branch and qtyno in the
                                                            ' other branch.
                                                            If (cbocompany.Text.Trim = dgviewitem.Rows(i).Cells(2).Value.ToString.Trim And cboitem.Text.Trim = dgviewitem.Rows(i).Cells(3).Value.ToString.Trim And txtrack.Text.Trim = dgviewitem.Rows(i).Cells(5).Value.ToString.Trim And cbobcode.Text.ToUpper.Trim = Convert.ToString(dgviewitem.Rows(i).Cells("colbcode").Value).ToUpper.Trim And cbosubcat.Text.Trim.ToUpper = dgviewitem.Rows(i).Cells("colsubcategory").Value) Then
                                                                freee = freee + dgviewitem.Rows(i).Cells("colQuantity").Value
                                                                ' A match while settings column 7 is "NO" counts as
                                                                ' a forbidden duplicate. Focus returns to the item
                                                                ' picker and the click ends.
                                                                If cesstable.Rows(0).Item(7).ToString = "NO" Then
                                                                    MsgBox("Item Already Entered")
                                                                    If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                                                    Exit Sub
                                                                End If
                                                            End If
                                                        End If

                                                    Else

                                                    End If

                                                Next
                                            Catch ex As NullReferenceException

                                            End Try


                                            ' Lines billed against bonus are capped by
                                            ' currentbonus. For example, a balance of 1000 with
                                            ' 700 already used and a new line of 2 × 200 gives
                                            ' 1100, so the add is refused and 300 is reported as
                                            ' remaining.
                                            If chkbonus.Checked = True Then
                                                If (totbonus + (qtyno * Val(txtUP.Text))) > currentbonus Then
                                                    MsgBox("Bonus amount exceed,your balance Bonus is " & Val(currentbonus - totbonus))
                                                    Exit Sub
                                                End If

                                            End If

                                            ' The shortage test counts the rows already entered.
                                            ' When settings column 29 is false or null, txtQty is
                                            ' trimmed to what remains; for example, stock 10 with
                                            ' 6 already entered leaves 4. Pieces are set to 1 and
                                            ' the click ends.
                                            If maxqty < qtyno + freee Then
                                                dd = False
                                                If Not IsDBNull(cesstablex.Rows(0).Item(29)) Then
                                                    dd = cesstablex.Rows(0).Item(29)
                                                Else
                                                    dd = False
                                                End If
                                                If dd = False Then
                                                    MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                                                    txtQty.Text = maxqty - freee
                                                    txtPcs.Text = 1
                                                    Exit Sub
                                                Else

                                                    Try
                                                        ' With column 29 true, the next batch in cbobcode is
                                                        ' selected, its selection handler is run directly,
                                                        ' the rack is set to "0" and the whole handler is
                                                        ' re-entered. The line therefore rolls over batch by
                                                        ' batch. Moving past the last batch throws, and the
                                                        ' Catch reports the shortage instead.
                                                        cbobcode.SelectedIndex = cbobcode.SelectedIndex + 1
                                                        cbobcode_SelectedIndexChanged(sender, e)
                                                        If Val(txtQty.Text <> "") = 0 Then
                                                            txtQty.Text = 1
                                                        Else

                                                        End If
                                                        txtrack.Text = 0
                                                        btnAdd_Click(sender, e)
                                                    Catch ex As Exception
                                                        MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                                                    End Try



                                                    ' The outer call ends once the nested call has run,
                                                    ' so the same line is never priced twice by one
                                                    ' click.
                                                    Exit Sub
                                                End If

                                            End If
                                            ' Settings column 19 "YES" selects the first
                                            ' row-building branch, and any other value selects the
                                            ' Else branch further down. The branches differ in
                                            ' what colQuantity stores, in how cess enters the
                                            ' totals and in how they finish.
                                            txtDisPer.Text = 0
                                            Dim petable As New DataTable
                                            petable = op.selecttype(com.fetch_company())
                                            If petable.Rows(0).Item(19) = "YES" Then
                                                dgviewitem.Enabled = True
                                                Dim i As Integer
                                                ' NewRowIndex is read before Rows.Add because the
                                                ' added row takes the placeholder's position, so i
                                                ' then names the new row. Cell 1 receives Rows.Count
                                                ' - 1 as the serial. For example, in an empty grid
                                                ' NewRowIndex is 0, the count becomes 2 and the
                                                ' serial is 1.
                                                i = dgviewitem.NewRowIndex
                                                dgviewitem.Rows.Add()

                                                dgviewitem.Rows(i).Cells(1).Value = dgviewitem.Rows.Count - 1
                                                dgviewitem.Rows(i).Cells(2).Value = cbocompany.Text.Trim
                                                dgviewitem.Rows(i).Cells(3).Value = cboitem.Text.Trim
                                                ' This branch stores txtQty, not qtyno, in
                                                ' colQuantity, while the pieces figure goes
                                                ' separately into colPcs.
                                                dgviewitem.Rows(i).Cells("colQuantity").Value = Val(txtQty.Text)
                                                dgviewitem.Rows(i).Cells(5).Value = txtrack.Text
                                                If chkbonus.Checked = True Then
                                                    ' colbonus holds quantity times unit price without
                                                    ' pieces. The next click sums these cells into
                                                    ' totbonus for the bonus cap.
                                                    dgviewitem.Rows(i).Cells("colbonus").Value = Val(txtQty.Text) * Val(txtUP.Text)
                                                Else
                                                    dgviewitem.Rows(i).Cells("colbonus").Value = 0
                                                End If
                                                ''''For Print Purpose
                                                If box_in_print.ToUpper = "YES" Then
                                                    ' eq is the equating unit for the item code and
                                                    ' turns pieces into boxes. For example, 2 × 12
                                                    ' pieces with an eq of 24 gives a colbox of 1. With
                                                    ' chkuom ticked the typed box count is stored
                                                    ' instead, and the unit name comes from fetch_uom
                                                    ' with "punit".
                                                    eq = fetch_uom(txtitemcode.Text, "equatingunit")
                                                    If chkuom.Checked = False Then
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtQty.Text) * Val(txtPcs.Text) / eq
                                                    Else
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtbox.Text)
                                                    End If
                                                    dgviewitem.Rows(i).Cells("coluom").Value = fetch_uom(txtitemcode.Text, "punit")

                                                Else
                                                    ' Without box printing, colbox holds the typed box
                                                    ' count when chkuom is ticked and the quantity
                                                    ' otherwise. The unit text is taken from labelqty.
                                                    If chkuom.Checked = True Then
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtbox.Text)
                                                    Else
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtQty.Text)
                                                    End If
                                                    dgviewitem.Rows(i).Cells("coluom").Value = labelqty.Text
                                                End If
                                                ' Batch, sub-category, barcode and serial are
                                                ' written trimmed and upper-cased, the same form the
                                                ' duplicate scans compare against.
                                                dgviewitem.Rows(i).Cells("colbcode").Value = cbobcode.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colventor").Value = txtventor.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colmrp").Value = txtmrp.Text.Trim

                                                dgviewitem.Rows(i).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                                                ' coldis is a percentage of the line at unit price
                                                ' times qtyno, or the flat amount typed in
                                                ' txtItemdis when chkdis is ticked. For example, 100
                                                ' × 2 at 10 gives 20, while with chkdis ticked 10
                                                ' stays 10.
                                                If chkdis.Checked = False Then
                                                    gg = Val(txtUP.Text) * qtyno
                                                    gg = gg * Val(txtItemdis.Text) / 100
                                                Else
                                                    gg = CDbl(txtItemdis.Text)
                                                End If
                                                dgviewitem.Rows(i).Cells("coldis").Value = gg
                                                dgviewitem.Rows(i).Cells("colbarcode").Value = txtcode.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colsubcategory").Value = cbosubcat.Text.Trim.ToUpper
                                                ' Cell 6 keeps the unit price exactly as typed. Cell
                                                ' 7 keeps the tax rate and is written again inside
                                                ' the pricing blocks.
                                                dgviewitem.Rows(i).Cells(6).Value = txtUP.Text
                                                dgviewitem.Rows(i).Cells("colPcs").Value = txtPcs.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colQty").Value = txtQty.Text.Trim.ToUpper

                                                dgviewitem.Rows(i).Cells(7).Value = txtTax.Text

                                                dgviewitem.Rows(i).Cells("colCGST").Value = txtcgst.Text.Trim
                                                dgviewitem.Rows(i).Cells("colSGST").Value = txtsgst.Text.Trim
                                                dgviewitem.Rows(i).Cells("colfreeqty").Value = cboFreeQty.Text.Trim
                                                dgviewitem.Rows(i).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colitemcode").Value = txtitemcode.Text.Trim

                                                ' Settings are re-read so that the column 21 and 22
                                                ' rounding choices below use the current company.
                                                disvrs = op.selecttype(com.fetch_company())

                                                ' DiscountSal "NO" selects pricing in which the line
                                                ' discount is not taken off before tax; any other
                                                ' value takes it off the gross first. cboinex index
                                                ' 0 treats txtUP as including tax and cess, and any
                                                ' other index treats it as excluding them.
                                                If DiscountSal = "NO" Then
                                                    If cboinex.SelectedIndex = 0 Then

                                                        ' Adding the txtTax text to the numeric cessto gives
                                                        ' a number, so tr is the combined inclusive factor.
                                                        ' For example, 18% tax with 1% cess gives (100 + 19)
                                                        ' / 100 = 1.19, and a price of 119 nets to 100.
                                                        tr = (100 + Val(txtTax.Text.Trim + cessto)) / 100

                                                        ' Dividing by qtyno and multiplying back cancel, so
                                                        ' colUP is txtUP / tr.
                                                        dgviewitem.Rows(i).Cells("colUP").Value = Val(txtUP.Text.Trim) / tr / qtyno * qtyno
                                                        ' Cess is taken on the net unit price times qtyno.
                                                        ' For example, 100 × 2 at 1% gives 2, rounded to
                                                        ' four places.
                                                        cess = Val(dgviewitem.Rows(i).Cells("colUP").Value) * qtyno * cessto / 100
                                                        dgviewitem.Rows(i).Cells("colcess").Value = Math.Round(cess, 4)

                                                        ' cboFreeQty index 0 is a charged line and index 1 a
                                                        ' free line. A free line's net value is 0 while its
                                                        ' tax may still be recorded.
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = Val(txtUP.Text.Trim) * qtyno / tr
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = 0 * qtyno / tr
                                                        End If
                                                        dgviewitem.Rows(i).Cells(7).Value = txtTax.Text.Trim
                                                        If TrnType = "R" Then
                                                            wp = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                                                        Else
                                                            wp = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                                                        End If

                                                        ' For a free line, tax is recorded only when
                                                        ' IsAllowTaxOnFree returns True. A charged line
                                                        ' always gets tax on its net value, rounded to three
                                                        ' places.
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = Math.Round((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100, 3)
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTaxAmt").Value = Math.Round((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100, 3)
                                                        End If

                                                        ctr = (100 + Val(txtcgst.Text.Trim)) / 100
                                                        ctr_s = (100 + Val(txtsgst.Text.Trim)) / 100

                                                        ' CGST and SGST amounts are filled only in the split
                                                        ' layout, where txtTax is hidden. In the single-rate
                                                        ' layout both cells are 0.
                                                        If txtTax.Visible = False Then
                                                            If cboFreeQty.SelectedIndex = 1 Then
                                                                If IsAllowTaxOnFree() = True Then
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = Math.Round((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtcgst.Text.Trim) / 100, 3)
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = Math.Round((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtsgst.Text.Trim) / 100, 3)
                                                                Else
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                                End If
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = Math.Round((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtcgst.Text.Trim) / 100, 3)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = Math.Round((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtsgst.Text.Trim) / 100, 3)
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                        End If

                                                        ' colTotal is net plus tax for a charged line and
                                                        ' only the tax for a free one. For example, 100 net
                                                        ' at 18% gives 118 or 18.
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = ((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100 + (Val(txtUP.Text.Trim) * qtyno / tr))
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = ((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100)
                                                        End If


                                                        ' Running totals are added to line by line here.
                                                        ' Settings column 22 "NO" rounds them to two places
                                                        ' and any other value to three. This branch exits
                                                        ' before the rebuild at the end, so these
                                                        ' incremental sums are what remain on screen.
                                                        If txtTax.Visible = False Then
                                                            If disvrs.Rows(0).Item(22) = "NO" Then
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 2)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 2)
                                                            Else
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3)
                                                            End If

                                                        Else
                                                            txtcgstt.Text = 0
                                                            txtsgstt.Text = 0
                                                        End If

                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 2)
                                                        Else
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 3)
                                                        End If


                                                        ' The grand total is subtotal plus the cess box plus
                                                        ' total tax minus the discount box. For example, 100
                                                        ' + 0 + 18 − 5 gives 113.
                                                        txtGrandTotal.Text = 0
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + dgviewitem.Rows(i).Cells("colNetVal").Value, 2)
                                                            txtGrandTotal.Text = Math.Round((Val(txtSubTotal.Text) + Val(txtCess.Text)) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)


                                                        Else
                                                            ' In three-place mode the values are rounded to
                                                            ' three decimals but displayed with four.
                                                            txtSubTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + dgviewitem.Rows(i).Cells("colNetVal").Value, 3), "0.0000")
                                                            txtGrandTotal.Text = Format(Math.Round((Val(txtSubTotal.Text) + (Val(txtCess.Text))) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")
                                                        End If

                                                        ' The form-level grandtotal is set to subtotal plus
                                                        ' cess, without tax or discount.
                                                        grandtotal = (Val(txtSubTotal.Text)) + Val(txtCess.Text)

                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        ' colTaxable is colUP times quantity times pieces,
                                                        ' rounded to DecNo places and shown as "0.00" when
                                                        ' DecNo is 2, otherwise "0.0000".
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(((Val(dgviewitem.Rows(i).Cells("colUP").Value)) * Val(dgviewitem.Rows(i).Cells("colQuantity").Value * Val(dgviewitem.Rows(i).Cells("colPcs").Value))), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        ' coltotal1 is net value less the row discount plus
                                                        ' tax, to two places. For example, 100 − 20 + 18
                                                        ' gives 98.
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value), 2)
                                                    Else
                                                        ' Tax-exclusive pricing without discount: cess and
                                                        ' tax are percentages of the gross line. Cells 8, 9
                                                        ' and 10, addressed by position, receive the amount,
                                                        ' the tax and their sum.
                                                        cess = qtyno * Val(txtUP.Text) * cessto / 100
                                                        dgviewitem.Rows(i).Cells("colcess").Value = cess

                                                        ' amt_up is the gross at unit price. Cell 8 receives
                                                        ' it for a charged line and 0 for a free one, while
                                                        ' the tax in cell 9 is still taken on the full
                                                        ' amount. For example, 2 × 100 at 18% gives 200 and
                                                        ' 36, so cell 10 is 236.
                                                        amt_up = qtyno * Val(txtUP.Text)

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells(8).Value = amt_up
                                                        Else
                                                            dgviewitem.Rows(i).Cells(8).Value = 0
                                                        End If
                                                        trcess = amt_up
                                                        trr = (trcess * Val(txtTax.Text)) / 100
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells(9).Value = trr
                                                            Else
                                                                dgviewitem.Rows(i).Cells(9).Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells(9).Value = trr
                                                        End If


                                                        If txtTax.Visible = False Then
                                                            If cboFreeQty.SelectedIndex = 1 Then
                                                                If IsAllowTaxOnFree() = True Then
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = (trcess * Val(txtcgst.Text) / 100)
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = (trcess * Val(txtsgst.Text) / 100)
                                                                Else
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                                End If
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = (trcess * Val(txtcgst.Text) / 100)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = (trcess * Val(txtsgst.Text) / 100)
                                                            End If

                                                        Else
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                        End If

                                                        ' gge is what this line adds to the subtotal: the
                                                        ' gross for a charged line and 0 for a free one.
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            gge = trcess
                                                        Else
                                                            gge = 0
                                                        End If


                                                        ' Cell 10 is re-derived from cells 9 and 8 after
                                                        ' both are written, so a free line shows only its
                                                        ' tax there.
                                                        dgviewitem.Rows(i).Cells(10).Value = (Val(dgviewitem.Rows(i).Cells(9).Value) + Val(dgviewitem.Rows(i).Cells(8).Value))
                                                        If txtTax.Visible = False Then
                                                            If disvrs.Rows(0).Item(22) = "NO" Then
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 2)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 2)
                                                            Else
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3)
                                                            End If

                                                        Else
                                                            txtcgstt.Text = 0
                                                            txtsgstt.Text = 0
                                                        End If
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells(9).Value, 2)
                                                        Else
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells(9).Value, 3)
                                                        End If

                                                        txtGrandTotal.Text = 0
                                                        ' Subtotal and grand-total rounding here follow
                                                        ' settings column 21, while the tax totals just
                                                        ' above follow column 22.
                                                        If disvrs.Rows(0).Item(21) = "NO" Then
                                                            txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + gge, 2)
                                                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)
                                                        Else
                                                            txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + gge, 3)
                                                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")
                                                        End If
                                                        grandtotal = (Val(txtSubTotal.Text) + Val(txtCess.Text))
                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim

                                                        ' In this variant colTaxable is colUP times quantity
                                                        ' times pieces, less colTaxAmt.
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(i).Cells("colUP").Value) * Val(dgviewitem.Rows(i).Cells("colQuantity").Value * Val(dgviewitem.Rows(i).Cells("colPcs").Value)) - Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value), 2)
                                                    End If
                                                Else

                                                    ' Tax-inclusive pricing with discount: the discount
                                                    ' comes off the gross before tax is backed out. For
                                                    ' example, 1 × 118 at 10% gives a discount of 11.8,
                                                    ' leaving 106.2. With tr at 1.18, up is 90 and tax
                                                    ' is 16.2.
                                                    If cboinex.SelectedIndex = 0 Then
                                                        amt_up = ((Val(txtUP.Text.Trim)) * (qtyno))
                                                        If chkdis.Checked = False Then
                                                            disc = Val(txtUP.Text) * Val(txtItemdis.Text) * qtyno / 100
                                                        Else
                                                            disc = CDbl(txtItemdis.Text)
                                                        End If
                                                        untot = amt_up - disc
                                                        tr = (100 + Val(txtTax.Text.Trim + cessto)) / 100

                                                        ' up is the net price per unit after discount, with
                                                        ' tax and cess removed. colUP, colcess and colTaxAmt
                                                        ' are all taken from it.
                                                        up = Val(untot) / tr / qtyno


                                                        dgviewitem.Rows(i).Cells("colUP").Value = up

                                                        ' Cess uses the same net base as tax, rounded to
                                                        ' three places.
                                                        cess = Math.Round(((Val(up)) * (Val(qtyno)) * Val(cessto) / 100), 3)
                                                        dgviewitem.Rows(i).Cells("colcess").Value = cess

                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                tax = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtTax.Text.Trim) / 100, 3)
                                                            Else
                                                                tax = 0
                                                            End If
                                                        Else
                                                            tax = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtTax.Text.Trim) / 100, 3)
                                                        End If

                                                        ' subtot_tax is the net line value after discount.
                                                        ' colTaxable shows it rounded to DecNo places.
                                                        subtot_tax = ((Val(up)) * (Val(qtyno)))
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtTax.Text.Trim) / 100, 3)
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTaxAmt").Value = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtTax.Text.Trim) / 100, 3)
                                                        End If
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(subtot_tax, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))


                                                        ' NetVal adds the discount back onto the net value,
                                                        ' so coltotal1 (net − coldis + tax) comes out at the
                                                        ' amount actually charged. For example, 90 + 11.8 −
                                                        ' 11.8 + 16.2 gives 106.2.
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = subtot_tax + disc
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = 0
                                                        End If

                                                        dgviewitem.Rows(i).Cells(7).Value = txtTax.Text.Trim
                                                        If TrnType = "R" Then
                                                            wop = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                                                        Else
                                                            wop = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                                                        End If

                                                        ctr = (100 + Val(txtcgst.Text.Trim)) / 100
                                                        ctr_s = (100 + Val(txtsgst.Text.Trim)) / 100

                                                        If txtTax.Visible = False Then
                                                            If cboFreeQty.SelectedIndex = 1 Then
                                                                If IsAllowTaxOnFree() = True Then
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtcgst.Text.Trim) / 100, 3)
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtsgst.Text.Trim) / 100, 3)
                                                                Else
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                                End If
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtcgst.Text.Trim) / 100, 3)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = Math.Round((Val(up)) * (Val(qtyno)) * Val(txtsgst.Text.Trim) / 100, 3)
                                                            End If

                                                        Else
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                        End If

                                                        ' colTotal is net after discount plus tax for a
                                                        ' charged line, and 0 for a free line even when tax
                                                        ' on free lines is allowed.
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = (subtot_tax + tax)
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = 0
                                                        End If


                                                        If txtTax.Visible = False Then
                                                            If disvrs.Rows(0).Item(22) = "NO" Then
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 2)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 2)
                                                            Else
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3)
                                                            End If

                                                        Else
                                                            txtcgstt.Text = 0
                                                            txtsgstt.Text = 0
                                                        End If

                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 2)
                                                        Else
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 3)
                                                        End If

                                                        ' This sets txtCess to 0 in this variant, and the
                                                        ' grand total that follows is subtotal plus tax with
                                                        ' no cess or discount term.
                                                        txtCess.Text = Math.Round(((Val(txtTotaltax.Text) * 0) / 100), 2)

                                                        txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(i).Cells("colNetVal").Value, IIf(DecNo = 2, "0.00", "0.0000"))
                                                        txtGrandTotal.Text = 0
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtTotaltax.Text), 2)
                                                        Else
                                                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtTotaltax.Text), 3), "0.0000")
                                                        End If
                                                        ' grandtotal is set to the subtotal alone in this
                                                        ' variant.
                                                        grandtotal = Val(txtSubTotal.Text)

                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value), 2)

                                                    Else
                                                        ' Tax-exclusive pricing with discount: cess, tax and
                                                        ' the CGST/SGST split are all taken on the
                                                        ' discounted amount untot. For example, 2 × 100 at
                                                        ' 10% gives a discount of 20, an untot of 180 and
                                                        ' tax of 32.4 at 18%.
                                                        If chkdis.Checked = False Then
                                                            disc = Val(txtUP.Text) * Val(txtItemdis.Text) * qtyno / 100
                                                        Else
                                                            disc = CDbl(txtItemdis.Text)
                                                        End If

                                                        ' The text times qtyno multiplies as numbers before
                                                        ' Val runs, so untot is the gross less disc.
                                                        untot = Val(txtUP.Text.Trim * qtyno) - disc

                                                        cess = (untot) * cessto / 100
                                                        dgviewitem.Rows(i).Cells("colcess").Value = cess

                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                tax = Math.Round((Val(untot)) * Val(txtTax.Text.Trim) / 100, 3)
                                                            Else
                                                                tax = 0
                                                            End If
                                                        Else
                                                            tax = Math.Round((Val(untot)) * Val(txtTax.Text.Trim) / 100, 3)
                                                        End If

                                                        subtot_tax = untot + tax + disc

                                                        ' Cell 8 still holds the gross (200 in the example),
                                                        ' not the discounted 180. Cell 10 becomes that gross
                                                        ' plus the tax on the discounted amount.
                                                        amt_up = (qtyno) * Val(txtUP.Text)
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells(8).Value = amt_up
                                                        Else
                                                            dgviewitem.Rows(i).Cells(8).Value = 0
                                                        End If
                                                        trcess = (amt_up)
                                                        trr = (trcess * Val(txtTax.Text)) / 100

                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells(9).Value = tax
                                                            Else
                                                                dgviewitem.Rows(i).Cells(9).Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells(9).Value = tax
                                                        End If

                                                        If txtTax.Visible = False Then
                                                            If cboFreeQty.SelectedIndex = 1 Then
                                                                If IsAllowTaxOnFree() = True Then
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = (untot * Val(txtcgst.Text) / 100)
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = (untot * Val(txtsgst.Text) / 100)
                                                                Else
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                                End If
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = (untot * Val(txtcgst.Text) / 100)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = (untot * Val(txtsgst.Text) / 100)
                                                            End If

                                                        Else
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                        End If

                                                        ' The subtotal receives the gross line. The discount
                                                        ' comes off only at grand-total time, through
                                                        ' txtdis.
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            gge = amt_up
                                                        Else
                                                            gge = 0
                                                        End If


                                                        dgviewitem.Rows(i).Cells(10).Value = (Val(dgviewitem.Rows(i).Cells(9).Value) + Val(dgviewitem.Rows(i).Cells(8).Value))
                                                        If txtTax.Visible = False Then
                                                            If disvrs.Rows(0).Item(22) = "NO" Then
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 2)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 2)
                                                            Else
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3)
                                                            End If

                                                        Else
                                                            txtcgstt.Text = 0
                                                            txtsgstt.Text = 0
                                                        End If
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells(9).Value, 2)
                                                        Else
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells(9).Value, 3)
                                                        End If

                                                        txtGrandTotal.Text = 0
                                                        ' As in the no-discount variant, subtotal rounding
                                                        ' here follows column 21 while tax rounding follows
                                                        ' column 22.
                                                        If disvrs.Rows(0).Item(21) = "NO" Then
                                                            txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + gge, 2)
                                                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)
                                                        Else
                                                            txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + gge, 3)
                                                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")
                                                        End If
                                                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        ' colTaxable is untot plus cess. For example, 180
                                                        ' with no cess stays 180.
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(untot + cess, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value), 2)

                                                    End If
                                                End If


                                                ' txtPAmt is cleared and total_change recalculates.
                                                ' The paid amount is then set to the grand total
                                                ' only for "Petty Sales" with rb1 ticked.
                                                txtPAmt.Text = 0
                                                total_change()
                                                If txtTo.Text = "Petty Sales" And rb1.Checked = True Then
                                                    txtPAmt.Text = Val(txtGrandTotal.Text.Trim)
                                                Else
                                                    txtPAmt.Text = 0
                                                End If
                                                ' Focus goes to the barcode box when it is visible,
                                                ' otherwise to the combo or the company list, ready
                                                ' for the next line.
                                                If txtcode.Visible = True Then
                                                    txtcode.Focus()
                                                Else
                                                    If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                                                End If

                                                btnReprint.Enabled = False
                                                ' The discount total is rebuilt from every row's
                                                ' coldis, and the serial column is renumbered 1, 2,
                                                ' 3 and so on. The loop uses the form-level field i,
                                                ' not the local i declared for the new row.
                                                itmdis = 0
                                                txtdis.Text = 0
                                                txtDisPer.Text = 0
                                                For Me.i = 0 To dgviewitem.Rows.Count - 2
                                                    itmdis = Val(itmdis) + Val(dgviewitem.Rows(Me.i).Cells("coldis").Value)
                                                    txtdis.Text = Val(txtdis.Text) + Val(dgviewitem.Rows(Me.i).Cells("coldis").Value)
                                                    dgviewitem.Rows(Me.i).Cells(1).Value = Me.i + 1
                                                Next

                                                ' total_change runs again because the discount total
                                                ' has just changed.
                                                total_change()
                                                ' Inputs are reset for the next line. Exit Sub skips
                                                ' the rebuild below, so AllowUserToAddRows stays on
                                                ' and this branch keeps its incrementally built
                                                ' totals.
                                                txtItemdis.Text = 0
                                                txtQty.Text = ""
                                                lblStock.Text = ""
                                                txtPcs.Text = 1
                                                txtUP.Text = 0
                                                txtTax.Text = 0
                                                txtcode.Clear()
                                                txtBatterySlNo.Clear()
                                                Exit Sub
                                            Else
                                                ' For a line from an order, txtQty is reloaded from
                                                ' txtqty1 and checked against the stock ceiling.
                                                ' While short, the user is asked for a new quantity,
                                                ' qtyno is recomputed from it, and the check repeats
                                                ' through recounter2. A non-numeric reply shows a
                                                ' message and the add continues.
                                                If txtrf.Text = "from order" Then
                                                    txtQty.Text = txtqty1.Text
recounter2:
                                                    freee = CDbl(txtQty.Text)
                                                    maxqty = op.getmaximumqtyduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, cbobcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)

                                                    If maxqty < qtyno Then
                                                        Dim rackk As String
                                                        rackk = InputBox("Quantity is more than stock,there is only " & maxqty & " item in stock, Enter Quantity:", "")

                                                        If Not IsNumeric(rackk) Then
                                                            MsgBox("Enter a valid input", MsgBoxStyle.Information)
                                                        Else
                                                            txtQty.Text = Convert.ToDouble(rackk)
                                                            qtyno = Val(txtQty.Text.Trim) * Val(txtPcs.Text.Trim)
                                                            GoTo recounter2
                                                        End If
                                                    End If
                                                End If
                                                ' This second row-building branch runs when settings
                                                ' column 19 is not "YES". After pricing it falls
                                                ' through to the rebuild below, which re-sums every
                                                ' invoice total from the rows.
                                                dgviewitem.Enabled = True
                                                Dim i As Integer
                                                i = dgviewitem.NewRowIndex

                                                dgviewitem.Rows.Add()
                                                ' The serial is Rows.Count - 1 after Rows.Add,
                                                ' counting the placeholder, exactly as in the first
                                                ' branch.
                                                dgviewitem.Rows(i).Cells(1).Value = dgviewitem.Rows.Count - 1
                                                dgviewitem.Rows(i).Cells(2).Value = cbocompany.Text.Trim
                                                dgviewitem.Rows(i).Cells(3).Value = cboitem.Text.Trim

                                                ' colQuantity holds the total qtyno in this branch,
                                                ' not the box quantity.
                                                dgviewitem.Rows(i).Cells("colQuantity").Value = Val(qtyno)
                                                dgviewitem.Rows(i).Cells(5).Value = txtrack.Text
                                                If chkbonus.Checked = True Then
                                                    dgviewitem.Rows(i).Cells("colbonus").Value = Val(qtyno) * Val(txtUP.Text.Trim)
                                                Else
                                                    dgviewitem.Rows(i).Cells("colbonus").Value = 0
                                                End If
                                                ''''For Print Purpose
                                                If box_in_print.ToUpper = "YES" Then
                                                    eq = fetch_uom(txtitemcode.Text, "equatingunit")
                                                    If chkuom.Checked = False Then
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtQty.Text) * Val(txtPcs.Text) / eq
                                                    Else
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtbox.Text)
                                                    End If
                                                    dgviewitem.Rows(i).Cells("coluom").Value = fetch_uom(txtitemcode.Text, "punit")
                                                Else
                                                    If chkuom.Checked = True Then
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtbox.Text)
                                                    Else
                                                        dgviewitem.Rows(i).Cells("colbox").Value = Val(txtQty.Text)
                                                    End If
                                                    dgviewitem.Rows(i).Cells("coluom").Value = labelqty.Text
                                                End If
                                                dgviewitem.Rows(i).Cells("colbcode").Value = cbobcode.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colventor").Value = txtventor.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colmrp").Value = txtmrp.Text.Trim
                                                ' The percentage discount multiplies the quantity
                                                ' and pieces typed in the boxes, the same product as
                                                ' qtyno. With chkdis ticked the typed amount is
                                                ' taken as it stands.
                                                If chkdis.Checked = False Then
                                                    gg = Val(txtUP.Text) * Val(txtQty.Text) * Val(txtPcs.Text)
                                                    gg = gg * Val(txtItemdis.Text) / 100
                                                Else
                                                    gg = CDbl(txtItemdis.Text)
                                                End If
                                                dgviewitem.Rows(i).Cells("coldis").Value = gg
                                                dgviewitem.Rows(i).Cells("colbarcode").Value = txtcode.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colsubcategory").Value = cbosubcat.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells(6).Value = txtUP.Text
                                                dgviewitem.Rows(i).Cells("colPcs").Value = txtPcs.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colQty").Value = txtQty.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells(7).Value = txtTax.Text

                                                dgviewitem.Rows(i).Cells("colfreeqty").Value = cboFreeQty.Text.Trim
                                                dgviewitem.Rows(i).Cells("colCGST").Value = txtcgst.Text.Trim
                                                dgviewitem.Rows(i).Cells("colSGST").Value = txtsgst.Text.Trim
                                                dgviewitem.Rows(i).Cells("colBatterySlNo").Value = txtBatterySlNo.Text.Trim.ToUpper
                                                dgviewitem.Rows(i).Cells("colitemcode").Value = txtitemcode.Text.Trim
                                                disvrs = op.selecttype(com.fetch_company())

                                                ' The same DiscountSal and cboinex choices as in the
                                                ' first branch select one of four pricing variants.
                                                If DiscountSal = "NO" Then
                                                    If cboinex.SelectedIndex = 0 Then

                                                        ' The same inclusive factor as in the first branch
                                                        ' is used, so colUP is txtUP / tr.
                                                        tr = (100 + Val(txtTax.Text.Trim + cessto)) / 100
                                                        dgviewitem.Rows(i).Cells("colUP").Value = Val(txtUP.Text.Trim) / tr / qtyno * qtyno

                                                        cess = Val(dgviewitem.Rows(i).Cells("colUP").Value) * qtyno * cessto / 100
                                                        dgviewitem.Rows(i).Cells("colcess").Value = Math.Round(cess, 4)

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = Val(txtUP.Text.Trim) * qtyno / tr
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = 0 * qtyno / tr
                                                        End If
                                                        dgviewitem.Rows(i).Cells(7).Value = txtTax.Text.Trim
                                                        If TrnType = "R" Then
                                                            wop = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                                                        Else
                                                            wop = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                                                        End If


                                                        ' A free line without tax on free lines has its cess
                                                        ' cell cleared here, along with its tax.
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = (Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcess").Value = 0
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTaxAmt").Value = (Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100
                                                        End If

                                                        ctr = (100 + Val(txtcgst.Text.Trim)) / 100
                                                        ctr_s = (100 + Val(txtsgst.Text.Trim)) / 100

                                                        ' CGST and SGST amounts are kept unrounded in this
                                                        ' variant, and only the running totals are rounded.
                                                        If txtTax.Visible = False Then
                                                            If cboFreeQty.SelectedIndex = 1 Then
                                                                If IsAllowTaxOnFree() = True Then
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = (Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtcgst.Text.Trim) / 100
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = (Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtsgst.Text.Trim) / 100
                                                                Else
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                                End If
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = (Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtcgst.Text.Trim) / 100
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = (Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtsgst.Text.Trim) / 100
                                                            End If

                                                        Else
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                        End If

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            ' colTotal is tax plus net, less the row discount,
                                                            ' plus cess. For example, 100 net, 18 tax, 5
                                                            ' discount and 1 cess give 114.
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = ((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100 + Val(txtUP.Text.Trim) * qtyno / tr - gg + cess)
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = ((Val(txtUP.Text.Trim) * qtyno / tr) * Val(txtTax.Text.Trim) / 100 + cess)
                                                        End If

                                                        If txtTax.Visible = False Then
                                                            If disvrs.Rows(0).Item(22) = "NO" Then
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 2)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 2)
                                                            Else
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3)
                                                            End If
                                                        Else
                                                            txtcgstt.Text = 0
                                                            txtsgstt.Text = 0
                                                        End If

                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 2)
                                                        Else
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 3)
                                                        End If

                                                        ' The subtotal is formatted to DecNo places before
                                                        ' it feeds the grand total.
                                                        txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(i).Cells("colNetVal").Value, IIf(DecNo = 2, "0.00", "0.0000"))
                                                        txtGrandTotal.Text = 0
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 2)
                                                        Else
                                                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text.Trim), 3), "0.0000")
                                                        End If
                                                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(i).Cells("colUP").Value) * qtyno, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        ' coltotal1 includes the row's cess in this branch:
                                                        ' net − discount + tax + cess.
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(i).Cells("COLCESS").Value), 2)
                                                    Else
                                                        ' Tax-exclusive pricing without discount: cess is on
                                                        ' the gross. CGST and SGST amounts are written
                                                        ' whatever the tax layout, and no running total is
                                                        ' touched, since the rebuild below derives them.
                                                        amt_up = qtyno * Val(txtUP.Text)
                                                        cess = amt_up * cessto / 100


                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells(8).Value = amt_up
                                                        Else
                                                            dgviewitem.Rows(i).Cells(8).Value = 0
                                                        End If
                                                        trcess = amt_up
                                                        dgviewitem.Rows(i).Cells("colcess").Value = cess

                                                        ' For a free line, the tax, the split amounts and, a
                                                        ' little below, the cess are kept only when
                                                        ' IsAllowTaxOnFree returns True.
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                trr = trcess * Val(txtTax.Text) / 100
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = (amt_up * Val(txtcgst.Text) / 100)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = (amt_up * Val(txtsgst.Text) / 100)
                                                            Else
                                                                trr = 0
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                            End If

                                                        Else
                                                            trr = trcess * Val(txtTax.Text) / 100
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = (amt_up * Val(txtcgst.Text) / 100)
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = (amt_up * Val(txtsgst.Text) / 100)
                                                        End If
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells(9).Value = trr
                                                            Else
                                                                dgviewitem.Rows(i).Cells(9).Value = 0
                                                                dgviewitem.Rows(i).Cells("colcess").Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells(9).Value = trr
                                                        End If

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            gge = amt_up
                                                        Else
                                                            gge = 0
                                                        End If


                                                        ' Cell 10 is tax plus amount plus cess. For example,
                                                        ' 200 + 36 + 2 gives 238.
                                                        dgviewitem.Rows(i).Cells(10).Value = (Val(dgviewitem.Rows(i).Cells(9).Value) + Val(dgviewitem.Rows(i).Cells(8).Value) + Val(dgviewitem.Rows(i).Cells("COLCESS").Value))
                                                        grandtotal = Val(txtSubTotal.Text)
                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(i).Cells("colUP").Value) * qtyno, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        ' Excise duty: colExper keeps the rate and colEx the
                                                        ' amount on unit price times qtyno. For example, 100
                                                        ' at 5% for 3 gives 15.00.
                                                        dgviewitem.Rows(i).Cells("colExper").Value = Val(txtItemDutyTax.Text)
                                                        dgviewitem.Rows(i).Cells("colEx").Value = Format(((Val(txtUP.Text) * Val(txtItemDutyTax.Text) / 100) * qtyno), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value) + cess, 2)

                                                    End If
                                                Else
                                                    If cboinex.SelectedIndex = 0 Then
                                                        ' Tax-inclusive pricing with discount, in this
                                                        ' branch. With chkkfc ticked, the cess on the
                                                        ' tax-free price is added into txtUP itself before
                                                        ' pricing. For example, 118 at 18% nets to 100, a 1%
                                                        ' cess adds 1 and txtUP becomes 119.
                                                        ctgb = (100 + Val(txtTax.Text.Trim)) / 100

                                                        nvalue = Val(txtUP.Text.Trim) / ctgb
                                                        If chkkfc.Checked = True Then
                                                            cess = nvalue * cessto / 100
                                                            txtUP.Text = Val(txtUP.Text.Trim) + cess
                                                        Else
                                                            cess = 0
                                                            txtUP.Text = Val(txtUP.Text.Trim) + cess
                                                        End If

                                                        ' tempqty is the gross line from the possibly raised
                                                        ' txtUP, and gug is the discount on that same price.
                                                        tempqty = Val(txtUP.Text.Trim) * qtyno
                                                        If chkdis.Checked = False Then
                                                            gug = Val(txtUP.Text) * Val(txtItemdis.Text) * qtyno / 100
                                                        Else
                                                            gug = CDbl(txtItemdis.Text)
                                                        End If
                                                        net_valz = tempqty - gug
                                                        ' tr includes cessto, so in the example 119 / 1.19
                                                        ' brings smvm back to 100 for a quantity of 1, and
                                                        ' the cess cell becomes 1.
                                                        tr = (100 + Val(txtTax.Text.Trim + cessto)) / 100

                                                        smvm = Val(net_valz) / tr / qtyno
                                                        dgviewitem.Rows(i).Cells("colUP").Value = smvm
                                                        ' Cess is rounded to two places here, while tax is
                                                        ' rounded to three.
                                                        dgviewitem.Rows(i).Cells("colcess").Value = Math.Round((smvm * Val(qtyno) * cessto / 100), 2)
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                taxamt = Math.Round((Val(smvm) * Val(qtyno) * Val(txtTax.Text.Trim) / 100), 3)
                                                            Else
                                                                taxamt = 0
                                                            End If
                                                        Else
                                                            taxamt = Math.Round((Val(smvm) * Val(qtyno) * Val(txtTax.Text.Trim) / 100), 3)
                                                        End If

                                                        subtot_tax = Val(smvm) * Val(qtyno)
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = Math.Round((Val(smvm) * Val(qtyno) * Val(txtTax.Text.Trim) / 100), 3)
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colTaxAmt").Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTaxAmt").Value = Math.Round((Val(smvm) * Val(qtyno) * Val(txtTax.Text.Trim) / 100), 3)
                                                        End If
                                                        ' In this variant colTaxable is rounded to three
                                                        ' places without DecNo formatting.
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Math.Round(subtot_tax, 3)

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            ' As in the first branch, NetVal adds the discount
                                                            ' back so that coltotal1 lands on the charged
                                                            ' amount.
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = subtot_tax + gug
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colNetVal").Value = 0
                                                        End If

                                                        dgviewitem.Rows(i).Cells(7).Value = txtTax.Text.Trim
                                                        If TrnType = "R" Then
                                                            wop = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "s_price", txtitemcode.Text.Trim)
                                                        Else
                                                            wop = fetchpprice(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbobcode.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, "w_s_price", txtitemcode.Text.Trim)
                                                        End If


                                                        ctr = (100 + Val(txtcgst.Text.Trim)) / 100
                                                        ctr_s = (100 + Val(txtsgst.Text.Trim)) / 100


                                                        If txtTax.Visible = False Then
                                                            If cboFreeQty.SelectedIndex = 1 Then
                                                                If IsAllowTaxOnFree() = True Then
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = Math.Round((Val(smvm) * Val(qtyno) * Val(txtcgst.Text.Trim) / 100), 3)
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = Math.Round((Val(smvm) * Val(qtyno) * Val(txtsgst.Text.Trim) / 100), 3)
                                                                Else
                                                                    dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                    dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                                End If
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = Math.Round((Val(smvm) * Val(qtyno) * Val(txtcgst.Text.Trim) / 100), 3)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = Math.Round((Val(smvm) * Val(qtyno) * Val(txtsgst.Text.Trim) / 100), 3)
                                                            End If

                                                        Else
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                        End If

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            ' colTotal includes the cess cell in this variant.
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = (subtot_tax + taxamt + Val(dgviewitem.Rows(i).Cells("colcess").Value))
                                                        Else
                                                            dgviewitem.Rows(i).Cells("colTotal").Value = 0
                                                        End If
                                                        If txtTax.Visible = False Then
                                                            If disvrs.Rows(0).Item(22) = "NO" Then
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 2)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 2)
                                                            Else
                                                                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3)
                                                                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3)
                                                            End If

                                                        Else
                                                            txtcgstt.Text = 0
                                                            txtsgstt.Text = 0
                                                        End If
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 2)
                                                        Else
                                                            txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + dgviewitem.Rows(i).Cells("colTaxAmt").Value, 3)
                                                        End If


                                                        txtSubTotal.Text = Format(Val(txtSubTotal.Text) + dgviewitem.Rows(i).Cells("colNetVal").Value, IIf(DecNo = 2, "0.00", "0.0000"))
                                                        txtGrandTotal.Text = 0
                                                        If disvrs.Rows(0).Item(22) = "NO" Then
                                                            ' This grand total adds subtotal, the cess box and
                                                            ' tax without subtracting txtdis.
                                                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text), 2)
                                                        Else
                                                            txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text), 3), "0.0000")
                                                        End If
                                                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(i).Cells("COLCESS").Value), 2)


                                                    Else
                                                        ' Tax-exclusive pricing with discount: tax, cess and
                                                        ' the CGST/SGST split are taken on untot, the gross
                                                        ' less discount. Cell 8 keeps the gross.
                                                        If chkdis.Checked = False Then
                                                            disc = Val(txtUP.Text) * Val(txtItemdis.Text) * qtyno / 100
                                                        Else
                                                            disc = CDbl(txtItemdis.Text)
                                                        End If

                                                        untot = Val(txtUP.Text * qtyno) - disc
                                                        cess = untot * cessto / 100
                                                        ' taxamt goes into cell 9 and is rounded to three
                                                        ' places. For a free line it is kept only when tax
                                                        ' on free lines is allowed.
                                                        taxamt = Math.Round(Val(untot) * Val(txtTax.Text.Trim) / 100, 3)
                                                        net_val = untot + taxamt + disc
                                                        amt_up = qtyno * Val(txtUP.Text)
                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            dgviewitem.Rows(i).Cells(8).Value = amt_up
                                                        Else
                                                            dgviewitem.Rows(i).Cells(8).Value = 0
                                                        End If
                                                        trcess = amt_up
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                trr = trcess * Val(txtTax.Text) / 100
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = (untot * Val(txtcgst.Text) / 100)
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = (untot * Val(txtsgst.Text) / 100)
                                                            Else
                                                                trr = 0
                                                                dgviewitem.Rows(i).Cells("colcgstamt").Value = 0
                                                                dgviewitem.Rows(i).Cells("colsgstamt").Value = 0
                                                            End If

                                                        Else
                                                            trr = trcess * Val(txtTax.Text) / 100
                                                            dgviewitem.Rows(i).Cells("colcgstamt").Value = (untot * Val(txtcgst.Text) / 100)
                                                            dgviewitem.Rows(i).Cells("colsgstamt").Value = (untot * Val(txtsgst.Text) / 100)
                                                        End If

                                                        ' The cess cell is written after the split amounts,
                                                        ' and for an untaxed free line it is cleared again
                                                        ' just below.
                                                        dgviewitem.Rows(i).Cells("colcess").Value = cess
                                                        If cboFreeQty.SelectedIndex = 1 Then
                                                            If IsAllowTaxOnFree() = True Then
                                                                dgviewitem.Rows(i).Cells(9).Value = taxamt
                                                            Else
                                                                dgviewitem.Rows(i).Cells("colcess").Value = 0
                                                                dgviewitem.Rows(i).Cells(9).Value = 0
                                                            End If
                                                        Else
                                                            dgviewitem.Rows(i).Cells(9).Value = taxamt
                                                        End If

                                                        If cboFreeQty.SelectedIndex = 0 Then
                                                            gge = amt_up
                                                        Else
                                                            gge = 0
                                                        End If


                                                        ' Cell 10 adds tax, gross amount and cess, in that
                                                        ' order.
                                                        dgviewitem.Rows(i).Cells(10).Value = (Val(dgviewitem.Rows(i).Cells(9).Value) + Val(dgviewitem.Rows(i).Cells(8).Value) + Val(dgviewitem.Rows(i).Cells("colcess").Value))
                                                        grandtotal = Val(txtSubTotal.Text) + Val(txtCess.Text)
                                                        dgviewitem.Rows(i).Cells("coltax_type").Value = cboinex.Text.Trim
                                                        dgviewitem.Rows(i).Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.Rows(i).Cells("colUP").Value) * qtyno, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        dgviewitem.Rows(i).Cells("colExper").Value = Val(txtItemDutyTax.Text)
                                                        dgviewitem.Rows(i).Cells("colEx").Value = Format(((Val(txtUP.Text) * Val(txtItemDutyTax.Text) / 100) * qtyno), IIf(DecNo = 2, "0.00", "0.0000"))
                                                        dgviewitem.Rows(i).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(i).Cells("colNetVal").Value) - Val(dgviewitem.Rows(i).Cells("coldis").Value) + Val(dgviewitem.Rows(i).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(i).Cells("colcess").Value), 2)


                                                    End If

                                                End If

                                                ' The paid amount follows the grand total only for
                                                ' "Petty Sales" with rb1 ticked.
                                                txtPAmt.Text = 0
                                                total_change()
                                                If txtTo.Text = "Petty Sales" And rb1.Checked = True Then
                                                    txtPAmt.Text = Val(txtGrandTotal.Text.Trim)
                                                Else
                                                    txtPAmt.Text = 0
                                                End If

                                                btnReprint.Enabled = False

                                                txtQty.Text = ""
                                                txtPcs.Text = 1
                                                ' Round-off is cleared together with the line
                                                ' inputs, so the next line starts from zero.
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

                                    ' The rebuild zeroes every total box and re-sums them from all
                                    ' grid rows. Whatever the pricing variants added incrementally
                                    ' is replaced by these sums.
                                    txtroundoff.Text = 0

                                    txtItemdis.Text = 0

                                    ' Switching off AllowUserToAddRows removes the placeholder
                                    ' row, so the loop below can run to Rows.Count - 1 over real
                                    ' rows only.
                                    dgviewitem.AllowUserToAddRows = False
                                    txtPAmt.Text = 0
                                    txtcamt.Text = 0

                                    txtTotaltax.Text = 0
                                    txtSubTotal.Text = 0
                                    txtdis.Text = 0
                                    txtDisPer.Text = 0
                                    txtItemDutyTax.Text = 0
                                    txtTotExDuty.Text = 0
                                    txtcgstt.Text = 0
                                    txtsgstt.Text = 0
                                    txtBatterySlNo.Clear()
                                    txtCess.Text = 0
                                    ' For each row, excise duty, CGST and SGST (split layout
                                    ' only), tax and cess are summed. Tax and cess are rounded to
                                    ' three places, while duty, the split amounts and the discount
                                    ' are formatted to DecNo places.
                                    For i As Integer = 0 To dgviewitem.Rows.Count - 1
                                        txtTotExDuty.Text = Format(Math.Round(Val(txtTotExDuty.Text) + Val(dgviewitem.Rows(i).Cells("colEx").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                        If txtTax.Visible = False Then
                                            txtcgstt.Text = Format(Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, 3), IIf(DecNo = 2, "0.00", "0.0000"))
                                            txtsgstt.Text = Format(Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, 3), IIf(DecNo = 2, "0.00", "0.0000"))
                                        Else
                                            txtcgstt.Text = 0
                                            txtsgstt.Text = 0
                                        End If
                                        txtTotaltax.Text = Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value), 3)
                                        txtCess.Text = Math.Round(Val(txtCess.Text) + Val(dgviewitem.Rows(i).Cells("colCESS").Value), 3)
                                        ' Only rows whose colfreeqty text is "With Cost" add to
                                        ' the subtotal. Every other row has its colTaxable reset
                                        ' to "0", so free lines carry no taxable value.
                                        If Trim(dgviewitem.Rows(i).Cells("colfreeqty").Value) = "With Cost" Then
                                            txtSubTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(i).Cells("colNetVal").Value), 3)
                                        Else
                                            dgviewitem.Rows(i).Cells("colTaxable").Value = "0"
                                        End If

                                        txtdis.Text = Format(Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(i).Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                                    Next
                                    ' total_change runs once all sums are in place, after the
                                    ' loop.
                                    total_change()

                                    ' Focus returns to the barcode box when it is visible,
                                    ' otherwise to the combo or the company list.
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

                                    ' The box count and the 28% cess tick are cleared, so CHKBCESS
                                    ' must be ticked again for the next line to use the cess28
                                    ' column.
                                    txtbox.Text = 0
                                    CHKBCESS.Checked = False
                                    ' The grid indexer takes column then row, so this makes the
                                    ' first cell of the last row current and scrolls the newest
                                    ' line into view.
                                    If dgviewitem.RowCount > 0 Then dgviewitem.CurrentCell = dgviewitem(0, dgviewitem.RowCount - 1)

                                End If

                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class

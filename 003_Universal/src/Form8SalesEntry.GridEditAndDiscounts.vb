' Handles the editable grid and discount controls of the sales entry form. When certain grid
' columns finish editing, it recalculates that line's tax, taxable value, total and net value. It
' then re-sums tax, subtotal and discount across every row into the text boxes and passes on to
' total_changeRoundoff. Quantity edits are checked against stock from op.getmaximumqtyduplicate
' when company setting column 19 is "NO". The LostFocus of three option buttons uses company
' settings from op.selecttype to decide which discount box, item-wise, percentage or amount, is
' enabled. A grand total change is mirrored into the paid amount for "Petty Sales" and refreshes
' the old balance.
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the "Petty Sales" party gets its paid amount tied to the grand total. Any exception
    ''' while formatting is swallowed, so typing in the total never stops here.
    ''' </summary>
    Private Sub txtGrandTotal_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtGrandTotal.TextChanged
        If txtTo.Text.Trim = "Petty Sales" Then
            Try
                ' The format follows DecNo. With DecNo 2, "1234.5" becomes "1234.50"; any other
                ' DecNo gives four decimal places, "1234.5000".
                txtPAmt.Text = Format(Val(txtGrandTotal.Text), IIf(DecNo = 2, "0.00", "0.0000"))
            Catch ex As StackOverflowException
            Catch ex As ArithmeticException
            Catch ex As Exception
            End Try
        End If

        ' Runs for every party and every change, looked up by the trimmed, upper-cased party name.
        txtoldbalance.Text = fetcholdbalancesalesaccounts(txtTo.Text.Trim.ToUpper)


    End Sub

    ''' <summary>
    ''' Enter moves on from the discount percentage to the freight box.
    ''' </summary>
    Private Sub txtDisPer_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDisPer.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Company settings row 0 must exist, or Rows(0) throws. This button reads column 3 for its
    ''' item-wise choice; rbopt4 uses column 1 and rbopt1 uses column 2, while all three share
    ''' column 16.
    ''' </summary>
    Private Sub rbopt2_LostFocus(sender As System.Object, e As System.EventArgs) Handles rbopt2.LostFocus
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)
        ' In the item-wise branch txtDisPer is not touched, so it keeps whatever enabled state it
        ' had before.
        If dt.Rows(0).Item(3) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
        Else
            ' Without item-wise discount, column 16 chooses between percentage and flat amount,
            ' and exactly one of txtDisPer and txtdis ends up enabled.
            If dt.Rows(0).Item(16) = "Percentage" Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
            Else
                txtDisPer.Enabled = False
                txtdis.Enabled = True
            End If
            ' The item discount is cleared before being disabled, so no earlier item-wise value is
            ' left behind.
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same discount switching as rbopt2, but the item-wise choice comes from settings column 1.
    ''' </summary>
    Private Sub rbopt4_LostFocus(sender As System.Object, e As System.EventArgs) Handles rbopt4.LostFocus
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)
        If dt.Rows(0).Item(1) = "Itemwise" Then
            txtItemdis.Enabled = True

            txtdis.Enabled = False
        Else
            If dt.Rows(0).Item(16) = "Percentage" Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
            Else
                txtDisPer.Enabled = False
                txtdis.Enabled = True
            End If
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same discount switching as rbopt2, but the item-wise choice comes from settings column 2.
    ''' </summary>
    Private Sub rbopt1_LostFocus(sender As System.Object, e As System.EventArgs) Handles rbopt1.LostFocus
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)
        If dt.Rows(0).Item(2) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
        Else
            If dt.Rows(0).Item(16) = "Percentage" Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
            Else
                txtDisPer.Enabled = False
                txtdis.Enabled = True
            End If
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rows with a blank item are ignored. Only columns 4, 6 and 7 trigger a recalculation; column
    ''' 4 is the quantity, as CellValidated shows.
    ''' </summary>
    Private Sub dgviewitem_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellEndEdit
        If Trim(dgviewitem.CurrentRow.Cells("colItem").Value) = "" Then
            Exit Sub
        End If
        Dim taxamt, pprice, taxamt1 As Double

        If dgviewitem.Rows.Count = 0 Then Exit Sub
        ' nv and taxablevalue are form-level and are reset for each recalculation.
        nv = 0
        taxablevalue = 0
        taxamt1 = 0

        If e.ColumnIndex = 4 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then


            ' "Ex" lines add tax on top of the price. Example with DecNo 2: UP 100, quantity 2,
            ' tax 5% gives tax 10.00. A "With Cost" line then gets taxable 200.00, total 210 and
            ' net 210 minus its discount.
            If dgviewitem.CurrentRow.Cells("coltax_type").Value = "Ex" Then
                ' When IsAllowTaxOnFree is false, the line's tax amount is forced to zero.
                If IsAllowTaxOnFree() Then
                    dgviewitem.CurrentRow.Cells("colTaxAmt").Value = Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo)
                Else
                    dgviewitem.CurrentRow.Cells("colTaxAmt").Value = 0
                End If

                nv = Math.Round(Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) * Val(dgviewitem.CurrentRow.Cells("colUP").Value), DecNo)
                If dgviewitem.CurrentRow.Cells("colfreeqty").Value.ToString = "With Cost" Then
                    dgviewitem.CurrentRow.Cells("colTotal").Value = nv
                Else
                    dgviewitem.CurrentRow.Cells("colTotal").Value = 0
                End If
                taxablevalue = nv
                taxamt = Math.Round(taxablevalue * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo)

                If dgviewitem.CurrentRow.Cells("colfreeqty").Value.ToString = "With Cost" Then
                    taxamt1 = taxablevalue
                Else
                    taxamt1 = 0
                End If
                ' Lines that are not "With Cost" get zero taxable and net value, and their total
                ' is just their tax amount.
                If Trim(dgviewitem.CurrentRow.Cells("colfreeqty").Value) = "With Cost" Then
                    dgviewitem.CurrentRow.Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    dgviewitem.CurrentRow.Cells("colTotal").Value = Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) + Val(dgviewitem.CurrentRow.Cells("colTaxAmt").Value), DecNo)
                    dgviewitem.CurrentRow.Cells("colNetVal").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colTotal").Value) - Val(dgviewitem.CurrentRow.Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                Else
                    dgviewitem.CurrentRow.Cells("colTaxable").Value = 0
                    dgviewitem.CurrentRow.Cells("colTotal").Value = dgviewitem.CurrentRow.Cells("colTaxAmt").Value
                    dgviewitem.CurrentRow.Cells("colNetVal").Value = "0"
                End If


            Else
                ' Other tax types treat the price as tax-inclusive, and taxrate is the gross-up
                ' factor; a tax of 5% gives taxrate 1.05.
                Dim taxrate As Double
                taxrate = (100 + Val(dgviewitem.CurrentRow.Cells("colTaxP").Value)) / 100
                ' The master price comes from s_price when TrnType is "R", otherwise from
                ' w_s_price.
                pprice = fetchpprice(dgviewitem.CurrentRow.Cells("colcompany").Value, dgviewitem.CurrentRow.Cells("colItem").Value, dgviewitem.CurrentRow.Cells("colbcode").Value, dgviewitem.CurrentRow.Cells("colsubcategory").Value, IIf(TrnType = "R", "s_price", "w_s_price"), dgviewitem.CurrentRow.Cells("colitemcode").Value)


                ' Column 6 works from the price the user typed. Example: UP 105, quantity 2, tax
                ' 5%: 210 / 1.05 = 200, and 5% of that is a tax of 10.00. UP then becomes 105 -
                ' 10/2 = 100.00.
                If e.ColumnIndex = 6 Then
                    taxamt = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) / taxrate * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    If IsAllowTaxOnFree() Then

                        dgviewitem.CurrentRow.Cells("colTaxAmt").Value = taxamt
                    Else
                        dgviewitem.CurrentRow.Cells("colTaxAmt").Value = 0
                    End If


                    ' The tax is spread back over the quantity per unit; a zero quantity takes it
                    ' out of the price by taxrate.
                    dgviewitem.CurrentRow.Cells("colUp").Value = Format(IIf(Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) = 0, Val(dgviewitem.CurrentRow.Cells("colUp").Value) / taxrate, Val(dgviewitem.CurrentRow.Cells("colUp").Value) - (taxamt / Val(dgviewitem.CurrentRow.Cells("colQuantity").Value))), IIf(DecNo = 2, "0.00", "0.0000"))
                Else
                    ' Editing column 4 or 7 rebuilds the price from the master pprice, so a unit
                    ' price typed earlier on this line is replaced.
                    taxamt = Format(Math.Round(pprice * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) / taxrate * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    If IsAllowTaxOnFree() Then

                        dgviewitem.CurrentRow.Cells("colTaxAmt").Value = taxamt
                    Else
                        dgviewitem.CurrentRow.Cells("colTaxAmt").Value = 0
                    End If


                    ' A zero quantity avoids dividing by zero by taking the tax out of pprice
                    ' through taxrate instead.
                    dgviewitem.CurrentRow.Cells("colUp").Value = Format(IIf(Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) = 0, pprice / taxrate, pprice - (taxamt / Val(dgviewitem.CurrentRow.Cells("colQuantity").Value))), IIf(DecNo = 2, "0.00", "0.0000"))
                End If
                ' In this branch taxable and total are both UP × quantity, and the net adds the
                ' computed taxamt and subtracts the line discount. With the example above: 200.00
                ' + 10.00 − discount.
                If Trim(dgviewitem.CurrentRow.Cells("colfreeqty").Value) = "With Cost" Then
                    dgviewitem.CurrentRow.Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    dgviewitem.CurrentRow.Cells("colTotal").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    dgviewitem.CurrentRow.Cells("colNetVal").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) + taxamt - Val(dgviewitem.CurrentRow.Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                Else
                    dgviewitem.CurrentRow.Cells("colTaxable").Value = "0"
                    dgviewitem.CurrentRow.Cells("colTotal").Value = dgviewitem.CurrentRow.Cells("colTaxAmt").Value
                    dgviewitem.CurrentRow.Cells("colNetVal").Value = "0"
                End If


            End If
            ' colQty is kept as a copy of colQuantity.
            dgviewitem.CurrentRow.Cells("colQty").Value = dgviewitem.CurrentRow.Cells("colQuantity").Value

            ' Totals are rebuilt from zero over every row, not adjusted. txtDisPer is reset
            ' because the invoice discount now becomes the sum of the line discounts.
            txtTotaltax.Text = 0
            txtSubTotal.Text = 0
            txtdis.Text = 0
            txtDisPer.Text = 0
            For k As Integer = 0 To dgviewitem.Rows.Count - 1
                ' Each running sum is rounded and formatted to DecNo at every step.
                txtTotaltax.Text = Format(Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(k).Cells("colTaxAmt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                txtSubTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(k).Cells("colTaxable").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                txtdis.Text = Format(Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(k).Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
            Next


            ' The recomputed tax, subtotal and discount feed total_changeRoundoff.
            total_changeRoundoff()

        End If

        ' Stops the grid from offering a new blank row after an edit.
        dgviewitem.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Only the quantity column is validated. A non-numeric entry is reset to 0 and the stock check
    ''' is skipped.
    ''' </summary>
    Private Sub dgviewitem_CellValidated(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellValidated
        If e.ColumnIndex = 4 Then
            dgviewitem.AllowUserToAddRows = False

            Dim oqty, tqty As Double
            Dim dt As DataTable
            oqty = 0
            tqty = 0
            If Not IsNumeric(dgviewitem.CurrentRow.Cells("colQuantity").Value) Then
                MsgBox("Please enter a numeric value")
                dgviewitem.CurrentRow.Cells("colQuantity").Value = 0
                Exit Sub
            End If

            ' oqty is the stock figure for this company, item, barcode, subcategory and item code.
            oqty = op.getmaximumqtyduplicate(dgviewitem.CurrentRow.Cells("colcompany").Value, dgviewitem.CurrentRow.Cells("colItem").Value, "0", dgviewitem.CurrentRow.Cells("colbcode").Value, dgviewitem.CurrentRow.Cells("colsubcategory").Value, dgviewitem.CurrentRow.Cells("colitemcode").Value)
            tqty = 0
            dt = New DataTable
            dt = op.selecttype(com.fetch_company)
            ' The stock limit is enforced only when settings column 19 is "NO"; otherwise any
            ' quantity is accepted.
            If dt.Rows(0).Item(19) = "NO" Then


                ' Quantities of every row with the same company, item, subcategory and barcode are
                ' added, the current row included, so an item split over several lines is checked
                ' as a whole.
                For k As Integer = 0 To dgviewitem.Rows.Count - 1
                    If dgviewitem.Rows(k).Cells("colcompany").Value = dgviewitem.CurrentRow.Cells("colcompany").Value And dgviewitem.Rows(k).Cells("colItem").Value = dgviewitem.CurrentRow.Cells("colItem").Value And dgviewitem.Rows(k).Cells("colsubcategory").Value = dgviewitem.CurrentRow.Cells("colsubcategory").Value And dgviewitem.Rows(k).Cells("colbcode").Value = dgviewitem.CurrentRow.Cells("colbcode").Value Then
                        tqty += Val(dgviewitem.Rows(k).Cells("colQuantity").Value)
                    End If
                Next


                ' Example: stock 10 with rows of 6 and 5 gives a total of 11, which exceeds 10, so
                ' the current row's quantity is reset to 0.
                If tqty > oqty Then
                    MsgBox("Quantity is more than in the stock")
                    dgviewitem.CurrentRow.Cells("colQuantity").Value = 0
                    Exit Sub
                End If
            Else

            End If

            ' Commits the edited quantity into the cell's value.
            dgviewitem.CommitEdit(DataGridViewDataErrorContexts.Commit)

            dgviewitem.AllowUserToAddRows = False
        End If

    End Sub

    ''' <summary>
    ''' Enter goes on to Save, and Escape steps back to the paid amount.
    ''' </summary>
    Private Sub txtroundoff_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtroundoff.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtPAmt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every change to the round-off text recalculates the totals.
    ''' </summary>
    Private Sub txtroundoff_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtroundoff.TextChanged
        total_changeRoundoff()
    End Sub


End Class

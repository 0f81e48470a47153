' Recalculates sales-return line amounts whenever a grid cell is edited, then totals every row
' into the footer boxes and derives the grand total and balance from them. The cell-edit handler
' computes a row's tax, taxable, total and net values. For tax-inclusive rows it first splits tax
' out of the unit price. After that it sums all rows and calls total_changeRoundoff, which the
' round-off box also calls on every change. Quantity validation checks the rows against stock, and
' separate helpers issue the next serial numbers, look up an order's distributor and send print
' requests labelled by copy type.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Math
Imports System.Windows.Forms
Imports OnBarcode.Barcode
Imports System.Security.Cryptography

Partial Public Class Form8SalesReturnEntry
    Private Sub dgviewitem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellEndEdit
        Dim StaxAmt As Double
        Dim Gsttaxable As Double
        Dim g As Double
        Dim it As Integer
        ' Rows with no item are left untouched, so partly filled rows never reach the tax
        ' arithmetic or the totals.
        If Trim(dgviewitem.CurrentRow.Cells("colItem").Value) = "" Then
            Exit Sub
        End If
        If dgviewitem.Rows.Count = 0 Then
            Exit Sub
        End If
        nv = 0
        taxablevalue = 0
        Gsttaxable = 0
        ' Only edits in columns 4, 6 or 7 trigger recalculation. Column 4 is the quantity column
        ' that the validation handler also checks.
        If e.ColumnIndex = 4 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
            '**********************************************************************************************
            If dgviewitem.CurrentRow.Cells("coltax_type").Value = "Ex" Then
                dgviewitem.CurrentRow.Cells("colTaxAmt").Value = Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo)

                nv = Math.Round(Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) * Val(dgviewitem.CurrentRow.Cells("colUP").Value), DecNo)
                If dgviewitem.CurrentRow.Cells("colfreeqty").Value.ToString = "With Cost" Then
                    dgviewitem.CurrentRow.Cells("colTotal").Value = nv
                Else
                    dgviewitem.CurrentRow.Cells("colTotal").Value = 0
                End If
                taxablevalue = nv
                StaxAmt = Math.Round(taxablevalue * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo)
                If dgviewitem.CurrentRow.Cells("colfreeqty").Value.ToString = "With Cost" Then
                    Gsttaxable = taxablevalue
                Else
                    Gsttaxable = 0
                End If
                ' A row not marked "With Cost" keeps a zero taxable value and net value, and its
                ' Total carries only the tax amount.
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
                ' umd is the gross-to-net divisor; for example, 5% tax gives 1.05. The tax
                ' contained in a gross amount is gross / umd * rate / 100.
                Dim umd As Double
                umd = (100 + Val(dgviewitem.CurrentRow.Cells("colTaxP").Value)) / 100
                Dim PuP As Double
                ' The reference price comes from the s_price column when TrnType is "R" and from
                ' w_s_price otherwise. It is fetched for every inclusive row but used only when
                ' the edit is not in column 6.
                PuP = fetchpprice(dgviewitem.CurrentRow.Cells("colcompany").Value, dgviewitem.CurrentRow.Cells("colItem").Value, dgviewitem.CurrentRow.Cells("colbcode").Value, dgviewitem.CurrentRow.Cells("colsubcategory").Value, IIf(TrnType = "R", "s_price", "w_s_price"), dgviewitem.CurrentRow.Cells("colitemcode").Value)
                ' An edit in column 6 splits tax out of the price typed in the row. For example,
                ' UP 100, quantity 2 and 5% give g = round(200 / 1.05 * 0.05) = 9.52, and UP
                ' becomes 100 - 9.52 / 2 = 95.24.
                If e.ColumnIndex = 6 Then
                    g = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) / umd * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    dgviewitem.CurrentRow.Cells("colTaxAmt").Value = g
                    ' With zero quantity the per-unit tax cannot be subtracted, so the price is
                    ' divided by umd instead.
                    dgviewitem.CurrentRow.Cells("colUp").Value = Format(IIf(Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) = 0, Val(dgviewitem.CurrentRow.Cells("colUp").Value) / umd, Val(dgviewitem.CurrentRow.Cells("colUp").Value) - g / Val(dgviewitem.CurrentRow.Cells("colQuantity").Value)), IIf(DecNo = 2, "0.00", "0.0000"))
                Else
                    g = Format(Math.Round(PuP * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) / umd * Val(dgviewitem.CurrentRow.Cells("colTaxP").Value) / 100, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    dgviewitem.CurrentRow.Cells("colTaxAmt").Value = g
                    dgviewitem.CurrentRow.Cells("colUp").Value = Format(IIf(Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) = 0, PuP / umd, PuP - g / Val(dgviewitem.CurrentRow.Cells("colQuantity").Value)), IIf(DecNo = 2, "0.00", "0.0000"))
                End If
                If Trim(dgviewitem.CurrentRow.Cells("colfreeqty").Value) = "With Cost" Then
                    dgviewitem.CurrentRow.Cells("colTaxable").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    dgviewitem.CurrentRow.Cells("colTotal").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    ' Net adds the extracted tax back. Continuing the example, 95.24 * 2 + 9.52 =
                    ' 200.00 before the discount, which recovers the original gross.
                    dgviewitem.CurrentRow.Cells("colNetVal").Value = Format(Math.Round(Val(dgviewitem.CurrentRow.Cells("colUP").Value) * Val(dgviewitem.CurrentRow.Cells("colQuantity").Value) + g - Val(dgviewitem.CurrentRow.Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                Else
                    dgviewitem.CurrentRow.Cells("colTaxable").Value = "0"
                    dgviewitem.CurrentRow.Cells("colTotal").Value = dgviewitem.CurrentRow.Cells("colTaxAmt").Value
                    dgviewitem.CurrentRow.Cells("colNetVal").Value = "0"
                End If
            End If
            ' colQty mirrors the edited quantity so the two columns stay equal after every
            ' recalculation.
            dgviewitem.CurrentRow.Cells("colQty").Value = dgviewitem.CurrentRow.Cells("colQuantity").Value
            '**************************************************************************************************************
            txtTotaltax.Text = 0
            txtSubTotal.Text = 0
            txtdis.Text = 0
            txtDisPer.Text = 0

            For it = 0 To dgviewitem.Rows.Count - 1
                txtTotaltax.Text = Format(Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(it).Cells("colTaxAmt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                txtSubTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(it).Cells("colTaxable").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                txtdis.Text = Format(Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(it).Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
            Next
            total_changeRoundoff()
        End If

        dgviewitem.AllowUserToAddRows = False


    End Sub

    ''' <summary>
    ''' Validates the quantity column (index 4) once the user leaves the cell, before stock can be
    ''' over-committed.
    ''' </summary>
    Private Sub dgviewitem_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellValidated
        If e.ColumnIndex = 4 Then
            dgviewitem.AllowUserToAddRows = False
            Dim supplystk As Double
            Dim orgstk As Double
            supplystk = 0
            orgstk = 0

            ' Non-numeric input is reset to 0 and the stock check is skipped for this pass.
            If Not IsNumeric(dgviewitem.CurrentRow.Cells("colQuantity").Value) Then
                MsgBox("Please enter a numeric value")
                dgviewitem.CurrentRow.Cells("colQuantity").Value = 0
                Exit Sub
            End If
            supplystk = op.getmaximumqtyduplicate(dgviewitem.CurrentRow.Cells("colcompany").Value, dgviewitem.CurrentRow.Cells("colItem").Value, "0", dgviewitem.CurrentRow.Cells("colbcode").Value, dgviewitem.CurrentRow.Cells("colsubcategory").Value, dgviewitem.CurrentRow.Cells("colitemcode").Value)

            Dim dt As New DataTable
            dt = op.selecttype(com.fetch_company)
            ' When column 19 of the company settings is "NO", quantities are summed over every row
            ' with the same company, item, subcategory and barcode, the current row included. The
            ' sum is compared with the stock figure returned by getmaximumqtyduplicate. Item code
            ' is used for the stock lookup but not for matching rows.
            If dt.Rows(0).Item(19) = "NO" Then
                For r As Integer = 0 To dgviewitem.Rows.Count - 1
                    If dgviewitem.Rows(r).Cells("colcompany").Value = dgviewitem.CurrentRow.Cells("colcompany").Value And dgviewitem.Rows(r).Cells("colItem").Value = dgviewitem.CurrentRow.Cells("colItem").Value And dgviewitem.Rows(r).Cells("colsubcategory").Value = dgviewitem.CurrentRow.Cells("colsubcategory").Value And dgviewitem.Rows(r).Cells("colbcode").Value = dgviewitem.CurrentRow.Cells("colbcode").Value Then
                        orgstk += Val(dgviewitem.Rows(r).Cells("colQuantity").Value)
                    End If
                Next
                ' If the sum exceeds stock, the current row's quantity is reset to 0 and the edit
                ' is not committed.
                If orgstk > supplystk Then
                    MsgBox("Quantity is more than in the stock")
                    dgviewitem.CurrentRow.Cells("colQuantity").Value = 0
                    Exit Sub
                End If
            Else

            End If
            dgviewitem.CommitEdit(DataGridViewDataErrorContexts.Commit)
            dgviewitem.AllowUserToAddRows = False
        End If

    End Sub

    Private Sub txtroundoff_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtroundoff.KeyDown
        ' Enter moves on to Save, and Escape returns to the paid-amount box.
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtPAmt.Focus()
        End If
    End Sub

    Private Sub txtroundoff_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtroundoff.TextChanged
        ' Any change to the round-off recomputes the grand total and balance at once.
        total_changeRoundoff()
    End Sub

    ''' <summary>
    ''' Which discount box is enabled selects the formula. In every branch the balance is grand
    ''' total + old balance - (cash amount + paid amount), rounded to 2 places.
    ''' </summary>
    Public Sub total_changeRoundoff()
        Try
            ' In item-discount mode the discount is not subtracted again. The percentage is taken
            ' against the pre-discount base; for example, a discount of 10 on a subtotal of 90
            ' gives 10 / 100 = 10%.
            If txtItemdis.Enabled = True Then
                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim), 2)
                txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
                txtDisPer.Text = Math.Round((Val(txtdis.Text) / (Val(txtSubTotal.Text) + Val(txtdis.Text))) * 100, 2)
            ElseIf txtdis.Enabled = True Then
                Dim dt As New DataTable
                dt = op.selecttype(com.fetch_company)
                ' Column 21 of the company settings only changes formatting. "NO" leaves the
                ' rounded value as it is; otherwise the same 2-place value is shown with four
                ' decimals.
                If dt.Rows(0).Item(21) = "NO" Then
                    txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) - Val(txtdis.Text.Trim) + Val(txtroundoff.Text.Trim), 2)
                    txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
                Else
                    txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) - Val(txtdis.Text.Trim) + Val(txtroundoff.Text.Trim), 2), "0.0000")
                    txtBAmt.Text = Format(Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2), "0.0000")
                End If
                txtDisPer.Text = Math.Round(Val(txtdis.Text) / Val(txtSubTotal.Text) * 100, 2)
            Else
                ' When neither discount box is enabled, the discount amount is derived from the
                ' percentage; for example, 5% of 200 gives 10.
                txtdis.Text = Val(txtSubTotal.Text) * Val(txtDisPer.Text) / 100
                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) - Val(txtdis.Text.Trim) + Val(txtroundoff.Text.Trim), 2)
                txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtChange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChange.TextChanged

    End Sub

    Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Print is called unless both rbopt2 and rbopt3 are checked.
        If rbopt2.Checked = False Or rbopt3.Checked = False Then
            Print("")
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Print("")

    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' The argument is the copy label passed to Print; the plain print button passes an empty
        ' label.
        Print("ORIGINAL")
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Print("DUPLICATE")
    End Sub

    ''' <summary>
    ''' Returns one more than the highest slno in CUSTOMERRECORDS. For example, a maximum of 41
    ''' returns 42.
    ''' </summary>
    Public Function AutoGenerate() As Integer
        Dim ManualCommand As New SqlCommand("select max (slno) from CUSTOMERRECORDS", con.dupcon)

        Dim newSlno As Integer = 0
        ' The connection is opened only if it is closed, and the Finally block always closes it,
        ' even if the query throws.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Try
            Dim rr As Object = ManualCommand.ExecuteScalar
            ' MAX over an empty table yields NULL, which arrives as DBNull, so numbering starts at
            ' 1.
            If rr Is DBNull.Value Then
                newSlno = 1
            Else
                newSlno = rr + 1
            End If
        Finally
            con.dupcon.Close()
        End Try
        Return newSlno
    End Function

    ''' <summary>
    ''' Works the same way as AutoGenerate but over creditnote_header, so credit notes are numbered
    ''' independently.
    ''' </summary>
    Public Function AutoGenerateCRNNO() As Integer
        Dim ManualCommand As New SqlCommand("select max (slno) from creditnote_header", con.dupcon)

        Dim AUTOGENERATE As Integer = 0
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Try
            Dim rr As Object = ManualCommand.ExecuteScalar
            If rr Is DBNull.Value Then
                AUTOGENERATE = 1
            Else
                AUTOGENERATE = rr + 1
            End If
        Finally
            con.dupcon.Close()
        End Try
        Return AUTOGENERATE
    End Function

    ''' <summary>
    ''' On Enter, focus moves to the search box and the typed number is checked against
    ''' purchase-order headers of type SAL. The number is trimmed and upper-cased before the query.
    ''' </summary>
    Private Sub txtOrderNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrderNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.KeyCode = Keys.Enter Then
                CType(txtSearch, Control).Focus()

                Dim adp1 As New SqlDataAdapter("select pno,distributor from purch_order_header where typ='SAL' and pno=@pno order by id ", con.dupcon)
                adp1.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                Dim dep As New DataTable
                ' Fill opens and closes the connection itself when it is closed, so no explicit
                ' Open is needed here.
                adp1.Fill(dep)
                ' An unknown number clears both boxes and unlocks the party field for manual
                ' entry.
                If dep.Rows.Count = 0 Then
                    MsgBox("This Order Number Does Not Exist", MsgBoxStyle.Information)
                    txtOrderNo.Focus()
                    txtTo.Enabled = True
                    txtTo.Clear()
                    txtOrderNo.Clear()
                    txtOrderNo.Focus()
                Else
                    ' A match fills the party from the first row's distributor and locks the
                    ' field, so it cannot differ from the order.
                    txtTo.Text = dep.Rows(0).Item(1)
                    txtTo.Enabled = False
                End If
                con1.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the order number drops the previously looked-up party and manual order number
    ''' and unlocks the party field. A stale distributor therefore never stays attached to a changed
    ''' number.
    ''' </summary>
    Private Sub txtOrderNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOrderNo.TextChanged
        txtManOrdNo.Clear()
        txtTo.Clear()
        txtTo.Enabled = True
    End Sub

    Private Sub txtItemDutyTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDutyTax.KeyDown
        ' Enter moves on to the Add button, and Escape goes back to the rack box.
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtrack.Focus()
        End If
    End Sub

    Private Sub txtItemDutyTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemDutyTax.TextChanged
    End Sub

    Private Sub txtrack_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrack.TextChanged

    End Sub

    Private Sub txtItemdis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemdis.TextChanged

    End Sub

End Class

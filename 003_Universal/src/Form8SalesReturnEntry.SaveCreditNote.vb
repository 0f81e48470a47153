' Handles the Save button of the credit-note form. It checks the user's right to add transactions,
' the customer, the amounts and the chosen payment mode, then writes the return through con1
' inside the transaction trans. A chain of validation checks jumps to the SaveEntry label only
' when every check for the selected mode passes. After that, the cheque modes (rb2, rb5) and all
' other modes run two parallel chains of inserts, and each step runs only when the status returned
' by the step before it is 1, or above 0. A broken chain rolls the transaction back with a
' "Failed" message; a complete chain flags the original invoice with return_status=1, commits,
' locks the grid and enables the print buttons.
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports OnBarcode.Barcode.WinForms
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exits taken before con1 is opened leave the database untouched. Exits after trans has begun
    ''' either roll back and close con1 first, or commit on one of the two success paths.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim chequeStatus As Integer
        ' These status flags are locals that start at 0, so a step that is skipped or returns
        ' something other than 1 leaves every later flag at 0 and sends control to the rollback
        ' branch.
        Dim accountStatus, masterStatus, sd, sm, si, salesDetailStatus, detailsStatus, expenseStatus, sundryStatus, activityStatus, bankFlag As Integer
        Dim sundryCheck As String
        Dim balance As Double
        ' Nothing is validated or saved for a user whose Right_To_Add_Trn flag is False; only the
        ' message is shown.
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
        Else
            ' The name check trims the text and upper-cases it, so "petty sales " is refused just
            ' like "PETTY SALES".
            If txtTo.Text.Trim().ToUpper = "PETTY SALES" Then
                MsgBox("You can't return this bill", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Turning on AllowUserToAddRows keeps a blank new row at the end of the grid, which is
            ' why the item loops below stop at Rows.Count - 2. For example, 3 items give Count 4,
            ' so the loops visit indices 0 to 2.
            dgviewitem.AllowUserToAddRows = True
            btnSave.Focus()

            Dim row As Integer = dgviewitem.Rows.Count - 1
            Dim dt6 As New DataTable
            Dim i As Integer
            ' OldPayAmt caps the paid amount. If it is 500 and 600 is typed, the box is reset to
            ' 500 and the save stops here, because this branch has no GoTo.
            If Val(txtPAmt.Text) > OldPayAmt Then
                MsgBox("Paid Amount Is greater than received amount ", MsgBoxStyle.Information, "Discount")
                txtPAmt.Text = OldPayAmt
                txtPAmt.Focus()
            Else
                ' The first row of the company settings chooses the detail writer. Column 9 equal
                ' to BATCHCODE, TEXTILE or WOOD selects the batch insert; any other value selects
                ' the barcode insert further down.
                dt6 = op.selecttype(com.fetch_company())
                Dim Batch As String

                If dt6.Rows(0).Item(9) = "BATCHCODE" Or dt6.Rows(0).Item(9) = "TEXTILE" Or dt6.Rows(0).Item(9) = "WOOD" Then
                    Batch = "BATCH"
                Else
                    Batch = "BAR"
                End If
                ' Each failed check below shows a message and moves focus to the field at fault,
                ' then falls through to the Exit Sub after the chain. Only the GoTo statements
                ' reach SaveEntry.
                If txtTo.Text = "" Then

                    MsgBox("please select a customer ", MsgBoxStyle.Information, "Select customer")
                    txtSearch.Focus()

                ElseIf txtaddress.Text = "" Then

                    MsgBox("please enter customer address ", MsgBoxStyle.Information, "Select customer")
                    txtaddress.Focus()


                ElseIf txtdis.Text = "" Or Not IsNumeric(txtdis.Text.Trim) Then
                    MsgBox("please enter discount amount", MsgBoxStyle.Information, "Discount")
                    txtdis.Clear()
                    txtdis.Focus()
                ElseIf txtroundoff.Text.Trim = "" Or Not IsNumeric(txtroundoff.Text.Trim) Then
                    MsgBox("Please enter roundoff value")

                ElseIf txtPAmt.Text.Trim = "" Or Not IsNumeric(txtPAmt.Text.Trim) Then
                    MsgBox("please enter paid amount", MsgBoxStyle.Information, "Paid Amount")
                    txtPAmt.Clear()
                    txtPAmt.Focus()
                ElseIf dgviewitem.Rows(0).Cells("colcompany").Value = Nothing Then
                    MsgBox("please select any item", MsgBoxStyle.Information)
                    cbocompany.Focus()
                ElseIf rb1.Checked Then
                    If Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                        MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                        txtPAmt.Focus()
                    Else
                        GoTo SaveEntry

                    End If
                    ' This line is reached only after the cash check fails, because success leaves
                    ' through GoTo SaveEntry.
                    Exit Sub
                ElseIf rb2.Checked Or rb5.Checked Then
                    If cbobank.Text = "" Then
                        MsgBox("Please select the bank name", MsgBoxStyle.Information)
                        cbobank.Focus()

                    ElseIf cbobranch.Text = "" Then
                        MsgBox("please select the branch name", MsgBoxStyle.Information)
                        cbobranch.Focus()

                    ElseIf cboaccno.Text = "" Then
                        MsgBox("please select the account number", MsgBoxStyle.Information)
                        cboaccno.Focus()

                    ElseIf txtcno.Text = "" Then
                        MsgBox("please enter the cheque number", MsgBoxStyle.Information)
                        txtcno.Focus()

                    ElseIf txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then
                        MsgBox("please enter the cheque amount", MsgBoxStyle.Information)
                        txtcamt.Clear()
                        txtcamt.Focus()
                    ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                        MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                        txtcamt.Focus()
                    Else
                        GoTo SaveEntry
                    End If
                ElseIf rb3.Checked Or rb6.Checked Then
                    If cbobank.Text = "" Then
                        MsgBox("Please select the bank name", MsgBoxStyle.Information)
                        cbobank.Focus()
                    ElseIf cbobranch.Text = "" Then
                        MsgBox("please select the branch name", MsgBoxStyle.Information)
                        cbobranch.Focus()
                    ElseIf cboaccno.Text = "" Then
                        MsgBox("please select the account number", MsgBoxStyle.Information)
                        cboaccno.Focus()
                    ElseIf txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then
                        MsgBox("please enter the cheque amount", MsgBoxStyle.Information)
                        txtcamt.Clear()
                        txtcamt.Focus()
                    ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                        MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                        txtPAmt.Focus()
                    Else
                        GoTo SaveEntry
                    End If
                Else

                    ' When rb4 or no mode is selected, the state combo handler runs first so its
                    ' effects are in place before the save goes ahead without further checks.
                    cmbstate_SelectedIndexChanged(sender, e)
                    GoTo SaveEntry

                End If
                Exit Sub
' This label is reached only through the GoTo statements above. The Exit Sub before it stops every
' path that failed validation.
SaveEntry:

                ' The discount check is repeated here because the checks above only test that the
                ' discount is numeric, not how it compares with the total.
                If Val(txtdis.Text) > Val(txtGrandTotal.Text) Then
                    MsgBox("Discount Is greater than grandtotal amount ", MsgBoxStyle.Information, "Discount")
                    txtdis.Clear()
                    txtdis.Focus()
                    Exit Sub
                End If
                ' A non-numeric phone number is replaced with 0 before it is passed to
                ' insertcustomerrecords.
                If IsNumeric(txtphone.Text) = False Then
                    txtphone.Text = 0

                End If
                ' Only a NullReferenceException is caught in this block, and it is swallowed, so
                ' the save continues even if the invoice label or the quantity checks did not
                ' finish.
                Try

                    Dim j As Integer = 0
                    ' Column 17 of the settings row decides the number shown in lblestinno. DAILY
                    ' takes a number from fetchinnoEst for the selected date; any other value
                    ' reuses the invoice number.
                    If dt6.Rows(0).Item(17) = "DAILY" Then
                        lblestinno.Text = op.fetchinnoEst(dtpdate.Text.Trim)
                    Else
                        lblestinno.Text = txtInvoiceNo.Text.Trim


                    End If

                    ' Any item row whose quantity equals 0 stops the whole save before a
                    ' transaction exists, so nothing has been written yet.
                    For row = 0 To dgviewitem.Rows.Count - 2

                        If dgviewitem.Rows(row).Cells("colQuantity").Value = 0 Then
                            MsgBox("Please enter required quantity")
                            Exit Sub
                        End If
                    Next

                    Dim dt As New DataTable
                    dt = op.selecttype(com.fetch_company())

                Catch ex As NullReferenceException

                End Try


                ' ty is the payment-type text stored with the account and master rows. rb5 and rb6
                ' leave it unset. chequeStatus becomes 1 for rb2 and rb5, 0 for rb1, rb3 and rb6,
                ' and stays at its default 0 for rb4.
                Dim ty As String
                If (rb1.Checked) Then
                    ty = "Cash"
                    chequeStatus = 0
                End If
                If (rb2.Checked) Then
                    ty = "Checque thru bank"
                    chequeStatus = 1
                End If
                If (rb3.Checked) Then
                    ty = "Cash thru bank"
                    chequeStatus = 0

                End If

                If (rb4.Checked) Then
                    ty = "Both"
                End If

                If (rb5.Checked) Then
                    chequeStatus = 1
                End If

                If (rb6.Checked) Then
                    chequeStatus = 0
                End If
                ' btype is one of four codes taken from the rbopt buttons when cb1 is checked;
                ' otherwise it is the literal string "Null", not Nothing.
                Dim btype As String
                If (cb1.Checked) Then
                    If rbopt1.Checked Then
                        btype = "8d"
                    ElseIf rbopt2.Checked Then
                        btype = "8b"
                    ElseIf rbopt3.Checked Then
                        btype = "8"
                    ElseIf rbopt4.Checked Then
                        btype = "8h"
                    End If
                Else
                    btype = "Null"
                End If


                ' When the balance exceeds the customer's limit, the user may still continue;
                ' answering No ends the handler before anything is written.
                If txtBAmt.Text > creditlimit() Then
                    If MsgBox("Debit Limit of " & txtTo.Text.ToUpper & " Is Rs:" & creditlimit() & "/- Do you Want to continue ", MsgBoxStyle.YesNo, "Debit Limit Exceeds!!") = MsgBoxResult.No Then

                        Exit Sub
                    End If
                End If

                ' The serial number in cell 1 is rewritten as 1, 2, 3 and so on, and the blank new
                ' row is numbered too. The detail inserts later pass cell 1 as each line's serial.
                For r = 0 To dgviewitem.Rows.Count - 1
                    dgviewitem.Rows(r).Cells(1).Value = r + 1

                Next

                ' The database work below runs only when cb1 is checked. With cb1 cleared, the
                ' handler ends here after renumbering and saves nothing.
                If Not cb1.Checked = True Then

                Else
                    If txtTo.Text.Trim.ToUpper = "PETTY SALES" Then
                        txtdis.Text = Val(txtGrandTotal.Text.Trim) - Val(txtPAmt.Text.Trim) + itmdis

                        If Not txtdis.Enabled Then
                            Dim disamt As Double
                            disamt = Val(txtdis.Text) - itmdis
                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim()) - disamt, 2)
                            txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
                        Else

                            txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim()) - Val(txtdis.Text.Trim()), 2)
                            txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
                        End If
                    Else
                        ' total_changeRoundoff is called before any totals are read, so the
                        ' account and master rows receive freshly recomputed text-box values.
                        rb2.Enabled = True
                        rb3.Enabled = True
                        rb4.Enabled = True
                        total_changeRoundoff()
                    End If

                    ' Any exception thrown from here on is handled by the Catch at the end, which
                    ' rolls back trans and closes con1.
                    Try
                        ' trans is the shared transaction: every call below that receives con1 and
                        ' trans joins it and is undone by a rollback.
                        con1.Open()
                        'Create transaction object


                        trans = con1.BeginTransaction()

                        ' For the bank-cash modes, the account's state is set whenever
                        ' checkbankstate reports 0.
                        If rb3.Checked = True Or rb6.Checked = True Then
                            Dim bankstate As Integer = pe.checkbankstate(cbobank.Text.Trim.ToUpper(), cbobranch.Text.Trim.ToUpper(), cboaccno.Text.Trim.ToUpper, con1, trans)
                            If (bankstate = 0) Then
                                pe.changebankstate(cbobank.Text.Trim.ToUpper(), cbobranch.Text.Trim.ToUpper(), cboaccno.Text.Trim.ToUpper)

                            End If


                        End If

                        ' For cash and "Both", the company's cash state is changed whenever
                        ' checkcashstate reports 0.
                        If rb1.Checked = True Or rb4.Checked = True Then
                            Dim cashstate As Integer = pe.checkcashstate(fetch_company())
                            If (cashstate = 0) Then
                                pe.changecashstate(fetch_company())

                            End If
                        End If

                        ' Cheque path. A cheque number already recorded for this bank is refused,
                        ' trans is rolled back and the cheque box is cleared for re-entry.
                        If rb2.Checked = True Or rb5.Checked = True Then
                            Dim Dupcheck As String
                            Dupcheck = bank.duplication_check_dup_sales(txtcno.Text.Trim(), cbobank.Text.Trim.ToUpper(), con1, trans)

                            If (Dupcheck = 1) Then
                                MsgBox("Invalid cheque", MsgBoxStyle.Information, "Sales Entry")
                                trans.Rollback()
                                con1.Close()

                                txtcno.Text = ""
                                txtcno.Focus()
                                Exit Sub
                            End If

                            ' The return number is "CR" plus the credit-note number. Grand total,
                            ' paid and balance are passed negated, so a grand total of 1200 goes
                            ' in as -1200, while the same total is also passed unsigned later in
                            ' the argument list.
                            accountStatus = op.insertsalesaccountduplicate("CR" & txtCrnNo.Text.Trim(), dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper(), txtTo.Text.Trim, -Val(txtGrandTotal.Text), -Val(txtPAmt.Text), -Val(txtBAmt.Text), txtaddress.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper(), ty, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper(), cboaccno.Text.Trim.ToUpper(), txtfyear.Text.Trim, TrnType, UPI, con1, trans)


                            If (accountStatus = 1) Then
                                sd = 1
                            End If

                            ' The master row is written only when the account insert reported
                            ' exactly 1.
                            If sd = 1 Then

                                masterStatus = insertsalesmasterduplicate(txtInvoiceNo.Text, btype, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper(), txtaddress.Text, txtTin.Text, txtCST.Text, Val(txtSubTotal.Text), Val(txtCess.Text), Val(txtTotaltax.Text), Val(txtdis.Text.Trim), Val(txtGrandTotal.Text), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), ty, txtcno.Text.Trim, Val(txtcamt.Text.Trim), dtpcdate.Value.ToShortDateString, Val(txtoldbalance.Text.Trim()), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim, CInt(Val(lblno.Text.Trim)), chequeStatus, Val(txtfright.Text.Trim), txtfyear.Text.Trim, Val(txtCashreceived.Text.Trim()), Val(txtChange.Text.Trim), txtCompanyName.Text.Trim, txtUid.Text.Trim, emp_id, lblestinno.Text.Trim(), Val(txtroundoff.Text.Trim), txtOrderNo.Text.Trim, Val(txtItemDutyTax.Text), txtManOrdNo.Text.Trim.ToUpper, txtgst.Text.Trim.ToUpper(), cmbstate.Text.Trim.ToUpper(), txtst_code.Text.Trim.ToUpper(), con1, trans)

                            End If

                            If masterStatus = 1 Then
                                sm = 1
                            End If

                            ' stockAddduplicate runs once per item row. si keeps only the last
                            ' row's result, and that value alone gates the detail inserts.
                            If (sm > 0) Then
                                For i = 0 To dgviewitem.Rows.Count - 2

                                    si = stockAddduplicate(dgviewitem.Rows(i).Cells(2).Value, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells("colQuantity").Value, dgviewitem.Rows(i).Cells(5).Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, con1, trans)

                                Next
                            End If

                            If si > 0 Then
                                ' Batch mode writes each line with insertsalesdetailsduplicate;
                                ' barcode mode uses the barcode variant, which also takes
                                ' colbarcode and orders its arguments differently.
                                If Batch = "BATCH" Then
                                    For g = 0 To dgviewitem.Rows.Count - 2
                                        salesDetailStatus = insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper(), dgviewitem.Rows(g).Cells(1).Value, dgviewitem.Rows(g).Cells(2).Value.ToString, dgviewitem.Rows(g).Cells(3).Value, dgviewitem.Rows(g).Cells(4).Value, dgviewitem.Rows(g).Cells(5).Value, dgviewitem.Rows(g).Cells(6).Value, dgviewitem.Rows(g).Cells(7).Value, dgviewitem.Rows(g).Cells(8).Value, dgviewitem.Rows(g).Cells(9).Value, dgviewitem.Rows(g).Cells(10).Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows(g).Cells("colbcode").Value, dgviewitem.Rows(g).Cells("colventor").Value, txtfyear.Text.Trim(), dgviewitem.Rows(g).Cells("coltax_type").Value, dgviewitem.Rows(g).Cells("colmrp").Value, dgviewitem.Rows(g).Cells("coldis").Value, dgviewitem.Rows(g).Cells("colsubcategory").Value, dgviewitem.Rows(g).Cells("colPcs").Value, dgviewitem.Rows(g).Cells("colQty").Value, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(g).Cells("colfreeqty").Value, Val(dgviewitem.Rows(g).Cells("colTaxable").Value), Val(dgviewitem.Rows(g).Cells("colExper").Value), Val(dgviewitem.Rows(g).Cells("colEx").Value), Trim(dgviewitem.Rows(g).Cells("colBatterySlNo").Value), dgviewitem.Rows(g).Cells("colCGST").Value, dgviewitem.Rows(g).Cells("colcgstamt").Value, dgviewitem.Rows(g).Cells("colSGST").Value, dgviewitem.Rows(g).Cells("colsgstamt").Value, dgviewitem.Rows(g).Cells("colitemcode").Value, con1, trans)

                                    Next

                                Else
                                    For g = 0 To dgviewitem.Rows.Count - 2
                                        salesDetailStatus = insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim.ToUpper(), dgviewitem.Rows(g).Cells(1).Value, dgviewitem.Rows(g).Cells(2).Value.ToString, dgviewitem.Rows(g).Cells(3).Value, dgviewitem.Rows(g).Cells(4).Value, dgviewitem.Rows(g).Cells(5).Value, dgviewitem.Rows(g).Cells(6).Value, dgviewitem.Rows(g).Cells(7).Value, dgviewitem.Rows(g).Cells(8).Value, dgviewitem.Rows(g).Cells(9).Value, dgviewitem.Rows(g).Cells(10).Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows(g).Cells("colbcode").Value, dgviewitem.Rows(g).Cells("colventor").Value, txtfyear.Text.Trim(), dgviewitem.Rows(g).Cells("colbarcode").Value, dgviewitem.Rows(g).Cells("coltax_type").Value, dgviewitem.Rows(g).Cells("colmrp").Value, dgviewitem.Rows(g).Cells("colsubcategory").Value, dgviewitem.Rows(g).Cells("colQty").Value, dgviewitem.Rows(g).Cells("colpcs").Value, dgviewitem.Rows(g).Cells("coldis").Value, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(g).Cells("colfreeqty").Value, Val(dgviewitem.Rows(g).Cells("colTaxable").Value), Val(dgviewitem.Rows(g).Cells("colExper").Value), Val(dgviewitem.Rows(g).Cells("colEx").Value), Trim(dgviewitem.Rows(g).Cells("colBatterySlNo").Value), dgviewitem.Rows(g).Cells("colCGST").Value, dgviewitem.Rows(g).Cells("colcgstamt").Value, dgviewitem.Rows(g).Cells("colSGST").Value, dgviewitem.Rows(g).Cells("colsgstamt").Value, dgviewitem.Rows(g).Cells("colitemcode").Value, con1, trans)

                                    Next

                                End If

                            End If

                            ' bankFlag is 1 only for the bank-cash modes. The details row carries
                            ' the cheque amount as a "Debit" with the type "Sales".
                            If salesDetailStatus > 0 Then


                                If rb3.Checked = True Then
                                    bankFlag = 1
                                ElseIf rb6.Checked = True Then
                                    bankFlag = 1
                                Else
                                    bankFlag = 0
                                End If


                                detailsStatus = insertdetails("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), txtTo.Text.Trim.ToUpper() & "-Sales", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper(), txtcno.Text.Trim(), dtpcdate.Value.ToShortDateString(), 0, "False", bankFlag, chequeStatus, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Sales", txtfyear.Text.Trim())


                            End If


                            If detailsStatus = 1 Then


                                ' The sundry check returns a message string, and the branch
                                ' depends on its exact wording. Matching text means the debtor
                                ' already exists, so the balance is recalculated and stored. Any
                                ' other result creates a new debtor.
                                sundryCheck = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim.ToUpper(), "Debtor", con1, trans)
                                If sundryCheck = "The name is already entered !,Please enter another one" Then


                                    balance = getbalancesalesaccountsduplicate(txtTo.Text.Trim.ToUpper(), "Debtor")
                                    sundryStatus = modifysundrydetailsduplicate(txtTo.Text.Trim.ToUpper(), balance, "Debtor")
                                Else
                                    Dim debid As String

                                    ' A new debtor gets an id from generete_id_dup_creditor and
                                    ' starts with the balance in txtBAmt.
                                    debid = generete_id_dup_creditor()
                                    sundryStatus = pe.insertsundrydetailsduplicate(debid, txtTo.Text.Trim.ToUpper(), Val(txtBAmt.Text.Trim), "Debtor", con1, trans)

                                End If

                            End If

                            ' Only a successful debtor update or insert lets the cheque path
                            ' finish and commit.
                            If sundryStatus = 1 Then

                                If rb4.Checked Then
                                    updatecashstatus(fetch_company(), -CDbl(txtPAmt.Text))
                                    addcashtransaction(generate_cashTrasaction_Id(), dtpdate.Value.ToShortDateString, 0.0, CDbl(txtPAmt.Text.Trim), "CR" & txtCrnNo.Text.Trim(), txtTo.Text.Trim.ToUpper() & "-SalesReturn", txtfyear.Text.Trim())
                                    If rb5.Checked Then
                                        expenseStatus = oe.insertotherexpenseswithidduplicate1("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), Val(txtPAmt.Text.Trim), txtTo.Text.Trim.ToUpper() & "-SalesReturn by cash", "Debit", "SalesReturn", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim(), con1, trans)
                                    End If
                                End If

                                ' A customer record is added only when no customer with the same
                                ' name and address exists and the name is not PETTY SALES. Its id
                                ' is "Cust" followed by AutoGenerate().
                                If op.DuplicateCustomer(txtTo.Text.Trim().ToUpper(), txtaddress.Text.Trim.ToUpper(), "") = False And txtTo.Text.ToUpper() <> "PETTY SALES" Then
                                    i = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text, txtaddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim(), "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper(), cmbstate.Text.Trim.ToUpper(), txtst_code.Text.Trim.ToUpper(), 0, "", con1, trans)

                                End If

                                ' A linked order number has its status reset through opsc inside
                                ' the same transaction.
                                If txtOrderNo.Text <> "" Then
                                    opsc.updatePurchaeStatusFalse(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                                End If

                                ' The original invoice is found by the number in txtSearch, not
                                ' txtInvoiceNo, and flagged as returned within the transaction.
                                Dim cmdnew As New SqlCommand("update salesmaster set return_status=1 where invoiceno=@invoiceno", con1, trans)
                                cmdnew.Parameters.AddWithValue("@invoiceno", txtSearch.Text.Trim.ToUpper)
                                cmdnew.ExecuteNonQuery()

                                trans.Commit()
                                con1.Close()
                                MsgBox("Inserted successfully", MsgBoxStyle.Information, "Insertion Success")
                                ' The activity row is written after the commit and is not passed
                                ' con1 or trans, so it is not covered by the rollback.
                                activityStatus = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, login.user, "Sales Entry", "Entry", txtInvoiceNo.Text.Trim.ToUpper, 0.0, " ")

                                ' After a successful save, further edits are blocked and printing
                                ' is enabled.
                                btnSave.Enabled = False

                                btnPrintNew.Enabled = True
                                btneprint.Enabled = True
                                dgviewitem.ReadOnly = True
                                dgviewitem.AllowUserToAddRows = False
                                btnPrintNew.Enabled = True
                                btnPrintNew.Focus()
                            Else
                                ' A broken status chain undoes every insert that joined trans.
                                trans.Rollback()
                                con1.Close()
                                MsgBox("Failed", MsgBoxStyle.Information, "Failed")
                            End If


                        Else


                            ' Non-cheque path. It writes the same account and master rows, then
                            ' adds one activity row per item inside trans and records cash or bank
                            ' movements.
                            accountStatus = op.insertsalesaccountduplicate("CR" & txtCrnNo.Text, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper(), txtTo.Text.Trim.ToUpper(), -Val(txtGrandTotal.Text), -Val(txtPAmt.Text), -Val(txtBAmt.Text), txtaddress.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper(), ty, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper(), cboaccno.Text.Trim.ToUpper(), txtfyear.Text.Trim, TrnType, UPI, con1, trans)


                            If (accountStatus = 1) Then
                                sd = 1
                            End If

                            If sd = 1 Then
                                masterStatus = insertsalesmasterduplicate(txtInvoiceNo.Text, btype, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper(), txtaddress.Text, txtTin.Text, txtCST.Text, Val(txtSubTotal.Text), Val(txtCess.Text), Val(txtTotaltax.Text), Val(txtdis.Text.Trim), Val(txtGrandTotal.Text), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), ty, txtcno.Text.Trim, Val(txtcamt.Text.Trim), dtpcdate.Value.ToShortDateString, Val(txtoldbalance.Text.Trim()), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, CInt(Val(lblno.Text.Trim)), chequeStatus, Val(txtfright.Text.Trim), txtfyear.Text.Trim, Val(txtCashreceived.Text.Trim()), Val(txtChange.Text.Trim), txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, lblestinno.Text.Trim(), Val(txtroundoff.Text.Trim), txtOrderNo.Text.Trim, Val(txtTotExDuty.Text), txtManOrdNo.Text.Trim.ToUpper, txtgst.Text.Trim.ToUpper(), cmbstate.Text.Trim.ToUpper(), txtst_code.Text.Trim.ToUpper(), con1, trans)

                            End If

                            If masterStatus = 1 Then
                                sm = 1
                            End If

                            If (sm > 0) Then

                                ' For each item row, stock is updated and an activity line is
                                ' logged in the same transaction. A unit price of 12.3456 appears
                                ' as "UP:12.35" in the text.
                                For k = 0 To dgviewitem.Rows.Count - 2

                                    si = stockAddduplicate(dgviewitem.Rows(k).Cells(2).Value, dgviewitem.Rows(k).Cells(3).Value, dgviewitem.Rows(k).Cells("colQuantity").Value, dgviewitem.Rows(k).Cells(5).Value, dgviewitem.Rows(k).Cells("colbcode").Value, dgviewitem.Rows(k).Cells("colsubcategory").Value, dgviewitem.Rows(k).Cells("colitemcode").Value, con1, trans)
                                    insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, ("Item return :" & dgviewitem.Rows(k).Cells("colItem").Value.ToString & "  " & dgviewitem.Rows(k).Cells("colsubcategory").Value.ToString & " UP:" & Math.Round(Convert.ToDouble(dgviewitem.Rows(k).Cells("colUP").Value), 2) & " in " & dgviewitem.Rows(k).Cells("colQty").Value), "Credit Note Entry", "Inv No.:" & txtInvoiceNo.Text & " Cr N..:" & txtCrnNo.Text, txtGrandTotal.Text, "Credit Note Entry- Save: " & dgviewitem.Rows(k).Cells("colTotal").Value, con1, trans)
                                Next
                            End If
                            If si > 0 Then
                                If Batch = "BATCH" Then
                                    For g = 0 To dgviewitem.Rows.Count - 2

                                        ' The batch writer in this path converts the numeric cells
                                        ' with Val or CInt first, so empty cells become 0.
                                        salesDetailStatus = insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper(), CInt(Val(dgviewitem.Rows(g).Cells(1).Value)), dgviewitem.Rows(g).Cells(2).Value.ToString, dgviewitem.Rows(g).Cells(3).Value.ToString, Val(dgviewitem.Rows(g).Cells(4).Value), dgviewitem.Rows(g).Cells(5).Value, Val(dgviewitem.Rows(g).Cells(6).Value), Val(dgviewitem.Rows(g).Cells(7).Value), Val(dgviewitem.Rows(g).Cells(8).Value), Val(dgviewitem.Rows(g).Cells(9).Value), Val(dgviewitem.Rows(g).Cells(10).Value), dtpdate.Value.ToShortDateString, dgviewitem.Rows(g).Cells("colbcode").Value, dgviewitem.Rows(g).Cells("colventor").Value, txtfyear.Text.Trim(), dgviewitem.Rows(g).Cells("coltax_type").Value, Val(dgviewitem.Rows(g).Cells("colmrp").Value), Val(dgviewitem.Rows(g).Cells("coldis").Value), dgviewitem.Rows(g).Cells("colsubcategory").Value, Val(dgviewitem.Rows(g).Cells("colPcs").Value), Val(dgviewitem.Rows(g).Cells("colQty").Value), txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, Val(dgviewitem.Rows(g).Cells("colfreeqty").Value), Val(dgviewitem.Rows(g).Cells("colTaxable").Value), Val(dgviewitem.Rows(g).Cells("colExper").Value), Val(dgviewitem.Rows(g).Cells("colEx").Value), Trim(dgviewitem.Rows(g).Cells("colBatterySlNo").Value), dgviewitem.Rows(g).Cells("colCGST").Value, dgviewitem.Rows(g).Cells("colcgstamt").Value, dgviewitem.Rows(g).Cells("colSGST").Value, dgviewitem.Rows(g).Cells("colsgstamt").Value, dgviewitem.Rows(g).Cells("colitemcode").Value, con1, trans)


                                    Next

                                Else


                                    For g = 0 To dgviewitem.Rows.Count - 2

                                        ' This barcode call passes txtcompany rather than
                                        ' txtCompanyName, unlike the batch call above it.
                                        salesDetailStatus = insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim.ToUpper(), dgviewitem.Rows(g).Cells(1).Value, dgviewitem.Rows(g).Cells(2).Value.ToString, dgviewitem.Rows(g).Cells(3).Value, dgviewitem.Rows(g).Cells(4).Value, dgviewitem.Rows(g).Cells(5).Value, dgviewitem.Rows(g).Cells(6).Value, dgviewitem.Rows(g).Cells(7).Value, dgviewitem.Rows(g).Cells(8).Value, dgviewitem.Rows(g).Cells(9).Value, dgviewitem.Rows(g).Cells(10).Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows(g).Cells("colbcode").Value, dgviewitem.Rows(g).Cells("colventor").Value, txtfyear.Text.Trim(), dgviewitem.Rows(g).Cells("colbarcode").Value, dgviewitem.Rows(g).Cells("coltax_type").Value, dgviewitem.Rows(g).Cells("colmrp").Value, dgviewitem.Rows(g).Cells("colsubcategory").Value, dgviewitem.Rows(g).Cells("colQty").Value, dgviewitem.Rows(g).Cells("colpcs").Value, dgviewitem.Rows(g).Cells("coldis").Value, txtcompany.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(g).Cells("colfreeqty").Value, Val(dgviewitem.Rows(g).Cells("colTaxable").Value), Val(dgviewitem.Rows(g).Cells("colExper").Value), Val(dgviewitem.Rows(g).Cells("colEx").Value), Trim(dgviewitem.Rows(g).Cells("colBatterySlNo").Value), dgviewitem.Rows(g).Cells("colCGST").Value, dgviewitem.Rows(g).Cells("colcgstamt").Value, dgviewitem.Rows(g).Cells("colSGST").Value, dgviewitem.Rows(g).Cells("colsgstamt").Value, dgviewitem.Rows(g).Cells("colitemcode").Value, con1, trans)
                                    Next

                                End If

                            End If

                            If salesDetailStatus > 0 Then


                                If rb3.Checked = True Then
                                    bankFlag = 1
                                ElseIf rb6.Checked = True Then
                                    bankFlag = 1
                                Else
                                    bankFlag = 0
                                End If


                                ' This details row matches the cheque path's except for the type
                                ' text "SalesReturn".
                                detailsStatus = insertdetails("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), txtTo.Text.Trim.ToUpper() & "-Sales", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper(), txtcno.Text.Trim(), dtpcdate.Value.ToShortDateString(), 0, "False", bankFlag, chequeStatus, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "SalesReturn", txtfyear.Text.Trim())




                            End If

                            ' One expense entry is written for the mode. For rb3 or rb6 the amount
                            ' is paid plus cheque amount, so paid 300 and cheque 200 give 500.
                            If detailsStatus = 1 Then
                                If rb3.Checked Then
                                    expenseStatus = oe.insertotherexpenseswithidduplicate1("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper() & "-SalesReturn through bank(Cash)", "Debit", "SalesReturn", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim(), con1, trans)
                                End If

                                If rb6.Checked Then
                                    expenseStatus = oe.insertotherexpenseswithidduplicate1("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper() & "-SalesReturn through bank(bankcash & Cash)", "Debit", "SalesReturn", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim(), con1, trans)
                                End If

                                ' Cash and "Both" also record paid plus cheque amount, labelled
                                ' "by cash".
                                If rb1.Checked Or (rb4.Checked And Not rb6.Checked) Then
                                    expenseStatus = oe.insertotherexpenseswithidduplicate1("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper() & "-SalesReturn by cash", "Debit", "SalesReturn", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim(), con1, trans)
                                End If
                                ' rb5 records only the paid amount.
                                If rb5.Checked Then
                                    expenseStatus = oe.insertotherexpenseswithidduplicate1("CR" & txtCrnNo.Text.Trim.ToUpper(), dtpdate.Value.ToShortDateString(), Val(txtPAmt.Text.Trim), txtTo.Text.Trim.ToUpper() & "-SalesReturn by cash", "Debit", "SalesReturn", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim(), con1, trans)
                                End If

                            End If
                            ' If no expense branch matched, expenseStatus stays 0 and the save
                            ' ends in the rollback branch.
                            If expenseStatus = 1 Then
                                sundryCheck = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim.ToUpper(), "Debtor", con1, trans)
                                If sundryCheck = "The name is already entered !,Please enter another one" Then

                                    balance = getbalancesalesaccountsduplicate(txtTo.Text.Trim.ToUpper(), "Debtor")
                                    sundryStatus = modifysundrydetailsduplicate(txtTo.Text.Trim.ToUpper(), balance, "Debtor")
                                Else

                                    Dim debid As String

                                    debid = generete_id_dup_creditor()
                                    sundryStatus = pe.insertsundrydetailsduplicate(debid, txtTo.Text.Trim.ToUpper(), Val(txtBAmt.Text.Trim), "Debtor", con1, trans)


                                End If


                            End If
                            If sundryStatus = 1 Then
                                If detailsStatus = 1 Then
                                    If rb1.Checked = True Or rb4.Checked = True Then
                                        ' With cash or "Both", a company without a cash-in-hand
                                        ' entry stops the save, rolls back trans and asks the user
                                        ' to add that entry.
                                        Dim cashstate As Integer = cashstatuscheck(fetch_company())
                                        If (cashstate = 0) Then
                                            MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                                            trans.Rollback()
                                            con1.Close()
                                            Exit Sub
                                        End If
                                        ' Cash in hand is reduced by the paid amount, so paid 300
                                        ' passes -300. The cash transaction records 300 in its
                                        ' second amount argument.
                                        updatecashstatus(fetch_company(), -CDbl(txtPAmt.Text))
                                        addcashtransaction(generate_cashTrasaction_Id(), dtpdate.Value.ToShortDateString, 0.0, CDbl(txtPAmt.Text.Trim), "CR" & txtCrnNo.Text.Trim(), txtTo.Text.Trim.ToUpper() & "-SalesReturn", txtfyear.Text.Trim())
                                    End If
                                    ' The bank-cash modes add the cheque amount to the selected
                                    ' account's balance and log a bank transaction against the
                                    ' invoice number.
                                    If rb3.Checked = True Or rb6.Checked = True Then
                                        updatebalance(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, CDbl(txtcamt.Text.Trim))
                                        addTransation(generate_Trasaction_Id(), getBankId(cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper()), cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), dtpdate.Value.ToShortDateString, cboaccno.Text.Trim, 0.0, CDbl(txtcamt.Text.Trim), 0.0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper() & "-SalesReturn by cash through bank", txtfyear.Text.Trim())
                                    End If
                                End If
                                If op.DuplicateCustomer(txtTo.Text.Trim().ToUpper(), txtaddress.Text.Trim.ToUpper(), "") = False And txtTo.Text.ToUpper() <> "PETTY SALES" Then
                                    i = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text, txtaddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim(), "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper(), cmbstate.Text.Trim.ToUpper(), txtst_code.Text.Trim.ToUpper(), 0, "", con1, trans)
                                End If

                                If txtOrderNo.Text <> "" Then
                                    opsc.updatePurchaeStatusFalse(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                                End If

                                ' Each returned quantity is taken off sale_qty of the matching
                                ' item line of the manual order. For example, sale_qty 10 with
                                ' colQty 4 leaves 6.
                                If txtManOrdNo.Text.Trim <> "" Then
                                    For o = 0 To dgviewitem.Rows.Count - 2
                                        Dim cmd_Ordupdate As New SqlCommand("update purch_order_details set sale_qty=sale_qty-@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                                        cmd_Ordupdate.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgviewitem.Rows(o).Cells("colQty").Value)
                                        cmd_Ordupdate.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(o).Cells("colcompany").Value
                                        cmd_Ordupdate.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(o).Cells("colItem").Value
                                        cmd_Ordupdate.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(o).Cells("colsubcategory").Value
                                        cmd_Ordupdate.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtManOrdNo.Text.Trim.ToUpper

                                        Dim row_af_ord = cmd_Ordupdate.ExecuteNonQuery()
                                    Next
                                End If

                                ' The same decrement is applied for txtOrderNo. When both numbers
                                ' are filled, each order is reduced independently.
                                If txtOrderNo.Text.Trim <> "" Then
                                    For o = 0 To dgviewitem.Rows.Count - 2
                                        Dim cmd_Ordupdate As New SqlCommand("update purch_order_details set sale_qty=sale_qty-@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                                        cmd_Ordupdate.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgviewitem.Rows(o).Cells("colQty").Value)
                                        cmd_Ordupdate.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(o).Cells("colcompany").Value
                                        cmd_Ordupdate.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(o).Cells("colItem").Value
                                        cmd_Ordupdate.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(o).Cells("colsubcategory").Value
                                        cmd_Ordupdate.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper

                                        Dim row_af_ord = cmd_Ordupdate.ExecuteNonQuery()
                                    Next
                                End If

                                ' The original invoice is flagged as returned only after every
                                ' other write succeeded.
                                Dim cmdnew As New SqlCommand("update salesmaster set return_status=1 where invoiceno=@invoiceno", con1, trans)
                                cmdnew.Parameters.AddWithValue("@invoiceno", txtSearch.Text.Trim.ToUpper)
                                cmdnew.ExecuteNonQuery()
                                trans.Commit()
                                con1.Close()
                                MsgBox("Inserted successfully", MsgBoxStyle.Information, "Insertion Success")
                                btnSave.Enabled = False
                                btnPrintNew.Enabled = True
                                BtnPrint.Enabled = True
                                btneprint.Enabled = True
                                ' When both print buttons are visible, BtnPrint ends up with focus
                                ' because it is focused last.
                                If btnPrintNew.Visible Then
                                    btnPrintNew.Focus()
                                End If
                                If BtnPrint.Visible Then
                                    BtnPrint.Focus()
                                End If
                                dgviewitem.ReadOnly = True
                                dgviewitem.AllowUserToAddRows = False

                                ' This Exit Sub prevents the rollback branch from running after a
                                ' commit.
                                Exit Sub
                            Else
                                ' A debtor step that did not return 1 undoes the whole
                                ' transaction.
                                trans.Rollback()
                                con1.Close()
                                MsgBox("Failed", MsgBoxStyle.Information, "Failed")
                            End If
                        End If
                    Catch ex As Exception
                        ' Any exception rolls back every write made through trans and shows the
                        ' exception message.
                        trans.Rollback()
                        con1.Close()
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                End If

            End If
        End If
    End Sub

End Class

' Saves a sales bill from this form by checking the entries, testing stock and then writing every
' related record inside one SQL transaction on con1. Control runs in stages: rights and
' sales-executive checks, invoice numbering, field checks whose failures jump to the showbonus
' label, a per-row stock check, mapping the payment options to a mode and payment type, and a
' credit-limit prompt. The insert chain comes last, and each step runs only when the step before
' it reported success. There are two chains, one for the cheque options rb2 and rb5 and one for
' all the other options. They follow the same order but post different ledger, cash and bank
' entries, and each ends in a single Commit or Rollback. Form-level state such as savestatus,
' totbonus, qty, tmr, neg, bonusper and trans is shared with the rest of the class, and every path
' that reaches showbonus recomputes the customer's bonus label.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' savestatus stays "not saved" on every early exit. Only the success branch of the
        ' non-cheque chain sets it back to an empty string.
        savestatus = "not saved"
        Dim paymenttype As Integer
        Dim trcash As String

        ' The rights check comes first, so a user without add rights never triggers an
        ' invoice-number fetch, a grid change or any database call.
        If Usr.Right_To_Add_Trn = False Then

            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub


        End If

        ' GenerateBankID is taken from the bank and branch combos before any check and whatever
        ' payment option is chosen. In this method it is read only when a cash-through-bank
        ' transaction is recorded after the commit checks.
        GenerateBankID = getBankId(cbobank.Text.Trim(), cbobranch.Text.Trim())
        Dim bankflag As Integer
        Dim mode As String
        Dim x As String


        ' With AllowUserToAddRows on, the grid keeps its trailing blank row. That is why every
        ' item loop below runs only to Rows.Count - 2: the blank row is skipped. Moving focus to
        ' the button takes it off the grid before any cell is read.
        dgviewitem.AllowUserToAddRows = True
        btnSave.Focus()
        ' Under rb2, a paid amount that Val reads as zero (blank, "0" or non-numeric text) is
        ' rewritten as "0". This lets the numeric paid-amount check below pass.
        If rb2.Checked = True And Val(txtPAmt.Text) = 0 Then
            txtPAmt.Text = 0
        End If
        ' For the customer "PETTY SALES" (trimmed, any case), the paid amount is forced to the
        ' grand total before the checks. For example, a grand total of 1250 makes the paid amount
        ' 1250 whatever was typed.
        If txtTo.Text.Trim.ToUpper = "PETTY SALES" Then
            txtPAmt.Text = txtGrandTotal.Text
        End If
        ' A sales executive must be selected. Its SelectedValue is passed to the sales-master
        ' insert later, so the save stops here before any invoice number is fetched.
        If cmbEngg.SelectedValue = Nothing Then
            MsgBox("Invalid Sales Executive", MsgBoxStyle.Information)
            cmbEngg.Focus()
            Exit Sub
        End If
        Dim ll1 As Integer = dgviewitem.Rows.Count - 1
        ' The invoice number and lblno are filled by the fetch that matches the checked invoice
        ' option rbopt1 to rbopt4. If none is checked, both keep their previous text. The same
        ' fetch runs again just before the transaction, and that later value is the one that gets
        ' saved.
        If rbopt1.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8d
            lblno.Text = op.fetchinno8d
        ElseIf rbopt2.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8b
            lblno.Text = op.fetchinno8b
        ElseIf rbopt3.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8
            lblno.Text = op.fetchinno8()
        ElseIf rbopt4.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8h
            lblno.Text = op.fetchinno8h

        End If
        Dim sqlreader1 As SqlDataReader
        Dim sqlreader2 As SqlDataReader
        Dim sv As DataTable = New DataTable
        ' A result of 1 is treated as "invoice already exists". Save is then disabled and focus
        ' goes to Clear, so the bill cannot be saved again until the form is reset.
        If op.invoicecheck(txtInvoiceNo.Text.Trim.ToUpper) = 1 Then
            MsgBox("This invoice no already exist")
            btnSave.Enabled = False
            btnClear.Focus()
            Exit Sub
        End If

        ' sv must hold at least one row, because its first row is read here outside any Try.
        ' Column 9 is read just below, column 17 before the stock check, and the OnlineSales
        ' column after the transaction.
        sv = op.selecttype(com.fetch_company)

        ' x only chooses between the two detail-insert calls later. The three listed values of
        ' column 9 give "BATCH" and any other value gives "BAR".
        If sv.Rows(0).Item(9) = "BATCHCODE" Or sv.Rows(0).Item(9) = "TEXTILE" Or sv.Rows(0).Item(9) = "WOOD" Then
            x = "BATCH"
        Else
            x = "BAR"
        End If
        ' Only the first failing check in this chain is reported. Each failure jumps to showbonus,
        ' which refreshes the bonus label, so no record is written. The later checks for discount,
        ' cheque number and stock leave with Exit Sub instead and skip the bonus refresh.
        If txtTo.Text = "" Then
            MsgBox("please select a customer ", MsgBoxStyle.Information, "Select customer")
            txtTo.Focus()
            GoTo showbonus

        ElseIf txtaddress.Text = "" Then
            MsgBox("please enter customer address ", MsgBoxStyle.Information, "Select customer")
            txtaddress.Focus()
            GoTo showbonus

        ElseIf txtdis.Text = "" Or Not IsNumeric(txtdis.Text.Trim) Then
            MsgBox("please enter discount amount", MsgBoxStyle.Information, "Discount")
            ' Setting the box to 0 and then clearing it leaves it empty with focus, ready for a
            ' new discount.
            txtdis.Text = 0
            txtdis.Clear()
            txtdis.Focus()
            GoTo showbonus

        ElseIf txtroundoff.Text.Trim = "" Or Not IsNumeric(txtroundoff.Text.Trim) Then
            MsgBox("Please enter roundoff value")

            GoTo showbonus

        ElseIf txtPAmt.Text.Trim = "" Or Not IsNumeric(txtPAmt.Text.Trim) Then
            MsgBox("please enter paid amount", MsgBoxStyle.Information, "Paid Amount")
            txtPAmt.Clear()
            txtPAmt.Focus()

            GoTo showbonus


        ElseIf dgviewitem.Rows(0).Cells("colcompany").Value = Nothing Then
            MsgBox("please select any item", MsgBoxStyle.Information)
            cbocompany.Focus()
            GoTo showbonus

        ElseIf rb1.Checked = True Then
            ''''''for cash payment mode bpv'''''

            If Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()

                GoTo showbonus

            End If


        ElseIf rb2.Checked = True Or rb5.Checked = True Then
            ''''''for cheque payment mode bpv'''''

            If cbobank.Text = "" Then
                MsgBox("Please select the bank name", MsgBoxStyle.Information)
                cbobank.Focus()

                GoTo showbonus

            ElseIf cbobranch.Text = "" Then
                MsgBox("please select the branch name", MsgBoxStyle.Information)
                cbobranch.Focus()

                GoTo showbonus

            ElseIf cboaccno.Text = "" Then
                MsgBox("please select the account number", MsgBoxStyle.Information)
                cboaccno.Focus()

                GoTo showbonus

            ElseIf txtcno.Text = "" Then
                MsgBox("please enter the cheque number", MsgBoxStyle.Information)
                txtcno.Focus()

                GoTo showbonus

            ElseIf txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then
                MsgBox("please enter the cheque amount", MsgBoxStyle.Information)
                txtcamt.Clear()
                txtcamt.Focus()


                GoTo showbonus

            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtcamt.Focus()

                GoTo showbonus

            End If


        ElseIf rb3.Checked = True Or rb6.Checked = True Then
            ''''for cash thru bank bpv '''
            If cbobank.Text = "" Then
                MsgBox("Please select the bank name", MsgBoxStyle.Information)
                cbobank.Focus()
                GoTo showbonus
            ElseIf cbobranch.Text = "" Then
                MsgBox("please select the branch name", MsgBoxStyle.Information)
                cbobranch.Focus()
                GoTo showbonus
            ElseIf cboaccno.Text = "" Then
                MsgBox("please select the account number", MsgBoxStyle.Information)
                cboaccno.Focus()
                GoTo showbonus
            ElseIf txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then
                MsgBox("please enter the cheque amount", MsgBoxStyle.Information)
                txtcamt.Clear()
                txtcamt.Focus()

                GoTo showbonus

            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()

                GoTo showbonus

            End If

        End If

        ' The discount is compared with subtotal plus total tax, not with the grand total box.
        ' With a subtotal of 900 and tax of 100, a discount of 1000 passes but 1001 is refused.
        Dim discount1 As Double = Val(txtdis.Text)
        Dim tottax1 As Double = Val(txtTotaltax.Text) + Val(txtSubTotal.Text)
        If discount1 > tottax1 Then
            MsgBox("Discount Is greater than grandtotal amount ", MsgBoxStyle.Information, "Discount")
            txtPAmt.Clear()
            txtPAmt.Focus()
            Exit Sub
        End If
        ' A cheque number of "NILL" (trimmed, any case) is refused for the cheque options even
        ' though it passed the non-empty check.
        If rb2.Checked = True Or rb5.Checked = True Then
            If txtcno.Text.Trim.ToUpper() = "NILL" Then
                MsgBox("Enter a valid Cheque", MsgBoxStyle.Information)
                txtcno.Clear()
                Exit Sub
            End If
        End If

        ''''''insert into account master'''''

        Dim maximumquant As Double
        ' Only NullReferenceException is caught here, and nothing is done with it. If a cell read
        ' in this block, other than batch code or subcategory, is empty, the stock check stops at
        ' that point and the save carries on with the steps after End Try.
        Try
            ' The state combo's change handler is called directly, so its work runs before the
            ' grid and totals are read for saving.
            cmbstate_SelectedIndexChanged(sender, e)
            Dim cntj As Integer = 0
            ' When column 17 of the settings row is "DAILY", lblestinno gets a number fetched for
            ' the selected date. Otherwise it copies the invoice number. Either value goes into
            ' the sales-master insert.
            If sv.Rows(0).Item(17) = "DAILY" Then

                lblestinno.Text = op.fetchinnoEst(dtpdate.Text.Trim)
            Else
                lblestinno.Text = txtInvoiceNo.Text.Trim
            End If
            ' totbonus is summed over the real grid rows and later saved with the sales master. A
            ' row whose colQuantity is 0 stops the whole save before the stock check.
            totbonus = 0
            For kb As Integer = 0 To dgviewitem.Rows.Count - 2

                totbonus = totbonus + dgviewitem.Rows(kb).Cells("colbonus").Value

                If dgviewitem.Rows(kb).Cells("colQuantity").Value = 0 Then
                    MsgBox("Please enter required quantity")
                    Exit Sub
                End If
            Next


            ' The stock check runs only when column 19 of the company settings row is exactly
            ' "NO". Any other value skips straight to the payment mapping.
            Dim tmp As DataTable = New DataTable
            tmp = op.selecttype(com.fetch_company)


            If tmp.Rows(0).Item(19) = "NO" Then
                ' For each row i, qty adds up colQuantity over row i and every later row that has
                ' the same cells 2, 3 and 5, batch code and subcategory. Batch code and
                ' subcategory are compared without regard to case. For example, if rows 0 and 2
                ' match with quantities 3 and 4, qty is 7 at i=0 and 4 at i=2, so the first
                ' occurrence is tested with the full total.
                For i As Integer = 0 To dgviewitem.Rows.Count - 2
                    qty = 0
                    For j As Integer = i To dgviewitem.Rows.Count - 2
                        If dgviewitem.Rows(i).Cells(2).Value.ToString.Trim = dgviewitem.Rows(j).Cells(2).Value.ToString.Trim And dgviewitem.Rows(i).Cells(3).Value.ToString.Trim = dgviewitem.Rows(j).Cells(3).Value.ToString.Trim And dgviewitem.Rows(i).Cells(5).Value.ToString.Trim = dgviewitem.Rows(j).Cells(5).Value.ToString.Trim And Convert.ToString(dgviewitem.Rows(i).Cells("colbcode").Value).ToUpper.Trim = Convert.ToString(dgviewitem.Rows(j).Cells("colbcode").Value).ToUpper.Trim And Convert.ToString(dgviewitem.Rows(i).Cells("colsubcategory").Value).ToUpper.Trim = Convert.ToString(dgviewitem.Rows(j).Cells("colsubcategory").Value).ToUpper.Trim Then
                            qty = qty + dgviewitem.Rows(j).Cells("colQuantity").Value
                        End If
                    Next

                    ' When tmr is "NO", available stock is looked up for the row's own key.
                    ' Otherwise qty is replaced by the sum over all rows whatever their item. With
                    ' neg "YES", maximumquant is set equal to that sum, so the comparison below
                    ' cannot fail. This check uses colQuantity, while the stock reductions later
                    ' use colQty times colpcs.
                    If tmr.ToUpper = "NO" Then

                        maximumquant = op.getmaximumqty(dgviewitem.Rows(i).Cells(2).Value.ToString.Trim, dgviewitem.Rows(i).Cells(3).Value.ToString.Trim, dgviewitem.Rows(i).Cells(5).Value.ToString.Trim, Convert.ToString(dgviewitem.Rows(i).Cells("colbcode").Value).Trim, Convert.ToString(dgviewitem.Rows(i).Cells("colsubcategory").Value).Trim, dgviewitem.Rows(i).Cells("colitemcode").Value)
                    Else

                        qty = 0
                        For s As Integer = 0 To dgviewitem.Rows.Count - 2
                            qty = qty + dgviewitem.Rows(s).Cells("colQuantity").Value
                        Next
                        If neg.ToUpper = "YES" Then
                            maximumquant = qty
                        Else
                            maximumquant = op.getmaximumqtyduplicate_tmr(dgviewitem.Rows(i).Cells(2).Value.ToString.Trim, dgviewitem.Rows(i).Cells(3).Value.ToString.Trim, dgviewitem.Rows(i).Cells(5).Value.ToString.Trim, Convert.ToString(dgviewitem.Rows(i).Cells("colbcode").Value).Trim, Convert.ToString(dgviewitem.Rows(i).Cells("colsubcategory").Value).Trim, dgviewitem.Rows(i).Cells("colitemcode").Value)
                        End If
                    End If

                    ' The first row whose needed quantity exceeds the available figure stops the
                    ' save before any transaction is opened. The message names the text in cell 3
                    ' of that row.
                    If maximumquant < qty Then
                        MsgBox("Quantity is more than stock for " + dgviewitem.Rows(i).Cells(3).Value.ToString.Trim, MsgBoxStyle.Information, "Stock")

                        Exit Sub

                    End If
                Next
                If IsDBNull(maximumquant) Then
                    Exit Sub
                End If

            Else

            End If
        Catch ex As NullReferenceException

        End Try
        ' The mapping is: rb1 gives "Cash" and type 0, rb2 gives the cheque mode and type 1, rb3
        ' gives "Cash thru bank" and type 0, and rb4 gives "Both". rb5 sets type 1 and rb6 sets
        ' type 0 but neither sets mode. paymenttype therefore stays 0 under rb4, and mode stays
        ' Nothing under rb5 and rb6.
        If rb1.Checked = True Then
            mode = "Cash"
            paymenttype = 0
        End If
        If rb2.Checked = True Then
            mode = "Checque thru bank"
            paymenttype = 1
        End If
        If rb3.Checked = True Then
            mode = "Cash thru bank"
            paymenttype = 0
        End If
        If rb4.Checked = True Then
            mode = "Both"
        End If
        If rb5.Checked = True Then
            paymenttype = 1
        End If
        If rb6.Checked = True Then
            paymenttype = 0
        End If
        ' invocetype1 records which invoice option (rbopt1 to rbopt4) was used when cb1 is
        ' checked. Unchecked gives the text "Null".
        Dim invocetype1 As String
        If cb1.Checked = True Then
            If rbopt1.Checked = True Then
                invocetype1 = "8d"
            ElseIf rbopt2.Checked = True Then
                invocetype1 = "8b"
            ElseIf rbopt3.Checked = True Then
                invocetype1 = "8"
            ElseIf rbopt4.Checked = True Then
                invocetype1 = "8h"
            End If
        Else
            invocetype1 = "Null"
        End If
        ' When the balance shown exceeds creditlimit() for this customer, the user is asked to
        ' confirm. Answering No ends the save before anything is written.
        If txtBAmt.Text > creditlimit() Then

            If MsgBox("Credit Limit of " & txtTo.Text.ToUpper & " Is Rs: " & creditlimit() & "/- Do you Want to continue ", MsgBoxStyle.YesNo, "Credit Limit Exceeds!!") = vbNo Then

                Exit Sub
            End If

        End If
        ' Column 1 is renumbered from 1 on every row, the trailing blank row included. These
        ' serials are what the detail inserts store.
        For i As Integer = 0 To dgviewitem.Rows.Count - 1

            dgviewitem.Rows(i).Cells(1).Value = i + 1

        Next

        ' When cb1 is unchecked, nothing is saved and control falls through to showbonus.
        If cb1.Checked = False Then


        Else
            ' The invoice number is fetched again after all checks and prompts, right before the
            ' transaction opens. This value, not the one tested for duplicates above, is written
            ' to every table.
            If rbopt1.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8d
                lblno.Text = op.fetchinno8d

            ElseIf rbopt2.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8b
                lblno.Text = op.fetchinno8b
            ElseIf rbopt3.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8
                lblno.Text = op.fetchinno8()
            ElseIf rbopt4.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8h
                lblno.Text = op.fetchinno8h

            End If


            ' itmdis1 is set only for petty sales while the discount box is disabled. For other
            ' customers, rb2 to rb4 are re-enabled and total_change is called before the totals
            ' are read into the inserts.
            Dim itmdis1 As Double
            If txtTo.Text.Trim.ToUpper = "PETTY SALES" Then
                If txtdis.Enabled = False Then
                    itmdis1 = Val(txtdis.Text) - itmdis
                Else
                End If


            Else

                rb2.Enabled = True
                rb3.Enabled = True
                rb4.Enabled = True
                total_change()
            End If

            Dim chk1 As Integer
            ' Every insert below shares con1 and trans. An exception anywhere inside this Try
            ' rolls back all inserts made so far on that transaction. The connection is opened
            ' only if it is closed.
            Try

                If con1.State = ConnectionState.Closed Then
                    con1.Open()
                End If
                trans = con1.BeginTransaction
                ' For the cash-through-bank options, the bank state check runs inside trans. A
                ' result of 0 leads to changebankstate, which is called without the connection and
                ' transaction arguments.
                If rb3.Checked = True Or rb6.Checked = True Then
                    Dim chk As Integer
                    chk = pe.checkbankstate(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, con1, trans)
                    If chk = 0 Then
                        pe.changebankstate(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                    End If
                End If


                ' For cash and "Both", a cash-state result of 0 leads to changecashstate, which is
                ' called with only the company.
                If rb1.Checked = True Or rb4.Checked = True Then
                    Dim chk As Integer
                    chk = pe.checkcashstate(fetch_company)
                    If chk = 0 Then
                        pe.changecashstate(fetch_company)
                    End If
                End If


                ' Cheque branch. A duplicate result of 1 for this cheque number and bank rolls the
                ' transaction back, closes the connection and ends the save, so the bonus refresh
                ' is skipped.
                If rb2.Checked = True Or rb5.Checked = True Then
                    Dim chkcheck As String

                    chkcheck = bank.duplication_check_dup_sales(txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, con1, trans)
                    If chkcheck = 1 Then
                        MsgBox("Invalid cheque", MsgBoxStyle.Information, "Sales Entry")
                        txtcno.Text = ""
                        txtcno.Focus()
                        trans.Rollback()
                        con1.Close()
                        Exit Sub
                    End If


                    Dim jj4 As Integer
                    Dim a As Integer
                    ' Each insert here runs only when the one before it returned the expected
                    ' value: account 1, customer invoice 1, sales master 1, BillMaster above 0,
                    ' stock above 0, details above 0, insertdetails 1, sundry 1. A failed step
                    ' leaves the later result variables at their default 0. Control then falls
                    ' through to the Rollback and the "Failed" message.
                    a = op.insertsalesaccountduplicate(txtInvoiceNo.Text, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper, txtTo.Text.Trim, Val(txtGrandTotal.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtaddress.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, mode, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, txtfyear.Text.Trim, TrnType, "", con1, trans)

                    If a = 1 Then
                        jj4 = op.insertcustomerinvoice(txtInvoiceNo.Text, txtTo.Text.Trim.ToUpper, con1, trans)
                    End If
                    Dim d As Integer = 0
                    Dim inc1 As Double
                    Dim incper1 As Double
                    Dim r As Integer
                    Dim ss As Integer
                    Dim saled As Integer
                    Dim det As Integer
                    Dim oth As Integer
                    Dim ttt As Integer
                    Dim s As Integer
                    If jj4 = 1 Then
                        ' In this branch the incentive split is worked out only after the
                        ' customer-invoice step succeeds. A checked chkinc puts the txtincentive
                        ' value in inc1 with incper1 at 0, and unchecked swaps them.
                        If chkinc.Checked = True Then

                            inc1 = Val(txtincentive.Text.Trim)
                            incper1 = 0
                        Else
                            inc1 = 0
                            incper1 = Val(txtincentive.Text.Trim)
                        End If

                        ' This call passes txtItemDutyTax and the account number without
                        ' upper-casing, unlike the matching call in the non-cheque branch.
                        d = op.insertsalesmasterduplicate(txtInvoiceNo.Text, invocetype1, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper, txtaddress.Text, _
                                                          txtTin.Text, txtCST.Text, _
                                                          Val(txtSubTotal.Text), _
                                                        Val(txtCess.Text), _
                                                          Val(txtTotaltax.Text), _
                                                          Val(txtdis.Text.Trim), _
                                                          Val(txtGrandTotal.Text), _
                                                          Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), mode, txtcno.Text.Trim, _
                                                          Val(txtcamt.Text.Trim), dtpcdate.Value.ToShortDateString, Val(txtoldbalance.Text.Trim), _
                                                          cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, _
                                                          cboaccno.Text.Trim, lblno.Text.Trim, paymenttype, Val(txtfright.Text.Trim), _
                                                          txtfyear.Text.Trim, Val(txtCashreceived.Text.Trim), Val(txtChange.Text.Trim), _
                                                           txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, _
                                                           lblestinno.Text.Trim, Val(txtroundoff.Text.Trim), txtOrderNo.Text.Trim, Val(txtItemDutyTax.Text), txtManOrdNo.Text.Trim.ToUpper, lblest.Text.Trim, Val(txtDisPer.Text), _
                                                           cmbEngg.SelectedValue, Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, cmbadv.Text.Trim.ToUpper, txttds.Text, inc1, incper1, txtroute.Text, totbonus, "", con1, trans)
                    End If

                    If d = 1 Then

                        ' The BillMaster row is written on the same connection and transaction.
                        ' Text box strings are bound to Float and DateTime parameters and
                        ' converted when the command runs. Text that cannot be converted throws,
                        ' and the outer Catch then rolls everything back. ss receives the affected
                        ' row count.
                        Dim adc13 As SqlCommand = New SqlCommand("INSERT INTO BillMaster(invoiceno,Custname, BillDate, Subtotal, Cess, Total1,Discount,GrantTotal,tin,cst)VALUES (@invoiceno,@Custname, @BillDate, @Subtotal, @Cess, @Total1,@Discount,@GrantTotal,@tin,@cst)", con1, trans)
                        adc13.Parameters.Add("@invoiceno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
                        adc13.Parameters.Add("@Custname", SqlDbType.VarChar, 750).Value = txtTo.Text
                        adc13.Parameters.Add("@BillDate", SqlDbType.DateTime, 250).Value = dtpdate.Text
                        adc13.Parameters.Add("@Subtotal", SqlDbType.Float, 250).Value = txtSubTotal.Text
                        adc13.Parameters.Add("@Cess", SqlDbType.Float, 250).Value = txtCess.Text
                        adc13.Parameters.Add("@Total1", SqlDbType.Float, 250).Value = ft
                        adc13.Parameters.Add("@Discount", SqlDbType.Float, 250).Value = txtdis.Text
                        adc13.Parameters.Add("@GrantTotal", SqlDbType.Float, 250).Value = txtGrandTotal.Text
                        adc13.Parameters.Add("@tin", SqlDbType.VarChar, 5750).Value = txtTin.Text
                        adc13.Parameters.Add("@cst", SqlDbType.VarChar, 5750).Value = txtCST.Text
                        ss = adc13.ExecuteNonQuery
                    End If

                    If ss > 0 Then

                        ' When tmr is "NO", stock is reduced once per grid row by that row's key,
                        ' using colQty times colpcs. For example, 2 boxes of 12 pieces reduce
                        ' stock by 24. saled keeps only the last row's result.
                        If tmr.ToUpper = "NO" Then
                            For n As Integer = 0 To dgviewitem.Rows.Count - 2
                                saled = op.stockreductionduplicate(dgviewitem.Rows(n).Cells(2).Value, dgviewitem.Rows(n).Cells(3).Value, Val(dgviewitem.Rows(n).Cells("colQty").Value) * Val(dgviewitem.Rows(n).Cells("colpcs").Value), dgviewitem.Rows(n).Cells(5).Value, dgviewitem.Rows(n).Cells("colbcode").Value, dgviewitem.Rows(n).Cells("colsubcategory").Value, 1, dgviewitem.Rows(n).Cells("colitemcode").Value, con1, trans)
                            Next
                        Else
                            ' Otherwise, with neg "NO", the pieces of all rows are taken in order
                            ' from the rows returned by fetchitem_tmr. Each row gives at most its
                            ' qty until the need is met. For example, a need of 30 against rows
                            ' holding 20 and 15 takes 20, then 10. An empty table leaves saled at
                            ' 0, and the chain then rolls back. With neg "YES" there is no
                            ' reduction and saled is set to 1.
                            If neg.ToUpper = "NO" Then
                                Dim kss As New DataTable
                                Dim aqty As Double = 0
                                Dim pqty As Double
                                kss.Rows.Clear()

                                kss = op.fetchitem_tmr

                                qty = 0
                                For n As Integer = 0 To dgviewitem.Rows.Count - 2

                                    qty = qty + (Val(dgviewitem.Rows(n).Cells("colQty").Value)) * Val(dgviewitem.Rows(n).Cells("colpcs").Value)

                                Next
                                pqty = qty
                                For i As Integer = 0 To kss.Rows.Count - 1
                                    aqty = kss.Rows(i)("qty")
                                    If aqty >= pqty Then
                                        aqty = pqty
                                    End If
                                    If pqty > 0 Then

                                        saled = op.stockreductionduplicate("", "", aqty, "0", kss.Rows(i)("batchcode"), "", 1, kss.Rows(i)("itemcode"), con1, trans)
                                        pqty = pqty - aqty
                                    End If
                                    If pqty <= 0 Then
                                        Exit For
                                    Else
                                    End If
                                Next
                            Else
                                saled = 1
                            End If
                        End If
                    End If

                    ' The batch or barcode detail insert is chosen by x from the company settings.
                    ' r holds only the result of the last row's insert.
                    If saled > 0 Then
                        If x = "BATCH" Then

                            For i As Integer = 0 To dgviewitem.Rows.Count - 2

                                r = op.insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows(i).Cells(1).Value, dgviewitem.Rows(i).Cells(2).Value.ToString, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(4).Value, dgviewitem.Rows(i).Cells(5).Value, dgviewitem.Rows(i).Cells(6).Value, dgviewitem.Rows(i).Cells(7).Value, dgviewitem.Rows(i).Cells(8).Value, dgviewitem.Rows(i).Cells(9).Value, dgviewitem.Rows(i).Cells(10).Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows(i).Cells("coltax_type").Value, dgviewitem.Rows(i).Cells("colmrp").Value, dgviewitem.Rows(i).Cells("coldis").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colPcs").Value, dgviewitem.Rows(i).Cells("colQty").Value, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows(i).Cells("colCGST").Value, dgviewitem.Rows(i).Cells("colcgstamt").Value, dgviewitem.Rows(i).Cells("colSGST").Value, dgviewitem.Rows(i).Cells("colsgstamt").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, (dgviewitem.Rows(i).Cells("colbox").Value), (dgviewitem.Rows(i).Cells("coluom").Value), (dgviewitem.Rows(i).Cells("colcess").Value), txtroute.Text.Trim, (dgviewitem.Rows(i).Cells("colbonus").Value), con1, trans)
                            Next
                        Else
                            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                                r = op.insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows(i).Cells(1).Value, dgviewitem.Rows(i).Cells(2).Value.ToString, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(4).Value, dgviewitem.Rows(i).Cells(5).Value, dgviewitem.Rows(i).Cells(6).Value, dgviewitem.Rows(i).Cells(7).Value, dgviewitem.Rows(i).Cells(8).Value, dgviewitem.Rows(i).Cells(9).Value, dgviewitem.Rows(i).Cells(10).Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows(i).Cells("colbarcode").Value, dgviewitem.Rows(i).Cells("coltax_type").Value, dgviewitem.Rows(i).Cells("colmrp").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colQty").Value, dgviewitem.Rows(i).Cells("colpcs").Value, dgviewitem.Rows(i).Cells("coldis").Value, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows(i).Cells("colCGST").Value, dgviewitem.Rows(i).Cells("colcgstamt").Value, dgviewitem.Rows(i).Cells("colSGST").Value, dgviewitem.Rows(i).Cells("colsgstamt").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, (dgviewitem.Rows(i).Cells("colbox").Value), (dgviewitem.Rows(i).Cells("coluom").Value), (dgviewitem.Rows(i).Cells("colcess").Value), txtroute.Text.Trim, (dgviewitem.Rows(i).Cells("colbonus").Value), con1, trans)
                            Next

                        End If
                    End If
                    If r > 0 Then

                        ' bankflag is 1 only for the cash-through-bank options. The entry uses "S"
                        ' plus the invoice number as its key, the cheque amount and "Credit".
                        If rb3.Checked = True Then
                            bankflag = 1
                        ElseIf rb6.Checked = True Then
                            bankflag = 1
                        Else
                            bankflag = 0
                        End If
                        det = insertdetails("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper + "-Sales", Val(txtcamt.Text.Trim), "Credit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, dtpcdate.Value.ToShortDateString, 0, "False", bankflag, paymenttype, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Sales", txtfyear.Text.Trim)
                    End If
                    If det = 1 Then
                        Dim flag As String
                        ' The returned message text is compared word for word to detect an
                        ' existing debtor. An existing debtor has its balance recomputed and
                        ' written back, while a new one gets a generated id and an opening balance
                        ' equal to the balance amount.
                        flag = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim.ToUpper, "Debtor", con1, trans)
                        If flag = "The name is already entered !,Please enter another one" Then
                            Dim calanpr As Double
                            calanpr = getbalancesalesaccountsduplicate(txtTo.Text.Trim.ToUpper, "Debtor")
                            ttt = modifysundrydetailsduplicate(txtTo.Text.Trim.ToUpper, calanpr, "Debtor")
                        Else
                            Dim secid1 As String
                            secid1 = generete_id_dup_creditor()
                            ttt = pe.insertsundrydetailsduplicate(secid1, txtTo.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Debtor", con1, trans)
                        End If
                    End If
                    If ttt = 1 Then

                        ' The web order status is updated only when an order number is selected,
                        ' and only after the sundry step has succeeded.
                        If cmbordno.Text <> "" Then
                            update_web_satus()
                        End If

                        ' Under "Both", the cash status and a cash transaction for the paid amount
                        ' are recorded. These calls take no transaction argument.
                        If rb4.Checked = True Then
                            updatecashstatus(fetch_company(), (txtPAmt.Text))
                            addcashtransaction(generate_cashTrasaction_Id, dtpdate.Value.ToShortDateString, (txtPAmt.Text.Trim), 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper + "-Sales", txtfyear.Text.Trim)
                            If rb5.Checked = True Then

                                oth = oe.insertotherexpenseswithidduplicate1("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim), txtTo.Text.Trim.ToUpper + "-Sales by cash", "Credit", "Sales", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                            End If

                        End If
                        ' A customer record is added only when no record with this name and
                        ' address matches the " and mode=0 " filter and the customer is not petty
                        ' sales. Its id is "Cust" followed by AutoGenerate().
                        If op.DuplicateCustomer(txtTo.Text.Trim.ToUpper, txtaddress.Text.Trim.ToUpper, " and mode=0 ") = False _
                            And txtTo.Text.ToUpper <> "PETTY SALES" Then
                            s = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text, txtaddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim, "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 0, txtroute.Text.Trim, con1, trans)
                        End If
                        ' A linked order number is marked through updatePurchaeStatus inside the
                        ' same transaction, just before the commit.
                        If txtOrderNo.Text.Trim <> "" Then

                            opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                        End If
                        ' After the commit, the grid is locked against edits and new rows, save
                        ' and reprint are disabled, and the print buttons are enabled. The
                        ' cash-in-hand box is refreshed and rounded to a whole number.
                        trans.Commit()
                        con1.Close()
                        MsgBox("Inserted successfully", MsgBoxStyle.Information, "Insertion Success")

                        btnSave.Enabled = False
                        btnReprint.Enabled = False
                        btnPrintNew.Enabled = True
                        btndPrint.Enabled = True
                        Me.btneprint.Enabled = True
                        dgviewitem.ReadOnly = True

                        dgviewitem.AllowUserToAddRows = False
                        Me.BtnPrint.Enabled = True
                        Me.btndPrint.Enabled = True
                        btnPrintNew.Focus()
                        Dim dt6 As New DataTable

                        dt6 = getcashinhand(com.fetch_company)
                        If dt6.Rows.Count > 0 Then txtcashbal.Text = Math.Round(dt6.Rows(0)(0))
                    Else
                        ' Reaching here means some step in the chain returned a non-success value,
                        ' so every insert made in this transaction is undone.
                        trans.Rollback()
                        con1.Close()
                        MsgBox("Failed", MsgBoxStyle.Information, "Failed")
                    End If
                Else
                    ' Non-cheque branch. When bonusper is above 0, the bonus master is updated
                    ' first, through a call that takes no transaction argument.
                    If bonusper > 0 Then
                        add_bonusmasternew()
                    End If
                    Dim jj4 As Integer
                    Dim a As Integer
                    ' The same insert order as the cheque branch applies here, except that an
                    ' extra ledger step comes after insertdetails. Its result oth gates the sundry
                    ' step.
                    a = op.insertsalesaccountduplicate(txtInvoiceNo.Text, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper, txtTo.Text.Trim.ToUpper, Val(txtGrandTotal.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtaddress.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, mode, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, txtfyear.Text.Trim, TrnType, "", con1, trans)

                    If a = 1 Then
                        jj4 = op.insertcustomerinvoice(txtInvoiceNo.Text, txtTo.Text.Trim.ToUpper, con1, trans)
                    End If
                    Dim d As Integer = 0
                    Dim inc1 As Double
                    Dim incper1 As Double
                    Dim r As Integer
                    Dim ss As Integer
                    Dim saled As Integer
                    Dim det As Integer
                    Dim oth As Integer
                    Dim ttt As Integer
                    Dim s As Integer
                    Dim updord As Integer
                    ' Here the incentive split is worked out before the customer-invoice result is
                    ' checked. The swap rule is the same as in the cheque branch.
                    If chkinc.Checked = True Then
                        inc1 = Val(txtincentive.Text.Trim)
                        incper1 = 0
                    Else
                        inc1 = 0
                        incper1 = Val(txtincentive.Text.Trim)
                    End If
                    If jj4 = 1 Then
                        d = op.insertsalesmasterduplicate(txtInvoiceNo.Text, invocetype1, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper, txtaddress.Text, _
                                                          txtTin.Text, txtCST.Text, _
                                                          Val(txtSubTotal.Text), _
                                                        Val(txtCess.Text), _
                                                          Val(txtTotaltax.Text), _
                                                          Val(txtdis.Text.Trim), _
                                                          Val(txtGrandTotal.Text), _
                                                          Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), mode, txtcno.Text.Trim, _
                                                          Val(txtcamt.Text.Trim), dtpcdate.Value.ToShortDateString, Val(txtoldbalance.Text.Trim), _
                                                          cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, _
                                                          cboaccno.Text.Trim.ToUpper, lblno.Text.Trim, paymenttype, Val(txtfright.Text.Trim), _
                                                          txtfyear.Text.Trim, Val(txtCashreceived.Text.Trim), Val(txtChange.Text.Trim), _
                                                           txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, _
                                                           lblestinno.Text.Trim, Val(txtroundoff.Text.Trim), txtOrderNo.Text.Trim, Val(txtTotExDuty.Text), txtManOrdNo.Text.Trim.ToUpper, lblest.Text.Trim, Val(txtDisPer.Text), _
                                                           cmbEngg.SelectedValue, Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, cmbadv.Text.Trim.ToUpper, txttds.Text, inc1, incper1, txtroute.Text.Trim, totbonus, "", con1, trans)
                    End If

                    If d = 1 Then

                        ' This BillMaster insert converts most amounts with Val before binding.
                        ' The grand total is still bound as text.
                        Dim adc14 As SqlCommand = New SqlCommand("INSERT INTO BillMaster(invoiceno,Custname, BillDate, Subtotal, Cess, Total1,Discount,GrantTotal,tin,cst)VALUES (@invoiceno,@Custname, @BillDate, @Subtotal, @Cess, @Total1,@Discount,@GrantTotal,@tin,@cst)", con1, trans)
                        adc14.Parameters.Add("@invoiceno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
                        adc14.Parameters.Add("@Custname", SqlDbType.VarChar, 750).Value = txtTo.Text
                        adc14.Parameters.Add("@BillDate", SqlDbType.DateTime, 250).Value = dtpdate.Text
                        adc14.Parameters.Add("@Subtotal", SqlDbType.Float, 250).Value = Val(txtSubTotal.Text)
                        adc14.Parameters.Add("@Cess", SqlDbType.Float, 250).Value = Val(txtCess.Text)
                        adc14.Parameters.Add("@Total1", SqlDbType.Float, 250).Value = Val(ft)
                        adc14.Parameters.Add("@Discount", SqlDbType.Float, 250).Value = Val(txtdis.Text)
                        adc14.Parameters.Add("@GrantTotal", SqlDbType.Float, 250).Value = txtGrandTotal.Text
                        adc14.Parameters.Add("@tin", SqlDbType.VarChar, 5000).Value = txtTin.Text
                        adc14.Parameters.Add("@cst", SqlDbType.VarChar, 750).Value = txtCST.Text
                        ss = adc14.ExecuteNonQuery
                    End If

                    If ss > 0 Then

                        ' Besides reducing stock per row, each row writes an activity record with
                        ' the item, subcategory, unit price rounded to 2 places, quantity and row
                        ' total.
                        If tmr.ToUpper = "NO" Then
                            For n As Integer = 0 To dgviewitem.Rows.Count - 2
                                saled = op.stockreductionduplicate(dgviewitem.Rows(n).Cells(2).Value, dgviewitem.Rows(n).Cells(3).Value, Val(dgviewitem.Rows(n).Cells("colqty").Value) * Val(dgviewitem.Rows(n).Cells("colpcs").Value), dgviewitem.Rows(n).Cells(5).Value, dgviewitem.Rows(n).Cells("colbcode").Value, dgviewitem.Rows(n).Cells("colsubcategory").Value, 1, dgviewitem.Rows(n).Cells("colitemcode").Value, con1, trans)
                                insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Item Sold :" & dgviewitem.Rows(n).Cells("colItem").Value.ToString & "  " & dgviewitem.Rows(n).Cells("colsubcategory").Value.ToString & " UP:" & Math.Round(Convert.ToDouble(dgviewitem.Rows(n).Cells("colUP").Value), 2) & " in " & dgviewitem.Rows(n).Cells("colQty").Value, "Sales Entry", txtInvoiceNo.Text, txtGrandTotal.Text, "Sales Entry- Save: " & dgviewitem.Rows(n).Cells("coltotal1").Value)
                            Next
                        Else
                            If neg.ToUpper = "NO" Then
                                Dim kss As New DataTable
                                Dim aqty As Double = 0
                                Dim pqty As Double
                                kss.Rows.Clear()

                                kss = op.fetchitem_tmr

                                qty = 0
                                For n As Integer = 0 To dgviewitem.Rows.Count - 2

                                    qty = qty + (Val(dgviewitem.Rows(n).Cells("colQty").Value)) * Val(dgviewitem.Rows(n).Cells("colpcs").Value)

                                Next
                                pqty = qty
                                For i As Integer = 0 To kss.Rows.Count - 1
                                    aqty = kss.Rows(i)("qty")
                                    If aqty >= pqty Then
                                        aqty = pqty
                                    End If
                                    If pqty > 0 Then

                                        saled = op.stockreductionduplicate("", "", aqty, "0", kss.Rows(i)("batchcode"), "", 1, kss.Rows(i)("itemcode"), con1, trans)
                                        pqty = pqty - aqty
                                    End If
                                    If pqty <= 0 Then
                                        Exit For
                                    Else
                                    End If
                                Next
                            Else
                                saled = 1
                            End If
                        End If
                    End If

                    If saled > 0 Then
                        If x = "BATCH" Then

                            ' This batch insert converts the serial, quantities and amounts with
                            ' CInt or Val before passing them, so a blank numeric cell becomes 0.
                            For i As Integer = 0 To dgviewitem.Rows.Count - 2

                                r = op.insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper, CInt(Val(dgviewitem.Rows(i).Cells(1).Value)), dgviewitem.Rows(i).Cells(2).Value.ToString, dgviewitem.Rows(i).Cells(3).Value.ToString, Val(dgviewitem.Rows(i).Cells(4).Value), dgviewitem.Rows(i).Cells(5).Value, Val(dgviewitem.Rows(i).Cells(6).Value), Val(dgviewitem.Rows(i).Cells(7).Value), Val(dgviewitem.Rows(i).Cells(8).Value), Val(dgviewitem.Rows(i).Cells(9).Value), Val(dgviewitem.Rows(i).Cells(10).Value), dtpdate.Value.ToShortDateString, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows(i).Cells("coltax_type").Value, Val(dgviewitem.Rows(i).Cells("colmrp").Value), Val(dgviewitem.Rows(i).Cells("coldis").Value), dgviewitem.Rows(i).Cells("colsubcategory").Value, Val(dgviewitem.Rows(i).Cells("colPcs").Value), Val(dgviewitem.Rows(i).Cells("colQty").Value), txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, Trim(dgviewitem.Rows(i).Cells("colfreeqty").Value), Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows(i).Cells("colCGST").Value, dgviewitem.Rows(i).Cells("colcgstamt").Value, dgviewitem.Rows(i).Cells("colSGST").Value, dgviewitem.Rows(i).Cells("colsgstamt").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, (dgviewitem.Rows(i).Cells("colbox").Value), (dgviewitem.Rows(i).Cells("coluom").Value), (dgviewitem.Rows(i).Cells("colcess").Value), txtroute.Text.Trim, (dgviewitem.Rows(i).Cells("colbonus").Value), con1, trans)
                            Next
                        Else
                            For i As Integer = 0 To dgviewitem.Rows.Count - 2
                                r = op.insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows(i).Cells(1).Value, dgviewitem.Rows(i).Cells(2).Value.ToString, dgviewitem.Rows(i).Cells(3).Value, dgviewitem.Rows(i).Cells(4).Value, dgviewitem.Rows(i).Cells(5).Value, dgviewitem.Rows(i).Cells(6).Value, dgviewitem.Rows(i).Cells(7).Value, dgviewitem.Rows(i).Cells(8).Value, dgviewitem.Rows(i).Cells(9).Value, dgviewitem.Rows(i).Cells(10).Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows(i).Cells("colbarcode").Value, dgviewitem.Rows(i).Cells("coltax_type").Value, dgviewitem.Rows(i).Cells("colmrp").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colQty").Value, dgviewitem.Rows(i).Cells("colpcs").Value, dgviewitem.Rows(i).Cells("coldis").Value, txtcompany.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows(i).Cells("colCGST").Value, dgviewitem.Rows(i).Cells("colcgstamt").Value, dgviewitem.Rows(i).Cells("colSGST").Value, dgviewitem.Rows(i).Cells("colsgstamt").Value, dgviewitem.Rows(i).Cells("colitemcode").Value, (dgviewitem.Rows(i).Cells("colbox").Value), (dgviewitem.Rows(i).Cells("coluom").Value), (dgviewitem.Rows(i).Cells("colcess").Value), txtroute.Text.Trim, (dgviewitem.Rows(i).Cells("colbonus").Value), con1, trans)
                            Next

                        End If
                    End If
                    If r > 0 Then

                        If rb3.Checked = True Then
                            bankflag = 1
                        ElseIf rb6.Checked = True Then
                            bankflag = 1
                        Else
                            bankflag = 0
                        End If
                        det = insertdetails("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper + "-Sales", Val(txtcamt.Text.Trim), "Credit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, dtpcdate.Value.ToShortDateString, 0, "False", bankflag, paymenttype, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Sales", txtfyear.Text.Trim)
                    End If
                    ' One ledger entry is made per checked option. rb3, rb6 and rb1 record paid
                    ' plus cheque amount, while rb5 records only the paid amount. For example, 400
                    ' paid and 600 by cheque under rb3 records 1000. oth is 1 only when one of
                    ' these inserts returns 1.
                    If det = 1 Then
                        If rb3.Checked = True Then
                            oth = oe.insertotherexpenseswithidduplicate1("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper + "-Sales through bank(Cash)", "Credit", "Sales", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                        If rb6.Checked = True Then
                            oth = oe.insertotherexpenseswithidduplicate1("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper + "-Sales through bank(bankcash & Cash)", "Credit", "Sales", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                        If rb1.Checked = True Then
                            oth = oe.insertotherexpenseswithidduplicate1("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper + "-Sales by cash", "Credit", "Sales", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                        If rb5.Checked = True Then
                            oth = oe.insertotherexpenseswithidduplicate1("S" + txtInvoiceNo.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim), txtTo.Text.Trim.ToUpper + "-Sales by cash", "Credit", "Sales", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                    End If
                    If oth = 1 Then
                        Dim flag As String
                        flag = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim.ToUpper, "Debtor", con1, trans)
                        If flag = "The name is already entered !,Please enter another one" Then
                            Dim calanpr As Double
                            calanpr = getbalancesalesaccountsduplicate(txtTo.Text.Trim.ToUpper, "Debtor")
                            ttt = modifysundrydetailsduplicate(txtTo.Text.Trim.ToUpper, calanpr, "Debtor")
                        Else
                            Dim secid1 As String
                            secid1 = generete_id_dup_creditor()
                            ttt = pe.insertsundrydetailsduplicate(secid1, txtTo.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Debtor", con1, trans)
                        End If
                    End If
                    If ttt = 1 Then

                        If cmbordno.Text <> "" Then
                            update_web_satus()
                        End If

                        ' For cash and "Both", a cash status of 0 stops the save: the user is
                        ' asked for a cash-in-hand entry and everything is rolled back. Otherwise
                        ' the paid amount goes to the cash status and a cash transaction, through
                        ' calls that take no transaction argument.
                        If det = 1 Then
                            If rb1.Checked = True Or rb4.Checked = True Then
                                Dim cashchk As Integer
                                cashchk = cashstatuscheck(fetch_company)
                                If cashchk = 0 Then
                                    MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                                    trans.Rollback()
                                    con1.Close()
                                    Exit Sub
                                End If
                                updatecashstatus(fetch_company(), (txtPAmt.Text))
                                addcashtransaction(generate_cashTrasaction_Id, dtpdate.Value.ToShortDateString, (txtPAmt.Text.Trim), 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper + "-sales", txtfyear.Text.Trim)
                            End If
                            ' For the cash-through-bank options, the cheque amount is passed
                            ' negated to updatebalance. For example, 600 is passed as -600. The
                            ' bank transaction uses GenerateBankID, which was computed at the
                            ' start of the handler.
                            If rb3.Checked = True Or rb6.Checked = True Then
                                updatebalance(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, -Val(txtcamt.Text.Trim))
                                addTransation(generate_Trasaction_Id, GenerateBankID, cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, cboaccno.Text.Trim, 0, (txtcamt.Text.Trim), 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper + "-sales by cash through bank", txtfyear.Text.Trim)
                            End If
                        End If
                        If op.DuplicateCustomer(txtTo.Text.Trim.ToUpper, txtaddress.Text.Trim.ToUpper, " and mode=0 ") = False _
                            And txtTo.Text.ToUpper <> "PETTY SALES" Then
                            s = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text.Trim, txtaddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim, "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 0, txtroute.Text.Trim, con1, trans)
                        End If
                        If txtOrderNo.Text <> "" Then
                            opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                        End If
                        ' Both the order number and the manual order number, when present, are
                        ' marked. Each then has sale_qty raised row by row on the matching order
                        ' details.
                        If txtManOrdNo.Text <> "" Then
                            opsc.updatePurchaeStatus(txtManOrdNo.Text.Trim.ToUpper, con1, trans)
                        End If
                        ' sale_qty grows by colQty alone, not colQty times colpcs. Rows are
                        ' matched on company, item, subcategory and the upper-cased order number.
                        ' For example, 3 boxes of 10 pieces add 3.
                        If txtManOrdNo.Text.Trim <> "" Then
                            For n As Integer = 0 To dgviewitem.Rows.Count - 2
                                Dim cmdord As SqlCommand = New SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                                cmdord.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgviewitem.Rows(n).Cells("colQty").Value)
                                cmdord.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(n).Cells("colcompany").Value
                                cmdord.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(n).Cells("colItem").Value
                                cmdord.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(n).Cells("colsubcategory").Value
                                cmdord.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtManOrdNo.Text.Trim.ToUpper
                                updord = cmdord.ExecuteNonQuery
                            Next
                        End If
                        If txtOrderNo.Text.Trim <> "" Then
                            For n As Integer = 0 To dgviewitem.Rows.Count - 2
                                Dim cmdord As SqlCommand = New SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                                cmdord.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgviewitem.Rows(n).Cells("colQty").Value)
                                cmdord.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(n).Cells("colcompany").Value
                                cmdord.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(n).Cells("colItem").Value
                                cmdord.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(n).Cells("colsubcategory").Value
                                cmdord.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                                updord = cmdord.ExecuteNonQuery
                            Next
                        End If
                        ' On commit, savestatus is cleared and the cash-in-hand balance is
                        ' refreshed. When both print buttons are visible, BtnPrint1 ends up with
                        ' focus because it is focused last.
                        trans.Commit()
                        con1.Close()
                        savestatus = ""
                        MsgBox("Inserted successfully", MsgBoxStyle.Information, "Insertion Success")
                        Dim dt7 As New DataTable

                        dt7 = getcashinhand(com.fetch_company)
                        If dt7.Rows.Count > 0 Then txtcashbal.Text = Math.Round(dt7.Rows(0)(0))
                        btnSave.Enabled = False
                        btnReprint.Enabled = False
                        btnPrintNew.Enabled = True
                        btndPrint.Enabled = True
                        BtnPrint1.Enabled = True
                        Me.btneprint.Enabled = True
                        Me.BtnPrint.Enabled = True
                        Me.btndPrint.Enabled = True
                        If btnPrintNew.Visible Then
                            btnPrintNew.Focus()
                        End If
                        If BtnPrint1.Visible Then
                            BtnPrint1.Focus()
                        End If
                        dgviewitem.ReadOnly = True
                        dgviewitem.AllowUserToAddRows = False
                    Else
                        trans.Rollback()
                        con1.Close()
                        MsgBox("Failed", MsgBoxStyle.Information, "Failed")
                    End If
                End If
            Catch ex As Exception
                trans.Rollback()
                con1.Close()
                MsgBox(ex.Message)

            End Try

            ' This step runs after the Try whether the chain committed, rolled back with "Failed"
            ' or raised an exception. Only the Exit Sub paths inside the chain skip it. It copies
            ' desktop data to the web and posts variants for this invoice number.
            If sv.Rows(0).Item("OnlineSales") = "YES" Then

                Dim oo1 As New OnlineSales
                oo1.copyFromDesktopToWeb()

                oo1.EntryTowebVariants(txtInvoiceNo.Text.ToUpper.Trim)

            End If
        End If

' This label is reached by falling through after a save attempt or by the GoTo jumps from the
' field checks. It recomputes the bonus points for the customer now in txtTo.
showbonus:
        Dim dt As DataTable = New DataTable
        dt = getbonuspoint(txtTo.Text.ToUpper.Trim)
        currentbonus = 0
        lblbonus.Text = ""
        Dim bonus As Double

        If dt.Rows.Count > 0 Then
            ' Column 1 of the bonus row holds the points, and DBNull counts as 0. The points are
            ' divided by bonuslimit to find how many whole multiples of bonuslimit they contain.
            bonus = IIf(IsDBNull(dt.Rows(0).Item(1)), 0, dt.Rows(0).Item(1)) / bonuslimit
            ' The quotient is cut at its decimal point, which rounds toward zero, and multiplied
            ' back. For example, 250 points with a limit of 100 gives 2.5, then 2, then a
            ' currentbonus of 200. 300 points gives exactly 3 and a currentbonus of 300.
            If bonus.ToString.IndexOf(".") > 0 Then
                currentbonus = Convert.ToInt32(bonus.ToString.Substring(0, bonus.ToString.IndexOf("."))) * bonuslimit
            Else
                currentbonus = bonus * bonuslimit
            End If
            ' The label shows the raw point total, not the rounded currentbonus.
            lblbonus.Text = "Bonus Point:" & IIf(IsDBNull(dt.Rows(0).Item(1)), 0, dt.Rows(0).Item(1))
        Else
            lblbonus.Text = ""
        End If
        ' When bonusper is 0, the label is cleared whatever points were found.
        If bonusper = 0 Then
            lblbonus.Text = ""
        End If

    End Sub

End Class

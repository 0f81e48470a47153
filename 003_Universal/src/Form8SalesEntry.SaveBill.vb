' Saves a sales bill entered on this form, from button click through validation, stock checking
' and a chain of database writes. The Save handler first checks user rights and the header and
' payment fields. It then sums quantities per item against available stock and, only when cb1 is
' checked, opens one SqlTransaction on con1 and writes sales account, customer invoice, sales
' master, BillMaster, stock, detail and ledger records. Each write runs only if the one before it
' reported success; the last step decides between Commit and Rollback. Cheque modes (rb2, rb5) and
' all other modes take separate but parallel branches. Most validation failures, and every save
' that reaches the end of the method, fall through to the ShowBonus label, which refreshes the
' customer's bonus display.
Imports System.Data.SqlClient

Partial Public Class Form8SalesEntry
    ''' <summary>
    ''' Runs one complete save attempt. It reads and sometimes overwrites form fields such as
    ''' txtPAmt, txtInvoiceNo, lblno and the serial column, and it sets the shared fields
    ''' savestatus, GenerateBankID, totbonus, qty, UPI and currentbonus. Early exits through Exit
    ''' Sub skip the bonus refresh, while jumps to ShowBonus do not.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' savestatus is reset to "" only after a commit in the non-cheque branch. On every other
        ' exit it keeps this value.
        savestatus = "not saved"
        ' The rights check comes before any field is read or changed. A user without add rights
        ' therefore leaves the form exactly as it was.
        If Usr.Right_To_Add_Trn = False Then MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information) : Exit Sub
        ' GenerateBankID is looked up now, from the raw bank and branch text, before those boxes
        ' are validated. It is used much later, only by addTransation in the rb3/rb6 bank-cash
        ' path.
        GenerateBankID = getBankId(cbobank.Text.Trim, cbobranch.Text.Trim)
        ' While new rows are allowed, the grid keeps a trailing blank row. This is why every item
        ' loop below stops at Rows.Count - 2, skipping that blank row.
        dgviewitem.AllowUserToAddRows = True
        btnSave.Focus()
        ' When rb2 is checked, a blank or zero paid amount is written back as "0", so the numeric
        ' check on txtPAmt below passes. For example, an empty box becomes "0".
        If rb2.Checked And Val(txtPAmt.Text) = 0 Then txtPAmt.Text = 0
        ' A "PETTY SALES" customer always pays the full bill, so the paid amount is overwritten
        ' with the grand total. With a total of 500, the later balance check compares 500 + cheque
        ' amount against 500.
        If txtTo.Text.Trim().ToUpper() = "PETTY SALES" Then
            txtPAmt.Text = txtGrandTotal.Text
        End If
        ' A SelectedValue of Nothing means no sales executive is chosen. The save stops here with
        ' Exit Sub, before any invoice number is fetched.
        If cmbEngg.SelectedValue = Nothing Then
            MsgBox("Invalid Sales Executive", MsgBoxStyle.Information)
            cmbEngg.Focus()
            Exit Sub
        End If
        ' i1 is declared here but only used later, as the loop variable that renumbers the grid.
        Dim i1 As Integer = dgviewitem.Rows.Count - 1
        ' The invoice number and lblno come from the fetch pair that matches the checked rbopt
        ' option. If no option is checked, both keep their current text. The same fetch is
        ' repeated later, just before writing, when cb1 is checked.
        If rbopt1.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8d()
            lblno.Text = op.fetchinno8d()
        ElseIf rbopt2.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8b()
            lblno.Text = op.fetchinno8b()
        ElseIf rbopt3.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8()
            lblno.Text = op.fetchinno8()
        ElseIf rbopt4.Checked = True Then
            txtInvoiceNo.Text = op.fetchinvoice8h()
            lblno.Text = op.fetchinno8h()
        End If
        ' dt is reused after the transaction for the OnlineSales column, so it must keep the
        ' company row loaded below.
        Dim dt As New DataTable

        ' An invoice number that already exists disables Save and moves focus to Clear. The method
        ' leaves without the bonus refresh.
        If op.invoicecheck(txtInvoiceNo.Text.Trim.ToUpper) = 1 Then MsgBox("This invoice no already exist") : btnSave.Enabled = False : btnClear.Focus() : Exit Sub


        ' This company settings row drives several later choices. Column 9 picks the detail-insert
        ' variant, column 17 picks estimate numbering, and the "OnlineSales" column controls the
        ' web copy after the save.
        dt = op.selecttype(com.fetch_company)
        Dim gst_name As String
        ' The company types BATCHCODE, TEXTILE and WOOD all map to "BATCH", and everything else
        ' maps to "BAR". "BATCH" later selects insertsalesdetailsduplicate; any other value
        ' selects the barcode variant.
        If dt.Rows(0).Item(9) = "BATCHCODE" Or dt.Rows(0).Item(9) = "TEXTILE" Or dt.Rows(0).Item(9) = "WOOD" Then gst_name = "BATCH" Else gst_name = "BAR"
        ' Header validation failures jump to ShowBonus instead of Exit Sub. The bonus label is
        ' still refreshed for whatever customer name is in txtTo, even though nothing is saved.
        If txtTo.Text = "" Then MsgBox("please select a customer ", MsgBoxStyle.Information, "Select customer") : txtTo.Focus() : GoTo ShowBonus
        If txtaddress.Text = "" Then MsgBox("please enter customer address ", MsgBoxStyle.Information, "Select customer") : txtaddress.Focus() : GoTo ShowBonus
        ' A blank or non-numeric discount is set to 0 and then cleared. The box ends up empty with
        ' focus, ready for fresh input.
        If txtdis.Text = "" Or Not IsNumeric(txtdis.Text.Trim) Then MsgBox("please enter discount amount", MsgBoxStyle.Information, "Discount") : txtdis.Text = 0 : txtdis.Clear() : txtdis.Focus() : GoTo ShowBonus
        ' Round-off only has to be present and numeric here. Its value is read with Val when the
        ' sales master is written.
        If txtroundoff.Text.Trim() = "" Or Not IsNumeric(txtroundoff.Text.Trim()) Then MsgBox("Please enter roundoff value") : GoTo ShowBonus
        If txtPAmt.Text.Trim = "" Or Not IsNumeric(txtPAmt.Text.Trim) Then MsgBox("please enter paid amount", MsgBoxStyle.Information, "Paid Amount") : txtPAmt.Clear() : txtPAmt.Focus() : GoTo ShowBonus
        ' Only the first grid row is checked for a company. A bill whose first row is empty is
        ' refused, even if later rows hold items.
        If dgviewitem.Rows(0).Cells("colcompany").Value = Nothing Then MsgBox("please select any item", MsgBoxStyle.Information) : cbocompany.Focus() : GoTo ShowBonus
        ' For rb1, paid amount plus cheque amount must not exceed the grand total. For example,
        ' total 1000, paid 600 and cheque 500 gives 1100, which is refused, with focus on the paid
        ' amount.
        If rb1.Checked = True Then
            If (Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text)) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                GoTo ShowBonus
            End If
        ElseIf rb2.Checked = True Or rb5.Checked = True Then
            ' rb2 and rb5 need a bank, branch, account, cheque number and a numeric cheque amount.
            ' The over-payment check here returns focus to the cheque amount instead of the paid
            ' amount.
            If cbobank.Text = "" Then MsgBox("Please select the bank name", MsgBoxStyle.Information) : cbobank.Focus() : GoTo ShowBonus
            If cbobranch.Text = "" Then MsgBox("please select the branch name", MsgBoxStyle.Information) : cbobranch.Focus() : GoTo ShowBonus
            If cboaccno.Text = "" Then MsgBox("please select the account number", MsgBoxStyle.Information) : cboaccno.Focus() : GoTo ShowBonus
            If txtcno.Text = "" Then MsgBox("please enter the cheque number", MsgBoxStyle.Information) : txtcno.Focus() : GoTo ShowBonus
            If txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then MsgBox("please enter the cheque amount", MsgBoxStyle.Information) : txtcamt.Clear() : txtcamt.Focus() : GoTo ShowBonus
            If (Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text)) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                GoTo ShowBonus
            End If
        ElseIf rb3.Checked = True Or rb6.Checked = True Then
            ' rb3 and rb6 need the same bank fields as the cheque modes, except for a cheque
            ' number. The cheque amount must still be numeric and the total must still cover paid
            ' plus cheque.
            If cbobank.Text = "" Then MsgBox("Please select the bank name", MsgBoxStyle.Information) : cbobank.Focus() : GoTo ShowBonus
            If cbobranch.Text = "" Then MsgBox("please select the branch name", MsgBoxStyle.Information) : cbobranch.Focus() : GoTo ShowBonus
            If cboaccno.Text = "" Then MsgBox("please select the account number", MsgBoxStyle.Information) : cboaccno.Focus() : GoTo ShowBonus

            If txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then MsgBox("please enter the cheque amount", MsgBoxStyle.Information) : txtcamt.Clear() : txtcamt.Focus() : GoTo ShowBonus
            If (Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text)) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                GoTo ShowBonus
            End If
        End If


        ' Discount is compared against subtotal plus total tax, the amount before discount. For
        ' example, subtotal 800 and tax 144 give 944, so a discount of 950 is refused. This exit
        ' skips the bonus refresh.
        Dim otherdis As Double = Val(txtdis.Text)
        Dim otherdis1 As Double = Val(txtTotaltax.Text) + +Val(txtSubTotal.Text)
        If otherdis > otherdis1 Then MsgBox("Discount Is greater than grandtotal amount ", MsgBoxStyle.Information, "Discount") : txtPAmt.Clear() : txtPAmt.Focus() : Exit Sub
        If rb2.Checked = True Or rb5.Checked = True Then
            ' In cheque modes the literal cheque number "NILL", in any case, is refused and
            ' cleared.
            If txtcno.Text.Trim().ToUpper() = "NILL" Then
                MsgBox("Enter a valid Cheque", MsgBoxStyle.Information)
                txtcno.Clear()
                Exit Sub
            End If
        End If

        ' Only a NullReferenceException is caught here, for example from a grid cell whose Value
        ' is Nothing. It abandons the rest of the estimate and stock checks, and the save
        ' continues with payment setup.
        Try
            ' The state combo's SelectedIndexChanged handler is called directly. Whatever it sets
            ' is therefore based on the current selection before values are read for saving.
            cmbstate_SelectedIndexChanged(sender, e)
            Dim negstatus1 As Integer = 0
            ' When column 17 is "DAILY", the estimate number is fetched for the bill date text.
            ' Otherwise the estimate number simply equals the invoice number.
            If dt.Rows(0).Item(17) = "DAILY" Then
                lblestinno.Text = op.fetchinnoEst(dtpdate.Text.Trim)
            Else
                lblestinno.Text = txtInvoiceNo.Text.Trim
            End If

            ' totbonus is rebuilt from scratch as the sum of colbonus over all item rows and is
            ' later stored with the sales master. Any row with zero quantity aborts the whole
            ' save.
            totbonus = 0
            For i = 0 To dgviewitem.Rows.Count - 2
                totbonus = totbonus + dgviewitem.Rows(i).Cells("colbonus").Value
                If dgviewitem.Rows(i).Cells("colQuantity").Value = 0 Then MsgBox("Please enter required quantity") : Exit Sub
            Next
            Dim dt3 As New DataTable
            ' The settings are read again into dt3. Column 19 set to "NO" turns the stock check
            ' on; any other value skips it through the empty Else.
            dt3 = op.selecttype(com.fetch_company)
            Dim maxqty As Double
            If dt3.Rows(0).Item(19) = "NO" Then
                ' For each row j, qty becomes the total quantity of row j plus every later row
                ' with the same item key, so repeated lines of one item are checked together. For
                ' example, if rows 0 and 2 hold the same item with 3 and 4, then j=0 checks 7 and
                ' j=2 checks 4.
                For j = 0 To dgviewitem.Rows.Count - 2
                    qty = 0
                    For k = j To dgviewitem.Rows.Count - 2
                        ' The item key is cells 2, 3 and 5, compared trimmed but case-sensitive,
                        ' plus colbcode and colsubcategory, compared trimmed and case-insensitive.
                        If dgviewitem.Rows(j).Cells(2).Value.ToString.Trim = dgviewitem.Rows(k).Cells(2).Value.ToString.Trim And _
                        dgviewitem.Rows(j).Cells(3).Value.ToString.Trim = dgviewitem.Rows(k).Cells(3).Value.ToString.Trim And _
                        dgviewitem.Rows(j).Cells(5).Value.ToString.Trim = dgviewitem.Rows(k).Cells(5).Value.ToString.Trim And _
                        dgviewitem.Rows(j).Cells("colbcode").Value.ToString.ToUpper.Trim = dgviewitem.Rows(k).Cells("colbcode").Value.ToString.ToUpper.Trim And _
                        dgviewitem.Rows(j).Cells("colsubcategory").Value.ToString.ToUpper.Trim = dgviewitem.Rows(k).Cells("colsubcategory").Value.ToString.ToUpper.Trim Then
                            qty = qty + dgviewitem.Rows(k).Cells("colQuantity").Value
                        End If

                    Next
                    ' When tmr is "NO", the limit is looked up per item key. Otherwise qty is
                    ' replaced by the total quantity of all rows, and the limit is either that
                    ' same total when neg is "YES", so the check passes, or the value from
                    ' getmaximumqtyduplicate_tmr.
                    If tmr.ToUpper = "NO" Then
                        maxqty = op.getmaximumqty(dgviewitem.Rows(j).Cells(2).Value.ToString().Trim(), dgviewitem.Rows(j).Cells(3).Value.ToString().Trim(), dgviewitem.Rows(j).Cells(5).Value.ToString().Trim, dgviewitem.Rows(j).Cells("colbcode").Value.ToString().Trim, dgviewitem.Rows(j).Cells("colsubcategory").Value.ToString().Trim, dgviewitem.Rows(j).Cells("colitemcode").Value)
                    Else
                        qty = 0
                        For m = 0 To dgviewitem.Rows.Count - 2
                            qty = qty + dgviewitem.Rows(m).Cells("colQuantity").Value
                        Next
                        If neg.ToUpper = "YES" Then
                            maxqty = qty
                        Else
                            maxqty = op.getmaximumqtyduplicate_tmr(dgviewitem.Rows(j).Cells(2).Value.ToString().Trim(), dgviewitem.Rows(j).Cells(3).Value.ToString().Trim(), dgviewitem.Rows(j).Cells(5).Value.ToString().Trim, dgviewitem.Rows(j).Cells("colbcode").Value.ToString().Trim, dgviewitem.Rows(j).Cells("colsubcategory").Value.ToString().Trim, dgviewitem.Rows(j).Cells("colitemcode").Value)
                        End If
                    End If
                    ' The first row whose summed quantity is above its limit stops the save,
                    ' naming the item from cell 3. This exit skips the bonus refresh.
                    If maxqty < qty Then MsgBox("Quantity is more than stock for " + dgviewitem.Rows(j).Cells(3).Value.ToString.Trim(), MsgBoxStyle.Information, "Stock") : Exit Sub
                Next
                If IsDBNull(maxqty) Then Exit Sub


            Else

            End If
        Catch ex As NullReferenceException
        End Try

        ' The mode sets cashtype, a text label, and cashtype1, a 0/1 flag; both go into the
        ' account and master inserts. rb4 sets only cashtype, so cashtype1 stays 0. rb5 and rb6
        ' set only cashtype1, so cashtype stays Nothing.
        Dim cashtype As String
        Dim cashtype1 As Integer
        If rb1.Checked = True Then
            cashtype = "Cash"
            cashtype1 = 0
        End If
        If rb2.Checked = True Then
            cashtype = "Checque thru bank"
            cashtype1 = 1
        End If
        If rb3.Checked = True Then
            ' UPI is assigned only for rb3 with CHKUPI checked. Otherwise it keeps whatever value
            ' it already holds when passed to the account and master inserts.
            If CHKUPI.Checked = True Then
                UPI = "UPI"
            End If
            cashtype = "Cash thru bank"
            cashtype1 = 0
        End If
        If rb4.Checked = True Then
            cashtype = "Both"
        End If
        If rb5.Checked = True Then
            cashtype1 = 1
        End If
        If rb6.Checked = True Then
            cashtype1 = 0
        End If
        ' oniodname records which rbopt numbering produced the invoice ("8d", "8b", "8" or "8h")
        ' when cb1 is checked, and "Null" otherwise. It is stored in the sales master.
        Dim oniodname As String
        If cb1.Checked = True Then
            If rbopt1.Checked = True Then oniodname = "8d" Else If rbopt2.Checked = True Then oniodname = "8b" Else If rbopt3.Checked = True Then oniodname = "8" Else If rbopt4.Checked = True Then oniodname = "8h"
        Else : oniodname = "Null"
        End If
        ' When the balance amount is above creditlimit(), the user is asked to confirm. Answering
        ' No ends the method with nothing written.
        If CDbl(txtBAmt.Text) > creditlimit() Then If MsgBox("Credit Limit of " & txtTo.Text.ToUpper & " Is Rs: " & creditlimit() & "/- Do you Want to continue ", MsgBoxStyle.YesNo, "Credit Limit Exceeds!!") = MsgBoxResult.No Then Exit Sub
        ' Cell 1 is renumbered 1..n in grid order before saving, so detail rows carry consecutive
        ' serial numbers. The trailing blank row is included in the numbering.
        For i1 = 0 To dgviewitem.Rows.Count - 1
            dgviewitem.Rows(i1).Cells(1).Value = i1 + 1

        Next
        ' Without cb1 nothing is written: control goes straight to the bonus refresh. With cb1,
        ' the invoice number and lblno are fetched again so the values written are current at this
        ' moment.
        If cb1.Checked = False Then
            GoTo ShowBonus
        Else
            If rbopt1.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8d()
                lblno.Text = op.fetchinno8d()
            ElseIf rbopt2.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8b()
                lblno.Text = op.fetchinno8b()
            ElseIf rbopt3.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8()
                lblno.Text = op.fetchinno8()
            ElseIf rbopt4.Checked = True Then
                txtInvoiceNo.Text = op.fetchinvoice8h()
                lblno.Text = op.fetchinno8h()
            End If
        End If
        ' For customers other than "PETTY SALES", the payment options rb2 to rb4 are re-enabled
        ' and total_changeRoundoff runs. The total boxes read by the inserts below therefore
        ' reflect that call.
        If txtTo.Text.Trim().ToUpper() = "PETTY SALES" Then
            If txtdis.Enabled = True Then

            Else
                Dim dis As Double = Val(txtdis.Text) - itmdis
            End If
        Else
            rb2.Enabled = True
            rb3.Enabled = True
            rb4.Enabled = True
            total_changeRoundoff()
        End If
        ' Any exception inside this block rolls back, closes con1 and shows the message. Control
        ' then still reaches the online-sales step and the bonus refresh.
        Try
            ' con1 is opened only if it is closed. Calls given con1 and trans run inside this one
            ' transaction. Several ledger and balance helpers below are called without them.
            If con1.State = ConnectionState.Closed Then con1.Open()
            trans = con1.BeginTransaction
            ' For bank-cash modes, a status of 0 from checkbankstate for the uppercased bank,
            ' branch and account triggers changebankstate. The same is done for the company's cash
            ' state in rb1 and rb4.
            If rb3.Checked = True Or rb6.Checked = True Then
                Dim status As Integer = pe.checkbankstate(cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper(), con1, trans)
                If status = 0 Then
                    pe.changebankstate(cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper())
                End If
            End If
            If rb1.Checked = True Or rb4.Checked = True Then
                Dim status As Integer = pe.checkcashstate(fetch_company)
                If status = 0 Then
                    pe.changecashstate(fetch_company)
                End If
            End If

            ' Cheque branch (rb2 or rb5). Its write sequence differs from the other branch: there
            ' is no bonus-master call, no other-expense entry before the debtor step, and no
            ' activity log.
            If rb2.Checked = True Or rb5.Checked = True Then
                ' The duplicate-cheque result is a String compared with the number 1 through
                ' implicit conversion. A match rolls back the still-empty transaction and leaves
                ' without the bonus refresh.
                Dim dupcstatus As String = bank.duplication_check_dup_sales(txtcno.Text.Trim(), cbobank.Text.Trim().ToUpper(), con1, trans)

                If dupcstatus = 1 Then
                    MsgBox("Invalid cheque", MsgBoxStyle.Information, "Sales Entry")
                    txtcno.Text = ""
                    txtcno.Focus()
                    trans.Rollback()
                    con1.Close()
                    Exit Sub
                End If

                Dim status1 As Integer
                ' This starts a chain of status values. Each one is 0 until its step runs: status1
                ' gates invoice, invoice gates gstat, gstat gates BillCount, BillCount gates nb,
                ' nb gates lnct, lnct gates dinst, and dinst gates ano. A step that returns
                ' anything else leaves every later status at 0, and the branch ends in Rollback
                ' with "Failed".
                status1 = op.insertsalesaccountduplicate(txtInvoiceNo.Text, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper, txtTo.Text.Trim, Val(txtGrandTotal.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtaddress.Text, _
                                        Val(txtcamt.Text.Trim()), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim()), txtcno.Text.Trim(), cbobank.Text.Trim.ToUpper, cashtype, Val(txtfright.Text.Trim()), cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper(), txtfyear.Text.Trim(), TrnType, UPI, con1, trans)

                Dim invoice As Integer
                If status1 = 1 Then invoice = op.insertcustomerinvoice(txtInvoiceNo.Text, txtTo.Text.Trim.ToUpper, con1, trans)
                Dim gstat As Integer
                Dim incentiveSales As Double
                Dim incentiveOtherExp As Double
                If invoice = 1 Then
                    ' The incentive amount goes to exactly one of two columns. chkinc checked
                    ' records it as sales incentive; unchecked records it as other expense. For
                    ' example, 200 becomes (200, 0) or (0, 200).
                    If chkinc.Checked = True Then
                        incentiveSales = Val(txtincentive.Text.Trim)
                        incentiveOtherExp = 0
                    Else
                        incentiveSales = 0
                        incentiveOtherExp = Val(txtincentive.Text.Trim)
                    End If
                    ' In this branch the duty argument is Val(txtItemDutyTax.Text), and the
                    ' account number is passed trimmed but not uppercased. The non-cheque branch
                    ' uses txtTotExDuty and uppercases the account.
                    gstat = op.insertsalesmasterduplicate(txtInvoiceNo.Text, oniodname, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper(), txtaddress.Text, txtTin.Text, txtCST.Text, Val(txtSubTotal.Text), _
                                                         Val(txtCess.Text), Val(txtTotaltax.Text), Val(txtdis.Text.Trim()), Val(txtGrandTotal.Text), Val(txtPAmt.Text.Trim()), Val(txtBAmt.Text.Trim()), _
                                                        cashtype, txtcno.Text.Trim, Val(txtcamt.Text.Trim()), _
                                                        dtpcdate.Value.ToShortDateString, Val(txtoldbalance.Text.Trim()), cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), _
                                                        cboaccno.Text.Trim(), lblno.Text.Trim(), cashtype1, Val(txtfright.Text.Trim()), txtfyear.Text.Trim(), _
                                                        Val(txtCashreceived.Text.Trim()), _
                                                        Val(txtChange.Text.Trim()), txtCompanyName.Text.Trim(), txtUid.Text.Trim(), _
                                                        txtMacid.Text.Trim(), lblestinno.Text.Trim, _
                                                        Val(txtroundoff.Text.Trim), txtOrderNo.Text.Trim(), Val(txtItemDutyTax.Text), txtManOrdNo.Text.Trim().ToUpper, _
                                                        lblest.Text.Trim, Val(txtDisPer.Text), cmbEngg.SelectedValue, Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim().ToUpper, cmbstate.Text.Trim().ToUpper, txtst_code.Text.Trim().ToUpper, cmbadv.Text.Trim().ToUpper, txttds.Text, incentiveSales, incentiveOtherExp, txtroute.Text, totbonus, UPI, con1, trans)
                End If

                Dim BillCount As Integer
                If gstat = 1 Then
                    ' The BillMaster row is inserted on the same connection and transaction. In
                    ' this branch the Float and DateTime parameters receive the box text itself,
                    ' and ft is assigned to Total1 as it is. SqlClient converts these values when
                    ' the command executes.
                    Dim cmd As New SqlClient.SqlCommand("INSERT INTO BillMaster(invoiceno,Custname, BillDate, Subtotal, Cess, Total1,Discount,GrantTotal,tin,cst)VALUES (@invoiceno,@Custname, @BillDate, @Subtotal, @Cess, @Total1,@Discount,@GrantTotal,@tin,@cst)", con1, trans)
                    cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
                    cmd.Parameters.Add("@Custname", SqlDbType.VarChar, 750).Value = txtTo.Text
                    cmd.Parameters.Add("@BillDate", SqlDbType.DateTime, 250).Value = dtpdate.Text
                    cmd.Parameters.Add("@Subtotal", SqlDbType.Float, 250).Value = txtSubTotal.Text
                    cmd.Parameters.Add("@Cess", SqlDbType.Float, 250).Value = txtCess.Text
                    cmd.Parameters.Add("@Total1", SqlDbType.Float, 250).Value = ft
                    cmd.Parameters.Add("@Discount", SqlDbType.Float, 250).Value = txtdis.Text
                    cmd.Parameters.Add("@GrantTotal", SqlDbType.Float, 250).Value = txtGrandTotal.Text
                    cmd.Parameters.Add("@tin", SqlDbType.VarChar, 5750).Value = txtTin.Text
                    cmd.Parameters.Add("@cst", SqlDbType.VarChar, 5750).Value = txtCST.Text
                    ' ExecuteNonQuery returns the number of rows affected. Any count above 0 lets
                    ' the stock reduction run.
                    BillCount = cmd.ExecuteNonQuery
                End If
                Dim nb As Integer
                If BillCount > 0 Then

                    ' When tmr is "NO", stock is reduced per row by colQty times colpcs, keyed the
                    ' same way as the stock check. For example, quantity 2 with 12 pieces reduces
                    ' 24. nb keeps only the result of the last row.
                    If tmr.ToUpper = "NO" Then

                        For l = 0 To dgviewitem.Rows.Count - 2
                            nb = op.stockreductionduplicate(dgviewitem.Rows(l).Cells(2).Value, dgviewitem.Rows(l).Cells(3).Value, Val(dgviewitem.Rows(l).Cells("colQty").Value) * Val(dgviewitem.Rows(l).Cells("colpcs").Value), dgviewitem.Rows(l).Cells(5).Value, dgviewitem.Rows(l).Cells("colbcode").Value, dgviewitem.Rows(l).Cells("colsubcategory").Value, 1, dgviewitem.Rows(l).Cells("colitemcode").Value, con1, trans)

                        Next
                    Else
                        ' Otherwise, with neg set to "NO", the combined colQty times colpcs of all
                        ' rows is taken from the fetchitem_tmr rows in their returned order. With
                        ' neg set to anything else, nothing is reduced and nb is forced to 1, so
                        ' the chain continues.
                        If neg.ToUpper = "NO" Then
                            Dim dt12 As New DataTable
                            Dim costperrow As Double = 0
                            dt12.Rows.Clear()
                            dt12 = op.fetchitem_tmr()
                            qty = 0
                            For hh As Integer = 0 To dgviewitem.Rows.Count - 2
                                qty = qty + (Val(dgviewitem.Rows(hh).Cells("colQty").Value) * Val(dgviewitem.Rows(hh).Cells("colpcs").Value))
                            Next
                            Dim tot1 As Double = qty
                            ' This walk spreads the total across stock rows. For example, a total
                            ' of 30 against row quantities 20 and 15 reduces 20 from the first row
                            ' and 10 from the second, then exits when the remainder reaches 0.
                            For hh As Integer = 0 To dt12.Rows.Count - 1
                                costperrow = dt12.Rows(hh)("qty")
                                If costperrow >= tot1 Then
                                    costperrow = tot1
                                End If
                                If tot1 > 0 Then
                                    nb = op.stockreductionduplicate("", "", costperrow, "0", dt12.Rows(hh)("batchcode"), "", 1, dt12.Rows(hh)("itemcode"), con1, trans)
                                    tot1 = tot1 - costperrow
                                End If
                                If tot1 <= 0 Then Exit For
                            Next

                        Else
                            nb = 1
                        End If

                    End If
                End If

                Dim lnct As Integer
                ' One detail row is written per grid item. lnct holds only the last insert's
                ' result, and that result decides whether the ledger step runs.
                If nb > 0 Then
                    If gst_name = "BATCH" Then
                        For k = 0 To dgviewitem.Rows.Count - 2

                            ' The batch variant passes the grid values unconverted and includes
                            ' colPcs before colQty. The barcode variant adds colbarcode and orders
                            ' quantity before pieces, so argument order must match each method
                            ' separately.
                            lnct = op.insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim().ToUpper(), _
                                dgviewitem.Rows(k).Cells(1).Value, dgviewitem.Rows(k).Cells(2).Value.ToString, _
                                dgviewitem.Rows(k).Cells(3).Value, dgviewitem.Rows(k).Cells(4).Value, _
                                dgviewitem.Rows(k).Cells(5).Value, dgviewitem.Rows(k).Cells(6).Value, _
                                dgviewitem.Rows(k).Cells(7).Value, dgviewitem.Rows(k).Cells(8).Value, _
                                dgviewitem.Rows(k).Cells(9).Value, dgviewitem.Rows(k).Cells(10).Value, _
                                dtpdate.Value.ToShortDateString, dgviewitem.Rows(k).Cells("colbcode").Value, _
                                dgviewitem.Rows(k).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows(k).Cells("coltax_type").Value, dgviewitem.Rows(k).Cells("colmrp").Value, dgviewitem.Rows(k).Cells("coldis").Value, _
                                dgviewitem.Rows(k).Cells("colsubcategory").Value, dgviewitem.Rows(k).Cells("colPcs").Value, dgviewitem.Rows(k).Cells("colQty").Value, _
                                txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(k).Cells("colfreeqty").Value, Val(dgviewitem.Rows(k).Cells("colTaxable").Value), Val(dgviewitem.Rows(k).Cells("colExper").Value), Val(dgviewitem.Rows(k).Cells("colEx").Value), dgviewitem.Rows(k).Cells("colBatterySlNo").Value, dgviewitem.Rows(k).Cells("colCGST").Value, dgviewitem.Rows(k).Cells("colcgstamt").Value, dgviewitem.Rows(k).Cells("colSGST").Value, dgviewitem.Rows(k).Cells("colsgstamt").Value,
                                dgviewitem.Rows(k).Cells("colitemcode").Value, dgviewitem.Rows(k).Cells("colbox").Value, dgviewitem.Rows(k).Cells("coluom").Value, dgviewitem.Rows(k).Cells("colcess").Value, txtroute.Text.Trim, dgviewitem.Rows(k).Cells("colbonus").Value, con1, trans)

                        Next
                    Else

                        For k = 0 To dgviewitem.Rows.Count - 2

                            lnct = op.insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim().ToUpper(), _
                                dgviewitem.Rows(k).Cells(1).Value, dgviewitem.Rows(k).Cells(2).Value.ToString, _
                                dgviewitem.Rows(k).Cells(3).Value, dgviewitem.Rows(k).Cells(4).Value, _
                                dgviewitem.Rows(k).Cells(5).Value, dgviewitem.Rows(k).Cells(6).Value, _
                                dgviewitem.Rows(k).Cells(7).Value, dgviewitem.Rows(k).Cells(8).Value, _
                                dgviewitem.Rows(k).Cells(9).Value, dgviewitem.Rows(k).Cells(10).Value, _
                                dtpdate.Value.ToShortDateString, dgviewitem.Rows(k).Cells("colbcode").Value, dgviewitem.Rows(k).Cells("colventor").Value, _
                                txtfyear.Text.Trim, _
                                dgviewitem.Rows(k).Cells("colbarcode").Value, dgviewitem.Rows(k).Cells("coltax_type").Value, dgviewitem.Rows(k).Cells("colmrp").Value, dgviewitem.Rows(k).Cells("colsubcategory").Value, dgviewitem.Rows(k).Cells("colQty").Value, dgviewitem.Rows(k).Cells("colpcs").Value, dgviewitem.Rows(k).Cells("coldis").Value, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(k).Cells("colfreeqty").Value, Val(dgviewitem.Rows(k).Cells("colTaxable").Value), Val(dgviewitem.Rows(k).Cells("colExper").Value), Val(dgviewitem.Rows(k).Cells("colEx").Value), dgviewitem.Rows(k).Cells("colBatterySlNo").Value, dgviewitem.Rows(k).Cells("colCGST").Value, dgviewitem.Rows(k).Cells("colcgstamt").Value, dgviewitem.Rows(k).Cells("colSGST").Value, dgviewitem.Rows(k).Cells("colsgstamt").Value, dgviewitem.Rows(k).Cells("colitemcode").Value, dgviewitem.Rows(k).Cells("colbox").Value, dgviewitem.Rows(k).Cells("coluom").Value, dgviewitem.Rows(k).Cells("colcess").Value, txtroute.Text.Trim, dgviewitem.Rows(k).Cells("colbonus").Value, con1, trans)

                        Next
                    End If
                End If

                Dim dinst As Integer
                ' The ledger entry uses "S" plus the uppercased invoice number as its reference
                ' and the cheque amount as a credit. ok is 1 only for bank-cash modes rb3 and rb6,
                ' and 0 otherwise.
                If lnct > 0 Then
                    Dim ok As Integer
                    If rb3.Checked = True Then ok = 1 Else If rb6.Checked = True Then ok = 1 Else ok = 0
                    dinst = insertdetails("S" & txtInvoiceNo.Text.Trim().ToUpper, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper & "-Sales", Val(txtcamt.Text.Trim()), "Credit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, dtpcdate.Value.ToShortDateString, 0, "False", ok, cashtype1, 0, 0, cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper(), "Sales", txtfyear.Text.Trim())
                End If
                Dim ano As Integer
                If dinst = 1 Then

                    ' The debtor check signals an existing name only through this exact message
                    ' text. In that case the balance is recalculated and the record modified.
                    ' Otherwise a new debtor id is generated and the balance amount is inserted as
                    ' the opening figure.
                    Dim customer As String = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim().ToUpper, "Debtor", con1, trans)

                    If customer = "The name is already entered !,Please enter another one" Then
                        Dim obalance As Double
                        obalance = getbalancesalesaccountsduplicate(txtTo.Text.Trim().ToUpper, "Debtor")
                        ano = modifysundrydetailsduplicate(txtTo.Text.Trim().ToUpper, obalance, "Debtor")
                    Else
                        Dim primary_id As String
                        primary_id = generete_id_dup_creditor()
                        ano = pe.insertsundrydetailsduplicate(primary_id, txtTo.Text.Trim().ToUpper, Val(txtBAmt.Text.Trim), "Debtor", con1, trans)
                    End If

                End If
                ' Post-ledger work for the cheque branch. Only a successful debtor step reaches
                ' the commit; anything else rolls back.
                If ano = 1 Then
                    If Not cmbordno.Text = "" Then update_web_satus()
                    If rb4.Checked = True Then
                        updatecashstatus(fetch_company, txtPAmt.Text)
                        Call addcashtransaction(generate_cashTrasaction_Id(), dtpdate.Value.ToShortDateString, txtPAmt.Text.Trim, 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper & "-Sales", txtfyear.Text.Trim)
                        If rb5.Checked = True Then
                            ano = oe.insertotherexpenseswithidduplicate1(("S" & txtInvoiceNo.Text.Trim().ToUpper), dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim()), txtTo.Text.Trim.ToUpper & "-Sales by cash", "Credit", "Sales", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, con1, trans)
                        End If
                    End If
                    ' DuplicateCustomer receives the extra filter " and mode=0 ". A new customer
                    ' is recorded, with id "Cust" plus AutoGenerate(), only when it is not found
                    ' and the name is not "PETTY SALES".
                    Dim customer As Boolean = op.DuplicateCustomer(txtTo.Text.Trim.ToUpper(), txtaddress.Text.Trim.ToUpper, " and mode=0 ")
                    Dim custstatus As Integer
                    If customer = False And txtTo.Text.ToUpper <> "PETTY SALES" Then
                        custstatus = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text, txtaddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim(), "Cust" & AutoGenerate(), txtgst.Text.Trim().ToUpper, cmbstate.Text.Trim().ToUpper, txtst_code.Text.Trim().ToUpper, 0, txtroute.Text.Trim, con1, trans)
                    End If
                    ' A non-blank order number has its purchase status updated inside the
                    ' transaction. This branch does not handle txtManOrdNo.
                    If txtOrderNo.Text.Trim() <> "" Then
                        opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                    End If

                    ' Commit comes before the message and the UI changes. If the cash-balance
                    ' refresh or button updates fail after this point, the saved bill is not
                    ' undone.
                    trans.Commit()
                    con1.Close()
                    MsgBox("Inserted successfully", MsgBoxStyle.Information, "Insertion Success")


                    ' After saving, the bill is locked. Save and Reprint are disabled, the grid
                    ' becomes read-only with no new row, and the print buttons are enabled so the
                    ' same bill cannot be saved twice.
                    btnSave.Enabled = False
                    btnReprint.Enabled = False
                    btnPrintNew.Enabled = True
                    btndPrint.Enabled = True
                    btneprint.Enabled = True
                    dgviewitem.ReadOnly = True
                    dgviewitem.AllowUserToAddRows = False
                    BtnPrint.Enabled = True
                    btndPrint.Enabled = True
                    btnPrintNew.Focus()
                    Dim dt2 As New DataTable
                    dt2 = getcashinhand(com.fetch_company)

                    ' The cash-in-hand label shows the first column of the first row, rounded to a
                    ' whole number. For example, 1234.6 shows as 1235.
                    If dt2.Rows.Count > 0 Then txtcashbal.Text = Math.Round(dt2.Rows(0)(0))

                Else
                    ' Any step that did not report success ends here. Nothing written through
                    ' trans is kept, and the form stays editable for another attempt.
                    trans.Rollback()
                    con1.Close()
                    MsgBox("Failed", MsgBoxStyle.Information, "Failed")


                End If
            Else
                ' Non-cheque branch. The bonus master is added first, and only when bonusper is
                ' above 0. It runs before any insert that is given trans.
                If bonusper > 0 Then add_bonusmasternew()
                Dim status1 As Integer
                status1 = op.insertsalesaccountduplicate(txtInvoiceNo.Text, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper, txtTo.Text.Trim.ToUpper, Val(txtGrandTotal.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtaddress.Text, _
                                        Val(txtcamt.Text.Trim()), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim()), txtcno.Text.Trim(), cbobank.Text.Trim.ToUpper, cashtype, Val(txtfright.Text.Trim()), cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper(), txtfyear.Text.Trim(), TrnType, UPI, con1, trans)

                ' Same chain as the cheque branch. Here the incentive split is computed even when
                ' the invoice step fails, and the BillMaster numbers are passed through Val.
                Dim invoice As Integer
                If status1 = 1 Then invoice = op.insertcustomerinvoice(txtInvoiceNo.Text, txtTo.Text.Trim.ToUpper, con1, trans)
                Dim incentiveSales As Double
                Dim incentiveOtherExp As Double
                If chkinc.Checked = True Then
                    incentiveSales = Val(txtincentive.Text.Trim)
                    incentiveOtherExp = 0
                Else
                    incentiveSales = 0
                    incentiveOtherExp = Val(txtincentive.Text.Trim)
                End If
                Dim gstat As Integer
                If invoice = 1 Then
                    gstat = op.insertsalesmasterduplicate(txtInvoiceNo.Text, oniodname, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper(), txtaddress.Text, txtTin.Text, txtCST.Text, Val(txtSubTotal.Text), _
                                                         Val(txtCess.Text), Val(txtTotaltax.Text), Val(txtdis.Text.Trim()), Val(txtGrandTotal.Text), Val(txtPAmt.Text.Trim()), Val(txtBAmt.Text.Trim()), _
                                                        cashtype, txtcno.Text.Trim, Val(txtcamt.Text.Trim()), _
                                                        dtpcdate.Value.ToShortDateString, Val(txtoldbalance.Text.Trim()), cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), _
                                                        cboaccno.Text.Trim().ToUpper(), lblno.Text.Trim(), cashtype1, Val(txtfright.Text.Trim()), txtfyear.Text.Trim(), _
                                                        Val(txtCashreceived.Text.Trim()), _
                                                        Val(txtChange.Text.Trim()), txtCompanyName.Text.Trim(), txtUid.Text.Trim(), _
                                                        txtMacid.Text.Trim(), lblestinno.Text.Trim, _
                                                        Val(txtroundoff.Text.Trim), txtOrderNo.Text.Trim(), Val(txtTotExDuty.Text), txtManOrdNo.Text.Trim().ToUpper, _
                                                        lblest.Text.Trim, Val(txtDisPer.Text), cmbEngg.SelectedValue, Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim().ToUpper, cmbstate.Text.Trim().ToUpper, txtst_code.Text.Trim().ToUpper, cmbadv.Text.Trim().ToUpper, txttds.Text, incentiveSales, incentiveOtherExp, txtroute.Text.Trim, totbonus, UPI, con1, trans)
                End If

                Dim BillCount As Integer
                If gstat = 1 Then
                    Dim cmd As New SqlClient.SqlCommand("INSERT INTO BillMaster(invoiceno,Custname, BillDate, Subtotal, Cess, Total1,Discount,GrantTotal,tin,cst)VALUES (@invoiceno,@Custname, @BillDate, @Subtotal, @Cess, @Total1,@Discount,@GrantTotal,@tin,@cst)", con1, trans)
                    cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
                    cmd.Parameters.Add("@Custname", SqlDbType.VarChar, 750).Value = txtTo.Text
                    cmd.Parameters.Add("@BillDate", SqlDbType.DateTime, 250).Value = dtpdate.Text
                    cmd.Parameters.Add("@Subtotal", SqlDbType.Float, 250).Value = Val(txtSubTotal.Text)
                    cmd.Parameters.Add("@Cess", SqlDbType.Float, 250).Value = Val(txtCess.Text)
                    ' Val(ft) turns ft into a number for Total1, unlike the cheque branch, which
                    ' assigns ft directly.
                    cmd.Parameters.Add("@Total1", SqlDbType.Float, 250).Value = Val(ft)
                    cmd.Parameters.Add("@Discount", SqlDbType.Float, 250).Value = Val(txtdis.Text)
                    cmd.Parameters.Add("@GrantTotal", SqlDbType.Float, 250).Value = txtGrandTotal.Text
                    cmd.Parameters.Add("@tin", SqlDbType.VarChar, 5000).Value = txtTin.Text
                    cmd.Parameters.Add("@cst", SqlDbType.VarChar, 750).Value = txtCST.Text
                    BillCount = cmd.ExecuteNonQuery
                End If
                Dim nb As Integer
                If BillCount > 0 Then

                    If tmr.ToUpper = "NO" Then

                        For l = 0 To dgviewitem.Rows.Count - 2
                            nb = op.stockreductionduplicate(dgviewitem.Rows(l).Cells(2).Value, dgviewitem.Rows(l).Cells(3).Value, Val(dgviewitem.Rows(l).Cells("colqty").Value) * Val(dgviewitem.Rows(l).Cells("colpcs").Value), dgviewitem.Rows(l).Cells(5).Value, dgviewitem.Rows(l).Cells("colbcode").Value, dgviewitem.Rows(l).Cells("colsubcategory").Value, 1, dgviewitem.Rows(l).Cells("colitemcode").Value, con1, trans)
                            ' Only on this path is an activity line logged per sold row. It
                            ' records item, subcategory, unit price rounded to 2 places, quantity,
                            ' invoice number, grand total and the row's total.
                            insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Item Sold :" & dgviewitem.Rows(l).Cells("colItem").Value.ToString & "  " & dgviewitem.Rows(l).Cells("colsubcategory").Value.ToString & " UP:" & Math.Round(Convert.ToDouble(dgviewitem.Rows(l).Cells("colUP").Value), 2) & " in " & dgviewitem.Rows(l).Cells("colQty").Value, "Sales Entry", txtInvoiceNo.Text, txtGrandTotal.Text, "Sales Entry- Save: " & dgviewitem.Rows(l).Cells("coltotal1").Value)
                        Next
                    Else
                        If neg.ToUpper = "NO" Then
                            Dim dt12 As New DataTable
                            Dim costperrow As Double = 0
                            dt12.Rows.Clear()
                            dt12 = op.fetchitem_tmr()
                            qty = 0
                            For hh As Integer = 0 To dgviewitem.Rows.Count - 2
                                qty = qty + (Val(dgviewitem.Rows(hh).Cells("colQty").Value) * Val(dgviewitem.Rows(hh).Cells("colpcs").Value))
                            Next
                            Dim tot1 As Double = qty
                            For hh As Integer = 0 To dt12.Rows.Count - 1
                                costperrow = dt12.Rows(hh)("qty")
                                ' Each stock row gives at most what is still needed, so the last
                                ' row touched is reduced only by the remainder.
                                If costperrow >= tot1 Then
                                    costperrow = tot1
                                End If
                                If tot1 > 0 Then
                                    nb = op.stockreductionduplicate("", "", costperrow, "0", dt12.Rows(hh)("batchcode"), "", 1, dt12.Rows(hh)("itemcode"), con1, trans)
                                    tot1 = tot1 - costperrow
                                End If
                                If tot1 <= 0 Then Exit For
                            Next

                        Else
                            ' With neg not "NO", no stock is reduced and nb is forced to 1, so the
                            ' detail inserts still run.
                            nb = 1
                        End If

                    End If
                End If

                Dim lnct As Integer
                If nb > 0 Then
                    If gst_name = "BATCH" Then
                        For k = 0 To dgviewitem.Rows.Count - 2

                            ' In this branch the batch insert converts its arguments: serial
                            ' through CInt(Val()), numeric cells through Val, and the free
                            ' quantity through Trim. Blank cells therefore reach the method as 0
                            ' or an empty string.
                            lnct = op.insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim().ToUpper(), _
                                CInt(Val(dgviewitem.Rows(k).Cells(1).Value)), dgviewitem.Rows(k).Cells(2).Value.ToString, _
                                dgviewitem.Rows(k).Cells(3).Value.ToString, Val(dgviewitem.Rows(k).Cells(4).Value), _
                                dgviewitem.Rows(k).Cells(5).Value, Val(dgviewitem.Rows(k).Cells(6).Value), _
                                Val(dgviewitem.Rows(k).Cells(7).Value), Val(dgviewitem.Rows(k).Cells(8).Value), _
                                Val(dgviewitem.Rows(k).Cells(9).Value), Val(dgviewitem.Rows(k).Cells(10).Value), _
                                dtpdate.Value.ToShortDateString, dgviewitem.Rows(k).Cells("colbcode").Value, _
                                dgviewitem.Rows(k).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows(k).Cells("coltax_type").Value, Val(dgviewitem.Rows(k).Cells("colmrp").Value), Val(dgviewitem.Rows(k).Cells("coldis").Value), _
                                dgviewitem.Rows(k).Cells("colsubcategory").Value, Val(dgviewitem.Rows(k).Cells("colPcs").Value), Val(dgviewitem.Rows(k).Cells("colQty").Value), _
                                txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, Trim(dgviewitem.Rows(k).Cells("colfreeqty").Value), Val(dgviewitem.Rows(k).Cells("colTaxable").Value), Val(dgviewitem.Rows(k).Cells("colExper").Value), Val(dgviewitem.Rows(k).Cells("colEx").Value), dgviewitem.Rows(k).Cells("colBatterySlNo").Value, dgviewitem.Rows(k).Cells("colCGST").Value, dgviewitem.Rows(k).Cells("colcgstamt").Value, dgviewitem.Rows(k).Cells("colSGST").Value, dgviewitem.Rows(k).Cells("colsgstamt").Value,
                                dgviewitem.Rows(k).Cells("colitemcode").Value, dgviewitem.Rows(k).Cells("colbox").Value, dgviewitem.Rows(k).Cells("coluom").Value, dgviewitem.Rows(k).Cells("colcess").Value, txtroute.Text.Trim, dgviewitem.Rows(k).Cells("colbonus").Value, con1, trans)

                        Next
                    Else

                        For k = 0 To dgviewitem.Rows.Count - 2

                            ' The barcode insert in this branch passes txtcompany instead of
                            ' txtCompanyName as the company argument.
                            lnct = op.insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim().ToUpper(), _
                                dgviewitem.Rows(k).Cells(1).Value, dgviewitem.Rows(k).Cells(2).Value.ToString, _
                                dgviewitem.Rows(k).Cells(3).Value, dgviewitem.Rows(k).Cells(4).Value, _
                                dgviewitem.Rows(k).Cells(5).Value, dgviewitem.Rows(k).Cells(6).Value, _
                                dgviewitem.Rows(k).Cells(7).Value, dgviewitem.Rows(k).Cells(8).Value, _
                                dgviewitem.Rows(k).Cells(9).Value, dgviewitem.Rows(k).Cells(10).Value, _
                                dtpdate.Value.ToShortDateString, dgviewitem.Rows(k).Cells("colbcode").Value, dgviewitem.Rows(k).Cells("colventor").Value, _
                                txtfyear.Text.Trim, _
                                dgviewitem.Rows(k).Cells("colbarcode").Value, dgviewitem.Rows(k).Cells("coltax_type").Value, dgviewitem.Rows(k).Cells("colmrp").Value, dgviewitem.Rows(k).Cells("colsubcategory").Value, dgviewitem.Rows(k).Cells("colQty").Value, dgviewitem.Rows(k).Cells("colpcs").Value, dgviewitem.Rows(k).Cells("coldis").Value, txtcompany.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows(k).Cells("colfreeqty").Value, Val(dgviewitem.Rows(k).Cells("colTaxable").Value), Val(dgviewitem.Rows(k).Cells("colExper").Value), Val(dgviewitem.Rows(k).Cells("colEx").Value), dgviewitem.Rows(k).Cells("colBatterySlNo").Value, dgviewitem.Rows(k).Cells("colCGST").Value, dgviewitem.Rows(k).Cells("colcgstamt").Value, dgviewitem.Rows(k).Cells("colSGST").Value, dgviewitem.Rows(k).Cells("colsgstamt").Value, dgviewitem.Rows(k).Cells("colitemcode").Value, dgviewitem.Rows(k).Cells("colbox").Value, dgviewitem.Rows(k).Cells("coluom").Value, dgviewitem.Rows(k).Cells("colcess").Value, txtroute.Text.Trim, dgviewitem.Rows(k).Cells("colbonus").Value, con1, trans)

                        Next
                    End If
                End If

                Dim dinst As Integer
                If lnct > 0 Then
                    Dim ok As Integer
                    ' ok flags bank-cash modes (rb3, rb6) as 1. Any other mode gives 0.
                    If rb3.Checked = True Then ok = 1 Else If rb6.Checked = True Then ok = 1 Else ok = 0
                    dinst = insertdetails("S" & txtInvoiceNo.Text.Trim().ToUpper, dtpdate.Value.ToShortDateString, txtTo.Text.Trim.ToUpper & "-Sales", Val(txtcamt.Text.Trim()), "Credit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, dtpcdate.Value.ToShortDateString, 0, "False", ok, cashtype1, 0, 0, cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper(), "Sales", txtfyear.Text.Trim())
                End If
                Dim expstatus As Integer
                ' An other-expense entry is written only when rb3, rb6, rb1 or rb5 is checked. The
                ' first three record paid plus cheque amount and rb5 records the paid amount only.
                ' expstatus must be 1 for the debtor step to run.
                If dinst = 1 Then
                    If rb3.Checked = True Then
                        expstatus = oe.insertotherexpenseswithidduplicate1(("S" & txtInvoiceNo.Text.Trim().ToUpper), dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim()) + Val(txtcamt.Text.Trim()), txtTo.Text.Trim.ToUpper & "-Sales through bank(Cash)", "Credit", "Sales", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, con1, trans)
                    End If
                    If rb6.Checked = True Then
                        expstatus = oe.insertotherexpenseswithidduplicate1(("S" & txtInvoiceNo.Text.Trim().ToUpper), dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim()) + Val(txtcamt.Text.Trim()), txtTo.Text.Trim.ToUpper & "-Sales through bank(bankcash & Cash)", "Credit", "Sales", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, con1, trans)
                    End If
                    If rb1.Checked = True Then
                        expstatus = oe.insertotherexpenseswithidduplicate1(("S" & txtInvoiceNo.Text.Trim().ToUpper), dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim()) + Val(txtcamt.Text.Trim()), txtTo.Text.Trim.ToUpper & "-Sales by cash", "Credit", "Sales", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, con1, trans)
                    End If
                    If rb5.Checked = True Then
                        expstatus = oe.insertotherexpenseswithidduplicate1(("S" & txtInvoiceNo.Text.Trim().ToUpper), dtpdate.Value.ToShortDateString, Val(txtPAmt.Text.Trim()), txtTo.Text.Trim.ToUpper & "-Sales by cash", "Credit", "Sales", 0, "ca" & generate_otherexp_Id(), txtfyear.Text.Trim, con1, trans)
                    End If
                End If
                Dim ano As Integer
                ' The debtor step here is gated by expstatus rather than dinst. Its
                ' existing-or-new decision still rests on the same exact message text.
                If expstatus = 1 Then

                    Dim customer As String = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim().ToUpper, "Debtor", con1, trans)

                    If customer = "The name is already entered !,Please enter another one" Then
                        Dim obalance As Double
                        obalance = getbalancesalesaccountsduplicate(txtTo.Text.Trim().ToUpper, "Debtor")
                        ano = modifysundrydetailsduplicate(txtTo.Text.Trim().ToUpper, obalance, "Debtor")
                    Else
                        Dim primary_id As String
                        primary_id = generete_id_dup_creditor()
                        ano = pe.insertsundrydetailsduplicate(primary_id, txtTo.Text.Trim().ToUpper, Val(txtBAmt.Text.Trim), "Debtor", con1, trans)
                    End If

                End If
                If ano = 1 Then
                    If Not cmbordno.Text = "" Then update_web_satus()
                    ' Cash and bank balance updates happen only after the debtor record succeeds
                    ' and before commit. They are undone by rollback only as far as they run
                    ' through trans.
                    If dinst = 1 Then
                        If rb1.Checked = True Or rb4.Checked = True Then
                            ' Cash modes require a cash-in-hand entry. A cashstatuscheck result of
                            ' 0 rolls back everything written so far and exits without the bonus
                            ' refresh.
                            Dim cashstatus As Integer = cashstatuscheck(fetch_company)
                            If cashstatus = 0 Then
                                MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                                trans.Rollback()
                                con1.Close()
                                Exit Sub
                            End If
                            updatecashstatus(fetch_company, txtPAmt.Text)
                            Call addcashtransaction(generate_cashTrasaction_Id(), dtpdate.Value.ToShortDateString, txtPAmt.Text.Trim, 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper & "-sales", txtfyear.Text.Trim)
                        End If
                        If rb3.Checked = True Or rb6.Checked = True Then
                            ' For bank-cash modes the account balance is adjusted by the negated
                            ' cheque amount. A bank transaction row is added, using GenerateBankID
                            ' captured at the start of the click.
                            updatebalance(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, -Val(txtcamt.Text.Trim))
                            Call addTransation(generate_Trasaction_Id(), GenerateBankID, cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, dtpdate.Value.ToShortDateString, cboaccno.Text.Trim, 0, txtcamt.Text.Trim, 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper & "-sales by cash through bank", txtfyear.Text.Trim)
                        End If
                    End If
                    Dim customer As Boolean = op.DuplicateCustomer(txtTo.Text.Trim.ToUpper(), txtaddress.Text.Trim.ToUpper, " and mode=0 ")
                    Dim custstatus As Integer
                    If customer = False And txtTo.Text.ToUpper <> "PETTY SALES" Then
                        custstatus = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text.Trim, txtaddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim(), "Cust" & AutoGenerate(), txtgst.Text.Trim().ToUpper, cmbstate.Text.Trim().ToUpper, txtst_code.Text.Trim().ToUpper, 0, txtroute.Text.Trim, con1, trans)
                    End If
                    ' Both the order number and the manual order number are marked in purchase
                    ' status when present. Each is handled independently, so both can be updated
                    ' for one bill.
                    If txtOrderNo.Text <> "" Then
                        opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                    End If
                    If txtManOrdNo.Text <> "" Then
                        opsc.updatePurchaeStatus(txtManOrdNo.Text.Trim.ToUpper, con1, trans)
                    End If
                    Dim poupdate As Integer
                    ' For each grid row, the matching purchase order line (company, item,
                    ' subcategory and order number) has its sale_qty increased by colQty. For
                    ' example, 5 sold raises sale_qty by 5. poupdate is not checked, so a row that
                    ' matches no line does not stop the save.
                    If txtManOrdNo.Text.Trim <> "" Then
                        For rowNo As Integer = 0 To dgviewitem.Rows.Count - 2
                            Dim pocmd As New SqlClient.SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            pocmd.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgviewitem.Rows(rowNo).Cells("colQty").Value)
                            pocmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(rowNo).Cells("colcompany").Value
                            pocmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(rowNo).Cells("colItem").Value
                            pocmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(rowNo).Cells("colsubcategory").Value
                            pocmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtManOrdNo.Text.Trim.ToUpper
                            poupdate = pocmd.ExecuteNonQuery
                        Next
                    End If
                    If txtOrderNo.Text.Trim <> "" Then
                        For rowNo As Integer = 0 To dgviewitem.Rows.Count - 2
                            Dim pocmd As New SqlClient.SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            pocmd.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgviewitem.Rows(rowNo).Cells("colQty").Value)
                            pocmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(rowNo).Cells("colcompany").Value
                            pocmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(rowNo).Cells("colItem").Value
                            pocmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(rowNo).Cells("colsubcategory").Value
                            pocmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                            poupdate = pocmd.ExecuteNonQuery
                        Next
                    End If

                    ' Only this commit clears savestatus. The cheque branch commit leaves it as
                    ' "not saved".
                    trans.Commit()
                    con1.Close()
                    savestatus = ""
                    MsgBox("Inserted successfully", MsgBoxStyle.Information, "Insertion Success")
                    Dim dt2 As New DataTable
                    dt2 = getcashinhand(com.fetch_company)

                    If dt2.Rows.Count > 0 Then txtcashbal.Text = Math.Round(dt2.Rows(0)(0))

                    btnSave.Enabled = False
                    btnReprint.Enabled = False
                    btnPrintNew.Enabled = True
                    btndPrint.Enabled = True
                    BtnPrint1.Enabled = True
                    btneprint.Enabled = True
                    BtnPrint.Enabled = True
                    btndPrint.Enabled = True
                    ' If both print buttons are visible, BtnPrint1 ends up focused because it is
                    ' focused last.
                    If btnPrintNew.Visible Then btnPrintNew.Focus()
                    If BtnPrint1.Visible Then BtnPrint1.Focus()
                    dgviewitem.ReadOnly = True
                    dgviewitem.AllowUserToAddRows = False

                Else
                    trans.Rollback()
                    con1.Close()
                    MsgBox("Failed", MsgBoxStyle.Information, "Failed")


                End If
            End If

        Catch ex As Exception
            ' Any exception rolls back and closes. The method still goes on to the online-sales
            ' step and the bonus refresh.
            trans.Rollback()

            con1.Close()


            MsgBox(ex.Message)
        End Try

        ' This runs after any path that did not Exit Sub, including a rolled-back save. It uses
        ' the company row loaded at the start. For "YES" it copies data to the web and sends
        ' variants for the current invoice number.
        If dt.Rows(0)("OnlineSales") = "YES" Then
            Dim OnlineSales As New OnlineSales
            OnlineSales.copyFromDesktopToWeb()
            OnlineSales.EntryTowebVariants(txtInvoiceNo.Text.ToUpper.Trim)
        End If
' Reached from validation jumps, from cb1 being unchecked, and after every completed attempt. It
' recomputes currentbonus and the bonus label for the customer name in txtTo.
ShowBonus:
        Dim dt1 As New DataTable
        ' Column 1 of the first row holds the customer's points, with DBNull treated as 0.
        ' currentbonus is the points rounded down to whole multiples of bonuslimit: 237 points
        ' with a limit of 50 gives 4.74, truncated to 4, so 200. Exactly 250 gives 5, so 250.
        dt1 = getbonuspoint(txtTo.Text.ToUpper.Trim)
        currentbonus = 0
        lblbonus.Text = ""
        If dt1.Rows.Count > 0 Then
            Dim bonus As Double
            bonus = IIf(IsDBNull(dt1.Rows(0)(1)), 0, dt1.Rows(0)(1)) / bonuslimit
            ' The whole part is taken by cutting the number's text at ".". A result without a
            ' decimal point is used as it is.
            If bonus.ToString.IndexOf(".") > 0 Then
                currentbonus = Convert.ToInt32(bonus.ToString.Substring(0, bonus.ToString.IndexOf("."))) * bonuslimit
            Else
                currentbonus = bonus * bonuslimit
            End If
            ' The label shows the raw point total, not the rounded currentbonus.
            lblbonus.Text = "Bonus Point:" & IIf(IsDBNull(dt1.Rows(0)(1)), 0, dt1.Rows(0)(1))
        Else
            lblbonus.Text = ""
        End If
        ' When bonusper is 0, the bonus label is always blanked, whatever points were found.
        If bonusper = 0 Then lblbonus.Text = ""
    End Sub

End Class

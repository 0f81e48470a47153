' Saves a purchase entry from this form as a single database transaction on con1, but only after
' the user's rights, the header fields and the payment amounts have passed their checks for the
' selected payment mode. The first path covers cheque payments (rb2, or rb5 under "Both"); the
' second covers cash, cash through bank and the rb6 mix. Both paths run the same chain: purchase
' account, detail rows, stock, purchase master, bank detail, other expenses, sundry creditor, cash
' or bank movement, stock status, order quantities, then commit. Each stage runs only if the
' previous call returned its success value, and the chain ends by committing and reloading the
' form.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Type
Imports VB = Microsoft.VisualBasic

#End Region

Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check that fails shows a message, usually moves focus to the offending control, and
    ''' exits before anything is written. The database work starts only after all checks pass and
    ''' cb1 is ticked.
    ''' </summary>
    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click

        ' The rights check comes first, so a user without add rights never reaches the
        ' purchase-number fetch or any validation.
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The integers n, o, p, q, r, s and t each keep the result of the most recent call in one
        ' stage of the save chain. Because the loops overwrite them, the next stage is gated on
        ' the last row's result only.
        Dim r As Integer
        Dim bnk As Integer
        Dim c As Integer
        Dim b As Integer
        Dim p As Integer
        Dim j As String
        Dim k As Integer = 0
        Dim f As Integer
        Dim g As Integer = 0
        Dim q As Integer
        Dim t As Integer
        Dim i As String
        Dim o As Integer
        Dim s As Integer
        Dim h1 As String = ""
        Dim r1 As String
        Dim state_code As String
        Dim n As Integer
        Dim b9 As Integer
        Dim pno As Double = 0
        ' A purchase number is fetched here for display. It is fetched again just before the
        ' transaction starts, so the number actually saved is the one read at that later point.
        lblPNo.Text = pur.fetchpnoduplicate()

        ' These three header checks run in order (invoice number, distributor, place), and focus
        ' goes to the first blank one. Text made only of spaces counts as blank because of Trim.
        If txtInvoiceNo.Text.Trim = "" Then
            MsgBox("Please enter the invoice no!", MsgBoxStyle.Information, "Invoice No")
            txtInvoiceNo.Focus()
            Exit Sub
        End If
        If txtDistributer.Text.Trim = "" Then
            MsgBox("Please enter distributer's name!", MsgBoxStyle.Information, "Distributer")
            txtDistributer.Focus()
            Exit Sub
        End If
        If txtPlace.Text.Trim = "" Then
            MsgBox("Please enter distributer's place", MsgBoxStyle.Information, "Place")
            txtPlace.Focus()
            Exit Sub
        End If

        ' The paid amount must be present and numeric in every payment mode, even when the payment
        ' is by cheque only. A value such as 0 passes.
        If txtPAmt.Text.Trim = "" Or IsNumeric(txtPAmt.Text) = False Then
            MsgBox("Please enter paid amount details!", MsgBoxStyle.Information, "Paid Amount")
            txtPAmt.Focus()
            Exit Sub
        End If

        ' txtBAmt is the balance figure the item grid fills in, so a blank or non-numeric value
        ' here is reported as "no items added".
        If txtBAmt.Text.Trim = "" Or IsNumeric(txtBAmt.Text) = False Then
            MsgBox("Please add items !", MsgBoxStyle.Information, "Add Items")
            Exit Sub
        End If

        ' Only the first checked option in the order rb1, rb2, rb3, rb5, rb6 is validated. rb4 has
        ' no branch of its own here; its rules come from whichever of rb5 or rb6 is checked.
        If rb1.Checked = True Then
            ' Val reads the leading number of the text, and non-numeric text becomes 0. For
            ' example, a paid amount of 1500 against a cash balance of 1200 is rejected and the
            ' paid field is cleared.
            If Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)
                txtPAmt.Text = ""
                txtPAmt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If
        ElseIf rb2.Checked = True Then
            ' Cheque payment needs bank, branch and account number selected, then a cheque number,
            ' in that order.
            If cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcno.Text = "nill" Or txtcno.Text.Trim = "" Then
                MsgBox("Please enter the cheque no!", MsgBoxStyle.Information)
                txtcno.Focus()
                Exit Sub
            ElseIf txtcamt.Text.Trim = "" Or IsNumeric(txtcamt.Text.Trim) = False Then
                MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            End If

        ElseIf rb3.Checked = True Then
            ' For cash through bank, the amount drawn from the bank (txtcamt) is compared with the
            ' bank balance shown in txtcbal. An excess clears the amount field.
            If cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
                Exit Sub
            ElseIf Val(txtcamt.Text.Trim) > Val(txtcbal.Text.Trim) Then
                MsgBox("Paid amount should be less than bank balance!", MsgBoxStyle.Information)
                txtcamt.Text = ""
                txtcamt.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcamt.Text.Trim = "" Or IsNumeric(txtcamt.Text.Trim) = False Then
                MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If
        ElseIf rb5.Checked = True Then
            ' For rb5, which combines cash and cheque, the cash part is checked against the cash
            ' balance first, then the bank details and cheque number are required.
            If Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)
                txtPAmt.Text = ""
                txtPAmt.Focus()
                Exit Sub
            ElseIf cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
                Exit Sub
            ElseIf txtcno.Text.Trim = "nill" Or txtcno.Text.Trim = "" Then
                MsgBox("Please enter the cheque no!", MsgBoxStyle.Information)
                txtcno.Focus()
                Exit Sub

            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()
                Exit Sub

            ElseIf txtcamt.Text.Trim = "" Or IsNumeric(txtcamt.Text.Trim) = False Then
                MsgBox("Please enter the amount !")
                txtcamt.Focus()
                Exit Sub
            ElseIf txtPAmt.Text.Trim = "" Or IsNumeric(txtcamt.Text.Trim) = False Then
                MsgBox("Please enter the amount !")
                txtPAmt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If

        ElseIf rb6.Checked = True Then

            ' For rb6, the bank part is checked against the bank balance and the cash part against
            ' the cash balance before the bank selection is validated.
            If Val(txtcamt.Text.Trim) > Val(txtcbal.Text.Trim) Then
                MsgBox("Paid amount should be less than bank balance!", MsgBoxStyle.Information)
                txtcamt.Text = ""
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)
                txtPAmt.Text = ""
                txtPAmt.Focus()
                Exit Sub
            ElseIf cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
                Exit Sub

            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()
                Exit Sub

            ElseIf txtcamt.Text.Trim = "" Or IsNumeric(txtcamt.Text.Trim) = False Then
                MsgBox("Please enter the amount !")
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If

        Else
            ' When none of the listed options is checked, the state combo's change handler is run
            ' instead of any payment validation, and execution continues to the save.
            cmbstate_SelectedIndexChanged(sender, e)
        End If

        ' h1 is the payment-mode label stored with the purchase. c and b are flags passed to the
        ' master and bank-detail inserts, and b keeps its default of 0 for pure cash.
        If rb1.Checked = True Then
            h1 = "Cash"
            c = 0

        End If
        If rb2.Checked = True Then
            h1 = "Checque thru bank"
            c = 1
            b = 1
        End If
        If rb3.Checked = True Then
            h1 = "Cash thru bank"
            c = 0
            b = 1
        End If

        ' The "Both" label overrides any label set above. The flags follow the sub-option: rb5
        ' (cheque) gives c=1, b=1, and rb6 (cash through bank) gives c=0, b=1.
        If rb4.Checked = True Then
            h1 = "Both"
            If rb5.Checked = True Then
                c = 1
                b = 1
            ElseIf rb6.Checked = True Then
                c = 0
                b = 1
            End If
        End If
        ' A blank remark is stored as the placeholder "nill" rather than an empty string.
        If txtRemarks.Text.Trim = "" Then
            r1 = "nill"
        Else
            r1 = txtRemarks.Text.Trim
        End If
        'Add Record Into The Database

        If cb1.Checked = False Then

            ' If cb1 is not ticked, the handler ends here after validation. No connection is
            ' opened, no data is written and no message is shown.
            Exit Sub

        End If

        ' The purchase number is refreshed again right before writing, and the value in lblPNo is
        ' used as the key for every insert that follows.
        lblPNo.Text = pur.fetchpnoduplicate()

        ' The form field state is compared with the selected state after trimming and
        ' upper-casing. A match means "Intra State" and anything else means "Inter State"; for
        ' example, selecting "abc" when state holds "ABC" gives Intra State.
        If cmbstate.Text.Trim.ToUpper = state Then
            state_code = "Intra State"
        Else
            state_code = "Inter State"
        End If

        Try
            ' con1 is opened only when it is closed, because BeginTransaction below needs an open
            ' connection.
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            ' Every call that receives con1 and trans takes part in this one transaction. It is
            ' committed only at the end of either path and rolled back on the cheque, cash-in-hand
            ' or exception exits.
            trans = con1.BeginTransaction

            ' Bank-backed modes first check the state of the selected bank account. When the check
            ' returns 0, it is changed before any postings are made.
            If rb3.Checked = True Or rb6.Checked = True Then
                Dim checkbankstate As Integer = checkbankstatefortrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                If checkbankstate = 0 Then
                    changebankstatetrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                End If
            End If
            ' The same state check is done for the company's cash record whenever cash is part of
            ' the payment (rb1 or rb4).
            If rb1.Checked = True Or rb4.Checked = True Then
                Dim checkcashstate As Integer = checkcashstatetrans(fetch_company())
                If checkcashstate = 0 Then
                    changecashstatetrans(fetch_company())
                End If
            End If

            ' This path handles payments that involve a cheque number. Every other mode takes the
            ' Else path further down.
            If rb2.Checked = True Or rb5.Checked = True Then 'checking that entered cheque no is duplicated or not
                ' The cheque number is looked up for the selected bank inside the transaction. A
                ' result of 1 rejects the cheque, rolls back and closes the connection before
                ' anything is inserted.
                j = bank.duplication_check_dup_sales(txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, con1, trans)
                If j = 1 Then
                    MsgBox("Invalid cheque", MsgBoxStyle.Information, "PurchaseEntry")
                    trans.Rollback()
                    con1.Close()
                    Exit Sub
                End If
                ' The purchase account row is keyed as "Pu" plus the purchase number, for example
                ' "Pu125". A result of 1 lets the detail rows be written.
                n = op.insertpurchaseaccount1duplicate("Pu" + lblPNo.Text, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper, op.getdealercode(txtDistributer.Text.Trim), Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtPlace.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtTAmt.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, h1, cbobranch.Text.Trim.ToUpper, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), txtfyear.Text.Trim)

                ' When n is not 1, no detail rows are written, o stays 0, and none of the later
                ' stages run.
                If n = 1 Then
                    ' The loop runs from 0 to Count - 2, so the grid's last row is left out. A
                    ' grid holding only that row writes nothing, and the whole chain stops at o.
                    For f = 0 To dgv.Rows.Count - 2 'inserting records into the purchasedetails dup table
                        o = pur.insertpurchasedetailsduplicate(lblPNo.Text, dgv.Rows(f).Cells("colslno").Value, dgv.Rows(f).Cells("colcompany").Value, dgv.Rows(f).Cells("colitem").Value, dgv.Rows(f).Cells("colup").Value, dgv.Rows(f).Cells("colQuantity").Value, dgv.Rows(f).Cells("coltax").Value, dgv.Rows(f).Cells("coltaxamt").Value, dgv.Rows(f).Cells("colcess").Value, dgv.Rows(f).Cells("coltotal").Value, dgv.Rows(f).Cells("colrack").Value, dgv.Rows(f).Cells("colcategory").Value, dtppDate.Value.ToShortDateString, dgv.Rows(f).Cells("colfree").Value, dgv.Rows(f).Cells("colbcode").Value, dgv.Rows(f).Cells("colsp").Value, txtDistributer.Text.Trim.ToUpper, txtfyear.Text.Trim, dgv.Rows(f).Cells("colwsp").Value, dgv.Rows(f).Cells("coldisper").Value, dgv.Rows(f).Cells("coldisamt").Value, dgv.Rows(f).Cells("colcomm").Value, dgv.Rows(f).Cells("colwcomm").Value, dgv.Rows(f).Cells("colmrp").Value, dgv.Rows(f).Cells("colSubcategory").Value, txtcust.Text.Trim.ToUpper, dgv.Rows(f).Cells("colexpdate").Value, dgv.Rows(f).Cells("coldutytax").Value, dgv.Rows(f).Cells("coldutyper").Value, dgv.Rows(f).Cells("colnetdutytax").Value, dgv.Rows(f).Cells("colRate").Value, dgv.Rows(f).Cells("colCGST").Value, dgv.Rows(f).Cells("CGSTamt").Value, dgv.Rows(f).Cells("colSGST").Value, dgv.Rows(f).Cells("SGSTamt").Value, dgv.Rows(f).Cells("colitemcode").Value, dgv.Rows(f).Cells("collanding").Value, state_code, dgv.Rows(f).Cells("colcprice").Value, 0, con1, trans)
                    Next
                End If
                ' Each detail row is then posted to stock. o reflects only the last detail insert,
                ' so it is that row's result that allows this stage to run.
                If o > 0 Then  'updating stocks
                    For f = 0 To dgv.Rows.Count - 2

                        ' This path passes the rack value by column index 11, while the other path
                        ' uses the "colrack" column name. A result of 0 means no matching stock
                        ' row exists yet.
                        Dim rackexists As Integer = pur.rackexistsduplicate(dgv.Rows(f).Cells(11).Value, dgv.Rows(f).Cells(2).Value, dgv.Rows(f).Cells(3).Value, dgv.Rows(f).Cells("colbcode").Value, dgv.Rows(f).Cells("colSubcategory").Value, dgv.Rows(f).Cells("colitemcode").Value)
                        If rackexists = 0 Then
                            ' The stock quantity added is the value in column index 4 plus the
                            ' free quantity. For example, 10 bought with 2 free adds 12 units.
                            p = pur.insertstockduplicate(dgv.Rows(f).Cells(2).Value.ToString(), dgv.Rows(f).Cells(3).Value.ToString, Val(dgv.Rows(f).Cells(4).Value) + Val(dgv.Rows(f).Cells("colfree").Value), "0", dgv.Rows(f).Cells("colitemcode").Value, dgv.Rows(f).Cells("coltax").Value.ToString(), dgv.Rows(f).Cells("colsp").Value, Val(dgv.Rows(f).Cells("colup").Value), dgv.Rows(f).Cells("colventor").Value, dgv.Rows(f).Cells("colbcode").Value, dgv.Rows(f).Cells("colcategory").Value, txtfyear.Text.Trim, dgv.Rows(f).Cells("colwsp").Value, dgv.Rows(f).Cells("colbarcode").Value, dgv.Rows(f).Cells("coldisper").Value, dgv.Rows(f).Cells("colmrp").Value, dgv.Rows(f).Cells("colcomm").Value, dgv.Rows(f).Cells("colwcomm").Value, dgv.Rows(f).Cells("colSubcategory").Value, dgv.Rows(f).Cells("colexpdate").Value, Val(dgv.Rows(f).Cells("colRate").Value), dgv.Rows(f).Cells("colCGST").Value, dgv.Rows(f).Cells("colSGST").Value, cmbstate.Text.Trim.ToUpper, dgv.Rows(f).Cells("collanding").Value, dgv.Rows(f).Cells("colcprice").Value, 0, con1, trans)

                        Else
                            ' An existing stock row is updated with the same bought-plus-free
                            ' quantity. This path passes the distributor name where the other path
                            ' passes the row's colventor value.
                            p = pur.updatestockduplicate(dgv.Rows(f).Cells(2).Value.ToString(), dgv.Rows(f).Cells(3).Value.ToString, Val(dgv.Rows(f).Cells(4).Value) + Val(dgv.Rows(f).Cells("colfree").Value), "0", dgv.Rows(f).Cells("colsp").Value, Val(dgv.Rows(f).Cells("colup").Value), txtDistributer.Text.Trim.ToUpper, dgv.Rows(f).Cells("colbcode").Value, txtfyear.Text.Trim, dgv.Rows(f).Cells("colwsp").Value, dgv.Rows(f).Cells("colSubcategory").Value, dgv.Rows(f).Cells("colexpdate").Value, Val(dgv.Rows(f).Cells("colRate").Value), dgv.Rows(f).Cells("colitemcode").Value, dgv.Rows(f).Cells("collanding").Value, dgv.Rows(f).Cells("colmrp").Value, 0, con1, trans)
                        End If
                    Next
                End If
                ' The purchase master row is written only when the last stock call returned a
                ' positive value. It stores the header totals, the tax splits, the payment flags c
                ' and b, and the state details.
                If p > 0 Then
                    q = pur.insertpurchasemaster_dup(lblPNo.Text.Trim.ToUpper, txtInvoiceNo.Text.Trim, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim, txtPlace.Text.Trim, h1, txtcno.Text.Trim, Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, r1, cbobank.Text.Trim.ToUpper, c, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), b, txttin.Text.Trim, txtfyear.Text.Trim, txtcust.Text.Trim.ToUpper, Val(txtroundoff.Text.Trim), decNo, txtOrderNo.Text.Trim, Val(txtHcess.Text), Val(txtEcess.Text), Val(txtHcessPer.Text), Val(txtECessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, pno, cmbadv.Text, con1, trans)
                End If
                ' mode is 1 when the bank part is cash through bank (rb3 or rb6) and 0 otherwise.
                ' It is passed with the flag c to the bank-detail insert.
                If q = 1 Then
                    Dim mode As Integer
                    If rb3.Checked = True Then
                        mode = 1
                    ElseIf rb6.Checked = True Then
                        mode = 1
                    Else
                        mode = 0
                    End If
                    'inserting the record into the bankdetails table
                    r = bank.insertdetailsordinary_dup("Pu" + lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper & "-Purchase", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", mode, c, cbobranch.Text, cboaccno.Text, "Purchase", 0, txtfyear.Text.Trim, trans, con1)
                End If

                ' Only the rb5 mix records its cash portion as an other-expense debit here. Its id
                ' is "ca" plus a newly generated number.
                If r = 1 Then 'inserting the details into the other expenses table for bankcash
                    If rb5.Checked = True Then
                        s = oe.insertotherexpenseswithidduplicate("Pu" + lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase through bank Cash(both) ", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id(), txtfyear.Text.Trim, trans, con1)
                    End If
                End If

                ' On this path the sundry stage is gated on the bank-detail result r, not on the
                ' other-expense result s.
                If r = 1 Then 'inserting the records into the sundry details table
                    i = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                    ' The duplicate check reports an existing creditor by returning this exact
                    ' message text, so any change to that text in the called method would send
                    ' every distributor to the insert branch.
                    If i = "The name is already entered !,Please enter another one" Then 'if dealer name already added into sundry table
                        Dim vat As Double
                        Dim tax As Double
                        Dim sundrybal As Double
                        vat = pur.getbalancepurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        tax = pur.getextrapaypurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        ' The creditor's stored balance is recomputed as balance minus extra paid.
                        ' For example, 5000 minus 1200 stores 3800.
                        sundrybal = vat - tax

                        t = pur.modifysundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, sundrybal, "Creditor", con1, trans) 'updating into the sundry table with already existing name
                    Else 'if dealer name not added then
                        Dim sundryid As String
                        ' A new creditor gets a freshly generated id, and the balance amount of
                        ' this purchase becomes its opening balance.
                        sundryid = pur.generete_id_dup_creditor(con1, trans) 'generating id for insert into the sundry table
                        t = pur.insertsundrydetailsduplicate(sundryid, txtDistributer.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Creditor", con1, trans)
                    End If
                End If
                ' For rb5, the cash paid is deducted from the company's cash status and logged as
                ' a cash transaction with 0 in and the paid amount out.
                If t = 1 Then 'inserting into the cashtransaction
                    If rb5.Checked = True Then
                        updatecashstatus(fetch_company(), CDbl(txtPAmt.Text))
                        addcashtransaction(generate_cashTrasaction_Id(), dtppDate.Value.ToShortDateString, 0, CDbl(txtPAmt.Text.Trim), lblPNo.Text.Trim, txtDistributer.Text.Trim.ToUpper & "-" & "Purchase", txtfyear.Text.Trim)
                    End If
                    bnk = 0
                    If op.DuplicateCustomer(txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, " and mode=1 ") = False Then
                        bnk = op.insertcustomerrecords(txtInvoiceNo.Text, txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, txttin.Text, txttin.Text, "", "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 1, "", con1, trans)
                    End If

                    If t = 1 Then 'updating status into the category table  depending on the purchased item
                        ' Each purchased item's stock status is updated by company, item and item
                        ' code, skipping the grid's last row as the other loops do.
                        For i1 As Integer = 0 To dgv.Rows.Count - 2
                            b9 = opsc.updatestockstatuspur(dgv.Rows(i1).Cells("colcompany").Value, dgv.Rows(i1).Cells("colitem").Value, dgv.Rows(i1).Cells("colitemcode").Value, con1, trans)
                        Next
                    End If

                    ' When the entry comes from a purchase order, that order's status is updated
                    ' first, and then each row's quantity is added to the order lines.
                    If txtOrderNo.Text <> "" Then
                        opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                    End If
                    If txtOrderNo.Text.Trim <> "" Then
                        For rowIndex As Integer = 0 To dgv.Rows.Count - 2
                            ' sale_qty grows by the row's quantity for the matching company, item,
                            ' subcategory and order number. For example, 4 already recorded plus a
                            ' row of 6 gives 10.
                            Dim cmd As New SqlClient.SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            cmd.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgv.Rows(rowIndex).Cells("colQuantity").Value)
                            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(rowIndex).Cells("colcompany").Value
                            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgv.Rows(rowIndex).Cells("colItem").Value
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgv.Rows(rowIndex).Cells("colsubcategory").Value
                            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                            Dim cn As Integer = cmd.ExecuteNonQuery()

                        Next
                    End If
                    ' The commit happens only when every gate up to t succeeded. The form is then
                    ' cleared and reloaded so the next entry starts fresh.
                    trans.Commit()
                    con1.Close()
                    MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
                    btn8ePrint.Visible = False
                    clear()
                    PurchaseEntry_Load(sender, e)
                End If
            Else '-----------------------from here rb4 cash bank check------------------------------->
                ' This path handles pure cash, cash through bank and the rb6 mix. Its detail and
                ' stock calls trim and convert more values with Val than the cheque path does.
                n = op.insertpurchaseaccount1duplicate("Pu" + lblPNo.Text, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper, op.getdealercode(txtDistributer.Text.Trim), Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtPlace.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtTAmt.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, h1, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), txtfyear.Text.Trim)

                If n = 1 Then 'inserting into the purchase details dup table
                    For f = 0 To dgv.Rows.Count - 2
                        o = pur.insertpurchasedetailsduplicate(lblPNo.Text, dgv.Rows(f).Cells("colslno").Value, dgv.Rows(f).Cells("colcompany").Value, dgv.Rows(f).Cells("colitem").Value, dgv.Rows(f).Cells("colup").Value, dgv.Rows(f).Cells("colQuantity").Value, dgv.Rows(f).Cells("coltax").Value, dgv.Rows(f).Cells("coltaxamt").Value, dgv.Rows(f).Cells("colcess").Value, dgv.Rows(f).Cells("coltotal").Value, dgv.Rows(f).Cells("colrack").Value, dgv.Rows(f).Cells("colcategory").Value, dtppDate.Value.ToShortDateString, dgv.Rows(f).Cells("colfree").Value, dgv.Rows(f).Cells("colbcode").Value, dgv.Rows(f).Cells("colsp").Value, dgv.Rows(f).Cells("colventor").Value, txtfyear.Text.Trim, dgv.Rows(f).Cells("colwsp").Value, dgv.Rows(f).Cells("coldisper").Value, dgv.Rows(f).Cells("coldisamt").Value, dgv.Rows(f).Cells("colcomm").Value, dgv.Rows(f).Cells("colwcomm").Value, Val(dgv.Rows(f).Cells("colmrp").Value), dgv.Rows(f).Cells("colSubcategory").Value, txtcust.Text.Trim.ToUpper, dgv.Rows(f).Cells("colexpdate").Value, dgv.Rows(f).Cells("coldutytax").Value, dgv.Rows(f).Cells("coldutyper").Value, dgv.Rows(f).Cells("colnetdutytax").Value, Val(dgv.Rows(f).Cells("colrate").Value), dgv.Rows(f).Cells("colCGST").Value, dgv.Rows(f).Cells("CGSTamt").Value, dgv.Rows(f).Cells("colSGST").Value, dgv.Rows(f).Cells("SGSTamt").Value, dgv.Rows(f).Cells("colitemcode").Value, dgv.Rows(f).Cells("collanding").Value, state_code, dgv.Rows(f).Cells("colcprice").Value, 0, con1, trans)
                        ' One activity record is written per detail row. For example, a unit price
                        ' of 25 and a quantity of 4 are logged as "Purchase Entry :: Unit Price 25
                        ' in 4".
                        insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString(), username, dgv.Rows(f).Cells("colitem").Value & " " & dgv.Rows(f).Cells("colSubcategory").Value, "Purchase Entry :: Unit Price " & dgv.Rows(f).Cells("colup").Value & " in " & dgv.Rows(f).Cells("colQuantity").Value, lblPNo.Text.Trim, txtTAmt.Text, txtDistributer.Text)
                    Next
                End If

                If o > 0 Then 'updating stocks
                    For f = 0 To dgv.Rows.Count - 2
                        Dim rackexists As Integer = pur.rackexistsduplicate(dgv.Rows(f).Cells("colrack").Value, dgv.Rows(f).Cells(2).Value, dgv.Rows(f).Cells(3).Value, dgv.Rows(f).Cells("colbcode").Value, dgv.Rows(f).Cells("colSubcategory").Value, dgv.Rows(f).Cells("colitemcode").Value)
                        If rackexists = 0 Then
                            ' The item code for a new stock row is looked up from company, item
                            ' and subcategory rather than taken from the grid's item-code column.
                            p = pur.insertstockduplicate(Trim(dgv.Rows(f).Cells(2).Value.ToString()), Trim(dgv.Rows(f).Cells(3).Value.ToString), Val(dgv.Rows(f).Cells(4).Value) + Val(dgv.Rows(f).Cells("colfree").Value), "0", Trim(Fetch_ItemCode_dupe(dgv.Rows(f).Cells(2).Value.ToString(), dgv.Rows(f).Cells(3).Value.ToString, dgv.Rows(f).Cells("colSubcategory").Value)), Val(dgv.Rows(f).Cells("coltax").Value.ToString()), Val(dgv.Rows(f).Cells("colsp").Value), Val(dgv.Rows(f).Cells("colup").Value), Trim(dgv.Rows(f).Cells("colventor").Value), Trim(dgv.Rows(f).Cells("colbcode").Value), Trim(dgv.Rows(f).Cells("colcategory").Value), Trim(txtfyear.Text.Trim), Val(dgv.Rows(f).Cells("colwsp").Value), Trim(dgv.Rows(f).Cells("colbarcode").Value), Val(dgv.Rows(f).Cells("coldisper").Value), Val(dgv.Rows(f).Cells("colmrp").Value), Val(dgv.Rows(f).Cells("colcomm").Value), Val(dgv.Rows(f).Cells("colwcomm").Value), Trim(dgv.Rows(f).Cells("colSubcategory").Value), Trim(dgv.Rows(f).Cells("colexpdate").Value), Val(dgv.Rows(f).Cells("colRate").Value), dgv.Rows(f).Cells("colCGST").Value, dgv.Rows(f).Cells("colSGST").Value, cmbstate.Text.Trim.ToUpper, dgv.Rows(f).Cells("collanding").Value, dgv.Rows(f).Cells("colcprice").Value, 0, con1, trans)
                        Else
                            p = pur.updatestockduplicate(Trim(dgv.Rows(f).Cells(2).Value.ToString()), Trim(dgv.Rows(f).Cells(3).Value.ToString), Val(dgv.Rows(f).Cells(4).Value) + Val(dgv.Rows(f).Cells("colfree").Value), Trim(dgv.Rows(f).Cells("colrack").Value.ToString()), Val(dgv.Rows(f).Cells("colsp").Value), Val(dgv.Rows(f).Cells("colup").Value), Trim(dgv.Rows(f).Cells("colventor").Value.ToString()), Trim(dgv.Rows(f).Cells("colbcode").Value.ToString()), Trim(txtfyear.Text.Trim), Val(dgv.Rows(f).Cells("colwsp").Value), Trim(dgv.Rows(f).Cells("colSubcategory").Value), Trim(dgv.Rows(f).Cells("colexpdate").Value), Val(dgv.Rows(f).Cells("colRate").Value), dgv.Rows(f).Cells("colitemcode").Value, dgv.Rows(f).Cells("collanding").Value, dgv.Rows(f).Cells("colmrp").Value, 0, con1, trans)

                        End If
                    Next
                End If
                If p > 0 Then
                    ' This path always passes 1 as the bank flag, whatever b was set to above.
                    q = pur.insertpurchasemaster_dup(lblPNo.Text, txtInvoiceNo.Text.Trim, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim, txtPlace.Text.Trim, h1, txtcno.Text.Trim, Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, r1, cbobank.Text.Trim.ToUpper, c, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), 1, txttin.Text.Trim, txtfyear.Text.Trim, txtcust.Text.Trim.ToUpper, Val(txtroundoff.Text.Trim), decNo, txtOrderNo.Text.Trim, Val(txtHcess.Text), Val(txtEcess.Text), Val(txtHcessPer.Text), Val(txtECessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, pno, cmbadv.Text, con1, trans)
                End If
                If q = 1 Then 'inserting into the bank details table 
                    Dim mode As Integer
                    If rb3.Checked = True Then
                        mode = 1
                    ElseIf rb6.Checked = True Then
                        mode = 1
                    Else
                        mode = 0
                    End If
                    ' A bank-detail debit for txtcamt is recorded on this path as well, including
                    ' for pure cash, where the amount comes from whatever is in the cheque-amount
                    ' field.
                    r = bank.insertdetailsordinary_dup("Pu" + lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper & "-Purchase", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", mode, c, cbobranch.Text.Trim, cboaccno.Text.Trim, "Purchase", 0, txtfyear.Text.Trim, trans, con1)
                End If

                ' The other-expense debit is the paid amount plus txtcamt. For example, 300 cash
                ' plus 200 through the bank records 500.
                If r = 1 Then ' inserting into the other expenses table
                    If rb3.Checked = True Then 'inserting amount into the other expenses table
                        s = oe.insertotherexpenseswithidduplicate("Pu" + lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase through bank(Cash)", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id(), txtfyear.Text.Trim, trans, con1)
                    End If

                    If rb6.Checked = True Then 'inserting amount into the other expenses table
                        s = oe.insertotherexpenseswithidduplicate("Pu" + lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase through bank(bankcash & Cash)", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id(), txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb1.Checked = True Then 'inserting amount into the other  expenses table
                        s = oe.insertotherexpenseswithidduplicate("Pu" + lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase by cash", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id(), txtfyear.Text.Trim, trans, con1)
                    End If

                End If
                ' The rest of this path runs only when s is 1, so rb1, rb3 or rb6 must be checked;
                ' otherwise nothing further is written and no commit or message follows.
                If s = 1 Then
                    i = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                    If i = "The name is already entered !,Please enter another one" Then
                        Dim vat As Double
                        Dim tax As Double
                        Dim sundrybal As Double
                        vat = pur.getbalancepurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        tax = pur.getextrapaypurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)

                        sundrybal = vat - tax

                        t = pur.modifysundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, sundrybal, "Creditor", con1, trans)
                    Else
                        Dim sundryid As String
                        sundryid = pur.generete_id_dup_creditor(con1, trans)
                        t = pur.insertsundrydetailsduplicate(sundryid, txtDistributer.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Creditor", con1, trans)
                    End If
                End If
                ' For cash modes, the cash-in-hand record must exist. A check result of 0 rolls
                ' everything back and asks the user to enter cash in hand first.
                If t = 1 Then
                    If rb1.Checked = True Or rb4.Checked = True Then
                        ' The cash status is then reduced by the paid amount and a matching cash
                        ' transaction is added. CDbl raises an error on bad text, which the Catch
                        ' turns into a rollback.
                        Dim checkamount As Integer = cashstatuscheck(fetch_company())
                        If checkamount = 0 Then
                            MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                            trans.Rollback()
                            con1.Close()
                            Exit Sub
                        End If
                        updatecashstatus(fetch_company(), CDbl(txtPAmt.Text))
                        addcashtransaction(generate_cashTrasaction_Id(), dtppDate.Value.ToShortDateString, 0, CDbl(txtPAmt.Text.Trim), lblPNo.Text.Trim, txtDistributer.Text.Trim.ToUpper & "-" & "Purchase", txtfyear.Text.Trim)
                    End If

                    If rb3.Checked = True Or rb6.Checked = True Then

                        ' The bank part is deducted from the selected account's balance and
                        ' recorded as a bank transaction keyed "Pu" plus the purchase number.
                        updatebalance(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, CDbl(txtcamt.Text.Trim))
                        addTransation(generate_Trasaction_Id(), getBankId(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, cboaccno.Text.Trim, CDbl(txtcamt.Text.Trim), 0, 0, "Pu" + lblPNo.Text, txtDistributer.Text.Trim.ToUpper & "-" & "Purchase" + " by cash through bank", txtfyear.Text.Trim)
                    End If

                    ' Stock status and order quantities are updated exactly as on the cheque path.
                    For i1 As Integer = 0 To dgv.Rows.Count - 2
                        b9 = opsc.updatestockstatuspur(dgv.Rows(i1).Cells("colcompany").Value, dgv.Rows(i1).Cells("colitem").Value, dgv.Rows(i1).Cells("colitemcode").Value, con1, trans)
                    Next
                    If txtOrderNo.Text <> "" Then
                        opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                    End If
                    If txtOrderNo.Text.Trim <> "" Then
                        For rowIndex As Integer = 0 To dgv.Rows.Count - 2
                            Dim cmd As New SqlClient.SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            cmd.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgv.Rows(rowIndex).Cells("colQuantity").Value)
                            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(rowIndex).Cells("colcompany").Value
                            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgv.Rows(rowIndex).Cells("colitem").Value
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgv.Rows(rowIndex).Cells("colSubcategory").Value
                            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                            Dim cn As Integer = cmd.ExecuteNonQuery()

                        Next
                    End If
                    bnk = 0
                    ' Unlike the cheque path, the new customer record here is saved with the
                    ' distributor name and place as typed, without upper-casing.
                    If op.DuplicateCustomer(txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, " and mode=1 ") = False Then
                        bnk = op.insertcustomerrecords(txtInvoiceNo.Text, txtDistributer.Text, txtPlace.Text, txttin.Text, txttin.Text, "", "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 1, "", con1, trans)
                    End If
                    ' After committing and reloading the form, the cash balance box is refreshed
                    ' from the first cell of the cash-in-hand query. For example, 1234.6 is shown
                    ' as 1235.
                    trans.Commit()
                    con1.Close()
                    MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
                    clear()
                    PurchaseEntry_Load(sender, e)
                    Dim tb As New DataTable
                    tb = getcashinhand(com.fetch_company())
                    txtcashbal.Text = Math.Round(tb.Rows(0)(0))
                End If
            End If


        Catch ex As Exception
            ' Any exception inside the Try shows its message, rolls back the open transaction and
            ' closes con1, so none of this purchase's writes are kept.
            MsgBox(ex.Message)
            trans.Rollback()
            con1.Close()
        End Try


    End Sub

End Class

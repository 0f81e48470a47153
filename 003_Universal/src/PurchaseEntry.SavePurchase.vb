' Saves a purchase entered on the form: the Purchase button handler checks the user's add right
' and the header fields, then validates the amounts for the chosen payment mode, and writes
' anything only when cb1 is ticked, all inside one SqlTransaction on con1. Inside it the writes
' form a chain: the purchase account row, one detail row per grid line, a stock insert or update
' per line, the purchase master, the bank ledger line, other expenses, the creditor balance, then
' cash or bank movements, stock status, order quantities and a customer record. Each step runs
' only when the previous step's result flag is set, and only the end of the chain commits. Any
' path that neither commits nor rolls back explicitly is rolled back in the Finally block.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for the Purchase button. Each check returns early with a message at the first
    ''' failure and focuses the control at fault; some checks also clear that field. The payment
    ''' mode comes from rb1 (cash), rb2 (cheque through bank), rb3 (cash through bank) and rb4
    ''' (both), with rb5 or rb6 choosing the bank part of both, as the paidmode strings set after
    ''' label a show.
    ''' </summary>
    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Checked before anything else, including the purchase number fetch, so a user without the
        ' add right sees only this message.
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Return
        End If
        ' Most of these hold result codes from the helper calls and start at 0. Each save step
        ' tests the previous code, so a 0 left anywhere stops the chain and no commit happens.
        ' pdetailid, stockflag and flag keep only the result for the last grid row their loops
        ' touch.
        Dim i, j, k, m, n, flag, flag2, pfg, rackcheckedcount, stockflag, pdetailid As Integer
        Dim flag1, uniqueid, temp, purchasetype As String
        ' paidthrubank and bankflag stay 0 unless a bank-based mode sets them after label a; both
        ' go into the master and bank ledger inserts.
        Dim paidthrubank, bankflag, purchasemaster, bankrefcategory, pnostringbank, pnostring, pnoothers, sfg, CUSTFLAG, cassflag, cashstatus As Integer
        Dim paidmode As String = ""
        ' pnodup is never changed here, so both master inserts receive 0 for it.
        Dim pnodup As Double = 0
        Dim oldbal, extrapay, pfn As Double
        ' The purchase number is fetched into lblPNo before validation and again just before the
        ' transaction. Every saved row is keyed on lblPNo.Text, several of them with a "Pu"
        ' prefix.
        lblPNo.Text = pur.fetchpnoduplicate
        ' Header checks run in screen order and stop at the first gap; invoice, distributor and
        ' place are only tested for emptiness.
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
        ' The paid amount must be present and numeric, and 0 is accepted. An empty or non-numeric
        ' txtBAmt is reported as no items added.
        If (txtPAmt.Text.Trim = "") Or (IsNumeric(txtPAmt.Text) = False) Then
            MsgBox("Please enter paid amount details!", MsgBoxStyle.Information, "Paid Amount")
            txtPAmt.Focus()
            Exit Sub
        End If
        If txtBAmt.Text.Trim = "" Or IsNumeric(txtBAmt.Text) = False Then
            MsgBox("Please add items !", MsgBoxStyle.Information, "Add Items")
            Exit Sub
        End If

        ' Mode checks compare amounts with Val, which reads the leading number and gives 0 for
        ' empty text: with txtcashbal empty, any paid amount above 0 fails the cash balance test.
        ' In every mode txtPAmt plus txtcamt must not exceed txtTAmt; for a total of 1000, 600 +
        ' 400 passes and 600 + 500 fails.
        If rb1.Checked = True Then
            If Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)
                txtPAmt.Text = ""
                txtPAmt.Focus()
                Exit Sub

            End If
            If Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If
            ' Each validated branch jumps to label a, past the Else below.
            GoTo a

        ElseIf rb2.Checked = True Then
            ' Cheque mode needs a bank, branch and account, a cheque number that is neither empty
            ' nor the placeholder "nill", and a numeric cheque amount.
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
            ElseIf (txtcno.Text = "nill") Or (txtcno.Text.Trim = "") Then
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
            GoTo a

        ElseIf rb3.Checked = True Then
            ' Cash through bank tests the bank amount txtcamt against the bank balance txtcbal
            ' before the branch and account checks. It takes no cheque number.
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
            GoTo a

        ElseIf rb5.Checked = True Then
            ' rb5 (both, with the bank part by cheque) combines the cash balance test with all of
            ' the cheque checks.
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
            GoTo a

        ElseIf rb6.Checked = True Then
            ' rb6 (both, with the bank part as cash through bank) tests the bank amount against
            ' txtcbal and the paid amount against txtcashbal before the bank fields.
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
            GoTo a

        Else

            ' When none of rb1, rb2, rb3, rb5 or rb6 is checked, this runs the state combo's
            ' change handler and falls through to label a with no payment checks. The same happens
            ' with rb4 checked and neither sub-option.
            cmbstate_SelectedIndexChanged(sender, e)
        End If
' Maps the checked options to the paidmode text and the two bank flags (paidthrubank/bankflag):
' cash gives 0/0, cheque 1/1, cash through bank 0/1, both with cheque 1/1, and both with bank cash
' 0/1. rb4 with neither rb5 nor rb6 gives "Both" with 0/0.
a:
        If rb1.Checked = True Then
            paidmode = "Cash"
            paidthrubank = 0
        End If
        If rb2.Checked = True Then
            paidmode = "Checque thru bank"
            paidthrubank = 1
            bankflag = 1
        End If
        If rb3.Checked = True Then
            paidmode = "Cash thru bank"
            paidthrubank = 0
            bankflag = 1
        End If
        If rb4.Checked = True Then
            paidmode = "Both"
            If rb5.Checked = True Then
                paidthrubank = 1
                bankflag = 1
            ElseIf rb6.Checked = True Then
                paidthrubank = 0
                bankflag = 1
            End If
        End If
        Dim remarks As String
        ' An empty remark is stored as the text "nill".
        If txtRemarks.Text.Trim = "" Then
            remarks = "nill"
        Else : remarks = txtRemarks.Text.Trim()
        End If

        ' Nothing is written unless cb1 is ticked; with cb1 clear, the handler ends here after
        ' validation.
        If cb1.Checked = False Then
        Else
            lblPNo.Text = pur.fetchpnoduplicate
            ' purchasetype goes into every detail row: Intra State when the selected state,
            ' uppercased, equals state, otherwise Inter State.
            If cmbstate.Text.Trim.ToUpper = state Then
                purchasetype = "Intra State"
            Else
                purchasetype = "Inter State"
            End If
            ' BeginTransaction needs an open connection. The calls below that receive con1 and
            ' trans commit or roll back together.
            If con1.State = ConnectionState.Closed Then con1.Open()
            trans = con1.BeginTransaction
            ' The Try has no Catch. An exception from any step leaves the transaction pending, the
            ' Finally block rolls it back, and the exception then passes on to the caller.
            Try
            ' Bank state is checked and changed for the bank-cash modes rb3 and rb6, and cash
            ' state for rb1 and rb4, before the first purchase row is written.
            If rb3.Checked = True Or rb6.Checked = True Then
                flag2 = checkbankstatefortrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                If flag2 = 0 Then
                    changebankstatetrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                End If
            End If
            If rb1.Checked = True Or rb4.Checked = True Then
                pfg = checkcashstatetrans(fetch_company)
                If pfg = 0 Then
                    changecashstatetrans(fetch_company)
                End If
            End If

            ' Modes that pay by cheque (rb2, rb5) take this path. All others take the Else path
            ' below, which differs in the ledger and cash steps and also logs activity for each
            ' line.
            If rb2.Checked = True Or rb5.Checked = True Then
                temp = bank.duplication_check_dup_sales(txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, con1, trans)
                ' A result of 1 from the cheque check stops the save before any purchase row is
                ' written. After Rollback the transaction's Connection is Nothing, so the Finally
                ' block does not roll back a second time.
                If temp = 1 Then
                    MsgBox("Invalid cheque", MsgBoxStyle.Information, "PurchaseEntry")
                    trans.Rollback()
                    con1.Close()
                    Exit Sub
                End If
                ' The purchase account row comes first. A result other than 1 skips the detail
                ' loop, which leaves pdetailid at 0 and so skips every later step.
                i = op.insertpurchaseaccount1duplicate("Pu" & lblPNo.Text, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper, op.getdealercode(txtDistributer.Text.Trim), Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtPlace.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtTAmt.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, paidmode, cbobranch.Text.Trim.ToUpper, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), txtfyear.Text.Trim)
                If i = 1 Then
                    ' The loop stops at Rows.Count - 2 and leaves out the grid's last row: with 4
                    ' rows, rows 0 to 2 are saved. On this path the distributor name from the form
                    ' is passed where the other path passes the row's colventor cell.
                    For j = 0 To dgv.Rows.Count - 2
                        pdetailid = pur.insertpurchasedetailsduplicate(lblPNo.Text, CInt(Me.dgv.Rows(j).Cells("colslno").Value), Me.dgv.Rows(j).Cells("colcompany").Value, Me.dgv.Rows(j).Cells("colitem").Value, Me.dgv.Rows(j).Cells("colup").Value, Me.dgv.Rows(j).Cells("colQuantity").Value, Me.dgv.Rows(j).Cells("coltax").Value, Me.dgv.Rows(j).Cells("coltaxamt").Value, Me.dgv.Rows(j).Cells("colcess").Value, Me.dgv.Rows(j).Cells("coltotal").Value, Me.dgv.Rows(j).Cells("colrack").Value, Me.dgv.Rows(j).Cells("colcategory").Value, dtppDate.Value.ToShortDateString, CInt(Me.dgv.Rows(j).Cells("colfree").Value), Me.dgv.Rows(j).Cells("colbcode").Value, CDbl(Me.dgv.Rows(j).Cells("colsp").Value), txtDistributer.Text.Trim.ToUpper, txtfyear.Text.Trim, CDbl(Me.dgv.Rows(j).Cells("colwsp").Value), CDbl(Me.dgv.Rows(j).Cells("coldisper").Value), CDbl(Me.dgv.Rows(j).Cells("coldisamt").Value), CDbl(Me.dgv.Rows(j).Cells("colcomm").Value), CDbl(Me.dgv.Rows(j).Cells("colwcomm").Value), CDbl(Me.dgv.Rows(j).Cells("colmrp").Value), (Me.dgv.Rows(j).Cells("colSubcategory").Value), txtcust.Text.Trim.ToUpper, (Me.dgv.Rows(j).Cells("colexpdate").Value), Me.dgv.Rows(j).Cells("coldutytax").Value, Me.dgv.Rows(j).Cells("coldutyper").Value, Me.dgv.Rows(j).Cells("colnetdutytax").Value, CDbl(Me.dgv.Rows(j).Cells("colRate").Value), CDbl(Me.dgv.Rows(j).Cells("colCGST").Value), CDbl(Me.dgv.Rows(j).Cells("CGSTamt").Value), CDbl(Me.dgv.Rows(j).Cells("colSGST").Value), CDbl(Me.dgv.Rows(j).Cells("SGSTamt").Value), Me.dgv.Rows(j).Cells("colitemcode").Value, CDbl(Me.dgv.Rows(j).Cells("collanding").Value), purchasetype, CDbl(Me.dgv.Rows(j).Cells("colcprice").Value), CDbl(Me.dgv.Rows(j).Cells("colbcess").Value), con1, trans)
                    Next
                End If
                ' Only the last detail insert's result gates the stock loop. Each line is matched
                ' to existing stock through rackexistsduplicate: a count of 0 inserts a new stock
                ' row, and any other count updates the existing one.
                If pdetailid > 0 Then
                    For k = 0 To Me.dgv.Rows.Count - 2
                        ' Cells 11, 2, 3 and 4 are read by position, so reordering grid columns
                        ' changes what is passed. The stock quantity is the column 4 value plus
                        ' colfree; for example, 10 and 2 add 12.
                        rackcheckedcount = pur.rackexistsduplicate(Me.dgv.Rows(k).Cells(11).Value, Me.dgv.Rows(k).Cells(2).Value, Me.dgv.Rows(k).Cells(3).Value, Me.dgv.Rows(k).Cells("colbcode").Value, Me.dgv.Rows(k).Cells("colSubcategory").Value, Me.dgv.Rows(k).Cells("colitemcode").Value)
                        If rackcheckedcount = 0 Then
                            stockflag = pur.insertstockduplicate(Me.dgv.Rows(k).Cells(2).Value.ToString, Me.dgv.Rows(k).Cells(3).Value.ToString, Val(Me.dgv.Rows(k).Cells(4).Value) + Val(Me.dgv.Rows(k).Cells("colfree").Value), "0", Me.dgv.Rows(k).Cells("colitemcode").Value, Me.dgv.Rows(k).Cells("coltax").Value.ToString, Me.dgv.Rows(k).Cells("colsp").Value, Val(Me.dgv.Rows(k).Cells("colup").Value), Me.dgv.Rows(k).Cells("colventor").Value, Me.dgv.Rows(k).Cells("colbcode").Value, Me.dgv.Rows(k).Cells("colcategory").Value, txtfyear.Text.Trim, Me.dgv.Rows(k).Cells("colwsp").Value, Me.dgv.Rows(k).Cells("colbarcode").Value, Me.dgv.Rows(k).Cells("coldisper").Value, Me.dgv.Rows(k).Cells("colmrp").Value, Me.dgv.Rows(k).Cells("colcomm").Value, Me.dgv.Rows(k).Cells("colwcomm").Value, Me.dgv.Rows(k).Cells("colSubcategory").Value, Me.dgv.Rows(k).Cells("colexpdate").Value, Val(Me.dgv.Rows(k).Cells("colRate").Value), Me.dgv.Rows(k).Cells("colCGST").Value, Me.dgv.Rows(k).Cells("colSGST").Value, cmbstate.Text.Trim.ToUpper, CDbl(Me.dgv.Rows(k).Cells("collanding").Value), CDbl(Me.dgv.Rows(k).Cells("colcprice").Value), CDbl(Me.dgv.Rows(k).Cells("colBcess").Value), con1, trans)
                        Else
                            ' The update gets "0" where the other path passes the trimmed colrack
                            ' value, and it gets the distributor from the form in place of
                            ' colventor.
                            stockflag = pur.updatestockduplicate(Me.dgv.Rows(k).Cells(2).Value.ToString, Me.dgv.Rows(k).Cells(3).Value.ToString, Val(Me.dgv.Rows(k).Cells(4).Value) + Val(Me.dgv.Rows(k).Cells("colfree").Value), "0", Me.dgv.Rows(k).Cells("colsp").Value, Val(Me.dgv.Rows(k).Cells("colup").Value), txtDistributer.Text.Trim.ToUpper, Me.dgv.Rows(k).Cells("colbcode").Value, txtfyear.Text.Trim, Me.dgv.Rows(k).Cells("colwsp").Value, Me.dgv.Rows(k).Cells("colSubcategory").Value, Me.dgv.Rows(k).Cells("colexpdate").Value, Val(Me.dgv.Rows(k).Cells("colRate").Value), Me.dgv.Rows(k).Cells("colitemcode").Value, CDbl(Me.dgv.Rows(k).Cells("collanding").Value), CDbl(Me.dgv.Rows(k).Cells("colmrp").Value), CDbl(Me.dgv.Rows(k).Cells("colBcess").Value), con1, trans)
                        End If
                    Next
                End If
                ' The master row is written once, after the stock loop, and only if the last
                ' line's stock call returned more than 0. Here bankflag is passed as it was set at
                ' label a.
                If stockflag > 0 Then
                    purchasemaster = pur.insertpurchasemaster_dup(lblPNo.Text.Trim.ToUpper, txtInvoiceNo.Text.Trim, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim, txtPlace.Text.Trim, paidmode, txtcno.Text.Trim, Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, remarks, cbobank.Text.Trim.ToUpper, paidthrubank, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), bankflag, txttin.Text.Trim, txtfyear.Text.Trim, txtcust.Text.Trim.ToUpper, Val(txtroundoff.Text.Trim), decNo, txtOrderNo.Text.Trim, Val(txtHcess.Text), Val(txtEcess.Text), Val(txtHcessPer.Text), Val(txtECessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, pnodup, cmbadv.Text, con1, trans)
                End If
                ' The bank ledger line carries the cheque amount as a Debit, with the reference
                ' "Pu" plus the purchase number. bankrefcategory is 1 only when rb3 or rb6 is also
                ' checked.
                If purchasemaster = 1 Then
                    If rb3.Checked = True Then
                        bankrefcategory = 1
                    ElseIf rb6.Checked = True Then
                        bankrefcategory = 1
                    Else : bankrefcategory = 0
                    End If
                    pnostring = bank.insertdetailsordinary_dup("Pu" & lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper & "-Purchase", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", bankrefcategory, paidthrubank, cbobranch.Text, cboaccno.Text, "Purchase", 0, txtfyear.Text.Trim, trans, con1)
                End If
                ' With rb5, the cash part of the payment, txtPAmt, is booked as an other expense
                ' with an id of "ca" plus a generated id. The cheque part is already in the bank
                ' ledger.
                If pnostring = 1 Then
                    If rb5.Checked = True Then
                        pnoothers = oe.insertotherexpenseswithidduplicate("Pu" & lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase through bank Cash(both) ", "Debit", "Purchase", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                End If
                ' The creditor step compares the text returned by the duplicate check exactly, so
                ' changing that message in the helper sends known creditors to the insert branch.
                ' A known creditor's balance is set to old balance minus extra pay (5000 - 1200 =
                ' 3800). A new creditor gets a fresh id and the bill balance txtBAmt.
                If pnostring = 1 Then
                    flag1 = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                    If flag1 = "The name is already entered !,Please enter another one" Then
                        oldbal = pur.getbalancepurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        extrapay = pur.getextrapaypurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        pfn = oldbal - extrapay
                        sfg = pur.modifysundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, pfn, "Creditor", con1, trans)
                    Else
                        uniqueid = pur.generete_id_dup_creditor(con1, trans)
                        sfg = pur.insertsundrydetailsduplicate(uniqueid, txtDistributer.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Creditor", con1, trans)

                    End If
                End If
                ' All remaining steps need sfg = 1. When it is 0 the transaction stays pending and
                ' the Finally block rolls everything back.
                If sfg = 1 Then
                    If rb5.Checked = True Then
                        ' With rb5, the cash part updates the company's cash status and is added
                        ' as a cash transaction for txtPAmt against this purchase number.
                        updatecashstatus(fetch_company, txtPAmt.Text)
                        addcashtransaction(generate_cashTrasaction_Id, dtppDate.Value.ToShortDateString, 0, txtPAmt.Text.Trim, lblPNo.Text.Trim, txtDistributer.Text.Trim.ToUpper & "-Purchase", txtfyear.Text.Trim)
                    End If
                    CUSTFLAG = 0
                    ' A customer record with mode 1 is added for the distributor and place only
                    ' when DuplicateCustomer finds none; " and mode=1 " is passed in as extra
                    ' filter text.
                    If op.DuplicateCustomer(txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, " and mode=1 ") = False Then
                        CUSTFLAG = op.insertcustomerrecords(txtInvoiceNo.Text, txtDistributer.Text, txtPlace.Text, txttin.Text, txttin.Text, "", "Cust" & AutoGenerate, txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 1, "", con1, trans)

                    End If
                    ' This repeats the outer sfg test, so it always holds here. Each line's stock
                    ' status is refreshed by company, item and item code.
                    If sfg = 1 Then
                        For m = 0 To Me.dgv.Rows.Count - 2
                            flag = opsc.updatestockstatuspur(Me.dgv.Rows(m).Cells("colcompany").Value, Me.dgv.Rows(m).Cells("colitem").Value, Me.dgv.Rows(m).Cells("colitemcode").Value, con1, trans)
                        Next
                    End If
                    ' The status test uses the untrimmed order number and the row loop uses the
                    ' trimmed one. An order number of only spaces therefore updates the status
                    ' with an empty number but adds no quantities.
                    If txtOrderNo.Text <> "" Then
                        opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                    End If
                    If txtOrderNo.Text.Trim <> "" Then
                        For n = 0 To Me.dgv.Rows.Count - 2
                            ' Adds each line's colQuantity to sale_qty on the matching order line,
                            ' found by company, item, subcategory and order number. A line with no
                            ' match changes nothing, and the free quantity is not added.
                            Dim mycommand2 As New SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            mycommand2.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(Me.dgv.Rows(n).Cells("colQuantity").Value)
                            mycommand2.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(n).Cells("colcompany").Value
                            mycommand2.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(n).Cells("colItem").Value
                            mycommand2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(n).Cells("colsubcategory").Value
                            mycommand2.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                            flag = mycommand2.ExecuteNonQuery
                        Next
                    End If
                    ' Commit ends the chain, and the Finally block then finds no Connection on
                    ' trans and leaves it alone. clear and PurchaseEntry_Load reset the form for
                    ' the next entry.
                    trans.Commit()
                    con1.Close()
                    MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
                    btn8ePrint.Visible = False
                    clear()
                    PurchaseEntry_Load(sender, e)
                End If
            Else
                ' Non-cheque path. It follows the same order of steps with these differences: each
                ' detail row is also written to the activity log, stock inserts take the item code
                ' from Fetch_ItemCode_dupe and a CDate expiry, the master gets 1 for bankflag, and
                ' cash or bank balances move after the creditor step.
                i = op.insertpurchaseaccount1duplicate("Pu" & lblPNo.Text, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper, op.getdealercode(txtDistributer.Text.Trim), Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtPlace.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtTAmt.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, paidmode, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), txtfyear.Text.Trim)
                If i = 1 Then
                    For j = 0 To dgv.Rows.Count - 2
                        pdetailid = pur.insertpurchasedetailsduplicate(lblPNo.Text, CInt(Me.dgv.Rows(j).Cells("colslno").Value), Me.dgv.Rows(j).Cells("colcompany").Value, Me.dgv.Rows(j).Cells("colitem").Value, Me.dgv.Rows(j).Cells("colup").Value, Me.dgv.Rows(j).Cells("colQuantity").Value, Me.dgv.Rows(j).Cells("coltax").Value, Me.dgv.Rows(j).Cells("coltaxamt").Value, Me.dgv.Rows(j).Cells("colcess").Value, Me.dgv.Rows(j).Cells("coltotal").Value, Me.dgv.Rows(j).Cells("colrack").Value, Me.dgv.Rows(j).Cells("colcategory").Value, dtppDate.Value.ToShortDateString, CInt(Me.dgv.Rows(j).Cells("colfree").Value), Me.dgv.Rows(j).Cells("colbcode").Value, CDbl(Me.dgv.Rows(j).Cells("colsp").Value), Me.dgv.Rows(j).Cells("colventor").Value, txtfyear.Text.Trim, CDbl(Me.dgv.Rows(j).Cells("colwsp").Value), CDbl(Me.dgv.Rows(j).Cells("coldisper").Value), CDbl(Me.dgv.Rows(j).Cells("coldisamt").Value), CDbl(Me.dgv.Rows(j).Cells("colcomm").Value), CDbl(Me.dgv.Rows(j).Cells("colwcomm").Value), Val(Me.dgv.Rows(j).Cells("colmrp").Value), Me.dgv.Rows(j).Cells("colSubcategory").Value, txtcust.Text.Trim.ToUpper, Me.dgv.Rows(j).Cells("colexpdate").Value, Me.dgv.Rows(j).Cells("coldutytax").Value, Me.dgv.Rows(j).Cells("coldutyper").Value, Me.dgv.Rows(j).Cells("colnetdutytax").Value, Val(Me.dgv.Rows(j).Cells("colrate").Value), CDbl(Me.dgv.Rows(j).Cells("colCGST").Value), CDbl(Me.dgv.Rows(j).Cells("CGSTamt").Value), CDbl(Me.dgv.Rows(j).Cells("colSGST").Value), CDbl(Me.dgv.Rows(j).Cells("SGSTamt").Value), Me.dgv.Rows(j).Cells("colitemcode").Value, CDbl(Me.dgv.Rows(j).Cells("collanding").Value), purchasetype, CDbl(Me.dgv.Rows(j).Cells("colcprice").Value), CDbl(Me.dgv.Rows(j).Cells("colbcess").Value), con1, trans)
                        ' One activity log entry per line, holding the date, time, user, the item
                        ' with its subcategory, a text with unit price and quantity, the bill
                        ' total and the distributor.
                        insertactivitydetailsWithTrans(Now.Date(), Now.TimeOfDay.ToString, username, Me.dgv.Rows(j).Cells("colitem").Value & " " & Me.dgv.Rows(j).Cells("colSubcategory").Value, "Purchase Entry :: Unit Price " & Me.dgv.Rows(j).Cells("colup").Value & " in " & Me.dgv.Rows(j).Cells("colQuantity").Value, lblPNo.Text.Trim, txtTAmt.Text, txtDistributer.Text)
                    Next
                End If
                ' Here the rack is read from colrack by name, while the cheque path reads cell 11.
                If pdetailid > 0 Then
                    For k = 0 To Me.dgv.Rows.Count - 2
                        rackcheckedcount = pur.rackexistsduplicate(Me.dgv.Rows(k).Cells("colrack").Value, Me.dgv.Rows(k).Cells(2).Value, Me.dgv.Rows(k).Cells(3).Value, Me.dgv.Rows(k).Cells("colbcode").Value, Me.dgv.Rows(k).Cells("colSubcategory").Value, Me.dgv.Rows(k).Cells("colitemcode").Value)
                        If rackcheckedcount = 0 Then
                            ' The expiry cell goes through CDate, so an empty or unreadable date
                            ' throws, and the Finally block rolls back the whole purchase.
                            stockflag = pur.insertstockduplicate(Trim(Me.dgv.Rows(k).Cells(2).Value.ToString), Trim(Me.dgv.Rows(k).Cells(3).Value.ToString), Val(Me.dgv.Rows(k).Cells(4).Value) + Val(Me.dgv.Rows(k).Cells("colfree").Value), "0", Trim(Fetch_ItemCode_dupe(Me.dgv.Rows(k).Cells(2).Value.ToString, Me.dgv.Rows(k).Cells(3).Value.ToString, Me.dgv.Rows(k).Cells("colSubcategory").Value)), Val(Me.dgv.Rows(k).Cells("coltax").Value.ToString), Val(Me.dgv.Rows(k).Cells("colsp").Value), Val(Me.dgv.Rows(k).Cells("colup").Value), Trim(Me.dgv.Rows(k).Cells("colventor").Value), Trim(Me.dgv.Rows(k).Cells("colbcode").Value), Trim(Me.dgv.Rows(k).Cells("colcategory").Value), Trim(txtfyear.Text.Trim), Val(Me.dgv.Rows(k).Cells("colwsp").Value), Trim(Me.dgv.Rows(k).Cells("colbarcode").Value), Val(Me.dgv.Rows(k).Cells("coldisper").Value), Val(Me.dgv.Rows(k).Cells("colmrp").Value), Val(Me.dgv.Rows(k).Cells("colcomm").Value), Val(Me.dgv.Rows(k).Cells("colwcomm").Value), Trim(Me.dgv.Rows(k).Cells("colSubcategory").Value), CDate(Trim(Me.dgv.Rows(k).Cells("colexpdate").Value)), Val(Me.dgv.Rows(k).Cells("colRate").Value), CDbl(Me.dgv.Rows(k).Cells("colCGST").Value), CDbl(Me.dgv.Rows(k).Cells("colSGST").Value), cmbstate.Text.Trim.ToUpper, CDbl(Me.dgv.Rows(k).Cells("collanding").Value), CDbl(Me.dgv.Rows(k).Cells("colcprice").Value), CDbl(Me.dgv.Rows(k).Cells("colBcess").Value), con1, trans)
                        Else
                            ' Unlike the cheque path, this update receives the line's rack and its
                            ' colventor value.
                            stockflag = pur.updatestockduplicate(Trim(Me.dgv.Rows(k).Cells(2).Value.ToString), Trim(Me.dgv.Rows(k).Cells(3).Value.ToString), Val(Me.dgv.Rows(k).Cells(4).Value) + Val(Me.dgv.Rows(k).Cells("colfree").Value), Trim(Me.dgv.Rows(k).Cells("colrack").Value.ToString), Val(Me.dgv.Rows(k).Cells("colsp").Value), Val(Me.dgv.Rows(k).Cells("colup").Value), Trim(Me.dgv.Rows(k).Cells("colventor").Value.ToString), Trim(Me.dgv.Rows(k).Cells("colbcode").Value.ToString), Trim(txtfyear.Text.Trim), Val(Me.dgv.Rows(k).Cells("colwsp").Value), Trim(Me.dgv.Rows(k).Cells("colSubcategory").Value), CDate(Trim(Me.dgv.Rows(k).Cells("colexpdate").Value)), Val(Me.dgv.Rows(k).Cells("colRate").Value), Me.dgv.Rows(k).Cells("colitemcode").Value, CDbl(Me.dgv.Rows(k).Cells("collanding").Value), CDbl(Me.dgv.Rows(k).Cells("colmrp").Value), CDbl(Me.dgv.Rows(k).Cells("colBcess").Value), con1, trans)

                        End If
                    Next
                End If
                If stockflag > 0 Then
                    ' bankflag is fixed at 1 in this master insert whatever the mode.
                    purchasemaster = pur.insertpurchasemaster_dup(lblPNo.Text, txtInvoiceNo.Text.Trim, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim, txtPlace.Text.Trim, paidmode, txtcno.Text.Trim, Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, remarks, cbobank.Text.Trim.ToUpper, paidthrubank, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), 1, txttin.Text.Trim, txtfyear.Text.Trim, txtcust.Text.Trim.ToUpper, Val(txtroundoff.Text.Trim), decNo, txtOrderNo.Text.Trim, Val(txtHcess.Text), Val(txtEcess.Text), Val(txtHcessPer.Text), Val(txtECessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, pnodup, cmbadv.Text, con1, trans)
                End If
                ' pnostringbank plays the role of bankrefcategory on the cheque path: 1 for rb3 or
                ' rb6, else 0.
                If purchasemaster = 1 Then
                    If rb3.Checked = True Then
                        pnostringbank = 1
                    ElseIf rb6.Checked = True Then
                        pnostringbank = 1
                    Else
                        pnostringbank = 0
                    End If
                    pnostring = bank.insertdetailsordinary_dup("Pu" & lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper & "-Purchase", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", pnostringbank, paidthrubank, cbobranch.Text.Trim, cboaccno.Text.Trim, "Purchase", 0, txtfyear.Text.Trim, trans, con1)
                End If
                ' Each of rb1, rb3 and rb6 books txtPAmt plus txtcamt as one other expense; for
                ' example, 700 cash and 300 through bank give 1000. When none of them is checked,
                ' as with rb4 and neither sub-option, pnoothers stays 0, the creditor step is
                ' skipped and the purchase rolls back.
                If pnostring = 1 Then

                    If rb3.Checked = True Then
                        pnoothers = oe.insertotherexpenseswithidduplicate("Pu" & lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase through bank(Cash)", "Debit", "Purchase", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb6.Checked = True Then
                        pnoothers = oe.insertotherexpenseswithidduplicate("Pu" & lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase through bank(bankcash & Cash)", "Debit", "Purchase", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb1.Checked = True Then
                        pnoothers = oe.insertotherexpenseswithidduplicate("Pu" & lblPNo.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper & "-Purchase by cash", "Debit", "Purchase", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                End If

                ' Same creditor update as on the cheque path, but gated here on the expense row
                ' instead of the bank ledger line.
                If pnoothers = 1 Then
                    flag1 = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                    If flag1 = "The name is already entered !,Please enter another one" Then
                        oldbal = pur.getbalancepurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        extrapay = pur.getextrapaypurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        pfn = oldbal - extrapay
                        sfg = pur.modifysundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, pfn, "Creditor", con1, trans)
                    Else
                        uniqueid = pur.generete_id_dup_creditor(con1, trans)
                        sfg = pur.insertsundrydetailsduplicate(uniqueid, txtDistributer.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Creditor", con1, trans)

                    End If
                End If

                If sfg = 1 Then
                    ' Cash modes need a cash-in-hand entry for the company. A status of 0 rolls
                    ' back the whole purchase with a message; otherwise the paid amount is applied
                    ' to the cash status and logged as a cash transaction.
                    If rb1.Checked = True Or rb4.Checked = True Then
                        cashstatus = cashstatuscheck(fetch_company)
                        If cashstatus = 0 Then
                            MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                            trans.Rollback()
                            con1.Close()
                            Exit Sub
                        Else
                            updatecashstatus(fetch_company, txtPAmt.Text)
                            addcashtransaction(generate_cashTrasaction_Id, dtppDate.Value.ToShortDateString, 0, txtPAmt.Text.Trim, lblPNo.Text.Trim, txtDistributer.Text.Trim.ToUpper & "-Purchase", txtfyear.Text.Trim)
                        End If
                    End If
                    ' For rb3 and rb6, the account balance is updated with txtcamt and a bank
                    ' transaction is added under "Pu" plus the purchase number, using the bank id
                    ' found from the bank and branch.
                    If rb3.Checked = True Or rb6.Checked = True Then
                        updatebalance(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, txtcamt.Text.Trim)
                        addTransation(generate_Trasaction_Id, getBankId(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, cboaccno.Text.Trim, txtcamt.Text.Trim, 0, 0, "Pu" & lblPNo.Text, txtDistributer.Text.Trim.ToUpper & "-Purchase by cash through bank", txtfyear.Text.Trim)
                    End If
                    ' Reuses j as the row index; stock status is refreshed for each saved line.
                    For j = 0 To Me.dgv.Rows.Count - 2
                        flag = opsc.updatestockstatuspur(Me.dgv.Rows(j).Cells("colcompany").Value, Me.dgv.Rows(j).Cells("colitem").Value, Me.dgv.Rows(j).Cells("colitemcode").Value, con1, trans)
                    Next
                    If txtOrderNo.Text <> "" Then
                        opsc.updatePurchaeStatus(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                    End If
                    If txtOrderNo.Text.Trim <> "" Then
                        For m = 0 To Me.dgv.Rows.Count - 2
                            Dim mycommand2 As New SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            mycommand2.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(Me.dgv.Rows(m).Cells("colQuantity").Value)
                            mycommand2.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(m).Cells("colcompany").Value
                            mycommand2.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(m).Cells("colitem").Value
                            mycommand2.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Me.dgv.Rows(m).Cells("colSubcategory").Value
                            mycommand2.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper
                            flag = mycommand2.ExecuteNonQuery
                        Next
                    End If
                    ' Customer record as on the cheque path. cassflag is not tested afterwards.
                    cassflag = 0
                    If op.DuplicateCustomer(txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, " and mode=1 ") = False Then
                        cassflag = op.insertcustomerrecords(txtInvoiceNo.Text, txtDistributer.Text, txtPlace.Text, txttin.Text, txttin.Text, "", "Cust" & AutoGenerate, txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 1, "", con1, trans)

                    End If
                    trans.Commit()
                    con1.Close()
                    MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
                    clear()
                    PurchaseEntry_Load(sender, e)
                    ' After the reload, the cash balance box is refreshed from the first cell of
                    ' getcashinhand's first row. Math.Round rounds halves to even, so 1234.5 shows
                    ' 1234 and 1235.5 shows 1236. An empty table raises here after the commit, and
                    ' the Finally block leaves that alone.
                    Dim dtt As New DataTable
                    dtt = getcashinhand(com.fetch_company)
                    txtcashbal.Text = Math.Round(dtt.Rows(0)(0))
                End If

            End If
            Finally
                ' A transaction still pending has a Connection. This rolls back every path that
                ' neither committed nor rolled back, such as a 0 result in the chain or an
                ' exception, and closes con1.
                If trans.Connection IsNot Nothing Then
                    trans.Rollback()
                    con1.Close()
                End If
            End Try

        End If
    End Sub
End Class

' Saves a purchase invoice from the form in one database transaction, after validating the header
' fields and the payment fields that belong to the checked payment radio button. The save is a
' chain of calls: purchase account entry, then a detail row and an activity log for each grid
' line, then a stock insert or update for each line, then the purchase master, a bank ledger
' entry, an expense entry, the creditor balance and the customer record, then cash or bank balance
' changes, stock status and purchase-order quantities. Most steps run only when the previous
' step's result equals its success value, and the commit is the last step. The cheque modes (rb2,
' rb5) and the other modes run two parallel copies of this chain that differ in some arguments and
' in which balances they change.
Imports SolneRel
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    Private Sub btnPurchase_Click(sender As System.Object, e As System.EventArgs) Handles btnPurchase.Click
        ' The permission check comes before any validation, so a user without add rights gets this
        ' message whatever the form contains.
        If Not Usr.Right_To_Add_Trn Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The counters p, mt, ct, pp, a, value and modify each hold one save step's return value,
        ' and each one gates the step after it. Their starting value of 0 means "not done", so a
        ' skipped step also blocks every later step.
        Dim p As Integer = 0
        Dim stat As Integer = 0
        Dim pl As Integer = 0
        Dim k As Integer = 0
        Dim pp As Integer = 0
        Dim mt As Integer = 0
        Dim ct As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim c As Integer = 0
        Dim mtype As String = ""
        ' accode is never changed in this method, so the purchase master always receives 0 for it.
        Dim accode As Double = 0
        Dim g As Integer
        Dim strRemarks As String
        Dim y As Integer
        Dim others As Integer
        Dim others1 As Integer
        Dim tax As String
        Dim x As Integer
        ' bankstatus and cashstatus have no initializer, so VB starts them at 0. Payment modes
        ' that do not assign them, such as cash-only for bankstatus, pass 0 to the saves below.
        Dim bankstatus As Integer
        Dim cashstatus As Integer
        Dim chequeno As String
        Dim a, aa, aaa As Double
        Dim x1 As String
        Dim modify As Integer
        Dim res As Double
        dim t2 As integer
        Dim value As Integer = 0
        Dim value1 As Integer = 0
        Dim value2 As Integer = 0
        Dim value3 As Integer = 0
        Dim bt As Integer
        Dim rack As Integer

        'The following statements checks whether the mandatory items have been given or not. If not it displays the corresponding message 
        If txtInvoiceNo.Text.Trim = "" Then
            MsgBox("Please enter the invoice no!", MsgBoxStyle.Information, "Invoice No")
            txtInvoiceNo.Focus()
            Exit Sub
        ElseIf txtDistributer.Text.Trim = "" Then
            MsgBox("Please enter distributer's name!", MsgBoxStyle.Information, "Distributer")
            txtDistributer.Focus()
            Exit Sub
        ElseIf txtPlace.Text.Trim = "" Then
            MsgBox("Please enter distributer's place", MsgBoxStyle.Information, "Place")
            txtPlace.Focus()
            Exit Sub
        ElseIf txtPAmt.Text.Trim = "" Or Not IsNumeric(txtPAmt.Text) Then
            MsgBox("Please enter paid amount details!", MsgBoxStyle.Information, "Paid Amount")
            txtPAmt.Focus()
            Exit Sub
        ElseIf txtBAmt.Text.Trim = "" Or Not IsNumeric(txtBAmt.Text) Then
            MsgBox("Please add items !", MsgBoxStyle.Information, "Add Items")
            Exit Sub
        End If
        '----------------------for ckeck------------------------------------------------------------
        If rb1.Checked = True Then
            ' Val of an empty cash balance is 0, so with no balance shown any positive paid amount
            ' is refused. For example, paid 500 against a balance of "" compares 500 > 0.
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
            If cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!", MsgBoxStyle.OkOnly)
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!", MsgBoxStyle.OkOnly)
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!", MsgBoxStyle.OkOnly)
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcno.Text = "nill" Or txtcno.Text.Trim = "" Then
                MsgBox("Please enter the cheque no!", MsgBoxStyle.Information)
                txtcno.Focus()
                Exit Sub
            ElseIf txtcamt.Text.Trim = "" Or Not IsNumeric(txtcamt.Text.Trim) Then
                MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            End If
        ElseIf rb3.Checked = True Then
            If cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!", MsgBoxStyle.OkOnly)
                cbobank.Focus()
                Exit Sub
            ElseIf Val(txtcamt.Text.Trim) > Val(txtcbal.Text.Trim) Then
                MsgBox("Paid amount should be less than bank balance!", MsgBoxStyle.Information)
                txtcamt.Text = ""
                txtcamt.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!", MsgBoxStyle.OkOnly)
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!", MsgBoxStyle.OkOnly)
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcamt.Text.Trim = "" Or Not IsNumeric(txtcamt.Text.Trim) Then
                MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If
        ElseIf rb5.Checked = True Then
            If Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)
                txtPAmt.Text = ""
                txtPAmt.Focus()
                Exit Sub
            ElseIf cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!", MsgBoxStyle.OkOnly)
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!", MsgBoxStyle.OkOnly)
                cbobranch.Focus()
                Exit Sub
            ElseIf txtcno.Text.Trim = "nill" Or txtcno.Text.Trim = "" Then
                MsgBox("Please enter the cheque no!", MsgBoxStyle.Information)
                txtcno.Focus()
                Exit Sub
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!", MsgBoxStyle.OkOnly)
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcamt.Text.Trim = "" Or Not IsNumeric(txtcamt.Text.Trim) Then
                MsgBox("Please enter the amount !", MsgBoxStyle.OkOnly)
                txtcamt.Focus()
                Exit Sub
            ElseIf txtPAmt.Text.Trim = "" Or Not IsNumeric(txtcamt.Text.Trim) Then
                MsgBox("Please enter the amount !", MsgBoxStyle.OkOnly)
                txtPAmt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If
        ElseIf rb6.Checked = True Then
            ' The split payment in rb6 is checked against both balances: the cheque amount against
            ' the bank balance and the paid amount against the cash balance.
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
                MsgBox("Please select the bank!", MsgBoxStyle.OkOnly)
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!", MsgBoxStyle.OkOnly)
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!", MsgBoxStyle.OkOnly)
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcamt.Text.Trim = "" Or Not IsNumeric(txtcamt.Text.Trim) Then
                MsgBox("Please enter the amount !", MsgBoxStyle.OkOnly)
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            End If
        Else
            ' This runs only when none of rb1, rb2, rb3, rb5 or rb6 is checked. Saving continues
            ' after it with no payment validation.
            cmbstate_SelectedIndexChanged(sender, e)
        End If
        ' The mode text and the two status flags set here are written into the account, master and
        ' bank records later. Each button has its own If, so if several are checked the last
        ' matching block decides mtype. For example, rb4 sets "Both".
        If rb1.Checked = True Then
            mtype = "Cash"
            cashstatus = 0
        End If

        If rb2.Checked = True Then
            mtype = "Checque thru bank"
            bankstatus = 1
            cashstatus = 1
        End If
        If rb3.Checked = True Then
            mtype = "Cash thru bank"
            cashstatus = 0
            bankstatus = 1
        End If
        ' For "Both", rb5 sets cashstatus 1 and rb6 sets 0. If neither sub-option is checked, both
        ' flags keep their default of 0.
        If rb4.Checked = True Then
            mtype = "Both"
            If rb5.Checked Then
                cashstatus = 1
                bankstatus = 1
            ElseIf rb6.Checked Then
                cashstatus = 0
                bankstatus = 1
            End If
        End If
        'To check for remarks if entered then copy it to the variable strRemarks----------------
        If txtRemarks.Text.Trim = "" Then
            ' "nill" is stored as the remarks when none are given, so the master row never gets an
            ' empty remarks value from this form.
            strRemarks = "nill"
        Else
            strRemarks = txtRemarks.Text.Trim
        End If
        ' When cb1 is unchecked, the method returns here with no message, after every validation
        ' has passed and before anything is written.
        If Not cb1.Checked Then
            Exit Sub
        End If
        ' The GST type is "Intra State" only when the selected state, trimmed and uppercased,
        ' equals state exactly. Any difference in spelling or spacing gives "Inter State". The tax
        ' text is stored with every detail row.
        If cmbstate.Text.Trim.ToUpper = state Then                       ' this code is for GST entry
            tax = "Intra State"
        Else
            tax = "Inter State"
        End If
        Try
            ' The shared connection is opened only if it is closed, so an already-open con1 is
            ' reused. The transaction is kept in the shared trans field, and the helper calls that
            ' receive con1 and trans join it.
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            trans = con1.BeginTransaction()
            ' For the modes that pay from a bank balance (rb3, rb6), the bank state is checked for
            ' the selected bank, branch and account, and the change call runs only when the check
            ' returns 0. These two calls, and the cash-state pair below, get no connection or
            ' transaction argument.
            If rb3.Checked Or rb6.Checked Then
                x = checkbankstatefortrans(Trim(cbobank.Text.Trim.ToUpper), Trim(cbobranch.Text.Trim.ToUpper), Trim(cboaccno.Text.Trim.ToUpper))
                If x = 0 Then
                    changebankstatetrans(Trim(cbobank.Text.Trim.ToUpper), Trim(cbobranch.Text.Trim.ToUpper), Trim(cboaccno.Text.Trim.ToUpper))
                End If
            End If
            If rb1.Checked = True Or rb4.Checked Then
                y = checkcashstatetrans(fetch_company())

                If y = 0 Then
                    changecashstatetrans(fetch_company())
                End If
            End If
            ' Only the cheque modes rb2 and rb5 take this branch. Every other mode, including rb1,
            ' rb3, rb4 and rb6, takes the Else branch.
            If rb2.Checked = True Or rb5.Checked Then
                ' chequeno is a String, so VB converts it when it is compared with 1. A result of
                ' 1 from the duplicate check stops the save and rolls back the transaction already
                ' begun.
                chequeno = bank.duplication_check_dup_sales(Trim(txtcno.Text.Trim), Trim(cbobank.Text.Trim.ToUpper), con1, trans)
                If chequeno = 1 Then
                    MsgBox("Invalid cheque", MsgBoxStyle.Information, "PurchaseEntry")
                    trans.Rollback()
                    con1.Close()
                    Exit Sub
                End If
                ' The account entry uses "Pu" plus the purchase number as its reference, and the
                ' bank ledger and expense entries below use the same reference. Detail rows get
                ' the number without the prefix.
                p = op.insertpurchaseaccount1duplicate("Pu" + lblPNo.Text, dtppDate.Value.ToShortDateString, Trim(txtDistributer.Text.Trim.ToUpper), op.getdealercode(txtDistributer.Text.Trim), Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtPlace.Text, Val(txtcamt.Text.Trim), Trim(txtInvoiceNo.Text.Trim), Val(txtTAmt.Text.Trim), Trim(txtcno.Text.Trim), Trim(cbobank.Text.Trim.ToUpper), mtype, Trim(cbobranch.Text.Trim.ToUpper), cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), txtfyear.Text.Trim)
                If p = 1 Then
                    ' The loop stops at Rows.Count - 2, so the grid's last row is never saved.
                    ' That is the DataGridView's blank new row when adding rows is enabled. With
                    ' only that row present, the loop does not run and mt stays 0.
                    For g = 0 To dgv.Rows.Count - 2
                        ' mt is overwritten on every pass, so only the last saved row's result
                        ' reaches the mt > 0 check below. In this cheque branch the vendor
                        ' argument is the distributor text from the header.
                        mt = insertpurchasedetailsduplicate_computer(lblPNo.Text, CType(dgv.Rows(g).Cells("colslno").Value, Integer), CStr(dgv.Rows(g).Cells("colcompany").Value), CStr(dgv.Rows(g).Cells("colitem").Value), CStr(dgv.Rows(g).Cells("colup").Value), CDbl(dgv.Rows(g).Cells("colQuantity").Value), CDbl(dgv.Rows(g).Cells("coltax").Value), CDbl(dgv.Rows(g).Cells("coltaxamt").Value), CDbl(dgv.Rows(g).Cells("colcess").Value), CDbl(dgv.Rows(g).Cells("coltotal").Value), CStr(dgv.Rows(g).Cells("colrack").Value), CStr(dgv.Rows(g).Cells("colcategory").Value), (dtppDate.Value.ToShortDateString), CType(dgv.Rows(g).Cells("colfree").Value, Integer), CStr(dgv.Rows(g).Cells("colbcode").Value), CDbl(dgv.Rows(g).Cells("colsp").Value), txtDistributer.Text.Trim.ToUpper, txtfyear.Text.Trim,
                                                                           CDbl(dgv.Rows(g).Cells("colwsp").Value), CDbl(dgv.Rows(g).Cells("coldisper").Value), CDbl(dgv.Rows(g).Cells("coldisamt").Value), CDbl(dgv.Rows(g).Cells("colcomm").Value), CDbl(dgv.Rows(g).Cells("colwcomm").Value), CDbl(dgv.Rows(g).Cells("colmrp").Value), CStr(dgv.Rows(g).Cells("colSubcategory").Value), Trim(txtcust.Text.Trim.ToUpper),
                                                                           CDate(dgv.Rows(g).Cells("colexpdate").Value), CDbl(dgv.Rows(g).Cells("coldutytax").Value), CDbl(dgv.Rows(g).Cells("coldutyper").Value), CDbl(dgv.Rows(g).Cells("colnetdutytax").Value), CDbl(dgv.Rows(g).Cells("colRate").Value), CDbl(dgv.Rows(g).Cells("colCGST").Value), CDbl(dgv.Rows(g).Cells("CGSTamt").Value), CDbl(dgv.Rows(g).Cells("colSGST").Value), CDbl(dgv.Rows(g).Cells("SGSTamt").Value), CStr(dgv.Rows(g).Cells("colcomputer_slno").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value), CDbl(dgv.Rows(g).Cells("collanding").Value), tax)
                        ' One activity row is logged for each grid line, with the total amount
                        ' attached to each. A line with unit price 45 and quantity 10 is logged as
                        ' "Purchase Entry :: Unit Price 45 in 10".
                        insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString(), username, CStr(dgv.Rows(g).Cells("colitem").Value & " " & dgv.Rows(g).Cells("colSubcategory").Value), "Purchase Entry :: Unit Price " & dgv.Rows(g).Cells("colup").Value & " in " & dgv.Rows(g).Cells("colQuantity").Value, lblPNo.Text.Trim, CDbl(txtTAmt.Text), txtDistributer.Text)
                    Next
                End If
                If mt > 0 Then
                    For g = 0 To dgv.Rows.Count - 2
                        ' Columns 2, 3 and 11 are read by position, not by name, so reordering the
                        ' grid's columns changes what is passed here and to the stock calls. A
                        ' rack result of 0 creates a new stock record, and any other value updates
                        ' the existing one.
                        rack = pur.rackexistsduplicate(CStr(dgv.Rows(g).Cells(11).Value), CStr(dgv.Rows(g).Cells(2).Value), CStr(dgv.Rows(g).Cells(3).Value), CStr(dgv.Rows(g).Cells("colbcode").Value), CStr(dgv.Rows(g).Cells("colSubcategory").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value))
                        If rack = 0 Then
                            ' The stock quantity passed is the bought quantity in column 4 plus
                            ' the free quantity. For example, 10 bought and 2 free passes 12.
                            ct = insertstockduplicate_computer(dgv.Rows(g).Cells(2).Value.ToString, dgv.Rows(g).Cells(3).Value.ToString, Val(dgv.Rows(g).Cells(4).Value) + Val(dgv.Rows(g).Cells("colfree").Value), CStr(dgv.Rows(g).Cells(11).Value), Fetch_ItemCode_dupe(dgv.Rows(g).Cells(2).Value.ToString, dgv.Rows(g).Cells(3).Value.ToString, CStr(dgv.Rows(g).Cells("colSubcategory").Value)), dgv.Rows(g).Cells("coltax").Value.ToString, CDbl(dgv.Rows(g).Cells("colsp").Value), Val(dgv.Rows(g).Cells("colup").Value), CStr(dgv.Rows(g).Cells("colventor").Value), CStr(dgv.Rows(g).Cells("colbcode").Value), CStr(dgv.Rows(g).Cells("colcategory").Value), txtfyear.Text.Trim, CDbl(dgv.Rows(g).Cells("colwsp").Value), dgv.Rows(g).Cells("colbarcode").Value, CDbl(dgv.Rows(g).Cells("coldisper").Value), CDbl(dgv.Rows(g).Cells("colmrp").Value), CDbl(dgv.Rows(g).Cells("colcomm").Value), CDbl(dgv.Rows(g).Cells("colwcomm").Value), CStr(dgv.Rows(g).Cells("colSubcategory").Value), CDate(dgv.Rows(g).Cells("colexpdate").Value), Val(dgv.Rows(g).Cells("colRate").Value), CDbl(dgv.Rows(g).Cells("colCGST").Value), CDbl(dgv.Rows(g).Cells("colSGST").Value), cmbstate.Text.Trim.ToUpper, CStr(dgv.Rows(g).Cells("colcomputer_slno").Value), CDbl(dgv.Rows(g).Cells("collanding").Value))
                        Else
                            ct = pur.updatestockduplicate(dgv.Rows(g).Cells(2).Value.ToString, dgv.Rows(g).Cells(3).Value.ToString, Val(dgv.Rows(g).Cells(4).Value) + Val(dgv.Rows(g).Cells("colfree").Value), CStr(dgv.Rows(g).Cells(11).Value), CDbl(dgv.Rows(g).Cells("colsp").Value), Val(dgv.Rows(g).Cells("colup").Value), txtDistributer.Text.Trim.ToUpper, CStr(dgv.Rows(g).Cells("colbcode").Value), txtfyear.Text.Trim, CDbl(dgv.Rows(g).Cells("colwsp").Value), CStr(dgv.Rows(g).Cells("colSubcategory").Value), CDate(dgv.Rows(g).Cells("colexpdate").Value), Val(dgv.Rows(g).Cells("colRate").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value), CDbl(dgv.Rows(g).Cells("collanding").Value), CDbl(dgv.Rows(g).Cells("colmrp").Value), 0, con1, trans)
                        End If
                    Next
                End If
                ' Like mt, ct holds only the last grid line's stock result. The master row is
                ' written only when that result is positive.
                If ct > 0 Then
                    ' The master row receives the computed bankstatus and cashstatus flags, the
                    ' remarks text and the GST totals. Its purchase number is trimmed and
                    ' uppercased, without the "Pu" prefix.
                    pp = pur.insertpurchasemaster_dup(Trim(lblPNo.Text.Trim.ToUpper), Trim(txtInvoiceNo.Text.Trim), dtppDate.Value.ToShortDateString, Trim(txtDistributer.Text.Trim), Trim(txtPlace.Text.Trim), mtype, Trim(txtcno.Text.Trim), Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, strRemarks, Trim(cbobank.Text.Trim.ToUpper), cashstatus, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), bankstatus, Trim(txttin.Text.Trim), Trim(txtfyear.Text.Trim), Trim(txtcust.Text.Trim.ToUpper), Val(txtroundoff.Text.Trim), decNo, Trim(txtOrderNo.Text.Trim), Val(txtHcess.Text), Val(txtEcess.Text), Val(txtHcessPer.Text), Val(txtECessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), Trim(txtgst.Text.Trim.ToUpper), cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, accode, cmbadv.Text, con1, trans)
                End If
                If pp = 1 Then
                    ' others1 is 1 only when rb3 or rb6 is checked, and is passed with cashstatus
                    ' into the bank ledger entry.
                    If rb3.Checked Then
                        others1 = 1
                    ElseIf rb6.Checked Then
                        others1 = 1
                    Else
                        others1 = 0
                    End If
                    ' The bank ledger gets a Debit for the cheque amount, described as the
                    ' distributor name followed by "-Purchase". Its result a gates every following
                    ' step in this branch.
                    a = bank.insertdetailsordinary_dup("Pu" & Trim(lblPNo.Text.Trim.ToUpper), dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper & "-Purchase", Val(txtcamt.Text.Trim), "Debit", Trim(cbobank.Text.Trim.ToUpper), dtpcdate.Value.ToShortDateString, Trim(txtcno.Text.Trim), 1, "False", others1, cashstatus, cbobranch.Text, cboaccno.Text, "Purchase", 0, txtfyear.Text.Trim, trans, con1)
                End If
                If a = 1 Then
                    ' For the cheque-plus-cash option, only the cash part (the paid amount) is
                    ' recorded as an expense. value is not used as a gate in this branch.
                    If rb5.Checked Then
                        value = oe.insertotherexpenseswithidduplicate("Pu" & Trim(lblPNo.Text.Trim.ToUpper), dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim), Trim(txtDistributer.Text.Trim.ToUpper) & "-Purchase through bank Cash(both) ", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                End If
                If a = 1 Then
                    x1 = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                    ' An existing creditor is recognised only by this exact message text coming
                    ' back from the duplicate check. Any change to that message in the check sends
                    ' existing creditors to the insert path instead.
                    If x1 = "The name is already entered !,Please enter another one" Then
                        res = pur.getbalancepurchaseaccountsduplicate(Trim(txtDistributer.Text.Trim.ToUpper), "Creditor", con1, trans)
                        aaa = pur.getextrapaypurchaseaccountsduplicate(Trim(txtDistributer.Text.Trim.ToUpper), "Creditor", con1, trans)
                        ' The creditor's stored balance becomes the account balance minus the
                        ' extra payments. For example, 5000 balance and 1200 extra gives 3800.
                        aa = res - aaa
                        modify = pur.modifysundrydetailsduplicate(Trim(txtDistributer.Text.Trim.ToUpper), aa, "Creditor", con1, trans)
                    Else
                        Dim h As String = pur.generete_id_dup_creditor(con1, trans)
                        ' A new creditor gets a generated id and starts with this invoice's
                        ' balance amount.
                        modify = pur.insertsundrydetailsduplicate(h, Trim(txtDistributer.Text.Trim.ToUpper), Val(txtBAmt.Text.Trim), "Creditor", con1, trans)
                    End If
                End If
                others = 0
                ' The customer record is added only when no record with this name and place exists
                ' for the " and mode=1 " condition, and mode 1 is passed to the insert as well.
                ' Its result in others is not used to gate anything.
                If Not op.DuplicateCustomer(txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, " and mode=1 ") Then
                    others = op.insertcustomerrecords(txtInvoiceNo.Text, txtDistributer.Text, txtPlace.Text, txttin.Text, txttin.Text, "", "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 1, "", con1, trans)
                End If
                ' modify is the last gate. The commit below is reached only when the creditor
                ' update or insert returned 1. Otherwise the branch ends without a commit.
                If modify = 1 Then
                    If rb5.Checked = True Then
                        ' Only the rb5 option changes cash here, reducing by the paid amount. rb2
                        ' changes no cash or bank balance in this method.
                        updatecashstatus(fetch_company(), txtPAmt.Text)
                        addcashtransaction(generate_cashTrasaction_Id, dtppDate.Value.ToShortDateString, 0, CDbl(txtPAmt.Text.Trim), lblPNo.Text.Trim, Trim(txtDistributer.Text.Trim.ToUpper) + "-Purchase", txtfyear.Text.Trim)
                    End If

                    If modify = 1 Then
                        For g = 0 To dgv.Rows.Count - 2
                            ' Stock status is updated for each saved grid line by company, item
                            ' and item code, inside the transaction.
                            stat = opsc.updatestockstatuspur(CStr(dgv.Rows(g).Cells("colcompany").Value), CStr(dgv.Rows(g).Cells("colitem").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value), con1, trans)
                        Next
                    End If
                    ' This tests the order number untrimmed, while the next block tests it
                    ' trimmed. An order number of only spaces therefore updates the order status
                    ' but no line quantities.
                    If txtOrderNo.Text <> "" Then                                 'purch_order_details updation
                        opsc.updatePurchaeStatus(Trim(txtOrderNo.Text.Trim.ToUpper), con1, trans)
                    End If

                    If txtOrderNo.Text.Trim <> "" Then
                        For ii = 0 To dgv.Rows.Count - 2
                            ' Each grid line adds its bought quantity to the matching
                            ' purchase-order line, without the free quantity. For example,
                            ' sale_qty 20 plus 5 bought becomes 25. Lines with no matching
                            ' company, item, subcategory and order number change nothing.
                            Dim cmd As New SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            cmd.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgv.Rows(ii).Cells("colQuantity").Value)
                            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(ii).Cells("colcompany").Value
                            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgv.Rows(ii).Cells("colItem").Value
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgv.Rows(ii).Cells("colsubcategory").Value
                            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Trim(txtOrderNo.Text.Trim.ToUpper)
                            t2 = cmd.ExecuteNonQuery()
                        Next
                    End If
                    ' Everything written with con1 and trans becomes permanent here. The
                    ' connection is closed before the form is cleared.
                    trans.Commit()
                    con1.Close()
                    MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")

                    btn8ePrint.Visible = False
                    clear()
                    ' The summary activity row is written after the commit through a call that
                    ' gets no transaction argument. mt is reused for its result, which is not
                    ' read.
                    mt = act.insertactivitydetails(DateAndTime.Now.Date, DateAndTime.Now.TimeOfDay.ToString(), login.user, "Purchase Entry", "Purchase", lblPNo.Text.Trim, 0, " ")
                    ' Reloading the form sets up the next entry once clear() has emptied the
                    ' fields.
                    PurchaseEntry_Load(sender, e)
                End If

            Else
                ' This branch handles rb1, rb3, rb4 and rb6, and also the case where no payment
                ' button is checked. The first steps match the cheque branch, except that the
                ' branch and account are passed untrimmed as typed.
                p = op.insertpurchaseaccount1duplicate("Pu" + lblPNo.Text, dtppDate.Value.ToShortDateString, Trim(txtDistributer.Text.Trim.ToUpper), op.getdealercode(txtDistributer.Text.Trim), Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtPlace.Text, Val(txtcamt.Text.Trim), Trim(txtInvoiceNo.Text.Trim), Val(txtTAmt.Text.Trim), Trim(txtcno.Text.Trim), Trim(cbobank.Text.Trim.ToUpper), mtype, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), txtfyear.Text.Trim)
                If p = 1 Then
                    For g = 0 To dgv.Rows.Count - 2
                        ' Unlike the cheque branch, the vendor argument here comes from each
                        ' line's colventor cell rather than from the distributor box.
                        mt = insertpurchasedetailsduplicate_computer(lblPNo.Text, CType(dgv.Rows(g).Cells("colslno").Value, Integer), CStr(dgv.Rows(g).Cells("colcompany").Value), CType(dgv.Rows(g).Cells("colitem").Value, String), CStr(dgv.Rows(g).Cells("colup").Value), CDbl(dgv.Rows(g).Cells("colQuantity").Value), CDbl(dgv.Rows(g).Cells("coltax").Value), CDbl(dgv.Rows(g).Cells("coltaxamt").Value), CDbl(dgv.Rows(g).Cells("colcess").Value), CDbl(dgv.Rows(g).Cells("coltotal").Value), CStr(dgv.Rows(g).Cells("colrack").Value), CStr(dgv.Rows(g).Cells("colcategory").Value), (dtppDate.Value.ToShortDateString), CType(dgv.Rows(g).Cells("colfree").Value, Integer), CStr(dgv.Rows(g).Cells("colbcode").Value), CDbl(dgv.Rows(g).Cells("colsp").Value), CStr(dgv.Rows(g).Cells("colventor").Value), txtfyear.Text.Trim,
                                                                    CDbl(dgv.Rows(g).Cells("colwsp").Value), CDbl(dgv.Rows(g).Cells("coldisper").Value), CDbl(dgv.Rows(g).Cells("coldisamt").Value), CDbl(dgv.Rows(g).Cells("colcomm").Value), CDbl(dgv.Rows(g).Cells("colwcomm").Value), Val(dgv.Rows(g).Cells("colmrp").Value), CStr(dgv.Rows(g).Cells("colSubcategory").Value), Trim(txtcust.Text.Trim.ToUpper),
                                                                    CDate(dgv.Rows(g).Cells("colexpdate").Value), CDbl(dgv.Rows(g).Cells("coldutytax").Value), CDbl(dgv.Rows(g).Cells("coldutyper").Value), CDbl(dgv.Rows(g).Cells("colnetdutytax").Value), Val(dgv.Rows(g).Cells("colrate").Value), CDbl(dgv.Rows(g).Cells("colCGST").Value), CDbl(dgv.Rows(g).Cells("CGSTamt").Value), CDbl(dgv.Rows(g).Cells("colSGST").Value), CDbl(dgv.Rows(g).Cells("SGSTamt").Value), CStr(dgv.Rows(g).Cells("colcomputer_slno").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value), CDbl(dgv.Rows(g).Cells("collanding").Value), tax)
                        insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString(), username, CStr(dgv.Rows(g).Cells("colitem").Value & " " & dgv.Rows(g).Cells("colSubcategory").Value), "Purchase Entry :: Unit Price " & dgv.Rows(g).Cells("colup").Value & " in " & dgv.Rows(g).Cells("colQuantity").Value, lblPNo.Text.Trim, CDbl(txtTAmt.Text), txtDistributer.Text)
                    Next
                End If

                If mt > 0 Then
                    For g = 0 To dgv.Rows.Count - 2
                        ' The rack here is read by column name, while columns 2 and 3 are still
                        ' read by position.
                        rack = pur.rackexistsduplicate(CStr(dgv.Rows(g).Cells("colrack").Value), CStr(dgv.Rows(g).Cells(2).Value), CStr(dgv.Rows(g).Cells(3).Value), CStr(dgv.Rows(g).Cells("colbcode").Value), CStr(dgv.Rows(g).Cells("colSubcategory").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value))
                        If rack = 0 Then
                            ' Values are converted with Val and Trim rather than CDbl and CStr.
                            ' Val turns an empty or non-numeric cell into 0 instead of throwing.
                            ct = insertstockduplicate_computer(Trim(dgv.Rows(g).Cells(2).Value.ToString), Trim(dgv.Rows(g).Cells(3).Value.ToString), Val(dgv.Rows(g).Cells(4).Value) + Val(dgv.Rows(g).Cells("colfree").Value), Trim(dgv.Rows(g).Cells("colrack").Value), Trim(Fetch_ItemCode_dupe(dgv.Rows(g).Cells(2).Value.ToString, dgv.Rows(g).Cells(3).Value.ToString, CStr(dgv.Rows(g).Cells("colSubcategory").Value))), Val(dgv.Rows(g).Cells("coltax").Value.ToString), Val(dgv.Rows(g).Cells("colsp").Value), Val(dgv.Rows(g).Cells("colup").Value), Trim(dgv.Rows(g).Cells("colventor").Value), Trim(dgv.Rows(g).Cells("colbcode").Value), Trim(dgv.Rows(g).Cells("colcategory").Value), Trim(txtfyear.Text.Trim), Val(dgv.Rows(g).Cells("colwsp").Value), Trim(dgv.Rows(g).Cells("colbarcode").Value), Val(dgv.Rows(g).Cells("coldisper").Value), Val(dgv.Rows(g).Cells("colmrp").Value), Val(dgv.Rows(g).Cells("colcomm").Value), Val(dgv.Rows(g).Cells("colwcomm").Value), Trim(dgv.Rows(g).Cells("colSubcategory").Value), Trim(dgv.Rows(g).Cells("colexpdate").Value), Val(dgv.Rows(g).Cells("colRate").Value), CDbl(dgv.Rows(g).Cells("colCGST").Value), CDbl(dgv.Rows(g).Cells("colSGST").Value), cmbstate.Text.Trim.ToUpper, CStr(dgv.Rows(g).Cells("colcomputer_slno").Value), CDbl(dgv.Rows(g).Cells("collanding").Value))
                        Else
                            ct = pur.updatestockduplicate(Trim(dgv.Rows(g).Cells(2).Value.ToString), Trim(dgv.Rows(g).Cells(3).Value.ToString), Val(dgv.Rows(g).Cells(4).Value) + Val(dgv.Rows(g).Cells("colfree").Value), Trim(dgv.Rows(g).Cells("colrack").Value.ToString), Val(dgv.Rows(g).Cells("colsp").Value), Val(dgv.Rows(g).Cells("colup").Value), Trim(dgv.Rows(g).Cells("colventor").Value.ToString), Trim(dgv.Rows(g).Cells("colbcode").Value.ToString), Trim(txtfyear.Text.Trim), Val(dgv.Rows(g).Cells("colwsp").Value), Trim(dgv.Rows(g).Cells("colSubcategory").Value), Trim(dgv.Rows(g).Cells("colexpdate").Value), Val(dgv.Rows(g).Cells("colRate").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value), CDbl(dgv.Rows(g).Cells("collanding").Value), dgv.Rows(g).Cells("colmrp").Value, 0, con1, trans)
                        End If
                    Next
                End If

                If ct > 0 Then
                    ' The bank-status argument here is the literal 1, whatever bankstatus was set
                    ' to above, and the purchase number is passed as lblPNo.Text without trimming.
                    pp = pur.insertpurchasemaster_dup(lblPNo.Text, Trim(txtInvoiceNo.Text.Trim), dtppDate.Value.ToShortDateString, Trim(txtDistributer.Text.Trim), Trim(txtPlace.Text.Trim), mtype, Trim(txtcno.Text.Trim), Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, strRemarks, Trim(cbobank.Text.Trim.ToUpper), cashstatus, cbobranch.Text, cboaccno.Text, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), 1, Trim(txttin.Text.Trim), Trim(txtfyear.Text.Trim), Trim(txtcust.Text.Trim.ToUpper), Val(txtroundoff.Text.Trim), decNo, Trim(txtOrderNo.Text.Trim), Val(txtHcess.Text), Val(txtEcess.Text), Val(txtHcessPer.Text), Val(txtECessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), Trim(txtgst.Text.Trim.ToUpper), cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, accode, cmbadv.Text, con1, trans)
                End If

                If pp = 1 Then
                    If rb3.Checked Then
                        others1 = 1
                    ElseIf rb6.Checked Then
                        others1 = 1
                    Else
                        others1 = 0
                    End If
                    ' This is the same Debit ledger entry as in the cheque branch, with branch and
                    ' account trimmed. When no bank is selected, empty bank text is passed with
                    ' the cheque amount.
                    a = bank.insertdetailsordinary_dup("Pu" & Trim(lblPNo.Text.Trim.ToUpper), dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper & "-Purchase", Val(txtcamt.Text.Trim), "Debit", Trim(cbobank.Text.Trim.ToUpper), dtpcdate.Value.ToShortDateString, Trim(txtcno.Text.Trim), 1, "False", others1, cashstatus, Trim(cbobranch.Text.Trim), Trim(cboaccno.Text.Trim), "Purchase", 0, txtfyear.Text.Trim, trans, con1)
                End If

                If a = 1 Then
                    If rb3.Checked Then
                        ' The expense amount is the paid amount plus the cheque amount. For
                        ' example, 3000 cash and 2000 through the bank records 5000. The
                        ' description text is different for each mode.
                        value = oe.insertotherexpenseswithidduplicate("Pu" & Trim(lblPNo.Text.Trim.ToUpper), dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), Trim(txtDistributer.Text.Trim.ToUpper) & "-Purchase through bank(Cash)", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb6.Checked Then
                        value = oe.insertotherexpenseswithidduplicate("Pu" & Trim(lblPNo.Text.Trim.ToUpper), dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), Trim(txtDistributer.Text.Trim.ToUpper) & "-Purchase through bank(bankcash & Cash)", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb1.Checked Then
                        value = oe.insertotherexpenseswithidduplicate("Pu" & Trim(lblPNo.Text.Trim.ToUpper), dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), Trim(txtDistributer.Text.Trim.ToUpper) & "-Purchase by cash", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                End If
                ' The creditor step is gated on value, so it runs only when rb1, rb3 or rb6 made
                ' an expense entry that returned 1. With rb4 alone, or no mode checked, value
                ' stays 0 and nothing more is saved or committed.
                If value = 1 Then

                    x1 = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                    If x1 = "The name is already entered !,Please enter another one" Then
                        res = pur.getbalancepurchaseaccountsduplicate(Trim(txtDistributer.Text.Trim.ToUpper), "Creditor", con1, trans)
                        aaa = pur.getextrapaypurchaseaccountsduplicate(Trim(txtDistributer.Text.Trim.ToUpper), "Creditor", con1, trans)
                        aa = res - aaa
                        modify = pur.modifysundrydetailsduplicate(Trim(txtDistributer.Text.Trim.ToUpper), aa, "Creditor", con1, trans)
                    Else
                        Dim h As String = pur.generete_id_dup_creditor(con1, trans)
                        modify = pur.insertsundrydetailsduplicate(h, Trim(txtDistributer.Text.Trim.ToUpper), Val(txtBAmt.Text.Trim), "Creditor", con1, trans)
                    End If
                End If

                others = 0
                If Not op.DuplicateCustomer(txtDistributer.Text.Trim.ToUpper, txtPlace.Text.Trim.ToUpper, " and mode=1 ") Then
                    others = op.insertcustomerrecords(txtInvoiceNo.Text, txtDistributer.Text, txtPlace.Text, txttin.Text, txttin.Text, "", "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 1, "", con1, trans)
                End If

                If modify = 1 Then
                    If rb1.Checked Or rb4.Checked Then
                        ' cashstatus is reused here for the company's cash-in-hand check. The
                        ' value saved earlier in the master and ledger rows is not affected. A
                        ' result of 0 undoes the whole transaction and asks for a cash-in-hand
                        ' entry first.
                        cashstatus = cashstatuscheck(fetch_company)
                        If cashstatus = 0 Then
                            MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                            trans.Rollback()
                            con1.Close()
                            Exit Sub
                        End If

                        ' The cash balance and cash transaction take the paid amount, and CDbl
                        ' here throws if the box is not numeric. These calls, like the bank ones
                        ' below, get no connection or transaction argument.
                        updatecashstatus(fetch_company(), txtPAmt.Text)
                        addcashtransaction(generate_cashTrasaction_Id, dtppDate.Value.ToShortDateString, 0, CDbl(txtPAmt.Text.Trim), lblPNo.Text.Trim, Trim(txtDistributer.Text.Trim.ToUpper) + "-Purchase", txtfyear.Text.Trim)
                    End If
                    If rb3.Checked Or rb6.Checked Then
                        ' For the bank-paid modes, the selected account's balance is changed by
                        ' the cheque amount and a transaction row is added with reference "Pu"
                        ' plus the purchase number.
                        updatebalance(Trim(cbobank.Text.Trim), Trim(cbobranch.Text.Trim), Trim(cboaccno.Text.Trim), CDbl(txtcamt.Text.Trim))
                        addTransation(generate_Trasaction_Id, getBankId(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Trim(cboaccno.Text.Trim), CDbl(txtcamt.Text.Trim), 0, 0, "Pu" + lblPNo.Text, Trim(txtDistributer.Text.Trim.ToUpper) & "-Purchase by cash through bank", txtfyear.Text.Trim)
                    End If

                    For g = 0 To dgv.Rows.Count - 2
                        stat = opsc.updatestockstatuspur(CStr(dgv.Rows(g).Cells("colcompany").Value), CStr(dgv.Rows(g).Cells("colitem").Value), CStr(dgv.Rows(g).Cells("colitemcode").Value), con1, trans)
                    Next
                    If txtOrderNo.Text <> "" Then                     'purch_order_details updation
                        opsc.updatePurchaeStatus(Trim(txtOrderNo.Text.Trim.ToUpper), con1, trans)
                    End If

                    If txtOrderNo.Text.Trim <> "" Then
                        For ii = 0 To dgv.Rows.Count - 2
                            Dim cmd As New SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)
                            cmd.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgv.Rows(ii).Cells("colQuantity").Value)
                            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(ii).Cells("colcompany").Value
                            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgv.Rows(ii).Cells("colitem").Value
                            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgv.Rows(ii).Cells("colSubcategory").Value
                            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Trim(txtOrderNo.Text.Trim.ToUpper)
                            t2 = cmd.ExecuteNonQuery()
                        Next
                    End If
                    ' As in the cheque branch, this commit is the only point where this branch's
                    ' writes become permanent.
                    trans.Commit()
                    con1.Close()
                    MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
                    clear()
                    PurchaseEntry_Load(sender, e)

                    Dim cashinhand As DataTable
                    cashinhand = New DataTable
                    cashinhand = getcashinhand(com.fetch_company())
                    ' The cash balance box is refreshed from the first cell of the cash-in-hand
                    ' result and rounded to a whole number. For example, 1234.56 shows as 1235.
                    ' The Rows(0) access needs at least one row.
                    txtcashbal.Text = Math.Round(Val(cashinhand.Rows(0).Item(0)))

                End If
            End If
        Catch ex As Exception
            ' Any exception in the save chain shows its message and rolls back the shared
            ' transaction before the connection is closed.
            MsgBox(ex.Message)
            trans.Rollback()
            con1.Close()
        End Try
    End Sub
End Class

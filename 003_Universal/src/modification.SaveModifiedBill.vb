' Saves an edited sales invoice back to the database inside one SQL transaction. save first checks
' the customer, discount, paid amount, item grid and payment-mode fields, and stops at the first
' problem it finds. It then turns the checked payment radio buttons into a receipt label and type.
' When cb1 is checked, it opens con1, clears the invoice's earlier line items and postings, and
' re-posts in a fixed chain: sales account, customer invoice, sales master, BillMaster, stock,
' line items, account details, debtor balance and customer record. Each link runs only when the
' one before it reported success, so a break leaves a zero flag, shows "Failed" and rolls
' everything back.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class modification
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates first, and a failed check returns before any database work. The method reads form
    ''' controls and form-level fields such as con1, trans, tmr, neg, state, ft, UPI and TrnType.
    ''' Every path after BeginTransaction ends in either Commit or Rollback. The cheque modes (rb2,
    ''' rb5) and all other modes run two parallel copies of the same posting chain, and those copies
    ''' differ only in their cash, bank and other-expense steps.
    ''' </summary>
    Public Sub save()
        ' These step flags start at 0. A step that is skipped because an earlier one failed leaves
        ' its flag at 0, and that zero is how a failure carries down to the final "Failed" and
        ' rollback.
        Dim trnbillmaster, trnsalesdetails, trnsaleAcc, tronsaleth, trnstockadjust As Integer
        Dim UpdateId, trndetails, trnotherexp, trnsaleth, trncustomer As Integer
        Dim ReceiptType As Integer
        Dim receipt As String
        Dim chv, cmp, intra As String
        ' iamt and ramt split the incentive amount further down. oldb holds an existing debtor's
        ' balance while that debtor row is rewritten.
        Dim iamt, ramt, oldb As Double
        Dim UserId As String
        Dim chclear As String
        Dim rowcount As Integer = dgviewitem.Rows.Count - 1
        Dim tblchk As New DataTable
        ' The company-type row must have at least one row, because column 9 of its first row is
        ' read at once, outside the Try below.
        tblchk = op.selecttype(com.fetch_company())
        ' A company type of BATCHCODE, TEXTILE or WOOD selects the batch-based line-item insert.
        ' Any other value selects the barcode-based insert.
        If tblchk.Rows(0).Item(9) = "BATCHCODE" Or tblchk.Rows(0).Item(9) = "TEXTILE" Or tblchk.Rows(0).Item(9) = "WOOD" Then
            chv = "BATCH"
        Else
            chv = "BAR"
        End If
        ' This is one ElseIf chain, so only the first failing check is reported and focused. The
        ' payment-mode checks run only for the first radio group found checked.
        If txtTo.Text = "" Then
            MsgBox("please select a customer ", MsgBoxStyle.Information, "Select customer")
            txtTo.Focus()
            Exit Sub
        ElseIf txtAddress.Text = "" Then
            MsgBox("please enter customer address ", MsgBoxStyle.Information, "Select customer")
            txtAddress.Focus()
            Exit Sub
        ElseIf txtdis.Text = "" Or Not IsNumeric(txtdis.Text.Trim) Then
            MsgBox("please enter discount amount", MsgBoxStyle.Information, "Discount")
            txtdis.Clear()
            txtdis.Focus()
            Exit Sub
        ElseIf txtPAmt.Text.Trim = "" Or Not IsNumeric(txtPAmt.Text.Trim) Then
            MsgBox("please enter paid amount", MsgBoxStyle.Information, "Paid Amount")
            txtPAmt.Clear()
            txtPAmt.Focus()
            Exit Sub
        ElseIf dgviewitem.Rows.Count = 0 OrElse dgviewitem.Rows(0).Cells("colcompany").Value = Nothing Then
            MsgBox("please select any item", MsgBoxStyle.Information)
            cbocompany.Focus()
            Exit Sub
        ElseIf rb1.Checked = True Then
            ' Paid plus cheque amount may not exceed the grand total. For example, with a grand
            ' total of 1000, paid 700 and cheque 400 gives 1100 and is refused, while paid 600 and
            ' cheque 400 passes. Val turns empty text into 0.
            If Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            Else

            End If

        ElseIf rb2.Checked = True Or rb5.Checked Then
            If cbobank.Text = "" Then
                MsgBox("Please select the bank name", MsgBoxStyle.Information)
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text = "" Then
                MsgBox("please select the branch name", MsgBoxStyle.Information)
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text = "" Then
                MsgBox("please select the account number", MsgBoxStyle.Information)
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcno.Text = "" Then
                MsgBox("please enter the cheque number", MsgBoxStyle.Information)
                txtcno.Focus()
                Exit Sub
            ElseIf txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then
                MsgBox("please enter the cheque amount", MsgBoxStyle.Information)
                txtcamt.Clear()
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtcamt.Focus()
                Exit Sub
            Else

            End If

        ElseIf rb3.Checked = True Or rb6.Checked = True Then
            If cbobank.Text = "" Then
                MsgBox("Please select the bank name", MsgBoxStyle.Information)
                cbobank.Focus()
                Exit Sub
            ElseIf cbobranch.Text = "" Then
                MsgBox("please select the branch name", MsgBoxStyle.Information)
                cbobranch.Focus()
                Exit Sub
            ElseIf cboaccno.Text = "" Then
                MsgBox("please select the account number", MsgBoxStyle.Information)
                cboaccno.Focus()
                Exit Sub
            ElseIf txtcamt.Text = "" Or Not IsNumeric(txtcamt.Text) Then
                MsgBox("please enter the cheque amount", MsgBoxStyle.Information)
                txtcamt.Clear()
                txtcamt.Focus()
                Exit Sub
            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtGrandTotal.Text) Then
                MsgBox("Paid amount should be less than or equal to the total amount!", MsgBoxStyle.Information)
                txtPAmt.Focus()
                Exit Sub
            Else

            End If
        End If


        ' This check runs after the mode checks, whatever mode is chosen. For example, a discount
        ' of 1200 against a grand total of 1000 is cleared and refocused.
        If Val(txtdis.Text) > Val(txtGrandTotal.Text) Then
            MsgBox("Discount Is greater than grandtotal amount ", MsgBoxStyle.Information, "Discount")
            txtdis.Clear()
            txtdis.Focus()
            Exit Sub

        End If
        ' The receipt label and ReceiptType go into the sales account and sales master rows. rb1
        ' and rb3 give type 0 and rb2 gives 1. rb4 sets only the label "Both", so ReceiptType
        ' stays at its default 0. rb5 and rb6 set only the type.
        If rb1.Checked Then

            receipt = "Cash"
            ReceiptType = 0
        End If
        If rb2.Checked Then
            receipt = "Checque thru bank"
            ReceiptType = 1
        End If
        If rb3.Checked Then
            receipt = "Cash thru bank"
            ReceiptType = 0
            ' UPI is a form-level field that is set only here. In every other case it keeps its
            ' prior value, and that value goes to both the sales account insert and the sales
            ' master update.
            If CHKUPI.Checked = True Then
                UPI = "UPI"
            End If
        End If
        If rb4.Checked Then
            receipt = "Both"
        End If
        If rb5.Checked Then
            ReceiptType = 1
        End If
        If rb6.Checked Then
            ReceiptType = 0
        End If
        If cb1.Checked = True Then
            If rbopt1.Checked = True Then
                cmp = "8d"
            ElseIf rbopt2.Checked = True Then
                cmp = "8b"
            ElseIf rbopt3.Checked = True Then
                cmp = "8"

            ElseIf rbopt4.Checked Then
                cmp = "8h"
            End If
        Else
            cmp = "Null"
        End If
        ' Rewrites column index 1 as 1, 2, 3 … in the current row order. This closes any gaps left
        ' by rows that were removed before the lines are inserted.
        For i = 0 To dgviewitem.Rows.Count - 1
            dgviewitem.Rows.Item(i).Cells(1).Value = i + 1
        Next


        ' No database work happens unless cb1 is checked. The validation and the renumbering above
        ' still run either way.
        If cb1.Checked = False Then

        Else


            Try


                ' The state is compared in upper case against the form-level state value. The
                ' resulting Intra/Inter State label is written to the sales master and to every
                ' line item.
                If cmbstate.Text.Trim.ToUpper = state Then
                    intra = "Intra State"
                Else
                    intra = "Inter State"

                End If
                ' The incentive goes to exactly one of the two amounts. For example, an incentive
                ' of 50 with chkinc checked gives iamt 50 and ramt 0; unchecked, it gives iamt 0
                ' and ramt 50.
                If chkinc.Checked = True Then
                    iamt = Val(txtincentive.Text.Trim)
                    ramt = 0
                Else
                    iamt = 0
                    ramt = Val(txtincentive.Text.Trim)
                End If
                ' An already open connection is reused rather than opened a second time.
                If con1.State = ConnectionState.Closed Then
                    con1.Open()
                End If

                ' Every later call that receives con1 and trans writes inside this transaction. A
                ' rollback therefore also restores the lines and postings deleted or updated just
                ' below.
                trans = con1.BeginTransaction
                ' The stock of the bill's saved lines goes back before they are replaced.
                If tmr.ToUpper = "NO" Then returnstock()

                ' The old line items are removed first. The sales account rows go only when at
                ' least one line item was removed. The cash, bank and "S"/"K" other-expense
                ' entries for this invoice are then updated before new ones are posted. All of it
                ' runs on the same transaction as the inserts that follow; once it commits, the cash
                ' the old bill took comes off the cash in hand.
                Dim s As Integer = op.deletesalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper, con1, trans)
                If s > 0 Then
                    Dim sl As Integer = op.deletesalesAccountduplicate(txtInvoiceNo.Text.Trim.ToUpper, con1, trans)
                End If
                Dim r6 As Integer = op.updatecashtrans(txtInvoiceNo.Text.Trim.ToUpper, con1, trans)
                Dim r7 As Integer = op.updatebanktrans(txtInvoiceNo.Text.Trim.ToUpper, con1, trans)
                Dim a As Integer = op.update_otherexp("S" & txtInvoiceNo.Text.Trim.ToUpper, con1, trans)
                Dim b As Integer = op.update_otherexp("K" & txtInvoiceNo.Text.Trim.ToUpper, con1, trans)
                ' For bank-cash modes the bank account's state is checked inside the transaction.
                ' When the check returns 0, the state is changed before any posting is made.
                If rb3.Checked = True Or rb6.Checked = True Then
                    Dim v2 As Integer = pe.checkbankstate(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, con1, trans)
                    If v2 = 0 Then
                        pe.changebankstate(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                    End If
                End If

                ' For the cash modes the company's cash state is checked the same way, and it is
                ' changed when the check returns 0.
                If rb1.Checked = True Or rb4.Checked = True Then
                    Dim v As Integer = pe.checkcashstate(fetch_company)
                    If v = 0 Then
                        pe.changecashstate(fetch_company)
                    End If
                End If
                If rb2.Checked = True Or rb5.Checked = True Then
                    ' The check result is a String that is compared with the number 1, so VB
                    ' converts it before comparing. A result of 1 rejects the cheque and rolls
                    ' back the whole transaction, which leaves the stored bill as it was before
                    ' save.
                    Dim chc As String = bank.duplication_check_dup_sales(txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, con1, trans)
                    If chc = 1 Then
                        MsgBox("Invalid cheque", MsgBoxStyle.Information, "Sales Entry")
                        txtcno.Text = ""
                        txtcno.Focus()
                        trans.Rollback()
                        con1.Close()
                        Exit Sub
                    End If
                    ' Sales account insert for the cheque modes. The fourth argument here is the
                    ' customer name as typed, not upper-cased. The chain goes on only when this
                    ' call returns exactly 1.
                    trnsaleAcc = op.insertsalesaccountduplicate(txtInvoiceNo.Text, CDate(dtpdate.Value.ToShortDateString), txtTo.Text.Trim.ToUpper, txtTo.Text.Trim, Val(txtGrandTotal.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtAddress.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, receipt, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, txtfyear.Text.Trim, TrnType, UPI, con1, trans)

                    If trnsaleAcc = 1 Then
                        tronsaleth = op.insertcustomerinvoice(txtInvoiceNo.Text, txtTo.Text.Trim.ToUpper, con1, trans)
                    End If

                    If tronsaleth = 1 Then

                        ' UpdateId is overwritten by the next call, so only the sales master
                        ' update's result decides whether the BillMaster row is inserted.
                        UpdateId = updatecustDetailsSalesmaster()

                        ' Both the bill date and the cheque date are passed as short date strings
                        ' with no time part. The blank text and the 0 are fixed values sent for
                        ' the same two parameter positions on every save.
                        UpdateId = updatesalesmasterduplicate_withdate(txtInvoiceNo.Text.Trim.ToUpper, Val(txtSubTotal.Text), Val(txtCess.Text), Val(txtTotaltax.Text), Val(txtGrandTotal.Text), Val(txtdis.Text.Trim), " ", 0, receipt, txtcno.Text.Trim, Val(txtcamt.Text.Trim), CDate(dtpcdate.Value.ToShortDateString), Val(txtBAmt.Text.Trim), Val(txtPAmt.Text.Trim), cbobank.Text.Trim.ToUpper, ReceiptType, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, txtfyear.Text.Trim, Val(txtCashreceived.Text.Trim), Val(txtChange.Text.Trim), Val(txtroundoff.Text.Trim), Val(txtTotExDuty.Text), Val(txtDisPer.Text), cmbEngg.SelectedValue, dtpdate.Value.ToShortDateString, cmbstate.Text, intra, iamt, ramt, UPI, con1, trans)

                    End If
                    If UpdateId = 1 Then
                        ' The BillMaster row is inserted with a parameterised command on the same
                        ' connection and transaction, so it commits or rolls back together with
                        ' the other postings.
                        Dim trnsale As New SqlCommand("INSERT INTO BillMaster(invoiceno,Custname, BillDate, Subtotal, Cess, Total1,Discount,GrantTotal,tin,cst) VALUES (@invoiceno,@Custname, @BillDate, @Subtotal, @Cess, @Total1,@Discount,@GrantTotal,@tin,@cst )", con1, trans)
                        trnsale.Parameters.Add("@invoiceno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
                        trnsale.Parameters.Add("@Custname", SqlDbType.VarChar, 1000).Value = txtTo.Text
                        ' A short date string is given to a DateTime parameter, and SqlClient
                        ' converts it when the command executes. The stored bill date therefore
                        ' carries no time of day.
                        trnsale.Parameters.Add("@BillDate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString
                        trnsale.Parameters.Add("@Subtotal", SqlDbType.Money, 250).Value = txtSubTotal.Text
                        trnsale.Parameters.Add("@Cess", SqlDbType.Money, 250).Value = txtCess.Text
                        ' Total1 comes from the form-level ft value, not from a text box on the
                        ' form.
                        trnsale.Parameters.Add("@Total1", SqlDbType.Money, 250).Value = ft
                        trnsale.Parameters.Add("@Discount", SqlDbType.Money, 250).Value = txtdis.Text
                        trnsale.Parameters.Add("@GrantTotal", SqlDbType.Money, 250).Value = txtGrandTotal.Text
                        trnsale.Parameters.Add("@tin", SqlDbType.VarChar, 1000).Value = txtTin.Text
                        trnsale.Parameters.Add("@cst", SqlDbType.VarChar, 1000).Value = txtCST.Text
                        ' ExecuteNonQuery returns the number of rows affected. Any positive count
                        ' lets the stock step run.
                        trnbillmaster = trnsale.ExecuteNonQuery

                    End If
                    If trnbillmaster > 0 Then
                        ' With tmr set to NO, every grid row reduces its own item's stock, which
                        ' mirrors the returnstock call made at the start. trnstockadjust keeps
                        ' only the result of the last row.
                        If tmr.ToUpper = "NO" Then
                            For i = 0 To dgviewitem.Rows.Count - 1
                                trnstockadjust = op.stockreductionduplicate(dgviewitem.Rows.Item(i).Cells("colcompany").Value, dgviewitem.Rows.Item(i).Cells("colItem").Value, dgviewitem.Rows.Item(i).Cells("colQuantity").Value, dgviewitem.Rows.Item(i).Cells("colrack").Value, dgviewitem.Rows.Item(i).Cells("colbcode").Value, dgviewitem.Rows.Item(i).Cells("colSubcategory").Value, 1, dgviewitem.Rows.Item(i).Cells("colitemcode").Value, con1, trans)
                                ' Logs each line of the rebuilt bill. For example, a unit price of
                                ' 12.3456 appears as "UP:12.35", followed by " in " and the
                                ' quantity. The grand-total text must convert with CDbl, or the
                                ' Catch rolls the transaction back.
                                Call insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Sales Returned- Modified :" & dgviewitem.Rows(i).Cells("colItem").Value.ToString & "  " & dgviewitem.Rows(i).Cells("colsubcategory").Value.ToString & " UP:" & Math.Round(Convert.ToDouble(dgviewitem.Rows(i).Cells("colUP").Value), 2) & " in " & dgviewitem.Rows(i).Cells("colQuantity").Value, "Sales Modification (Returned)", txtInvoiceNo.Text, CDbl(txtGrandTotal.Text), "Sales Modification- Save: " & dgviewitem.Rows(i).Cells("colTotal").Value)
                            Next
                        ElseIf neg.ToUpper = "YES" Then
                            trnstockadjust = 1
                        Else

                            ' Otherwise the grid's total quantity is taken out of the rows
                            ' returned by fetchitem_tmr, in the order they are returned, using
                            ' each row's own batchcode and itemcode.
                            Dim tblitem As New DataTable
                            Dim sumqty As Double = 0
                            Dim totqty As Double = 0
                            tblitem.Rows.Clear()
                            tblitem = op.fetchitem_tmr()
                            totqty = 0
                            For i = 0 To dgviewitem.Rows.Count - 1
                                totqty = totqty + Val(dgviewitem.Rows.Item(i).Cells("colQuantity").Value)
                            Next
                            Dim quantity As Double = totqty
                            ' Each row gives up the smaller of its qty and what is still owed. For
                            ' example, a total of 10 against rows of 4, 3 and 8 takes 4, then 3,
                            ' then 3, and stops. An empty table or a total of 0 makes no call,
                            ' which leaves trnstockadjust at 0.
                            For k = 0 To tblitem.Rows.Count - 1
                                sumqty = tblitem.Rows.Item(k)("qty")
                                If sumqty >= quantity Then
                                    sumqty = quantity
                                End If
                                If quantity > 0 Then

                                    trnstockadjust = op.stockreductionduplicate("", "", sumqty, "0", tblitem.Rows.Item(k)("batchcode"), "", 1, tblitem.Rows.Item(k)("itemcode"), con1, trans)
                                    quantity = quantity - sumqty
                                End If
                                ' The loop stops as soon as nothing is owed. If the rows run out
                                ' first, the quantity left over is never reduced.
                                If quantity <= 0 Then
                                    Exit For
                                End If
                            Next

                        End If

                    End If


                    ' Line items are written only after a positive stock result. The two inserts
                    ' take their arguments in different orders: the barcode form adds colbarcode
                    ' and passes nos before pcs, and the two forms place dis differently. Each
                    ' call must keep its own callee's order.
                    If trnstockadjust > 0 Then

                        If chv = "BATCH" Then
                            For i = 0 To dgviewitem.Rows.Count - 1
                                ' trnsalesdetails ends up holding only the last row's result. In
                                ' this branch the battery serial number is trimmed before it is
                                ' stored.
                                trnsalesdetails = insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows.Item(i).Cells("coolslno").Value, dgviewitem.Rows.Item(i).Cells("colcompany").Value.ToString, dgviewitem.Rows.Item(i).Cells("colItem").Value, dgviewitem.Rows.Item(i).Cells("colQuantity").Value, dgviewitem.Rows.Item(i).Cells("colrack").Value, dgviewitem.Rows.Item(i).Cells("colUP").Value, dgviewitem.Rows.Item(i).Cells("colTaxP").Value, dgviewitem.Rows.Item(i).Cells("colNetVal").Value, dgviewitem.Rows.Item(i).Cells("colTaxAmt").Value, dgviewitem.Rows.Item(i).Cells("colTotal").Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows.Item(i).Cells("colbcode").Value, dgviewitem.Rows.Item(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows.Item(i).Cells("coltax_type").Value, dgviewitem.Rows.Item(i).Cells("colmrp").Value, dgviewitem.Rows.Item(i).Cells("coldis").Value, dgviewitem.Rows.Item(i).Cells("colSubcategory").Value, dgviewitem.Rows.Item(i).Cells("colPcs").Value, dgviewitem.Rows.Item(i).Cells("colnos").Value, txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows.Item(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), Trim(dgviewitem.Rows(i).Cells("colBatterySlNo").Value), dgviewitem.Rows.Item(i).Cells("colCGST").Value, dgviewitem.Rows.Item(i).Cells("colcgstamt").Value, dgviewitem.Rows.Item(i).Cells("colSGST").Value, dgviewitem.Rows.Item(i).Cells("colsgstamt").Value, dgviewitem.Rows.Item(i).Cells("colitemcode").Value, intra, dgviewitem.Rows.Item(i).Cells("colbox").Value, dgviewitem.Rows.Item(i).Cells("coluom").Value, dgviewitem.Rows.Item(i).Cells("colcess").Value, dgviewitem.Rows.Item(i).Cells("colbonus").Value, con1, trans)

                            Next
                        Else
                            For i = 0 To dgviewitem.Rows.Count - 1
                                trnsalesdetails = insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows.Item(i).Cells("coolslno").Value, dgviewitem.Rows.Item(i).Cells("colcompany").Value.ToString, dgviewitem.Rows.Item(i).Cells("colItem").Value, dgviewitem.Rows.Item(i).Cells("colQuantity").Value, dgviewitem.Rows.Item(i).Cells("colrack").Value, dgviewitem.Rows.Item(i).Cells("colUP").Value, dgviewitem.Rows.Item(i).Cells("colTaxP").Value, dgviewitem.Rows.Item(i).Cells("colNetVal").Value, dgviewitem.Rows.Item(i).Cells("colTaxAmt").Value, dgviewitem.Rows.Item(i).Cells("colTotal").Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows.Item(i).Cells("colbcode").Value, dgviewitem.Rows.Item(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows.Item(i).Cells("colbarcode").Value, dgviewitem.Rows.Item(i).Cells("coltax_type").Value, dgviewitem.Rows.Item(i).Cells("colmrp").Value, dgviewitem.Rows.Item(i).Cells("colSubcategory").Value, dgviewitem.Rows.Item(i).Cells("colnos").Value, dgviewitem.Rows.Item(i).Cells("colpcs").Value, dgviewitem.Rows.Item(i).Cells("coldis").Value, txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows.Item(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), Trim(dgviewitem.Rows(i).Cells("colBatterySlNo").Value), dgviewitem.Rows.Item(i).Cells("colCGST").Value, dgviewitem.Rows.Item(i).Cells("colcgstamt").Value, dgviewitem.Rows.Item(i).Cells("colSGST").Value, dgviewitem.Rows.Item(i).Cells("colsgstamt").Value, dgviewitem.Rows.Item(i).Cells("colitemcode").Value, intra, dgviewitem.Rows.Item(i).Cells("colbox").Value, dgviewitem.Rows.Item(i).Cells("coluom").Value, dgviewitem.Rows.Item(i).Cells("colcess").Value, dgviewitem.Rows.Item(i).Cells("colbonus").Value, con1, trans)

                            Next
                        End If

                    End If
                    ' trnsaleAcc is reused here as a plain flag, set to 1 for the bank-cash modes
                    ' and 0 otherwise, and passed into the account details row.
                    If trnsalesdetails > 0 Then

                        If rb3.Checked = True Then
                            trnsaleAcc = 1
                        ElseIf rb6.Checked = True Then
                            trnsaleAcc = 1

                        Else
                            trnsaleAcc = 0

                        End If
                        ' The account details row is keyed "S" plus the invoice number and credits
                        ' the cheque amount. Val turns empty text into 0. The call takes no
                        ' connection or transaction arguments.
                        trndetails = insertdetails("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), txtTo.Text.Trim.ToUpper & "-Sales", Val(txtcamt.Text.Trim), "Credit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, CDate(dtpcdate.Value.ToShortDateString), 0, "False", trnsaleAcc, ReceiptType, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Sales", txtfyear.Text.Trim)

                    End If

                    If trndetails = 1 Then
                        ' The duplicate check reports through a message string, and only this
                        ' exact text counts as an existing debtor. Any other wording is treated as
                        ' a new debtor.
                        chclear = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim.ToUpper, "Debtor", con1, trans)
                        If chclear = "The name is already entered !,Please enter another one" Then
                            ' An existing debtor's balance is read and then written back through
                            ' the modify call.
                            oldb = getbalancesalesaccountsduplicate(txtTo.Text.Trim.ToUpper, "Debtor")
                            trnsaleth = modifysundrydetailsduplicate(txtTo.Text.Trim.ToUpper, oldb, "Debtor")

                        Else
                            ' A new debtor gets a freshly generated id and starts with the balance
                            ' amount from txtBAmt.
                            UserId = generete_id_dup_creditor()
                            trnsaleth = pe.insertsundrydetailsduplicate(UserId, txtTo.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Debtor", con1, trans)

                        End If

                    End If


                    ' The final gate for the cheque branch. Any failed link above leaves trnsaleth
                    ' at 0 and leads to "Failed".
                    If trnsaleth = 1 Then

                        ' In this branch cash is posted only when rb4 is checked together with a
                        ' cheque mode. The other-expense insert runs only when rb5 is also checked
                        ' inside that same rb4 block.
                        If rb4.Checked = True Then

                            Call updatecashstatus(fetch_company, CDbl(txtPAmt.Text))
                            addcashtransaction(generate_cashTrasaction_Id, CDate(dtpdate.Value.ToShortDateString), CDbl(txtPAmt.Text.Trim), 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper & "-Sales", txtfyear.Text.Trim)

                            If rb5.Checked = True Then
                                trnotherexp = oe.insertotherexpenseswithidduplicate1("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), Val(txtPAmt.Text.Trim), txtTo.Text.Trim.ToUpper & "-" & "Sales by cash", "Credit", "Sales", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                            End If
                        End If


                        ' The extra filter text " and mode=0" is passed along to the duplicate
                        ' check. PETTY SALES is never added as a new customer, but it is compared
                        ' upper-cased and untrimmed, so a trailing space gets past the check.
                        Dim dp As Boolean = op.DuplicateCustomer(txtTo.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, " and mode=0")
                        If dp = False And txtTo.Text.ToUpper <> "PETTY SALES" Then

                            ' A new customer record gets an id made from "Cust" plus
                            ' AutoGenerate(), and is written in the same transaction.
                            trncustomer = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text, txtAddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim(), "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 0, "", con1, trans)
                        Else
                            op.modifycustomerrecords(txtTo.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtphone.Text.Trim(), txtgst.Text.ToUpper, con1, trans)

                        End If
                        ' After Commit nothing above can be rolled back. The connection is closed
                        ' before the cash adjustment that follows.
                        trans.Commit()
                        con1.Close()
                        ' r6 is the result of the earlier cash-transaction update. Val turns an
                        ' empty modified-paid-amount field into 0.
                        If r6 > 0 Then updatecashstatusfordelete_formodify(fetch_company, Val(txtmodpamt.Text))
                        MsgBox("Saved successfully", MsgBoxStyle.Information, "Insertion Success")
                        ' Saving is disabled after success, so a second click cannot post the same
                        ' bill again, and printing is enabled instead.
                        btnSaveRet.Enabled = False
                        btnPrint.Enabled = True
                        btnPrint.Focus()

                    Else
                        ' Reached when any link in the chain failed. The rollback also restores
                        ' the old line items and the postings touched before the inserts.
                        MsgBox("Failed", MsgBoxStyle.Information, "Failed")
                        trans.Rollback()
                        con1.Close()
                    End If

                Else

                    ' The non-cheque path for rb1, rb3, rb4 and rb6. Unlike the cheque branch,
                    ' this sales account insert passes the customer name upper-cased as its fourth
                    ' argument.
                    trnsaleAcc = op.insertsalesaccountduplicate(txtInvoiceNo.Text, CDate(dtpdate.Value.ToShortDateString), txtTo.Text.Trim.ToUpper, txtTo.Text.Trim.ToUpper, Val(txtGrandTotal.Text), Val(txtPAmt.Text), Val(txtBAmt.Text), txtAddress.Text, Val(txtcamt.Text.Trim), txtInvoiceNo.Text.Trim, Val(txtGrandTotal.Text.Trim), txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, receipt, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, txtfyear.Text.Trim, TrnType, UPI, con1, trans)

                    If trnsaleAcc = 1 Then
                        tronsaleth = op.insertcustomerinvoice(txtInvoiceNo.Text, txtTo.Text.Trim.ToUpper, con1, trans)
                    End If

                    If tronsaleth = 1 Then

                        UpdateId = updatecustDetailsSalesmaster()

                        ' Same sales master update as in the cheque branch. Its result alone
                        ' decides whether BillMaster is inserted.
                        UpdateId = updatesalesmasterduplicate_withdate(txtInvoiceNo.Text.Trim.ToUpper, Val(txtSubTotal.Text), Val(txtCess.Text), Val(txtTotaltax.Text), Val(txtGrandTotal.Text), Val(txtdis.Text.Trim), " ", 0, receipt, txtcno.Text.Trim, Val(txtcamt.Text.Trim), CDate(dtpcdate.Value.ToShortDateString), Val(txtBAmt.Text.Trim), Val(txtPAmt.Text.Trim), cbobank.Text.Trim.ToUpper, ReceiptType, Val(txtfright.Text.Trim), cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, txtfyear.Text.Trim, Val(txtCashreceived.Text.Trim), Val(txtChange.Text.Trim), Val(txtroundoff.Text.Trim), Val(txtTotExDuty.Text), Val(txtDisPer.Text), cmbEngg.SelectedValue, dtpdate.Value.ToShortDateString, cmbstate.Text, intra, iamt, ramt, UPI, con1, trans)

                    End If
                    If UpdateId = 1 Then
                        ' Same BillMaster insert as in the cheque branch, made inside the shared
                        ' transaction.
                        Dim trnsale As New SqlCommand("INSERT INTO BillMaster(invoiceno,Custname, BillDate, Subtotal, Cess, Total1,Discount,GrantTotal,tin,cst) VALUES (@invoiceno,@Custname, @BillDate, @Subtotal, @Cess, @Total1,@Discount,@GrantTotal,@tin,@cst )", con1, trans)
                        trnsale.Parameters.Add("@invoiceno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
                        trnsale.Parameters.Add("@Custname", SqlDbType.VarChar, 1000).Value = txtTo.Text
                        trnsale.Parameters.Add("@BillDate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString
                        trnsale.Parameters.Add("@Subtotal", SqlDbType.Money, 250).Value = txtSubTotal.Text
                        trnsale.Parameters.Add("@Cess", SqlDbType.Money, 250).Value = txtCess.Text
                        trnsale.Parameters.Add("@Total1", SqlDbType.Money, 250).Value = ft
                        trnsale.Parameters.Add("@Discount", SqlDbType.Money, 250).Value = txtdis.Text
                        trnsale.Parameters.Add("@GrantTotal", SqlDbType.Money, 250).Value = txtGrandTotal.Text
                        trnsale.Parameters.Add("@tin", SqlDbType.VarChar, 1000).Value = txtTin.Text
                        trnsale.Parameters.Add("@cst", SqlDbType.VarChar, 1000).Value = txtCST.Text
                        trnbillmaster = trnsale.ExecuteNonQuery

                    End If
                    If trnbillmaster > 0 Then
                        ' Same three stock rules as in the cheque branch: per-row reduction,
                        ' skipped with neg, or the quantity spread over fetchitem_tmr rows.
                        If tmr.ToUpper = "NO" Then
                            For i = 0 To dgviewitem.Rows.Count - 1
                                trnstockadjust = op.stockreductionduplicate(dgviewitem.Rows.Item(i).Cells("colcompany").Value, dgviewitem.Rows.Item(i).Cells("colItem").Value, dgviewitem.Rows.Item(i).Cells("colQuantity").Value, dgviewitem.Rows.Item(i).Cells("colrack").Value, dgviewitem.Rows.Item(i).Cells("colbcode").Value, dgviewitem.Rows.Item(i).Cells("colSubcategory").Value, 1, dgviewitem.Rows.Item(i).Cells("colitemcode").Value, con1, trans)
                                Call insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Sales Returned- Modified :" & dgviewitem.Rows(i).Cells("colItem").Value.ToString & "  " & dgviewitem.Rows(i).Cells("colsubcategory").Value.ToString & " UP:" & Math.Round(Convert.ToDouble(dgviewitem.Rows(i).Cells("colUP").Value), 2) & " in " & dgviewitem.Rows(i).Cells("colQuantity").Value, "Sales Modification (Returned)", txtInvoiceNo.Text, CDbl(txtGrandTotal.Text), "Sales Modification- Save: " & dgviewitem.Rows(i).Cells("colTotal").Value)
                            Next
                        ElseIf neg.ToUpper = "YES" Then
                            trnstockadjust = 1
                        Else

                            Dim tblitem As New DataTable
                            Dim sumqty As Double = 0
                            Dim totqty As Double = 0
                            tblitem.Rows.Clear()
                            tblitem = op.fetchitem_tmr()
                            totqty = 0
                            For i = 0 To dgviewitem.Rows.Count - 1
                                totqty = totqty + Val(dgviewitem.Rows.Item(i).Cells("colQuantity").Value)
                            Next
                            Dim quantity As Double = totqty
                            For k = 0 To tblitem.Rows.Count - 1
                                sumqty = tblitem.Rows.Item(k)("qty")
                                If sumqty >= quantity Then
                                    sumqty = quantity
                                End If
                                If quantity > 0 Then

                                    ' Each call takes out at most the remaining quantity, with
                                    ' blank company, item, rack and subcategory values, and keys
                                    ' the row by its batchcode and itemcode.
                                    trnstockadjust = op.stockreductionduplicate("", "", sumqty, "0", tblitem.Rows.Item(k)("batchcode"), "", 1, tblitem.Rows.Item(k)("itemcode"), con1, trans)
                                    quantity = quantity - sumqty
                                End If
                                If quantity <= 0 Then
                                    Exit For
                                End If
                            Next

                        End If

                    End If


                    If trnstockadjust > 0 Then

                        If chv = "BATCH" Then
                            For i = 0 To dgviewitem.Rows.Count - 1
                                ' In this branch the battery serial number is passed as it is,
                                ' without trimming.
                                trnsalesdetails = insertsalesdetailsduplicate(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows.Item(i).Cells("coolslno").Value, dgviewitem.Rows.Item(i).Cells("colcompany").Value.ToString, dgviewitem.Rows.Item(i).Cells("colItem").Value, dgviewitem.Rows.Item(i).Cells("colQuantity").Value, dgviewitem.Rows.Item(i).Cells("colrack").Value, dgviewitem.Rows.Item(i).Cells("colUP").Value, dgviewitem.Rows.Item(i).Cells("colTaxP").Value, dgviewitem.Rows.Item(i).Cells("colNetVal").Value, dgviewitem.Rows.Item(i).Cells("colTaxAmt").Value, dgviewitem.Rows.Item(i).Cells("colTotal").Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows.Item(i).Cells("colbcode").Value, dgviewitem.Rows.Item(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows.Item(i).Cells("coltax_type").Value, dgviewitem.Rows.Item(i).Cells("colmrp").Value, dgviewitem.Rows.Item(i).Cells("coldis").Value, dgviewitem.Rows.Item(i).Cells("colSubcategory").Value, dgviewitem.Rows.Item(i).Cells("colPcs").Value, dgviewitem.Rows.Item(i).Cells("colnos").Value, txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows.Item(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows.Item(i).Cells("colCGST").Value, dgviewitem.Rows.Item(i).Cells("colcgstamt").Value, dgviewitem.Rows.Item(i).Cells("colSGST").Value, dgviewitem.Rows.Item(i).Cells("colsgstamt").Value, dgviewitem.Rows.Item(i).Cells("colitemcode").Value, intra, dgviewitem.Rows.Item(i).Cells("colbox").Value, dgviewitem.Rows.Item(i).Cells("coluom").Value, dgviewitem.Rows.Item(i).Cells("colcess").Value, dgviewitem.Rows.Item(i).Cells("colbonus").Value, con1, trans)

                            Next
                        Else
                            For i = 0 To dgviewitem.Rows.Count - 1
                                trnsalesdetails = insertsalesdetailsduplicatebarcode(txtInvoiceNo.Text.Trim.ToUpper, dgviewitem.Rows.Item(i).Cells("coolslno").Value, dgviewitem.Rows.Item(i).Cells("colcompany").Value.ToString, dgviewitem.Rows.Item(i).Cells("colItem").Value, dgviewitem.Rows.Item(i).Cells("colQuantity").Value, dgviewitem.Rows.Item(i).Cells("colrack").Value, dgviewitem.Rows.Item(i).Cells("colUP").Value, dgviewitem.Rows.Item(i).Cells("colTaxP").Value, dgviewitem.Rows.Item(i).Cells("colNetVal").Value, dgviewitem.Rows.Item(i).Cells("colTaxAmt").Value, dgviewitem.Rows.Item(i).Cells("colTotal").Value, dtpdate.Value.ToShortDateString, dgviewitem.Rows.Item(i).Cells("colbcode").Value, dgviewitem.Rows.Item(i).Cells("colventor").Value, txtfyear.Text.Trim, dgviewitem.Rows.Item(i).Cells("colbarcode").Value, dgviewitem.Rows.Item(i).Cells("coltax_type").Value, dgviewitem.Rows.Item(i).Cells("colmrp").Value, dgviewitem.Rows.Item(i).Cells("colSubcategory").Value, dgviewitem.Rows.Item(i).Cells("colnos").Value, dgviewitem.Rows.Item(i).Cells("colpcs").Value, dgviewitem.Rows.Item(i).Cells("coldis").Value, txtCompanyName.Text.Trim, txtUid.Text.Trim, txtMacid.Text.Trim, dgviewitem.Rows.Item(i).Cells("colfreeqty").Value, Val(dgviewitem.Rows(i).Cells("colTaxable").Value), Val(dgviewitem.Rows(i).Cells("colExper").Value), Val(dgviewitem.Rows(i).Cells("colEx").Value), dgviewitem.Rows(i).Cells("colBatterySlNo").Value, dgviewitem.Rows.Item(i).Cells("colCGST").Value, dgviewitem.Rows.Item(i).Cells("colcgstamt").Value, dgviewitem.Rows.Item(i).Cells("colSGST").Value, dgviewitem.Rows.Item(i).Cells("colsgstamt").Value, dgviewitem.Rows.Item(i).Cells("colitemcode").Value, intra, dgviewitem.Rows.Item(i).Cells("colbox").Value, dgviewitem.Rows.Item(i).Cells("coluom").Value, dgviewitem.Rows.Item(i).Cells("colcess").Value, dgviewitem.Rows.Item(i).Cells("colbonus").Value, con1, trans)

                            Next
                        End If

                    End If
                    If trnsalesdetails > 0 Then

                        If rb3.Checked = True Then
                            trnsaleAcc = 1
                        ElseIf rb6.Checked = True Then
                            trnsaleAcc = 1

                        Else
                            trnsaleAcc = 0

                        End If
                        ' Same "S"-keyed account details row as in the cheque branch, with
                        ' trnsaleAcc set to 1 only for rb3 or rb6.
                        trndetails = insertdetails("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), txtTo.Text.Trim.ToUpper & "-Sales", Val(txtcamt.Text.Trim), "Credit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, CDate(dtpcdate.Value.ToShortDateString), 0, "False", trnsaleAcc, ReceiptType, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Sales", txtfyear.Text.Trim)

                    End If

                    If trndetails = 1 Then
                        If rb3.Checked Then
                            ' For rb1, rb3, rb4 and rb6 the posted amount is paid plus cheque amount;
                            ' rb5 posts the paid amount only. Example: paid 400 and cheque 600
                            ' posts 1000. The "S" prefix matches the key updated before the new
                            ' postings.
                            trnotherexp = oe.insertotherexpenseswithidduplicate1("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper & "-Sales through bank(Cash)", "Credit", "Sales", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                        ' rb6 posts the same sum as rb3 under its own description text.
                        If rb6.Checked Then
                            trnotherexp = oe.insertotherexpenseswithidduplicate1("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper & "-Sales through bank(bankcash & Cash)", "Credit", "Sales", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                        ' rb4 posts here only when rb6 is not also checked, which keeps a second
                        ' "S"-keyed entry from being written for the same bill.
                        If rb1.Checked Or (rb4.Checked And Not rb6.Checked) Then
                            trnotherexp = oe.insertotherexpenseswithidduplicate1("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtTo.Text.Trim.ToUpper & "-Sales by cash", "Credit", "Sales", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                        If rb5.Checked Then
                            trnotherexp = oe.insertotherexpenseswithidduplicate1("S" & txtInvoiceNo.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), Val(txtPAmt.Text.Trim), txtTo.Text.Trim.ToUpper & "-Sales by cash", "Credit", "Sales", 0, "ca" & generate_otherexp_Id, txtfyear.Text.Trim, con1, trans)
                        End If
                    End If

                    ' In this branch the debtor step depends on an other-expense posting, which
                    ' rb1, rb3, rb4 and rb6 post.
                    If trnotherexp = 1 Then
                        ' The debtor step works as in the cheque branch, keying on the exact
                        ' duplicate message string.
                        chclear = pe.checkduplicationsundrydetailsduplicate(txtTo.Text.Trim.ToUpper, "Debtor", con1, trans)
                        If chclear = "The name is already entered !,Please enter another one" Then
                            oldb = getbalancesalesaccountsduplicate(txtTo.Text.Trim.ToUpper, "Debtor")
                            trnsaleth = modifysundrydetailsduplicate(txtTo.Text.Trim.ToUpper, oldb, "Debtor")

                        Else
                            UserId = generete_id_dup_creditor()
                            trnsaleth = pe.insertsundrydetailsduplicate(UserId, txtTo.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Debtor", con1, trans)

                        End If

                    End If


                    ' The final gate for the non-cheque branch. The cash and bank postings below
                    ' also need the account details step to have returned 1.
                    If trnsaleth = 1 Then

                        If trndetails = 1 Then
                            If rb1.Checked = True Or rb4.Checked = True Then
                                ' The cash modes require an existing cash-in-hand entry. Without
                                ' one, the whole transaction is rolled back, including the
                                ' deletions made at the start.
                                Dim cashcheck As Integer = cashstatuscheck(fetch_company)
                                If cashcheck = 0 Then
                                    MsgBox("please do the cashinhand entry", MsgBoxStyle.Information, "cash in hand entry")
                                    trans.Rollback()
                                    con1.Close()
                                    Exit Sub
                                End If
                                ' CDbl needs numeric paid text, and validation has already ensured
                                ' that for every mode. The amount is added to cash status and
                                ' recorded as a cash transaction.
                                Call updatecashstatus(fetch_company, CDbl(txtPAmt.Text))
                                addcashtransaction(generate_cashTrasaction_Id, CDate(dtpdate.Value.ToShortDateString), CDbl(txtPAmt.Text.Trim), 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper & "-sales", txtfyear.Text.Trim)
                            End If
                            If rb3.Checked = True Or rb6.Checked = True Then
                                ' For bank-cash modes the cheque amount is added to the chosen
                                ' account's balance and recorded as a bank transaction. A
                                ' non-numeric amount would throw here and roll back through the
                                ' Catch.
                                updatebalance(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, CDbl(txtcamt.Text.Trim))
                                addTransation(generate_Trasaction_Id, getBankId(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper), cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, CDate(dtpdate.Value.ToShortDateString), cboaccno.Text.Trim, 0, CDbl(txtcamt.Text.Trim), 0, txtInvoiceNo.Text.Trim, txtTo.Text.Trim.ToUpper & "-sales by cash through bank", txtfyear.Text.Trim)
                            End If
                        End If


                        Dim dp As Boolean = op.DuplicateCustomer(txtTo.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, " and mode=0")
                        If dp = False And txtTo.Text.ToUpper <> "PETTY SALES" Then

                            trncustomer = op.insertcustomerrecords(txtInvoiceNo.Text, txtTo.Text, txtAddress.Text, txtCST.Text, txtTin.Text, txtphone.Text.Trim(), "Cust" & AutoGenerate(), txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, 0, "", con1, trans)
                        Else
                            ' Unlike the cheque branch, this modify call passes the customer name
                            ' trimmed but not upper-cased.
                            op.modifycustomerrecords(txtTo.Text.Trim, txtAddress.Text.Trim.ToUpper, txtphone.Text.Trim(), txtgst.Text.ToUpper, con1, trans)

                        End If
                        ' Commits every posting in the chain, then applies the same cash
                        ' adjustment for the old bill as in the cheque branch.
                        trans.Commit()
                        con1.Close()
                        If r6 > 0 Then updatecashstatusfordelete_formodify(fetch_company, Val(txtmodpamt.Text))
                        MsgBox("Saved successfully", MsgBoxStyle.Information, "Insertion Success")
                        btnSaveRet.Enabled = False
                        btnPrint.Enabled = True
                        btnPrint.Focus()

                    Else
                        MsgBox("Failed", MsgBoxStyle.Information, "Failed")
                        trans.Rollback()
                        con1.Close()
                    End If

                End If

            Catch ex As Exception
                ' Any exception inside the Try rolls back every posting and deletion made since
                ' BeginTransaction, then shows the exception's message.
                trans.Rollback()
                con1.Close()
                MsgBox(ex.Message)
            End Try
        End If


    End Sub
End Class

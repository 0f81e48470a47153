' Saves edits to an existing purchase by undoing its earlier effects and writing the edited
' version again, all inside one SQL transaction on con1. The button handler first checks user
' rights and form fields for the chosen payment mode. It then reverses the old order quantities,
' stock and payment records. Next it rewrites the item rows, stock, purchase master, bank entry,
' creditor ledger, expense, cash and bank transactions. Each step runs only when the one before it
' reports a positive count, and the work is committed only after the whole chain succeeds.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

   
    ''' <summary>
    ''' Validates the form, then rewrites the purchase named by txtsearchpno. The rewrite is keyed
    ''' as "Pu" plus that number, the same key used for its account, bank, expense and transaction
    ''' rows.
    ''' </summary>
    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click


        ' The user must hold the modify-transaction right. Without it the handler stops before it
        ' touches the form state or the database.
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A purchase that carries a reference number in lblRefNo is refused outright.
        If lblRefNo.Text <> "" Then
            MsgBox("You can't modify", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim p As Integer
        ' The shared flag field is set to 7 here, before validation, so it keeps that value even
        ' when a later check exits.
        flag = 7


        Dim checcashstate As Integer
        Dim i As Integer
        Dim checkbankstate As Integer
        Dim bankorcashtocheked As Integer
        Dim sup As Integer, pmas As Integer
        Dim stockupdate As Integer
        Dim co_or_tr As String
        Dim pay As Integer
        Dim modtype As String = ""
        Dim modpamt As Double
        Dim modpaid As Double = 0
        ' Validation runs as one If/ElseIf chain, so only the first failing field is reported and
        ' focused. Each payment-mode branch below ends with Exit Sub unless it reaches GoTo l1. If
        ' none of rb1, rb2, rb3, rb5 or rb6 is checked, control falls straight through to l1.
        If txtInvoiceNo.Text = "" Then
            MsgBox("Please enter the invoice no!", MsgBoxStyle.Information, "Invoice No")

            txtInvoiceNo.Focus()
            Exit Sub
        ElseIf txtDistributer.Text = "" Then
            MsgBox("Please enter distributer's name!", MsgBoxStyle.Information, "Distributer")

            txtDistributer.Focus()
            Exit Sub
        ElseIf txtPlace.Text = "" Then
            MsgBox("Please enter distributer's place", MsgBoxStyle.Information, "Place")
            txtPlace.Focus()
            Exit Sub
        ElseIf txtPAmt.Text = "" Or IsNumeric(txtPAmt.Text) = False Then
            MsgBox("Please enter paid amount details!", MsgBoxStyle.Information, "Paid Amount")

            txtPAmt.Focus()
            Exit Sub
        ElseIf txtBAmt.Text = "" Or IsNumeric(txtBAmt.Text) = False Then
            MsgBox("Please add items !", MsgBoxStyle.Information, "Add Items")
            Exit Sub
        ElseIf rb1.Checked = True Then
            If txtmodpamt.Text.Trim = "" Then
                modpamt = 0
            Else
                modpamt = Val(txtmodpamt.Text.Trim)
            End If

            ' Val turns blank or non-numeric text into 0. For example, paid 6000 against a cash
            ' balance of 5000 is rejected, and the paid box is cleared for re-entry.
            If Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()
            Else
                GoTo l1
            End If
            Exit Sub
        ElseIf rb2.Checked = True Then
            If cbobank.Text = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
            ElseIf cbobranch.Text = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
            ElseIf cboaccno.Text = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()
            ElseIf txtcno.Text = "" Or txtcno.Text = "nill" Then
                MsgBox("Please enter the cheque no!", MsgBoxStyle.Information)

                txtcno.Focus()

            ElseIf Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("cheque amount greater than the grand total!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()
            ElseIf txtcamt.Text = "" Then
                MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)



                txtcamt.Focus()
            Else
                GoTo l1
            End If
            Exit Sub
        ElseIf rb3.Checked = True Then
            If Val(txtcamt.Text.Trim) > Val(txtcbal.Text.Trim) + Val(txtmodchamt.Text.Trim) Then
                MsgBox("Paid amount should be less than bank balance!", MsgBoxStyle.Information)

                txtcamt.Text = ""

                txtcamt.Focus()

            ElseIf cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()

            ElseIf txtcamt.Text.Trim = "" Then
                MsgBox("Please enter the cheque amount!", MsgBoxStyle.Information)



                txtcamt.Focus()
            ElseIf Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("cheque amount greater than the grand total!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()
            Else
                GoTo l1
            End If
            Exit Sub
        ElseIf rb6.Checked = True Then


            If Val(txtcamt.Text.Trim) > Val(txtcbal.Text.Trim) + Val(txtmodchamt.Text.Trim) Then
                MsgBox("Paid amount should be less than bank balance!", MsgBoxStyle.Information)

                txtcamt.Text = ""

                txtcamt.Focus()
            ElseIf Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()
            ElseIf cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()


            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("paid amount greater than the grand total!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()
            Else
                GoTo l1
            End If
            Exit Sub

        ElseIf rb5.Checked = True Then


            If Val(txtPAmt.Text.Trim) > Val(txtcashbal.Text.Trim) Then
                MsgBox("Paid amount should be less than cash balance!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()
            ElseIf cbobank.Text.Trim = "" Then
                MsgBox("Please select the bank!")
                cbobank.Focus()
            ElseIf cbobranch.Text.Trim = "" Then
                MsgBox("Please select the branch!")
                cbobranch.Focus()
            ElseIf cboaccno.Text.Trim = "" Then
                MsgBox("Please select the accno!")
                cboaccno.Focus()

            ElseIf txtcno.Text.Trim = "" Or txtcno.Text.Trim = "nill" Then
                MsgBox("Please select the cheque no!")
                txtcno.Focus()

            ElseIf Val(txtPAmt.Text) + Val(txtcamt.Text) > Val(txtTAmt.Text) Then
                MsgBox("paid amount grater than the grand total!", MsgBoxStyle.Information)

                txtPAmt.Text = ""

                txtPAmt.Focus()

            ElseIf txtroundoff.Text.Trim = "" Or IsNumeric(txtroundoff.Text.Trim) = False Then
                MsgBox("Please enter roundoff value")
                Exit Sub
            Else
                GoTo l1
            End If
            Exit Sub

        End If
' Maps the chosen mode to the stored mode text and to bankorcashtocheked. That value is 1 for the
' cheque forms (rb2, and rb5 under rb4) and 0 for the others. It is later passed to the purchase
' master and the bank rows.
l1:
        If rb1.Checked = True Then
            modtype = "Cash"
            bankorcashtocheked = 0
        End If
        If rb2.Checked = True Then
            modtype = "Checque thru bank"
            bankorcashtocheked = 1

        End If
        If rb3.Checked = True Then
            modtype = "Cash thru bank"
            bankorcashtocheked = 0
        End If
        If rb4.Checked = True Then
            modtype = "Both"
            If rb5.Checked = True Then
                bankorcashtocheked = 1
            Else
                bankorcashtocheked = 0
            End If
        End If
        ' Loops below run only to Rows.Count - 2, so the grid's last row is never saved. A count
        ' of 1 therefore means no item rows remain.
        If dgv.Rows.Count = 1 Then
            MsgBox("There is no record to modify", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim duplicatetocheck As String
        ' The whole save runs only when cb1 is checked. With cb1 unchecked the handler ends here
        ' without writing anything.
        If cb1.Checked = False Then

        Else
            ' The upper-cased state is compared with the state field to label the purchase "Intra
            ' State" or "Inter State". The label is stored on each detail row and on the master.
            If cmbstate.Text.Trim.ToUpper = state Then
                co_or_tr = "Intra State"

            Else
                co_or_tr = "Inter State"

            End If
         
            Try


                ' Opens con1 only if it is closed, then starts the single transaction that every
                ' later transactional call shares.
                If con1.State = ConnectionState.Closed Then
                    con1.Open()

                End If
                trans = con1.BeginTransaction

                ' When the purchase is tied to a purchase order, LessSaleQtyfromOrder runs first
                ' in the same transaction. Then each grid row adds its quantity back to sale_qty
                ' on the matching order line (company, item, subcategory and order number). For
                ' example, a row of 10 raises that line's sale_qty by 10.
                If txtOrderNo.Text.Trim <> "" Then
                    LessSaleQtyfromOrder(txtOrderNo.Text.Trim.ToUpper, con1, trans)
                End If
                If txtOrderNo.Text.Trim <> "" Then
                    For j As Integer = 0 To dgv.Rows.Count - 2

                        Dim cmd1 As New SqlClient.SqlCommand("update purch_order_details set sale_qty=sale_qty+@sale_qty where company=@company and itemname=@item and subcategory=@subcategory and pno=@pno ", con1, trans)

                        cmd1.Parameters.Add("@sale_qty", SqlDbType.Float).Value = Val(dgv.Rows(j).Cells("colQuantity").Value)
                        cmd1.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = dgv.Rows(j).Cells("colcompany").Value

                        cmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgv.Rows(j).Cells("colItem").Value

                        cmd1.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = dgv.Rows(j).Cells("colSubcategory").Value
                        cmd1.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = Me.txtOrderNo.Text.Trim.ToUpper
                        Dim orderno As Integer = cmd1.ExecuteNonQuery

                    Next
                End If
                ' Before any bank or cash movement, the bank state for the chosen account (rb3,
                ' rb6) or the cash state for the company (rb1, rb4) is read. It is changed through
                ' the matching call only when the read returns 0.
                If rb3.Checked = True Or rb6.Checked = True Then


                    checkbankstate = checkbankstatefortrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                    If checkbankstate = 0 Then


                        changebankstatetrans(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                    End If
                End If
                If rb1.Checked = True Or rb4.Checked = True Then


                    checcashstate = checkcashstatetrans(fetch_company())
                    If checcashstate = 0 Then


                        changecashstatetrans(fetch_company())
                    End If
                End If
                ' The cheque-number duplicate check passes this purchase's own "Pu" key. A result
                ' of "1" blocks the save only in the cheque modes rb2 and rb5.
                duplicatetocheck = bank.duplication_check_origin11(txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, "Pu" + txtsearchpno.Text.Trim, con1, trans)

                ' Each early exit inside the transaction rolls back, disposes and closes first, so
                ' nothing written so far is kept.
                If duplicatetocheck = "1" And (rb2.Checked = True Or rb5.Checked = True) Then
                    MsgBox("Cheque Number already entered!", MsgBoxStyle.Information)
                    trans.Rollback()
                    trans.Dispose()
                    con1.Close()
                    Exit Sub
                End If

                Dim cancelstate As String

                ' A cheque that getcancelstate reports as "True" cannot be reused. The number is
                ' cleared and focused, and the transaction is undone.
                cancelstate = getcancelstate(cbobank.Text.Trim, txtcno.Text.Trim)

                If cancelstate = "True" Then
                    MsgBox("Cancelled cheque No can't be modified!", MsgBoxStyle.Information)
                    txtcno.Text = ""
                    txtcno.Focus()
                    trans.Rollback()
                    trans.Dispose()
                    con1.Close()
                    Exit Sub

                End If
                changecancelstate("Pu" + txtsearchpno.Text.Trim.ToUpper)
                Dim company1 As New ArrayList
                Dim item1 As New ArrayList
                Dim qty1 As New ArrayList
                Dim free1 As New ArrayList
                Dim rack1 As New ArrayList
                Dim bcode1 As New ArrayList
                Dim subcategory1 As New ArrayList
                Dim clientid As New ArrayList
                ' Reads the stored item rows with status 0 into parallel lists, one entry per row
                ' at the same index. The quantity read is Quantity plus free_qty, so a row of 10
                ' bought and 2 free passes 12 to the stock reversal.
                Dim cmd As New SqlClient.SqlCommand("select company,item,Quantity+free_qty,free_qty,rack, bcode,subcategory,clientid from purchasedetails where purchaseno=@invoiceno and status=0", con1, trans)

                cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = txtsearchpno.Text.Trim.ToUpper

                Dim dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read = True
                    company1.Add(dr.Item(0))
                    item1.Add(dr.Item(1))
                    qty1.Add(dr.Item(2))
                    free1.Add(dr.Item(3))
                    rack1.Add(dr.Item(4))
                    bcode1.Add(dr.Item(5))
                    subcategory1.Add(dr.Item(6))
                    clientid.Add(dr.Item(7))

                End While
                ' The reader is closed before the loop so that later commands can run on the same
                ' connection.
                dr.Close()
                ' Each old row is reversed through stockupdate2DUPLICATE_purchase. stockupdate
                ' keeps only the result of the last row, and it stays 0 when no stored rows were
                ' found.
                For idx As Integer = 0 To company1.Count - 1

                    stockupdate = op.stockupdate2DUPLICATE_purchase(company1.Item(idx), item1.Item(idx), qty1.Item(idx), rack1.Item(idx), bcode1.Item(idx), subcategory1.Item(idx), clientid.Item(idx), con1, trans)
                Next

                Dim billcount As Integer
                Dim billcount1 As Integer
                Dim purino As Integer
                Dim prid As Integer

                ' From here each stage is gated on the previous stage's count being above 0. If
                ' any stage returns 0, the later stages are skipped, no commit happens, and the
                ' Finally block rolls back.
                If stockupdate > 0 Then
                    ' Removes every detail row for the purchase number, whatever its status, so
                    ' the grid rows can be inserted fresh. billcount is the number of rows
                    ' deleted.
                    Dim dele As New SqlClient.SqlCommand("delete from purchasedetails  where purchaseno=@invoiceno", con1, trans)

                    dele.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = txtsearchpno.Text

                    billcount = dele.ExecuteNonQuery

                End If
                If billcount > 0 Then
                    ' Rewrites the purchase account entry under the "Pu" key with the new totals,
                    ' paid, balance, cheque, freight and discount values and the mode text.
                    billcount1 = op.updatepurchaseaccount1duplicate("Pu" + txtsearchpno.Text, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim, Val(txtTAmt.Text), Val(txtPAmt.Text), Val(txtBAmt.Text.Trim), txtPlace.Text, Val(txtcamt.Text.Trim), modtype, cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, 0, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), cbobranch.Text.Trim, cboaccno.Text.Trim, txtfyear.Text.Trim, con1, trans)

                End If
                If billcount1 > 0 Then

                    ' Inserts each grid row as a new detail row and logs one activity entry per
                    ' row with its unit price and quantity. purino keeps only the last row's
                    ' result.
                    For i = 0 To dgv.Rows.Count - 2
                        purino = pur.insertpurchasedetailsduplicate(txtsearchpno.Text, dgv.Rows(i).Cells(1).Value, dgv.Rows(i).Cells(2).Value, dgv.Rows(i).Cells(3).Value, dgv.Rows(i).Cells("colup").Value, dgv.Rows(i).Cells("colQuantity").Value, dgv.Rows(i).Cells("coltax").Value, dgv.Rows(i).Cells("coltaxamt").Value, dgv.Rows(i).Cells("colcess").Value, dgv.Rows(i).Cells("coltotal").Value, dgv.Rows(i).Cells("colrack").Value, dgv.Rows(i).Cells("colcategory").Value, dtppDate.Value.ToShortDateString, dgv.Rows(i).Cells("colfree").Value, dgv.Rows(i).Cells("colbcode").Value, dgv.Rows(i).Cells("colsp").Value, txtDistributer.Text.Trim.ToUpper, txtfyear.Text.Trim, dgv.Rows(i).Cells("colwsp").Value, dgv.Rows(i).Cells("coldisper").Value, dgv.Rows(i).Cells("coldisamt").Value, dgv.Rows(i).Cells("colcomm").Value, dgv.Rows(i).Cells("colwcomm").Value, dgv.Rows(i).Cells("colmrp").Value, dgv.Rows(i).Cells("colSubcategory").Value, txtcust.Text.Trim.ToUpper, dgv.Rows(i).Cells("colexpdate").Value, dgv.Rows(i).Cells("coldutytax").Value, dgv.Rows(i).Cells("coldutyper").Value, dgv.Rows(i).Cells("colnetdutytax").Value, Val(dgv.Rows(i).Cells("colrate").Value), dgv.Rows(i).Cells("colCGST").Value, dgv.Rows(i).Cells("CGSTamt").Value, dgv.Rows(i).Cells("colSGST").Value, dgv.Rows(i).Cells("SGSTamt").Value, dgv.Rows(i).Cells("colitemcode").Value, dgv.Rows(i).Cells("collanding").Value, co_or_tr, dgv.Rows(i).Cells("colcprice").Value, dgv.Rows(i).Cells("colbcess").Value, con1, trans)
                        insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, dgv.Rows(i).Cells("colitem").Value & " " & dgv.Rows(i).Cells("colSubcategory").Value, "Purchase Update :: Unit Price " & dgv.Rows(i).Cells("colup").Value & " in " & dgv.Rows(i).Cells("colQuantity").Value, Me.lblPNo.Text.Trim, txtTAmt.Text, txtDistributer.Text)
                    Next

                End If
                ' For each row, rackexistsduplicate decides whether a stock record already exists
                ' for that rack, item, barcode, subcategory and item code. If it does, the stock
                ' is updated. If not, a new one is inserted.
                If purino > 0 Then
                    Dim rackexistscheck As Integer
                    For i = 0 To dgv.Rows.Count - 2
                        rackexistscheck = pur.rackexistsduplicate(dgv.Rows(i).Cells("colrack").Value, dgv.Rows(i).Cells(2).Value, dgv.Rows(i).Cells(3).Value, dgv.Rows(i).Cells("colbcode").Value, dgv.Rows(i).Cells("colSubcategory").Value, dgv.Rows(i).Cells("colitemcode").Value)
                        If rackexistscheck = 0 Then
                            ' The new stock quantity is column 4 plus the free quantity. For
                            ' example, 10 + 2 gives 12.
                            prid = pur.insertstockduplicate(dgv.Rows(i).Cells(2).Value.ToString, dgv.Rows(i).Cells(3).Value.ToString, Val((dgv.Rows(i).Cells(4).Value)) + Val((dgv.Rows(i).Cells("colfree").Value)), "0", dgv.Rows(i).Cells("colitemcode").Value, dgv.Rows(i).Cells("coltax").Value.ToString, dgv.Rows(i).Cells("colsp").Value, Val(dgv.Rows(i).Cells("colup").Value), dgv.Rows(i).Cells("colventor").Value, dgv.Rows(i).Cells("colbcode").Value, dgv.Rows(i).Cells("colcategory").Value, txtfyear.Text.Trim, dgv.Rows(i).Cells("colwsp").Value, dgv.Rows(i).Cells("colbarcode").Value, dgv.Rows(i).Cells("coldisper").Value, dgv.Rows(i).Cells("colmrp").Value, dgv.Rows(i).Cells("colcomm").Value, dgv.Rows(i).Cells("colwcomm").Value, dgv.Rows(i).Cells("colSubcategory").Value, dgv.Rows(i).Cells("colexpdate").Value, Val(dgv.Rows(i).Cells("colRate").Value), dgv.Rows(i).Cells("colCGST").Value, dgv.Rows(i).Cells("colSGST").Value, cmbstate.Text.ToUpper.Trim, dgv.Rows(i).Cells("collanding").Value, dgv.Rows(i).Cells("colcprice").Value, dgv.Rows(i).Cells("colbcess").Value, con1, trans)
                        Else
                            ' Updates the existing stock record with quantity colQuantity plus
                            ' colfree, along with the new prices, vendor, expiry and rate.
                            prid = pur.updatestockduplicate(dgv.Rows(i).Cells(2).Value.ToString, dgv.Rows(i).Cells(3).Value.ToString, Val(dgv.Rows(i).Cells("colQuantity").Value) + Val(dgv.Rows(i).Cells("colfree").Value), dgv.Rows(i).Cells(11).Value.ToString, Val(dgv.Rows(i).Cells("colsp").Value), Val(dgv.Rows(i).Cells("colup").Value), dgv.Rows(i).Cells("colventor").Value.ToString, dgv.Rows(i).Cells("colbcode").Value.ToString, txtfyear.Text.Trim, Val(dgv.Rows(i).Cells("colwsp").Value), dgv.Rows(i).Cells("colSubcategory").Value, dgv.Rows(i).Cells("colexpdate").Value, Val(dgv.Rows(i).Cells("colRate").Value), dgv.Rows(i).Cells("colitemcode").Value, dgv.Rows(i).Cells("collanding").Value, dgv.Rows(i).Cells("colmrp").Value, dgv.Rows(i).Cells("colbcess").Value, con1, trans)

                        End If

                    Next

                End If
                ' Writes the edited header: totals, taxes, cess, GST split, round-off, mode, bank
                ' details and state. modpaid is always passed as 0.
                If prid > 0 Then
                    pmas = pur.modifypurchasemasterduplicate(txtsearchpno.Text, txtInvoiceNo.Text.Trim, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim, txtPlace.Text.Trim, modtype, txtcno.Text.Trim, Val(txtcamt.Text.Trim), Val(txtnetvalue.Text.Trim), Val(txttax.Text.Trim), Val(txtcess.Text.Trim), Val(txtTAmt.Text.Trim), Val(txtPAmt.Text.Trim), Val(txtBAmt.Text.Trim), Val(txtoldbalance.Text.Trim), dtpcdate.Value.ToShortDateString, txtRemarks.Text.Trim, bankorcashtocheked, cbobank.Text.Trim.ToUpper, Val(txtfright.Text.Trim), Val(txtdis.Text.Trim), cbobranch.Text.Trim, cboaccno.Text.Trim, txttin.Text.Trim, txtcust.Text.Trim.ToUpper, Val(txtroundoff.Text.Trim), Val(txtEcess.Text), Val(txtECessPer.Text), Val(txtHcess.Text), Val(txtHcessPer.Text), Val(txtcgstt.Text), Val(txtsgstt.Text), modpaid, txtgst.Text.Trim.ToUpper, cmbstate.Text.Trim.ToUpper, txtst_code.Text.Trim.ToUpper, cmbadv.Text, co_or_tr, con1, trans)
                End If

                Dim banku As Integer
                ' The bank row is keyed by "Pu" plus the number. The flag passed to it (banko1 or
                ' no1) is 1 for the bank-paid modes rb3 and rb6, and 0 otherwise. In both outer
                ' branches, an existing bank row is modified and a missing one is inserted with
                ' the "-Purchase" narration and the "Debit" type.
                If pmas > 0 Then
                    Dim duplicattocheck As String
                    duplicattocheck = duplication_dup_in_bank("Pu" + Me.txtsearchpno.Text.Trim.ToUpper, 1)
                    Dim no1 As Integer
                    If duplicattocheck = "exist" Then
                        Dim banko1 As Integer
                        If rb3.Checked = True Then
                            banko1 = 1
                        ElseIf rb6.Checked = True Then
                            banko1 = 1
                        Else
                            banko1 = 0
                        End If
                        Dim st As String
                        st = duplication_dup_in_bank_status("Pu" + Me.txtsearchpno.Text.Trim.ToUpper)
                        If st = "exist" Then
                            banku = modifybankdetailsusingid_dup("Pu" + Me.txtsearchpno.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper + "-Purchase", Val(txtcamt.Text.Trim), "Debit", txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, bankorcashtocheked, banko1, cbobranch.Text, cboaccno.Text.Trim, txtfyear.Text.Trim)
                        Else

                            banku = insertdetailsordinary_dup1("Pu" + Me.txtsearchpno.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper + "-Purchase", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", banko1, bankorcashtocheked, cbobranch.Text, cboaccno.Text, "Purchase", 0, txtfyear.Text.Trim)
                        End If
                      
                    Else
                        If rb3.Checked = True Then
                            no1 = 1
                        ElseIf rb6.Checked = True Then
                            no1 = 1

                        Else
                            no1 = 0
                        End If
                        Dim st As String
                        st = duplication_dup_in_bank_status("Pu" + Me.txtsearchpno.Text.Trim.ToUpper)
                        If st = "exist" Then
                            banku = modifybankdetailsusingid_dup("Pu" + Me.txtsearchpno.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper + "-Purchase", Val(txtcamt.Text.Trim), "Debit", txtcno.Text.Trim, cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, bankorcashtocheked, no1, cbobranch.Text.Trim, cboaccno.Text.Trim, txtfyear.Text.Trim)
                        Else
                            banku = insertdetailsordinary_dup1("Pu" + Me.txtsearchpno.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtDistributer.Text.Trim.ToUpper + "-Purchase", Val(txtcamt.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpcdate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", no1, bankorcashtocheked, cbobranch.Text, cboaccno.Text, "Purchase", 0, txtfyear.Text.Trim)
                        End If
                    End If


                End If


                ' The creditor ledger entry for the distributor is matched by the exact message
                ' text returned by the duplicate check.
                If banku > 0 Then


                    Dim dupcheck As String
                    dupcheck = pur.checkduplicationsundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)

                    ' When the creditor already exists, its new balance is its purchase balance
                    ' minus its extra payments. For example, 8000 - 1500 gives 6500.
                    If dupcheck = "The name is already entered !,Please enter another one" Then
                        Dim balancePAMT, EXTRPAYAMT, purchange As Double
                        balancePAMT = pur.getbalancepurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)

                        EXTRPAYAMT = pur.getextrapaypurchaseaccountsduplicate(txtDistributer.Text.Trim.ToUpper, "Creditor", con1, trans)
                        purchange = balancePAMT - EXTRPAYAMT

                        sup = pur.modifysundrydetailsduplicate(txtDistributer.Text.Trim.ToUpper, purchange, "Creditor", con1, trans)

                    Else

                        ' A new creditor gets a freshly generated id and this purchase's balance
                        ' amount as its opening figure.
                        sup = pur.insertsundrydetailsduplicate(pur.generete_id_dup_creditor(con1, trans), txtDistributer.Text.Trim.ToUpper, Val(txtBAmt.Text.Trim), "Creditor", con1, trans)

                    End If

                End If
                ' Cheque status decides how the old expense entry is handled. When an old paid
                ' amount or an old bank account is recorded and the cheque status is "False", the
                ' old "Pu" expense entry is deleted. When the cheque field is not "nill" and the
                ' status is "True", the existing expense entry is modified instead.
                If sup > 0 Then
                    Dim statuscheque As String
                    statuscheque = getchequestatus(cbobank.Text.Trim, cbobranch.Text.Trim, cboaccno.Text.Trim, txtcno.Text.Trim)
                    If txtmodpamt.Text.Trim <> 0 And statuscheque = "False" Then

                        i = deleteotherexpreport("Pu" + txtsearchpno.Text.Trim)

                    End If
                    If txtcheque.Text = "nill" And txtmodacno.Text <> "" And statuscheque = "False" Then
                        i = deleteotherexpreport("Pu" + txtsearchpno.Text.Trim)
                    End If
                    If txtcheque.Text.Trim <> "nill" And statuscheque = "True" Then


                        pay = modifyotherexpenseswithidordinary("Pu" + txtsearchpno.Text.Trim, dtppDate.Value.ToShortDateString, txtPAmt.Text.Trim, txtDistributer.Text.Trim.ToUpper + "-Purchase through bank Cash(both)", "Debit", "Purchase", txtoeid.Text.Trim)
                    End If
                    ' Each mode writes a new expense row under the "Pu" key, using an id made from
                    ' "ca" plus a generated number. rb1, rb3 and rb6 record cash plus bank
                    ' amounts. rb5 records only the cash part, and only when the cheque status is
                    ' "False".
                    If rb1.Checked = True Then
                        pay = oe.insertotherexpenseswithidduplicate("Pu" + txtsearchpno.Text.Trim, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper + "-Purchase by cash", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb3.Checked = True Then

                        pay = oe.insertotherexpenseswithidduplicate("Pu" + txtsearchpno.Text.Trim, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper + "-Purchase through bank(Cash)", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If

                    If rb5.Checked = True And statuscheque = "False" Then


                        pay = oe.insertotherexpenseswithidduplicate("Pu" + txtsearchpno.Text.Trim, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim), txtDistributer.Text.Trim.ToUpper + "-Purchase through bank Cash(both) ", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    If rb6.Checked = True Then


                        pay = oe.insertotherexpenseswithidduplicate("Pu" + txtsearchpno.Text.Trim, dtppDate.Value.ToShortDateString, Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim), txtDistributer.Text.Trim.ToUpper + "-Purchase by cash(both)", "Debit", "Purchase", 0, "ca" + generate_otherexp_Id, txtfyear.Text.Trim, trans, con1)
                    End If
                    ' When the purchase had an earlier cash amount, the cash status is adjusted by
                    ' that amount and the old cash transaction found by getcashid is deleted.
                    If txtmodpamt.Text.Trim <> 0 Then
                        updatecashstatus_formodify(fetch_company(), txtmodpamt.Text.Trim)
                        deletecashtrans(getcashid(Me.txtsearchpno.Text.Trim))
                    End If
                  
                    ' When the old payment had a bank account but no live cheque, the old bank
                    ' transaction is deleted and that account's balance is adjusted by the old
                    ' amount in txtmodchamt.
                    If txtcheque.Text = "nill" Or (txtcheque.Text = "" And txtmodacno.Text <> "") Then


                        deletetrans("Pu" + txtsearchpno.Text.Trim.ToUpper)
                        modifybalance_formodify(txtmodacno.Text.Trim, txtmodchamt.Text.Trim)
                    End If


                    ' The bank-paid modes then apply the new bank amount to the chosen account and
                    ' add a bank transaction under the "Pu" key.
                    If rb3.Checked = True Or rb6.Checked = True Then
                        i = updatebalance(cbobank.Text, cbobranch.Text, cboaccno.Text, txtcamt.Text.Trim)

                        addTransation(generate_Trasaction_Id(), getBankId(cbobank.Text.Trim.ToUpper, Me.cbobranch.Text.Trim.ToUpper), Me.cbobank.Text.Trim.ToUpper, Me.cbobranch.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, Me.cboaccno.Text, txtcamt.Text, 0, 0, "Pu" + txtsearchpno.Text, txtDistributer.Text.Trim.ToUpper + "-Purchase by cash through bank", txtfyear.Text.Trim)
                    End If

                    ' The cash modes apply the new paid amount to the company's cash status and
                    ' add a cash transaction for it.
                    If rb1.Checked = True Or rb4.Checked = True Then

                        i = updatecashstatusfordelete_formodify(fetch_company(), txtPAmt.Text.Trim)


                        addcashtransaction(generate_cashTrasaction_Id(), dtppDate.Value.ToShortDateString, 0, txtPAmt.Text.Trim, txtsearchpno.Text, txtDistributer.Text.Trim.ToUpper + "-Purchase ", txtfyear.Text.Trim)

                    End If


                    ' The stock status is refreshed for every saved item before the commit.
                    For i = 0 To dgv.Rows.Count - 2
                        p = opsc.updatestockstatuspur(dgv.Rows(i).Cells("colcompany").Value, dgv.Rows(i).Cells("colitem").Value, dgv.Rows(i).Cells("colitemcode").Value, con1, trans)
                    Next

                    ' The commit happens only on this path, after every gated stage has succeeded.
                    ' The form is then cleared and reloaded through its Load handler.
                    trans.Commit()
                    con1.Close()
                    trans.Dispose()
                    MsgBox("Data Modified sucessfully to the database!", MsgBoxStyle.Information, "Data entered")


                    clear()

                    PurchaseEntry_Load(sender, e)
                End If
            Catch ex As Exception
                ' Any exception undoes the whole transaction and shows the exception message.
                trans.Rollback()
                trans.Dispose()
                con1.Close()
                MsgBox("Failed....!!" + ex.Message)
            Finally
                ' After a commit or a rollback, SqlTransaction.Connection returns Nothing. So this
                ' rollback acts only when the chain stopped on a zero count and left the
                ' transaction open.
                If trans.Connection IsNot Nothing Then
                    trans.Rollback()
                    con1.Close()
                End If
            End Try
        End If

    End Sub

  
   
    
End Class

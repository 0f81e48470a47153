' Saves a purchase entry from the form into the database inside one SqlTransaction kept in the
' form-level con1 and trans. btnSubmit_Click opens the connection, begins the transaction, sets
' action and calls savefn. savefn validates the form, then writes the account, item lines,
' expense, cash, customer, creditor and party-supply records through helpers on pur, op, oe and
' pap and through the three insert functions here, which all run their commands on con1 under
' trans. savefn's return value decides the outcome: above zero commits, zero disposes the
' uncommitted transaction, and an exception disposes it and is rethrown.
Imports System.Data.SqlClient
Partial Public Class MangoPurchase
    Inherits System.Windows.Forms.Form

#Region "Class Declarations "

#End Region

    ''' <summary>
    ''' Validates the form, then writes the purchase, its lines, the expense, cash entries,
    ''' customer, creditor balance and party supply through the open transaction. It returns the
    ''' activity-log row count when the account insert returned 1, otherwise 0, and btnSubmit_Click
    ''' commits only when that is above zero.
    ''' </summary>
    Public Function savefn() As Integer
        ' result stays 0 until the last step, so each early return below makes btnSubmit_Click
        ' discard the transaction without committing.
        Dim result As Integer
        Dim insert_purchasemaster As Integer, assetnoLast As Integer, assetno As String, vatdetails As Integer
        Dim iResult As Integer
        Dim bankno As Integer = 0

        Dim totbankamt As Double = 0
        Dim vattempcode As Integer
        Dim suppliertempcode As Integer = 0
        Dim sundrydetailsresult As Integer
        Dim Result7 As Integer
        Dim chkExpresult As Integer

        Dim insert_purchasedetails As Integer
        Dim totbanktempcode As Integer = 0
        Dim vat_id As String = ""
        Dim vname As String
        Dim nidm As String
        Dim result_Expense As Integer
        Dim tr, n As Integer
        Dim result_cashtrans As Integer
        ' The checks run in order (address, then name, then items) and stop at the first failure.
        ' The item loop below skips the last grid row, so a row count of 1 means no item rows were
        ' entered.
        If PartyAddress.Text = "" Then
            MessageBox.Show("Please enter Party Address")
            Return result
        ElseIf Party.Text = "" Then
            MessageBox.Show("Please enter Party Name")
            Return result
        ElseIf dgv.RowCount <= 1 Then
            MessageBox.Show("Please enter item details")
            Return result
        End If


        Dim PartyAccAlready, customerAlready As String
        Dim previousbalance As Double
        Dim partybalance, partyExtrapaidBalance As Double
        Call checknullSplitPanel()
        ' The comparison is an exact match on this message text. A known creditor gets a previous
        ' balance of 0. Otherwise the old balance typed in the form is used, and Val turns empty
        ' or non-numeric text into 0.
        PartyAccAlready = pur.checkduplicationsundrydetailsduplicate(Party.Text.Trim.ToUpper, "Creditor", con1, trans)
        If PartyAccAlready = "The name is already entered !,Please enter another one" Then
            previousbalance = 0
        Else
            previousbalance = Val((txtOldBal.Text))

        End If
        ' Both branches below overwrite this value. The account amount adds the expense when
        ' chkExpChecker is checked and subtracts it when unchecked. For example, with net 1000,
        ' expense 50, discount 20 and previous balance 0, the checked amount is 1030 and the
        ' unchecked amount is 930.
        chkExpresult = 1
        'insertpurchaseaccount method is the combined one for Y and N condition
        If chkExpChecker.Checked = True Then
            'Insert into account masters(purchases a/c- Yes condn)
            chkExpresult = pur.insertpurchaseaccount1duplicate("Pu" & lblPurchaseno.Text, dtp.Value.ToShortDateString, Party.Text.Trim.ToUpper, op.getdealercode(Party.Text.Trim), Val(txtNetamt.Text) + Val(txtExpense.Text) + Val(previousbalance) - Val(txtDis.Text), Val(txtCashpaid.Text), Val(txtTotalBal.Text), PartyAddress.Text, 0, lblPurchaseno.Text.Trim, Val(txtNetamt.Text.Trim), 0, 0, "", 0, 0, Val(txtExpense.Text.Trim), Val(txtDis.Text.Trim), FINA, lblVendorType.Text, txtremarks.Text.ToUpper, "Bill", con1, trans)
        Else
            'Insert into account masters(purchases a/c- No condn)
            chkExpresult = pur.insertpurchaseaccount1duplicate("Pu" & lblPurchaseno.Text, dtp.Value.ToShortDateString, Party.Text.Trim.ToUpper, op.getdealercode(Party.Text.Trim), Val(txtNetamt.Text) + Val(previousbalance) - Val(txtExpense.Text) - Val(txtDis.Text), Val(txtCashpaid.Text), Val(txtTotalBal.Text), PartyAddress.Text, 0, lblPurchaseno.Text.Trim, Val(txtNetamt.Text.Trim), 0, 0, "", 0, 0, Val(txtExpense.Text.Trim), Val(txtDis.Text.Trim), FINA, lblVendorType.Text, txtremarks.Text.ToUpper, "Bill", con1, trans)
        End If
        'Insert into itempurchasedetails
        If chkExpresult = 1 Then
            ' The bound Rows.Count - 2 leaves out the grid's last row. Rate, Qty and Total go
            ' through Val. Description and Grade call ToString on the cell value, so an empty
            ' (Nothing) cell throws, and btnSubmit_Click then disposes and rethrows.
            ' insert_purchasedetails keeps only the last row's count.
            For i As Integer = 0 To dgv.Rows.Count - 2
                insert_purchasedetails = insertpurchasedetailsduplicate(lblPurchaseno.Text, Me.dgv.Rows(i).Cells("Slno").Value, Me.dgv.Rows(i).Cells("Description").Value.ToString.ToUpper, Val(Me.dgv.Rows(i).Cells("Rate").Value), Val(Me.dgv.Rows(i).Cells("Qty").Value), Val(Me.dgv.Rows(i).Cells("Total").Value), Me.dgv.Rows(i).Cells("Grade").Value.ToString())
            Next
            ' Both branches make the same call, so the checkbox does not change the expense row.
            ' The row is written only when the account insert returned 1. The expense id is "ca"
            ' plus a generated id, and this helper takes trans before con1.
            If chkExpChecker.Checked = True Then  'NO ACCOUNT ENTRY IF OBCONCHKED


                result_Expense = oe.insertotherexpenseswithidduplicate("Pu" & lblPurchaseno.Text.Trim.ToUpper, dtp.Value.ToShortDateString, Val(txtCashpaid.Text), Party.Text.Trim.ToUpper & "-Purchase through bank Cash(both) ", "Debit", "Purchase", 0, "ca" & generate_otherexp_Id(), FINA, trans, con1)
            Else
                result_Expense = oe.insertotherexpenseswithidduplicate("Pu" & lblPurchaseno.Text.Trim.ToUpper, dtp.Value.ToShortDateString, Val(txtCashpaid.Text), Party.Text.Trim.ToUpper & "-Purchase through bank Cash(both) ", "Debit", "Purchase", 0, "ca" & generate_otherexp_Id(), FINA, trans, con1)
            End If
        End If

        ' result_cashtrans is set to 1 right here, so the cash balance and cash transaction are
        ' written even when the account insert did not return 1; savefn then returns 0, and they
        ' roll back.
        result_cashtrans = 1
        If result_cashtrans = 1 Then
            ' CDbl, unlike Val, throws on empty or non-numeric cash-paid text. The cash status is
            ' reduced by the amount paid, so a payment of 500 is applied as -500.
            updatecashstatus(fetch_company(), -CDbl(txtCashpaid.Text))

            'InsertTransaction This is Last Updated For Previous Amt And Updated Amt
            addcashtransaction(generate_cashTrasaction_Id(), dtp.Value.ToShortDateString, 0, CDbl(txtCashpaid.Text.Trim), lblPurchaseno.Text.Trim, Party.Text.Trim.ToUpper & "-Purchase", FINA)
        End If
        Dim result_customerRecord As Integer = 0
        ' A customer record is added only when no customer with this name and address matches the
        ' extra " and mode=1 " filter. result_customerRecord does not take part in savefn's return
        ' value.
        If op.DuplicateCustomer(Party.Text.Trim.ToUpper, PartyAddress.Text.Trim.ToUpper, " and mode=1 ") = False Then

            result_customerRecord = op.insertcustomerrecords(lblPurchaseno.Text, Party.Text.ToUpper, PartyAddress.Text.ToUpper, "0", "0", Phone.Text.Trim, "Cust" & AutoGenerate(), "0", "KERALA", "32", 0, "", con1, trans)

        End If
        ' The master row depends on the last item insert having affected rows, and its own count
        ' is not part of the return value.
        If insert_purchasedetails > 0 Then
            ' chkExpChecker.Text passes the checkbox caption, not its checked state, as pmode. The
            ' vendor type goes to the optional MANGOLEASE argument, and today's date goes to
            ' LDATE.
            insert_purchasemaster = insertpurchasemaster_dup(lblPurchaseno.Text, dtp.Value.ToShortDateString, Party.Text.ToUpper.Trim, _
                                                            PartyAddress.Text.ToUpper.Trim, Phone.Text.Trim, _
                                                            txtmt1.Text.Trim.ToUpper, Val(txtMTV1.Text), _
                                                            txtmt2.Text.Trim.ToUpper, Val(txtMTV2.Text), _
                                                            txtmt3.Text.Trim.ToUpper, Val(txtMTV3.Text), _
                                                            txtmt4.Text.Trim.ToUpper, Val(txtMTV4.Text), _
                                                            txtmt5.Text.Trim.ToUpper, Val(txtMTV5.Text), _
                                                            txtmt6.Text.Trim.ToUpper, Val(txtMTV6.Text), _
                                                            txtmt7.Text.Trim.ToUpper, Val(txtMTV7.Text), Val(txtNetamt.Text), _
                                                            Val(txtDis.Text), Val(txtExpense.Text), Val(txtTotal.Text), _
                                                           Val(txtOldBal.Text), Val(txtCashpaid.Text), Val(txtTotalBal.Text), dtp.Value.ToShortDateString, DateTime.Today.ToShortDateString, lblTotalQty.Text, chkExpChecker.Text, txtremarks.Text.Trim.ToUpper, lblVendorType.Text) 'call method for inserting data into purchase master
        End If

        n = 1

        If n = 1 Then
            tr = 1

        End If

        If n = 1 Then
            ' The creditor ledger is touched only when the Lease checkbox is clear.
            If chkLease.Checked = False Then
                'if not a lease customer 
                PartyAccAlready = pur.checkduplicationsundrydetailsduplicate(Party.Text.Trim.ToUpper, "Creditor", con1, trans)
                ' The creditor lookup runs again here, and its result now chooses between updating
                ' the existing creditor and inserting a new one.
                If PartyAccAlready = "The name is already entered !,Please enter another one" Then
                    partybalance = pur.getbalancepurchaseaccountsduplicate(Party.Text.Trim.ToUpper, "Creditor", con1, trans)
                    partyExtrapaidBalance = pur.getextrapaypurchaseaccountsduplicate(Party.Text.Trim.ToUpper, "Creditor", con1, trans)
                    ' The stored balance becomes the balance minus the extra-paid amount, both
                    ' read through trans. For example, 5000 - 1200 = 3800.
                    Dim newpartybalanc1 As Double = partybalance - partyExtrapaidBalance
                    sundrydetailsresult = pur.modifysundrydetailsduplicate(Party.Text.Trim.ToUpper, newpartybalanc1, "Creditor", con1, trans)
                Else
                    'Insert Into Sundry Details'Duplicate
                    nidm = pur.generete_id_dup_creditor(con1, trans)
                    ' A new creditor gets an id from generete_id_dup_creditor and starts with the
                    ' form's total balance.
                    sundrydetailsresult = pur.insertsundrydetailsduplicate(nidm, Party.Text.Trim.ToUpper, Val(txtTotalBal.Text.Trim), "Creditor", con1, trans)

                End If
            End If

        Else
            sundrydetailsresult = 1
        End If

        ' Any vendor type other than "Normal" or "-" records a party supply through pap and locks
        ' the cash-paid field. The two listed types leave the field editable.
        If Not lblVendorType.Text = "Normal" And Not lblVendorType.Text = "-" Then
            txtCashpaid.ReadOnly = True
            pap.name = Party.Text.Trim.ToUpper
            pap.address = PartyAddress.Text.ToUpper.Trim

            pap.SupplyDate = dtp.Value.ToShortDateString
            pap.SupplyValue = Val(txtTotal.Text)
            ' Bal is the old balance minus this supply's total. For example, an old balance of
            ' 2000 and a total of 1500 give 500.
            pap.Bal = Val(txtOldBal.Text) - Val(txtTotal.Text)
            pap.SupplyId = lblPurchaseno.Text
            pap.pid = lblPartyId.Text
            ' "Lease" marks pap as a lease and labels the advance "Lease". Every other non-normal
            ' type is labelled "Party Advance". An advance is recorded only when cash paid is
            ' above zero, and the raw text is passed.
            If lblVendorType.Text = "Lease" Then
                pap.LeaseOrNot = True
                If Val(txtCashpaid.Text) > 0 Then
                    pur.makePartyAdvance(lblPurchaseno.Text, Party.Text.ToUpper.Trim, PartyAddress.Text.Trim.ToUpper, txtremarks.Text.ToUpper.Trim, Phone.Text.Trim, txtCashpaid.Text, dtp.Value.ToShortDateString, "Lease", con1, trans)
                End If

            Else
                pap.LeaseOrNot = False
                If Val(txtCashpaid.Text) > 0 Then
                    pur.makePartyAdvance(lblPurchaseno.Text, Party.Text.ToUpper.Trim, PartyAddress.Text.Trim.ToUpper, txtremarks.Text.ToUpper.Trim, Phone.Text.Trim, txtCashpaid.Text, dtp.Value.ToShortDateString, "Party Advance", con1, trans)
                End If
            End If

            ' This call comes after every pap property above has been set, and it runs in the same
            ' transaction.
            pap.MakePartyProductSelling("Save", con1, trans)
        Else
            txtCashpaid.ReadOnly = False
        End If

        iResult = insertactivitydetailsWithTrans(Now.Date, Now.TimeOfDay.ToString, username, "Purchase done from :" & Party.Text.ToUpper & " NetAmt:" & Math.Round(Convert.ToDouble(txtNetamt.Text), 2) & " in " & lblTotalQty.Text, "Purchase Entry", lblPurchaseno.Text, txtTotal.Text, action & " : Cash Paid  is " & txtCashpaid.Text)


        ' iResult is the activity insert's row count. It reaches btnSubmit_Click only when the
        ' account insert returned 1, so any other account result discards every write in the
        ' transaction, including the item rows.
        result = If(chkExpresult = 1, iResult, 0) 'result=1 provided the record has been inserted successfully
        Return result
    End Function

    ''' <summary>
    ''' Adds one activity_details row through con1 and trans, so it commits or rolls back with the
    ''' purchase, and it returns the ExecuteNonQuery count.
    ''' </summary>
    Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        Dim com As SqlCommand
        Dim result As Integer = 0
        Dim query As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        com = New SqlCommand(query, con1, trans)
        com.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        com.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = Now
        com.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        com.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        com.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        com.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        com.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        com.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
        result = com.ExecuteNonQuery()
        Return result
    End Function

    ''' <summary>
    ''' The handler owns the transaction's lifetime: it begins the transaction, lets savefn write
    ''' through it, and then commits or disposes it. savefn itself never commits.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' The connection is opened only when it is Closed. In any other state the existing
        ' connection is used as it is.
        If Con1.State = ConnectionState.Closed Then
            Con1.Open()
        End If
        trans = con1.BeginTransaction
        ' action is set before savefn runs because savefn writes it into the activity log.
        action = "Purchase Entry - Save"
        Dim iReturn As Integer = 0
        Try
            iReturn = savefn()
        Catch
            ' Disposing an uncommitted SqlTransaction rolls it back. Throw with no operand
            ' rethrows the original exception after the connection is closed.
            trans.Dispose()
            con1.Close()
            Throw
        End Try
        ' Only a positive return commits. After commit, Submit is disabled, and pno, which is not
        ' declared in this method, receives the saved purchase number.
        If iReturn > 0 Then
            trans.Commit()
            con1.Close()
            btnSubmit.Enabled = False
            btnprint.Focus()
            Search.Clear()
            pno = lblPurchaseno.Text
            MsgBox("Data entered sucessfully to the database!", MsgBoxStyle.Information, "Data entered")
        Else
            ' A zero return rolls back by disposal. No message is shown here, so validation
            ' failures rely on savefn's message boxes and a failed account insert shows none.
            trans.Dispose()
            con1.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes one item row linked to the master by PNO. up arrives as text but is bound to a Money
    ''' parameter, so it must convert to a number when the command runs.
    ''' </summary>
    Function insertpurchasedetailsduplicate(ByVal PurchaseNo As String, ByVal ItemSlno As Integer, ByVal item As String, ByVal up As String, ByVal Quantity As Double, ByVal total As Double, ByVal GRADE As String) As Integer
        Dim com As SqlCommand
        Dim result As Integer
        Dim query As String = "INSERT INTO MANGO_PURCHASEDETAILS   (SLNO, PARTICULARS, GRADE, QTY, RATE, AMT, PNO)VALUES        (@SLNO, @PARTICULARS, @GRADE, @QTY, @RATE, @AMT, @PNO)"
        com = New SqlCommand(query, Con1, trans)
        com.Parameters.Add("@PNO", SqlDbType.VarChar, 100).Value = PurchaseNo
        com.Parameters.Add("@SLNO", SqlDbType.BigInt, 100).Value = ItemSlno
        com.Parameters.Add("@PARTICULARS", SqlDbType.VarChar, 1000).Value = item
        com.Parameters.Add("@GRADE", SqlDbType.VarChar, 1000).Value = GRADE
        com.Parameters.Add("@RATE", SqlDbType.Money, 8).Value = up
        com.Parameters.Add("@QTY", SqlDbType.Float, 100).Value = Quantity
        com.Parameters.Add("@AMT", SqlDbType.Money, 100).Value = total
        result = com.ExecuteNonQuery()
        Return result
    End Function


    Function insertpurchasemaster_dup(ByVal pno As String, ByVal DOP As Date, ByVal PARTY As String, ByVal Place As String, ByVal PHONE As String, ByVal MT1 As String, ByVal MT1V As Double, ByVal MT2 As String, ByVal MT2V As Double, ByVal MT3 As String, ByVal MT3V As Double, ByVal MT4 As String, ByVal MT4V As Double, ByVal MT5 As String, ByVal MT5V As Double, ByVal MT6 As String, ByVal MT6V As Double, ByVal MT7 As String, ByVal MT7V As Double, ByVal NETVAL As String, ByVal DIS As Double, ByVal EXP As Double, ByVal TOTAL As Double, ByVal OLDBAL As Double, ByVal CASHPAID As Double, ByVal TOTBAL As Double, ByVal PDATE As Date, ByVal LDATE As Date, ByVal totqty As Double, ByVal pmode As String, ByVal remarks As String, Optional ByVal MANGOLEASE As String = "NO") As Integer
        Dim com As SqlCommand
        Dim result As Integer = 0

        Dim query As String = "INSERT INTO PURCHASEMASTERMANGO (pno, PARTY, PARTYADDRESS, PHONE, MT1, MT1V, MT2, MT2V, MT3, MT3V, MT4, MT4V, MT5, MT5V, MT6, MT6V, MT7, MT7V, NETVAL, DIS, EXP, TOTAL, OLDBAL, CASHPAID, TOTBAL, PDATE, LDATE,totqty,pmode,remarks,MANGOLEASE)VALUES   (@PNO, @PARTY, @PARTYADDRESS, @PHONE, @MT1, @MT1V, @MT2, @MT2V, @MT3, @MT3V, @MT4, @MT4V, @MT5, @MT5V, @MT6, @MT6V, @MT7, @MT7V, @NETVAL, @DIS, @EXP, @TOTAL, @OLDBAL, @CASHPAID, @TOTBAL, @PDATE, @LDATE,@totqty,@pmode,@remarks,@MANGOLEASE)"
        com = New SqlCommand(query, Con1, trans)
        com.Parameters.Add("@PNO", SqlDbType.VarChar, 100).Value = pno
        com.Parameters.Add("@PARTY", SqlDbType.VarChar, 400).Value = PARTY
        com.Parameters.Add("@PDATE", SqlDbType.DateTime, 100).Value = DOP
        com.Parameters.Add("@PHONE", SqlDbType.VarChar, 100).Value = PHONE
        com.Parameters.Add("@PARTYADDRESS", SqlDbType.VarChar, 3000).Value = Place
        com.Parameters.Add("@MT1", SqlDbType.VarChar, 500).Value = MT1
        com.Parameters.Add("@MT1V", SqlDbType.Money, 100).Value = MT1V
        com.Parameters.Add("@MT2", SqlDbType.VarChar, 500).Value = MT2
        com.Parameters.Add("@MT2V", SqlDbType.Money, 100).Value = MT2V
        com.Parameters.Add("@MT3", SqlDbType.VarChar, 500).Value = MT3
        com.Parameters.Add("@MT3V", SqlDbType.Money, 100).Value = MT3V
        com.Parameters.Add("@MT4", SqlDbType.VarChar, 500).Value = MT4
        com.Parameters.Add("@MT4V", SqlDbType.Money, 100).Value = MT4V
        com.Parameters.Add("@MT5", SqlDbType.VarChar, 500).Value = MT5
        com.Parameters.Add("@MT5V", SqlDbType.Money, 100).Value = MT5V
        com.Parameters.Add("@MT6", SqlDbType.VarChar, 500).Value = MT6
        com.Parameters.Add("@MT6V", SqlDbType.Money, 100).Value = MT6V
        com.Parameters.Add("@MT7", SqlDbType.VarChar, 500).Value = MT7
        com.Parameters.Add("@MT7V", SqlDbType.Money, 100).Value = MT7V
        com.Parameters.Add("@NETVAL", SqlDbType.Money, 100).Value = NETVAL
        com.Parameters.Add("@DIS", SqlDbType.Money, 100).Value = DIS
        com.Parameters.Add("@EXP", SqlDbType.Money, 100).Value = EXP
        com.Parameters.Add("@TOTAL", SqlDbType.Money, 100).Value = TOTAL
        com.Parameters.Add("@OLDBAL", SqlDbType.Money, 100).Value = OLDBAL
        com.Parameters.Add("@CASHPAID", SqlDbType.Money, 100).Value = CASHPAID
        com.Parameters.Add("@TOTBAL", SqlDbType.Money, 100).Value = TOTBAL
        com.Parameters.Add("@LDATE", SqlDbType.DateTime, 100).Value = LDATE
        com.Parameters.Add("@totqty", SqlDbType.Float, 110).Value = totqty
        com.Parameters.Add("@pmode", SqlDbType.NVarChar, 110).Value = pmode
        com.Parameters.Add("@remarks", SqlDbType.VarChar, 1500).Value = remarks
        com.Parameters.Add("@MANGOLEASE", SqlDbType.VarChar, 50).Value = MANGOLEASE
        ' The row count returned here goes to insert_purchasemaster in savefn, which does not use
        ' it in its result.
        result = com.ExecuteNonQuery()
        Return result
    End Function

End Class

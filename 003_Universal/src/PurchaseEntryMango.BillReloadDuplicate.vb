' Reloads a saved purchase into the entry form so it can be modified. It reads one header row from
' purchasemaster by purchase number and financial year, and fills the form fields, payment-mode
' radio buttons and bank or cash balances from it. It then loads that purchase's status-0 detail
' lines into the grid. The decimal count (decNo and FormatStr) and the extra amount (rtype) come
' from the header, and the grid loop depends on them, so the header must be read first. A header
' that is missing, has a non-zero status or is flagged as returned shows a message, clears the
' invoice number and stops before the grid is loaded.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends in modify mode: the grid is cleared first and refilled only after the header passes
    ''' every check, so an early exit leaves the grid empty.
    ''' </summary>
    Sub reloadduplicate()


        ' Holds the header's extra column, default 0; it is later subtracted from each line's
        ' selling and wholesale prices.
        Dim rtype As Double
        dgv.Rows.Clear()

        Dim dupcom, dupcom1 As SqlCommand
        Dim dupinvrd As SqlDataReader
        Dim n As Integer
        Dim state As Object = 1
        ' The header query runs on con.dupcon without opening it here, so the caller must leave
        ' that connection open; only the detail query below reopens it. Columns 4, 7 and 16 all
        ' select actualamt, so the ordinal reads below depend on this exact column order.
        dupcom = New SqlCommand("select dop,invoiceno,dealer,place, actualamt, Cess, taxamt,actualamt,status,paidamt,balamt,oldbalance,mode,cno,camt,chdate,actualamt,remarks,netvalue,bankname,checkstate,branch,accno,fright,discount,tin,clientname,purchaseno,RoundOff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,return_status,extra,refno,cgst,sgst,cu_gst, cu_state, cu_st_code,adv from purchasemaster where purchaseno=@purchaseno and fina_year=@fina_year", con.dupcon)
        ' The purchase number is trimmed and upper-cased for the header lookup, while the detail
        ' lookup below passes the search text unchanged.
        dupcom.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text.Trim.ToUpper
        dupcom.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        dupinvrd = dupcom.ExecuteReader

        If dupinvrd.HasRows = True Then
            While dupinvrd.Read = True
                ' Ordinal 8 is status; only 0 lets the form be filled, and any other value goes to
                ' the returned-purchase branch.
                state = dupinvrd(8)
                ' A null decno falls back to 2 decimals; decNo then sets the rounding of every
                ' amount shown on the form and in the grid.
                decNo = IIf(IsDBNull(dupinvrd(29)) = True, 2, dupinvrd(29))
                cmbDecimals.Text = decNo
                txtOrderNo.Text = IIf(IsDBNull(dupinvrd(30)) = True, "", dupinvrd(30))
                txtOrderNo.Enabled = False


                txtECessPer.Text = IIf(IsDBNull(dupinvrd(33)) = True, "", dupinvrd(33))
                txtHcessPer.Text = IIf(IsDBNull(dupinvrd(34)) = True, "", dupinvrd(34))
                txtEcess.Text = IIf(IsDBNull(dupinvrd(31)) = True, "", dupinvrd(31))
                txtHcess.Text = IIf(IsDBNull(dupinvrd(32)) = True, "", dupinvrd(32))

                rtype = 0.0
                If IsDBNull(dupinvrd(36)) = False Then
                    rtype = dupinvrd(36)
                End If
                If IsDBNull(dupinvrd(37)) = False Then
                    lblRefNo.Text = dupinvrd(37)
                Else
                    lblRefNo.Text = ""
                End If


                txtcgstt.Text = IIf(IsDBNull(dupinvrd(38)) = True, 0, dupinvrd(38))
                txtsgstt.Text = IIf(IsDBNull(dupinvrd(39)) = True, 0, dupinvrd(39))
                txtgst.Text = IIf(IsDBNull(dupinvrd(40)) = True, "", dupinvrd(40))
                cmbstate.Text = IIf(IsDBNull(dupinvrd(41)) = True, "", dupinvrd(41))

                txtst_code.Text = IIf(IsDBNull(dupinvrd(42)) = True, "", dupinvrd(42))
                cmbadv.Text = IIf(IsDBNull(dupinvrd(43)) = True, "", dupinvrd(43))

                ' FormatStr is set only for 1 to 4 decimals; any other decNo keeps whatever
                ' FormatStr held before.
                If decNo = 1 Then
                    FormatStr = "0.0"
                ElseIf decNo = 2 Then
                    FormatStr = "0.00"
                ElseIf decNo = 3 Then
                    FormatStr = "0.000"
                ElseIf decNo = 4 Then
                    FormatStr = "0.0000"
                End If
                If state = 0 Then


                    Dim rtype1 As Boolean
                    ' return_status is read only for status-0 rows; a null counts as not returned.
                    rtype1 = IIf(IsDBNull(dupinvrd(35)) = True, False, dupinvrd(35))

                    If rtype1 = True Then
                        MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                        txtInvoiceNo.Clear()

                        Exit Sub
                    End If

                    ' The mode text picks the payment radio button; for "Both", checkstate
                    ' (ordinal 20) compared as the string "True" chooses between rb5 and rb6.
                    If dupinvrd(12) = "Cash" Then
                        rb1.Checked = True
                    ElseIf dupinvrd(12) = "Checque thru bank" Then
                        rb2.Checked = True
                    ElseIf dupinvrd(12) = "Cash thru bank" Then
                        rb3.Checked = True
                    ElseIf dupinvrd(12) = "Both" Then
                        rb4.Checked = True
                        If dupinvrd(20) = "True" Then
                            rb5.Checked = True
                        Else
                            rb6.Checked = True

                        End If
                    End If

                    txtDistributer.Text = dupinvrd(2)
                    txtDistributer.Enabled = False
                    txtInvoiceNo.Text = dupinvrd(1)
                    dtppDate.Value = dupinvrd(0)
                    txtPlace.Text = dupinvrd(3)


                    ' Each amount is rounded to decNo places, so with decNo 2 a stored 1234.5678
                    ' shows as 1234.57.
                    txtnetvalue.Text = Math.Round(dupinvrd(18), decNo)
                    txtcess.Text = Math.Round(dupinvrd(5), decNo)
                    txttax.Text = Math.Round(dupinvrd(6), decNo)
                    txtTAmt.Text = Math.Round(dupinvrd(7), decNo)
                    txtPAmt.Text = Math.Round(dupinvrd(9), decNo)
                    txtBAmt.Text = Math.Round(dupinvrd(10), decNo)
                    cbobranch.Text = dupinvrd(21)
                    cboaccno.Text = dupinvrd(22)



                    txtdis.Text = Math.Round(dupinvrd(24), decNo)
                    txttin.Text = dupinvrd(25)

                    txtfright.Text = Math.Round(dupinvrd(23), decNo)

                    txtoldbalance.Text = Math.Round(dupinvrd(11), decNo)

                    txtcno.Text = dupinvrd(13)
                    txtcamt.Text = Math.Round(dupinvrd(14), decNo)
                    txtmodchamt.Text = Math.Round(dupinvrd(14), decNo)
                    txtmodacno.Text = dupinvrd(22)
                    dtpcdate.Value = dupinvrd(15)

                    ' Ordinal 16 is actualamt again, so this gives txtTAmt the same value as the
                    ' earlier assignment; balance and paid amount are likewise set twice from the
                    ' same ordinals.
                    txtTAmt.Text = Math.Round(dupinvrd(16), decNo)
                    txtBAmt.Text = Math.Round(dupinvrd(10), decNo)

                    txtPAmt.Text = Math.Round(dupinvrd(9), decNo)

                    txtmodpamt.Text = Math.Round(dupinvrd(9), decNo)
                    lblPNo.Text = dupinvrd(27)


                    ' A null customer or remark is shown as the literal "nill" rather than left
                    ' blank.
                    If dupinvrd(26) Is DBNull.Value Then
                        txtcust.Text = "nill"
                    Else
                        txtcust.Text = dupinvrd(26)
                    End If

                    If dupinvrd(17) Is DBNull.Value Then
                        txtRemarks.Text = "nill"
                    Else
                        txtRemarks.Text = dupinvrd(17)
                    End If


                    If dupinvrd(28) Is DBNull.Value Then
                        txtroundoff.Text = 0
                    Else
                        txtroundoff.Text = Math.Round(dupinvrd(28), decNo)
                    End If




                    txtnetvalue.Text = Math.Round(dupinvrd(18), decNo)


                    ' With no bank name, the bank, branch and account boxes all show "nill", and
                    ' that text is what the balance lookup below receives.
                    If dupinvrd(19) Is DBNull.Value Then
                        cbobank.Text = "nill"
                        cbobranch.Text = "nill"
                        cboaccno.Text = "nill"

                    Else
                        cbobank.Text = dupinvrd(19)
                        cbobranch.Text = dupinvrd(21)
                        txtcheque.Text = dupinvrd(13)
                    End If


                    ' Bank-only modes show just the bank balance, "Both" shows bank and cash, and
                    ' any other mode shows only cash in hand.
                    If rb2.Checked = True Or rb3.Checked = True Then
                        Dim dt As New DataTable
                        Dim dt1 As New DataTable

                        dt = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)

                        Try
                            ' An empty result from getbal_dupe makes Rows(0) throw
                            ' IndexOutOfRangeException, which is caught so the bank balance shows
                            ' 0.
                            txtcbal.Text = dt.Rows(0)(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                    ElseIf rb4.Checked = True Then

                        Dim dt As New DataTable
                        Dim dt1 As New DataTable

                        dt = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            txtcbal.Text = dt.Rows(0)(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try


                        dt1 = getcashinhand(com.fetch_company)

                        ' The purchase's paid amount is added back to cash in hand: with cash in
                        ' hand 1000 and paid 250 the box shows 1250, and with paid 0 it shows
                        ' 1000.
                        If dupinvrd(9) = 0 Then
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo) + Math.Round(dupinvrd(9), decNo)
                        End If
                    Else

                        ' This branch covers cash mode and the case where no mode text matched. It
                        ' reads Rows(0) without a guard, so getcashinhand must return at least one
                        ' row.
                        Dim dt1 As New DataTable

                        dt1 = getcashinhand(com.fetch_company)

                        If dupinvrd(9) = 0 Then
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo) + Math.Round(dupinvrd(9), decNo)
                        End If
                    End If
                Else
                    ' Reached for any non-zero status. The message and early exit match those of
                    ' the returned-flag case above.
                    MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                    txtInvoiceNo.Clear()

                    Exit Sub
                End If
            End While
        Else
            ' No header row for this number and year: the grid stays cleared and the method stops.
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            txtInvoiceNo.Clear()

            Exit Sub
        End If

        ' The header reader must be closed before the detail reader runs on the same connection.
        dupinvrd.Close()
        con.dupcon.Close()
        Dim dupinvrd2 As SqlDataReader

        ' Only detail lines with status 0 are loaded, in itemslno order; this filter does not
        ' include the financial year.
        dupcom1 = New SqlCommand("select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid,landing_cost,cprice from purchasedetails where purchaseno=@purchaseno and status=0 order by itemslno", con.dupcon)
        dupcom1.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text
        ' The connection was closed just above, so it is reopened here before the detail reader
        ' executes.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dupinvrd2 = dupcom1.ExecuteReader
        While dupinvrd2.Read = True
            ' NewRowIndex is read before Rows.Add, so n is the index of the row being added, and
            ' cell 1 numbers rows from 1 (n 0 gives 1).
            n = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(n).Cells(1).Value = n + 1
            dgv.Rows(n).Cells(2).Value = dupinvrd2(1)
            dgv.Rows(n).Cells(3).Value = dupinvrd2(2)
            dgv.Rows(n).Cells(4).Value = dupinvrd2(3)
            dgv.Rows(n).Cells(6).Value = Math.Round(dupinvrd2(4), decNo)
            dgv.Rows(n).Cells(7).Value = Math.Round(dupinvrd2(5), decNo)
            dgv.Rows(n).Cells(8).Value = Math.Round(dupinvrd2(6), decNo)
            dgv.Rows(n).Cells(9).Value = dupinvrd2(7)
            dgv.Rows(n).Cells(10).Value = dupinvrd2(8)
            dgv.Rows(n).Cells(11).Value = dupinvrd2(9)
            dgv.Rows(n).Cells(13).Value = dupinvrd2(10)
            dgv.Rows(n).Cells("coldisper").Value = Math.Round(dupinvrd2(16), decNo)
            dgv.Rows(n).Cells("coldisamt").Value = Math.Round(dupinvrd2(17), decNo)
            dgv.Rows(n).Cells("colexpdate").Value = dupinvrd2(22)

            If dupinvrd2(23) Is DBNull.Value Then
                dgv.Rows(n).Cells("coldutyper").Value = 0
            Else
                dgv.Rows(n).Cells("coldutyper").Value = Math.Round(dupinvrd2(23), decNo)
            End If
            If dupinvrd2(24) Is DBNull.Value Then
                dgv.Rows(n).Cells("coldutytax").Value = 0
            Else
                dgv.Rows(n).Cells("coldutytax").Value = Math.Round(dupinvrd2(24), decNo)
            End If

            If dupinvrd2(25) Is DBNull.Value Then
                dgv.Rows(n).Cells("colnetdutytax").Value = 0
            Else
                dgv.Rows(n).Cells("colnetdutytax").Value = Math.Round(dupinvrd2(25), decNo)
            End If

            If dupinvrd2(11) Is DBNull.Value Then
                dgv.Rows(n).Cells("colfree").Value = 0
            Else
                dgv.Rows(n).Cells("colfree").Value = dupinvrd2(11)
            End If

            If dupinvrd2(13) Is DBNull.Value Then
                dgv.Rows(n).Cells("colsp").Value = 0
            Else
                ' Selling price less the header extra amount: sp 105 with extra 5 shows 100; a
                ' null sp shows 0 and skips the subtraction.
                dgv.Rows(n).Cells("colsp").Value = Math.Round((dupinvrd2(13) - rtype), decNo)
            End If

            If dupinvrd2(12) Is DBNull.Value Then
                dgv.Rows(n).Cells("colbcode").Value = ""
            Else
                dgv.Rows(n).Cells("colbcode").Value = dupinvrd2(12)
            End If

            If dupinvrd2(14) Is DBNull.Value Then
                dgv.Rows(n).Cells("colventor").Value = ""
            Else
                dgv.Rows(n).Cells("colventor").Value = dupinvrd2(14)
            End If


            If dupinvrd2(15) Is DBNull.Value Then
                dgv.Rows(n).Cells("colwsp").Value = 0
            Else
                dgv.Rows(n).Cells("colwsp").Value = Math.Round((dupinvrd2(15) - rtype), decNo)
            End If

            dgv.Rows(n).Cells("colcomm").Value = dupinvrd2(18)
            dgv.Rows(n).Cells("colwcomm").Value = dupinvrd2(19)
            dgv.Rows(n).Cells("colmrp").Value = Math.Round(dupinvrd2(20), decNo)
            dgv.Rows(n).Cells("colSubcategory").Value = dupinvrd2(21)
            ' Uses prate when present, otherwise colup minus the duty tax. IIf evaluates both
            ' branches, so the fallback expression is always computed, even when prate is used.
            dgv.Rows(n).Cells("colRate").Value = Math.Round(IIf(IsDBNull(dupinvrd2(26)) = False, dupinvrd2(26), dgv.Rows(n).Cells("colup").Value - Val(dgv.Rows(n).Cells("coldutytax").Value)), decNo)


            If dupinvrd2(27) Is DBNull.Value Then
                dgv.Rows(n).Cells("colCGST").Value = ""
            Else
                dgv.Rows(n).Cells("colCGST").Value = dupinvrd2(27)
            End If

            If dupinvrd2(28) Is DBNull.Value Then
                dgv.Rows(n).Cells("CGSTamt").Value = ""
            Else
                dgv.Rows(n).Cells("CGSTamt").Value = dupinvrd2(28)
            End If

            If dupinvrd2(29) Is DBNull.Value Then
                dgv.Rows(n).Cells("colSGST").Value = ""
            Else
                dgv.Rows(n).Cells("colSGST").Value = dupinvrd2(29)
            End If

            If dupinvrd2(30) Is DBNull.Value Then
                dgv.Rows(n).Cells("SGSTamt").Value = ""
            Else
                dgv.Rows(n).Cells("SGSTamt").Value = dupinvrd2(30)
            End If

            dgv.Rows(n).Cells("colitemcode").Value = dupinvrd2(31)
            ' landing_cost and cprice are read by column name, not by ordinal like the other
            ' fields.
            If dupinvrd2("landing_cost") Is DBNull.Value Then
                dgv.Rows(n).Cells("collanding").Value = 0
            Else
                dgv.Rows(n).Cells("collanding").Value = dupinvrd2("landing_cost")

            End If


            ' The line total is total minus discount plus tax plus cess, formatted with FormatStr.
            ' For example 1000 − 50 + 95 + 0 with "0.00" gives "1045.00". It reads colcess before
            ' the assignment below writes it, so it uses whatever that cell holds at this point.
            dgv.Rows(n).Cells("coltotal1").Value = Format(((Val(dgv.Rows(n).Cells("coltotal").Value) - (Val(dgv.Rows(n).Cells("coldisamt").Value)) + Val(dgv.Rows(n).Cells("coltaxamt").Value)) + Val(dgv.Rows(n).Cells("colcess").Value)), FormatStr)

            dgv.Rows(n).Cells("colcprice").Value = dupinvrd2("cprice")


            ' The cess written here comes after coltotal1 has already been computed, so it does
            ' not change this row's line total.
            dgv.Rows(n).Cells("colcess").Value = dupinvrd2("cess")
        End While
        dupinvrd2.Close()
        con.dupcon.Close()



        ' Only Modify is left available, so the reloaded purchase can be updated but not saved as
        ' a new one.
        btnmodify.Enabled = True
        btnPurchase.Enabled = False
    End Sub
End Class

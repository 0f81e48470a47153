' Loads a saved purchase bill back into the purchase entry form for modification. reloadduplicate
' reads the bill's header row from purchasemaster for the number in txtsearchpno and the year in
' txtfyear. It fills the header, tax, GST, payment-mode and balance controls, and stops with a
' message when no row matches or the bill is marked returned. It then reads the bill's item lines
' whose status is 0 from purchasedetails into dgv, rounding amounts to the bill's stored decimal
' count. Both queries share con.dupcon, which must be open on entry; the method closes it after
' each reader and ends by switching the form to modify mode.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry_computer
    Inherits Form

    Sub reloadduplicate()
        Dim cmdduplicate As SqlCommand
        Dim cnt As Integer

        Dim cmd1 As SqlCommand
        Dim r As SqlDataReader
        Dim x As SqlDataReader
        Dim rono As Object
        Dim freeqty As Double

        ' Earlier lines are cleared first so rows from a previously shown bill do not mix with
        ' this one.
        dgv.Rows.Clear()
        ' rono starts at 1 and is replaced by each header row's status column; only a status of 0
        ' lets the bill load, and any other value takes the returned-bill path.
        rono = 1
        ' Columns are read by ordinal below, so the select list's order matters; actualamt appears
        ' at ordinals 4, 7 and 16.
        cmdduplicate = New SqlClient.SqlCommand("select dop,invoiceno,dealer,place, actualamt, Cess, taxamt,actualamt,status,paidamt,balamt,oldbalance,mode,cno,camt,chdate,actualamt,remarks,netvalue,bankname,checkstate,branch,accno,fright,discount,tin,clientname,purchaseno,RoundOff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,return_status,extra,refno,cgst,sgst,cu_gst, cu_state, cu_st_code,adv from purchasemaster where purchaseno=@purchaseno and fina_year=@fina_year", con.dupcon)
        ' The search number is trimmed and uppercased before matching.
        cmdduplicate.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text.Trim.ToUpper
        cmdduplicate.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim

        ' No Open call precedes this ExecuteReader, so con.dupcon must already be open; otherwise
        ' ADO.NET throws InvalidOperationException.
        r = cmdduplicate.ExecuteReader
        If r.HasRows Then
            While r.Read
                rono = r(8)
                ' decNo defaults to 2 when the bill has no stored decimal count, and it drives
                ' every Math.Round below and the FormatStr choice.
                decNo = IIf(IsDBNull(r(29)), 2, r(29))
                cmbDecimals.Text = decNo
                txtOrderNo.Text = IIf(IsDBNull(r(30)), "", r(30))
                txtOrderNo.Enabled = False

                txtECessPer.Text = IIf(IsDBNull(r(33)), "", r(33))
                txtHcessPer.Text = IIf(IsDBNull(r(34)), "", r(34))
                txtEcess.Text = IIf(IsDBNull(r(31)), "", r(31))
                txtHcess.Text = IIf(IsDBNull(r(32)), "", r(32))
                ' freeqty is reset for each header row and takes the extra column; it is later
                ' subtracted from each line's selling and wholesale prices.
                freeqty = 0
                If Not IsDBNull(r(36)) Then
                    freeqty = r(36)
                End If

                If Not IsDBNull(r(37)) Then
                    lblRefNo.Text = r(37)
                Else
                    lblRefNo.Text = ""
                End If

                ' The CGST and SGST totals default to 0, while the other GST text fields default
                ' to empty.
                txtcgstt.Text = IIf(IsDBNull(r(38)), 0, r(38))
                txtsgstt.Text = IIf(IsDBNull(r(39)), 0, r(39))
                txtgst.Text = IIf(IsDBNull(r(40)), "", r(40))
                cmbstate.Text = IIf(IsDBNull(r(41)), "", r(41))
                txtst_code.Text = IIf(IsDBNull(r(42)), "", r(42))
                cmbadv.Text = IIf(IsDBNull(r(43)), "", r(43))

                ' For example, decNo 3 gives "0.000"; a value outside 1 to 4 leaves FormatStr as
                ' it was before this call.
                If decNo = 1 Then
                    FormatStr = "0.0"
                ElseIf decNo = 2 Then
                    FormatStr = "0.00"
                ElseIf decNo = 3 Then
                    FormatStr = "0.000"
                ElseIf decNo = 4 Then
                    FormatStr = "0.0000"
                End If

                If rono = 0 Then


                    ' A true return_status jumps to label 1, so a returned bill gets the same
                    ' message and exit as a nonzero status.
                    If IIf(IsDBNull(r(35)), False, r(35)) Then
                        GoTo 1
                    End If

                    ' Mode text must match exactly, spelling included; any other value leaves the
                    ' radio buttons as they were. "Both" also reads checkstate, where the string
                    ' "True" selects rb5 and anything else rb6.
                    If r(12) = "Cash" Then
                        rb1.Checked = True
                    ElseIf r(12) = "Checque thru bank" Then
                        rb2.Checked = True
                    ElseIf r(12) = "Cash thru bank" Then
                        rb3.Checked = True
                    ElseIf r(12) = "Both" Then
                        rb4.Checked = True
                        If r(20) = "True" Then
                            rb5.Checked = True
                        Else
                            rb6.Checked = True
                        End If
                    End If
                    txtDistributer.Text = r(2)
                    txtDistributer.Enabled = False
                    txtInvoiceNo.Text = r(1)
                    dtppDate.Value = r(0)
                    txtPlace.Text = r(3)

                    ' Amounts are rounded to decNo places, e.g. 1234.5678 with decNo 2 shows
                    ' 1234.57.
                    txtnetvalue.Text = Math.Round(r(18), decNo)
                    txtcess.Text = Math.Round(r(5), decNo)
                    txttax.Text = Math.Round(r(6), decNo)
                    txtTAmt.Text = Math.Round(r(7), decNo)
                    txtPAmt.Text = Math.Round(r(9), decNo)
                    txtBAmt.Text = Math.Round(r(10), decNo)

                    cbobranch.Text = r(21)
                    cboaccno.Text = r(22)
                    txtdis.Text = Math.Round(r(24), decNo)
                    txttin.Text = r(25)
                    txtfright.Text = Math.Round(r(23), decNo)
                    txtoldbalance.Text = Math.Round(r(11), decNo)

                    ' txtmodchamt, txtmodacno and txtmodpamt hold copies of the cheque amount,
                    ' account number and paid amount alongside the main fields.
                    txtcno.Text = r(13)
                    txtcamt.Text = Math.Round(r(14), decNo)
                    txtmodchamt.Text = Math.Round(r(14), decNo)
                    txtmodacno.Text = r(22)
                    dtpcdate.Value = r(15)

                    txtTAmt.Text = Math.Round(r(16), decNo)
                    txtBAmt.Text = Math.Round(r(10), decNo)
                    txtPAmt.Text = Math.Round(r(9), decNo)
                    txtmodpamt.Text = Math.Round(r(9), decNo)
                    lblPNo.Text = r(27)

                    ' A null customer or remark is shown as the literal text "nill".
                    If r(26) Is DBNull.Value Then
                        txtcust.Text = "nill"
                    Else
                        txtcust.Text = r(26)
                    End If

                    If r(17) Is DBNull.Value Then
                        txtRemarks.Text = "nill"
                    Else
                        txtRemarks.Text = r(17)
                    End If
                    If r(28) Is DBNull.Value Then
                        txtroundoff.Text = 0
                    Else
                        txtroundoff.Text = Math.Round(r(28), decNo)
                    End If
                    txtnetvalue.Text = Math.Round(r(18), decNo)
                    ' Without a bank name, bank, branch and account all show "nill"; otherwise the
                    ' account keeps the value set from r(22) above and the cheque box takes cno.
                    If r(19) Is DBNull.Value Then
                        cbobank.Text = "nill"
                        cbobranch.Text = "nill"
                        cboaccno.Text = "nill"
                    Else
                        cbobank.Text = r(19)
                        cbobranch.Text = r(21)
                        txtcheque.Text = r(13)

                    End If

                    ' Cheque or cash-through-bank bills show the account balance from getbal_dupe;
                    ' an empty result makes Rows(0) throw IndexOutOfRangeException, which is
                    ' caught to show 0.
                    If rb2.Checked Or rb3.Checked Then

                        Dim dtcbal As New DataTable
                        Dim dtbal As New DataTable

                        dtcbal = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            txtcbal.Text = dtcbal.Rows(0).Item(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try

                    ElseIf rb4.Checked Then
                        Dim dtcbal As New DataTable
                        Dim dtbal As New DataTable

                        dtcbal = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            txtcbal.Text = dtcbal.Rows(0).Item(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                        ' "Both" bills show the bank balance and also the company's cash in hand
                        ' from getcashinhand.
                        dtbal = getcashinhand(com.fetch_company())

                        ' A nonzero paid amount is added onto cash in hand, e.g. 5000 in hand and
                        ' 1200 paid shows 6200; an empty cash table is not caught here.
                        If r(9) = 0 Then
                            txtcashbal.Text = Math.Round(dtbal.Rows(0).Item(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(dtbal.Rows(0).Item(0), decNo) + Math.Round(r(9), decNo)
                        End If
                    Else
                        ' Cash bills, or bills whose mode selected no option, show only cash in
                        ' hand with the same add-back of the paid amount.
                        Dim dt As New DataTable
                        dt = getcashinhand(com.fetch_company())
                        If r(9) = 0 Then
                            txtcashbal.Text = Math.Round(dt.Rows(0).Item(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(dt.Rows(0).Item(0), decNo) + Math.Round(r(9), decNo)
                        End If

                    End If

                Else
1:
                    ' Label 1: the message is shown, the invoice box cleared, and the method
                    ' leaves before any item lines load.
                    MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                    txtInvoiceNo.Clear()
                    Exit Sub

                End If

            End While
            ' The reader is closed before the second command because a SqlConnection allows only
            ' one open reader unless MARS is enabled.
            r.Close()
            con.dupcon.Close()
        Else
            ' With no matching header the grid stays empty from the earlier clear.
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            txtInvoiceNo.Clear()
            Exit Sub
        End If

        ' Only lines with status 0 are loaded, ordered by itemslno; columns are read by ordinal
        ' except landing_cost.
        cmd1 = New SqlCommand("select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,computer_slno,clientid,landing_cost from purchasedetails where purchaseno=@purchaseno and status=0 order by itemslno", con.dupcon)
        cmd1.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text
        ' The connection was closed after the header loop, so this reopens it.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        x = cmd1.ExecuteReader

        While x.Read


            ' NewRowIndex is the placeholder row's index and Rows.Add inserts before it, so the
            ' new row takes that index; this needs the grid to allow user-added rows, since
            ' otherwise NewRowIndex is -1. The serial cell counts from 1, e.g. cnt 2 shows 3.
            cnt = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(cnt).Cells(1).Value = cnt + 1

            dgv.Rows(cnt).Cells(2).Value = x(1)
            dgv.Rows(cnt).Cells(3).Value = x(2)
            dgv.Rows(cnt).Cells(4).Value = x(3)

            ' Unit price, tax percent and tax amount are rounded; cess, total, rack and category
            ' are copied as stored.
            dgv.Rows(cnt).Cells(6).Value = Math.Round(x(4), decNo)
            dgv.Rows(cnt).Cells(7).Value = Math.Round(x(5), decNo)
            dgv.Rows(cnt).Cells(8).Value = Math.Round(x(6), decNo)
            dgv.Rows(cnt).Cells(9).Value = x(7)
            dgv.Rows(cnt).Cells(10).Value = x(8)
            dgv.Rows(cnt).Cells(11).Value = x(9)

            dgv.Rows(cnt).Cells(13).Value = x(10)


            dgv.Rows(cnt).Cells("coldisper").Value = Math.Round(x(16), decNo)
            dgv.Rows(cnt).Cells("coldisamt").Value = Math.Round(x(17), decNo)
            dgv.Rows(cnt).Cells("colexpdate").Value = x(22)

            ' Missing duty values default to 0.
            If x(23) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("coldutyper").Value = 0
            Else
                dgv.Rows(cnt).Cells("coldutyper").Value = Math.Round(x(23), decNo)
            End If

            If x(24) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("coldutytax").Value = 0
            Else
                dgv.Rows(cnt).Cells("coldutytax").Value = Math.Round(x(24), decNo)
            End If
            If x(25) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colnetdutytax").Value = 0
            Else
                dgv.Rows(cnt).Cells("colnetdutytax").Value = Math.Round(x(25), decNo)
            End If

            If x(11) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colfree").Value = 0
            Else
                dgv.Rows(cnt).Cells("colfree").Value = x(11)
            End If

            ' Selling price has the header's freeqty subtracted before rounding, e.g. 120 with
            ' extra 0.5 shows 119.50 at two decimals; a null price becomes 0 without subtraction.
            If x(13) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colsp").Value = 0
            Else
                dgv.Rows(cnt).Cells("colsp").Value = Math.Round(x(13) - freeqty, decNo)
            End If
            If x(12) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colbcode").Value = ""
            Else
                dgv.Rows(cnt).Cells("colbcode").Value = x(12)
            End If
            If x(14) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colventor").Value = ""
            Else
                dgv.Rows(cnt).Cells("colventor").Value = x(14)
            End If

            ' Wholesale price follows the same subtract-then-round rule as selling price.
            If x(15) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colwsp").Value = 0
            Else
                dgv.Rows(cnt).Cells("colwsp").Value = Math.Round(x(15) - freeqty, decNo)
            End If
            dgv.Rows(cnt).Cells("colcomm").Value = x(18)
            dgv.Rows(cnt).Cells("colwcomm").Value = x(19)

            dgv.Rows(cnt).Cells("colmrp").Value = Math.Round(x(20), decNo)
            dgv.Rows(cnt).Cells("colSubcategory").Value = x(21)

            ' colRate uses the stored prate, falling back to colup minus coldutytax, e.g. 110 - 10
            ' = 100; IIf evaluates both arguments, so the fallback is computed even when prate
            ' exists.
            dgv.Rows(cnt).Cells("colRate").Value = Math.Round(IIf(Not IsDBNull(x(26)), x(26), dgv.Rows(cnt).Cells("colup").Value - Val(dgv.Rows(cnt).Cells("coldutytax").Value)), decNo)

            ' Null GST rates and amounts become empty strings, not 0.
            If x(27) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colCGST").Value = ""
            Else
                dgv.Rows(cnt).Cells("colCGST").Value = x(27)
            End If

            If x(28) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("CGSTamt").Value = ""
            Else
                dgv.Rows(cnt).Cells("CGSTamt").Value = x(28)
            End If

            If x(29) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colSGST").Value = ""
            Else
                dgv.Rows(cnt).Cells("colSGST").Value = x(29)
            End If

            If x(30) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("SGSTamt").Value = ""
            Else
                dgv.Rows(cnt).Cells("SGSTamt").Value = x(30)
            End If


            If x(31) Is DBNull.Value Then
                dgv.Rows(cnt).Cells("colcomputer_slno").Value = ""
            Else
                dgv.Rows(cnt).Cells("colcomputer_slno").Value = x(31)
            End If
            dgv.Rows(cnt).Cells("colitemcode").Value = x(32)

            ' landing_cost is the one column read by name rather than ordinal.
            If x("landing_cost") Is DBNull.Value Then
                dgv.Rows(cnt).Cells("collanding").Value = 0
            Else
                dgv.Rows(cnt).Cells("collanding").Value = x("landing_cost")
            End If

            ' The line total is total minus discount plus tax, with Val turning empty cells into
            ' 0, e.g. 1000 - 50 + 95 gives "1045.00" under "0.00".
            dgv.Rows(cnt).Cells("coltotal1").Value = Format(Val(dgv.Rows(cnt).Cells("coltotal").Value) - Val(dgv.Rows(cnt).Cells("coldisamt").Value) + Val(dgv.Rows(cnt).Cells("coltaxamt").Value), FormatStr)

        End While
        x.Close()
        con.dupcon.Close()

        ' The loaded bill can then only be saved through Modify, as Purchase is disabled.
        btnmodify.Enabled = True
        btnPurchase.Enabled = False

    End Sub
End Class

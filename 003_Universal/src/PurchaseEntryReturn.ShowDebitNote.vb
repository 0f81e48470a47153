' Loads a saved debit note (purchase return) into the purchase-return form for viewing or
' modification. ShowEntry first reads the header row for the given note number and financial year.
' If the header's status is 0, it fills the header controls, picks the payment-mode radio button,
' and looks up bank and cash-in-hand balances for that mode. It then takes the prior payment from
' the linked purchase and loads the note's item lines into the grid. A note with any other status,
' or a number that is not found, stops the load after a message box.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order: the header reader fills lblPNo, and the item query later uses that
    ''' purchase number, so the item lines always belong to the header just shown. Several text
    ''' boxes are written twice from the same or equal columns, and the later write is the one left
    ''' on screen.
    ''' </summary>
    Private Sub ShowEntry(ByVal DBNno As String)
        ' Locks the decimal selector and wipes the previous grid and payment before anything is
        ' read, so a failed or rejected lookup leaves an empty grid rather than a mix of two
        ' notes.
        cmbDecimals.Enabled = False
        txtsearchpno.Clear()
        OldPayment = 0
        dgv.Rows.Clear()
        Dim tap As Integer
        Dim status As Object = 1
        Dim bal As New SqlCommand("select dop,invoiceno,dealer,place, actualamt, Cess, taxamt,actualamt,status,paidamt,balamt,oldbalance,mode,cno,camt,chdate,actualamt,remarks,netvalue,bankname,checkstate,branch,accno,fright,discount,tin,clientname,purchaseno,RoundOff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,cu_gst,cu_state,cu_st_code from debitnote_header where dbnno=@dbnno and fina_year=@fina_year ", con.dupcon)
        bal.Parameters.Add("@dbnno", SqlDbType.VarChar, 500).Value = DBNno
        bal.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim bal_read As SqlDataReader = bal.ExecuteReader
        If bal_read.HasRows = True Then
            While bal_read.Read
                status = bal_read.Item(8)
                ' A null decimal setting falls back to 2 places. Every later Math.Round uses this
                ' value, so an amount of 12.3456 with decNo 2 shows as 12.35.
                decNo = IIf(IsDBNull(bal_read(29)), 2, bal_read(29))
                cmbDecimals.Text = decNo
                txtOrderNo.Text = IIf(IsDBNull(bal_read(30)), "", bal_read(30))
                txtOrderNo.Enabled = False
                txtECessPer.Text = IIf(IsDBNull(bal_read(33)), "", bal_read(33))
                txtHcessPer.Text = IIf(IsDBNull(bal_read(34)), "", bal_read(34))
                txtEcess.Text = IIf(IsDBNull(bal_read(31)), "", bal_read(31))
                txtHcess.Text = IIf(IsDBNull(bal_read(32)), "", bal_read(32))
                txtgst.Text = IIf(IsDBNull(bal_read(35)), "", bal_read(35))
                cmbstate.Text = IIf(IsDBNull(bal_read(36)), "", bal_read(36))
                txtst_code.Text = IIf(IsDBNull(bal_read(37)), "", bal_read(37))
                ' Only 1 to 4 places map to a format string. Any other decNo leaves FormatStr as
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
                ' Status 0 is the only state that loads the note. Any other stored status is
                ' reported as already returned, and the method leaves before any items are read.
                If status = 0 Then
                    lblDbNo.Text = DBNno
                    ' The stored mode text must match these literals exactly to select a radio
                    ' button. An unmatched value leaves all four mode buttons as they were.
                    If bal_read(12) = "Cash" Then
                        rb1.Checked = True
                    ElseIf bal_read(12) = "Checque thru bank" Then
                        rb2.Checked = True
                    ElseIf bal_read(12) = "Cash thru bank" Then
                        rb3.Checked = True
                    ElseIf bal_read(12) = "Both" Then
                        rb4.Checked = True
                        ' For the "Both" mode, the checkstate column chooses between rb5 and rb6.
                        ' Only the exact text "True" selects rb5.
                        If bal_read(20) = "True" Then
                            rb5.Checked = True
                        Else
                            rb6.Checked = True
                        End If
                    End If
                    txtDistributer.Text = bal_read(2)
                    txtDistributer.Enabled = False
                    txtInvoiceNo.Text = bal_read(1)
                    dtppDate.Value = bal_read(0)
                    txtPlace.Text = bal_read(3)
                    txtnetvalue.Text = Math.Round(bal_read(18), decNo)
                    txtcess.Text = Math.Round(bal_read(5), decNo)
                    txttax.Text = Math.Round(bal_read(6), decNo)
                    txtTAmt.Text = Math.Round(bal_read(7), decNo)
                    txtPAmt.Text = Math.Round(bal_read(9), decNo)
                    OldPayment = Val(txtPAmt.Text + txtcamt.Text)
                    txtBAmt.Text = Math.Round(bal_read(10), decNo)
                    cbobranch.Text = bal_read(21)
                    cboaccno.Text = bal_read(22)
                    txtdis.Text = Math.Round(bal_read(24), decNo)
                    txttin.Text = bal_read(25)
                    txtfright.Text = Math.Round(bal_read(23), decNo)
                    txtoldbalance.Text = Math.Round(bal_read(11), decNo)
                    txtcno.Text = bal_read(13)
                    txtcamt.Text = Math.Round(bal_read(14), decNo)
                    txtmodchamt.Text = Math.Round(bal_read(14), decNo)
                    txtmodacno.Text = bal_read(22)
                    dtpcdate.Value = bal_read(15)
                    txtTAmt.Text = Math.Round(bal_read(16), decNo)
                    txtBAmt.Text = Math.Round(bal_read(10), decNo)
                    txtPAmt.Text = Math.Round(bal_read(9), decNo)
                    txtmodpamt.Text = Math.Round(bal_read(9), decNo)
                    lblPNo.Text = bal_read(27)
                    ' Null customer name and remarks are shown as the literal "nill" rather than
                    ' left blank.
                    If bal_read(26) Is DBNull.Value Then
                        txtcust.Text = "nill"
                    Else
                        txtcust.Text = bal_read(26)
                    End If
                    If bal_read(17) Is DBNull.Value Then
                        txtRemarks.Text = "nill"
                    Else
                        txtRemarks.Text = bal_read(17)
                    End If
                    ' A missing round-off shows as 0, and a present value is rounded to decNo
                    ' places like the other amounts.
                    If bal_read(28) Is DBNull.Value Then
                        txtroundoff.Text = 0
                    Else
                        txtroundoff.Text = Math.Round(bal_read(28), decNo)
                    End If
                    txtnetvalue.Text = Math.Round(bal_read(18), decNo)
                    ' With no bank name, bank, branch and account all become "nill". Those values
                    ' are then what the balance lookups below are given for cheque or bank modes.
                    If bal_read(19) Is DBNull.Value Then
                        cbobank.Text = "nill"
                        cbobranch.Text = "nill"
                        cboaccno.Text = "nill"
                    Else
                        cbobank.Text = bal_read(19)
                        cbobranch.Text = bal_read(21)
                        txtcheque.Text = bal_read(13)
                    End If
                    ' Cheque and bank-transfer modes only need the bank account balance.
                    ' getbal_dupe is called with trimmed, upper-cased bank, branch and account
                    ' text.
                    If rb2.Checked = True Or rb3.Checked = True Then
                        Dim dtable As New DataTable
                        Dim BALDTT As New DataTable
                        dtable = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            ' An empty result table makes Rows(0) throw IndexOutOfRangeException,
                            ' which is caught here and shown as a balance of 0.
                            txtcbal.Text = dtable.Rows(0).Item(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                    ElseIf rb4.Checked = True Then
                        Dim dtable As New DataTable
                        Dim dtable1 As New DataTable
                        dtable = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            txtcbal.Text = dtable.Rows(0).Item(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                        ' The "Both" mode also needs cash in hand for the company returned by
                        ' fetch_company. Unlike the bank lookup, an empty cash table is not caught
                        ' here.
                        dtable1 = getcashinhand(fetch_company())
                        If bal_read(9) = 0 Then
                            txtcashbal.Text = Math.Round(dtable1.Rows(0).Item(0), decNo)
                        Else
                            ' The note's own paid amount is added back to cash in hand so the
                            ' on-screen balance reflects cash before this note was paid. For
                            ' example, cash in hand of 1000 with 250 paid shows 1250.
                            txtcashbal.Text = Math.Round(dtable1.Rows(0).Item(0), decNo) + Math.Round(bal_read(9), decNo)
                        End If
                    Else
                        ' Cash mode, or no mode button selected, shows only cash in hand, with the
                        ' same add-back of the paid amount.
                        Dim cashinhand As New DataTable
                        cashinhand = getcashinhand(fetch_company())
                        If bal_read(9) = 0 Then
                            txtcashbal.Text = Math.Round(cashinhand.Rows(0).Item(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(cashinhand.Rows(0).Item(0), decNo) + Math.Round(bal_read(9), decNo)
                        End If
                    End If
                    ' Replaces OldPayment with the linked purchase's paid amount plus cheque
                    ' amount from purchasemaster. A null column is skipped rather than added, and
                    ' if several rows match, the last one read wins.
                    Dim dupppayment As New SqlCommand("select paidamt,camt from purchasemaster where purchaseno=@pno and fina_year=@fina_year ", dupcon)
                    dupppayment.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPNo.Text.Trim
                    dupppayment.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
                    If dupcon.State = ConnectionState.Closed Then dupcon.Open()
                    Dim dupppayment_read As SqlDataReader = dupppayment.ExecuteReader
                    OldPayment = 0
                    While dupppayment_read.Read
                        If Not IsDBNull(dupppayment_read(0)) Then
                            OldPayment = dupppayment_read(0)
                        End If
                        If Not IsDBNull(dupppayment_read(1)) Then
                            OldPayment = OldPayment + dupppayment_read(1)
                        End If
                    End While
                Else
                    MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                    txtInvoiceNo.Clear()
                    Exit Sub
                End If

            End While
        Else
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            txtInvoiceNo.Clear()
            Exit Sub
        End If
        ' The header reader must be closed before the item query runs on dupcon.
        bal_read.Close()
        dupcon.Close()
        ' Only item lines with status 0 are loaded. The order by itemslno keeps the grid in the
        ' sequence the lines were saved.
        Dim items As New SqlCommand("select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid  from debitnote_details where purchaseno=@pno and status=0 order by itemslno", dupcon)
        items.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = lblPNo.Text.Trim.ToUpper
        If dupcon.State = ConnectionState.Closed Then dupcon.Open()
        Dim itemsread As SqlDataReader = items.ExecuteReader
        While itemsread.Read = True
            ' NewRowIndex is read before Rows.Add, so tap is the index the added row takes. Cell 1
            ' then holds a 1-based serial number, such as 1 for tap 0.
            tap = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(tap).Cells(1).Value = tap + 1
            dgv.Rows(tap).Cells(2).Value = itemsread(1)
            dgv.Rows(tap).Cells(3).Value = itemsread(2)
            dgv.Rows(tap).Cells(4).Value = itemsread(3)
            dgv.Rows(tap).Cells(6).Value = Math.Round(itemsread(4), decNo)
            dgv.Rows(tap).Cells(7).Value = Math.Round(itemsread(5), decNo)
            dgv.Rows(tap).Cells(8).Value = Math.Round(itemsread(6), decNo)
            dgv.Rows(tap).Cells(9).Value = itemsread(7)
            dgv.Rows(tap).Cells(10).Value = itemsread(8)
            dgv.Rows(tap).Cells(11).Value = itemsread(9)
            dgv.Rows(tap).Cells(13).Value = itemsread(10)
            dgv.Rows(tap).Cells("coldisper").Value = Math.Round(itemsread(16), decNo)
            dgv.Rows(tap).Cells("coldisamt").Value = Math.Round(itemsread(17), decNo)
            dgv.Rows(tap).Cells("colexpdate").Value = itemsread(22)
            ' Duty percent, duty tax and net duty tax fall back to 0 when null, so the rate
            ' fallback below can subtract a number.
            If itemsread(23) Is System.DBNull.Value Then
                dgv.Rows(tap).Cells("coldutyper").Value = 0
            Else
                dgv.Rows(tap).Cells("coldutyper").Value = Math.Round(itemsread(23), decNo)
            End If

            If itemsread(24) Is System.DBNull.Value Then
                dgv.Rows(tap).Cells("coldutytax").Value = 0
            Else
                dgv.Rows(tap).Cells("coldutytax").Value = Math.Round(itemsread(24), decNo)
            End If

            If itemsread(25) Is System.DBNull.Value Then
                dgv.Rows(tap).Cells("colnetdutytax").Value = 0
            Else
                dgv.Rows(tap).Cells("colnetdutytax").Value = Math.Round(itemsread(25), decNo)
            End If

            ' Nulls in numeric item columns become 0, and nulls in text columns such as barcode
            ' and vendor become an empty string.
            If itemsread(11) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colfree").Value = 0
            Else
                dgv.Rows(tap).Cells("colfree").Value = itemsread(11)
            End If
            If itemsread(13) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colsp").Value = 0
            Else
                dgv.Rows(tap).Cells("colsp").Value = Math.Round(itemsread(13), decNo)
            End If
            If itemsread(12) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colbcode").Value = ""
            Else
                dgv.Rows(tap).Cells("colbcode").Value = itemsread(12)
            End If
            If itemsread(14) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colventor").Value = ""
            Else
                dgv.Rows(tap).Cells("colventor").Value = itemsread(14)
            End If
            If itemsread(15) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colwsp").Value = 0
            Else
                dgv.Rows(tap).Cells("colwsp").Value = Math.Round(itemsread(15), decNo)
            End If
            dgv.Rows(tap).Cells("colcomm").Value = itemsread(18)
            dgv.Rows(tap).Cells("colwcomm").Value = itemsread(19)
            dgv.Rows(tap).Cells("colmrp").Value = Math.Round(itemsread(20), decNo)
            dgv.Rows(tap).Cells("colSubcategory").Value = itemsread(21)
            ' The stored purchase rate is used when present. Otherwise the rate is the colup cell
            ' minus the duty tax written above. For example, colup 110 and duty tax 10 give a rate
            ' of 100, rounded to decNo places.
            dgv.Rows(tap).Cells("colRate").Value = Math.Round(IIf(Not IsDBNull(itemsread(26)), (itemsread(26)), (dgv.Rows(tap).Cells("colup").Value) - Val((dgv.Rows(tap).Cells("coldutytax").Value))), decNo)

            ' GST percent and amount cells become an empty string, not 0, when the stored value is
            ' null.
            If itemsread(27) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colCGST").Value = ""
            Else
                dgv.Rows(tap).Cells("colCGST").Value = (itemsread(27))
            End If

            If itemsread(28) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colcgstamt").Value = ""
            Else
                dgv.Rows(tap).Cells("colcgstamt").Value = (itemsread(28))
            End If
            If itemsread(29) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colSGST").Value = ""
            Else
                dgv.Rows(tap).Cells("colSGST").Value = (itemsread(29))
            End If

            If itemsread(30) Is DBNull.Value Then
                dgv.Rows(tap).Cells("colsgstamt").Value = ""
            Else
                dgv.Rows(tap).Cells("colsgstamt").Value = (itemsread(30))
            End If
            dgv.Rows(tap).Cells("colitemcode").Value = itemsread(31)
        End While
        ' With the note on screen, the form switches to modify mode: saving a new purchase is
        ' disabled, and GST number and state are locked to the loaded values.
        itemsread.Close()
        btnmodify.Enabled = True
        btnPurchase.Enabled = False
        txtgst.Enabled = False
        cmbstate.Enabled = False
    End Sub
End Class

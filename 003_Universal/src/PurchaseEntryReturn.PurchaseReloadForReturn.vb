' Reloads a saved purchase into the return form: the header row is read from purchasemaster over
' con.dupcon and copied into the text boxes, payment radio buttons and balance fields, and the
' line items are then read from purchasedetails into the dgv grid. The header pass sets decNo and
' FormatStr, and every later Math.Round in the method uses decNo, so the header must be read
' before the items. If either flag column is set, the reload stops with a message and the grid
' stays empty. At the end the GST and state fields are locked and btnPurchase is enabled.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports Excel = Microsoft.Office.Interop.Excel
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Partial Public Class PurchaseEntryReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the purchase number from txtsearchpno and the financial year from txtfyear, and reuses
    ''' the form's fields and the shared connection con.dupcon.
    ''' </summary>
    Public Sub reloadduplicate()
        ' Clearing first means a purchase that is rejected below leaves no rows from an earlier
        ' reload in the grid.
        dgv.Rows.Clear()
        ' The select list gives several columns more than once (actualamt three times, status
        ' twice), so the numeric indexes used below are positions in this list. Changing its order
        ' would shift every rea.Item(n) that follows.
        Dim cmd As New SqlCommand("select dop,invoiceno,dealer,place, actualamt, Cess, taxamt,actualamt,status,paidamt,balamt,oldbalance,mode,cno,camt,chdate,actualamt,remarks,netvalue,bankname,checkstate,branch,accno,fright,discount,tin,clientname,purchaseno,RoundOff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,return_status,status,cu_gst, cu_state, cu_st_code from purchasemaster where purchaseno=@purchaseno and fina_year=@fina_year ", con.dupcon)
        ' The header lookup trims and upper-cases the number, so "p12 " matches a stored "P12".
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text.Trim.ToUpper
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        Dim rea As SqlDataReader = cmd.ExecuteReader

        ' These start values are only placeholders, because both are overwritten from columns 35
        ' and 36 as soon as a row is read.
        Dim status As Object = 1
        Dim ret_Status As Object = 0
        If rea.HasRows Then
            While rea.Read
                ' Column 35 is return_status and column 36 is the second status column, so the
                ' variable names are swapped relative to the columns they hold.
                status = rea.Item(35)
                ret_Status = rea.Item(36)
                ' A null decno falls back to 2 places, and that value drives all later rounding in
                ' this method.
                decNo = IIf(IsDBNull(rea.Item(29)), 2, rea.Item(29))
                cmbDecimals.Text = decNo
                txtOrderNo.Text = IIf(IsDBNull(rea.Item(30)), "", rea.Item(30))
                txtOrderNo.Enabled = False
                txtECessPer.Text = IIf(IsDBNull(rea.Item(33)), "", rea.Item(33))
                txtHcessPer.Text = IIf(IsDBNull(rea.Item(34)), "", rea.Item(34))
                txtEcess.Text = IIf(IsDBNull(rea.Item(31)), "", rea.Item(31))
                txtHcess.Text = IIf(IsDBNull(rea.Item(32)), "", rea.Item(32))
                txtgst.Text = IIf(IsDBNull(rea.Item(37)), "", rea.Item(37))
                cmbstate.Text = IIf(IsDBNull(rea.Item(38)), "", rea.Item(38))
                txtst_code.Text = IIf(IsDBNull(rea.Item(39)), "", rea.Item(39))
                ' Fills txtcess from the named cess column for every row, but it is overwritten
                ' with a rounded value further down when the purchase has not been returned.
                txtcess.Text = IIf(IsDBNull(rea.Item("cess")), "", rea.Item("cess"))
                ' Only the values 1 to 4 set a format string. Any other decNo leaves FormatStr
                ' unchanged, though the rounding still uses decNo.
                If decNo = 1 Then
                    Me.FormatStr = "0.0"
                ElseIf decNo = 2 Then
                    Me.FormatStr = "0.00"
                ElseIf decNo = 3 Then
                    Me.FormatStr = "0.000"
                ElseIf decNo = 4 Then
                    Me.FormatStr = "0.0000"
                End If
                ' The fields are filled only when both flags read False. Otherwise the else branch
                ' reports the purchase as already returned.
                If status = False And ret_Status = False Then
                    ' The mode text must match these literals exactly, including the spelling
                    ' "Checque thru bank". Any other text leaves every payment radio button as it
                    ' was.
                    If rea.Item(12) = "Cash" Then
                        rb1.Checked = True
                    ElseIf rea.Item(12) = "Checque thru bank" Then
                        rb2.Checked = True
                    ElseIf rea.Item(12) = "Cash thru bank" Then
                        rb3.Checked = True
                    ElseIf rea.Item(12) = "Both" Then
                        rb4.Checked = True
                        ' For the "Both" mode, the checkstate column, compared as the text "True",
                        ' chooses between rb5 and rb6.
                        If rea.Item(20) = "True" Then
                            rb5.Checked = True
                        Else
                            rb6.Checked = True
                        End If
                    End If
                    txtDistributer.Text = rea.Item(2)
                    txtDistributer.Enabled = False
                    txtInvoiceNo.Text = rea.Item(1)
                    dtppDate.Value = rea.Item(0)
                    txtPlace.Text = rea.Item(3)
                    txtnetvalue.Text = Math.Round(rea.Item(18), decNo)
                    txtcess.Text = Math.Round(rea.Item(5), decNo)
                    txttax.Text = Math.Round(rea.Item(6), decNo)
                    txtTAmt.Text = Math.Round(rea.Item(7), decNo)
                    txtPAmt.Text = Math.Round(rea.Item(9), decNo)
                    txtBAmt.Text = Math.Round(rea.Item(10), decNo)
                    cbobranch.Text = rea.Item(21)
                    cboaccno.Text = rea.Item(22)
                    txtdis.Text = Math.Round(rea.Item(24), decNo)
                    txttin.Text = rea.Item(25)
                    txtfright.Text = Math.Round(rea.Item(23), decNo)
                    txtoldbalance.Text = Math.Round(rea.Item(11), decNo)
                    txtcno.Text = rea.Item(13)
                    txtcamt.Text = Math.Round(rea.Item(14), decNo)
                    txtmodchamt.Text = Math.Round(rea.Item(14), decNo)
                    txtmodacno.Text = rea.Item(22)
                    dtpcdate.Value = rea.Item(15)
                    ' Column 16 is actualamt again, so txtTAmt keeps the same rounded value as the
                    ' assignment above.
                    txtTAmt.Text = Math.Round(rea.Item(16), decNo)
                    txtBAmt.Text = Math.Round(rea.Item(10), decNo)
                    txtPAmt.Text = Math.Round(rea.Item(9), decNo)
                    txtmodpamt.Text = Math.Round(rea.Item(9), decNo)
                    lblPNo.Text = rea.Item(27)
                    ' A null client name, remark or bank name is shown as "nill" and a null
                    ' round-off as 0, so these fields never receive DBNull.
                    If rea.Item(26) Is DBNull.Value Then
                        txtcust.Text = "nill"
                    Else
                        txtcust.Text = rea.Item(26)
                    End If
                    If rea.Item(17) Is DBNull.Value Then
                        txtRemarks.Text = "nill"
                    Else
                        txtRemarks.Text = rea.Item(17)
                    End If
                    If rea.Item(28) Is DBNull.Value Then
                        txtroundoff.Text = 0
                    Else
                        txtroundoff.Text = Math.Round(rea.Item(28), decNo)
                    End If
                    txtnetvalue.Text = Math.Round(rea.Item(18), decNo)
                    ' A null bank name resets bank, branch and account to "nill", which then feeds
                    ' the getbal_dupe lookups below.
                    If rea.Item(19) Is DBNull.Value Then
                        cbobank.Text = "nill"
                        cbobranch.Text = "nill"
                        cboaccno.Text = "nill"
                    Else
                        cbobank.Text = rea.Item(19)
                        cbobranch.Text = rea.Item(21)
                        txtcheque.Text = rea.Item(13)
                    End If

                    ' Balances shown depend on the stored mode. Bank modes look up the account
                    ' balance, "Both" shows the bank balance and cash in hand, and any other mode
                    ' shows cash in hand only.
                    If rb2.Checked Or rb3.Checked Then
                        Dim dt As New DataTable
                        Dim dt1 As New DataTable
                        dt = getbal_dupe(cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper())
                        Try
                            ' When getbal_dupe returns no rows, Rows.Item(0) throws
                            ' IndexOutOfRangeException and the bank balance shows 0.
                            txtcbal.Text = dt.Rows.Item(0).Item(0)
                        Catch ex As System.IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                    ElseIf rb4.Checked Then
                        Dim dt As New DataTable
                        Dim dt1 As New DataTable
                        dt = getbal_dupe(cbobank.Text.Trim().ToUpper(), cbobranch.Text.Trim().ToUpper(), cboaccno.Text.Trim().ToUpper())
                        Try
                            txtcbal.Text = dt.Rows.Item(0).Item(0)
                        Catch ex As System.IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                        dt1 = getcashinhand(com.fetch_company)
                        ' A non-zero paid amount is added back to cash in hand. For example, 1000
                        ' in hand and 250 paid, rounded to decNo, shows 1250.
                        If rea.Item(9) = 0 Then
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo) + Math.Round(rea.Item(9), decNo)
                        End If
                    Else
                        Dim dt1 As New DataTable
                        dt1 = getcashinhand(com.fetch_company)
                        If rea.Item(9) = 0 Then
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(dt1.Rows(0)(0), decNo) + Math.Round(rea.Item(9), decNo)
                        End If
                    End If
                    ' Val reads the leading number of the text, so an empty cheque amount gives 0.
                    ' OldPayment is cheque amount plus paid amount, for example 500 + 250 = 750.
                    BAmt = Val(txtcamt.Text)

                    OldPayment = Val(txtcamt.Text) + Val(txtPAmt.Text)
                    ' The cash option is selected after the balances have already been computed
                    ' from the stored mode, so it does not change the figures above.
                    rb1.Checked = True
                    ' If any of these conversions throws, the remaining fields in the block are
                    ' skipped and the exception is ignored.
                    Try

                        BankName = rea.Item(19)
                        BranchName = rea.Item(21)
                        AccountNo = rea.Item(22)
                        ChNo = rea.Item(13)

                    Catch ex As Exception

                    End Try
                Else
                    ' The exit here comes before the reader and connection are closed.
                    MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                    txtInvoiceNo.Clear()
                    btnPurchase.Enabled = False
                    Exit Sub
                End If

            End While
        Else
            ' When no header row matches, the method exits without loading any items.
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            txtInvoiceNo.Clear()
            Exit Sub
        End If

        ' The reader is closed before the second command is run on the same connection.
        rea.Close()
        con.dupcon.Close()


        ' Only detail lines with status 0 are loaded, ordered by itemslno so the grid keeps the
        ' saved line order.
        Dim cmd1 As New SqlCommand("select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid from purchasedetails where purchaseno=@purchaseno and status=0 order by itemslno", con.dupcon)
        ' The detail lookup uses the raw text without trimming or upper-casing it.
        cmd1.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text
        ' Reopens the connection closed above, so the detail reader runs on an open connection.
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim rea1 As SqlDataReader = cmd1.ExecuteReader
        While rea1.Read
            Dim n As Integer
            ' NewRowIndex is read before Rows.Add, and the added row takes that index. Cell 1 gets
            ' a running serial n + 1 that starts at 1 for each reload.
            n = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(n).Cells(1).Value = n + 1
            dgv.Rows(n).Cells(2).Value = rea1.Item(1)
            dgv.Rows(n).Cells(3).Value = rea1.Item(2)
            dgv.Rows(n).Cells(4).Value = rea1.Item(3)
            dgv.Rows(n).Cells(6).Value = Math.Round(rea1.Item(4), decNo)
            dgv.Rows(n).Cells(7).Value = Math.Round(rea1.Item(5), decNo)
            dgv.Rows(n).Cells(8).Value = Math.Round(rea1.Item(6), decNo)
            dgv.Rows(n).Cells(9).Value = rea1.Item(7)
            dgv.Rows(n).Cells(10).Value = rea1.Item(8)
            dgv.Rows(n).Cells(11).Value = rea1.Item(9)
            dgv.Rows(n).Cells(13).Value = rea1.Item(10)
            dgv.Rows(n).Cells("coldisper").Value = Math.Round(rea1.Item(16), decNo)
            dgv.Rows(n).Cells("coldisamt").Value = Math.Round(rea1.Item(17), decNo)
            dgv.Rows(n).Cells("colexpdate").Value = rea1.Item(22)
            ' Null duty, free quantity, sale price, wholesale price, barcode and vendor cells
            ' become 0 or an empty string, so later arithmetic on the grid does not meet DBNull.
            If rea1.Item(23) Is DBNull.Value Then
                dgv.Rows(n).Cells("coldutyper").Value = 0
            Else
                dgv.Rows(n).Cells("coldutyper").Value = Math.Round(rea1.Item(23), decNo)
            End If
            If rea1.Item(24) Is DBNull.Value Then
                dgv.Rows(n).Cells("coldutytax").Value = 0
            Else
                dgv.Rows(n).Cells("coldutytax").Value = Math.Round(rea1.Item(24), decNo)
            End If
            If rea1.Item(25) Is DBNull.Value Then
                dgv.Rows(n).Cells("colnetdutytax").Value = 0
            Else
                dgv.Rows(n).Cells("colnetdutytax").Value = Math.Round(rea1.Item(25), decNo)
            End If
            If rea1.Item(11) Is DBNull.Value Then
                dgv.Rows(n).Cells("colfree").Value = 0
            Else
                dgv.Rows(n).Cells("colfree").Value = rea1.Item(11)
            End If
            If rea1.Item(13) Is DBNull.Value Then
                dgv.Rows(n).Cells("colsp").Value = 0
            Else
                dgv.Rows(n).Cells("colsp").Value = Math.Round(rea1.Item(13), decNo)
            End If
            If rea1.Item(12) Is DBNull.Value Then
                dgv.Rows(n).Cells("colbcode").Value = ""
            Else
                dgv.Rows(n).Cells("colbcode").Value = rea1.Item(12)
            End If
            If rea1.Item(14) Is DBNull.Value Then
                dgv.Rows(n).Cells("colventor").Value = ""
            Else
                dgv.Rows(n).Cells("colventor").Value = rea1.Item(14)
            End If

            If rea1.Item(15) Is DBNull.Value Then
                dgv.Rows(n).Cells("colwsp").Value = 0
            Else
                dgv.Rows(n).Cells("colwsp").Value = Math.Round(rea1.Item(15), decNo)
            End If
            dgv.Rows(n).Cells("colcomm").Value = rea1.Item(18)
            dgv.Rows(n).Cells("colwcomm").Value = rea1.Item(19)
            dgv.Rows(n).Cells("colmrp").Value = Math.Round(rea1.Item(20), decNo)
            dgv.Rows(n).Cells("colSubcategory").Value = rea1.Item(21)
            ' When prate is null, the rate is the row's colup value minus the duty tax set just
            ' above, so the duty cells must be filled first. For example, colup 110 with duty 10
            ' gives 100, rounded to decNo.
            dgv.Rows(n).Cells("colRate").Value = Math.Round(IIf(IsDBNull(rea1(26)) = False, rea1(26), dgv.Rows(n).Cells("colup").Value - Val(dgv.Rows(n).Cells("coldutytax").Value)), decNo)
            ' Null GST percentages and amounts become an empty string rather than 0.
            If rea1.Item(27) Is DBNull.Value Then
                dgv.Rows(n).Cells("colCGST").Value = ""
            Else
                dgv.Rows(n).Cells("colCGST").Value = rea1.Item(27)
            End If
            If rea1.Item(28) Is DBNull.Value Then
                dgv.Rows(n).Cells("colcgstamt").Value = ""
            Else
                dgv.Rows(n).Cells("colcgstamt").Value = rea1.Item(28)
            End If
            If rea1.Item(29) Is DBNull.Value Then
                dgv.Rows(n).Cells("colSGST").Value = ""
            Else
                dgv.Rows(n).Cells("colSGST").Value = rea1.Item(29)
            End If
            If rea1.Item(30) Is DBNull.Value Then
                dgv.Rows(n).Cells("colsgstamt").Value = ""
            Else
                dgv.Rows(n).Cells("colsgstamt").Value = rea1.Item(30)
            End If
            dgv.Rows(n).Cells("colitemcode").Value = rea1.Item(31)
        End While
        rea1.Close()
        ' Once the items are loaded, editing is turned off and only btnPurchase stays available,
        ' so GST and state keep the values read from the header.
        btnmodify.Enabled = False
        txtgst.Enabled = False
        cmbstate.Enabled = False
        btnPurchase.Enabled = True


    End Sub

End Class

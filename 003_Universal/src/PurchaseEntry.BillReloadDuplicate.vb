' Reloads a saved purchase bill into the purchase entry form so it can be modified.
' reloadduplicate first reads the purchasemaster header row that matches the searched purchase
' number and financial year. It fills the form's fields and payment options from that row and
' looks up the bank or cash balance that fits the payment mode. It then reads the bill's active
' item lines into the dgv grid. Both reads run one after the other on the shared con.dupcon
' connection, and bills that are returned or missing stop the reload with a message.
Imports System.Data.SqlClient
Imports OnBarcode.Barcode.BarcodeScanner
Imports OnBarcode.Barcode
Partial Public Class PurchaseEntry
    Inherits Form

    ''' <summary>
    ''' Sets the form-level decNo and FormatStr, which every later rounding and total format in this
    ''' method depends on, and keeps the header's extra value in extra1 so it can be applied to the
    ''' item prices in the second read.
    ''' </summary>
    Public Sub reloadduplicate()
        Dim c, c1 As SqlCommand
        Dim da, da1 As SqlDataReader
        Dim extra1 As Double
        Dim i As Integer
        ' Holds the header's status column: 0 loads the bill, and any other value is reported as
        ' returned.
        Dim state As Object = 1
        ' The grid is emptied first so the item rows added later start at index 0 and their serial
        ' numbers start at 1; on an early exit the grid stays empty.
        dgv.Rows.Clear()
        c = New SqlCommand("select dop,invoiceno,dealer,place, actualamt, Cess, taxamt,actualamt,status,paidamt,balamt,oldbalance,mode,cno,camt,chdate,actualamt,remarks,netvalue,bankname,checkstate,branch,accno,fright,discount,tin,clientname,purchaseno,RoundOff,decno,orderno,ed_cess,hed_cess,ed_cessper,hed_cessper,return_status,extra,refno,cgst,sgst,cu_gst, cu_state, cu_st_code,adv from purchasemaster where purchaseno=@purchaseno and fina_year=@fina_year", con.dupcon)
        ' The header lookup matches the purchase number after trimming and uppercasing it.
        c.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text.Trim.ToUpper
        c.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        ' The shared connection is opened only when it is closed, so a connection that is already
        ' open is reused as it is.
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da = c.ExecuteReader
        ' An empty result skips to the "There is no such record" branch at the end.
        If da.HasRows = True Then
            While da.Read
                state = da.Item(8)
                ' A null decno falls back to 2 decimals, and this value drives every Math.Round
                ' call below, e.g. 1234.567 becomes 1234.57.
                decNo = IIf(IsDBNull(da(29)), 2, da(29))
                cmbDecimals.Text = decNo
                txtOrderNo.Text = IIf(IsDBNull(da(30)), "", da(30))
                txtOrderNo.Enabled = False
                txtECessPer.Text = IIf(IsDBNull(da(33)), "", da(33))
                txtHcessPer.Text = IIf(IsDBNull(da(34)), "", da(34))
                txtEcess.Text = IIf(IsDBNull(da(31)), "", da(31))
                txtHcess.Text = IIf(IsDBNull(da(32)), "", da(32))
                ' extra1 is reset for each header row and is later subtracted from each item's
                ' selling and wholesale price, e.g. sp 120 with extra 5 shows 115.
                extra1 = 0
                If IsDBNull(da(36)) = False Then extra1 = da(36)
                If IsDBNull(da(37)) = False Then
                    lblRefNo.Text = da(37)
                Else
                    lblRefNo.Text = ""
                End If
                txtcgstt.Text = IIf(IsDBNull(da(38)), 0, da(38))
                txtsgstt.Text = IIf(IsDBNull(da(39)), 0, da(39))
                txtgst.Text = IIf(IsDBNull(da(40)), "", da(40))
                cmbstate.Text = IIf(IsDBNull(da(41)), "", da(41))
                txtst_code.Text = IIf(IsDBNull(da(42)), "", da(42))
                cmbadv.Text = IIf(IsDBNull(da(43)), "", da(43))

                ' Maps the decimal count to a format pattern, e.g. decNo 3 gives "0.000"; a count
                ' outside 1 to 4 leaves FormatStr at whatever value it already had.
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
                    ' A null return_status counts as not returned; a true value aborts the reload
                    ' and clears the invoice number.
                    If IIf(IsDBNull(da(35)), False, da(35)) Then
                        MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                        txtInvoiceNo.Clear()
                        Exit Sub
                    End If
                    ' The stored mode text must match these strings exactly to select a radio
                    ' button; a mode that matches none leaves the buttons as they were, and that
                    ' later routes the balance lookup to the cash branch.
                    If da(12) = "Cash" Then
                        rb1.Checked = True
                    ElseIf da(12) = "Checque thru bank" Then
                        rb2.Checked = True
                    ElseIf da(12) = "Cash thru bank" Then
                        rb3.Checked = True
                    ElseIf da(12) = "Both" Then
                        rb4.Checked = True
                        ' For the "Both" mode, the checkstate column is compared as the text
                        ' "True" to choose between rb5 and rb6.
                        If da(20) = "True" Then
                            rb5.Checked = True
                        Else
                            rb6.Checked = True
                        End If
                    End If
                    txtDistributer.Text = da(2)
                    txtDistributer.Enabled = False
                    txtInvoiceNo.Text = da(1)
                    dtppDate.Value = da(0)
                    txtPlace.Text = da(3)
                    txtnetvalue.Text = Math.Round(da(18), decNo)
                    txtcess.Text = Math.Round(da(5), decNo)
                    txttax.Text = Math.Round(da(6), decNo)
                    txtTAmt.Text = Math.Round(da(7), decNo)
                    txtPAmt.Text = Math.Round(da(9), decNo)
                    txtBAmt.Text = Math.Round(da(10), decNo)
                    cbobranch.Text = da(21)
                    cboaccno.Text = da(22)
                    txtdis.Text = Math.Round(da(24), decNo)
                    txttin.Text = da(25)
                    txtfright.Text = Math.Round(da(23), decNo)
                    txtoldbalance.Text = Math.Round(da(11), decNo)
                    txtcno.Text = da(13)
                    txtcamt.Text = Math.Round(da(14), decNo)
                    ' The modify-side fields get their own copies of the cheque amount, the
                    ' account number and, further down, the paid amount.
                    txtmodchamt.Text = Math.Round(da(14), decNo)
                    txtmodacno.Text = da(22)
                    dtpcdate.Value = da(15)
                    txtTAmt.Text = Math.Round(da(16), decNo)
                    txtBAmt.Text = Math.Round(da(10), decNo)
                    txtPAmt.Text = Math.Round(da(9), decNo)
                    txtmodpamt.Text = Math.Round(da(9), decNo)
                    lblPNo.Text = da(27)
                    ' Null customer name and remarks are shown as the placeholder "nill" rather
                    ' than left blank.
                    If da(26) Is System.DBNull.Value Then
                        txtcust.Text = "nill"
                    Else
                        txtcust.Text = da(26)
                    End If
                    If da(17) Is System.DBNull.Value Then
                        txtRemarks.Text = "nill"
                    Else
                        txtRemarks.Text = da(17)
                    End If
                    If da(28) Is System.DBNull.Value Then
                        txtroundoff.Text = 0
                    Else
                        txtroundoff.Text = Math.Round(da(28), decNo)
                    End If
                    txtnetvalue.Text = Math.Round(da(18), decNo)
                    ' With no bank name, bank, branch and account all become "nill"; otherwise the
                    ' cheque number column is also copied into txtcheque. These texts are the
                    ' inputs to getbal_dupe below.
                    If da(19) Is System.DBNull.Value Then
                        cbobank.Text = "nill"
                        cbobranch.Text = "nill"
                        cboaccno.Text = "nill"
                    Else
                        cbobank.Text = da(19)
                        cbobranch.Text = da(21)
                        txtcheque.Text = da(13)
                    End If
                    Dim nt As DataTable
                    Dim nt1 As DataTable
                    Dim ct As DataTable
                    Dim ct1 As DataTable
                    Dim pt As DataTable
                    ' Which balance is fetched follows the radio button selected from the stored
                    ' payment mode.
                    If rb2.Checked = True Or rb3.Checked = True Then
                        nt = New DataTable
                        nt1 = New DataTable
                        ' The bank balance is the first cell of the first row; an empty table
                        ' makes Rows(0) throw IndexOutOfRangeException, which is caught and shown
                        ' as 0.
                        nt = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            txtcbal.Text = nt.Rows(0).Item(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try

                    ElseIf rb4.Checked = True Then
                        ct = New DataTable
                        ct1 = New DataTable
                        ct = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
                        Try
                            txtcbal.Text = ct.Rows(0).Item(0)
                        Catch ex As IndexOutOfRangeException
                            txtcbal.Text = 0
                        End Try
                        ' The "Both" mode also shows cash in hand for the company returned by
                        ' com.fetch_company.
                        ct1 = getcashinhand(com.fetch_company)
                        ' A nonzero paid amount is added to the rounded cash in hand, e.g. 1000 in
                        ' hand and 250 paid shows 1250; zero shows the cash in hand alone.
                        If da(9) = 0 Then
                            txtcashbal.Text = Math.Round(ct1.Rows(0).Item(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(ct1.Rows(0).Item(0), decNo) + Math.Round(da(9), decNo)
                        End If

                    Else
                        ' Every other mode, including cash or an unmatched mode, shows only cash
                        ' in hand, with the paid amount added in the same way.
                        pt = New DataTable
                        pt = getcashinhand(com.fetch_company)
                        If da(9) = 0 Then
                            txtcashbal.Text = Math.Round(pt.Rows(0).Item(0), decNo)
                        Else
                            txtcashbal.Text = Math.Round(pt.Rows(0).Item(0), decNo) + Math.Round(da(9), decNo)
                        End If
                    End If
                Else
                    MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                    txtInvoiceNo.Clear()
                    Exit Sub
                End If
            End While
            ' The header reader is closed before the item command runs on the same connection,
            ' because a SqlConnection without MARS allows only one open reader at a time.
            da.Close()

            con.dupcon.Close()
            ' Only item lines with status 0 are loaded, ordered by itemslno so the grid keeps the
            ' saved line order.
            c1 = New SqlCommand("select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,wsp,discountper,discountamt,comm,wcomm,mrp1,subcategory,ExpiryDate,DutyTaxPer,DutyTaxAmt,NetDutyTax,prate,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid,landing_cost,cprice,bcess from purchasedetails where purchaseno=@purchaseno and status=0 order by itemslno", con.dupcon)
            c1.Parameters.Add("@purchaseno", SqlDbType.VarChar, 500).Value = txtsearchpno.Text
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da1 = c1.ExecuteReader
            While da1.Read
                ' NewRowIndex is read before Rows.Add, and the added row takes that index, so i
                ' addresses the new row and i + 1 is its serial number.
                i = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(i).Cells(1).Value = i + 1
                dgv.Rows(i).Cells(2).Value = da1.Item(1)
                dgv.Rows(i).Cells(3).Value = da1(2)
                dgv.Rows(i).Cells(4).Value = da1(3)
                dgv.Rows(i).Cells(6).Value = Math.Round(da1(4), decNo)
                dgv.Rows(i).Cells(7).Value = Math.Round(da1(5), decNo)
                dgv.Rows(i).Cells(8).Value = Math.Round(da1(6), decNo)
                dgv.Rows(i).Cells(9).Value = da1(7)
                dgv.Rows(i).Cells(10).Value = da1(8)
                dgv.Rows(i).Cells(11).Value = da1(9)
                dgv.Rows(i).Cells(13).Value = da1(10)
                dgv.Rows(i).Cells("coldisper").Value = Math.Round(da1(16), decNo)
                dgv.Rows(i).Cells("coldisamt").Value = Math.Round(da1(17), decNo)
                dgv.Rows(i).Cells("colexpdate").Value = da1(22)
                ' Null duty percent, duty tax and net duty tax are shown as 0; other values are
                ' rounded to decNo.
                If da1(23) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("coldutyper").Value = 0
                Else
                    dgv.Rows(i).Cells("coldutyper").Value = Math.Round(da1(23), decNo)
                End If

                If da1(24) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("coldutytax").Value = 0
                Else
                    dgv.Rows(i).Cells("coldutytax").Value = Math.Round(da1(24), decNo)
                End If

                If da1(25) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colnetdutytax").Value = 0
                Else
                    dgv.Rows(i).Cells("colnetdutytax").Value = Math.Round(da1(25), decNo)
                End If
                If da1(11) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colfree").Value = 0
                Else
                    dgv.Rows(i).Cells("colfree").Value = da1(11)
                End If

                If da1(13) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colsp").Value = 0
                Else
                    ' Stored selling prices are reduced by the header's extra amount before
                    ' display; the wholesale price below gets the same treatment.
                    dgv.Rows(i).Cells("colsp").Value = Math.Round(da1(13) - extra1, decNo) 'sp
                End If
                If da1(12) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colbcode").Value = ""
                Else
                    dgv.Rows(i).Cells("colbcode").Value = da1(12)
                End If
                If da1(14) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colventor").Value = ""
                Else
                    dgv.Rows(i).Cells("colventor").Value = da1(14)
                End If
                If da1(15) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colwsp").Value = 0
                Else
                    dgv.Rows(i).Cells("colwsp").Value = Math.Round(da1(15) - extra1, decNo)
                End If
                dgv.Rows(i).Cells("colcomm").Value = da1(18)
                dgv.Rows(i).Cells("colwcomm").Value = da1(19)
                dgv.Rows(i).Cells("colmrp").Value = Math.Round(da1(20), decNo)
                dgv.Rows(i).Cells("colSubcategory").Value = da1(21)
                ' The rate uses prate when it is present; otherwise it is colup minus coldutytax,
                ' e.g. 100 - 12 gives 88, rounded to decNo.
                dgv.Rows(i).Cells("colRate").Value = Math.Round(IIf(Not IsDBNull(da1(26)), da1(26), dgv.Rows(i).Cells("colup").Value - Val(dgv.Rows(i).Cells("coldutytax").Value)), decNo)
                If da1(27) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colCGST").Value = ""
                Else
                    dgv.Rows(i).Cells("colCGST").Value = da1(27)
                End If

                If da1(28) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("CGSTamt").Value = ""
                Else
                    dgv.Rows(i).Cells("CGSTamt").Value = da1(28)
                End If

                If da1(29) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("colSGST").Value = ""
                Else
                    dgv.Rows(i).Cells("colSGST").Value = da1(29)
                End If

                If da1(30) Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("SGSTamt").Value = ""
                Else
                    dgv.Rows(i).Cells("SGSTamt").Value = da1(30)
                End If
                dgv.Rows(i).Cells("colitemcode").Value = da1(31)
                ' landing_cost is read by column name rather than by position, and a null value is
                ' shown as 0.
                If da1("landing_cost") Is System.DBNull.Value Then
                    dgv.Rows(i).Cells("collanding").Value = 0
                Else
                    dgv.Rows(i).Cells("collanding").Value = da1("landing_cost")
                End If

                ' The line total is total minus discount plus tax plus cess, formatted with
                ' FormatStr, e.g. 100 - 10 + 9 + 0 with decNo 2 gives "99.00".
                dgv.Rows(i).Cells("coltotal1").Value = Format(Val(dgv.Rows(i).Cells("coltotal").Value) - Val(dgv.Rows(i).Cells("coldisamt").Value) + Val(dgv.Rows(i).Cells("coltaxamt").Value) + Val(dgv.Rows(i).Cells("colcess").Value), FormatStr)
                dgv.Rows(i).Cells("colcprice").Value = da1("cprice")
                dgv.Rows(i).Cells("colcess").Value = da1("cess")
                dgv.Rows(i).Cells("colbcess").Value = da1("bcess")
            End While
            da1.Close()
            con.dupcon.Close()

            ' After a successful reload the form is in modify mode, and the purchase button stays
            ' disabled so the reloaded bill is not saved again as a new purchase.
            btnmodify.Enabled = True
            btnPurchase.Enabled = False
        Else
            ' No header row matched the purchase number and year, so the user is told and the
            ' invoice number is cleared.
            MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
            txtInvoiceNo.Clear()
            Exit Sub
        End If
    End Sub
End Class

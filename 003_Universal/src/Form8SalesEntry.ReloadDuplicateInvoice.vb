' Reloads a saved sales invoice into the entry form so it can be printed again. It reads the
' header row from salesmaster and then the invoice's lines from salesdetails, both over the shared
' dupcon connection. The header pass fills the customer, totals, payment and tax fields and locks
' most of them, and the detail pass rebuilds the item grid row by row. The stored invoice type is
' then compared with the selected option button: a match enables the print buttons, and a mismatch
' warns and calls clear. A missing invoice, a nonzero status or a set return flag stops early with
' a message and a closed connection.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects txtInvoiceNo and txtfyear to hold the invoice number and financial year. dupcon is
    ''' opened only when closed and is closed before every normal return.
    ''' </summary>
    Sub reloadduplicate()
        ' Holds the invoicetype column from the header. It is kept after that reader closes so the
        ' type check after the detail load can use it.
        Dim hdtype As String
        Try


            ' Clearing first keeps rows from an earlier load from mixing with the detail rows
            ' appended below.
            dgviewitem.Rows.Clear()
            Dim cn As SqlCommand
            Dim dr As SqlDataReader
            ' Receives the header's status column (ordinal 10); only a value of 0 lets the invoice
            ' load.
            Dim returnstatus As Object = 1

            ' Every dr.Item(n) below is an ordinal in this select list, so inserting or reordering
            ' a column shifts each numeric index that follows it.
            cn = New SqlCommand("select BillDate,invoicetype, Custname,address,cst,tin, Subtotal, Cessamt, taxamt,GrantTotal,status,discount,paidamt,balamt,mode,cno,camt,chdate,oldbalance,bankname,checkstate,fright,cashreceived,change,sid,RoundOff,orderno,ex_dutytax,morderno,RETURN_STATUS,estno,disc_per,emp_id,refno,cgst,sgst,cu_gst, cu_state, cu_st_code,adv,tcs,INCENTIVE_PER,INCENTIVE_AMT from salesmaster where invoiceno=@invoiceno and fina_year=@fina_year", dupcon)
            ' The number is trimmed and upper-cased here, and the detail query uses the same form.
            cn.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = Me.txtInvoiceNo.Text.Trim.ToUpper
            cn.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim()
            ' A connection that is already open is reused rather than reopened.
            If dupcon.State = ConnectionState.Closed Then
                dupcon.Open()
            End If
            dr = cn.ExecuteReader
            ' With more than one matching row, each pass overwrites the same controls and the last
            ' row wins.
            If dr.HasRows Then
                While dr.Read
                    returnstatus = dr.Item(10)
                    If returnstatus = 0 Then
                        ' RETURN_STATUS (ordinal 29) being true aborts even when status is 0. The
                        ' reader and connection are closed before Exit Sub because the cleanup
                        ' further down is skipped.
                        If dr.Item(29) = True Then
                            MsgBox("Invoice returned", MsgBoxStyle.Information, "Returned")
                            btnPrintNew.Enabled = False
                            btndPrint.Enabled = False
                            btneprint.Enabled = False
                            lblRefNo.Text = ""
                            dr.Close()
                            dupcon.Close()
                            Exit Sub
                        Else


                            ' Picks one of the four option buttons from the type code. Any other
                            ' code leaves the current selection unchanged, which later makes the
                            ' type check fail.
                            hdtype = dr.Item(1)
                            lblest.Text = IIf(Not IsDBNull(dr.Item(30)), dr.Item(30), "")
                            If hdtype = "8d" Then
                                rbopt1.Checked = True
                            ElseIf hdtype = "8" Then
                                rbopt3.Checked = True
                            ElseIf hdtype = "8b" Then
                                rbopt2.Checked = True
                            ElseIf hdtype = "8h" Then
                                rbopt4.Checked = True
                            End If
                            ' The phone lookup runs only when a customer name was stored.
                            txtTo.Text = dr.Item(2)
                            If Not txtTo.Text = "" Then
                                txtphone.Text = fetchphone(txtTo.Text)
                            End If
                            ' Ordinals here are 0 BillDate, 3 address, 5 tin and 4 cst, so the TIN
                            ' and CST lines read columns out of select-list order.
                            dtpdate.Value = dr.Item(0)
                            txtaddress.Text = dr.Item(3)
                            txtTin.Text = dr.Item(5)
                            txtCST.Text = dr.Item(4)
                            ' Amounts are rounded to 2 places and tax to 3. For example, a stored
                            ' tax of 18.12345 shows as 18.123.
                            txtSubTotal.Text = Math.Round(dr.Item(6), 2)
                            txtCess.Text = Math.Round(dr.Item(7), 2)
                            txtTotaltax.Text = Math.Round(dr.Item(8), 3)
                            txtGrandTotal.Text = Math.Round(dr.Item(9), 2)
                            txtPAmt.Text = Math.Round(dr.Item(12), 2)
                            txtGrandTotal.Text = Math.Round(dr.Item(9), 2)
                            txtBAmt.Text = Math.Round(dr.Item(13), 2)
                            ' Nullable order and excise columns become empty strings rather than
                            ' failing on DBNull.
                            txtOrderNo.Text = IIf(IsDBNull(dr.Item(26)), "", dr.Item(26))
                            txtTotExDuty.Text = IIf(IsDBNull(dr.Item(27)), "", dr.Item(27))
                            txtManOrdNo.Text = IIf(IsDBNull(dr.Item(28)), "", dr.Item(28))
                            ' A nonzero percentage ticks chkinc and shows the percentage.
                            ' Otherwise a nonzero amount is shown with chkinc cleared, for example
                            ' INCENTIVE_PER 0 and INCENTIVE_AMT 250 show 250 unticked. Both zero
                            ' show 0.
                            If dr.Item("INCENTIVE_PER") <> 0 Then
                                chkinc.Checked = True
                                txtincentive.Text = dr.Item("INCENTIVE_PER")
                            ElseIf dr.Item("INCENTIVE_AMT") <> 0 Then
                                chkinc.Checked = False
                                txtincentive.Text = dr.Item("INCENTIVE_AMT")
                            Else
                                chkinc.Checked = False
                                txtincentive.Text = 0
                            End If
                            ' Maps the stored mode text to payment options; text matching none of
                            ' the four leaves them as they were. For "Both", checkstate (ordinal
                            ' 20) selects rb5 when it is 1 or "True", otherwise rb6.
                            If dr.Item(14) = "Cash" Then
                                rb1.Checked = True
                            ElseIf dr.Item(14) = "Checque thru bank" Then
                                rb2.Checked = True
                            ElseIf dr.Item(14) = "Cash thru bank" Then
                                rb3.Checked = True
                            ElseIf dr.Item(14) = "Both" Then
                                rb1.Checked = True
                                rb4.Checked = True

                                If dr.Item(20) = 1 Or dr.Item(20) = "True" Then
                                    rb5.Checked = True
                                Else
                                    rb6.Checked = True
                                End If
                            End If
                            ' The payment options' handlers empty the paid amount, so it is read again.
                            txtPAmt.Text = Math.Round(dr.Item(12), 2)

                            ' Cheque number, amount and date come from ordinals 15 to 17.
                            txtcno.Text = dr.Item(15)
                            txtcamt.Text = Math.Round(dr.Item(16), 2)
                            dtpcdate.Value = CType(dr.Item(17), Date)
                            txtoldbalance.Text = dr.Item(18)
                            txtBAmt.Text = Math.Round(dr.Item(13), 2)
                            ' Locks the grid, discount, paid amount, payment group and cheque
                            ' fields so the reloaded invoice is shown rather than edited. The grid
                            ' is enabled again after the detail rows are loaded.
                            dgviewitem.Enabled = False
                            txtdis.ReadOnly = True
                            txtPAmt.ReadOnly = True
                            GroupBox3.Enabled = False
                            txtcno.ReadOnly = True
                            txtcamt.ReadOnly = True
                            dtpcdate.Enabled = False
                            ' A null bank, freight or round-off becomes blank or 0 instead of
                            ' raising a cast error.
                            If dr.Item(19) Is DBNull.Value Then
                                cbobank.Text = ""
                            Else
                                cbobank.Text = dr.Item(19)
                            End If
                            If dr.Item(21) Is DBNull.Value Then
                                txtfright.Text = 0
                            Else
                                txtfright.Text = Math.Round(dr.Item(21), 2)
                            End If
                            txtCashreceived.Text = Math.Round(dr.Item(22), 2)
                            txtChange.Text = Math.Round(dr.Item(23), 2)
                            If dr.Item(25) Is DBNull.Value Then
                                txtroundoff.Text = 0
                            Else
                                txtroundoff.Text = Math.Round(dr.Item(25), 3)
                            End If
                            ' With no sid stored, the label shows the invoice number minus its
                            ' first character, so "A123" becomes "123".
                            If dr.Item(24) Is DBNull.Value Then
                                lblestinno.Text = Me.txtInvoiceNo.Text.Trim.Remove(0, 1)
                            Else
                                lblestinno.Text = dr.Item(24)
                            End If

                            ' Val reduces the stored discount to its leading numeric value before
                            ' display.
                            txtdis.Text = Val(dr.Item(11))
                            ' A null disc_per shows as 0.
                            txtDisPer.Text = IIf(Not IsDBNull(dr.Item(31)), dr.Item(31), 0)
                            If Not IsDBNull(dr.Item(32)) Then
                                ' emp_id is turned into display text through fetchStaff; when it
                                ' is null, cmbEngg keeps its previous text.
                                cmbEngg.Text = fetchStaff(dr.Item(32))
                            End If
                            If Not IsDBNull(dr.Item(33)) Then
                                lblRefNo.Text = dr.Item(33)
                            Else
                                lblRefNo.Text = ""
                            End If
                            ' CGST and SGST totals default to 0 and the customer GST number to
                            ' blank. State and state code are read by name, and adv (39) and tcs
                            ' (40) fill cmbadv and txttds.
                            txtcgstt.Text = IIf(IsDBNull(dr.Item(34)), 0, dr.Item(34))
                            txtsgstt.Text = IIf(IsDBNull(dr.Item(35)), 0, dr.Item(35))
                            txtgst.Text = IIf(IsDBNull(dr.Item(36)), "", dr.Item(36))
                            cmbstate.Text = IIf(IsDBNull(dr.Item("cu_state")), "", dr.Item("cu_state"))
                            txtst_code.Text = IIf(IsDBNull(dr.Item("cu_st_code")), "", dr.Item("cu_st_code"))
                            cmbadv.Text = IIf(IsDBNull(dr.Item(39)), "", dr.Item(39))
                            txttds.Text = IIf(IsDBNull(dr.Item(40)), "", dr.Item(40))

                        End If
                    Else
                        ' A nonzero status gets the same returned handling as the return flag
                        ' above.
                        MsgBox("Invoice returned", MsgBoxStyle.Information, "Returned")
                        btnPrintNew.Enabled = False
                        btndPrint.Enabled = False
                        btneprint.Enabled = False
                        lblRefNo.Text = ""
                        dr.Close()
                        dupcon.Close()
                        Exit Sub
                    End If
                End While
            Else
                ' An unmatched number or year lands here; only btnPrintNew and btneprint are
                ' disabled on this path.
                MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
                btnPrintNew.Enabled = False
                btneprint.Enabled = False
                dr.Close()
                dupcon.Close()
                Exit Sub
            End If

            ' The header reader must close before the detail command runs, because a connection
            ' without multiple active result sets allows one open reader at a time.
            dr.Close()
            dupcon.Close()


            ' Takes only lines with status 0, in itemslno order so the grid follows the stored
            ' line order. Unlike the header query, this one has no financial-year filter.
            cn = New SqlCommand("select itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,tax_type,mrp1,Discount,barcode,subcategory,nos,pcs,FreeQty,extaxper,extax,taxableval,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode,s_qty,s_unit,cess,route,bonus from salesdetails where invoiceno=@invoiceno and status=0 order by itemslno", dupcon)
            cn.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper
            If dupcon.State = ConnectionState.Closed Then
                dupcon.Open()
            End If
            dr = cn.ExecuteReader
            While dr.Read
                ' When the grid shows its new-row placeholder, Rows.Add inserts at the
                ' placeholder's position, so this index addresses the added row.
                Dim index As Integer = dgviewitem.NewRowIndex
                dgviewitem.Rows.Add()
                ' Cells 1 to 10 are filled by position from ordinals 0 to 9, and cell 0 is not set
                ' here.
                dgviewitem.Rows(index).Cells(1).Value = dr.Item(0)
                dgviewitem.Rows(index).Cells(2).Value = dr.Item(1)
                dgviewitem.Rows(index).Cells(3).Value = dr.Item(2)
                dgviewitem.Rows(index).Cells(4).Value = dr.Item(3)
                dgviewitem.Rows(index).Cells(5).Value = dr.Item(4)
                dgviewitem.Rows(index).Cells(6).Value = dr.Item(5)
                dgviewitem.Rows(index).Cells(7).Value = dr.Item(6)
                dgviewitem.Rows(index).Cells(8).Value = dr.Item(7)
                dgviewitem.Rows(index).Cells(9).Value = dr.Item(8)
                dgviewitem.Rows(index).Cells(10).Value = dr.Item(9)
                dgviewitem.Rows(index).Cells("colbcode").Value = dr.Item(10)
                dgviewitem.Rows(index).Cells("colventor").Value = dr.Item(11)
                dgviewitem.Rows(index).Cells("coltax_type").Value = dr.Item(12)
                dgviewitem.Rows(index).Cells("colmrp").Value = dr.Item(13)
                dgviewitem.Rows(index).Cells("coldis").Value = dr.Item(14)
                dgviewitem.Rows(index).Cells("colbarcode").Value = dr.Item(15)
                dgviewitem.Rows(index).Cells("colsubcategory").Value = dr.Item(16)
                dgviewitem.Rows(index).Cells("colQty").Value = dr.Item(17)
                dgviewitem.Rows(index).Cells("colPcs").Value = dr.Item(18)
                dgviewitem.Rows(index).Cells("colcess").Value = dr.Item("cess")
                dgviewitem.Rows(index).Cells("colbonus").Value = dr.Item("bonus")
                ' With no stored s_qty, the unit and box count come from the item master through
                ' fetch_uom, keyed by itemcode (28). With box_in_print "YES", nos 2, pcs 12 and
                ' equatingunit 6 give 2*12/6 = 4 under punit. Otherwise the count is 24 under
                ' sunit.
                If IsDBNull(dr.Item("s_qty")) = True Then
                    If box_in_print.ToUpper = "YES" Then
                        dgviewitem.Rows(index).Cells("coluom").Value = fetch_uom(dr.Item(28), "punit")
                        eq = fetch_uom(dr.Item(28), "equatingunit")
                        dgviewitem.Rows(index).Cells("colbox").Value = dr.Item(17) * dr.Item(18) / CDbl(eq)
                    Else
                        dgviewitem.Rows(index).Cells("coluom").Value = fetch_uom(dr.Item(28), "sunit")
                        dgviewitem.Rows(index).Cells("colbox").Value = dr.Item(17) * dr.Item(18)
                    End If
                Else
                    dgviewitem.Rows(index).Cells("coluom").Value = dr.Item("s_unit")
                    dgviewitem.Rows(index).Cells("colbox").Value = dr.Item("s_qty")
                End If
                dgviewitem.Rows(index).Cells("colfreeqty").Value = dr.Item(19)
                ' Null excise and taxable values show as empty strings.
                dgviewitem.Rows(index).Cells("colExPer").Value = IIf(IsDBNull(dr.Item(20)), "", dr.Item(20))
                dgviewitem.Rows(index).Cells("colEx").Value = IIf(IsDBNull(dr.Item(21)), "", dr.Item(21))
                dgviewitem.Rows(index).Cells("colTaxable").Value = IIf(IsDBNull(dr.Item(22)), "", dr.Item(22))
                ' A null battery serial shows the literal "nill".
                If Not IsDBNull(dr.Item(23)) Then
                    dgviewitem.Rows(index).Cells("colBatterySlNo").Value = dr.Item(23)
                Else
                    dgviewitem.Rows(index).Cells("colBatterySlNo").Value = "nill"
                End If
                ' Null per-line GST rates and amounts show as 0.
                If dr.Item(24) Is DBNull.Value Then
                    dgviewitem.Rows(index).Cells("colCGST").Value = 0
                Else
                    dgviewitem.Rows(index).Cells("colCGST").Value = dr.Item(24)
                End If
                If dr.Item(25) Is DBNull.Value Then
                    dgviewitem.Rows(index).Cells("colcgstamt").Value = 0
                Else
                    dgviewitem.Rows(index).Cells("colcgstamt").Value = dr.Item(25)
                End If
                If dr.Item(26) Is DBNull.Value Then
                    dgviewitem.Rows(index).Cells("colSGST").Value = 0
                Else
                    dgviewitem.Rows(index).Cells("colSGST").Value = dr.Item(26)
                End If
                If dr.Item(27) Is DBNull.Value Then
                    dgviewitem.Rows(index).Cells("colsgstamt").Value = 0
                Else
                    dgviewitem.Rows(index).Cells("colsgstamt").Value = dr.Item(27)
                End If
                dgviewitem.Rows(index).Cells("colitemcode").Value = dr.Item(28)

                ' Reads back this row's colNetVal, coldis, coltaxamt and colcess cells, so it
                ' relies on their being set earlier in this pass; Val turns an empty cell into 0.
                ' For example, 100 - 5 + 17.1 + 1 gives 113.1.
                dgviewitem.Rows(index).Cells("coltotal1").Value = Math.Round(Val(dgviewitem.Rows(index).Cells("colNetVal").Value) - Val(dgviewitem.Rows(index).Cells("coldis").Value) + Val(dgviewitem.Rows(index).Cells("coltaxamt").Value) + Val(dgviewitem.Rows(index).Cells("colcess").Value), 2)
                ' Each row overwrites the route box, so the last line's route remains.
                txtroute.Text = dr.Item("route")

            End While
            dr.Close()
            dupcon.Close()
            dgviewitem.Enabled = True
            ' Each of the four blocks checks one option button against its type code. The header
            ' pass already checks the option that matches hdtype, so a mismatch comes from a
            ' stored code outside the four with another option still checked.
            If rbopt1.Checked = True Then
                If hdtype = "8d" Then
                    btnReprint.Enabled = False
                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = True
                    btneprint.Enabled = True
                    btnPrintNew.Focus()
                Else
                    btneprint.Enabled = False

                    btnPrintNew.Enabled = False
                    MsgBox("Form types does not match", MsgBoxStyle.Information, "Not matching")
                    btnPrintNew.Enabled = False
                    BtnPrint1.Enabled = False
                    btnReprint.Enabled = False
                    Call clear()
                End If
            End If

            If rbopt3.Checked = True Then
                If hdtype = "8" Then
                    btnReprint.Enabled = False
                    btnPrintNew.Enabled = True
                    btneprint.Enabled = True
                    BtnPrint1.Enabled = True

                    btnPrintNew.Focus()
                Else
                    MsgBox("Form types does not match", MsgBoxStyle.Information, "Not matching")
                    btnPrintNew.Enabled = False
                    btnReprint.Enabled = False
                    btneprint.Enabled = False
                    BtnPrint1.Enabled = False

                    Call clear()
                End If
            End If

            If rbopt2.Checked = True Then

                If hdtype = "8b" Then
                    btnReprint.Enabled = False

                    btnPrintNew.Enabled = True
                    btneprint.Enabled = True
                    BtnPrint1.Enabled = True
                    ' When both buttons are visible, btnPrintNew takes focus last and keeps it.
                    If BtnPrint1.Visible = True Then
                        BtnPrint1.Focus()
                    End If
                    If btnPrintNew.Visible = True Then
                        btnPrintNew.Focus()
                    End If

                Else
                    MsgBox("Form types does not match", MsgBoxStyle.Information, "Not matching")
                    btnPrintNew.Enabled = False
                    btnReprint.Enabled = False
                    btneprint.Enabled = False
                    BtnPrint1.Enabled = False
                    Call clear()
                End If
            End If

            If rbopt4.Checked = True Then
                If hdtype = "8h" Then
                    btnReprint.Enabled = False

                    btnPrintNew.Enabled = True
                    BtnPrint1.Enabled = True
                    btneprint.Enabled = True
                    btnPrintNew.Focus()
                Else

                    MsgBox("Form types does not match", MsgBoxStyle.Information, "Not matching")
                    btnPrintNew.Enabled = False
                    btnReprint.Enabled = False
                    btneprint.Enabled = False
                    BtnPrint1.Enabled = False

                    Call clear()
                End If
            End If

            ' Only the second sizing mode stays in effect for the grid afterward.
            dgviewitem.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader
            dgviewitem.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCellsExceptHeader


        Catch ex As SqlException
            ' Any SqlException from either query ends here; the box is emptied and refocused so
            ' another number can be typed.
            MsgBox("No such record", MsgBoxStyle.Information)

            txtInvoiceNo.Clear()
            txtInvoiceNo.Focus()
        End Try

    End Sub
End Class

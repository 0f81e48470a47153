' Reloads a saved sales invoice into the entry form so it can be printed again.
' reloadduplicatemodify first reads the header row from salesmaster for the invoice number and
' financial year typed on the form, and fills the customer, amount, payment and GST controls. It
' then reads the item rows from salesdetails into dgviewitem. Last, it compares the loaded invoice
' type with the checked option button, and either enables the print buttons or clears the form.
' Both queries share the dupcon connection: each opens it only when closed, and the method closes
' it after use. The smaller handlers turn on the quantity box and add button, and turn the add
' button on or off from the unit price.
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Drawing.Printing

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports OnBarcode.Barcode


Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method fills the form in this order: clear the grid, load the header, load the details,
    ''' then check the type. It reads the key from txtInvoiceNo and txtfyear, so both must be filled
    ''' before it is called.
    ''' </summary>
    Public Sub reloadduplicatemodify()
        Try

            ' Empties the grid first so the reloaded items replace any rows left from an earlier
            ' invoice instead of being appended to them.
            dgviewitem.Rows.Clear()

            Dim slno As Integer
            Dim cmd As SqlCommand
            Dim dr As SqlDataReader
            Dim ck As Object = 1
            Dim invoice_type As String

            ' Every read below uses column position, so dr(10) is status, dr(24) sid, dr(30) estno
            ' and dr(40) tcs. Adding or reordering a column in this select shifts every index that
            ' follows it.
            cmd = New SqlClient.SqlCommand("select BillDate,invoicetype, Custname,address,cst,tin, Subtotal, Cessamt, taxamt,GrantTotal,status,discount,paidamt,balamt,mode,cno,camt,chdate,oldbalance,bankname,checkstate,fright,cashreceived,change,sid,RoundOff,orderno,ex_dutytax,morderno,RETURN_STATUS,estno,disc_per,emp_id,refno,cgst,sgst,cu_gst, cu_state, cu_st_code,adv,tcs from salesmaster where invoiceno=@invoiceno and fina_year=@fina_year", dupcon)

            ' The number is trimmed and uppercased, so " ab12" looks up "AB12". The detail query
            ' below uses the same normalised value.
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
            ' Opens the shared connection only when it is closed, because calling Open on a
            ' connection that is already open raises an exception.
            If dupcon.State = ConnectionState.Closed Then dupcon.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                ' If several header rows match, each pass overwrites the controls, so the values
                ' from the last row read stay on the form.
                While dr.Read
                    ck = dr(10)
                    invoice_type = dr(1)
                    lblest.Text = IIf(Not IsDBNull(dr(30)), dr(30), "")
                    ' Maps the stored type code to an option button. A code other than these four
                    ' checks no button, and the type check further down relies on this setting.
                    If invoice_type = "8d" Then
                        rbopt1.Checked = True
                    ElseIf invoice_type = "8" Then
                        rbopt3.Checked = True
                    ElseIf invoice_type = "8b" Then
                        rbopt2.Checked = True
                    ElseIf invoice_type = "8h" Then
                        rbopt4.Checked = True
                    End If

                    ' The phone number is looked up from the customer name only when the name is
                    ' not empty.
                    txtTo.Text = dr(2)
                    If txtTo.Text <> "" Then
                        txtphone.Text = fetchphone(txtTo.Text)
                    End If



                    dtpdate.Value = dr(0)

                    txtaddress.Text = dr(3)
                    txtTin.Text = dr(5)
                    txtCST.Text = dr(4)

                    ' These amount columns are assigned without a DBNull check, so they must hold
                    ' values. Math.Round keeps two decimals, for example 123.456 becomes 123.46.
                    txtSubTotal.Text = Math.Round(dr(6), 2)
                    txtCess.Text = Math.Round(dr(7), 2)
                    txtTotaltax.Text = Math.Round(dr(8), 2)
                    txtGrandTotal.Text = Math.Round(dr(9), 2)
                    txtPAmt.Text = Math.Round(dr(12), 2)
                    txtGrandTotal.Text = Math.Round(dr(9), 2)

                    txtBAmt.Text = Math.Round(dr(13), 2)
                    txtOrderNo.Text = IIf(IsDBNull(dr(26)), "", dr(26))
                    txtTotExDuty.Text = IIf(IsDBNull(dr(27)), "", dr(27))
                    txtManOrdNo.Text = IIf(IsDBNull(dr(28)), "", dr(28))

                    ' Payment mode "Both" checks rb1 and rb4 together. It then chooses rb5 when
                    ' checkstate is 1 or "True", and rb6 otherwise.
                    If dr(14) = "Cash" Then
                        rb1.Checked = True
                    ElseIf dr(14) = "Checque thru bank" Then
                        rb2.Checked = True
                    ElseIf dr(14) = "Cash thru bank" Then
                        rb3.Checked = True
                    ElseIf dr(14) = "Both" Then
                        rb1.Checked = True
                        rb4.Checked = True
                        If dr(20) = 1 Or dr(20) = "True" Then
                            rb5.Checked = True

                        Else
                            rb6.Checked = True

                        End If
                    End If

                    txtcno.Text = dr(15)
                    txtcamt.Text = Math.Round(dr(16), 2)
                    dtpcdate.Value = dr(17)
                    txtoldbalance.Text = dr(18)
                    txtBAmt.Text = Math.Round(dr(13), 2)
                    ' Locks the grid and the payment fields so the reloaded bill is shown
                    ' read-only. The grid is enabled again once the detail rows are loaded.
                    dgviewitem.Enabled = False
                    txtdis.ReadOnly = True
                    txtPAmt.ReadOnly = True
                    GroupBox3.Enabled = False
                    txtcno.ReadOnly = True
                    txtcamt.ReadOnly = True
                    dtpcdate.Enabled = False
                    If dr(19) Is DBNull.Value Then
                        cbobank.Text = ""
                    Else
                        cbobank.Text = dr(19)
                    End If
                    If dr(21) Is DBNull.Value Then
                        txtfright.Text = 0
                    Else
                        txtfright.Text = Math.Round(dr(21), 2)
                    End If

                    txtCashreceived.Text = Math.Round(dr(22), 2)
                    txtChange.Text = Math.Round(dr(23), 2)
                    If dr(25) Is DBNull.Value Then
                        txtroundoff.Text = 0
                    Else
                        txtroundoff.Text = Math.Round(dr(25), 3)
                    End If

                    ' When sid is null, the label shows the invoice number without its first
                    ' character, so "A1023" shows "1023".
                    If dr(24) Is DBNull.Value Then
                        lblestinno.Text = txtInvoiceNo.Text.Trim.Remove(0, 1)
                    Else
                        lblestinno.Text = dr(24)
                    End If


                    ' Val takes the leading numeric part of the discount, so "12.5" gives 12.5.
                    txtdis.Text = Val(dr(11))

                    txtDisPer.Text = IIf(Not IsDBNull(dr(31)), dr(31), 0)

                    If Not IsDBNull(dr(32)) Then
                        cmbEngg.Text = fetchStaff(dr(32))
                    End If

                    If Not IsDBNull(dr(33)) Then
                        lblRefNo.Text = dr(33)
                    Else
                        lblRefNo.Text = ""
                    End If

                    ' A null GST amount shows as 0, and a null text field (GST number, state,
                    ' code, advance, tcs) shows as empty.
                    txtcgstt.Text = IIf(IsDBNull(dr(34)), 0, dr(34))
                    txtsgstt.Text = IIf(IsDBNull(dr(35)), 0, dr(35))
                    txtgst.Text = IIf(IsDBNull(dr(36)), "", dr(36))
                    cmbstate.Text = IIf(IsDBNull(dr(37)), "", dr(37))
                    txtst_code.Text = IIf(IsDBNull(dr(38)), "", dr(38))
                    cmbadv.Text = IIf(IsDBNull(dr(39)), "", dr(39))
                    txttds.Text = IIf(IsDBNull(dr(40)), "", dr(40))

                End While
            Else
                ' When no header row is found, printing is disabled and the method returns before
                ' loading any details. The Finally block still runs.
                MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
                btnPrintNew.Enabled = False
                btneprint.Enabled = False
                dr.Close()
                dupcon.Close()
                Exit Sub
            End If
            dr.Close()

            dupcon.Close()

            ' Only rows with status 0 are loaded, matched on the invoice number alone, and ordered
            ' by slno so the grid keeps the original entry order.
            cmd = New SqlClient.SqlCommand("select itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,tax_type,mrp1,Discount,barcode,subcategory,nos,pcs,FreeQty,extaxper,extax,taxableval,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode from salesdetails where invoiceno=@invoiceno and status=0 order by slno", dupcon)
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper

            If dupcon.State = ConnectionState.Closed Then dupcon.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ' Reads the index of the new-row placeholder before Add, and the added row takes
                ' that index. With 3 item rows the placeholder is at 3, so slno is 3 and Rows(3)
                ' is the row just added. This depends on the grid showing the placeholder row.
                slno = dgviewitem.NewRowIndex
                dgviewitem.Rows.Add()
                ' Cells 1 to 10 are filled by position and cell 0 is left unset. The remaining
                ' cells are addressed by column name.
                dgviewitem.Rows(slno).Cells(1).Value = dr(0)
                dgviewitem.Rows(slno).Cells(2).Value = dr(1)
                dgviewitem.Rows(slno).Cells(3).Value = dr(2)
                dgviewitem.Rows(slno).Cells(4).Value = dr(3)
                dgviewitem.Rows(slno).Cells(5).Value = dr(4)
                dgviewitem.Rows(slno).Cells(6).Value = dr(5)
                dgviewitem.Rows(slno).Cells(7).Value = dr(6)
                dgviewitem.Rows(slno).Cells(8).Value = dr(7)
                dgviewitem.Rows(slno).Cells(9).Value = dr(8)
                dgviewitem.Rows(slno).Cells(10).Value = dr(9)
                dgviewitem.Rows(slno).Cells("colbcode").Value = dr(10)
                dgviewitem.Rows(slno).Cells("colventor").Value = dr(11)
                dgviewitem.Rows(slno).Cells("coltax_type").Value = dr(12)
                dgviewitem.Rows(slno).Cells("colmrp").Value = dr(13)
                dgviewitem.Rows(slno).Cells("coldis").Value = dr(14)
                dgviewitem.Rows(slno).Cells("colbarcode").Value = dr(15)
                dgviewitem.Rows(slno).Cells("colsubcategory").Value = dr(16)
                dgviewitem.Rows(slno).Cells("colQty").Value = dr(17)
                dgviewitem.Rows(slno).Cells("colPcs").Value = dr(18)
                dgviewitem.Rows(slno).Cells("colfreeqty").Value = dr(19)
                dgviewitem.Rows(slno).Cells("colExPer").Value = IIf(IsDBNull(dr(20)), "", dr(20))
                dgviewitem.Rows(slno).Cells("colEx").Value = IIf(IsDBNull(dr(21)), "", dr(21))
                dgviewitem.Rows(slno).Cells("colTaxable").Value = IIf(IsDBNull(dr(22)), "", dr(22))
                ' A missing battery serial is shown as the text "nill" rather than left empty.
                If Not IsDBNull(dr(23)) Then
                    dgviewitem.Rows(slno).Cells("colBatterySlNo").Value = dr(23)
                Else
                    dgviewitem.Rows(slno).Cells("colBatterySlNo").Value = "nill"
                End If


                ' Null GST percentages and amounts show as 0, so later arithmetic on these cells
                ' finds a number.
                If dr(24) Is DBNull.Value Then
                    dgviewitem.Rows(slno).Cells("colCGST").Value = 0
                Else
                    dgviewitem.Rows(slno).Cells("colCGST").Value = dr(24)
                End If
                If dr(25) Is DBNull.Value Then
                    dgviewitem.Rows(slno).Cells("colcgstamt").Value = 0
                Else
                    dgviewitem.Rows(slno).Cells("colcgstamt").Value = dr(25)
                End If
                If dr(26) Is DBNull.Value Then
                    dgviewitem.Rows(slno).Cells("colSGST").Value = 0
                Else
                    dgviewitem.Rows(slno).Cells("colSGST").Value = dr(26)
                End If
                If dr(27) Is DBNull.Value Then
                    dgviewitem.Rows(slno).Cells("colsgstamt").Value = 0
                Else
                    dgviewitem.Rows(slno).Cells("colsgstamt").Value = dr(27)
                End If
                dgviewitem.Rows(slno).Cells("colitemcode").Value = dr(28)
            End While
            dr.Close()
            dupcon.Close()
            ' Enables the grid again after it was disabled while the header loaded, so the items
            ' can be browsed.
            dgviewitem.Enabled = True

            ' Each of the four blocks checks one option button against the stored type. A match
            ' enables printing and focuses a print button. A mismatch shows a message, disables
            ' all print buttons and calls clear() to reset the form.
            If rbopt1.Checked = True Then
                If invoice_type = "8d" Then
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
                    clear()
                End If
            End If
            If rbopt3.Checked = True Then
                If invoice_type = "8" Then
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
                    clear()
                End If

            End If
            If rbopt2.Checked = True Then
                If invoice_type = "8b" Then
                    btnReprint.Enabled = False
                    btnPrintNew.Enabled = True
                    btneprint.Enabled = True
                    BtnPrint1.Enabled = True
                    ' When both print buttons are visible, btnPrintNew ends with the focus because
                    ' it is focused second.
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
                    clear()
                End If
            End If
            If rbopt4.Checked = True Then
                If invoice_type = "8h" Then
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
                    clear()
                End If
            End If
        Catch ex As SqlException
            ' Any SqlException, such as a failed open or query, is reported as a missing record.
            ' The invoice box is then emptied and focused for a new entry.
            MsgBox("No such record", MsgBoxStyle.Information)
            txtInvoiceNo.Clear()
            txtInvoiceNo.Focus()
        Finally
            ' Closes the connection when an exception left it open. On the normal path it is
            ' already closed, so nothing happens.
            If dupcon.State <> ConnectionState.Closed Then dupcon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Once the first option is checked, quantity entry and the add button are turned on and the
    ''' cursor moves to the customer name.
    ''' </summary>
    Private Sub rbopt1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If rbopt1.Checked = True Then


            txtQty.Enabled = True
            btnAdd.Enabled = True
            txtTo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike rbopt1's handler, this body runs whether the button was checked or unchecked.
    ''' </summary>
    Private Sub rbopt2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        txtQty.Enabled = True
        btnAdd.Enabled = True
        txtTo.Focus()
    End Sub

    Private Sub txtUP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUP.TextChanged
        Try
            ' The text is converted to a number for the comparison, so "0" and "0.00" both disable
            ' the add button. Text that cannot be converted, such as "" or "abc", throws, the
            ' empty Catch swallows the exception, and btnAdd keeps its previous state.
            If txtUP.Text = 0 Then
                btnAdd.Enabled = False
            Else
                btnAdd.Enabled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class

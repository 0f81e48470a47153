' Loads a saved sales invoice back into the form, keyed by the number in txtInvoiceNo. The
' salesmaster header is read first into the text boxes, date pickers and payment-mode radio
' buttons, and the payment and discount controls are locked. The matching salesdetails lines are
' then read into dgviewitem. Last, the print buttons are enabled and one print option is chosen
' from the invoice type. Both queries share con.sqlcon, which is opened only when closed and
' closed after each reader. A missing or returned invoice shows a message, disables btnPrintNew
' and stops before any lines load.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form


    Sub reload()

        Try
            ' The grid is emptied first, so a missing or returned invoice leaves no lines from an
            ' earlier load. The header text boxes are not cleared.
            dgviewitem.Rows.Clear()
            Dim status As Object
            Dim rowIndex As Integer
            Dim option1 As String

            ' This default is overwritten by column 10 of every header row read, so it never
            ' decides a branch on its own.
            status = 1


            ' Every read(n) below depends on the position in this select list, for example 10
            ' status, 14 mode, 19 checkstate, 20 fright and 27 tcs. Inserting or reordering a
            ' column shifts all of them.
            Dim com As New SqlCommand("select BillDate,invoicetype, Custname,address,cst,tin, Subtotal, Cessamt, taxamt,GrantTotal,status,discount,paidamt,balamt,mode,cno,camt,chdate,oldbalance,checkstate,fright,cgst,sgst,cu_gst,cu_state,cu_st_code,adv,tcs from salesmaster where invoiceno=@invoiceno", con.sqlcon)
            com.Parameters.AddWithValue("@invoiceno", txtInvoiceNo.Text)
            ' An already open connection is reused, but it is still closed after the reader.
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim read As SqlDataReader
            read = com.ExecuteReader
            If read.HasRows = True Then

                ' If several header rows share the invoice number, each one overwrites the fields.
                ' A later row whose status is not 0 still aborts the load.
                Do While read.Read
                    status = read.Item(10)
                    ' Only status 0 counts as a live invoice. Any other value takes the returned
                    ' path.
                    If status = 0 Then

                        ' The invoice type is kept until the end, where it picks the print option.
                        option1 = read(1)
                        txtTo.Text = read(2)
                        If txtTo.Text <> "" Then
                            ' The phone lookup is passed the customer name and is skipped when the
                            ' name is empty.
                            txtphone.Text = fetchphone(txtTo.Text)
                        End If
                        ' Columns read here without a DBNull check must hold values. A null raises
                        ' an exception, the Catch shows it and ends the load, and the form stays
                        ' partly filled.
                        dtpdate.Value = read(0)
                        txtaddress.Text = read(3)
                        txtTin.Text = read(5)
                        txtCST.Text = read(4)
                        ' Each amount is rounded to two places before it becomes text, so 123.456
                        ' shows as 123.46.
                        txtSubTotal.Text = Math.Round(read(6), 2)
                        txtCess.Text = Math.Round(read(7), 2)
                        txtTotaltax.Text = Math.Round(read(8), 2)
                        txtGrandTotal.Text = Math.Round(read(9), 2)
                        txtdis.Text = Math.Round(read(11), 2)
                        txtPAmt.Text = Math.Round(read(12), 2)
                        txtGrandTotal.Text = Math.Round(read(9), 2)
                        txtBAmt.Text = Math.Round(read(13), 2)
                        ' Modes are matched as exact strings, and an unmatched mode leaves the
                        ' radio buttons as they were. "Both" checks rb1 and rb4, then uses
                        ' checkstate: 1 checks rb5 and any other value checks rb6.
                        If read.Item(14) = "Cash" Then
                            rb1.Checked = True
                        ElseIf read(14) = "Checque thru bank" Then
                            rb2.Checked = True
                        ElseIf read(14) = "Cash thru bank" Then
                            rb3.Checked = True
                        ElseIf read(14) = "Both" Then
                            rb1.Checked = True
                            rb4.Checked = True
                            If read.Item(19) = 1 Then
                                rb5.Checked = True
                            Else
                                rb6.Checked = True
                            End If
                        End If
                        txtcno.Text = read(15)
                        txtcamt.Text = Math.Round(read.Item(16), 2)
                        dtpcdate.Value = read(17)
                        txtoldbalance.Text = read(18)
                        txtBAmt.Text = Math.Round(read(13), 2)
                        ' A null freight shows as 0 instead of raising an exception like the
                        ' unchecked columns do.
                        If read(20) Is System.DBNull.Value Then
                            txtfright.Text = 0
                        Else
                            txtfright.Text = Math.Round(read(20), 2)
                        End If


                        ' Null GST amounts show as 0, and null text columns below show as empty.
                        txtcgstt.Text = IIf(IsDBNull(read(21)), 0, read(21))
                        txtsgstt.Text = IIf(IsDBNull(read(22)), 0, read(22))
                        txtgst.Text = IIf(IsDBNull(read(23)), "", read(23))
                        cmbstate.Text = IIf(IsDBNull(read(24)), "", read(24))
                        txtst_code.Text = IIf(IsDBNull(read(25)), "", read(25))
                        cmbadv.Text = IIf(IsDBNull(read(26)), "", read(26))
                        txttds.Text = IIf(IsDBNull(read(27)), "", read(27))


                        ' The grid is disabled here and enabled again only after its lines have
                        ' been loaded.
                        dgviewitem.Enabled = False

                        txtdis.ReadOnly = True
                        txtPAmt.ReadOnly = True
                        GroupBox3.Enabled = False
                        txtcno.ReadOnly = True
                        txtcamt.ReadOnly = True
                        dtpcdate.Enabled = False
                    Else
                        ' Exit Sub skips the closes further down, so the reader and connection are
                        ' closed here first.
                        MsgBox("Invoice returned", MsgBoxStyle.Information, "Returned")
                        btnPrintNew.Enabled = False
                        read.Close()
                        con.sqlcon.Close()
                        Exit Sub
                    End If
                Loop

            Else
                ' No header row matched the invoice number, so no lines are read.
                MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
                btnPrintNew.Enabled = False
                read.Close()
                con.sqlcon.Close()
                Exit Sub
            End If
            read.Close()
            con.sqlcon.Close()

            ' Only detail lines with status 0 are loaded into the grid.
            Dim sales As New SqlCommand("select itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,bcode,ventor,FreeQty,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode from salesdetails where invoiceno=@invoiceno and status=0", con.sqlcon)
            sales.Parameters.AddWithValue("@invoiceno", txtInvoiceNo.Text)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim reader As SqlDataReader
            reader = sales.ExecuteReader

            Do While reader.Read
                ' The index is taken before Rows.Add, while it still points at the grid's new-row
                ' placeholder. Add inserts at that position, so rowIndex addresses the added row.
                ' In an empty grid it is 0, and the placeholder moves to 1.
                rowIndex = dgviewitem.NewRowIndex

                dgviewitem.Rows.Add()
                ' Cells 1 to 10 are filled by position from reader columns 0 to 9, which leaves
                ' cell 0 untouched. The later cells are addressed by name.
                dgviewitem.Rows(rowIndex).Cells(1).Value = reader(0)
                dgviewitem.Rows(rowIndex).Cells(2).Value = reader(1)
                dgviewitem.Rows(rowIndex).Cells(3).Value = reader(2)
                dgviewitem.Rows(rowIndex).Cells(4).Value = reader(3)
                dgviewitem.Rows(rowIndex).Cells(5).Value = reader(4)
                dgviewitem.Rows(rowIndex).Cells(6).Value = reader(5)
                dgviewitem.Rows(rowIndex).Cells(7).Value = reader(6)
                dgviewitem.Rows(rowIndex).Cells(8).Value = reader(7)
                dgviewitem.Rows(rowIndex).Cells(9).Value = reader(8)
                dgviewitem.Rows(rowIndex).Cells(10).Value = reader(9)
                dgviewitem.Rows(rowIndex).Cells("colbcode").Value = reader(10)
                dgviewitem.Rows(rowIndex).Cells("colventor").Value = reader(11)

                ' Null CGST and SGST rates and amounts go into the grid as 0.
                If reader.Item(13) Is DBNull.Value Then
                    dgviewitem.Rows(rowIndex).Cells("colCGST").Value = 0
                Else
                    dgviewitem.Rows(rowIndex).Cells("colCGST").Value = reader(13)
                End If
                If reader.Item(14) Is DBNull.Value Then
                    dgviewitem.Rows(rowIndex).Cells("colcgstamt").Value = 0
                Else
                    dgviewitem.Rows(rowIndex).Cells("colcgstamt").Value = reader(14)
                End If
                If reader.Item(15) Is DBNull.Value Then
                    dgviewitem.Rows(rowIndex).Cells("colSGST").Value = 0
                Else
                    dgviewitem.Rows(rowIndex).Cells("colSGST").Value = reader(15)
                End If
                If reader.Item(16) Is DBNull.Value Then
                    dgviewitem.Rows(rowIndex).Cells("colsgstamt").Value = 0
                Else
                    dgviewitem.Rows(rowIndex).Cells("colsgstamt").Value = reader(16)
                End If
                dgviewitem.Rows(rowIndex).Cells("colitemcode").Value = reader(17)

            Loop
            reader.Close()
            con.sqlcon.Close()

            ' These button states are the same for every invoice type. The branch below sets them
            ' again along with the print-option radios.
            dgviewitem.Enabled = True
            btnReprint.Enabled = False
            btnPrintNew.Enabled = True
            btndPrint.Enabled = True
            btnPrintNew.Focus()

            ' Type "8d" allows only rbopt1 and "8b" allows only rbopt2. Any other type, including
            ' an empty one, allows only rbopt3, and the one allowed option is checked.
            If option1 = "8d" Then
                btnReprint.Enabled = False
                btnPrintNew.Enabled = True
                btndPrint.Enabled = True
                rbopt2.Enabled = False
                rbopt3.Enabled = False
                rbopt1.Enabled = True
                rbopt1.Checked = True
                btnPrintNew.Focus()
            ElseIf option1 = "8b" Then
                btnReprint.Enabled = False
                btnPrintNew.Enabled = True
                btndPrint.Enabled = True
                rbopt2.Enabled = True
                rbopt1.Enabled = False
                rbopt3.Enabled = False
                rbopt2.Checked = True
                btnPrintNew.Focus()
            Else
                btnReprint.Enabled = False
                btnPrintNew.Enabled = True
                btndPrint.Enabled = True
                rbopt2.Enabled = False
                rbopt1.Enabled = False
                rbopt3.Enabled = True
                rbopt3.Checked = True
                rbopt2.Checked = False
                btnPrintNew.Focus()
            End If
        Catch ex As Exception
            ' A failure while filling grid lines keeps the rows already added and skips the button
            ' setup below.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

' Resets a sales-entry form to a blank "Petty Sales" invoice, removes item rows from its grid
' while rebuilding the totals, and records a bonus row in the database. The clear button runs
' clear first, which wipes the fields and reads the terms table and company settings to choose the
' print button and the discount inputs. It then reruns the form's load handler and the handler of
' the checked option button. Row removal zeroes the tax, discount and subtotal boxes, rebuilds
' them from the remaining rows, and then calls total_change. The bonus insert uses the shared con1
' connection and trans transaction, so both must be open before it runs.
Imports System.Data.SqlClient

Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Public WithEvents txtInvoiceNo As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Returns 0 for DBNull or for any value whose string form is empty, and otherwise returns the
    ''' value unchanged; for example, DBNull gives 0, "" gives 0 and "12.5" gives "12.5".
    ''' </summary>
    Public Shared Function check_null(ByVal str)
        If IsDBNull(str) Then
            Return 0
        Else
            If (Convert.ToString(str) = "") Then
                Return 0
            Else
                Return str
            End If
        End If
    End Function

    ''' <summary>
    ''' The order matters here: clear wipes the fields first, then the load handler runs again, and
    ''' finally the option handlers reapply their own control states on top of those defaults.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call clear()
        INVFLAG = 0
        totbonus = 0.0
        dgviewitem.Enabled = False
        txtdis.ReadOnly = False
        txtPAmt.ReadOnly = False
        GroupBox3.Enabled = True
        txtcno.ReadOnly = False
        txtcamt.ReadOnly = False
        dtpcdate.Enabled = True
        rbopt1.Enabled = True
        rbopt2.Enabled = True
        rbopt3.Enabled = True
        btnPrintNew.Enabled = True
        Call Form8SalesEntry_Load(sender, e)
        txtTo.Focus()
        txtfright.Text = 0
        cbobank.Text = ""
        cbobank.Enabled = False
        cbobranch.Text = ""
        cbobranch.Enabled = False
        btneprint.Enabled = False
        BtnPrint.Enabled = False
        btndPrint.Enabled = False
        cboaccno.Enabled = False
        txtincentive.Text = ""
        chkinc.Checked = False
        ' Reruns the handler for whichever option button is still checked, so its enabling rules
        ' apply to the freshly cleared form.
        If rbopt1.Checked = True Then
            Call rbopt1_CheckedChanged_1(sender, e)
        ElseIf rbopt2.Checked = True Then
            Call rbopt2_CheckedChanged_1(sender, e)
        ElseIf rbopt3.Checked = True Then
            Call rbopt3_CheckedChanged(sender, e)
        ElseIf rbopt4.Checked = True Then
            Call rbopt4_CheckedChanged(sender, e)
        End If
        txtTo.Text = "Petty Sales"
        txtaddress.Text = "Petty Sales"
        btnReprint.Enabled = True
        txtDisPer.Text = 0
        If rb1.Checked = True Then
            txtCashreceived.ReadOnly = False
        End If
        If txtcode.Visible = True Then
            If rbopt1.Checked = True Then
                txtcode.Focus()
            ElseIf rbopt2.Checked = True Then
                txtcode.Focus()
            End If
        Else
            txtTo.Focus()
        End If
        ' txtTo was set to "Petty Sales" just above, so this condition holds after a clear and
        ' focus ends on cbocompany, overriding the earlier Focus calls.
        If UCase(txtTo.Text.Trim) = "PETTY SALES" Then cbocompany.Focus()
        txtInvoiceNo.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Puts every entry field back to its default, empties the item grid and AddNewMode is set to
    ''' True; the discount controls are then set from the company settings.
    ''' </summary>
    Private Sub clear()
        dgviewitem.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        lblStock.Visible = False
        lblRefNo.Text = ""
        AddNewMode = True

        txtTotExDuty.Text = 0
        txtroundoff.Text = 0
        txtTo.Clear()
        txtaddress.Clear()
        txtTin.Clear()
        txtCST.Clear()
        txtQty.Text = 0
        txtphone.Clear()
        dgviewitem.Rows.Clear()
        txtGrandTotal.Text = 0
        txtTotaltax.Text = 0
        txtoldbalance.Text = 0
        txtCess.Text = 0
        txtSubTotal.Text = 0
        txtGrandTotal.Text = 0
        txtPAmt.Text = 0
        txtBAmt.Text = 0
        txtdis.Text = 0
        lblbonus.Text = ""
        chkdis.Checked = False
        dtpcdate.Value = Date.Today
        dtpdate.Value = Date.Today
        txtCashreceived.Text = 0
        txtChange.Text = 0
        Dim adp As New SqlDataAdapter
        Dim dtpd As New DataTable
        Dim seqpd As String
        seqpd = "select * from terms"
        adp = New SqlDataAdapter(seqpd, con.dupcon)
        dtpd = New DataTable
        adp.Fill(dtpd)
        ' Shows btnPrintNew when the terms table has at least one row, and BtnPrint1 when it is
        ' empty.
        If dtpd.Rows.Count > 0 Then
            btnPrintNew.Visible = True
            BtnPrint1.Visible = False
        Else
            btnPrintNew.Visible = False
            BtnPrint1.Visible = True
        End If
        txtOrderNo.Clear()
        txtOrderNo.Enabled = True
        txtdis.Text = 0
        txtItemdis.Text = 0
        txtDisPer.Text = 0
        txtfright.Text = 0
        txtroundoff.Text = 0
        ' Builds the customer id as "Cust" followed by the value returned by AutoGenerate.
        lblCustID.Text = "Cust" & AutoGenerate()
        txtManOrdNo.Text = ""
        txtTo.Enabled = True
        If txtcode.Visible = True Then
            If rbopt1.Checked = True Then
                txtcode.Focus()
            ElseIf rbopt2.Checked = True Then
                txtcode.Focus()
            End If
        Else
            txtTo.Focus()
        End If
        Dim dts As New DataTable
        ' Reads the company settings row: column 4 picks item-wise or bill-level discount, and
        ' column 16 picks percentage or amount. Rows(0) requires at least one row to be returned.
        dts = op.selecttype(com.fetch_company)
        txtItemdis.Enabled = False
        txtdis.Enabled = False

        ' Examples: Itemwise with Percentage enables only txtItemdis, shows "Dis%" and unchecks
        ' chkdis. A non-itemwise amount setting enables only txtdis, shows "Dis" and checks
        ' chkdis.
        If dts.Rows(0).Item(4) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
            txtDisPer.Enabled = False
            If dts.Rows(0).Item(16) = "Percentage" Then
                lblDisc.Text = "Dis%"
                chkdis.Checked = False
            Else
                lblDisc.Text = "Dis"
                chkdis.Checked = True
            End If
        Else
            If dts.Rows(0).Item(16) = "Percentage" Then
                txtDisPer.Enabled = True
                txtdis.Enabled = False
                lblDisc.Text = "Dis%"
                chkdis.Checked = False
            Else
                txtDisPer.Enabled = False
                txtdis.Enabled = True
                lblDisc.Text = "Dis"
                chkdis.Checked = True
            End If
            txtItemdis.Text = 0
            txtItemdis.Enabled = False
        End If
        txtcgstt.Text = 0
        txtsgstt.Text = 0
        txtroute.Text = ""
        txtTo.Text = "Petty Sales"
        txtaddress.Text = "Petty Sales"
        GenerateBankID = ""
        txtgst.Text = ""
        cmbstate.Text = "KERALA"
        cmbadv.SelectedIndex = 0
        txttds.Text = 0

        If UCase(txtTo.Text.Trim) = "PETTY SALES" Then cbocompany.Focus()
    End Sub
    Public Sub dgviewitem_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        If dgviewitem.Rows.Count = 0 Then Exit Sub
        Try
            ' Acts only on clicks in column 0 where the current row's first cell reads "Remove",
            ' and asks for confirmation before deleting.
            If e.ColumnIndex = 0 And dgviewitem.CurrentRow.Cells(0).Value = "Remove" Then
                If MsgBox("Do you want to remove this row?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    dgviewitem.Rows.Remove(dgviewitem.CurrentRow)
                    ' Zeroes every running total so the loop below can rebuild it from the rows
                    ' left after the removal.
                    txtTotaltax.Text = 0
                    txtSubTotal.Text = 0
                    txtdis.Text = 0
                    txtDisPer.Text = 0
                    txtItemDutyTax.Text = 0
                    txtsgstt.Text = 0
                    txtcgstt.Text = 0
                    txtCess.Text = 0
                    ' Each running total is rounded to DecNo places after every row and formatted
                    ' with 2 decimals when DecNo is 2, and with 4 otherwise. For example, with
                    ' DecNo 2 and tax amounts 1.5 and 2.25, txtTotaltax becomes "1.50" and then
                    ' "3.75".
                    For i = 0 To dgviewitem.Rows.Count - 1
                        txtItemDutyTax.Text = Format(Math.Round(Val(txtItemDutyTax.Text) + Val(dgviewitem.Rows(i).Cells("colEx").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtTotaltax.Text = Format(Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtcgstt.Text = Format(Math.Round(Val(txtcgstt.Text) + dgviewitem.Rows(i).Cells("colcgstamt").Value, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtsgstt.Text = Format(Math.Round(Val(txtsgstt.Text) + dgviewitem.Rows(i).Cells("colsgstamt").Value, DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtCess.Text = Format(Math.Round(Val(txtCess.Text) + Val(dgviewitem.Rows(i).Cells("colcess").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        ' When DiscountSal is "NO" the subtotal sums colTaxable, and otherwise it
                        ' sums colNetVal. Only rows whose trimmed colfreeqty is "With Cost" add to
                        ' it; any other row has its colTaxable set to "0" and is left out of the
                        ' subtotal.
                        If DiscountSal = "NO" Then
                            If Trim(dgviewitem.Rows(i).Cells("colfreeqty").Value) = "With Cost" Then
                                txtSubTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(i).Cells("colTaxable").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                            Else
                                dgviewitem.Rows(i).Cells("colTaxable").Value = "0"
                            End If
                        Else
                            If Trim(dgviewitem.Rows(i).Cells("colfreeqty").Value) = "With Cost" Then
                                txtSubTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(i).Cells("colNetVal").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                            Else
                                dgviewitem.Rows(i).Cells("colTaxable").Value = "0"
                            End If
                        End If
                        ' The discount is summed over every remaining row, whatever its colfreeqty
                        ' value is.
                        txtdis.Text = Format(Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(i).Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    Next
                    ' total_change then derives the remaining figures from the rebuilt boxes.
                    Call total_change()
                End If
            End If
        Catch ex As Exception
            ' Any error during removal or recalculation is shown in a message box rather than
            ' raised.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one bonus_masternew row for the current invoice. It runs inside trans, so the row is
    ''' only kept if the caller commits that transaction.
    ''' </summary>
    Public Function add_bonusmasternew()
        Dim comm As New SqlCommand("INSERT INTO bonus_masternew(name,bonusamt, billamt, invdate,invno)VALUES (@name,@bonusamt, @billamt, @invdate,@invno)", con1, trans)
        comm.Parameters.Add("@invno", SqlDbType.VarChar, 250).Value = txtInvoiceNo.Text
        comm.Parameters.Add("@name", SqlDbType.VarChar, 750).Value = txtTo.Text
        comm.Parameters.Add("@invdate", SqlDbType.DateTime, 250).Value = dtpdate.Text
        comm.Parameters.Add("@billamt", SqlDbType.Float, 250).Value = txtGrandTotal.Text
        ' The bonus is the grand total times bonusper percent; for example, a total of 2000 with
        ' bonusper 5 stores 100.
        comm.Parameters.Add("@bonusamt", SqlDbType.Float, 250).Value = Val(txtGrandTotal.Text) * bonusper / 100
        comm.ExecuteNonQuery()
    End Function

End Class

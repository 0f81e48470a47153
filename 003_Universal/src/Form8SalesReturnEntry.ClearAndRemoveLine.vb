' Resets the sales return entry screen and keeps its totals in step with the item grid. The clear
' button empties the inputs through clear. clear also reads the terms table to pick which print
' button shows, and draws a fresh customer id and credit note number. The button then reruns the
' form's load handler and the handler of whichever option button is checked, and fills petty-sales
' defaults. Removing a grid row recomputes duty, tax, subtotal and discount from the rows left,
' then calls total_changeRoundoff.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports CrystalDecisions.Shared
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 for DBNull, Nothing or an empty string and the value unchanged otherwise, so a
    ''' blank cell can feed arithmetic; a string of spaces is not treated as empty.
    ''' </summary>
    Public Shared Function check_null(ByVal str)
        If IsDBNull(str) Then Return 0
        If str Is Nothing OrElse (TypeOf str Is String AndAlso str = "") Then Return 0
        Return str
    End Function

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        clear()
        dgviewitem.Enabled = False
        txtdis.ReadOnly = False
        txtPAmt.ReadOnly = False
        GroupBox3.Enabled = True
        txtcno.ReadOnly = False
        txtcamt.ReadOnly = False
        dtpcdate.Enabled = True
        rbopt1.Enabled = True : rbopt2.Enabled = True : rbopt3.Enabled = True : btnPrintNew.Enabled = False
        ' Reloading runs after clear and the enable resets, so anything the load handler sets
        ' overrides them; the option-button handlers below then reapply the layout for the checked
        ' mode.
        Form8SalesEntry_Load(sender, e)
        txtSearch.Focus()
        txtfright.Text = 0 : cbobank.Text = "" : cbobank.Enabled = False : cbobranch.Text = "" : cbobranch.Enabled = False : btneprint.Enabled = False
        cboaccno.Enabled = False
        If rbopt1.Checked = True Then
            rbopt1_CheckedChanged_1(sender, e)
        ElseIf rbopt2.Checked = True Then
            rbopt2_CheckedChanged_1(sender, e)
        ElseIf rbopt3.Checked = True Then
            rbopt3_CheckedChanged(sender, e)
        ElseIf rbopt4.Checked = True Then
            rbopt4_CheckedChanged(sender, e)
        End If
        ' These defaults must follow clear, which empties txtTo and txtaddress.
        txtTo.Text = "Petty Sales" : txtaddress.Text = "Petty Sales" : txtDisPer.Text = 0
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
            txtSearch.Focus()
        End If
        ' This call runs in every case, so focus ends on txtSearch even when the branch above
        ' chose txtcode.
        txtSearch.Focus()
    End Sub

    Private Sub clear()
        txtBatterySlNo.Clear()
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
        dtpcdate.Value = Date.Today
        dtpdate.Value = Date.Today
        txtCashreceived.Text = 0 : txtChange.Text = 0
        Dim cmd As New SqlDataAdapter
        Dim dt As New DataTable
        Dim sql As String
        ' Any row in terms selects btnPrintNew; an empty table falls back to BtnPrint.
        sql = "select * from terms"
        cmd = New SqlDataAdapter(sql, con.dupcon)
        dt = New DataTable
        cmd.Fill(dt)
        If dt.Rows.Count > 0 Then
            btnPrintNew.Visible = True : BtnPrint.Visible = False
        Else
            btnPrintNew.Visible = False : BtnPrint.Visible = True
        End If
        txtOrderNo.Clear()
        txtOrderNo.Enabled = True : lblDisc.Text = "Disc" : txtdis.Text = 0 : txtItemdis.Text = 0 : txtDisPer.Text = 0 : txtfright.Text = 0
        txtroundoff.Text = 0
        ' Each clear asks AutoGenerate and AutoGenerateCRNNO for a new customer id and credit note
        ' number.
        lblCustID.Text = "Cust" & AutoGenerate()
        txtManOrdNo.Text = "" : txtTo.Enabled = True : txtSearch.Text = "" : txtCrnNo.Text = AutoGenerateCRNNO()
        If txtcode.Visible = True Then
            If rbopt1.Checked = True Then
                txtcode.Focus()
            ElseIf rbopt2.Checked = True Then
                txtcode.Focus()
            End If
        Else
            txtSearch.Focus()
        End If
        ' OldPayAmt is zeroed so a new entry does not start from the previous entry's payment.
        OldPayAmt = 0 : txtSearch.Text = "" : txtSearch.Enabled = True : BtnModify.Enabled = False : BtnPrint.Enabled = False : cmbSearch.Visible = False
        txtgst.Text = "" : cmbstate.Text = "KERALA"
    End Sub

    Public Sub dgviewitem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick
        Dim i As Integer
        If dgviewitem.Rows.Count = 0 Then Exit Sub
        Try
            ' Only a click in the first column whose cell reads Remove deletes anything; the row
            ' removed is CurrentRow, not the row in e.
            If e.ColumnIndex = 0 And dgviewitem.CurrentRow.Cells(0).Value = "Remove" Then
                If MsgBox("Do you want to remove this row?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    dgviewitem.Rows.Remove(dgviewitem.CurrentRow)
                    ' Totals are zeroed and rebuilt from the surviving rows rather than reduced by
                    ' the removed row, so they match the grid after each removal.
                    txtTotaltax.Text = 0 : txtSubTotal.Text = 0 : txtdis.Text = 0 : txtDisPer.Text = 0 : txtItemDutyTax.Text = 0

                    For i = 0 To dgviewitem.Rows.Count - 1
                        ' Each running sum is rounded to DecNo places and shown with two decimals
                        ' when DecNo is 2, four otherwise; for example 12.5 plus 7.25 with DecNo 2
                        ' shows 19.75.
                        txtItemDutyTax.Text = Format(System.Math.Round(Val(txtItemDutyTax.Text) + Val(dgviewitem.Rows(i).Cells("colEx").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtTotaltax.Text = Format(System.Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        ' Only With Cost rows add their taxable value to the subtotal, and any
                        ' other row has colTaxable set to 0; With Cost rows of 100.5 and 49.5 plus
                        ' one other row give a subtotal of 150.00.
                        If Trim(dgviewitem.Rows(i).Cells("colfreeqty").Value) = "With Cost" Then
                            txtSubTotal.Text = Format(System.Math.Round(Val(txtSubTotal.Text) + Val(dgviewitem.Rows(i).Cells("colTaxable").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        Else
                            dgviewitem.Rows(i).Cells("colTaxable").Value = "0"
                        End If
                        txtdis.Text = Format(System.Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(i).Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                    Next
                    ' Runs once after the loop, so the round-off works from the rebuilt subtotal,
                    ' tax and discount.
                    total_changeRoundoff()
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as a missing column name, is shown here and leaves the totals
            ' only partly rebuilt.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

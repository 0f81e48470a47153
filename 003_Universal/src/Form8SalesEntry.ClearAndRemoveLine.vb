' Resets the sales entry form for a new bill, rebuilds the bill totals after a grid row is
' removed, and writes a bonus record for the current invoice. The Clear button calls clear() to
' wipe fields and pick the discount mode from the company settings, reruns the form's Load handler
' and the checked option's handler, then defaults the customer to Petty Sales. Row removal zeroes
' every total box, re-sums the remaining rows and hands off to total_changeRoundoff. The bonus
' insert runs on the shared con1 connection inside trans, so the caller must open both first.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.data
Imports System.data.SqlClient
Imports OnBarcode.Barcode.WinForms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

#Region "Declaration"
#End Region

    ''' <summary>
    ''' Maps DBNull, Nothing and the empty string to 0 and returns anything else unchanged, so a
    ''' whitespace-only string such as " " comes back as is rather than 0.
    ''' </summary>
    Public Shared Function check_null(ByVal str As Object) As Object
        If IsDBNull(str) Then
            Return 0
        ElseIf str Is Nothing OrElse (TypeOf str Is String AndAlso CStr(str) = "") Then
            Return 0
        Else
            Return str
        End If
    End Function
#Region "Clear"
    ''' <summary>
    ''' Order matters here: clear() wipes the fields first, the Load handler then reinitialises the
    ''' form, and the option handler reapplies its mode before the customer defaults and focus are
    ''' set last.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        clear()
        CHKUPI.Visible = False
        CHKUPI.Checked = False
        INVFLAG = 0
        totbonus = 0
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
        Form8SalesEntry_Load(sender, e)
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
        ' Only the first checked option among rbopt1 to rbopt4 gets its handler rerun; if none is
        ' checked, none runs.
        If rbopt1.Checked = True Then
            rbopt1_CheckedChanged_1(sender, e)
        ElseIf rbopt2.Checked = True Then
            rbopt2_CheckedChanged_1(sender, e)
        ElseIf rbopt3.Checked = True Then
            rbopt3_CheckedChanged(sender, e)
        ElseIf rbopt4.Checked = True Then
            rbopt4_CheckedChanged(sender, e)
        End If
        ' Set again after the Load and option handlers, so the customer ends as Petty Sales
        ' whatever those handlers left in these boxes.
        txtTo.Text = "Petty Sales"
        txtaddress.Text = "Petty Sales"

        btnReprint.Enabled = True
        txtDisPer.Text = 0

        If rb1.Checked = True Then
            txtCashreceived.ReadOnly = False
        End If
        ' With rbopt3 or rbopt4 checked and txtcode visible, focus is left where txtTo.Focus() put
        ' it earlier.
        If txtcode.Visible = True Then
            If rbopt1.Checked = True Then
                txtcode.Focus()
            ElseIf rbopt2.Checked = True Then
                txtcode.Focus()
            End If
        Else
            txtTo.Focus()
        End If

        ' txtTo was just set to Petty Sales, so unless a focus handler changes it, focus ends on
        ' cbocompany and overrides the choices above.
        If UCase(txtTo.Text.Trim) = "PETTY SALES" Then
            cbocompany.Focus()
        End If
        txtInvoiceNo.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Clears grid, totals and customer fields back to zero or blank, and derives the print button
    ''' and discount inputs from the database. Uses con.dupcon() for its own reads rather than the
    ''' transaction connection.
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
        dtpcdate.Value = System.DateTime.Today()
        dtpdate.Value = System.DateTime.Today()
        txtCashreceived.Text = 0
        txtChange.Text = 0
        Dim da As SqlDataAdapter = New SqlDataAdapter
        Dim ds As DataTable = New DataTable
        Dim sql As String = "select * from terms"
        da = New SqlDataAdapter(sql, con.dupcon())
        ds = New DataTable
        da.Fill(ds)
        ' Any row in terms shows btnPrintNew; an empty terms table shows BtnPrint1 instead.
        If ds.Rows.Count > 0 Then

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
        Dim ta As DataTable = New DataTable
        ' Expects at least one company settings row, since Rows(0) is read without a count check.
        ' Column 4 picks item-wise or bill-level discount and column 16 picks percentage or
        ' amount.
        ta = op.selecttype(com.fetch_company)
        txtItemdis.Enabled = False
        txtdis.Enabled = False
        ' Item-wise mode enables only txtItemdis; chkdis checked marks amount discounts and
        ' unchecked marks percentage, with the label switched to match.
        If ta.Rows(0)(4) = "Itemwise" Then
            txtItemdis.Enabled = True
            txtdis.Enabled = False
            txtDisPer.Enabled = False
            If ta.Rows(0)(16) = "Percentage" Then
                lblDisc.Text = "Dis%"
                chkdis.Checked = False
            Else
                lblDisc.Text = "Dis"
                chkdis.Checked = True
            End If
        Else
            ' Bill-level mode enables txtDisPer for a percentage or txtdis for an amount, never
            ' both, and zeroes and locks the item discount.
            If ta.Rows(0)(16) = "Percentage" Then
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
        If UCase(txtTo.Text.Trim) = "PETTY SALES" Then
            cbocompany.Focus()
        End If
    End Sub
#End Region

#Region "complete view button hide"
    ''' <summary>
    ''' Acts only on a click in column 0 whose current-row value is "Remove". It removes CurrentRow,
    ''' not the row in e.RowIndex, so it relies on the click having moved the current row.
    ''' </summary>
    Public Sub dgviewitem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgviewitem.CellContentClick

        If dgviewitem.Rows.Count = 0 Then Exit Sub
        Try
            If e.ColumnIndex = 0 And dgviewitem.CurrentRow.Cells(0).Value = "Remove" Then
                If MsgBox("Do you want to remove this row?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    dgviewitem.Rows.Remove(dgviewitem.CurrentRow)
                    ' Every total is zeroed before the loop so the sums are rebuilt from the
                    ' remaining rows only; with an empty grid they all stay 0.
                    txtTotaltax.Text = 0
                    txtSubTotal.Text = 0
                    txtdis.Text = 0
                    txtDisPer.Text = 0
                    txtItemDutyTax.Text = 0
                    txtsgstt.Text = 0
                    txtcgstt.Text = 0
                    txtCess.Text = 0
                    For i = 0 To dgviewitem.Rows.Count - 1
                        ' Each running total is rounded to DecNo places and formatted with "0.00"
                        ' only when DecNo is 2, otherwise "0.0000". With DecNo 2, "10.00" plus a
                        ' row value of 2.5 gives "12.50".
                        txtItemDutyTax.Text = Format(Math.Round(Val(txtItemDutyTax.Text) + Val(dgviewitem.Rows(i).Cells("colEx").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtTotaltax.Text = Format(Math.Round(Val(txtTotaltax.Text) + Val(dgviewitem.Rows(i).Cells("colTaxAmt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtcgstt.Text = Format(Math.Round(Val(txtcgstt.Text) + Val(dgviewitem.Rows(i).Cells("colcgstamt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtsgstt.Text = Format(Math.Round(Val(txtsgstt.Text) + Val(dgviewitem.Rows(i).Cells("colsgstamt").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        txtCess.Text = Format(Math.Round(Val(txtCess.Text) + Val(dgviewitem.Rows(i).Cells("colcess").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))
                        ' When DiscountSal is "NO" the subtotal sums colTaxable, otherwise
                        ' colNetVal. Rows whose colfreeqty is not "With Cost" are left out and
                        ' have colTaxable overwritten with "0".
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

                        ' The discount total includes every row, including those left out of the
                        ' subtotal.
                        txtdis.Text = Format(Math.Round(Val(txtdis.Text) + Val(dgviewitem.Rows(i).Cells("coldis").Value), DecNo), IIf(DecNo = 2, "0.00", "0.0000"))

                    Next
                    ' Called after the loop so it works from the rebuilt sums.
                    total_changeRoundoff()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region


#Region "bonus master"
    ''' <summary>
    ''' Inserts one bonus_masternew row on con1 under trans; it does not commit, and its function
    ''' result is never assigned.
    ''' </summary>
    Public Function add_bonusmasternew()
        Dim cmd As New SqlCommand("INSERT INTO bonus_masternew(name,bonusamt, billamt, invdate,invno)VALUES (@name,@bonusamt, @billamt, @invdate,@invno)", con1, trans)
        ' Parameters bind by name, so adding them in a different order from the SQL is harmless.
        cmd.Parameters.Add("@invno", SqlDbType.VarChar, 250).Value = Me.txtInvoiceNo.Text
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 750).Value = Me.txtTo.Text
        ' The date is passed as the picker's display text and converted to DateTime when the
        ' command runs.
        cmd.Parameters.Add("@invdate", SqlDbType.DateTime, 250).Value = Me.dtpdate.Text
        cmd.Parameters.Add("@billamt", SqlDbType.Float, 250).Value = Me.txtGrandTotal.Text
        ' The bonus is a percentage of the grand total: 2000 with bonusper 5 gives 2000 * 5 / 100
        ' = 100.
        cmd.Parameters.Add("@bonusamt", SqlDbType.Float, 250).Value = Val(txtGrandTotal.Text) * bonusper / 100
        cmd.ExecuteNonQuery()

    End Function
#End Region
End Class

' Handles the totals, order lookup, printing and item-entry keyboard flow of the sales entry form,
' and writes sales headers with the database. Total recalculation reads every amount from the
' form's text boxes through Val, so a blank or non-numeric box counts as 0, and writes grand
' total, balance and discount percent back into other boxes. The sales-order and manual-order
' boxes each look up purch_order_header on Enter, fill and lock the customer box, and clearing one
' order box clears the other along with the customer. Several methods run commands on con.dupcon
' without opening it, so that connection must already be open when they are called.
Imports System.Data.SqlClient
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes grand total, balance and discount percent in one of three modes, picked by which
    ''' discount box is enabled. Any exception is swallowed, so a failure partway leaves earlier
    ''' boxes updated and later ones stale.
    ''' </summary>
    Public Sub total_changeRoundoff()
        Try

            ' Item-wise discount mode: the subtotal already has the discount taken out, so the
            ' discount is not subtracted again.
            If txtItemdis.Enabled = True Then 'item wise discount

                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim), 2)
                ' Balance = grand total + previous balance - (card/cheque amount + paid). Example:
                ' grand 1180, old 200, camt 0, paid 1000 gives 380.
                txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
                ' The percent is measured against the gross before discount. Example: subtotal 900
                ' and discount 100 give 100 / 1000 * 100 = 10.
                txtDisPer.Text = Math.Round(Val(txtdis.Text) / (Val(txtSubTotal.Text) + Val(txtdis.Text)) * 100, 2)

            ElseIf txtdis.Enabled = True Then
                Dim dt2 As New DataTable
                dt2 = op.selecttype(com.fetch_company)
                ' Column 21 of the company settings row picks the display style. "NO" keeps plain
                ' rounded values; anything else shows the same 2-decimal value padded to four
                ' places, e.g. 1234.5 becomes "1234.5000".
                If dt2.Rows(0)(21) = "NO" Then
                    txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) - Val(txtdis.Text.Trim) + Val(txtroundoff.Text.Trim), 2)
                    txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)
                Else
                    txtGrandTotal.Text = Format(Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) - Val(txtdis.Text.Trim) + Val(txtroundoff.Text.Trim), 2), "0.0000")
                    txtBAmt.Text = Format(Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2), "0.0000")
                End If
                ' Here the percent is taken on the subtotal itself. Example: discount 100 on
                ' subtotal 1000 gives 10.
                txtDisPer.Text = Math.Round(Val(txtdis.Text) / Val(txtSubTotal.Text) * 100, 2)
            Else
                ' Percent mode: the amount is derived from the percent first, e.g. 10% of 1000
                ' gives 100, and then subtracted like the amount mode.
                txtdis.Text = Val(txtSubTotal.Text) * Val(txtDisPer.Text) / 100
                txtGrandTotal.Text = Math.Round(Val(txtSubTotal.Text) + Val(txtCess.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text.Trim) - Val(txtdis.Text.Trim) + Val(txtroundoff.Text.Trim), 2)
                txtBAmt.Text = Math.Round(Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text) - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 2)

            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNew.Click
        ' Print runs unless both rbopt2 and rbopt3 are checked.
        If rbopt2.Checked = False Or rbopt3.Checked = False Then
            Print("")
        End If
    End Sub

    ''' <summary>
    ''' Normalises the invoice number to trimmed upper case before printing, which the other print
    ''' buttons do not do.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint1.Click
        txtInvoiceNo.Text = txtInvoiceNo.Text.Trim.ToUpper
        Print("")

    End Sub

    ''' <summary>
    ''' The three print handlers differ only in the copy label passed to Print.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Print("ORIGINAL")
    End Sub


    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Print("DUPLICATE")
    End Sub


    ''' <summary>
    ''' On Enter, looks up a sales-type ("SAL") order by its upper-cased number and takes the
    ''' customer from the first row's distributor column.
    ''' </summary>
    Private Sub txtOrderNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrderNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.KeyCode = Keys.Enter Then
                txtTo.Focus()
                Dim cmd As New SqlDataAdapter("select pno,distributor from purch_order_header where typ='SAL' and pno=@pno order by id ", con.dupcon)
                cmd.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtOrderNo.Text.Trim.ToUpper

                Dim tab1 As New DataTable
                cmd.Fill(tab1)
                ' An unknown order number clears both the order and customer boxes and reopens the
                ' customer box for typing.
                If tab1.Rows.Count = 0 Then
                    MsgBox("This Order Number Does Not Exist", MsgBoxStyle.Information)
                    txtOrderNo.Focus()
                    txtTo.Enabled = True
                    txtTo.Clear()
                    txtOrderNo.Clear()
                    txtOrderNo.Focus()
                Else
                    txtTo.Text = tab1.Rows(0)(1)
                    ' A found order locks the customer box so the name stays tied to the order.
                    txtTo.Enabled = False
                End If
                con1.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the order number clears the manual order number and unlocks the customer, so
    ''' only one kind of order is linked at a time.
    ''' </summary>
    Private Sub txtOrderNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrderNo.TextChanged
        txtManOrdNo.Clear()
        txtTo.Clear()
        txtTo.Enabled = True
    End Sub

    ''' <summary>
    ''' Enter moves on to the serial-number box when it is shown, otherwise straight to Add. Escape
    ''' steps back to the rack box.
    ''' </summary>
    Private Sub txtItemDutyTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDutyTax.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtBatterySlNo.Visible = True Then
                txtBatterySlNo.Focus()
            Else
                btnAdd.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            txtrack.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the manual-order box's suggestions with numbers of "MAN" orders whose status is 0. On
    ''' any error the connection is closed and the previous suggestion list is kept.
    ''' </summary>
    Private Sub AutocompleteManOrdNo()
        Try
            Dim cust As New AutoCompleteStringCollection
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If
            Dim Ocmd As New SqlCommand("select pno from purch_order_header where typ='MAN' and status=0 order by id ", con1)
            Dim Oread As SqlDataReader = Ocmd.ExecuteReader
            While Oread.Read
                cust.Add(Oread.Item(0))
            End While
            Oread.Close()
            con1.Close()
            txtManOrdNo.AutoCompleteSource = AutoCompleteSource.CustomSource
            txtManOrdNo.AutoCompleteCustomSource = cust
            txtManOrdNo.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Catch ex As Exception
            con1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as the sales-order box but for "MAN" orders, followed by a check whether an
    ''' active sale already uses this manual order.
    ''' </summary>
    Private Sub txtManOrdNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtTo.Focus()
            Dim cmd As New SqlDataAdapter("select pno,distributor from purch_order_header where typ='MAN' and pno=@pno order by id ", con.dupcon)
            cmd.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = txtManOrdNo.Text.Trim.ToUpper

            Dim tab1 As New DataTable
            cmd.Fill(tab1)
            If tab1.Rows.Count = 0 Then
                MsgBox("This Order Number Does Not Exist", MsgBoxStyle.Information)
                txtManOrdNo.Focus()
                txtTo.Enabled = True
                txtTo.Clear()
                txtManOrdNo.Clear()
                txtManOrdNo.Focus()
                ' Leaves early so the duplicate-order check never runs for an unknown number.
                Exit Sub
            Else
                txtTo.Text = tab1.Rows(0)(1)
                txtTo.Enabled = False
            End If
            If IsOrderExist() Then
                ' Answering No abandons the order: the box is cleared. Before that the user may
                ' open the order report filtered to this order number and customer, with searching
                ' disabled.
                If MsgBox("This order already entered, Do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    If MsgBox("Do you want to see order report?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        MOrderReport.MdiParent = UniversalMaster
                        MOrderReport.whrpart = Me.txtManOrdNo.Text.Trim
                        MOrderReport.Show()
                        UniversalMaster.Panel1.Controls.Add(MOrderReport)
                        MOrderReport.lblDist.Visible = True
                        MOrderReport.cmbDist.Visible = True
                        MOrderReport.cmbDist.Text = txtTo.Text.ToUpper
                        MOrderReport.Location = New Point(0, 0)
                        MOrderReport.WindowState = FormWindowState.Normal
                        MOrderReport.btnSearch.Enabled = False

                    End If
                    txtManOrdNo.Text = ""
                Else
                    ' Continuing with an already used order moves on to the address.
                    txtaddress.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the sales-order box's handler: clears the other order number and the customer,
    ''' then reruns the customer box's change logic.
    ''' </summary>
    Private Sub txtManOrdNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        txtOrderNo.Clear()
        txtTo.Clear()
        txtTo.Enabled = True
        txtTo_TextChanged(sender, e)
    End Sub


    ''' <summary>
    ''' Inserts one salesmaster row on the connection and transaction supplied by the caller, so the
    ''' caller decides commit or rollback. Returns the affected row count, which is 1 when the
    ''' insert succeeds.
    ''' </summary>
    Function insertsalesmasterduplicate(ByVal invoiceno As String, ByVal invoicetype As String, ByVal billdate As Date, ByVal custname As String, ByVal address As String, ByVal tin As String, ByVal cst As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal discount As Double, ByVal granttotal As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal oldbalance As Double, ByVal bank As String, ByVal branch As String, ByVal accno As String, ByVal inno As Integer, ByVal chstate As Integer, ByVal fright As Double, ByVal fyear As String, ByVal cashreceived As Double, ByVal change As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal sid As String, ByVal roundoff As Double, ByVal OrdNo As String, ByVal ex_dutytax As Double, ByVal morderno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' The con1 parameter, not the form's connection of the same name, carries this command.
        Dim cmd As New SqlCommand("insert into salesmaster(invoiceno,invoicetype,billdate,custname,address,tin,cst,subtotal,cessamt,taxamt,discount,granttotal,paidamt,balamt,mode,cno,camt,chdate,oldbalance,bankname,branch,accno,inno,checkstate,fright,fina_year,cashreceived,change,companyname,uid,macid,sid,RoundOff,orderno,ex_dutytax,morderno,remarks)values(@invoiceno,@invoicetype,@billdate,@custname,@address,@tin,@cst,@subtotal,@cessamt,@taxamt,@discount,@granttotal,@paidamt,@balamt,@mode,@cno,@camt,@chdate,@oldbalance,@bankname,@branch,@accno,@inno,@checkstate,@fright,@fina_year,@cashreceived,@change,@companyname,@uid,@macid,@sid,@RoundOff,@orderno,@ex_dutytax,@morderno,@remarks)", con1, trans)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
        cmd.Parameters.Add("@invoicetype", SqlDbType.VarChar, 50).Value = invoicetype
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 5000).Value = tin
        cmd.Parameters.Add("@cst", SqlDbType.VarChar, 50).Value = cst
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 300).Value = custname
        cmd.Parameters.Add("@address", SqlDbType.VarChar, 1000).Value = address
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@inno", SqlDbType.BigInt, 100).Value = inno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@billdate", SqlDbType.DateTime, 300).Value = billdate
        cmd.Parameters.Add("@subtotal", SqlDbType.Money, 300).Value = subtotal
        cmd.Parameters.Add("@cessamt", SqlDbType.Money, 300).Value = cessamt
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300).Value = taxamt
        cmd.Parameters.Add("@discount", SqlDbType.Money, 300).Value = discount
        cmd.Parameters.Add("@granttotal", SqlDbType.Money, 300).Value = granttotal
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300).Value = paidamt
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 300).Value = balamt
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        ' The integer check state goes into a bit column, where 0 is false and any other value is
        ' true.
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 500).Value = chstate
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@cashreceived", SqlDbType.Money, 100).Value = cashreceived
        cmd.Parameters.Add("@change", SqlDbType.Money, 100).Value = change
        cmd.Parameters.Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
        cmd.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = uid
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = macid
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = sid
        cmd.Parameters.Add("@RoundOff", SqlDbType.Float).Value = roundoff
        cmd.Parameters.Add("@orderno", SqlDbType.VarChar).Value = OrdNo
        cmd.Parameters.Add("@morderno", SqlDbType.VarChar).Value = morderno
        ' Remarks come straight from the form's box rather than from a parameter, so the form must
        ' still hold the invoice being saved.
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar).Value = txtRemarks.Text.Trim
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@ex_dutytax", SqlDbType.Money).Value = ex_dutytax


        Return cmd.ExecuteNonQuery()
    End Function
    Private Sub txtoldbalance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtoldbalance.TextChanged

    End Sub
    ''' <summary>
    ''' Returns the previous balance to show for a customer. With Save disabled (an existing
    ''' invoice) it is rebuilt from the stored invoice; otherwise it is the debtor's current
    ''' balance.
    ''' </summary>
    Function fetcholdbalancesalesaccounts(ByVal dealer As String) As Double
        If Not btnSave.Enabled Then
            ' If several rows match, the last one read wins; no row returns 0.
            Dim cmd As New SqlCommand("select granttotal-(paidamt+camt),balamt from salesmaster where invoiceno=@invoiceno and fina_year=@fina_year", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper
            cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
            Dim reader As SqlDataReader = cmd.ExecuteReader
            Dim od As Double
            While reader.Read
                ' Undoes the balance formula: balamt - (granttotal - paid - camt) leaves the old
                ' balance. Example: balamt 380, grand 1180, paid 1000, camt 0 give 380 - 180 =
                ' 200. Format yields a 2-decimal string that is converted back to Double.
                od = Format(reader.Item(1) - reader.Item(0), "0.00")
            End While
            reader.Close()
            Return od
        Else
            ' No matching debtor returns 0.
            Dim com1 As New SqlCommand("select bal from sundry_details where  name=@dealer and status=0 and type=@type", con.sqlcon)
            ' Reads the live balance of an active debtor account named after the dealer.
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            com1.Parameters.Add("@dealer", SqlDbType.VarChar, 300).Value = dealer
            com1.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
            Dim od As Double
            Dim oread As SqlDataReader = com1.ExecuteReader
            While oread.Read
                od = oread.Item(0)
            End While
            oread.Close()
            Return od


        End If
    End Function
    ''' <summary>
    ''' True when any active (status 0) sale already references the manual order number in the box.
    ''' It does not open con.dupcon, so that connection must already be open.
    ''' </summary>
    Private Function IsOrderExist() As Boolean
        Dim cmd As New SqlClient.SqlCommand("SELECT  * FROM SALESMASTER WHERE (morderno = @morder)  and status=0 ", con.dupcon)
        cmd.Parameters.Add("@morder", SqlDbType.VarChar, 500).Value = txtManOrdNo.Text.Trim
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
        If dr.HasRows Then
            dr.Close()
            IsOrderExist = True
            Exit Function
        End If
        dr.Close()
        IsOrderExist = False
    End Function

    ''' <summary>
    ''' Shows the price details window as an MDI child placed inside the main window's panel, 25
    ''' pixels from the top.
    ''' </summary>
    Private Sub btnPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrice.Click
        PriceDetails.MdiParent = UniversalMaster
        PriceDetails.Show()
        PriceDetails.MaximizeBox = False
        UniversalMaster.Panel1.Controls.Add(PriceDetails)
        PriceDetails.Location = New Point(0, 25)
        PriceDetails.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Binds the engineer combo to all staff, showing the name while SelectedValue returns emp_id.
    ''' </summary>
    Private Sub LoadStaffs()
        Dim da As New SqlClient.SqlDataAdapter("SELECT name,emp_id FROM Staff_master", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbEngg.DataSource = dt
        cmbEngg.DisplayMember = "name"
        cmbEngg.ValueMember = "emp_id"

    End Sub

    ''' <summary>
    ''' Looks up a staff name by employee id. Any exception, including a closed connection, returns
    ''' "". No matching row leaves the result as Nothing, because ExecuteScalar returns Nothing.
    ''' </summary>
    Private Function fetchStaff(ByVal Emp_Id As String) As String
        Dim stuName As String = ""
        Try
            Dim cmd As New SqlClient.SqlCommand("select name from staff_master where emp_id=@emp_id", con.dupcon)
            cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 100).Value = Emp_Id
            stuName = cmd.ExecuteScalar
        Catch ex As Exception

        End Try

        Return stuName
    End Function

    Private Sub lblDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisc.Click

    End Sub

    ''' <summary>
    ''' For BATTERY and COMPUTER builds the label is forced to "Serial No.". The second assignment
    ''' sets the same text, so the event does not keep firing.
    ''' </summary>
    Private Sub lblDisc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDisc.TextChanged
        If SoftType = "BATTERY" Or SoftType = "COMPUTER" Then
            lblDisc.Text = "Serial No."
        End If
    End Sub

    ''' <summary>
    ''' On Enter with serial lookup checked, fills the item pickers from a serial number. The lookup
    ''' list is read as company, item, subcategory, barcode.
    ''' </summary>
    Private Sub txtBatterySlNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatterySlNo.KeyDown
        Dim itemarraylist1 As New ArrayList
        If e.KeyCode = Keys.Enter Then
            If chkslno.Checked = True And txtBatterySlNo.Text.Trim <> "" Then
                Dim slno As String = txtBatterySlNo.Text.Trim
                itemarraylist1 = op.fetchdetailsfromitemcodeduplicate1_slno(slno)
                ' An unknown serial clears the box and keeps focus there, so Add is not reached.
                If itemarraylist1.Count = 0 Then
                    MsgBox("Item/ stock does not exist", MsgBoxStyle.Information)
                    txtBatterySlNo.Focus()
                    txtBatterySlNo.Clear()
                    Exit Sub
                Else
                    cbocompany.Text = itemarraylist1(0)
                    cboitem.Text = itemarraylist1(1)
                    cbosubcat.Text = itemarraylist1(2)
                    If ComboBoxEx1.Visible = True Then
                        ' The combined picker takes "item,subcategory,company", e.g.
                        ' ("C","I","S","B") gives "I,S,C".
                        ComboBoxEx1.Text = itemarraylist1(1) & "," & itemarraylist1(2) & "," & itemarraylist1(0)
                    End If
                    ' The barcode is set last, after company, item and subcategory are in place.
                    cbobcode.Text = itemarraylist1(3)
                End If

            ElseIf txtBatterySlNo.Visible = True And txtBatterySlNo.Text.Trim = "" Then
                If itemarraylist1.Count > 3 Then
                cbocompany.Text = itemarraylist1(0)
                cboitem.Text = itemarraylist1(1)
                cbosubcat.Text = itemarraylist1(2)
                If ComboBoxEx1.Visible = True Then
                    ComboBoxEx1.Text = itemarraylist1(1) & "," & itemarraylist1(2) & "," & itemarraylist1(0)
                End If
                cbobcode.Text = itemarraylist1(3)
                End If

            End If
            ' Focus goes to Add after the pickers are filled, or straight away when serial lookup
            ' is off.
            btnAdd.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txtQty.Focus()
        End If
    End Sub

End Class

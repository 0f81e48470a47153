' Handles the bank and payment part of the purchase entry form, along with lookups of item codes,
' bank names, branches, account numbers, balances and other-expense rows. Radio buttons rb4, rb5
' and rb6 enable or clear the bank fields. Choosing a bank, then a branch, then an account fills
' the next combo box, and the chosen account fills txtcbal with its balance. Read-only lookups
' open con.sqlcon or con.dupcon when it is closed and close it afterwards. Methods that take con1
' and trans do not open or close anything, so the caller must already have con1 open and trans
' begun.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    Private Sub btnPurchase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnPurchase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape moves focus back to the paid-amount box.
            txtPAmt.Focus()
        End If
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        ' Clears the form first, then re-enables the distributor box, then reruns the load handler
        ' so the lists are rebuilt.
        clear()
        txtDistributer.Enabled = True
        PurchaseEntry_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Returns the itemCode of the active item with this company and name, or "" when none matches.
    ''' If several rows match, the loop keeps overwriting, so the last row read wins.
    ''' </summary>
    Function Fetch_ItemCode(ByVal company As String, ByVal item As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim itemcode As String = ""
        Dim sql As String = "Select itemCode from itemmaster where Company=@Company and Item=@Item and status=0"
        cmd = New SqlCommand(sql, con.sqlcon)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        ' Opens con.sqlcon only when it is closed, but always closes it at the end, so a
        ' connection the caller had already opened comes back closed.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        Do While dr.Read()
            itemcode = dr.Item(0)
        Loop
        dr.Close()
        con.sqlcon.Close()
        Return itemcode
    End Function
    ''' <summary>
    ''' Same lookup with an extra subcategory filter. It runs on con1 inside trans, so it sees
    ''' uncommitted rows in that transaction and neither opens nor closes the connection.
    ''' </summary>
    Function Fetch_ItemCode_dupe(ByVal company As String, ByVal item As String, ByVal subcate As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim itemcode As String = ""
        Dim sql As String = "Select itemCode from itemmaster where Company=@Company and Item=@Item and status=0 and subcategory=@subcategory"
        cmd = New SqlCommand(sql, con1, trans)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcate
        dr = cmd.ExecuteReader
        Do While dr.Read()
            itemcode = dr.Item(0)
        Loop
        dr.Close()
        Return itemcode
    End Function

    ''' <summary>
    ''' Enter goes to the cheque number, which is blanked first, when that box is enabled, and
    ''' otherwise to txtcamt. Escape goes back to one of the radio buttons, depending on which
    ''' payment boxes are enabled.
    ''' </summary>
    Private Sub txtbank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled = True Then
                txtcno.Text = ""
                txtcno.Focus()
            Else
                txtcamt.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            If txtcno.Enabled = True Then
                rb2.Focus()
            ElseIf (txtcamt.Enabled = True And txtPAmt.Enabled = True) Then
                rb4.Focus()
            Else
                rb3.Focus()
            End If
        End If

    End Sub
    Private Sub dtppDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtppDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves forward to txttin and Escape moves back to txtRemarks.
            txttin.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtRemarks.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs when rb4 is checked and also when it is unchecked. Either way it resets the bank fields
    ''' and enables the bank panel.
    ''' </summary>
    Private Sub rb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4.CheckedChanged
        cbobank.Text = ""
        txtcno.Clear()
        txtcamt.Clear()
        txtPAmt.Enabled = True
        ExpandablePanel1.Enabled = True
        ExpandablePanel1.Expanded = True
        ' Balance = old balance + net value + cess + tax − bill amount, formatted with FormatStr.
        ' For example, 100 + 500 + 10 + 50 − 200 gives 460. Val reads an empty box as 0.
        txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
        cbobank.Enabled = True
        cbobranch.Enabled = True
        ' Checking rb5 here fires rb5_CheckedChanged if rb5 was not already checked, which sets up
        ' the bank controls.
        rb5.Checked = True
        cboaccno.Enabled = True
        ' Refills cbobank from the active bank names before round-off and freight are cleared and
        ' rounding is recomputed.
        loadbankname_dupe()
        txtroundoff.Text = ""
        txtfright.Clear()
        changesforRounding()
    End Sub
    Private Sub rb5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb5.CheckedChanged
        ' Does nothing to the payment controls unless rb4 is checked. The round-off and freight
        ' reset at the end runs in every case.
        If rb4.Checked Then
            If rb5.Checked Then
                ' When flag is 0, the bank selection is cleared and the paid amount and freight
                ' are reset to 0. Any other flag keeps the values already entered.
                If flag = 0 Then
                    cbobank.Text = ""
                    cbobranch.Text = ""
                    cboaccno.Text = ""
                    txtcno.Clear()
                    txtPAmt.Text = 0
                    txtfright.Text = 0
                End If
                txtcamt.Clear()

                cbobank.Enabled = True
                txtcno.Enabled = True
                txtPAmt.ReadOnly = False
                txtcamt.Enabled = True
                cbobank.Enabled = True
                cbobank.Focus()
                dtpcdate.Enabled = True
            Else

                cbobank.Enabled = False
                txtcno.Enabled = False
                txtcamt.Enabled = True
                cbobank.Enabled = False
                cbobranch.Enabled = False
                cboaccno.Enabled = False
            End If
        Else


        End If
        txtroundoff.Text = ""
        ' Clears freight even when flag kept it above, so freight always has to be entered again
        ' after switching.
        txtfright.Clear()
        changesforRounding()

    End Sub
    Private Sub rb6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb6.CheckedChanged
        If rb4.Checked Then
            ' With rb6, no cheque is used: the cheque number is set to "nill" and disabled, and
            ' the cheque date is disabled.
            If rb6.Checked Then
                cbobank.Text = ""
                cbobank.Focus()
                txtcno.Clear()
                txtcamt.Clear()
                cbobank.Enabled = True
                cbobank.Focus()
                txtcno.Text = "nill"
                ' As in rb5, flag = 0 also wipes the branch and account selection and zeros the
                ' paid amount and freight.
                If flag = 0 Then
                    cbobank.Text = ""
                    cbobranch.Text = ""
                    cboaccno.Text = ""
                    txtPAmt.Text = 0
                    txtfright.Text = 0
                End If
                txtcno.Enabled = False
                txtcamt.Enabled = True
                txtPAmt.ReadOnly = False

                dtpcdate.Enabled = False
            Else
                cbobranch.Enabled = False
                cboaccno.Enabled = False
                cbobank.Enabled = False
                txtcno.Enabled = False
                txtcamt.Enabled = False
            End If

        Else

        End If
        txtroundoff.Text = ""
        txtfright.Clear()
        changesforRounding()
    End Sub
    Private Sub rb5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rb5.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter makes the paid amount editable and moves focus to the bank combo box.
            txtPAmt.ReadOnly = False
            cbobank.Focus()
        End If
    End Sub
    Private Sub rb6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rb6.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPAmt.ReadOnly = False
            ' Keeps the cheque number disabled, matching the rb6 mode.
            txtcno.Enabled = False
            cbobank.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Returns the distinct active bank names as a one-column table.
    ''' </summary>
    Function getbankname1_dupe1() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.sqlcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' Fill opens and closes its own connection only when that connection starts out closed.
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns the distinct active branch places for one bank name, using con.dupcon.
    ''' </summary>
    Function getbranch_dupe(ByVal bname As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Returns the distinct active bank names using con.dupcon, which is opened here if needed and
    ''' closed after the fill.
    ''' </summary>
    Function getbankname1_dupe() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Sub loadbankname()

    End Sub

    ''' <summary>
    ''' Replaces cbobank's items with column 0 of each row returned by getbankname1_dupe. An empty
    ''' result leaves the list empty.
    ''' </summary>
    Sub loadbankname_dupe()
        Dim dt As New DataTable
        dt = getbankname1_dupe()
        cbobank.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cbobank.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Same branch query as getbranch_dupe, but run on con.sqlcon.
    ''' </summary>
    Function getbranch(ByVal bname As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Fills cbobranch from getbranch_dupe using the bank text currently typed or selected.
    ''' </summary>
    Sub loadbranch()
        Dim dt As New DataTable
        dt = getbranch_dupe(cbobank.Text)
        cbobranch.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cbobranch.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Also fills cbobranch from getbranch_dupe for the current bank text.
    ''' </summary>
    Sub loadbranch_dupe()
        Dim dt As New DataTable
        dt = getbranch_dupe(cbobank.Text)
        cbobranch.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cbobranch.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Returns the distinct active account numbers for a bank and branch pair, using con.sqlcon.
    ''' </summary>
    Function getaccno(ByVal bname As String, ByVal place As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same account query, run on con.dupcon.
    ''' </summary>
    Function getaccno_dupe(ByVal bname As String, ByVal place As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Fills cboaccno from getaccno using the current bank and branch text.
    ''' </summary>
    Sub loadaccno()
        Dim dt As New DataTable
        dt = getaccno(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cboaccno.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Fills cboaccno from getaccno_dupe using the current bank and branch text.
    ''' </summary>
    Sub loadaccno_dupe1()
        Dim dt As New DataTable
        dt = getaccno_dupe(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            cboaccno.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Leaving the bank box always clears the branch, account and balance, then refills branches.
    ''' cb1 only decides which loader runs.
    ''' </summary>
    Private Sub cbobank_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobank.Leave
        If cb1.Checked = False Then
            txtcbal.Text = ""
            cbobranch.Text = ""
            cboaccno.Text = ""
            loadbranch()
        Else
            txtcbal.Text = ""
            cbobranch.Text = ""
            cboaccno.Text = ""
            loadbranch_dupe()

        End If
    End Sub

    Private Sub cbobank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        txtcbal.Text = ""
        ' An empty bank text shows a prompt and disables the branch box, so no branch can be
        ' picked without a bank.
        If (cbobank.Text = "") Then
            MsgBox("Please create the bank account", MsgBoxStyle.Information)
            cbobranch.Enabled = False
        Else
            cbobranch.Enabled = True
            loadbranch_dupe()
        End If
    End Sub
    ''' <summary>
    ''' Leaving the branch box clears the account and balance and reloads the account list. cb1
    ''' picks the sqlcon or dupcon version.
    ''' </summary>
    Private Sub cbobranch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.Leave
        If cb1.Checked = False Then
            txtcbal.Text = ""

            cboaccno.Text = ""
            loadaccno()
        Else
            txtcbal.Text = ""

            cboaccno.Text = ""
            loadaccno_dupe1()
        End If
    End Sub

    ''' <summary>
    ''' Picking a branch enables the account box and reloads its list through getaccno.
    ''' </summary>
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        cboaccno.Enabled = True
        txtcbal.Text = ""
        loadaccno()
    End Sub
    ''' <summary>
    ''' Returns the camt column of the balance table for this bank, branch and account. No status
    ''' filter is applied, so more than one row can come back.
    ''' </summary>
    Function getbal(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        da.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same balance query on con.dupcon. Callers read only the first row.
    ''' </summary>
    Function getbal_dupe(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        da.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Private Sub cboaccno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboaccno.Leave
        txtcbal.Text = ""
        txtcbal.Text = ""
        Dim dt As New DataTable
        ' Trims and upper-cases the three keys before the lookup, so matching depends on how the
        ' balance rows were stored.
        dt = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
        Try
            ' With no matching row, Rows(0) throws IndexOutOfRangeException, and the catch shows 0
            ' as the balance.
            txtcbal.Text = dt.Rows(0).Item(0)
        Catch ex As IndexOutOfRangeException
            txtcbal.Text = 0
        End Try

    End Sub

    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged
        txtcbal.Text = ""
        txtcbal.Text = ""
        ' Unlike the Leave handler, this lookup passes the combo box text without trimming or
        ' upper-casing.
        Dim dt As DataTable = getbal_dupe(cbobank.Text, cbobranch.Text, cboaccno.Text)
        Try
            txtcbal.Text = dt.Rows(0).Item(0)
        Catch ex As IndexOutOfRangeException
            txtcbal.Text = 0
        End Try

    End Sub
    Private Sub txtdis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdis.TextChanged

        Dim v As Double = 0
        ' First pass: balance = rounded (old balance + net value + tax + freight) − (discount +
        ' paid + txtcamt), each rounded to 2 places.
        v = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - (Math.Round(Val(txtdis.Text.Trim), 2) + Math.Round(Val(txtPAmt.Text.Trim), 2) + Math.Round(Val(txtcamt.Text.Trim), 2))
        txtBAmt.Text = v
        txtTAmt.Text = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - Math.Round(Val(txtdis.Text.Trim), 2)
        Dim t, t1 As Double
        t = 0
        t1 = 0
        ' Second pass repeats the sum without rounding the deductions and overwrites txtBAmt. For
        ' example, 100 + 400 + 20 + 30 = 550, minus 10 + 200 + 40 = 250, gives 300. txtTAmt
        ' becomes 550 − 10 = 540.
        t = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2)
        t1 = Val(txtdis.Text.Trim) + Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim)
        v = t - t1
        txtBAmt.Text = v
        txtTAmt.Text = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - Math.Round(Val(txtdis.Text.Trim), 2)
        ' Recomputes the dependent totals after both balance fields are set.
        changes()
    End Sub

    Private Sub txtfright_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfright.TextChanged
        ' Any change to freight recomputes the totals through changes().
        changes()
    End Sub

    Private Sub txtdis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdis.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves on to freight, and Escape returns to the cheque date.
            txtfright.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            dtpcdate.Focus()
        End If
    End Sub

    Private Sub txtfright_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtfright.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves on to the paid amount, and Escape returns to txtHcessPer.
            txtPAmt.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtHcessPer.Focus()
        End If
    End Sub

    Private Sub txtfree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtfree.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves to txtSlNo, and Escape returns to txtrack.
            txtSlNo.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtrack.Focus()
        End If
    End Sub

    Private Sub txtsp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves to txtmrp, and Escape returns to txtwsp.
            txtmrp.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtwsp.Focus()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shows the grid row count minus 2 in a message box.
        MsgBox(dgv.Rows.Count - 2)
    End Sub
    ''' <summary>
    ''' Returns the active item's code for this item and company on con.dupcon. When several rows
    ''' match, the last one read wins, and "" is returned when none match.
    ''' </summary>
    Function getItemCode(ByVal company As String, ByVal item As String) As String
        Dim itemcode As String = ""
        Dim cmd As New SqlCommand("select itemcode from itemmaster where  status=0 and item=@item and company=@company", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 200).Value = company
        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        Do While dr.Read()
            itemcode = dr(0)
        Loop
        dr.Close()
        con.dupcon.Close()
        Return itemcode
    End Function
    Private Sub txtup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtup.TextChanged
        ' Resets the commission, wholesale commission and discount labels and NetVal to 0 before
        ' anything is recomputed.
        lblcomm.Text = 0
        lblwcomm.Text = 0
        lbldis.Text = 0
        If txtup.Enabled = False Then

        Else

        End If
        NetVal = 0
        ' Reruns the duty-tax calculation only while the duty-tax percentage box is visible, then
        ' recomputes the landing cost.
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
        fetchlandingcost()
    End Sub

    Private Sub txttaxvalue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttaxvalue.TextChanged

        ' txtup_TextChanged below also runs the duty-tax handler, so with the box visible it runs
        ' twice for one change.
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
        txtup_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Returns "1" when a returned name equals bankname under VB's string comparison, "0" when a
    ''' row comes back but does not compare equal, and "" when no row exists. The last row read
    ''' decides the result.
    ''' </summary>
    Function checkbank(ByVal bankname As String) As String
        Dim bname As String = ""
        Dim cmd As New SqlCommand("select bname from bankcreation where status=0 and bname=@bname", con.dupcon)

        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname

        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        Do While dr.Read()
            If dr.Item(0) Is DBNull.Value Then

            Else
                ' The database may match by its own collation, for example ignoring case, while
                ' this VB comparison can still reject the row. That case gives "0".
                If bankname = dr.Item(0) Then
                    bname = "1"
                Else
                    bname = "0"
                End If
            End If

        Loop
        dr.Close()
        con.dupcon.Close()
        Return bname
    End Function
    ''' <summary>
    ''' Checks that an active account exists for this bank and branch, with the same "1", "0" or ""
    ''' result as checkbank.
    ''' </summary>
    Function checkbankaccno(ByVal accno As String, ByVal bankname As String, ByVal place As String) As String
        Dim an As String = ""
        Dim cmd As New SqlCommand("select accno from bankcreation where status=0 and accno=@accno and bname=@bname and place=@place", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place

        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        Do While dr.Read()
            If dr.Item(0) Is DBNull.Value Then

            Else
                If accno = dr.Item(0) Then
                    an = "1"
                Else
                    an = "0"
                End If
            End If

        Loop
        dr.Close()
        con.dupcon.Close()
        Return an
    End Function
    ''' <summary>
    ''' Checks that an active branch exists for this bank, again returning "1", "0" or "" the same
    ''' way.
    ''' </summary>
    Function checkbankbranch(ByVal place As String, ByVal bankname As String) As String
        Dim bplace As String = ""
        Dim cmd As New SqlCommand("select place from bankcreation where status=0 and place=@place and bname=@bname", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place

        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        Do While dr.Read()
            If dr.Item(0) Is DBNull.Value Then

            Else
                If place = dr.Item(0) Then
                    bplace = "1"
                Else
                    bplace = "0"
                End If
            End If

        Loop
        dr.Close()
        con.dupcon.Close()
        Return bplace
    End Function
    ''' <summary>
    ''' Returns the next serial for Purchase other-expense rows as max(slno) + 1. It reads inside
    ''' trans, so rows this transaction has already inserted are counted.
    ''' </summary>
    Function generate_otherexp_Id() As String
        Dim cmd As New SqlCommand("select max(slno) from other_expenses where type='Purchase'", con1, trans)
        Dim id As String
        Dim s As String
        Dim obj As Object
        obj = cmd.ExecuteScalar()
        ' With no Purchase rows, max gives DBNull and the serial starts at 1.
        If obj Is DBNull.Value Then
            id = 1
        Else
            s = obj
            ' The string s plus 1 is added numerically, so a max of 41 gives "42".
            id = s + 1
        End If
        s = id.ToString
        Return s
    End Function
    ''' <summary>
    ''' Deletes every other_expenses row with this id, whatever its status, and returns how many
    ''' were removed. It runs inside trans.
    ''' </summary>
    Function deleteotherexpreport(ByVal id As String) As Integer

        Dim cmd As New SqlCommand("delete from other_expenses where id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Returns the oeid of the active row with the lowest slno for this id, or "" when no active
    ''' row exists.
    ''' </summary>
    Function getoeid(ByVal id As String) As String
        Dim bname As String = ""
        Dim cmd As SqlCommand
        Dim scaccno As String = "select oeid from other_expenses where  status=0 and id=@id and slno=(Select min(slno) from Other_expenses where id=@id and status=0)"
        cmd = New SqlCommand(scaccno, con.dupcon)

        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        Do While dr.Read()
            bname = dr.Item(0)
        Loop
        dr.Close()
        con.dupcon.Close()
        Return bname
    End Function
    ''' <summary>
    ''' Updates date, amount, purpose and amount type on the active row matching both id and oeid,
    ''' inside trans. It returns the rows affected, which is 0 when nothing matches.
    ''' </summary>
    Function modifyotherexpenseswithidordinary(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer

        Dim sqd As String
        sqd = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype where status=0 and id=@id and oeid=@oeid"
        Dim cmd As New SqlCommand(sqd, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        Dim i As Integer = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Subtracts the amount from the company's active cash-in-hand row inside trans, so a negative
    ''' amount adds to it. It returns the number of rows changed, which is 0 when the company has no
    ''' active row.
    ''' </summary>
    Function updatecashstatus(ByVal company As String, ByVal cashinhand As Double) As Integer
        Dim cmd As New SqlCommand("update cashstatus set cashinhand=cashinhand-@cashinhand where company=@company and status=0", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand
        Dim i As Integer
        i = cmd.ExecuteNonQuery()
        Return i
    End Function

End Class

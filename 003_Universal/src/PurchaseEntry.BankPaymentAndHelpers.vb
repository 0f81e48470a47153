' Runs the purchase form's bank-payment section and the database helpers it relies on. Enter and
' Escape move focus forward and back between the entry fields. Choosing bank payment fills the
' bank combo. Leaving or changing the bank, branch and account combos then fills the next combo in
' turn, and the chosen account shows its stored balance. Read-only lookups open con.sqlcon or
' con.dupcon when it is closed and close it afterwards. The writing helpers and some lookups run
' on con1 inside trans, so the caller must open con1 and begin trans before calling them, and
' commit or roll back afterwards.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escape steps focus backwards from the purchase button to the paid-amount box, mirroring the
    ''' Enter-forward navigation used across the form.
    ''' </summary>
    Private Sub btnPurchase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnPurchase.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtPAmt.Focus()
        End If

    End Sub

    ''' <summary>
    ''' clear() runs before the Load handler, so Load starts from emptied fields; the distributor
    ''' box is re-enabled in between so Load sees it editable.
    ''' </summary>
    Private Sub btnrefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnrefresh.Click
        clear()
        txtDistributer.Enabled = True
        PurchaseEntry_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Looks up the item code for a company and item among rows with status 0. If several rows
    ''' match, the loop keeps the last one read; if none match, the empty string is returned.
    ''' </summary>
    Function Fetch_ItemCode(company As String, ByVal item As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim itemcode As String = ""
        cmd = New SqlCommand("Select itemCode from itemmaster where Company=@Company and Item=@Item and status=0", con.sqlcon)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value() = company
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value() = item
        ' The connection is opened only when closed, but it is closed unconditionally afterwards,
        ' even if it was already open on entry.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            itemcode = dr(0)
        End While
        dr.Close()
        con.sqlcon.Close()
        Return itemcode
    End Function

    ''' <summary>
    ''' Same lookup, also filtered by subcategory, but run on con1 within trans, so it sees the
    ''' transaction's uncommitted rows. It opens and closes no connection, only its reader. The
    ''' reader must be closed because a SqlConnection without multiple active result sets can't run
    ''' the transaction's next command while a reader is still open.
    ''' </summary>
    Function Fetch_ItemCode_dupe(ByVal company As String, ByVal item As String, ByVal subcate As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim itemcode As String = ""
        cmd = New SqlCommand("Select itemCode from itemmaster where Company=@Company and Item=@Item and status=0 and subcategory=@subcategory", con1, trans)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value() = company
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value() = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value() = subcate
        dr = cmd.ExecuteReader
        While dr.Read
            itemcode = dr(0)
        End While
        dr.Close()
        Return itemcode
    End Function

    ''' <summary>
    ''' Enter goes to the cheque number, blanking it first, when that box is enabled; otherwise it
    ''' goes to the amount. Escape returns to rb2, rb4 or rb3 depending on which fields are enabled.
    ''' VB's And evaluates both operands.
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
            ElseIf txtcamt.Enabled = True And txtPAmt.Enabled = True Then
                rb4.Focus()
            Else
                rb3.Focus()
            End If
        End If
    End Sub

    Private Sub dtppDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtppDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txttin.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtRemarks.Focus()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when rb4 is checked and when it is unchecked, and every step here
    ''' runs in both cases. The balance is old balance + net value + cess + tax − bill amount,
    ''' formatted with FormatStr; Val turns blank text into 0. Example: 100 + 500 + 10 + 50 − 200
    ''' gives 460.
    ''' </summary>
    Private Sub rb4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rb4.CheckedChanged
        cbobank.Text = ""
        txtcno.Clear()
        txtcamt.Clear()
        txtPAmt.Enabled = True
        ExpandablePanel1.Enabled = True
        ExpandablePanel1.Expanded = True
        txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
        cbobank.Enabled = True
        cbobranch.Enabled = True
        ' Checking rb5 raises rb5_CheckedChanged only if rb5 was not already checked, so a
        ' repeated rb4 change may skip that handler's resets.
        rb5.Checked = True
        cboaccno.Enabled = True
        ' Refills the bank combo, which loadbankname_dupe clears first, so repeated switches don't
        ' pile up duplicate names.
        loadbankname_dupe()
        txtroundoff.Text = ""
        txtfright.Clear()
        changesforRounding()
    End Sub

    ''' <summary>
    ''' Does its work only while rb4 is checked. When rb5 is checked, the cheque number, cheque date
    ''' and amount become editable. When rb5 is unchecked, the bank combos and cheque number are
    ''' disabled but the cheque amount box stays enabled. Rounding is recalculated either way.
    ''' </summary>
    Private Sub rb5_CheckedChanged _
 (ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
 Handles rb5.CheckedChanged
        If rb4.Checked = True Then
            If rb5.Checked = True Then
                ' With flag 0 the chosen bank, branch, account, cheque number, paid amount and
                ' freight are reset. Any other flag value keeps them, so values loaded into the
                ' form survive.
                If flag = 0 Then
                    cbobank.Text = ""
                    cbobranch.Text = ""
                    cboaccno.Text = ""
                    txtcno.Clear()
                    txtPAmt.Text = 0
                    ' Each write to txtfright raises txtfright_TextChanged and so changes(). The
                    ' freight is cleared again below, so the box ends empty on every path through
                    ' this handler.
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
        txtfright.Clear()
        changesforRounding()

    End Sub

    ''' <summary>
    ''' Same pattern as rb5, but the cheque number is set to the fixed text "nill" and disabled,
    ''' along with the cheque date. When rb6 is unchecked, every bank field is disabled, including
    ''' the cheque amount.
    ''' </summary>
    Private Sub rb6_CheckedChanged(ByVal sender As System.Object,
    ByVal e As System.EventArgs) _
    Handles rb6.CheckedChanged
        If rb4.Checked = True Then
            If rb6.Checked = True Then
                cbobank.Text = ""
                cbobank.Focus()
                txtcno.Clear()
                txtcamt.Clear()
                cbobank.Enabled = True
                cbobank.Focus()
                txtcno.Text = "nill"
                ' The flag-0 reset happens after the cheque number was set to "nill", so that text
                ' survives the reset.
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


    ''' <summary>
    ''' Enter on either radio button makes the paid amount editable and jumps to the bank combo. rb6
    ''' also keeps the cheque number disabled.
    ''' </summary>
    Private Sub rb5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rb5.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPAmt.ReadOnly = False
            cbobank.Focus()
        End If
    End Sub

    Private Sub rb6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rb6.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPAmt.ReadOnly = False
            txtcno.Enabled = False
            cbobank.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Returns the distinct bank names of rows with status 0.
    ''' </summary>
    Function getbankname1_dupe1() As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.sqlcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Distinct branch places for one bank, limited to rows with status 0. An unknown bank name
    ''' gives an empty table.
    ''' </summary>
    Function getbranch_dupe(bname As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Distinct status-0 bank names on con.dupcon; this is the source loadbankname_dupe uses.
    ''' </summary>
    Function getbankname1_dupe() As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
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
    ''' Clears the bank combo, then adds the first column of each row. An empty table leaves the
    ''' combo empty.
    ''' </summary>
    Sub loadbankname_dupe()
        Dim dt1 As New DataTable
        dt1 = getbankname1_dupe()
        cbobank.Items.Clear()
        For index = 0 To dt1.Rows.Count - 1 Step 1
            cbobank.Items.Add(dt1.Rows(index)(0))
        Next
    End Sub

    ''' <summary>
    ''' Branch lookup identical to getbranch_dupe but run on con.sqlcon.
    ''' </summary>
    Function getbranch(bname As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Rebuilds the branch list from whatever text is currently in the bank combo, typed or
    ''' selected.
    ''' </summary>
    Sub loadbranch()
        Dim dt1 As New DataTable
        dt1 = getbranch_dupe(cbobank.Text)
        cbobranch.Items.Clear()
        For index = 0 To dt1.Rows.Count - 1 Step 1
            cbobranch.Items.Add(dt1.Rows(index)(0))
        Next
    End Sub

    Sub loadbranch_dupe()
        Dim dt1 As New DataTable
        dt1 = getbranch_dupe(cbobank.Text)
        cbobranch.Items.Clear()
        For index = 0 To dt1.Rows.Count - 1 Step 1
            cbobranch.Items.Add(dt1.Rows(index)(0))
        Next
    End Sub

    ''' <summary>
    ''' Distinct account numbers for a bank and branch pair among status-0 rows, on con.sqlcon. The
    ''' same query runs on con.dupcon in getaccno_dupe.
    ''' </summary>
    Function getaccno(bname As String, place As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function

    Function getaccno_dupe(bname As String, place As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.dupcon)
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
    ''' Refills the account combo from the current bank and branch text, clearing it first so stale
    ''' accounts don't remain.
    ''' </summary>
    Sub loadaccno()
        Dim dt1 As New DataTable
        dt1 = getaccno(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For index = 0 To dt1.Rows.Count - 1 Step 1
            cboaccno.Items.Add(dt1.Rows(index)(0))
        Next
    End Sub

    Sub loadaccno_dupe1()
        Dim dt1 As New DataTable
        dt1 = getaccno_dupe(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For index = 0 To dt1.Rows.Count - 1 Step 1
            cboaccno.Items.Add(dt1.Rows(index)(0))
        Next
    End Sub

    ''' <summary>
    ''' On leaving the bank combo, the balance, branch and account text are blanked before the
    ''' branch list is rebuilt. This keeps a branch or account from an earlier bank from staying
    ''' paired with the new one. cb1 decides which loader runs.
    ''' </summary>
    Private Sub cbobank_Leave _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles cbobank.Leave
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

    ''' <summary>
    ''' An empty bank selection warns and disables the branch combo. Otherwise the branch list is
    ''' rebuilt immediately, without waiting for Leave.
    ''' </summary>
    Private Sub cbobank_SelectedIndexChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles cbobank.SelectedIndexChanged
        txtcbal.Text = ""
        If cbobank.Text = "" Then
            MsgBox("Please create the bank account", MsgBoxStyle.Information)
            cbobranch.Enabled = False

        Else
            cbobranch.Enabled = True
            loadbranch_dupe()

        End If

    End Sub

    ''' <summary>
    ''' Leaving the branch combo blanks the balance and account, then reloads accounts, choosing the
    ''' loader by cb1 as the bank combo does.
    ''' </summary>
    Private Sub cbobranch_Leave _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles cbobranch.Leave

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
    ''' Picking a branch always reloads accounts through loadaccno on con.sqlcon, whatever cb1's
    ''' state.
    ''' </summary>
    Private Sub cbobranch_SelectedIndexChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles cbobranch.SelectedIndexChanged
        cboaccno.Enabled = True
        txtcbal.Text = ""
        loadaccno()

    End Sub


    ''' <summary>
    ''' Reads camt for one bank, branch and account from the balance table. Unlike the bankcreation
    ''' queries, there is no status filter. getbal_dupe runs the identical query.
    ''' </summary>
    Function getbal(bname As String, place As String, accno As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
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

    Function getbal_dupe(bname As String, place As String, accno As String) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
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
    ''' The lookup uses trimmed, upper-cased combo text. Only the first row's camt is shown. When no
    ''' row matches, Rows(0) throws IndexOutOfRangeException and the balance shows 0.
    ''' </summary>
    Private Sub cboaccno_Leave _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles cboaccno.Leave
        txtcbal.Text = ""
        txtcbal.Text = ""
        Dim dt1 As New DataTable
        dt1 = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
        Try
            txtcbal.Text = dt1.Rows(0)(0)
        Catch ex As IndexOutOfRangeException
            txtcbal.Text = 0

        End Try

    End Sub

    Private Sub cboaccno_SelectedIndexChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles cboaccno.SelectedIndexChanged
        txtcbal.Text = ""
        txtcbal.Text = ""
        ' Unlike the Leave handler, this passes the combo text untrimmed and in its original case.
        Dim dt1 As DataTable = getbal_dupe(cbobank.Text, cbobranch.Text, cboaccno.Text)
        Try
            txtcbal.Text = dt1.Rows(0)(0)
        Catch ex As IndexOutOfRangeException
            txtcbal.Text = 0
        End Try


    End Sub

    ''' <summary>
    ''' Recomputes the balance due and the total whenever the discount changes. Gross is Round(old
    ''' balance + net value + tax + freight, 2); balance = gross − (discount + paid + cheque
    ''' amount); total = gross − rounded discount.
    ''' </summary>
    Private Sub txtdis_TextChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles txtdis.TextChanged
        Dim res As Double = 0
        res = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - (Math.Round(Val(txtdis.Text.Trim), 2) + Math.Round(Val(txtPAmt.Text.Trim), 2) + Math.Round(Val(txtcamt.Text.Trim), 2))
        txtBAmt.Text = res
        txtTAmt.Text = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - Math.Round(Val(txtdis.Text.Trim), 2)
        Dim a, b As Double
        a = 0
        b = 0
        ' This second pass decides the final balance, because it overwrites the first. Here the
        ' deductions are summed without rounding each term. Example: gross 100 + 1000 + 50 + 20 =
        ' 1170; discount 30, paid 500 and cheque 0 give a balance of 640 and a total of 1140.
        a = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2)
        b = Val(txtdis.Text.Trim) + Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim)
        res = a - b
        txtBAmt.Text = res
        txtTAmt.Text = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - Math.Round(Val(txtdis.Text.Trim), 2)
        ' changes() runs after both boxes are set, so it sees the new balance and total.
        changes()
    End Sub

    ''' <summary>
    ''' Every freight edit, including the programmatic ones in the radio handlers, reruns changes().
    ''' </summary>
    Private Sub txtfright_TextChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs) _
Handles txtfright.TextChanged
        changes()

    End Sub

    Private Sub txtdis_KeyDown _
(ByVal sender As System.Object,
 ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles txtdis.KeyDown

        ' Enter moves on to freight and Escape goes back to the cheque date, following the form's
        ' keyboard order.
        If e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            dtpcdate.Focus()
        End If


    End Sub

    Private Sub txtfright_KeyDown _
(ByVal sender As System.Object,
 ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles txtfright.KeyDown
        ' Freight's Enter goes to the paid amount and its Escape to the cess percentage box.
        If e.KeyCode = Keys.Enter Then
            txtPAmt.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtHcessPer.Focus()
        End If
    End Sub

    Private Sub txtfree_KeyDown _
(ByVal sender As System.Object,
 ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles txtfree.KeyDown
        ' Enter on the free-quantity box goes to the Add button and Escape goes back to the rack
        ' box. The selling-price box below works the same way, between cost price and wholesale
        ' price.
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If
        If e.KeyCode = Keys.Escape Then

            txtrack.Focus()
        End If
    End Sub

    Private Sub txtsp_KeyDown _
(ByVal sender As System.Object,
 ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles txtsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcprice.Focus()
        End If
        If e.KeyCode = Keys.Escape Then

            txtwsp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same company-and-item code lookup as Fetch_ItemCode, but on con.dupcon. The last matching
    ''' row wins, and the result is the empty string when nothing matches.
    ''' </summary>
    Function getItemCode(company As String, item As String) As String
        Dim itemCode As String = ""
        Dim cmd As SqlCommand

        cmd = New SqlCommand("select itemcode from itemmaster where  status=0 and item=@item and company=@company", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 200).Value = company
        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            itemCode = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return itemCode
    End Function

    Private Sub txtup_TextChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs)

        ' Empty or non-numeric text is replaced with 0 before any calculation uses it.
        If txtup.Text = "" Or IsNumeric(txtup.Text) = False Then
            txtup.Text = 0
        End If
        ' Commission, wholesale commission, discount labels and NetVal are zeroed before the duty
        ' tax and landing cost are recomputed from the new price.
        lblcomm.Text = 0
        lblwcomm.Text = 0
        lbldis.Text = 0

        If txtup.Enabled = False Then
        End If
        NetVal = 0
        If txtDutyTaxPer.Visible = True Then
            ' The duty tax is recalculated only while its percentage box is visible, reusing that
            ' box's own handler.
            txtdutytax_TextChanged(sender, e)
        End If
        fetchlandingcost()

    End Sub

    Private Sub txttaxvalue_TextChanged _
(ByVal sender As System.Object,
 ByVal e As System.EventArgs)
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Returns "1" when the last status-0 row read has a bname equal to the argument under VB's =
    ''' comparison. It returns "0" when that row's value compares different, for instance when the
    ''' database matched it more loosely. It returns "" when no row matches or the last row read is
    ''' null.
    ''' </summary>
    Function checkbank _
    (ByVal bankname As String) _
        As String

        Dim a As String = "", cmd As SqlCommand, Dr As SqlDataReader

        cmd = New SqlCommand("select bname from bankcreation where status=0 and bname=@bname", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dr = cmd.ExecuteReader
        While Dr.Read
            If Dr(0) Is DBNull.Value Then

            ElseIf bankname = Dr(0) Then
                a = "1"
            Else
                a = "0"
            End If
        End While
        Dr.Close()
        con.dupcon.Close()
        Return a
    End Function

    ''' <summary>
    ''' Same three-way result as checkbank, applied to an account number within one bank and branch.
    ''' Only the account number is compared again in VB.
    ''' </summary>
    Function checkbankaccno _
        (ByVal accno As String, ByVal bankname As String, ByVal place As String) As String

        Dim a As String = "", cmd As SqlCommand, Dr As SqlDataReader

        cmd = New SqlCommand("select accno from bankcreation where status=0 and accno=@accno and bname=@bname and place=@place", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dr = cmd.ExecuteReader
        While Dr.Read
            If Dr(0) Is DBNull.Value Then

            ElseIf accno = Dr(0) Then
                a = "1"
            Else
                a = "0"
            End If
        End While
        Dr.Close()
        con.dupcon.Close()
        Return a
    End Function

    ''' <summary>
    ''' Same three-way result, applied to a branch place within one bank.
    ''' </summary>
    Function checkbankbranch _
           (ByVal place As String, ByVal bankname As String) As String

        Dim a As String = "", cmd As SqlCommand, Dr As SqlDataReader

        cmd = New SqlCommand("select place from bankcreation where status=0 and place=@place and bname=@bname", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dr = cmd.ExecuteReader
        While Dr.Read
            If Dr(0) Is DBNull.Value Then
            ElseIf place = Dr(0) Then
                a = "1"
            Else
                a = "0"
            End If
        End While
        Dr.Close()
        con.dupcon.Close()
        Return a
    End Function

    ''' <summary>
    ''' Next serial number for Purchase rows: max(slno) + 1, read inside trans so it counts the
    ''' transaction's own uncommitted inserts. With no rows, max is null and the result is "1".
    ''' </summary>
    Function generate_otherexp_Id() As String

        Dim cmd As New SqlCommand("select max(slno) from other_expenses where type='Purchase'", con1, trans)
        Dim pid As String
        Dim a As Object
        a = cmd.ExecuteScalar
        If a Is DBNull.Value Then
            pid = 1
        Else
            Dim str As String = a
            ' String + Integer makes VB convert the text to a number before adding. For example
            ' "41" becomes 42, which is returned as "42". Text that isn't numeric throws here.
            pid = str + 1
        End If

        Return pid

    End Function


    ''' <summary>
    ''' Deletes every other_expenses row with this id, whatever its type or status, inside trans. It
    ''' returns the number of rows removed, which is 0 when none match.
    ''' </summary>
    Function deleteotherexpreport(ByVal id As String) As Integer
        Dim cmd As SqlCommand
        Dim i As Integer
        cmd = New SqlCommand("delete from other_expenses where id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        i = cmd.ExecuteNonQuery()

        Return i
    End Function

    ''' <summary>
    ''' Returns the oeid of the lowest-slno status-0 row for this id, read on con.dupcon outside any
    ''' transaction. The result is "" when there is no such row.
    ''' </summary>
    Function getoeid(id As String) As String
        Dim oeid As String = ""
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select oeid from other_expenses where  status=0 and id=@id and slno=(Select min(slno) from Other_expenses where id=@id and status=0)", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read
            oeid = dr(0)
        End While
        dr.Close()
        con.dupcon.Close()
        Return oeid
    End Function

    ''' <summary>
    ''' Updates date, amount, purpose and amount type on status-0 rows matching both id and oeid,
    ''' inside trans. It returns the number of rows changed, so 0 means no match.
    ''' </summary>
    Function modifyotherexpenseswithidordinary(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, amounttype As String, type As String, oeid As String) As Integer
        Dim i As Integer
        Dim query As String = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype where status=0 and id=@id and oeid=@oeid"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(query, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid


        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Subtracts the amount from the company's status-0 cash-in-hand row inside trans. For example,
    ''' 5000 with 1200 leaves 3800, and a negative amount raises the balance. The returned row count
    ''' is 0 when the company has no such row.
    ''' </summary>
    Function updatecashstatus(ByVal company As String, ByVal cashinhand As Double) As Integer
        Dim i As Integer
        Dim cmd As SqlCommand
        cmd = New SqlCommand("update cashstatus set cashinhand=cashinhand-@cashinhand where company=@company and status=0", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand
        i = cmd.ExecuteNonQuery
        Return i
    End Function
End Class

' Handles the bank and cash payment side of a purchase entry form: keyboard hops between fields,
' radio buttons that enable or lock the bank and cheque controls, cascading lookups from bank name
' to branch to account number to balance, and running balance and total figures. The bank name
' list fills cbobank, leaving or picking a bank fills cbobranch, leaving or picking a branch fills
' cboaccno, and leaving or picking an account shows its balance in txtcbal. Helpers on con.sqlcon
' or con.dupcon open the connection when it is closed and close it afterwards. Helpers that use
' con1 with trans never open, close or commit anything, so the caller must already have an open
' connection and a live transaction.
Imports System.Data.SqlClient
Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escape on the purchase button sends focus back to txtPAmt instead of triggering the button.
    ''' </summary>
    Private Sub btnPurchase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnPurchase.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtPAmt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clears the form, turns the distributor box back on, then reruns the load handler with the
    ''' same arguments so the screen returns to its start-up state.
    ''' </summary>
    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        clear()
        txtDistributer.Enabled = True
        PurchaseEntry_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Returns the itemCode of an active (status=0) item for the company and item. If several rows
    ''' match, the loop keeps overwriting, so the last row read wins; no match returns "".
    ''' con.sqlcon is closed at the end even if it was open before the call.
    ''' </summary>
    Function Fetch_ItemCode(ByVal company As String, ByVal item As String) As String
        Fetch_ItemCode = ""
        Dim cmd As New SqlCommand("Select itemCode from itemmaster where Company=@Company and Item=@Item and status=0", con.sqlcon)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        Dim rd As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        rd = cmd.ExecuteReader()
        While rd.Read
            Fetch_ItemCode = rd(0)
        End While
        rd.Close()
        con.sqlcon.Close()
    End Function

    ''' <summary>
    ''' Same lookup narrowed by subcategory, but run on con1 inside trans, so it only works while
    ''' that transaction is open. It opens and closes nothing except its reader.
    ''' </summary>
    Function Fetch_ItemCode_dupe(ByVal company As String, ByVal item As String, ByVal subcate As String) As String
        Fetch_ItemCode_dupe = ""
        Dim cmd As New SqlCommand("Select itemCode from itemmaster where Company=@Company and Item=@Item and status=0 and subcategory=@subcategory", con1, trans)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcate
        Dim rd As SqlDataReader
        rd = cmd.ExecuteReader()
        While rd.Read
            Fetch_ItemCode_dupe = rd(0)
        End While
        ' The reader is closed because a connection can hold only one open reader at a time, and
        ' later commands in the same transaction would fail otherwise.
        rd.Close()
    End Function
    ''' <summary>
    ''' Enter goes to the cheque number, emptied first, when that box is enabled; otherwise it goes
    ''' straight to the cheque amount. Escape steps back: to rb2 in cheque mode, to rb4 when both
    ''' txtcamt and txtPAmt are enabled, and to rb3 otherwise.
    ''' </summary>
    Private Sub txtbank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled = True Then
                txtcno.Text = ""
                txtcno.Focus()
            Else
                txtcamt.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            If txtcno.Enabled = True Then
                rb2.Focus()
            Else
                If txtcamt.Enabled = True And txtPAmt.Enabled = True Then
                    rb4.Focus()
                Else
                    rb3.Focus()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Like the other KeyDown handlers here, Enter moves focus forward and Escape moves it back, so
    ''' the form can be filled in by keyboard alone.
    ''' </summary>
    Private Sub dtppDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtppDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txttin.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtRemarks.Focus()
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires when rb4 is unchecked as well as when it is checked, and this handler
    ''' does not test which, so the reset runs both ways.
    ''' </summary>
    Private Sub rb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4.CheckedChanged

        cbobank.Text = ""
        txtcno.Clear()
        txtcamt.Clear()
        txtPAmt.Enabled = True
        ExpandablePanel1.Enabled = True
        ExpandablePanel1.Expanded = True
        ' The balance is old balance + net value + cess + tax − bill amount, e.g. 100 + 500 + 10 +
        ' 25 − 200 = 435, formatted with FormatStr. Empty boxes count as 0 through Val.
        txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
        cbobank.Enabled = True
        cbobranch.Enabled = True
        ' Checking rb5 raises rb5_CheckedChanged if it was not already checked, and that handler
        ' reads rb4.Checked to decide what to enable.
        rb5.Checked = True
        cboaccno.Enabled = True
        ' The bank list is reloaded on every rb4 change, and loadbankname_dupe clears the combo
        ' first, so the names are never listed twice.
        loadbankname_dupe()
        txtroundoff.Text = ""
        txtfright.Clear()
        changesforRounding()
    End Sub
    ''' <summary>
    ''' Acts only while rb4 is checked. Turning rb5 on opens the bank, cheque number, cheque amount
    ''' and cheque date fields. Turning it off locks the bank, branch, account and cheque number
    ''' boxes.
    ''' </summary>
    Private Sub rb5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb5.CheckedChanged
        If rb4.Checked = True Then
            If rb5.Checked = True Then

                ' When flag is 0 the earlier bank, branch, account and cheque entries are wiped
                ' and the paid and freight boxes are set to 0. With any other flag value they are
                ' kept, and only the cheque amount is cleared.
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
        ' Runs whether or not rb4 is checked, so any rb5 change empties round-off and freight and
        ' reruns the rounding.
        txtroundoff.Text = ""
        txtfright.Clear()
        changesforRounding()
    End Sub
    ''' <summary>
    ''' Acts only while rb4 is checked. Turning rb6 on enables the bank combo but disables the
    ''' cheque number and cheque date, leaving the cheque amount and txtPAmt editable. Turning it
    ''' off locks the bank, branch, account, cheque number and cheque amount boxes.
    ''' </summary>
    Private Sub rb6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb6.CheckedChanged
        If rb4.Checked = True Then
            If rb6.Checked = True Then

                cbobank.Text = ""
                cbobank.Focus()
                txtcno.Clear()
                txtcamt.Clear()

                cbobank.Enabled = True

                cbobank.Focus()

                ' The cheque number is filled with "nill" before the box is disabled, so the field
                ' still carries text in this mode.
                txtcno.Text = "nill"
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
    ''' Enter on either radio button unlocks txtPAmt and moves to the bank combo. rb6 also disables
    ''' the cheque number box.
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
    ''' Returns the distinct bank names of active bankcreation rows as a one-column table.
    ''' </summary>
    Function getbankname1_dupe1() As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.sqlcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(tbl)
        con.dupcon.Close()
        Return tbl
    End Function
    ''' <summary>
    ''' Returns the distinct branch places of active rows for one bank, using con.dupcon. An unknown
    ''' bank gives an empty table.
    ''' </summary>
    Function getbranch_dupe(ByVal bname As String) As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.dupcon)
        adp.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(tbl)
        con.dupcon.Close()
        Return tbl
    End Function
    ''' <summary>
    ''' Distinct active bank names read over con.dupcon. This is the source loadbankname_dupe uses.
    ''' </summary>
    Function getbankname1_dupe() As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(tbl)
        con.dupcon.Close()
        Return tbl
    End Function
    Public Sub loadbankname()
    End Sub
    ''' <summary>
    ''' Rebuilds the bank combo from column 0 of the table, clearing it first so repeated loads do
    ''' not pile up entries.
    ''' </summary>
    Public Sub loadbankname_dupe()
        Dim tbl As New DataTable
        tbl = getbankname1_dupe()
        cbobank.Items.Clear()
        For i As Integer = 0 To tbl.Rows.Count - 1
            cbobank.Items.Add(tbl.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Branch places for one bank, the same query as getbranch_dupe but run over con.sqlcon.
    ''' </summary>
    Function getbranch(ByVal bname As String) As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.sqlcon)
        adp.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        adp.Fill(tbl)
        con.sqlcon.Close()
        Return tbl
    End Function
    ''' <summary>
    ''' Fills the branch combo with the places for whatever text cbobank holds now, through
    ''' getbranch_dupe.
    ''' </summary>
    Public Sub loadbranch()
        Dim tbl As New DataTable
        tbl = getbranch_dupe(cbobank.Text)
        cbobranch.Items.Clear()
        For i As Integer = 0 To tbl.Rows.Count - 1
            cbobranch.Items.Add(tbl.Rows(i).Item(0))
        Next
    End Sub
    Public Sub loadbranch_dupe()
        Dim tbl As New DataTable
        tbl = getbranch_dupe(cbobank.Text)
        cbobranch.Items.Clear()
        For i As Integer = 0 To tbl.Rows.Count - 1
            cbobranch.Items.Add(tbl.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Distinct account numbers for one bank and place, over con.sqlcon. loadaccno uses it.
    ''' </summary>
    Function getaccno(ByVal bname As String, ByVal place As String) As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.sqlcon)
        adp.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        adp.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        adp.Fill(tbl)
        con.sqlcon.Close()
        Return tbl
    End Function
    ''' <summary>
    ''' The same account-number query over con.dupcon, used by loadaccno_dupe1.
    ''' </summary>
    Function getaccno_dupe(ByVal bname As String, ByVal place As String) As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.dupcon)
        adp.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        adp.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(tbl)
        con.dupcon.Close()
        Return tbl
    End Function

    ''' <summary>
    ''' Replaces the account combo's items with the accounts for the current bank and branch text.
    ''' </summary>
    Public Sub loadaccno()
        Dim tbl As New DataTable
        tbl = getaccno(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For i As Integer = 0 To tbl.Rows.Count - 1
            cboaccno.Items.Add(tbl.Rows(i).Item(0))
        Next
    End Sub
    Public Sub loadaccno_dupe1()
        Dim tbl As New DataTable
        tbl = getaccno_dupe(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For i As Integer = 0 To tbl.Rows.Count - 1
            cboaccno.Items.Add(tbl.Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Leaving the bank box always empties the balance, branch and account, even if the bank did
    ''' not change, then reloads branches. cb1 picks which loader runs.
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
    ''' <summary>
    ''' An empty bank selection shows a message and locks the branch combo. Any other choice enables
    ''' it and loads that bank's branches.
    ''' </summary>
    Private Sub cbobank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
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
    ''' Leaving the branch box empties the balance and account, then reloads accounts: over
    ''' con.sqlcon when cb1 is unchecked, over con.dupcon when it is checked.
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
    ''' Picking a branch enables the account combo and always loads accounts through loadaccno,
    ''' whatever cb1 says.
    ''' </summary>
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        cboaccno.Enabled = True
        txtcbal.Text = ""

        loadaccno()
    End Sub
    ''' <summary>
    ''' Returns the camt values from balance for one bank, place and account, over con.dupcon.
    ''' getbal_dupe runs the same query.
    ''' </summary>
    Function getbal(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
        adp.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        adp.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        adp.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(tbl)
        con.dupcon.Close()
        Return tbl
    End Function
    Function getbal_dupe(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim tbl As New DataTable
        Dim adp As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
        adp.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        adp.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        adp.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(tbl)
        con.dupcon.Close()
        Return tbl
    End Function
    ''' <summary>
    ''' The three keys are trimmed and upper-cased before the lookup, whereas the
    ''' SelectedIndexChanged path passes the raw combo text.
    ''' </summary>
    Private Sub cboaccno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboaccno.Leave
        txtcbal.Text = ""
        txtcbal.Text = ""
        Dim tbl As New DataTable
        tbl = getbal_dupe(cbobank.Text.Trim.ToUpper, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper)
        ' No matching balance row makes Rows(0) throw IndexOutOfRangeException, which is caught to
        ' show 0. If several rows match, the first one is shown.
        Try
            txtcbal.Text = tbl.Rows(0).Item(0)
        Catch ex As IndexOutOfRangeException
            txtcbal.Text = 0
        End Try
    End Sub
    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged
        txtcbal.Text = ""
        txtcbal.Text = ""
        Dim tbl As DataTable = getbal_dupe(cbobank.Text, cbobranch.Text, cboaccno.Text)
        Try
            txtcbal.Text = tbl.Rows(0).Item(0)
        Catch ex As IndexOutOfRangeException
            txtcbal.Text = 0
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes txtBAmt and txtTAmt from old balance, net value, tax and freight; cess is not
    ''' part of this sum. It then calls changes().
    ''' </summary>
    Private Sub txtdis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdis.TextChanged
        Dim fnvalue As Double
        Dim fncvalue As Double
        fnvalue = 0.0
        ' The second computation below overwrites this txtBAmt value. That one subtracts unrounded
        ' discount, paid and cheque amounts from the rounded gross.
        fnvalue = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - (Math.Round(Val(txtdis.Text.Trim), 2) + Math.Round(Val(txtPAmt.Text.Trim), 2) + Math.Round(Val(txtcamt.Text.Trim), 2))
        txtBAmt.Text = fnvalue
        txtTAmt.Text = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - Math.Round(Val(txtdis.Text.Trim), 2)

        fnvalue = 0
        fncvalue = 0
        fnvalue = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2)
        fncvalue = Val(txtdis.Text.Trim) + Val(txtPAmt.Text.Trim) + Val(txtcamt.Text.Trim)
        ' Example: old balance 100, net 500, tax 25, freight 15 gives 640. Subtracting discount
        ' 10, paid 300 and cheque 100 leaves a balance of 230, and txtTAmt becomes 640 − 10 = 630.
        fnvalue = fnvalue - fncvalue
        txtBAmt.Text = fnvalue

        txtTAmt.Text = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 2) - Math.Round(Val(txtdis.Text.Trim), 2)
        changes()
    End Sub
    ''' <summary>
    ''' A freight change only calls changes(); txtBAmt and txtTAmt are recomputed only when txtdis
    ''' changes.
    ''' </summary>
    Private Sub txtfright_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfright.TextChanged
        changes()
    End Sub
    Private Sub txtdis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdis.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtfright.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            dtpcdate.Focus()
        End If
    End Sub
    Private Sub txtfright_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtfright.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPAmt.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtHcessPer.Focus()
        End If
    End Sub
    Private Sub txtfree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtfree.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtrack.Focus()
        End If

    End Sub
    Private Sub txtsp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcprice.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtwsp.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Active item code by item and company over con.dupcon, closing that connection afterwards.
    ''' With several matches the last row wins, and none returns "".
    ''' </summary>
    Public Function getItemCode(ByVal company As String, ByVal item As String) As String
        getItemCode = ""
        Dim cmd As New SqlCommand("select itemcode from itemmaster where  status=0 and item=@item and company=@company", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("@Company", SqlDbType.VarChar, 200).Value = company
        Dim read As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        read = cmd.ExecuteReader()
        While read.Read
            getItemCode = read(0)
        End While
        read.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' An empty or non-numeric value is replaced by 0. That assignment raises this handler once
    ''' more with "0", which passes the test, so it does not loop.
    ''' </summary>
    Private Sub txtup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtup.TextChanged
        If txtup.Text = "" Or Not IsNumeric(txtup.Text) Then
            txtup.Text = 0
        End If
        ' The three labels are reset to 0 and NetVal is cleared before the duty-tax recalculation
        ' (only while its box is visible) and fetchlandingcost run on the new value.
        lblcomm.Text = 0
        lblwcomm.Text = 0
        lbldis.Text = 0
        If Not txtup.Enabled Then

        End If
        NetVal = Nothing
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
        fetchlandingcost()
    End Sub
    ''' <summary>
    ''' A tax value change reruns the duty-tax handler only while txtDutyTaxPer is visible.
    ''' </summary>
    Private Sub txttaxvalue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttaxvalue.TextChanged
        If txtDutyTaxPer.Visible = True Then
            txtdutytax_TextChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Returns "1" when a fetched bname equals the argument under VB string comparison, and "0"
    ''' when the SQL filter matched a row that VB finds different. With no rows, or only null rows,
    ''' it returns "", and the last row read decides.
    ''' </summary>
    Function checkbank(ByVal bankname As String) As String
        checkbank = ""
        Dim cmd As New SqlCommand("select bname from bankcreation where status=0 and bname=@bname", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        Dim rd As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader()
        While rd.Read
            If rd(0) Is DBNull.Value Then
            ElseIf bankname = rd(0) Then
                checkbank = "1"
            Else
                checkbank = "0"
            End If
        End While
        rd.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Same three-way result as checkbank, but for an account number under a given bank and place.
    ''' </summary>
    Function checkbankaccno(ByVal accno As String, ByVal bankname As String, ByVal place As String) As String
        checkbankaccno = ""
        Dim cmd As New SqlCommand("select accno from bankcreation where status=0 and accno=@accno and bname=@bname and place=@place", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        Dim rd As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader()
        While rd.Read
            If rd(0) Is DBNull.Value Then
            ElseIf accno = rd(0) Then
                checkbankaccno = "1"
            Else
                checkbankaccno = "0"
            End If
        End While
        rd.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Same three-way result for a branch place under a given bank.
    ''' </summary>
    Function checkbankbranch(ByVal place As String, ByVal bankname As String) As String
        checkbankbranch = ""
        Dim cmd As New SqlCommand("select place from bankcreation where status=0 and place=@place and bname=@bname", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        Dim rd As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader()
        While rd.Read
            If rd(0) Is DBNull.Value Then
            ElseIf place = rd(0) Then
                checkbankbranch = "1"
            Else
                checkbankbranch = "0"
            End If
        End While
        rd.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Next serial number for Purchase rows in other_expenses, read inside trans. When there are no
    ''' Purchase rows, max() gives NULL, so the result is "1". Otherwise it is max + 1, e.g. 41
    ''' gives "42".
    ''' </summary>
    Function generate_otherexp_Id() As String
        Dim cmd As New SqlCommand("select max(slno) from other_expenses where type='Purchase'", con1, trans)
        Dim num As String
        Dim id As Object = cmd.ExecuteScalar
        If id Is DBNull.Value Then
            num = 1
        Else
            Dim s As String = CStr(id)
            num = CStr(CDbl(s) + 1)
        End If
        Return num
    End Function
    ''' <summary>
    ''' Deletes every other_expenses row with this id, of any type or status, inside trans, and
    ''' returns how many rows went.
    ''' </summary>
    Function deleteotherexpreport(ByVal id As String) As Integer
        Dim cmd As New SqlCommand("delete from other_expenses where id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim rows As Integer = cmd.ExecuteNonQuery()
        Return rows
    End Function
    ''' <summary>
    ''' Returns the oeid of the active row with the lowest slno for this id, or "" if there is none.
    ''' It reads over con.dupcon, not inside trans.
    ''' </summary>
    Function getoeid(ByVal id As String) As String
        getoeid = ""
        Dim cmd As New SqlCommand("select oeid from other_expenses where  status=0 and id=@id and slno=(Select min(slno) from Other_expenses where id=@id and status=0)", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        Dim read As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        read = cmd.ExecuteReader()
        While read.Read
            getoeid = read(0)
        End While
        read.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Updates date, amount, purpose and amount type on the active row matching both id and oeid,
    ''' inside trans. A return of 0 means no such row.
    ''' </summary>
    Function modifyotherexpenseswithidordinary(ByVal id As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer
        Dim qur As String = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype where status=0 and id=@id and oeid=@oeid"
        Dim cmd As New SqlCommand(qur, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        Dim rows As Integer = cmd.ExecuteNonQuery()
        Return rows
    End Function
    ''' <summary>
    ''' Subtracts the amount from the company's active cashinhand inside trans, e.g. 5000 − 1200 =
    ''' 3800; a negative amount adds. It returns 0 if the company has no active row.
    ''' </summary>
    Function updatecashstatus(ByVal company As String, ByVal cashinhand As Double) As Integer

        Dim cmd As New SqlCommand("update cashstatus set cashinhand=cashinhand-@cashinhand where company=@company and status=0", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        Dim rows As Integer = cmd.ExecuteNonQuery
        Return rows

    End Function

End Class

' Records payments made against a dealer's purchase bills. The user picks a dealer from an
' autocomplete list drawn from purchaseaccounts rows with status 0, then presses Enter to load
' that dealer's bill numbers; selecting a bill fills the grid with that bill's rows and the total,
' paid and balance boxes. Pressing Enter in the payment box enables Pay, which inserts a payment
' row, posts a matching entry through oe or bank, rewrites the dealer's creditor balance through
' pur and logs the activity. Every query runs on con.sqlcon when cb1 is unchecked and on
' con.dupcon when it is checked, so most methods come in pairs, one per connection; the bank,
' branch and account combos cascade from the bankcreation table.
Imports System.Data.SqlClient
Public Class purchaseaccountbybillno
    ''' <summary>
    ''' Supplies both connections used by this form; each method opens the one it needs only if it
    ''' is closed and, on its normal path, closes it again after the query.
    ''' </summary>
    Dim con As New connection
    Dim bank As New bankdetailsclass
    Dim oe As New otherexpensesclass
    Dim op As New operations
    Dim act As New activityclass
    Dim balance As Double
    Dim pur As New purchaseentryclass
    ''' <summary>
    ''' Pay starts disabled and is enabled only by pressing Enter in the payment box. A Super
    ''' Administrator sees cb1 checked and locked, so that user always works on dupcon; other users
    ''' never see it and cannot switch it.
    ''' </summary>
    Private Sub purchaseaccountbybillno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbodistributer.Focus()
        LoadDistributer()
        txtBalance.Clear()
        btnPay.Enabled = False
        rb1.Checked = True
        If login.usertype = "Super Administrator" Then
            cb1.Visible = True
            ' If cb1 was unchecked, setting Checked raises CheckedChanged, which clears the form
            ' and reloads the dealer list from dupcon, replacing the list that LoadDistributer
            ' just built from sqlcon.
            cb1.Checked = True
            cb1.Enabled = False
        Else
            cb1.Visible = False
        End If
        colBalAmt1.Visible = False

        loadbankname()


    End Sub

    ''' <summary>
    ''' Builds the dealer autocomplete list on sqlcon. The query has no DISTINCT, so a dealer is
    ''' added once for every active row it has.
    ''' </summary>
    Sub LoadDistributer()
        cbodistributer.Text = ""
        Dim DealerName As New AutoCompleteStringCollection
        Dim cmd As New SqlCommand("select dealer from purchaseaccounts where status=0", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim drd As SqlDataReader
        drd = cmd.ExecuteReader
        If drd.HasRows = True Then
            While (drd.Read())
                ' Null dealer values are skipped rather than added to the collection.
                If drd(0) Is DBNull.Value Then

                Else
                    DealerName.Add(drd(0))
                End If
            End While
        Else
            ' With no rows the method returns early and the combo keeps whatever autocomplete
            ' source it already had.
            drd.Close()
            con.sqlcon.Close()
            Exit Sub
        End If
        drd.Close()
        con.sqlcon.Close()
        cbodistributer.AutoCompleteCustomSource = DealerName
    End Sub
    ''' <summary>
    ''' Same as LoadDistributer but on dupcon. An SqlException logs the user out: this form closes,
    ''' the main menu strip is disabled and the login form is shown with empty user and password
    ''' boxes and focus on the user box.
    ''' </summary>
    Sub LoadDistributerduplicate()
        Try
            cbodistributer.Text = ""
            Dim DealerName As New AutoCompleteStringCollection
            Dim cmd As New SqlCommand("select dealer from purchaseaccounts where status=0", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim drd As SqlDataReader
            drd = cmd.ExecuteReader
            If drd.HasRows = True Then
                While (drd.Read())
                    If drd(0) Is DBNull.Value Then

                    Else
                        DealerName.Add(drd(0))
                    End If
                End While
            Else
                drd.Close()
                con.dupcon.Close()
                Exit Sub
            End If
            drd.Close()
            con.dupcon.Close()
            cbodistributer.AutoCompleteCustomSource = DealerName
        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try

    End Sub
    ''' <summary>
    ''' Enter in the dealer box loads that dealer's bill numbers from the connection that cb1
    ''' selects.
    ''' </summary>
    Private Sub cbodistributer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbodistributer.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cb1.Checked = False Then
                loadinvoices()
            Else
                loadinvoicesduplicate()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Fills the invoice combo with the distinct bill numbers of the dealer's active rows on
    ''' sqlcon.
    ''' </summary>
    Sub loadinvoices()
        cboinvoice.Items.Clear()
        Dim cmd As New SqlCommand("select distinct(billno) from purchaseaccounts where status=0  and dealer=@dealer", con.sqlcon)
        ' The dealer text is trimmed and upper-cased before matching, so "  abc " is looked up as
        ' "ABC".
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = cbodistributer.Text.Trim.ToUpper
        If (con.sqlcon.State = ConnectionState.Closed) Then
            con.sqlcon.Open()
        End If
        Dim drd As SqlDataReader
        drd = cmd.ExecuteReader
        While drd.Read
            cboinvoice.Items.Add(drd(0))
        End While
        drd.Close()
        ' With no bills, SelectedIndex = 0 throws and the error is swallowed, so the invoice list
        ' stays empty. With bills, it raises SelectedIndexChanged, which means loaddetails runs
        ' here, after this reader is closed.
        Try
            cboinvoice.SelectedIndex = 0
        Catch ex As Exception

        End Try
        drd.Close()
        con.sqlcon.Close()
    End Sub
    ''' <summary>
    ''' The dupcon twin of loadinvoices. It has no Try around the query, so an SqlException here
    ''' propagates to cbodistributer_KeyDown, which does not catch it either.
    ''' </summary>
    Sub loadinvoicesduplicate()
        cboinvoice.Items.Clear()
        Dim cmd As New SqlCommand("select distinct(billno) from purchaseaccounts where status=0  and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = cbodistributer.Text.Trim.ToUpper
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        Dim drd As SqlDataReader
        drd = cmd.ExecuteReader
        While drd.Read
            cboinvoice.Items.Add(drd(0))
        End While
        drd.Close()
        Try
            cboinvoice.SelectedIndex = 0
        Catch ex As Exception

        End Try
        drd.Close()
        con.dupcon.Close()
    End Sub
    ''' <summary>
    ''' Reloads the grid and totals for the selected dealer and bill. Grid rows come straight from
    ''' purchaseaccounts, while the three total boxes come from op.loadtotalsbybillno (or its
    ''' duplicate twin), so the boxes reflect whatever that method sums, not the grid.
    ''' </summary>
    Sub loaddetails()
        dgv1.Rows.Clear()
        txtBalance.Clear()
        txtPayment.Clear()
        Dim al As New ArrayList
        If cb1.Checked = False Then

            Try

                Dim cmd As New SqlCommand("SELECT dop,paidamt,camt,BalAmt FROM PURCHASEACCOUNTS  WHERE Dealer = @dealer and status=0 and billno=@billno", con.sqlcon)
                cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = cbodistributer.Text
                cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = cboinvoice.Text.Trim

                If con.sqlcon.State = ConnectionState.Closed Then
                    con.sqlcon.Open()
                End If
                Dim drd As SqlDataReader
                drd = cmd.ExecuteReader
                If drd.HasRows = True Then
                    While drd.Read = True
                        Dim adrow As Integer
                        ' NewRowIndex read before Rows.Add is the index the added row takes; its
                        ' four cells get dop, paidamt, camt and BalAmt in query order.
                        adrow = dgv1.NewRowIndex
                        dgv1.Rows.Add()
                        dgv1.Rows(adrow).Cells(0).Value = drd(0)
                        dgv1.Rows(adrow).Cells(1).Value = drd(1)
                        dgv1.Rows(adrow).Cells(2).Value = drd(2)
                        dgv1.Rows(adrow).Cells(3).Value = drd(3)

                    End While
                    drd.Close()
                    con.sqlcon.Close()
                    ' The first two ArrayList items are taken as total amount and total paid, each
                    ' rounded to two places.
                    al = (op.loadtotalsbybillno(cbodistributer.Text.Trim.ToUpper, cboinvoice.Text.Trim))
                    txttotalamount.Text = Math.Round(al(0), 2)
                    txttotalpaid.Text = Math.Round(al(1), 2)
                    ' Balance is amount minus paid: 1000 and 400 give 600. The same value is put
                    ' in txtBalance, which then becomes the starting point for
                    ' txtPayment_TextChanged.
                    txttotalbal.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalpaid.Text), 2)
                    txtBalance.Text = (txttotalbal.Text.Trim)
                    txtPayment.Focus()
                Else
                    drd.Close()
                    con.sqlcon.Close()
                    ' On no rows the grid stays empty and txtBalance stays cleared, but the three
                    ' total boxes keep their previous values.
                    MsgBox("No such record", MsgBoxStyle.Information, "No Record")
                End If
            Catch ex As Exception
                ' Any exception lands here: the amount is reloaded from op, falling to 0 if its
                ' first item cannot be read, and paid is forced to 0, so the balance equals the
                ' total amount, such as 1000 giving 1000.
                al = (op.loadtotalsbybillno(cbodistributer.Text.Trim.ToUpper, cboinvoice.Text.Trim))
                Try
                    txttotalamount.Text = Math.Round(al(0), 2)
                Catch ex1 As Exception
                    txttotalamount.Text = 0
                End Try
                txttotalpaid.Text = 0
                txttotalbal.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalpaid.Text), 2)
                txtBalance.Text = (txttotalbal.Text.Trim)
                txtPayment.Focus()
            End Try
        Else
            ' Same flow on dupcon through loadtotalsbybillnoduplicate. Its catch does not guard
            ' al(0), so a failure there escapes loaddetails.
            Try

                Dim cmd As New SqlCommand("SELECT dop,paidamt,camt,BalAmt FROM PURCHASEACCOUNTS  WHERE Dealer = @dealer and status=0 and billno=@billno", con.dupcon)
                cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = cbodistributer.Text
                cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = cboinvoice.Text.Trim

                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                Dim drd As SqlDataReader
                drd = cmd.ExecuteReader
                If drd.HasRows = True Then
                    While drd.Read = True
                        Dim adrow As Integer
                        adrow = dgv1.NewRowIndex
                        dgv1.Rows.Add()
                        dgv1.Rows(adrow).Cells(0).Value = drd(0)
                        dgv1.Rows(adrow).Cells(1).Value = drd(1)
                        dgv1.Rows(adrow).Cells(2).Value = drd(2)
                        dgv1.Rows(adrow).Cells(3).Value = drd(3)

                    End While
                    drd.Close()
                    con.dupcon.Close()
                    al = (op.loadtotalsbybillnoduplicate(cbodistributer.Text.Trim.ToUpper, cboinvoice.Text.Trim))
                    txttotalamount.Text = Math.Round(al(0), 2)
                    txttotalpaid.Text = Math.Round(al(1), 2)
                    txttotalbal.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalpaid.Text), 2)
                    txtBalance.Text = (txttotalbal.Text.Trim)
                    txtPayment.Focus()
                Else
                    drd.Close()
                    con.dupcon.Close()
                    MsgBox("No such record", MsgBoxStyle.Information, "No Record")
                End If
            Catch ex As Exception

                al = (op.loadtotalsbybillnoduplicate(cbodistributer.Text.Trim.ToUpper, cboinvoice.Text.Trim))
                txttotalamount.Text = Math.Round(al(0), 2)
                txttotalpaid.Text = 0
                txttotalbal.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalpaid.Text), 2)
                txtBalance.Text = (txttotalbal.Text.Trim)
                txtPayment.Focus()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Replaces the dealer autocomplete source with a new empty collection.
    ''' </summary>
    Sub autocompleteclear()
        Dim cust As New AutoCompleteStringCollection
        cust.Clear()
        cbodistributer.AutoCompleteCustomSource = cust
    End Sub
    ''' <summary>
    ''' Validates input, then runs a chain in which each step runs only if the previous one reported
    ''' success: insert payment row, post entry through oe or bank, rewrite the creditor balance,
    ''' then confirm and log. A step returning anything other than 1 stops the chain silently with
    ''' no message.
    ''' </summary>
    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        Dim result As Integer = 0
        Dim cs As Integer = 0
        If cbodistributer.Text = "" Then
            MsgBox("Please enter the dealer's name!", MsgBoxStyle.Information, "Dealer")
            cbodistributer.Focus()
        ElseIf txtPayment.Text = "" Or Val(txtPayment.Text.Trim) = 0 Or IsNumeric(txtPayment.Text.Trim) = False Then
            MsgBox("Please enter the payment details!", MsgBoxStyle.Information, "Payment")
            txtPayment.Clear()
            txtPayment.Focus()
        Else
            If cb1.Checked = False Then

                Dim cmd As New SqlCommand("INSERT INTO PURCHASEACCOUNTS (Dealer,billno,dop, Paidamt,BalAmt,camt)VALUES(@dealer, @billno,@dop,@paidamt,@balamt,@camt)", con.sqlcon)
                cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = cbodistributer.Text
                cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = (cboinvoice.Text)
                ' txtBalance already holds the balance minus this payment, so with 600 due and 250
                ' paid the new row stores 350.
                cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = Val(txtBalance.Text.Trim)
                cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPayment.Text.Trim)
                cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = 0
                ' The short date string is converted to DateTime by the parameter, so only the
                ' date part of the picker is stored.
                cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dtpPaydate.Value.ToShortDateString
                If con.sqlcon.State = ConnectionState.Closed Then
                    con.sqlcon.Open()
                End If
                Dim i As Integer
                i = cmd.ExecuteNonQuery
                con.sqlcon.Close()
                ' The follow-up entry is posted only if exactly one row was inserted; otherwise
                ' result stays 0 and nothing after this runs.
                If i = 1 Then
                    ' With rb1 checked the payment is posted through oe with no bank data;
                    ' otherwise it goes through bank with the bank, branch, account and cheque
                    ' fields and the pay date used twice.
                    If rb1.Checked = True Then
                        result = oe.insertotherexpensesordinary(dtpPaydate.Value.ToShortDateString, Val(txtPayment.Text.Trim), cbodistributer.Text.Trim.ToUpper & " Purchase Accounts", "Debit", 0)

                    Else
                        result = bank.insertdetailsordinary(cbodistributer.Text.Trim.ToUpper, dtpPaydate.Value.ToShortDateString, cbodistributer.Text.Trim.ToUpper & " Purchase Accounts", Val(txtPayment.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, dtpPaydate.Value.ToShortDateString, txtcno.Text.Trim, 1, "False", 0, 0, cbobranch.Text, cboaccno.Text)

                    End If
                End If
                If result = 1 Then
                    ' The dealer's creditor balance is recomputed through pur and then written
                    ' back through modifysundrydetails, whose return value decides the success
                    ' message.
                    Dim sundrybalance As Double = pur.getbalancepurchaseaccounts(cbodistributer.Text.Trim.ToUpper, "Creditor")
                    cs = pur.modifysundrydetails(cbodistributer.Text.Trim.ToUpper, sundrybalance, "Creditor")
                End If
                If cs = 1 Then
                    MsgBox("Payment details entered sucessfully to the database!", MsgBoxStyle.Information, "Entered Sucessfully")
                    Dim result3 As Integer
                    result3 = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, login.user, "Purchase Accounts", "Payment", cbodistributer.Text.Trim.ToUpper, 0, " ")
                    ' clear empties the payment boxes and grid, then loaddetails reloads the
                    ' still-selected bill so the new payment row and totals appear.
                    clear()

                    loaddetails()

                End If


            Else
                Try
                    ' The dupcon twin: same insert, but posting goes through insertotherexpenses
                    ' and insertdetails and the balance update uses the duplicate pur methods. The
                    ' parameter order differs from the sqlcon branch but binding is by name.
                    Dim cmd As New SqlCommand("INSERT INTO PURCHASEACCOUNTS (Dealer,billno,dop, Paidamt,BalAmt,camt)VALUES(@dealer,@billno, @dop,@paidamt,@balamt,@camt)", con.dupcon)
                    cmd.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = (cboinvoice.Text)
                    cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = cbodistributer.Text
                    cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = Val(txtBalance.Text.Trim)
                    cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPayment.Text.Trim)
                    cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = 0
                    cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dtpPaydate.Value.ToShortDateString
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    Dim i As Integer
                    i = cmd.ExecuteNonQuery
                    con.dupcon.Close()
                    If i = 1 Then
                        If rb1.Checked = True Then
                            result = oe.insertotherexpenses(dtpPaydate.Value.ToShortDateString, Val(txtPayment.Text.Trim), cbodistributer.Text.Trim.ToUpper & " Purchase Accounts", "Debit", 0, "")
                        Else
                            result = bank.insertdetails(cbodistributer.Text.Trim.ToUpper, dtpPaydate.Value.ToShortDateString, cbodistributer.Text.Trim.ToUpper & " Purchase Accounts", Val(txtPayment.Text.Trim), "Debit", cbobank.Text.Trim.ToUpper, txtcno.Text.Trim, dtpPaydate.Value.ToShortDateString, 1, "False", 0, 0, 0, 0, cbobranch.Text.Trim.ToUpper, cboaccno.Text.Trim.ToUpper, "Purchase account", "")

                        End If
                    End If
                    If result = 1 Then
                        Dim sundrybalance As Double = pur.getbalancepurchaseaccountsduplicate(cbodistributer.Text.Trim.ToUpper, "Creditor")
                        cs = pur.modifysundrydetailsduplicate(cbodistributer.Text.Trim.ToUpper, sundrybalance, "Creditor")
                    End If
                    If cs = 1 Then
                        MsgBox("Payment details entered sucessfully to the database!", MsgBoxStyle.Information, "Entered Sucessfully")
                        Dim result3 As Integer
                        result3 = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, login.user, "Purchase Accounts", "Payment", cbodistributer.Text.Trim.ToUpper, 0, " ")
                        clear()

                        loaddetails()

                    End If
                Catch ex As SqlException
                    ' An SqlException anywhere in the dupcon payment path logs the user out in the
                    ' same way as LoadDistributerduplicate.
                    UniversalMaster.MenuStrip.Enabled = False
                    Me.Close()
                    login.Show()
                    login.Txt_pwd.Text = ""
                    login.Txt_user.Text = ""
                    login.Focus()
                    login.Txt_user.Focus()
                End Try
            End If

        End If
    End Sub
    ''' <summary>
    ''' Clears only the payment, balance and grid; dealer, bill and total boxes keep their values.
    ''' </summary>
    Sub clear()
        txtPayment.Clear()
        txtBalance.Clear()
        dgv1.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Pressing Enter in the payment box is the only way Pay becomes enabled.
    ''' </summary>
    Private Sub txtPayment_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPayment.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnPay.Enabled = True
            btnPay.Focus()
        End If
    End Sub
    Private Sub txtPayment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayment.TextChanged
        Try
            ' Live remaining balance: total balance 600 and payment 250 give 350. Val turns
            ' non-numeric text into 0, so typing letters shows the full 600.
            txtBalance.Text = (Math.Round(Val(txttotalbal.Text.Trim) - Val(txtPayment.Text.Trim), 2))
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Switching cb1 clears the dealer, grid and payment boxes and rebuilds the dealer list from
    ''' the connection now selected; the invoice combo and total boxes are left as they were.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        dgv1.Rows.Clear()
        cbodistributer.Clear()
        txtPayment.Clear()
        txtBalance.Clear()
        autocompleteclear()
        If cb1.Checked = False Then
            autocompleteclear()

            LoadDistributer()
            cbodistributer.Focus()
        Else
            Try
                autocompleteclear()


                LoadDistributerduplicate()
                cbodistributer.Focus()

            Catch ex As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try


        End If
    End Sub

    Private Sub cboinvoice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboinvoice.SelectedIndexChanged
        ' Also raised when loadinvoices sets SelectedIndex to 0, so the first bill's details load
        ' without a click.
        loaddetails()
    End Sub

    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged

    End Sub
    ''' <summary>
    ''' Returns the distinct active bank names from bankcreation on sqlcon.
    ''' </summary>
    Function getbankname1() As DataTable
        Dim dt As New DataTable
        Dim sda As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.sqlcon)
        If (con.sqlcon.State = ConnectionState.Closed) Then
            con.sqlcon.Open()
        End If
        sda.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Refills the bank combo; called once from Load, so banks added later appear only after the
    ''' form reopens.
    ''' </summary>
    Sub loadbankname()

        Dim dt As New DataTable
        dt = getbankname1()
        cbobank.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cbobank.Items.Add(dt.Rows(i)(0))
        Next
    End Sub
    ''' <summary>
    ''' Returns the distinct active branch places for one bank name.
    ''' </summary>
    Function getbranch(ByVal bname As String) As DataTable
        Dim dt As New DataTable
        Dim sda As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.sqlcon)
        sda.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If (con.sqlcon.State = ConnectionState.Closed) Then
            con.sqlcon.Open()
        End If
        sda.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Refills the branch combo for the bank currently in cbobank.
    ''' </summary>
    Sub loadbranch()

        Dim dt As New DataTable
        dt = getbranch(cbobank.Text)
        cbobranch.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cbobranch.Items.Add(dt.Rows(i)(0))
        Next

    End Sub
    ''' <summary>
    ''' Returns the distinct active account numbers for one bank and branch place.
    ''' </summary>
    Function getaccno(ByVal bname As String, ByVal place As String) As DataTable
        Dim dt As New DataTable
        Dim sda As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.sqlcon)
        sda.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        sda.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If (con.sqlcon.State = ConnectionState.Closed) Then
            con.sqlcon.Open()
        End If
        sda.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Refills the account combo for the current bank and branch text.
    ''' </summary>
    Sub loadaccno()

        Dim dt As New DataTable
        dt = getaccno(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cboaccno.Items.Add(dt.Rows(i)(0))
        Next

    End Sub

    ''' <summary>
    ''' Changing bank blanks the branch and account text before reloading branches, so an account
    ''' from the old bank is not carried over.
    ''' </summary>
    Private Sub cbobank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        cbobranch.Text = ""
        cboaccno.Text = ""
        loadbranch()
    End Sub

    ''' <summary>
    ''' Changing branch blanks the account text and reloads accounts for the bank and branch pair.
    ''' </summary>
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        cboaccno.Text = ""

        loadaccno()
    End Sub

    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Returns the camt rows from the balance table matching bank name, place and account number,
    ''' one row per match.
    ''' </summary>
    Function getbal(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim dt As New DataTable
        Dim sda As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.sqlcon)
        sda.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        sda.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        sda.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If (con.sqlcon.State = ConnectionState.Closed) Then
            con.sqlcon.Open()
        End If
        sda.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
End Class

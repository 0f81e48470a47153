' Adds sundry creditor and debtor accounts and lists the existing ones on a Windows form. Submit
' checks the user's add right and the required fields, and rejects a name the matching check call
' reports as taken. It then writes an account row and, only if that returns 1, a sundry-details
' row, logs the activity and calls the clear handler. The clear handler fetches the next id into
' lblid and refills the list for the current cb1 and cboCD choice. The cb1 check box sends every
' save and every list through the duplicate family of calls, which also carry financial year, date
' and credit limit.
Partial Public Class sundrydetailsNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Value supplies the entry date for cb1-mode saves. The creditor path passes the Date
    ''' itself, while the debtor path passes its short date string.
    ''' </summary>
    Public WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Public WithEvents rdoPartyAdvance As System.Windows.Forms.RadioButton
    Public WithEvents rdoLease As System.Windows.Forms.RadioButton

    Private Sub txtname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyDown
        ' Enter moves on to the balance box, and any other key is left to the text box.
        If e.KeyCode = Keys.Enter Then
            txtBalance.Focus()
        Else

        End If
    End Sub

    Private Sub txtBalance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBalance.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When the credit limit box is hidden, Enter skips straight to the submit button.
            If txtCreditLimit.Visible = True Then
                txtCreditLimit.Focus()
            Else
                bnEnter.Focus()

            End If
        End If
        ' Escape moves to the credit limit box whether or not it is visible.
        If e.KeyCode = Keys.Escape Then
            txtCreditLimit.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+S submits the account, F5 clears the entry and shows the lists again.
    ''' </summary>
    Private Sub sundrydetailsNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While a child control has focus, these keys reach the form's handler only if the form's
        ' KeyPreview is on.
        If e.Control AndAlso e.KeyCode = Keys.S AndAlso bnEnter.Enabled Then
            bnEnter.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnclear.PerformClick()
        End If
    End Sub

    Private Sub bnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnEnter.Click
        ' The rights check runs before any field validation, so a user without the right sees only
        ' this message.
        If Not Usr.Right_To_Add_Trn Then
            MsgBox("You Have No Rights To Add Transactions", vbInformation)
            Exit Sub
        End If
        Dim Y, duplicate As String
        Dim num As Integer, res As Integer

        ' Fields are checked in the order name, balance, credit limit. The first failure shows one
        ' message and focuses that box, and nothing is saved. The credit limit must be numeric in
        ' both modes, although only cb1-mode saves send it.
        If txtname.Text = "" Then
            MsgBox("Please enter name", MsgBoxStyle.Information, "Name")
            txtname.Focus()
        ElseIf txtBalance.Text = "" Or Not IsNumeric(txtBalance.Text) Then
            MsgBox("Please enter balance", MsgBoxStyle.Information, "Balance")
            txtBalance.Clear()
            txtBalance.Focus()
        ElseIf txtCreditLimit.Text = "" Or Not IsNumeric(txtCreditLimit.Text) Then
            MsgBox("Please enter Credit Limit", MsgBoxStyle.Information, "Credit Limit")
            txtCreditLimit.Clear()
            txtCreditLimit.Focus()
        Else
            ' With cb1 unchecked the plain account calls are used. A cboCD value other than
            ' Creditor or Debtor matches neither branch, so nothing is saved.
            If cb1.Checked = False Then
                If cboCD.Text = "Creditor" Then
                    'Purchase

                    Y = sun.Checksundrydetails(txtname.Text.Trim.ToUpper, "Creditor")
                    ' Only this exact returned message counts as a taken name, and any other value
                    ' lets the insert go ahead. On a match the name and balance are cleared but
                    ' the credit limit is kept.
                    If Y = "An account with the name already exists!,Please enter another one" Then
                        MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                        txtname.Clear()
                        txtBalance.Clear()
                        txtname.Focus()
                        Exit Sub
                    Else
                        ' res starts at 0, so if this insert does not return 1, the details insert
                        ' is skipped and no log or success message follows.
                        num = sun.insertpurchaseaccounts(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim)
                        If num = 1 Then
                            res = sun.insertsundrydetails(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Creditor")
                        End If
                        If res = 1 Then
                            ' The log records today's date, the time of day as text, the user, a
                            ' description, then the id, the balance as typed and the name.
                            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Added Sundry details to :" & txtname.Text & " using Sundry Creditor ", "Sundry Credotor Submit", lblid.Text, txtBalance.Text, txtname.Text)
                            MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                            txtname.Clear()
                            txtBalance.Clear()

                            ' Calling the clear handler reloads the list for the current mode, so
                            ' the new account shows at once. It also repeats the two clears above.
                            btnclear_Click(sender, e)
                            txtname.Focus()
                        End If
                    End If
                ElseIf cboCD.Text = "Debtor" Then
                    ' The Debtor path mirrors the creditor one, but the account row goes through
                    ' insertsalesaccounts.
                    Y = sun.Checksundrydetails(txtname.Text.Trim.ToUpper, "Debtor")
                    If Y = "An account with the name already exists!,Please enter another one" Then
                        MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                        txtname.Clear()
                        txtBalance.Clear()
                        txtname.Focus()
                        Exit Sub
                    Else
                        num = sun.insertsalesaccounts(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim)
                        If num = 1 Then
                            res = sun.insertsundrydetails(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Debtor")
                        End If
                        If res = 1 Then
                            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Added Sundry details to :" & txtname.Text & " using Sundry Debtor ", "Sundry Debtor Submit", lblid.Text, txtBalance.Text, txtname.Text)
                            MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                            txtname.Clear()
                            txtBalance.Clear()
                            btnclear_Click(sender, e)
                            txtname.Focus()
                        End If
                    End If
                End If

            Else
                'DUPLICATE
                If cboCD.Text = "Creditor" Then

                    'Purchase

                    duplicate = sun.Checksundrydetailsduplicate(txtname.Text.Trim.ToUpper, "Creditor")
                    ' The same exact-message test applies here, using the duplicate check call.
                    If duplicate = "An account with the name already exists!,Please enter another one" Then
                        MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                        txtname.Clear()
                        txtBalance.Clear()
                        txtname.Focus()
                        Exit Sub
                    Else
                        ' Creditor saves in cb1 mode also send the financial year, the picker's
                        ' Date and a fixed "NO". The credit limit, parsed with Val, goes only to
                        ' the details row.
                        num = sun.insertpurchaseaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim, txtfyear.Text.Trim, dtpdate.Value, "NO")
                        If num = 1 Then
                            res = sun.insertsundrydetailsduplicate(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Creditor", Val(txtCreditLimit.Text.Trim), dtpdate.Value.ToShortDateString)
                        End If
                        If res = 1 Then
                            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Added Sundry details to :" & txtname.Text & " using Sundry Creditor ", "Sundry Credotor Submit", lblid.Text, txtBalance.Text, txtname.Text)
                            MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                            txtname.Clear()
                            txtBalance.Clear()
                            btnclear_Click(sender, e)
                            txtname.Focus()
                        End If
                    End If
                ElseIf cboCD.Text = "Debtor" Then
                    duplicate = sun.Checksundrydetailsduplicate(txtname.Text.Trim.ToUpper, "Debtor")
                    If duplicate = "An account with the name already exists!,Please enter another one" Then
                        MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                        txtname.Clear()
                        txtBalance.Clear()
                        txtname.Focus()
                        Exit Sub
                    Else
                        ' Unlike the creditor call, this one passes the date as a short date
                        ' string and has no trailing flag.
                        num = sun.insertsalesaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim, txtfyear.Text.Trim, dtpdate.Value.ToShortDateString)
                        If num = 1 Then
                            res = sun.insertsundrydetailsduplicate(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Debtor", Val(txtCreditLimit.Text.Trim), dtpdate.Value.ToShortDateString)
                        End If
                        If res = 1 Then
                            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Added Sundry details to :" & txtname.Text & " using Sundry Debtor ", "Sundry Debtor Submit", lblid.Text, txtBalance.Text, txtname.Text)
                            MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                            txtname.Clear()
                            txtBalance.Clear()
                            btnclear_Click(sender, e)
                            txtname.Focus()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        ' Each save ends here, so the next account takes the next id.
        lblid.Text = sun.generete_id_dup_creditor()
        ' Name entry and submit are re-enabled and modify is disabled, whatever state the form was
        ' in.
        txtname.Enabled = True
        bnEnter.Enabled = True
        btnmodify.Enabled = False
        txtname.Clear()
        txtBalance.Clear()
        ' The list reloaded follows the same cb1 and cboCD choice as the save: Creditor refills
        ' dgvdebitor and Debtor refills dgvcreditor.
        If cb1.Checked = False Then
            If cboCD.Text = "Creditor" Then
                loaddgvdebitors()

            ElseIf cboCD.Text = "Debtor" Then
                loaddgvcreditors()
            End If
            txtname.Focus()
        Else
            If cboCD.Text = "Creditor" Then
                loaddgvdebitorsduplicate()
            ElseIf cboCD.Text = "Debtor" Then
                loaddgvcreditorsduplicate()
            End If
            txtname.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds dgvdebitor from loaddgvfrompurchaseaccounts and writes the sum of cell 2 into
    ''' txttotalcreditors. Clearing the grid first keeps repeated calls from stacking rows.
    ''' </summary>
    Sub loaddgvdebitors()
        Dim dttable As New DataTable
        Dim i, num As Integer
        Dim total As Double = 0
        dgvdebitor.Rows.Clear()
        dttable = sun.loaddgvfrompurchaseaccounts()

        For i = 0 To dttable.Rows.Count - 1 Step 1
            ' NewRowIndex read before Add is the index the added row takes, because Add inserts
            ' above the new-row placeholder. This needs the grid to show that placeholder,
            ' otherwise the index is -1.
            num = dgvdebitor.NewRowIndex
            dgvdebitor.Rows.Add()
            ' Table columns 0 to 2 go into grid cells 1 to 3, and cell 0 is left empty.
            dgvdebitor.Rows(num).Cells(1).Value = dttable.Rows(i)(0)

            dgvdebitor.Rows(num).Cells(2).Value = dttable.Rows(i)(1)
            dgvdebitor.Rows(num).Cells(3).Value = dttable.Rows(i)(2)

            dgvdebitor.Rows(num).Cells("colCreditLimit").Value = dttable.Rows(i)(2)
        Next
        ' The total loop also visits the placeholder row, whose empty cell adds 0. For two rows
        ' holding 100 and 250.5, the box shows 350.5.
        For i = 0 To dgvdebitor.Rows.Count - 1 Step 1
            total += dgvdebitor.Rows(i).Cells(2).Value
        Next
        txttotalcreditors.Text = total
    End Sub

    ''' <summary>
    ''' Works like loaddgvdebitors but reads the duplicate purchase table. It also fills the credit
    ''' limit from column 3 and the entry date as text.
    ''' </summary>
    Sub loaddgvdebitorsduplicate()
        Dim dttable As New DataTable
        Dim i, num As Integer
        Dim total As Double = 0
        dgvdebitor.Rows.Clear()
        dttable = sun.loaddgvfrompurchaseaccountsduplicate()

        For i = 0 To dttable.Rows.Count - 1 Step 1
            num = dgvdebitor.NewRowIndex
            dgvdebitor.Rows.Add()
            dgvdebitor.Rows(num).Cells(1).Value = dttable.Rows(i)(0)

            dgvdebitor.Rows(num).Cells(2).Value = dttable.Rows(i)(1)
            dgvdebitor.Rows(num).Cells(3).Value = dttable.Rows(i)(2)

            dgvdebitor.Rows(num).Cells("colCreditLimit").Value = dttable.Rows(i)(3)
            ' EntryDate is read by name, so the duplicate purchase table must return a column with
            ' that name.
            dgvdebitor.Rows(num).Cells("colEntryDate").Value = dttable.Rows(i).Item("EntryDate").ToString

        Next
        For i = 0 To dgvdebitor.Rows.Count - 1 Step 1
            total += dgvdebitor.Rows(i).Cells(2).Value
        Next
        txttotalcreditors.Text = total
    End Sub
    ''' <summary>
    ''' Fills dgvcreditor from the sales accounts using only columns 0 to 2, and totals cell 2 into
    ''' txttotaldebtors.
    ''' </summary>
    Sub loaddgvcreditors()
        Dim dttable As New DataTable
        Dim i, num As Integer
        Dim total As Double = 0
        dgvcreditor.Rows.Clear()
        dttable = sun.loaddgvfromsalesaccounts()

        For i = 0 To dttable.Rows.Count - 1 Step 1
            num = dgvcreditor.NewRowIndex
            dgvcreditor.Rows.Add()
            dgvcreditor.Rows(num).Cells(1).Value = dttable.Rows(i)(0)
            dgvcreditor.Rows(num).Cells(2).Value = dttable.Rows(i)(1)
            dgvcreditor.Rows(num).Cells(3).Value = dttable.Rows(i)(2)
        Next
        For i = 0 To dgvcreditor.Rows.Count - 1 Step 1
            total += dgvcreditor.Rows(i).Cells(2).Value
        Next
        txttotaldebtors.Text = total
    End Sub

    ''' <summary>
    ''' Reads the duplicate sales table and adds credit limit from column 3 and location from column
    ''' 4. It also adds, per row, the bill amount and balance returned by last_billamt.
    ''' </summary>
    Sub loaddgvcreditorsduplicate()
        Dim dttable As New DataTable
        Dim dth As New DataTable
        Dim i, num As Integer
        Dim total As Double = 0
        Dim billamt As Double = 0
        dgvcreditor.Rows.Clear()
        dttable = sun.loaddgvfromsalesaccountsduplicate()

        For i = 0 To dttable.Rows.Count - 1 Step 1
            num = dgvcreditor.NewRowIndex
            dgvcreditor.Rows.Add()
            dgvcreditor.Rows(num).Cells(1).Value = dttable.Rows(i)(0)
            dgvcreditor.Rows(num).Cells(2).Value = dttable.Rows(i)(1)
            dgvcreditor.Rows(num).Cells(3).Value = dttable.Rows(i)(2)
            dgvcreditor.Rows(num).Cells("colCreditLimit1").Value = dttable.Rows(i)(3)
            dgvcreditor.Rows(num).Cells("colLocation").Value = dttable.Rows(i)(4)
            ' This runs one extra query per listed account, passing the id from column 0. Only the
            ' first returned row is used, and if none comes back the bill amount and balance cells
            ' stay empty.
            dth = sun.last_billamt(dttable.Rows(i)(0))
            If dth.Rows.Count > 0 Then
                dgvcreditor.Rows(num).Cells("colbillamt").Value = dth.Rows(0)(0)
                dgvcreditor.Rows(num).Cells("colcbal").Value = dth.Rows(0)(1)
            End If

        Next
        ' As in the other lists, the total sums cell 2, which holds table column 1, and the
        ' placeholder row adds 0.
        For i = 0 To dgvcreditor.Rows.Count - 1 Step 1
            total += dgvcreditor.Rows(i).Cells(2).Value
        Next
        txttotaldebtors.Text = total
    End Sub

End Class

' Saves and modifies expense and income ledger accounts, writing to the main database through sun
' when cb1 is unchecked, or to a second database through con.dupcon when it is checked. Expense
' accounts go to fx_purchaseaccounts and are listed in dgvdebitor; income accounts go to
' fx_salesaccounts and are listed in dgvcreditor. A save first writes the account row and then the
' sundry-details row, but only if the first write affected exactly one row; a modify in duplicate
' mode works the same way. On success the handlers call btnclear_Click, which resets the form and
' reloads the grid for the current mode and type. The con.dupcon helpers open that connection only
' when it is closed and close it after each command.
Imports MySql.Data.MySqlClient
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form

#Region "SAVE"
    ''' <summary>
    ''' Adds a new account in the mode set by cb1 and the type chosen in cboCD. The rights, name and
    ''' balance guards run first, and each one exits early with focus on the field at fault. A cboCD
    ''' value other than Expense or Income passes every guard but writes nothing.
    ''' </summary>
    Private Sub bnEnter_Click(sender As System.Object, e As System.EventArgs) Handles bnEnter.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)

            Exit Sub
        End If
        If (txtname.Text = "") Then
            MsgBox("Please enter name", MsgBoxStyle.Information, "Name")
            txtname.Focus()
            Exit Sub
        End If
        ' IsNumeric and Val can disagree: in a culture where a comma groups thousands, "1,500"
        ' passes this check, but Val stops at the comma and stores 1.
        If (txtBalance.Text = "") Or (IsNumeric(txtBalance.Text) = False) Then
            MsgBox("Please enter balance", MsgBoxStyle.Information, "Balance")
            txtBalance.Clear()
            txtBalance.Focus()
            Exit Sub
        End If
        ' Forces the credit limit to 0, so the duplicate-mode sundry inserts below always store a
        ' zero limit for a new account. The limit can be changed later through modify, which
        ' validates txtCreditLimit itself.
        txtCreditLimit.Text = 0
        If cb1.Checked = False Then

            If cboCD.Text = "Expense" Then


                Dim suns As String
                ' The result is compared with the exact message text, so any other return value
                ' lets the insert go ahead.
                suns = sun.Checksundrydetails(txtname.Text.Trim.ToUpper, "Expense")
                If suns = "An account with the name already exists!,Please enter another one" Then
                    MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    txtname.Focus()
                    Exit Sub

                End If

                ' The name is trimmed and upper-cased the same way for the existence check and for
                ' both inserts, so all three calls see the same text.
                Dim insertdealeraccounts As Integer = sun.insertpurchaseaccountsNew(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim)
                Dim insertsundrydealer As Integer
                ' The sundry row is written only when the account insert reports exactly one row.
                ' Otherwise insertsundrydealer keeps its default of 0, and no message or reset
                ' follows, so the entered values stay on screen.
                If insertdealeraccounts = 1 Then

                    insertsundrydealer = sun.insertsundrydetails(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Expense")


                End If

                If insertsundrydealer = 1 Then
                    MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    ' btnclear_Click clears the fields again, returns the form to add mode and
                    ' reloads the grid for the current mode and type, so the new account shows in
                    ' the list.
                    btnclear_Click(sender, e)


                    txtname.Focus()

                End If
            ElseIf cboCD.Text = "Income" Then


                Dim suns As String
                ' Mirrors the Expense path but checks the Income type and writes the account row
                ' through sun.insertsalesaccountsNew.
                suns = sun.Checksundrydetails(txtname.Text.Trim.ToUpper, "Income")
                If suns = "An account with the name already exists!,Please enter another one" Then
                    MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    txtname.Focus()

                    Exit Sub
                End If
                Dim insertdealeraccounts As Integer = sun.insertsalesaccountsNew(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim)
                Dim insertsundrydealer As Integer
                If insertdealeraccounts = 1 Then
                    insertsundrydealer = sun.insertsundrydetails(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Income")


                End If

                If insertsundrydealer = 1 Then
                    MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)
                    txtname.Focus()

                End If
            End If
        Else
            ' Duplicate mode uses this form's own insert functions on con.dupcon for the account
            ' row, and sun's duplicate variants for the check and the sundry row. It adds the
            ' financial year from txtfyear and the date from dtpdate.
            If cboCD.Text = "Expense" Then


                Dim suns As String
                suns = sun.Checksundrydetailsduplicate(txtname.Text.Trim.ToUpper, "Expense")
                If suns = "An account with the name already exists!,Please enter another one" Then
                    MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    txtname.Focus()

                    Exit Sub
                End If
                ' Passes the full DateTime from the picker, so any time of day it holds reaches
                ' the dop column.
                Dim insertdealeraccounts As Integer = insertpurchaseaccountsduplicateNew(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim, txtfyear.Text.Trim, dtpdate.Value)
                Dim insertsundrydealer As Integer
                If insertdealeraccounts = 1 Then

                    ' Val(txtCreditLimit.Text) is always 0 here because of the assignment at the
                    ' top of this handler.
                    insertsundrydealer = sun.insertsundrydetailsduplicate(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Expense", Val(txtCreditLimit.Text.Trim), dtpdate.Value.ToShortDateString)


                End If

                If insertsundrydealer = 1 Then
                    MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)


                    txtname.Focus()

                End If
            ElseIf cboCD.Text = "Income" Then


                Dim suns As String
                suns = sun.Checksundrydetailsduplicate(txtname.Text.Trim.ToUpper, "Income")
                If suns = "An account with the name already exists!,Please enter another one" Then
                    MsgBox("An account with the name already exists!,Please enter another one", MsgBoxStyle.Information, "Already Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    txtname.Focus()

                    Exit Sub
                End If
                ' The date is passed as ToShortDateString into a Date parameter, so it is parsed
                ' back from text using the current culture and arrives with its time at midnight.
                Dim insertdealeraccounts As Integer = insertsalesaccountsduplicateNew(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), lblid.Text.Trim, txtfyear.Text.Trim, dtpdate.Value.ToShortDateString)
                Dim insertsundrydealer As Integer
                If insertdealeraccounts = 1 Then
                    insertsundrydealer = sun.insertsundrydetailsduplicate(lblid.Text.Trim, txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim), "Income", Val(txtCreditLimit.Text.Trim), dtpdate.Value.ToShortDateString)


                End If

                If insertsundrydealer = 1 Then
                    MsgBox("Account details entered successfully to the database", MsgBoxStyle.Information, "Entered")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)
                    txtname.Focus()

                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Inserts a sales account with sstatus and acc_type fixed at 1 and returns the number of rows
    ''' affected. It uses con.sqlcon without opening or closing it, so that connection must already
    ''' be open, or ExecuteNonQuery throws InvalidOperationException.
    ''' </summary>
    Function insertsalesaccountsNew(ByVal customer As String, ByVal balance As String, ByVal Custcode As String) As Integer
        Dim insertq As Object = "insert into fx_salesaccounts(customer,actualamt,sstatus,Custcode,acc_type) values(@customer,@balance,1,@Custcode,1)"
        Dim cmdinsert As New SqlCommand(insertq, con.sqlcon)

        cmdinsert.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        ' The balance arrives as text and is bound to a Money parameter, so it is converted when
        ' the command runs; text that cannot be read as money makes the command fail.
        cmdinsert.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmdinsert.Parameters.Add("@Custcode", SqlDbType.VarChar, 500).Value = Custcode
        Dim i As Integer = cmdinsert.ExecuteNonQuery()
        Return i

    End Function

    ''' <summary>
    ''' Inserts an expense account into the duplicate database with the same balance in actualamt
    ''' and balamt, particulers set to "oldbalance" and sstatus and acc_type set to 1. It returns
    ''' the affected row count that bnEnter_Click compares with 1.
    ''' </summary>
    Function insertpurchaseaccountsduplicateNew(ByVal dealer As String, ByVal balance As String, ByVal dealercode As String, ByVal fyear As String, ByVal dop As DateTime) As Integer
        Dim insertq As Object = "insert into fx_purchaseaccounts(dealer,actualamt,sstatus,DealerCode,fina_year,dop,balamt,particulers,acc_type) values(@dealer,@actualamt,1,@DealerCode,@fina_year,@dop,@balance,@particulers,1)"
        Dim cmdinsert As New SqlCommand(insertq, con.dupcon)
        cmdinsert.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmdinsert.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmdinsert.Parameters.Add("@actualamt", SqlDbType.Money, 100).Value = balance
        cmdinsert.Parameters.Add("@DealerCode", SqlDbType.VarChar, 500).Value = dealercode
        cmdinsert.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "oldbalance"
        cmdinsert.Parameters.Add("@dop", SqlDbType.DateTime, 500).Value = dop
        cmdinsert.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Dim i As Integer
        ' The connection is opened only when closed, so one left open by an earlier call is
        ' reused. If ExecuteNonQuery throws, the Close below is skipped and con.dupcon stays open
        ' for the next caller.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmdinsert.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function

    Function insertsalesaccountsduplicateNew(ByVal customer As String, ByVal balance As String, ByVal Custcode As String, ByVal fyear As String, ByVal date1 As Date) As Integer
        Dim insertq As Object = "insert into fx_salesaccounts(customer,actualamt,sstatus,Custcode,fina_year,dop,balamt,particulers,acc_type) values(@customer,@balance,1,@Custcode,@fina_year,@dop,@balamt,@particulers,1)"
        Dim cmdinsert As New SqlCommand(insertq, con.dupcon)

        cmdinsert.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmdinsert.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmdinsert.Parameters.Add("@Custcode", SqlDbType.VarChar, 500).Value = Custcode
        cmdinsert.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmdinsert.Parameters.Add("@dop", SqlDbType.DateTime, 50).Value = date1
        cmdinsert.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        cmdinsert.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "oldbalance"
        Dim i As Integer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmdinsert.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function

#End Region

#Region "CLEAR"
    ''' <summary>
    ''' Returns the form to add mode: the name is editable, Enter is enabled and Modify is disabled.
    ''' Only the grid for the current cb1 mode and cboCD type is reloaded; the other grid keeps its
    ''' rows.
    ''' </summary>
    Private Sub btnclear_Click(sender As System.Object, e As System.EventArgs) Handles btnclear.Click
        txtname.Enabled = True
        bnEnter.Enabled = True
        btnmodify.Enabled = False
        txtname.Clear()
        txtBalance.Clear()
        If (cb1.Checked = False) Then

            If cboCD.Text = "Expense" Then
                loaddgvdebitors()
            ElseIf cboCD.Text = "Income" Then
                loaddgvcreditors()
            End If
        Else
            If cboCD.Text = "Expense" Then
                loaddgvdebitorsduplicate()
            ElseIf cboCD.Text = "Income" Then
                loaddgvcreditorsduplicate()

            End If
        End If
        txtname.Focus()

    End Sub
#End Region

#Region "LOAD datagrids"
    ''' <summary>
    ''' Refills dgvdebitor from sun.loaddgvfrompurchaseaccounts, copying source columns 0, 1 and 2
    ''' into grid cells 1, 2 and 3. Cell 0 is never set.
    ''' </summary>
    Sub loaddgvdebitors()
        Dim dtp As New DataTable
        Dim r As Integer
        Dim i As Integer
        Dim sum As Double = 0.0
        dgvdebitor.Rows.Clear()
        dtp = sun.loaddgvfrompurchaseaccounts

        For i = 0 To dtp.Rows.Count - 1
            ' NewRowIndex is the index of the trailing placeholder row, and Rows.Add inserts
            ' before it, so the added row takes index r. This needs the grid to allow user-added
            ' rows; otherwise NewRowIndex is -1 and Rows(r) throws.
            r = dgvdebitor.NewRowIndex

            dgvdebitor.Rows.Add()
            dgvdebitor.Rows(r).Cells(1).Value = dtp.Rows(i).Item(0)
            dgvdebitor.Rows(r).Cells(2).Value = dtp.Rows(i).Item(1)
            dgvdebitor.Rows(r).Cells(3).Value = dtp.Rows(i).Item(2)
            ' In this mode colCreditLimit receives source column 2, the same value already placed
            ' in cell 3.
            dgvdebitor.Rows(r).Cells("colCreditLimit").Value = dtp.Rows(i).Item(2)


        Next
        ' Totals cell 2, the balance, over every grid row; for example, balances 1500 and -200
        ' give 1300. The loop also visits the trailing placeholder row. The debitor total is
        ' written to txttotalcreditors.
        For i = 0 To dgvdebitor.Rows.Count - 1
            sum = sum + dgvdebitor.Rows(i).Cells(2).Value
        Next
        'TOTAL.
        txttotalcreditors.Text = sum
    End Sub
    ''' <summary>
    ''' Duplicate-mode counterpart that reads from con.dupcon. Here colCreditLimit takes source
    ''' column 3, the creditlimit field, instead of repeating column 2.
    ''' </summary>
    Sub loaddgvdebitorsduplicate()
        Dim dtp As New DataTable
        Dim r As Integer
        Dim i As Integer
        Dim sum As Double = 0.0
        dgvdebitor.Rows.Clear()
        dtp = loaddgvfrompurchaseaccountsduplicate()

        For i = 0 To dtp.Rows.Count - 1
            r = dgvdebitor.NewRowIndex

            dgvdebitor.Rows.Add()
            dgvdebitor.Rows(r).Cells(1).Value = dtp.Rows(i).Item(0)
            dgvdebitor.Rows(r).Cells(2).Value = dtp.Rows(i).Item(1)
            dgvdebitor.Rows(r).Cells(3).Value = dtp.Rows(i).Item(2)
            dgvdebitor.Rows(r).Cells("colCreditLimit").Value = dtp.Rows(i).Item(3)


        Next
        For i = 0 To dgvdebitor.Rows.Count - 1
            sum = sum + dgvdebitor.Rows(i).Cells(2).Value
        Next
        'TOTAL.
        txttotalcreditors.Text = sum
    End Sub
    ''' <summary>
    ''' Lists Expense rows of sundry_details in the duplicate database whose status is 0 and whose
    ''' balance is not zero, ordered by name, so an account whose balance is exactly 0 does not
    ''' appear. The grid loader reads the columns by position (name, bal, slno, creditlimit), so
    ''' reordering this select list shifts the grid cells.
    ''' </summary>
    Function loaddgvfrompurchaseaccountsduplicate() As DataTable
        Dim dt As New DataTable
        Dim sq As String = "select name,bal,slno,creditlimit from sundry_details where status=0 and  bal<>0 and type=@type order by name asc"
        Dim da As New SqlDataAdapter(sq, con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Expense"

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Income counterpart of loaddgvdebitors. It fills dgvcreditor, leaves any credit-limit column
    ''' unset, and writes the total to txttotaldebtors.
    ''' </summary>
    Sub loaddgvcreditors()
        Dim dtp As New DataTable
        Dim r As Integer
        Dim i As Integer
        Dim sum As Double = 0.0
        dgvcreditor.Rows.Clear()
        dtp = sun.loaddgvfromsalesaccounts

        For i = 0 To dtp.Rows.Count - 1
            r = dgvcreditor.NewRowIndex

            dgvcreditor.Rows.Add()
            dgvcreditor.Rows(r).Cells(1).Value = dtp.Rows(i).Item(0)
            dgvcreditor.Rows(r).Cells(2).Value = dtp.Rows(i).Item(1)
            dgvcreditor.Rows(r).Cells(3).Value = dtp.Rows(i).Item(2)

        Next
        For i = 0 To dgvcreditor.Rows.Count - 1
            sum = sum + dgvcreditor.Rows(i).Cells(2).Value
        Next
        'TOTAL.
        txttotaldebtors.Text = sum
    End Sub
    ''' <summary>
    ''' Duplicate-mode Income loader. It fills colCreditLimit1 from source column 3 and totals cell
    ''' 2 into txttotaldebtors.
    ''' </summary>
    Sub loaddgvcreditorsduplicate()
        Dim dtp As New DataTable
        Dim r As Integer
        Dim i As Integer
        Dim sum As Double = 0.0
        dgvcreditor.Rows.Clear()
        dtp = loaddgvfromsalesaccountsduplicate()

        For i = 0 To dtp.Rows.Count - 1
            r = dgvcreditor.NewRowIndex

            dgvcreditor.Rows.Add()
            dgvcreditor.Rows(r).Cells(1).Value = dtp.Rows(i).Item(0)
            dgvcreditor.Rows(r).Cells(2).Value = dtp.Rows(i).Item(1)
            dgvcreditor.Rows(r).Cells(3).Value = dtp.Rows(i).Item(2)
            dgvcreditor.Rows(r).Cells("colCreditLimit1").Value = dtp.Rows(i).Item(3)


        Next
        For i = 0 To dgvcreditor.Rows.Count - 1
            sum = sum + dgvcreditor.Rows(i).Cells(2).Value
        Next
        'TOTAL.
        txttotaldebtors.Text = sum
    End Sub
    Function loaddgvfromsalesaccountsduplicate() As DataTable
        Dim dt As New DataTable
        Dim sq As String = "select name,bal,slno,creditlimit from sundry_details where status=0 and  bal<>0 and type=@type order by name asc"
        Dim da As New SqlDataAdapter(sq, con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Income"

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

#End Region

#Region "MODIFY"
    ''' <summary>
    ''' Changes an existing account's balance. Unlike save, it also requires a numeric credit limit,
    ''' because duplicate mode passes that limit to the sundry update.
    ''' </summary>
    Private Sub btnmodify_Click(sender As System.Object, e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If (txtname.Text = "") Then
            MsgBox("Please enter name", MsgBoxStyle.Information, "Name")
            txtname.Focus()
            Exit Sub
        End If
        If (txtBalance.Text = "") Or (IsNumeric(txtBalance.Text) = False) Then
            MsgBox("Please enter balance", MsgBoxStyle.Information, "Balance")
            txtBalance.Clear()
            txtBalance.Focus()
            Exit Sub
        End If
        If (txtCreditLimit.Text = "") Or (IsNumeric(txtCreditLimit.Text) = False) Then
            MsgBox("Please enter creditlimit", MsgBoxStyle.Information, "Balance")
            txtCreditLimit.Clear()
            txtCreditLimit.Focus()
            Exit Sub
        End If
        If cb1.Checked = False Then
            If cboCD.Text = "Expense" Then

                Dim modifypurchase As Integer = modifypurchaseaccounts(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim))
                Dim modsundrydetail As Integer
                If modifypurchase = 1 Then

                End If

                If modsundrydetail = 1 Then

                    MsgBox("Account details modified successfully to the database", MsgBoxStyle.Information, "Modified")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)
                    txtname.Focus()
                End If

            ElseIf cboCD.Text = "Income" Then


                Dim modifysales As Integer = modifysalesaccounts(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim))
                Dim modsundrydetail As Integer
                If modifysales = 1 Then

                End If

                If modsundrydetail = 1 Then

                    MsgBox("Account details modified successfully to the database", MsgBoxStyle.Information, "Modified")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)
                    txtname.Focus()
                End If

            End If
        Else
            If cboCD.Text = "Expense" Then

                Dim modifypurchase As Integer = modifypurchaseaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim))
                Dim modsundrydetail As Integer
                If modifypurchase = 1 Then
                    ' Runs only when exactly one account row was updated. If the name matches two
                    ' rows, the update returns 2, both rows change and the sundry row is left as
                    ' it was. The sundry row is located by the text in lblno, whereas the account
                    ' row was matched by name.
                    modsundrydetail = sun.modifyduplicate(lblno.Text.Trim, Val(txtBalance.Text.Trim), "Expense", Val(txtCreditLimit.Text.Trim), dtpdate.Value.ToShortDateString)

                End If

                If modsundrydetail = 1 Then

                    MsgBox("Account details modified successfully to the database", MsgBoxStyle.Information, "Modified")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)
                    txtname.Focus()
                End If

            ElseIf cboCD.Text = "Income" Then


                Dim modifysales As Integer = modifysalesaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim))
                Dim modsundrydetail As Integer
                If modifysales = 1 Then
                    ' Same rule as the Expense branch: the sundry update runs only when the sales
                    ' update changed exactly one row.
                    modsundrydetail = sun.modifyduplicate(lblno.Text.Trim, Val(txtBalance.Text.Trim), "Income", Val(txtCreditLimit.Text.Trim), dtpdate.Value.ToShortDateString)

                End If

                If modsundrydetail = 1 Then

                    MsgBox("Account details modified successfully to the database", MsgBoxStyle.Information, "Modified")
                    txtname.Clear()
                    txtBalance.Clear()
                    btnclear_Click(sender, e)
                    txtname.Focus()
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Sets actualamt and balamt to the new balance on every fx_salesaccounts row with this
    ''' customer name and status 0, and returns how many rows changed. When no row matches it
    ''' returns 0, so the caller skips the sundry update and shows no message.
    ''' </summary>
    Function modifysalesaccountsduplicate(ByVal customer As String, ByVal balance As String) As Integer
        Dim modifyq As Object = "update fx_salesaccounts set actualamt=@balamt,balamt=@balance where customer=@customer and status=0"
        Dim cmdinsert As New SqlCommand(modifyq, con.dupcon)

        cmdinsert.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmdinsert.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        cmdinsert.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        Dim i As Integer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmdinsert.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Purchase counterpart, matched on the dealer column, with the same status 0 filter and the
    ''' same row-count result.
    ''' </summary>
    Function modifypurchaseaccountsduplicate(ByVal dealer As String, ByVal balance As String) As Integer
        Dim modifyq As Object = "update fx_purchaseaccounts set actualamt=@balamt,balamt=@balance where dealer=@dealer and status=0"
        Dim cmdinsert As New SqlCommand(modifyq, con.dupcon)
        cmdinsert.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmdinsert.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        cmdinsert.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        Dim i As Integer
        ' Same open-if-closed and close-after pattern as the inserts, with the same effect if the
        ' update throws.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmdinsert.ExecuteNonQuery()
        con.dupcon.Close()
        Return i
    End Function

#End Region

End Class

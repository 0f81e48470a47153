Imports System.Drawing.Printing

''' <summary>
''' The sundry form's start, the account picked from a list for Modify, its credit limit and
''' location, and the printed lists of creditors and debtors.
''' </summary>
Partial Public Class sundrydetailsNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accounts are kept with the financial year and entry date (the duplicate path), as in the
    ''' ledger creation form; "Show List" fills the list of the type the menu chose.
    ''' </summary>
    Private Sub sundrydetailsNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnmodify.Enabled = False
        cb1.Checked = True
        lblid.Text = sun.generete_id_dup_creditor()
        Dim dtt As DataTable = fc.fetch_fina_year()
        If dtt.Rows.Count > 0 Then
            txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
        End If
        If txtCreditLimit.Text.Trim = "" Then txtCreditLimit.Text = 0
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        AddHandler printDocument1.PrintPage, AddressOf printDocument1_PrintPage
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtname.Text = "" Then
            MsgBox("Please enter name", MsgBoxStyle.Information, "Name")
            txtname.Focus()
            Exit Sub
        End If
        If txtBalance.Text = "" Or IsNumeric(txtBalance.Text) = False Then
            MsgBox("Please enter balance", MsgBoxStyle.Information, "Balance")
            txtBalance.Focus()
            Exit Sub
        End If
        If txtCreditLimit.Text = "" Or IsNumeric(txtCreditLimit.Text) = False Then
            MsgBox("Please enter creditlimit", MsgBoxStyle.Information, "Credit Limit")
            txtCreditLimit.Focus()
            Exit Sub
        End If
        Dim acc, det As Integer
        If cboCD.Text = "Creditor" Then
            acc = If(cb1.Checked, sun.modifypurchaseaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim)), sun.modifypurchaseaccounts(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim)))
        ElseIf cboCD.Text = "Debtor" Then
            acc = If(cb1.Checked, sun.modifysalesaccountsduplicate(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim)), sun.modifysalesaccounts(txtname.Text.Trim.ToUpper, Val(txtBalance.Text.Trim)))
        End If
        If acc > 0 Then
            If cb1.Checked Then
                det = sun.modifyduplicate(Val(lblno.Text), Val(txtBalance.Text.Trim), cboCD.Text, Val(txtCreditLimit.Text.Trim), dtpdate.Value.Date)
            Else
                det = sun.modify(Val(lblno.Text), Val(txtBalance.Text.Trim), cboCD.Text, Val(txtCreditLimit.Text.Trim))
            End If
        End If
        If det = 1 Then
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Modified Sundry details of :" & txtname.Text, "Sundry " & cboCD.Text & " Modify", lblno.Text, txtBalance.Text, txtname.Text)
            MsgBox("Account details modified successfully to the database", MsgBoxStyle.Information, "Modified")
            btnclear_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Select puts an account in the entry for Modify, unless its status forbids a change; Edit
    ''' asks for the credit limit and Direction for the location.
    ''' </summary>
    Private Sub dgvdebitor_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvdebitor.CellContentClick
        accountclick(dgvdebitor, e, "Creditor")
    End Sub
    Private Sub dgvcreditor_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvcreditor.CellContentClick
        accountclick(dgvcreditor, e, "Debtor")
    End Sub
    Private Sub accountclick(ByVal grid As DataGridView, ByVal e As DataGridViewCellEventArgs, ByVal type As String)
        If e.RowIndex < 0 OrElse grid.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim row As DataGridViewRow = grid.Rows(e.RowIndex)
        Dim col As String = grid.Columns(e.ColumnIndex).Name
        If col = "colselect" Or col = "colselect1" Then
            Dim status As String
            If type = "Creditor" Then
                status = If(cb1.Checked, sun.fetchsstatuspurchaseaccountsduplicate(row.Cells(1).Value), sun.fetchsstatuspurchaseaccounts(row.Cells(1).Value))
            Else
                status = If(cb1.Checked, sun.fetchsstatussalesaccountsduplicate(row.Cells(1).Value), sun.fetchsstatussalesaccounts(row.Cells(1).Value))
            End If
            If status = "False" Then
                btnmodify.Enabled = False
                MsgBox("Cannot modify")
                Exit Sub
            End If
            txtname.Text = row.Cells(1).Value
            txtname.Enabled = False
            txtBalance.Text = Math.Round(Val(row.Cells(2).Value & ""), 2)
            lblno.Text = row.Cells(3).Value
            lblno.Visible = False
            txtCreditLimit.Text = Val(row.Cells(4).Value & "")
            bnEnter.Enabled = False
            btnmodify.Enabled = True
        ElseIf col = "colEdit" Or col = "colBtnEdit" Then
            Dim limit As String = InputBox("Enter Credit Limit of " & row.Cells(1).Value)
            If Not IsNumeric(limit) Then
                MsgBox("Enter a valid input", MsgBoxStyle.Information)
            ElseIf sun.modifyduplicate(row.Cells(3).Value, Val(row.Cells(2).Value & ""), type, Convert.ToDouble(limit), dtpdate.Value.Date) > 0 Then
                MsgBox("Credit limit updated successfully", MsgBoxStyle.Information, "Success")
                btnclear_Click(grid, e)
            End If
        ElseIf col = "colbtnDirection" Then
            Dim site As String = InputBox("Enter the location of " & row.Cells(1).Value, , row.Cells("colLocation").Value & "")
            If site.Trim <> "" AndAlso sun.modifyduplicateSite(row.Cells(3).Value, site.Trim.ToUpper, type) > 0 Then
                btnclear_Click(grid, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The debtors whose names hold the text chosen for the area.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dt As DataTable = sun.loaddgvbyitemfromsalesaccountsduplicate1("%" & ComboBox1.Text.Trim & "%")
        Dim total As Double = 0
        dgvcreditor.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim n As Integer = dgvcreditor.Rows.Add()
            dgvcreditor.Rows(n).Cells(1).Value = dt.Rows(i)(0)
            dgvcreditor.Rows(n).Cells(2).Value = dt.Rows(i)(1)
            dgvcreditor.Rows(n).Cells(3).Value = dt.Rows(i)(2)
            dgvcreditor.Rows(n).Cells("colCreditLimit1").Value = dt.Rows(i)(3)
            dgvcreditor.Rows(n).Cells("colLocation").Value = dt.Rows(i)(4)
            total += Val(dt.Rows(i)(1) & "")
        Next
        txttotaldebtors.Text = total
    End Sub

    ''' <summary>
    ''' The creditors' list (left grid) and the debtors' list (right grid) go to the printer as
    ''' name and balance lines with their total.
    ''' </summary>
    Private Sub btnprintdebitors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintdebitors.Click
        printlist(dgvdebitor, "SUNDRY CREDITORS", txttotalcreditors.Text)
    End Sub
    Private Sub btnprintcreditors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintcreditors.Click
        printlist(dgvcreditor, "SUNDRY DEBTORS", txttotaldebtors.Text)
    End Sub
    Private Sub printlist(ByVal grid As DataGridView, ByVal title As String, ByVal total As String)
        If grid.Rows.Count = 0 OrElse grid.Rows(0).Cells(1).Value & "" = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        stringToPrint = com.fetch_company() & vbCrLf & title & vbCrLf & vbCrLf
        For Each r As DataGridViewRow In grid.Rows
            If Not r.IsNewRow Then
                stringToPrint &= (r.Cells(1).Value & "").PadRight(40) & Format(Val(r.Cells(2).Value & ""), "0.00").PadLeft(15) & vbCrLf
            End If
        Next
        stringToPrint &= vbCrLf & "Total".PadRight(40) & Format(Val(total), "0.00").PadLeft(15)
        printDocument1.DocumentName = title
        printDocument1.Print()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        scalepage(sender, e)
        Dim chars, lines As Integer
        Dim f As New System.Drawing.Font("Courier New", 10)
        e.Graphics.MeasureString(stringToPrint, f, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
        e.Graphics.DrawString(stringToPrint, f, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        stringToPrint = stringToPrint.Substring(chars)
        e.HasMorePages = stringToPrint.Length > 0
    End Sub
End Class

' Drives the bank entry fields of the sales accounts form as a cascade: choosing a bank fills the
' branch list, choosing a branch fills the account-number list, and choosing or leaving an account
' number puts its balance into txtcbal. Each step enables the next box and clears its text, so the
' lookups only match when the choices are made in bank, branch, account order. Enter and Escape
' move focus according to which radio button is checked and which boxes are enabled.
Imports System.Data.SqlClient
Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form

#Region "Events of the datagrid texboxes  start from here"
    Private Sub txtbank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbank.KeyDown
        ' Enter goes to the first enabled box among txtcno and txtPayment, and falls back to
        ' txtcamt without checking whether it is enabled.
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled = True Then
                txtcno.Focus()
            ElseIf txtPayment.Enabled = True Then
                txtPayment.Focus()
            Else
                txtcamt.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            ' For example, with txtcno and txtPayment both enabled, Escape goes to rb5; with only
            ' txtcno enabled it goes to rb2; any other case goes to rb3.
            If txtcno.Enabled = True And txtPayment.Enabled = True Then
                rb5.Focus()
            ElseIf txtcamt.Enabled = True And txtPayment.Enabled = True Then
                rb6.Focus()
            ElseIf txtcno.Enabled = True Then
                rb2.Focus()
            Else : rb3.Focus()
            End If
        End If
    End Sub
    Private Sub txtbranch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbranch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtaccno.Enabled = True
            txtaccno.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            ' Escape refocuses txtbranch itself, so focus does not move.
            txtbranch.Focus()
        End If
    End Sub
    Private Sub txtaccno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtaccno.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' If no radio button is checked, Enter does nothing here.
            If rb2.Checked = True Then
                txtcno.Enabled = True
                txtcno.Focus()
            ElseIf rb5.Checked = True Then
                txtcno.Enabled = True
                txtcno.Focus()
            ElseIf rb3.Checked = True Then
                txtcno.Enabled = False
                txtcamt.Focus()
            ElseIf rb6.Checked = True Then
                txtcno.Enabled = True
                txtcamt.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtbranch.Focus()
        End If
    End Sub
    Private Sub txtbank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbank.SelectedIndexChanged
        txtbranch.Enabled = True
        txtbranch.Text = ""
        loadbranch_dupe()

    End Sub
    Sub loadbranch_dupe()
        Dim dt As New DataTable
        dt = getbranch_dupe(txtbank.Text)
        ' Clearing first drops branches left over from the previous bank; only column 0 of each
        ' row is listed.
        txtbranch.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            txtbranch.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub

    Sub loadaccno_dupe1()
        Dim dt As New DataTable
        dt = getaccno_dupe(txtbank.Text, txtbranch.Text)
        txtaccno.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            txtaccno.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub
    Private Sub txtbranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbranch.SelectedIndexChanged
        txtaccno.Enabled = True
        txtaccno.Text = ""
        loadaccno_dupe1()

    End Sub
    Private Sub txtaccno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtaccno.Leave
        Dim dt As New DataTable
        dt = getbal_dupe(txtbank.Text, txtbranch.Text, txtaccno.Text)
        ' With no matching row, txtcbal keeps its previous value.
        If dt.Rows.Count > 0 Then
            txtcbal.Text = dt.Rows(0).Item(0)
        End If
    End Sub
    Private Sub txtaccno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaccno.SelectedIndexChanged
        Try
            Dim dt As New DataTable
            dt = getbal_dupe(txtbank.Text, txtbranch.Text, txtaccno.Text)
            ' An empty result makes Rows(0) throw IndexOutOfRangeException, which the Catch
            ' ignores, so txtcbal stays unchanged.
            txtcbal.Text = dt.Rows(0).Item(0)
        Catch ex As IndexOutOfRangeException

        End Try
    End Sub

#End Region
    Private Sub cbodistributer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbodistributer.Leave
        ' An empty distributor exits before anything is cleared, so the grid and amounts are kept.
        If cbodistributer.Text = "" Then
            Exit Sub
        End If
        dgv1.Rows.Clear()
        txtBalance.Clear()
        txtPayment.Clear()
        rb1.Enabled = True
        rb2.Enabled = True
        rb3.Enabled = True
        rb4.Enabled = True
        loaddetails()
    End Sub
End Class

Imports System.Data.SqlClient

''' <summary>
''' A customer's bonus account: the opening bonus (CUSTOMERRECORDS.OLDBAL), the bonus earned on
''' each bill (BONUS_MASTERNEW), the bonus redeemed in bills (SALESMASTER.TOTBONUS) and the bonus
''' paid out (WITHDRAW rows whose purpose starts "BONUS PAYMENT|"), with the running balance; the
''' same balance the sales entry shows as the customer's bonus points.
''' </summary>
Public Class BonusTransactions
    Dim con As New connection
    Dim gp As New gridprintclass

    Private Sub BonusTransactions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New SqlDataAdapter("select distinct custname from CUSTOMERRECORDS where status=0 and mode=0 order by custname", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        cmbCustomer.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbCustomer.Items.Add(dt.Rows(i)(0))
        Next
        dgv.Rows.Clear()
        txtBalance.Text = ""
    End Sub

    Private Sub BonusTransactions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Function FetchOpening(ByVal custname As String) As Double
        Dim cmd As New SqlCommand("select sum(oldbal) from CUSTOMERRECORDS where status=0 and mode=0 and custname=@custname", con.dupcon)
        cmd.Parameters.Add("@custname", SqlDbType.VarChar, 400).Value = custname
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(IsDBNull(o), 0, o)
    End Function

    ''' <summary>
    ''' Date, invoice, particulars, bill amount, bonus earned and bonus redeemed or paid, by date.
    ''' </summary>
    Public Function FetchTransactions(ByVal custname As String) As DataTable
        Dim da As New SqlDataAdapter("select invdate as tdate, invno as invoice, 'BONUS EARNED' as particulars, billamt, bonusamt as earned, 0 as redeemed from BONUS_MASTERNEW where name=@custname" &
            " union all select billdate, invoiceno, 'REDEEMED IN BILL', granttotal, 0, totbonus from SALESMASTER where status=0 and custname=@custname and totbonus>0" &
            " union all select wdate, id, 'BONUS PAYMENT', 0, 0, amount+chamt from WITHDRAW where status=0 and incharge=@custname and SUBSTRING(purpose, 0, CHARINDEX('|', purpose))='BONUS PAYMENT'" &
            " order by tdate", con.dupcon)
        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 400).Value = custname
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        If cmbCustomer.SelectedIndex < 0 Then
            MsgBox("Please select the customer", MsgBoxStyle.Information)
            cmbCustomer.Focus()
            Exit Sub
        End If
        Dim bal As Double = FetchOpening(cmbCustomer.Text)
        dgv.Rows.Clear()
        dgv.Rows.Add(Nothing, "", "OPENING BONUS", "", "", "", Format(bal, "0.00"))
        Dim dt As DataTable = FetchTransactions(cmbCustomer.Text)
        For i As Integer = 0 To dt.Rows.Count - 1
            bal = bal + dt.Rows(i)("earned") - dt.Rows(i)("redeemed")
            dgv.Rows.Add(dt.Rows(i)("tdate"), dt.Rows(i)("invoice"), dt.Rows(i)("particulars"), Format(dt.Rows(i)("billamt"), "0.00"), Format(dt.Rows(i)("earned"), "0.00"), Format(dt.Rows(i)("redeemed"), "0.00"), Format(bal, "0.00"))
        Next
        txtBalance.Text = Format(bal, "0.00")
    End Sub

    Private Sub cmbCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustomer.SelectedIndexChanged
        btnShow_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        gp.printgrid(dgv, "Bonus Transactions of " & cmbCustomer.Text & "   Balance Bonus: " & txtBalance.Text)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            gp.exportxls(dgv, SaveFileDialog1.FileName.Trim)
            MsgBox("You can find the file " & SaveFileDialog1.FileName.Trim, MsgBoxStyle.Information)
        End If
    End Sub
End Class

Imports System.Data.SqlClient

''' <summary>
''' The bonus of every customer: opening bonus, bonus earned on bills, redeemed in bills, paid
''' out, and the balance, figured as the sales entry figures a customer's bonus points.
''' </summary>
Public Class bonusreport
    Dim con As New connection
    Dim gp As New gridprintclass

    Private Sub bonusreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnShow_Click(sender, e)
    End Sub

    Private Sub bonusreport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Function FetchBonus() As DataTable
        Dim da As New SqlDataAdapter("SELECT custname, OLDBAL," &
            " (SELECT COALESCE(SUM(BONUSAMT), 0) FROM BONUS_MASTERNEW WHERE NAME=c.custname) AS earned," &
            " (SELECT COALESCE(SUM(TOTBONUS), 0) FROM SALESMASTER WHERE status=0 AND CUSTNAME=c.custname) AS redeemed," &
            " (SELECT COALESCE(SUM(amount) + SUM(chamt), 0) FROM WITHDRAW WHERE status=0 AND INCHARGE=c.custname AND SUBSTRING(purpose, 0, CHARINDEX('|', purpose))='BONUS PAYMENT') AS paid" &
            " FROM CUSTOMERRECORDS c WHERE status=0 AND MODE=0 ORDER BY custname", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim dt As DataTable = FetchBonus()
        Dim total As Double = 0
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim opening As Double = IIf(IsDBNull(dt.Rows(i)("oldbal")), 0, dt.Rows(i)("oldbal"))
            Dim bal As Double = opening + dt.Rows(i)("earned") - dt.Rows(i)("redeemed") - dt.Rows(i)("paid")
            dgv.Rows.Add(i + 1, dt.Rows(i)("custname"), Format(opening, "0.00"), Format(dt.Rows(i)("earned"), "0.00"), Format(dt.Rows(i)("redeemed"), "0.00"), Format(dt.Rows(i)("paid"), "0.00"), Format(bal, "0.00"))
            total += bal
        Next
        txtTotal.Text = Format(total, "0.00")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        gp.printgrid(dgv, "Bonus Report " & Date.Today.ToShortDateString & "   Total Balance: " & txtTotal.Text)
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

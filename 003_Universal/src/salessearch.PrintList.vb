''' <summary>
''' Printing hands the listed bills to the shared print preview (lblprint "8") as dtSal.
''' </summary>
Partial Public Class salessearch
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = "8"
        PrintPriview.dtSal = GridTable(dgv, dtpFrom.Text, dtpTo.Text)
        PrintPriview.Show()
    End Sub
End Class

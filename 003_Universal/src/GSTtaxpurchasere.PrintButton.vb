''' <summary>
''' Printing hands the listed bills to the shared print preview as dtSal.
''' </summary>
Partial Public Class GSTtaxpurchasere
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = "Tax Purchase Bill Wise GST"
        PrintPriview.dtSal = GridTable(dgv, dtpFrom.Text, dtpTo.Text)
        PrintPriview.Show()
    End Sub
End Class

''' <summary>
''' Printing hands the listed bills to the shared print preview as dtSal.
''' </summary>
Partial Public Class TaxReport
    ''' <summary>
    ''' The preview prints the purchase layout for lblprint "14" and the sales layout for "15".
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = IIf(Trn_Type = "PUR", "14", "15")
        PrintPriview.dtSal = GridTable(dgv, dtpFrom.Text, dtpTo.Text)
        PrintPriview.Show()
    End Sub
End Class

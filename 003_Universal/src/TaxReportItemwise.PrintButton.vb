''' <summary>
''' Printing hands the listed rows to the shared print preview as dtSal.
''' </summary>
Partial Public Class TaxReportItemwise
    ''' <summary>
    ''' The preview prints the purchase layout for lblprint "12" and the sales layout for "13".
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dt As DataTable = GridTable(dgv, dtpFrom.Text, dtpTo.Text)
        PrintPriview.lblprint.Text = IIf(Trn_Type = "PUR", "12", "13")
        PrintPriview.dtSal = dt
        PrintPriview.Show()
    End Sub
End Class

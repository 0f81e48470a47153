''' <summary>
''' Printing stores the lines in TAXSEARCH_PRINTING and hands them to the shared print preview.
''' </summary>
Partial Public Class SalesTaxSearch
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.Rows.Count = 0 Then
            MsgBox("Nothing to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        PrintPriview.lblprint.Text = "Tax sale By Tax% GST"
        PrintPriview.dtSal = taxsearch.SavePrinting(dgv)
        PrintPriview.Show()
    End Sub
End Class

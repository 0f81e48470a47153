''' <summary>
''' The selected bill is printed by PurchasePrint, as MangoPurchase prints it.
''' </summary>
Partial Public Class purchasesearchmango
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select a bill", MsgBoxStyle.Information)
            Exit Sub
        End If
        PurchasePrint.INVNO = Convert.ToString(dgv.CurrentRow.Cells("colPurchaseNo").Value)
        PurchasePrint.TrnType = "PUR"
        PurchasePrint.ShowDialog()
    End Sub
End Class

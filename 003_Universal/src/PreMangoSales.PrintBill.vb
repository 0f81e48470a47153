''' <summary>
''' PurchasePrint prints the pre-sale bill on screen.
''' </summary>
Partial Public Class PreMangoSales
    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        PurchasePrint.INVNO = lblPurchaseno.Text
        PurchasePrint.TrnType = "PRESALES"
        PurchasePrint.ShowDialog()
    End Sub
End Class

''' <summary>
''' The vendor picker: lease, party and ordinary vendors, the one clicked filling the purchase.
''' </summary>
Partial Public Class MangoPurchase

    Private Sub btnGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrid.Click
        VendorSelection.ShowDialog()
    End Sub
End Class

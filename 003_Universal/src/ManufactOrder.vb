''' <summary>
''' The manufacturing order: a PurchaseSaleOrder of typ "MAN" that also takes the advance paid
''' with the order (PURCH_ORDER_HEADER.advance, which the balance sheet counts).
''' </summary>
Public Class ManufactOrder
    Protected Overrides Function Advance() As Double
        Return Val(txtAdvance.Text)
    End Function

    Protected Overrides Sub ShowAdvance(ByVal value As Double)
        txtAdvance.Text = value
    End Sub

    Protected Overrides Sub ClearOrder()
        MyBase.ClearOrder()
        txtAdvance.Text = ""
    End Sub
End Class

Partial Class PaymentExpense
    Inherits System.Windows.Forms.Form

End Class

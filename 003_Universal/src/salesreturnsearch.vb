''' <summary>
''' Handles its base type's Load event with an empty handler, so loading runs no custom setup.
''' </summary>
Public Class salesreturnsearch
    Private Sub salesreturnsearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

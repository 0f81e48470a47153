''' <summary>
''' Shows a locally hosted web page in the form's embedded browser when the form loads.
''' </summary>
Public Class MangoSalesAllToWeb

    Private Sub MangoSalesAllToWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate("http://localhost:82/default.aspx")

    End Sub
End Class

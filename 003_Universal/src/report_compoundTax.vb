''' <summary>
''' On load, fetches financial-year data through the fc helper; each instance creates its own helper
''' objects.
''' </summary>
Public Class report_compoundTax
    Public Trn_Type As String
    Dim t As New taxsearchclass
    Dim op As New operations
    Dim con As New connection
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    Dim state As String

    Private Sub report_compoundTax_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        ' The fetched table replaces the empty one created above.
        dt = fc.fetch_fina_year

    End Sub

End Class

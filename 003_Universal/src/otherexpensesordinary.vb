Imports System.Data.SqlClient
''' <summary>
''' The credit and debit entry of otherexpenses, kept on the main database through
''' otherexpensesclassordinary, without a financial year.
''' </summary>
Public Class otherexpensesordinary
    Dim oeo As New otherexpensesclassordinary
    Dim cono As New connection

    Overrides Function searchrows() As DataTable
        Return oeo.loaddgvbysearch(txtsearch.Text.Trim & "%", dtpFrom.Value.ToShortDateString, dtpTo.Value.ToShortDateString)
    End Function

    Overrides Function purposes() As AutoCompleteStringCollection
        Return oeo.autocompletesearch()
    End Function

    Overrides Function entrystatus(ByVal slno As Integer) As String
        Return oeo.selectidfromoe(slno) & ""
    End Function

    Overrides Function db() As SqlConnection
        Return cono.sqlcon
    End Function

    Overrides Function saveentry() As Integer
        Return oeo.insertdetails(dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text)
    End Function

    Overrides Function modifyentry() As Integer
        Return oeo.modifydetails(Val(lblslno.Text), dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text)
    End Function
End Class

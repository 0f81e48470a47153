''' <summary>
''' The bank income and expense entry of bankdetails, kept on the main database through
''' bankdetailsclassordinary, without a financial year.
''' </summary>
Public Class bankdetailsordinary
    Dim bdo As New bankdetailsclassordinary

    Overrides Function searchrows() As DataTable
        Return bdo.loaddgvbysearch(txtsearch.Text.Trim & "%", dtpFrom.Value.ToShortDateString, dtpTo.Value.ToShortDateString)
    End Function

    Overrides Function totalincome() As Double
        Return bdo.fetchcreditamountduplicate()
    End Function

    Overrides Function totalexpense() As Double
        Return bdo.fetchdebitamountduplicate()
    End Function

    Overrides Function purposes() As AutoCompleteStringCollection
        Return bdo.autocompletesearch()
    End Function

    Overrides Function savedetails() As Integer
        Return bdo.insertdetails1(dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text)
    End Function

    Overrides Function modifydetails() As Integer
        Return bdo.modifydetails(Val(lblslno.Text), dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text)
    End Function

    Overrides Function deletedetails() As Integer
        Return bdo.deletedetails(Val(lblslno.Text))
    End Function
End Class

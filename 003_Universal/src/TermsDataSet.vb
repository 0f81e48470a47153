Partial Class TermsDataSet
End Class

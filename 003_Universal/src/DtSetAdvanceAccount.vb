' Extends the typed dataset's ledger table with a handler that runs before each column value is
' committed and checks whether the Debit column is changing.
Partial Class DtSetAdvanceAccount
    Partial Class ledgerDataTable
        Private Sub ledgerDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            ' Matched by column name, so only edits to the Debit column enter this branch.
            If (e.Column.ColumnName = Me.DebitColumn.ColumnName) Then
            End If

        End Sub
    End Class
    Partial Class COMPANYMASTERDataTable

    End Class
End Class

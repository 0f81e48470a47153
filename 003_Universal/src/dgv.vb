''' <summary>
''' A DataGridView whose Enter key, in a cell or while editing one, goes to its KeyDown handlers
''' instead of moving down a row, so the form decides where Enter leads.
''' </summary>
Public Class dgv
    Inherits DataGridView

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            OnKeyDown(New KeyEventArgs(keyData))
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If e.KeyCode = Keys.Enter Then
            OnKeyDown(e)
            Return True
        End If
        Return MyBase.ProcessDataGridViewKey(e)
    End Function
End Class

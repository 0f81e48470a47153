' Runs parameterized SQL updates and deletes on the bank_details and other_expenses tables through
' the form's shared con1 connection and trans transaction. Each method returns the affected row
' count, so a caller can tell whether any row matched. None of them commits or rolls back. The
' caller must have trans open on con1 before calling, and it decides whether the work is kept.
Partial Class PurchaseAccountNew
    Inherits System.Windows.Forms.Form

    Public Function changecancelstate(ByVal id As String) As Integer
        ' Clears cancelstate only for the row with this id whose status is 0. A matching row with
        ' any other status is left unchanged, and the method returns 0.
        Dim cmd As New SqlClient.SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim rows As Integer = cmd.ExecuteNonQuery()
        Return rows
    End Function

    Public Function deleteotherexpreport(ByVal pid As Integer) As Integer
        ' Removes every other_expenses row for this pid regardless of status, unlike the two
        ' updates, which only touch status-0 rows.
        Dim cmd As New SqlClient.SqlCommand("delete from other_expenses where pid=@pid", con1, trans)
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 500).Value = pid
        Dim rows As Integer = cmd.ExecuteNonQuery()
        Return rows
    End Function

    Public Function modifyotherexpenseswithidordinary(ByVal pid As String, ByVal paydate As DateTime, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer
        Dim cmd As SqlClient.SqlCommand
        Dim rows As Integer
        ' A row changes only when both pid and oeid match a status-0 row. If nothing matches,
        ' nothing changes and 0 is returned.
        Dim query As String = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype where status=0 and pid=@pid and oeid=@oeid"
        cmd = New SqlClient.SqlCommand(query, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 100).Value = oeid
        rows = cmd.ExecuteNonQuery()
        Return rows
    End Function
End Class
